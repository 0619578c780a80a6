' Draws every live entry of a two-dimensional bullet pool onto a shared bitmap. Rows are indexed
' by wi and each row has 108 slots indexed by wj. The current value of m_Back_No picks which row
' ranges are visited and which sprite each range uses, so the same row index can get a different
' image, or none, depending on that value. For every active slot the code reads the slot's x, y
' and direction arrays, builds a rotation about that position and paints the sprite centred there.
' The arrays are only read here, so other code must fill the active flags, coordinates and
' directions before this runs.
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is painted in place and nothing is returned. A fresh Graphics is opened on it for
    ''' each bullet, so the caller keeps ownership of the bitmap. Values of m_Back_No other than 1
    ''' to 4 fall through every block and draw nothing. The highest row index read is 56 and the
    ''' highest slot index is 107, so the arrays need at least 57 rows and 108 columns, or VB raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_C_Val0_0_0(ByVal CanvasWork As Bitmap)
        ' In this stage only rows 0-3, 8-34 and 48-53 are visited. Rows 4-7 and 35-47 are never
        ' drawn here, even when their active flag is 1.
        If m_Back_No = 1 Then
            Dim wi As Integer
            Dim wj As Integer
            ' Rows, and the slots within each row, are walked in ascending order, and each draw
            ' paints over what is already there. Where bullets overlap, the one with the higher
            ' row or higher slot index ends up on top.
            For wi = 0 To 3
                For wj = 0 To 107
                    ' Only the exact value 1 counts as live. Any other value, such as 0 or 2,
                    ' skips the slot without reading its position or direction.
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        ' The direction is stored in radians and converted to degrees, then offset
                        ' by -90. A direction of pi/2 therefore gives 0 degrees and an unrotated
                        ' sprite, while 0 gives -90. CInt rounds the angle to whole degrees: 1.0
                        ' radian is 57.2958 degrees, minus 90 is -32.7042, which rounds to -33.
                        ' The pivot is the slot's rounded x and y, so the sprite spins about its
                        ' own centre.
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        ' A transform belongs to one Graphics object. Creating a new Graphics for
                        ' every bullet means no rotation carries over from one bullet to the next.
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        ' In VB, 12 / 2 is floating-point division, so the left edge is x - 6.0
                        ' before CInt rounds it. For example, x = 100.4 and y = 50.0 give a corner
                        ' of (94, 32), a 12 by 36 box centred on the bullet. CInt rounds halves to
                        ' even, so x = 10.5 gives 4, not 5. Source and destination sizes match, so
                        ' the top-left 12 by 36 pixels of the image are copied without scaling.
                        gra.DrawImage(PicSzak1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 36 / 2)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        ' Both objects wrap GDI+ handles. Releasing them inside the loop keeps up
                        ' to 108 handles per row from piling up until garbage collection.
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' Rows 8 to 34 share one loop but are split into six consecutive ranges, each with its
            ' own sprite. The ranges do not overlap, so each active slot gets exactly one image.
            For wi = 8 To 34
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        ' Rows 8 to 13 use the same 12 by 36 image as rows 0 to 3, so both groups
                        ' look alike in this stage.
                        If wi >= 8 And wi <= 13 Then
                            gra.DrawImage(PicSzak1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 36 / 2)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 14 And wi <= 18 Then
                            ' Larger sprites still shift by half their width and height; for 18 by
                            ' 42 the shift is 9 and 21. This keeps each image centred on the
                            ' rotation pivot, whatever its size.
                            gra.DrawImage(PicSzak2_0_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 18 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 42 / 2)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 19 And wi <= 21 Then
                            gra.DrawImage(PicSt1_Sfs0_0_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 36 / 2)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 22 And wi <= 27 Then
                            gra.DrawImage(PicSt1_Sfs1_0_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 36 / 2)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 28 And wi <= 31 Then
                            gra.DrawImage(PicSt1_Sfs2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 40 / 2)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 32 And wi <= 34 Then
                            gra.DrawImage(PicSt1_Sfs3_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 42 / 2)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' The loop bounds alone choose rows 48 to 53. Each active slot there gets the 22 by 44
            ' sprite, offset by 11 and 22.
            For wi = 48 To 53
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        gra.DrawImage(PicBo1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 22 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 44 / 2)), New Size(22, 44)), New Rectangle(New Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
        End If
        ' In this stage rows 0-10, 14-38 and 44-53 are visited, and rows 11-13 and 39-43 are
        ' skipped.
        If m_Back_No = 2 Then
            Dim wi As Integer
            Dim wj As Integer
            For wi = 0 To 10
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        ' This check repeats the loop bounds, so every active slot in rows 0 to 10
                        ' gets the 16 by 36 sprite.
                        If wi >= 0 And wi <= 10 Then
                            gra.DrawImage(PicSzak3_0_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 36 / 2)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            For wi = 14 To 38
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        ' Rows 14 to 29 are the largest single range in this stage and use a 16 by
                        ' 40 sprite. Rows 30 to 33 switch to a 12 by 38 one.
                        If wi >= 14 And wi <= 29 Then
                            gra.DrawImage(PicSt2_Sfs0_0_Op0_0_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 40 / 2)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 30 And wi <= 33 Then
                            gra.DrawImage(PicSt2_Sfs1_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 38 / 2)), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 34 And wi <= 38 Then
                            ' Rows 34 to 38 use the same 12 by 40 image as rows 44 to 53 below, so
                            ' the two groups look alike even though separate loops walk them.
                            gra.DrawImage(PicSzak4_0_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 40 / 2)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' These rows are drawn after rows 14 to 38, so where they overlap those bullets they
            ' are painted on top.
            For wi = 44 To 53
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi >= 44 And wi <= 53 Then
                            gra.DrawImage(PicSzak4_0_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 40 / 2)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
        End If
        ' In this stage rows 0-43, 47-52 and 54-55 are visited. Rows 44-46 are never reached, and
        ' rows 20-23 are skipped by the checks inside the second loop.
        If m_Back_No = 3 Then
            Dim wi As Integer
            Dim wj As Integer
            For wi = 0 To 9
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi >= 0 And wi <= 9 Then
                            gra.DrawImage(PicSt3_S_Hou0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 38 / 2)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' Rows 20 to 23 match none of the three ranges in this loop. An active slot there gets
            ' a Graphics and a transform but no image, so it does not appear.
            For wi = 10 To 33
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi >= 10 And wi <= 14 Then
                            gra.DrawImage(PicSzak5_0_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 42 / 2)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 15 And wi <= 19 Then
                            ' The 28 by 40 sprite is the widest in this stage. A slot at (200,
                            ' 300) is drawn from corner (186, 280) and fills a box up to (214,
                            ' 320) before rotation.
                            gra.DrawImage(PicSt3_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 28 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 40 / 2)), New Size(28, 40)), New Rectangle(New Point(0, 0), New Size(28, 40)), GraphicsUnit.Pixel)
                        End If
                        If wi >= 24 And wi <= 33 Then
                            gra.DrawImage(PicSt3_Sfs1_0_Op0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 12 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 40 / 2)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' This check matches the loop range exactly, so each active slot in rows 34 to 43 gets
            ' the 20 by 44 sprite.
            For wi = 34 To 43
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi >= 34 And wi <= 43 Then
                            gra.DrawImage(PicSt3_S_Hou1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 20 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 44 / 2)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' Rows 47 to 52 use a 16 by 44 sprite, shifted by 8 and 22 from the slot position.
            For wi = 47 To 52
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi >= 47 And wi <= 52 Then
                            gra.DrawImage(PicSt3_Sfs2_0_Op0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 44 / 2)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            For wi = 54 To 55
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        ' The two values together cover the whole loop range, so every active slot
                        ' in rows 54 and 55 is drawn with the 16 by 42 sprite.
                        If wi = 54 Or wi = 55 Then
                            gra.DrawImage(PicSt3_Sfs3_0_Op0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 42 / 2)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
        End If
        ' In this stage only rows 0-3, 35-41 and 56 are visited, and rows 4-34 and 42-55 are never
        ' drawn.
        If m_Back_No = 4 Then
            Dim wi As Integer
            Dim wj As Integer
            ' Rows 0 to 3 use a 20 by 46 sprite in this stage, unlike the 12 by 36 image they get
            ' in stage 1.
            For wi = 0 To 3
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi >= 0 And wi <= 3 Then
                            gra.DrawImage(PicSzak7_0_Val06.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 20 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 46 / 2)), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' Here single rows or pairs of rows each get their own image: 35, 36 and 37 alone,
            ' then 38-39 and 40-41. Sprite sizes range from 16 by 44 up to 26 by 58.
            For wi = 35 To 41
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        If wi = 35 Then
                            gra.DrawImage(PicSt4_Sfs2_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 24 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 50 / 2)), New Size(24, 50)), New Rectangle(New Point(0, 0), New Size(24, 50)), GraphicsUnit.Pixel)
                        End If
                        If wi = 36 Then
                            ' The 26 by 58 sprite is the largest drawn anywhere in this method. A
                            ' slot at (150, 100) is drawn from corner (137, 71).
                            gra.DrawImage(PicSt4_Sfs3_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 26 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 58 / 2)), New Size(26, 58)), New Rectangle(New Point(0, 0), New Size(26, 58)), GraphicsUnit.Pixel)
                        End If

                        If wi = 37 Then
                            gra.DrawImage(PicSt4_Sfs4_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 48 / 2)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End If
                        If wi = 38 Or wi = 39 Then
                            gra.DrawImage(PicSt4_Sfs4_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 44 / 2)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        End If
                        If wi = 40 Or wi = 41 Then
                            gra.DrawImage(PicSt4_Sfs4_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 22 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 44 / 2)), New Size(22, 44)), New Rectangle(New Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
            ' This loop runs once, for row 56 only. It draws the 16 by 52 sprite with no check
            ' inside the loop, offset by 8 and 26.
            For wi = 56 To 56
                For wj = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(wi, wj) = 1 Then
                        Dim gra As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(wi, wj) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj))))
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = matrix1
                        gra.DrawImage(PicSt4_Fbs0_13_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(wi, wj) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(wi, wj) - 52 / 2)), New Size(16, 52)), New Rectangle(New Point(0, 0), New Size(16, 52)), GraphicsUnit.Pixel)
                        gra.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
End Class
