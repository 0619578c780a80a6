' Draws a sprite for each active slot of a two-dimensional table of positioned, rotated objects
' onto a caller-supplied bitmap. The value of m_Back_No decides which group ranges are visited and
' which picture box image each group uses. The table is read through four parallel arrays indexed
' by the same (group, slot) pair: an active flag, an x and y center in pixels, and a heading in
' radians. For each active slot the code builds a rotation about the slot's center, opens a
' Graphics on the bitmap, draws one image centered on that point, and disposes both objects before
' moving on. Later loops within a branch paint over earlier ones, so group 56 is always drawn
' last.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints onto CanvasWork in place and returns nothing, so the caller keeps ownership of the
    ''' bitmap. Only m_Back_No values 1 to 4 draw anything. Within each value only the listed group
    ''' ranges are visited, so active slots in other groups are not drawn here. Slot indices run 0
    ''' to 39 and group indices reach 56, which the arrays must be large enough to hold.
    ''' </summary>
    Public Sub DrawTeki1_1_BW_V2_Val0_0_0(CanvasWork As Bitmap)
        ' Branch for m_Back_No = 1 draws groups 14 to 47 first, then group 56. The If blocks below
        ' tile 14 to 47 with no gaps or overlaps, so each active slot gets exactly one sprite.
        If m_Back_No = 1 Then
            'Zako
            For j = 14 To 47
                ' Each group holds 40 slots, scanned in index order. Later slots in a group paint
                ' over earlier ones where their sprites overlap.
                For ipos As Integer = 0 To 39

                    ' Only a flag value of exactly 1 counts as active. Zero or any other value
                    ' skips the slot before any matrix or Graphics is created.
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        ' A fresh identity matrix for each slot keeps one slot's rotation from
                        ' carrying over to the next.
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        ' The heading is converted from radians to degrees and shifted by -90, so
                        ' a heading of pi/2 leaves the sprite unrotated. For example, dr = pi
                        ' gives -90 + 180 = 90 degrees, and dr = 0 gives -90. CInt rounds the
                        ' angle to the nearest whole degree, with halves going to the even
                        ' neighbour. The pivot is the slot's own (x, y), which is also the center
                        ' of the destination rectangle below, so the sprite spins in place.
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))

                        ' A new Graphics is opened on the bitmap for each sprite and disposed
                        ' after drawing, so the transform set on it affects only this one image.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        ' The rotation must be assigned before DrawImage so that the destination
                        ' rectangle is placed in rotated space around the pivot.
                        g.Transform = m_New_Matrix
                        ' Group ranges pick the picture. The blocks are separate If statements
                        ' rather than ElseIf, which works because no two ranges in this loop share
                        ' a group.
                        If j >= 14 And j <= 18 Then
                            ' The destination rectangle is the sprite size centered on (x, y)
                            ' using integer division. With x = 100 and y = 200, the 20 by 42 image
                            ' lands with its top-left at (90, 179). The source rectangle starts at
                            ' the image's top-left with the same size, so the copy is one to one
                            ' in pixels with no scaling. Any part of the image beyond that size is
                            ' not drawn.
                            g.DrawImage(PicSzak2_0_Val03.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (20 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (42 \ 2)), New Size(20, 42)), _
                                        New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 19 to 21 use a 14 by 42 sprite, so the offsets are 7 horizontally
                        ' and 21 vertically.
                        If j >= 19 And j <= 21 Then
                            g.DrawImage(PicSt1_Sfs0_0_Val03.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (14 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (42 \ 2)), New Size(14, 42)), _
                                        New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 22 to 27 and the following 28 to 31 draw the same image at the
                        ' same 14 by 40 size, so the two ranges look identical on screen.
                        If j >= 22 And j <= 27 Then
                            g.DrawImage(PicSt1_Sfs1_0_Val03.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (14 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (40 \ 2)), New Size(14, 40)), _
                                        New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        End If
                        If j >= 28 And j <= 31 Then
                            g.DrawImage(PicSt1_Sfs1_0_Val03.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (14 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (40 \ 2)), New Size(14, 40)), _
                                        New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        End If
                        ' A 16 by 50 sprite, centered with offsets 8 and 25.
                        If j >= 32 And j <= 34 Then
                            g.DrawImage(PicSt1_Sfs3_3_Val02.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (16 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (50 \ 2)), New Size(16, 50)), _
                                        New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                        End If
                        If j >= 35 And j <= 37 Then
                            g.DrawImage(PicSt1_Sfs4_8_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (18 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (44 \ 2)), New Size(18, 44)), _
                                        New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 38 to 41 use a 22 by 44 sprite, giving offsets 11 and 22.
                        If j >= 38 And j <= 41 Then
                            g.DrawImage(PicSt1_Sfs5_8_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (22 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (44 \ 2)), New Size(22, 44)), _
                                        New Rectangle(New Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                        End If
                        If j >= 42 And j <= 44 Then
                            g.DrawImage(PicSt1_Sfs6_8_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (16 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (46 \ 2)), New Size(16, 46)), _
                                        New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        End If
                        ' The range 45 to 47 completes the tiling of 14 to 47 that matches the
                        ' loop bounds.
                        If j >= 45 And j <= 47 Then
                            g.DrawImage(PicSt1_Sfs7_8_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (16 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (48 \ 2)), New Size(16, 48)), _
                                        New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End If
                        ' The Graphics is released before the matrix assigned to its Transform.
                        ' Both are disposed for every drawn slot, so their resources are freed
                        ' before the next slot is processed.
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
            ' Group 56 gets its own pass after all other groups in this branch, so it sits above
            ' them where they overlap. The outer loop runs exactly once.
            For j = 56 To 56
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' Group 56 uses a single image with no range test: 18 by 48, centered with
                        ' offsets 9 and 24.
                        g.DrawImage(PicSt1_Fbs0_6_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (18 \ 2), _
                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (48 \ 2)), New Size(18, 48)), _
        New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
        End If

        ' Branch for m_Back_No = 2 draws groups 0 to 19, then 30 to 53, then 56. Groups 20 to 29
        ' and 54 to 55 are not drawn.
        If m_Back_No = 2 Then
            'Zako
            For j = 0 To 19
                For ipos As Integer = 0 To 39
                    ' The same active test, rotation and per-slot Graphics steps as the first
                    ' branch apply here, with different images and ranges.
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' The ranges 0 to 10, 11 to 13 and 14 to 19 tile the loop range, so each
                        ' active slot gets one sprite.
                        If j >= 0 And j <= 10 Then
                            g.DrawImage(PicSzak3_0_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (12 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (34 \ 2)), New Size(12, 34)), _
                                        New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
                        End If
                        If j >= 11 And j <= 13 Then
                            ' A 24 by 38 sprite, so the offsets are 12 and 19.
                            g.DrawImage(PicSt2_Sfs0_3_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (24 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (38 \ 2)), New Size(24, 38)), _
                                        New Rectangle(New Point(0, 0), New Size(24, 38)), GraphicsUnit.Pixel)
                        End If
                        If j >= 14 And j <= 19 Then
                            g.DrawImage(PicSt2_Sfs0_0_Op0_0_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (14 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (36 \ 2)), New Size(14, 36)), _
                                        New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next

            ' This is the second pass for this branch. Its ranges 30 to 33, 34 to 38 and 39 to 53
            ' cover the loop exactly.
            For j = 30 To 53
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' A 24 by 36 sprite is centered with offsets 12 and 18.
                        If j >= 30 And j <= 33 Then
                            g.DrawImage(PicSt2_Sfs1_2_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (24 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (36 \ 2)), New Size(24, 36)), _
                                        New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
                        End If
                        If j >= 34 And j <= 38 Then
                            g.DrawImage(PicSzak4_0_Val05.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (12 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (42 \ 2)), New Size(12, 42)), _
                                        New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                        End If
                        ' This is the widest range in the branch: fifteen groups share one 28 by
                        ' 42 image.
                        If j >= 39 And j <= 53 Then
                            g.DrawImage(PicSt2_Sfs2_4_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (28 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (42 \ 2)), New Size(28, 42)), _
                                        New Rectangle(New Point(0, 0), New Size(28, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
            ' Group 56 is again drawn last, using a 32 by 50 image specific to this branch.
            For j = 56 To 56
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' Offsets of 16 and 25 center the 32 by 50 image on the pivot.
                        g.DrawImage(PicSt2_Fbs0_8_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (32 \ 2), _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (50 \ 2)), New Size(32, 50)), _
                                New Rectangle(New Point(0, 0), New Size(32, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
        End If

        ' Branch for m_Back_No = 3 draws groups 10 to 33, then 44 to 46, then 53 to 56, in that
        ' order. All other groups are skipped.
        If m_Back_No = 3 Then
            'Zako
            For j = 10 To 33
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' The ranges 10 to 14, 15 to 19, 20 to 23 and 24 to 33 tile this loop
                        ' without overlap.
                        If j >= 10 And j <= 14 Then
                            g.DrawImage(PicSzak5_0_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (32 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (42 \ 2)), New Size(32, 42)), _
                                        New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
                        End If
                        If j >= 15 And j <= 19 Then
                            g.DrawImage(PicSt3_Sfs0_3_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (18 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (48 \ 2)), New Size(18, 48)), _
                                        New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        End If
                        If j >= 20 And j <= 23 Then
                            g.DrawImage(PicSt3_Sfs1_5_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (20 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (48 \ 2)), New Size(20, 48)), _
                                        New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                        End If
                        ' Ten groups share a 24 by 40 image, centered with offsets 12 and 20.
                        If j >= 24 And j <= 33 Then
                            g.DrawImage(PicSt3_Sfs1_0_Op0_0_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (24 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (40 \ 2)), New Size(24, 40)), _
                                        New Rectangle(New Point(0, 0), New Size(24, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next

            ' The inner test repeats the loop bounds, so every active slot of groups 44 to 46
            ' draws the 36 by 50 image.
            For j = 44 To 46
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        If j >= 44 And j <= 46 Then
                            g.DrawImage(PicSt3_Sfs2_10_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (36 \ 2), _
                                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (50 \ 2)), New Size(36, 50)), _
                                        New Rectangle(New Point(0, 0), New Size(36, 50)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
            ' Groups 53 to 56 are chosen by exact group number. Because the group loop is outer,
            ' every slot of 53 to 55 is drawn before any slot of 56.
            For j = 53 To 56
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' Group 53 uses a 44 by 50 image, so the offsets are 22 and 25.
                        If j = 53 Then
                            g.DrawImage(PicSt3_Sfs3_6_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (44 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (50 \ 2)), New Size(44, 50)), _
                            New Rectangle(New Point(0, 0), New Size(44, 50)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 54 and 55 share one 18 by 46 image.
                        If j = 54 Or j = 55 Then
                            g.DrawImage(PicSt3_Sfs3_0_Op0_0_Val03.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (18 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (46 \ 2)), New Size(18, 46)), _
                            New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If
                        If j = 56 Then
                            ' A 42 by 54 image, centered with offsets 21 and 27.
                            g.DrawImage(PicSt3_Fbs0_3_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (42 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (54 \ 2)), New Size(42, 54)), _
                            New Rectangle(New Point(0, 0), New Size(42, 54)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
        End If

        ' Branch for m_Back_No = 4 draws groups 0 to 41 in one pass, then group 56. Groups 42 to
        ' 55 are not drawn.
        If m_Back_No = 4 Then
            'Zako
            For j = 0 To 41
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' Groups 0 to 3 and 38 to 39 share this image. The vertical offset is 27
                        ' rather than half of 52, so the rectangle's center sits at y - 1. For y =
                        ' 200 the top is 173 and the center row is 199, one pixel above the
                        ' rotation pivot.
                        If (j >= 0 And j <= 3) Or (j = 38 Or j = 39) Then
                            g.DrawImage(PicSzak7_0_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (36 \ 2), _
                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - 27), New Size(36, 52)), _
                        New Rectangle(New Point(0, 0), New Size(36, 52)), GraphicsUnit.Pixel)
                        End If
                        If j >= 4 And j <= 7 Then
                            ' A 52 by 56 image, so the offsets are 26 and 28.
                            g.DrawImage(PicSzak7_0_Val08.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (52 \ 2), _
                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (56 \ 2)), New Size(52, 56)), _
                        New Rectangle(New Point(0, 0), New Size(52, 56)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 8 to 15 draw a 36 by 44 image, centered with offsets 18 and 22.
                        If j >= 8 And j <= 15 Then
                            g.DrawImage(PicSzak7_0_Op0_0_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (36 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (44 \ 2)), New Size(36, 44)), _
            New Rectangle(New Point(0, 0), New Size(36, 44)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 16 to 23, and later 40 to 41, draw this same 18 by 44 image.
                        If j >= 16 And j <= 23 Then
                            g.DrawImage(PicSzak7_0_Op0_1_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (18 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (44 \ 2)), New Size(18, 44)), _
            New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        End If
                        If j >= 24 And j <= 28 Then
                            g.DrawImage(PicSt4_Sfs0_7_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (48 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (58 \ 2)), New Size(48, 58)), _
            New Rectangle(New Point(0, 0), New Size(48, 58)), GraphicsUnit.Pixel)
                        End If
                        ' Groups 29 to 34 use a 56 by 60 image, offsets 28 and 30.
                        If j >= 29 And j <= 34 Then
                            g.DrawImage(PicSt4_Sfs1_0_Val02.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (56 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (60 \ 2)), New Size(56, 60)), _
            New Rectangle(New Point(0, 0), New Size(56, 60)), GraphicsUnit.Pixel)
                        End If
                        If j = 35 Then
                            ' The width is written as 56 + 6 = 62, so the horizontal offset is 31
                            ' and the source rectangle copies 62 pixels across.
                            g.DrawImage(PicSt4_Sfs2_4_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - ((56 + 6) \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (60 \ 2)), New Size(56 + 6, 60)), _
            New Rectangle(New Point(0, 0), New Size(56 + 6, 60)), GraphicsUnit.Pixel)
                        End If
                        If j = 36 Then
                            ' Groups 35, 36 and 37 are each tied to their own image. This one is
                            ' 58 by 70, centered with offsets 29 and 35.
                            g.DrawImage(PicSt4_Sfs3_2_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (58 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (70 \ 2)), New Size(58, 70)), _
            New Rectangle(New Point(0, 0), New Size(58, 70)), GraphicsUnit.Pixel)
                        End If
                        If j = 37 Then
                            g.DrawImage(PicSt4_Sfs4_3_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (38 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (56 \ 2)), New Size(38, 56)), _
            New Rectangle(New Point(0, 0), New Size(38, 56)), GraphicsUnit.Pixel)
                        End If
                        ' This block reuses the image from groups 16 to 23. With it, the ranges in
                        ' this loop cover 0 to 41 with no overlap.
                        If j = 40 Or j = 41 Then
                            g.DrawImage(PicSzak7_0_Op0_1_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (18 \ 2), _
                            ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (44 \ 2)), New Size(18, 44)), _
            New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next

            ' Group 56 closes this branch too, drawn after groups 0 to 41.
            For j = 56 To 56
                For ipos As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(j, ipos) = 1 Then
                        Dim m_New_Matrix As New System.Drawing.Drawing2D.Matrix
                        m_New_Matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_0_dr(j, ipos) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos), ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m_New_Matrix
                        ' A 44 by 60 image, centered with offsets 22 and 30 on the pivot.
                        g.DrawImage(PicSt4_Fbs0_1_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(j, ipos) - (44 \ 2), _
                        ch_Teki1_1_BW_V2_Val0_0_0_y(j, ipos) - (60 \ 2)), New Size(44, 60)), _
        New Rectangle(New Point(0, 0), New Size(44, 60)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m_New_Matrix.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
End Class
