' Draws onto a work bitmap every live entry of the ch_Teki1_1_C_V2_Val1_0_0 slot arrays, and
' resets a parallel set of ch_Teki1_1_C_V2_Val2_0_0 arrays to an idle state. The arrays are Form
' fields indexed (row, slot), with 40 slots per row. The draw routine only reads them: active
' marks a slot as live, x and y give its centre, and dr gives its heading in radians. m_Back_No
' decides which rows are drawn and which PictureBox image each row uses. The reset routine writes
' 0 to every active flag of the Val2 set, so no slot in that set counts as live until other code
' sets its flag to 1.
Imports System.Math
Imports System.Drawing.Drawing2D
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    'Gazou Reiteki ---------------------------------------------

    Sub DrawTeki1_1_C_V2_Val1_0_0(ByVal CanvasWork As Bitmap)

        ' The four m_Back_No blocks test distinct values, so at most one of them runs, and any
        ' other value draws nothing. Inside a block, later loops paint over earlier ones, and row
        ' 56 is always drawn last, so it lands on top where sprites overlap.
        If (m_Back_No = 1) Then

            ' Only rows 22 to 27 and slots 0 to 39 are visited, so the arrays must allow at least
            ' these indices. Live slots in any other row are not drawn in this stage.
            For i As Integer = 22 To 27

                For j As Integer = 0 To 39

                    ' Only a value of exactly 1 draws the slot, and any other value skips it, with
                    ' no Graphics or Matrix created.
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        ' dr is in radians and is turned into degrees, offset by -90, then rounded
                        ' by CInt. For example, dr = PI/2 gives -90 + 90 = 0, so the sprite is
                        ' drawn unrotated. dr = 0 gives -90, a quarter turn anticlockwise. dr =
                        ' 0.1 gives -84.27, which becomes -84. The pivot is the rounded slot
                        ' centre, so the sprite spins in place.
                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        ' A new Graphics is made for each sprite, and its Transform is then set to
                        ' this sprite's matrix alone. Because of that, one sprite's rotation never
                        ' carries over to the next.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i >= 22 And i <= 27) Then
                            ' The destination corner is the centre minus half the size (22x34
                            ' gives -11, -17), so the image sits centred on the pivot. The source
                            ' rectangle matches the destination size, so the top-left 22x34 of the
                            ' image is copied with no scaling. Because the corner and the pivot
                            ' are rounded on their own, a half-pixel centre can shift the sprite
                            ' one pixel from the pivot.
                            g.DrawImage(PicSt1_Sfs1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 17)), New Size(22, 34)), New Rectangle(New Point(0, 0), New Size(22, 34)), GraphicsUnit.Pixel)
                        End If
                        ' Both objects are released here, once per drawn sprite. A sprite that is
                        ' not active never reaches this point and allocates nothing.
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            ' Rows 32 to 47 share one loop, and the five range tests below split them with no gaps
            ' or overlaps. Each active slot therefore gets exactly one image: 32-34, 35-37, 38-41,
            ' 42-44, or 45-47.
            For i As Integer = 32 To 47

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        ' Every size used here keeps the offset at half the width and half the
                        ' height. For example, 14x36 gives -7, -18. Any new image added should
                        ' follow the same rule so it stays centred on the rotation pivot.
                        If (i >= 32 And i <= 34) Then
                            g.DrawImage(PicSt1_Sfs3_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        End If

                        If (i >= 35 And i <= 37) Then
                            g.DrawImage(PicSt1_Sfs4_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        End If

                        If (i >= 38 And i <= 41) Then
                            g.DrawImage(PicSt1_Sfs5_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        End If

                        If (i >= 42 And i <= 44) Then
                            g.DrawImage(PicSt1_Sfs6_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If

                        If (i >= 45 And i <= 47) Then
                            g.DrawImage(PicSt1_Sfs7_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 6), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 16)), New Size(12, 32)), New Rectangle(New Point(0, 0), New Size(12, 32)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            ' Row 56 is drawn in every stage, each time with that stage's own image and with no
            ' range test.
            For i As Integer = 56 To 56

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        ' A 12x34 image is centred at -6, -17.
                        g.DrawImage(PicSt1_Fbs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 6), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 17)), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

        End If

        ' Stage 2 draws rows 11-13, then 30-53, then 56. Rows 14 to 29 and 54 to 55 are skipped
        ' even when active.
        If (m_Back_No = 2) Then

            For i As Integer = 11 To 13

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i >= 11 And i <= 13) Then
                            g.DrawImage(PicSt2_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 17), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(34, 40)), New Rectangle(New Point(0, 0), New Size(34, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            ' Rows 30-33, 34-38 and 39-53 each map to one image. Rows 34-38 draw PicSzak4_0_Val02
            ' rather than a PicSt2 image.
            For i As Integer = 30 To 53

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i >= 30 And i <= 33) Then
                            g.DrawImage(PicSt2_Sfs1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 5), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 17)), New Size(10, 34)), New Rectangle(New Point(0, 0), New Size(10, 34)), GraphicsUnit.Pixel)
                        End If

                        If (i >= 34 And i <= 38) Then
                            g.DrawImage(PicSzak4_0_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        End If

                        ' This range covers 15 rows, the widest in the file, all with the same
                        ' 12x36 image centred at -6, -18.
                        If (i >= 39 And i <= 53) Then
                            g.DrawImage(PicSt2_Sfs2_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 6), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 18)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            ' This 24x36 image is centred at -12, -18.
            For i As Integer = 56 To 56

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        g.DrawImage(PicSt2_Fbs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 12), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 18)), New Size(24, 36)), New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

        End If

        ' Stage 3 draws only rows 44-46, 53 and 56, each with its own image.
        If (m_Back_No = 3) Then

            For i As Integer = 44 To 46

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i >= 44 And i <= 46) Then
                            g.DrawImage(PicSt3_Sfs2_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            ' A one-row loop with a test for the same row means every active slot in row 53 is
            ' drawn.
            For i As Integer = 53 To 53

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i = 53) Then
                            g.DrawImage(PicSt3_Sfs3_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            For i As Integer = 56 To 56

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i = 56) Then
                            g.DrawImage(PicSt3_Fbs0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

        End If

        ' Stage 4 draws rows 24-28 and 29-34 as groups, then rows 35, 36 and 37 each with its own
        ' image, and finally row 56.
        If (m_Back_No = 4) Then

            For i As Integer = 24 To 28

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i >= 24 And i <= 28) Then
                            ' This 20x50 image is centred at -10, -25, so its pivot is 25 pixels
                            ' from the top.
                            g.DrawImage(PicSt4_Sfs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 25)), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            For i As Integer = 29 To 34

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i >= 29 And i <= 34) Then
                            g.DrawImage(PicSt4_Sfs1_10_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            ' Rows 35, 36 and 37 each have their own loop and image. Changing one of them does not
            ' affect its neighbours.
            For i As Integer = 35 To 35

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i = 35) Then
                            g.DrawImage(PicSt4_Sfs2_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 23)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            For i As Integer = 36 To 36

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i = 36) Then
                            g.DrawImage(PicSt4_Sfs3_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 25)), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            For i As Integer = 37 To 37

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        If (i = 37) Then
                            g.DrawImage(PicSt4_Sfs4_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 22)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

            For i As Integer = 56 To 56

                For j As Integer = 0 To 39

                    If (ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1) Then

                        Dim m As New Drawing2D.Matrix

                        m.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)

                        g.Transform = m

                        ' This 14x50 image is centred at -7, -25.
                        g.DrawImage(PicSt4_Fbs0_14_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 25)), New Size(14, 50)), New Rectangle(New Point(0, 0), New Size(14, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()

                    End If

                Next

            Next

        End If

    End Sub

    ''' <summary>
    ''' Puts each slot of rows 0 to 64 back into the same idle state. It parks the slot at a fixed
    ''' off-field position, clears its motion and counters, and clears its active flag. Row-level
    ''' counts are cleared as well. The arrays must allow row index 64 and slot index 39.
    ''' </summary>
    Sub InitTeki1_1_C_V2_Val2_0_0()

        ' Covers 65 rows, more than the highest row (56) that the draw routine reads in the Val1
        ' set.
        For b As Integer = 0 To 64

            For a As Integer = 0 To 39

                ' Every reset sprite starts at the same x, 2550 past FieldWidth. FieldWidth is an Integer, so
                ' the sum is formed in Integer before it is stored as Double.
                ch_Teki1_1_C_V2_Val2_0_0_x(b, a) = FieldWidth + 2550
                ' The / operator is floating division, so an odd result keeps its half: FieldHeight = 480
                ' gives 235.0 and FieldHeight = 481 gives 235.5.
                ch_Teki1_1_C_V2_Val2_0_0_y(b, a) = (FieldHeight - 10) / 2
                ' Clearing dx, dy, dr and drt means a reset slot has no motion or heading. A slot
                ' reactivated without new values would stay at the parked position.
                ch_Teki1_1_C_V2_Val2_0_0_dx(b, a) = 0
                ch_Teki1_1_C_V2_Val2_0_0_dy(b, a) = 0
                ' dr = 0 is the raw heading, and drawing code of the kind above would turn it into
                ' a -90 degree rotation.
                ch_Teki1_1_C_V2_Val2_0_0_dr(b, a) = 0
                ch_Teki1_1_C_V2_Val2_0_0_drt(b, a) = 0
                ch_Teki1_1_C_V2_Val2_0_0_acnt(b, a) = 0

                ' The stf and bonbon fields and the bonbon counter start from 0, so any count kept
                ' in them restarts for a reused slot.
                ch_Teki1_1_C_V2_Val2_0_0_stf(b, a) = 0
                ch_Teki1_1_C_V2_Val2_0_0_bonbon(b, a) = 0
                ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(b, a) = 0
                ' With active at 0, drawing code that checks for exactly 1 skips the slot,
                ' whatever its other fields hold.
                ch_Teki1_1_C_V2_Val2_0_0_active(b, a) = 0

            Next

            ' The per-row count is cleared once per row, after all 40 slots of that row have been
            ' reset.
            ch_Teki1_1_C_V2_Val2_0_0_cnt(b) = 0

        Next

    End Sub

End Class
