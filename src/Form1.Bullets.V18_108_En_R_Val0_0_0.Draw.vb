Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----- 背景番号

    '----- 画面サイズ
    '----- 地上物
    '----- 地上物

    ' ----------------------------------------------------------------------
    '
    '   地上物描画１可変数（Ｒ：回転あり，固定）０－０－０
    '
    ' ----------------------------------------------------------------------
    Public Sub DrawTeki1_1_V18_108_En_R_Val0_0_0(ByVal CanvasWork As Bitmap)
        ' Draws every active ground object of the current stage straight onto CanvasWork.
        ' m_Back_No picks the stage, and any value other than 1 to 4 draws nothing. The arrays
        ' must hold at least rows 0 to 56 and slots 0 to 107, or indexing throws. A coordinate
        ' outside the Integer range makes CInt throw an OverflowException.
        If m_Back_No = 1 Then
            ' Row k picks the sprite type and slot i runs over all 108 entries of that row. In
            ' stage 1, rows 35 to 47 share one loop and the checks below split them across the
            ' images. Only active = 1 is drawn; any other value is skipped.
            For k = 35 To 47
                ' The rows drawn for each stage are exactly the rows
                ' SetTeki1_1_V18_108_En_R_Val0_0_0 lets fire on that stage, so any row that can
                ' launch bullets on a stage is also drawn there. In stage 1 that is 13 rows plus
                ' row 56, so up to 14 × 108 = 1512 sprites per call.
                For i = 0 To 107
                    ' Only x, y, dr and active are read here. Position and heading come from
                    ' PutTeki1_1_V18_108_En_R_Val0_0_0 and MoveTeki1_1_V18_108_En_R_Val0_0_0, and
                    ' drawing changes nothing in the slot.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        ' dr is not kept inside one turn. PutTeki1_1_V18_108_En_R_Val0_0_0 can
                        ' give up to 20·17° + 180° + 180° = 700°, so the angle here can reach
                        ' 610°, which turns the sprite the same way as 250°. CInt limits the turn
                        ' to whole degrees.
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        ' The angle is dr turned from radians into degrees, minus 90, then rounded
                        ' to whole degrees by CInt. For dr = π/2 the angle is 0 and the sprite is
                        ' drawn unrotated; for dr = π it is 90, a quarter turn clockwise on
                        ' screen. The pivot is (x, y) rounded, which is also the centre of the
                        ' destination rectangle, so the sprite turns in place.
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        ' Each object gets its own Graphics, and its Transform is set to this
                        ' object's rotation alone, so no rotation carries over to the next object.
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        ' Every DrawImage on G_Teki goes through this transform, so the
                        ' destination rectangle below is written unrotated around (x, y) and GDI+
                        ' turns it about the pivot.
                        G_Teki.Transform = Matrix_Teki
                        ' The four checks on k do not overlap and together cover 35 to 47, so each
                        ' active slot in this loop is drawn exactly once.
                        If k >= 35 And k <= 37 Then
                            ' The destination is centred on (x, y) and has the same size as the
                            ' source, so the sprite is drawn at 1:1 scale, and only the top-left
                            ' 16 x 40 pixels of the image are used. For x = 100 and y = 200 the
                            ' box's top-left corner is (92, 180). The half sizes are Doubles, so
                            ' CInt rounds a .5 result to the even integer: 100.5 - 8 = 92.5
                            ' becomes 92.
                            G_Teki.DrawImage(Me.PicSt1_Sfs4_6_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (16 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (40 / 2))), New Size(16, 40)), _
                                             New Rectangle(New Point(0, 0), New Size(16, 40)), _
                                             GraphicsUnit.Pixel)
                        End If
                        ' Rows 38 to 41 use a wider 22 x 38 box with half sizes 11 and 19, so x =
                        ' 100 and y = 200 give a top-left corner of (89, 181).
                        If k >= 38 And k <= 41 Then
                            ' Each PictureBox used here must hold an image, since DrawImage throws
                            ' ArgumentNullException for a Nothing image.
                            G_Teki.DrawImage(Me.PicSt1_Sfs5_11_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (22 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (38 / 2))), New Size(22, 38)), _
                                             New Rectangle(New Point(0, 0), New Size(22, 38)), _
                                             GraphicsUnit.Pixel)
                        End If
                        ' Rows 42 to 44 draw the same image as rows 38 to 41 but with a 16 x 40
                        ' source rectangle, so a different top-left part of that image is shown,
                        ' centred with half sizes 8 and 20.
                        If k >= 42 And k <= 44 Then
                            G_Teki.DrawImage(Me.PicSt1_Sfs5_11_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (16 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (40 / 2))), New Size(16, 40)), _
                                             New Rectangle(New Point(0, 0), New Size(16, 40)), _
                                             GraphicsUnit.Pixel)
                        End If
                        ' Rows 45 to 47 use 14 x 38 with half sizes 7 and 19; for x = 100 and y =
                        ' 200 the corner is (93, 181).
                        If k >= 45 And k <= 47 Then
                            G_Teki.DrawImage(Me.PicSt1_Sfs7_15_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (38 / 2))), New Size(14, 38)), _
                                             New Rectangle(New Point(0, 0), New Size(14, 38)), _
                                             GraphicsUnit.Pixel)
                        End If
                        ' Graphics and Matrix each hold a GDI+ handle. Disposing both before the
                        ' next slot keeps live handles from growing with the number of active
                        ' bullets.
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            ' Row 56 is drawn after every other row in each stage, so its objects appear on top of
            ' the rest.
            For k = 56 To 56
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        ' MoveTeki1_1_V18_108_En_R_Val0_0_0 adds 16·sin(dr) to y, so dr = π/2
                        ' moves straight down the screen and gives angle 0, the unrotated image.
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        ' Graphics.FromImage needs CanvasWork in a pixel format GDI+ can draw on;
                        ' an indexed-format bitmap makes it throw.
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        ' Row 56 has no inner check on k, so every active slot in it gets this 14
                        ' x 40 box; x = 100 and y = 200 give corner (93, 180).
                        G_Teki.DrawImage(Me.PicSt1_Fbs0_10_Val00.Image, _
                                         New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (40 / 2))), New Size(14, 40)), _
                                         New Rectangle(New Point(0, 0), New Size(14, 40)), _
                                         GraphicsUnit.Pixel)
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
        End If
        ' Stage 2 draws only rows 11 to 13, 30 to 33, 39 to 43 and 56. An active slot in any other
        ' row is never drawn in this stage.
        If m_Back_No = 2 Then
            ' Each of stage 2's row groups has its own loop, so rows 11 to 13 are all drawn before
            ' rows 30 to 33, and later loops paint over earlier ones where sprites overlap.
            For k = 11 To 13
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        ' This check matches every k of its enclosing loop, so it never skips a
                        ' slot. The same holds for the single-range checks in the loops of stages
                        ' 2 and 3.
                        If k >= 11 And k <= 13 Then
                            ' 16 x 36 box with half sizes 8 and 18: x = 50 and y = 70 give corner
                            ' (42, 52).
                            G_Teki.DrawImage(Me.PicSt2_Sfs0_3_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (16 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (36 / 2))), New Size(16, 36)), _
                                             New Rectangle(New Point(0, 0), New Size(16, 36)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            For k = 30 To 33
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        If k >= 30 And k <= 33 Then
                            ' 14 x 38 box with half sizes 7 and 19: x = 300 and y = 150 give
                            ' corner (293, 131).
                            G_Teki.DrawImage(Me.PicSt2_Sfs1_3_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (38 / 2))), New Size(14, 38)), _
                                             New Rectangle(New Point(0, 0), New Size(14, 38)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            ' Rows 39 to 43 are drawn after rows 30 to 33, so where a bullet of row 40 overlaps
            ' one of row 31, the row 40 sprite is on top.
            For k = 39 To 43
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        If k >= 39 And k <= 43 Then
                            ' 14 x 36 box with half sizes 7 and 18: x = 300 and y = 150 give
                            ' corner (293, 132).
                            G_Teki.DrawImage(Me.PicSt2_Sfs2_9_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (36 / 2))), New Size(14, 36)), _
                                             New Rectangle(New Point(0, 0), New Size(14, 36)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            For k = 56 To 56
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        ' 16 x 42 box with half sizes 8 and 21: x = 300 and y = 150 give corner
                        ' (292, 129).
                        G_Teki.DrawImage(Me.PicSt2_Fbs0_3_Val00.Image, _
                                         New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (16 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (42 / 2))), New Size(16, 42)), _
                                         New Rectangle(New Point(0, 0), New Size(16, 42)), _
                                         GraphicsUnit.Pixel)
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
        End If
        ' Stage 3 draws only rows 20 to 23, 44 to 46, 53 and 56. Each row range has its own image
        ' and size.
        If m_Back_No = 3 Then
            ' Rows 20 to 23 come first in stage 3, so rows 44 to 46, 53 and 56 are painted over
            ' them wherever they overlap.
            For k = 20 To 23
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        If k >= 20 And k <= 23 Then
                            ' 16 x 48 box with half sizes 8 and 24: x = 300 and y = 150 give
                            ' corner (292, 126).
                            G_Teki.DrawImage(Me.PicSt3_Sfs1_1_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (16 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (48 / 2))), New Size(16, 48)), _
                                             New Rectangle(New Point(0, 0), New Size(16, 48)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            ' Inside a loop, slots are drawn in order 0 to 107, so a later slot of the same row
            ' covers an earlier one. A ring of 18 launched from one point overlaps itself until
            ' the bullets spread.
            For k = 44 To 46
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        If k >= 44 And k <= 46 Then
                            ' 14 x 42 box with half sizes 7 and 21: x = 300 and y = 150 give
                            ' corner (293, 129).
                            G_Teki.DrawImage(Me.PicSt3_Sfs2_4_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (42 / 2))), New Size(14, 42)), _
                                             New Rectangle(New Point(0, 0), New Size(14, 42)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            ' Row 53 is drawn only on stage 3, matching the single Kazu0 = 53 case that
            ' SetTeki1_1_V18_108_En_R_Val0_0_0 admits on that stage.
            For k = 53 To 53
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        If k = 53 Then
                            ' 16 x 50 is the tallest box in stage 3. Its half sizes are 8 and 25,
                            ' so x = 300 and y = 150 give corner (292, 125).
                            G_Teki.DrawImage(Me.PicSt3_Sfs3_4_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (16 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (50 / 2))), New Size(16, 50)), _
                                             New Rectangle(New Point(0, 0), New Size(16, 50)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            For k = 56 To 56
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        If k = 56 Then
                            ' 14 x 46 box with half sizes 7 and 23: x = 300 and y = 150 give
                            ' corner (293, 127).
                            G_Teki.DrawImage(Me.PicSt3_Fbs0_9_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (46 / 2))), New Size(14, 46)), _
                                             New Rectangle(New Point(0, 0), New Size(14, 46)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
        End If
        ' Stage 4 draws only rows 24 to 36 and 56.
        If m_Back_No = 4 Then
            ' The checks below split rows 24 to 36 across four images: 24 to 28, 29 to 34, then 35
            ' and 36 on their own.
            For k = 24 To 36
                ' Unlike stages 2 and 3, stage 4 keeps rows 24 to 36 in one loop. Draw order runs
                ' by k, then by slot, so every active slot of row 24 is drawn before any slot of
                ' row 25.
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        ' The four checks cover 24 to 36 with no overlap. Rows 24 to 28 use 22 x
                        ' 42, so x = 300 and y = 150 give corner (289, 129).
                        If k >= 24 And k <= 28 Then
                            G_Teki.DrawImage(Me.PicSt4_Sfs0_5_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (22 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (42 / 2))), New Size(22, 42)), _
                                             New Rectangle(New Point(0, 0), New Size(22, 42)), _
                                             GraphicsUnit.Pixel)
                        End If
                        If k >= 29 And k <= 34 Then
                            ' 20 x 44 box with half sizes 10 and 22: x = 300 and y = 150 give
                            ' corner (290, 128).
                            G_Teki.DrawImage(Me.PicSt4_Sfs1_4_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (20 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (44 / 2))), New Size(20, 44)), _
                                             New Rectangle(New Point(0, 0), New Size(20, 44)), _
                                             GraphicsUnit.Pixel)
                        End If
                        If k = 35 Then
                            ' Row 35 alone uses 22 x 54, the tallest box in this method; x = 300
                            ' and y = 150 give corner (289, 123).
                            G_Teki.DrawImage(Me.PicSt4_Sfs2_5_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (22 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (54 / 2))), New Size(22, 54)), _
                                             New Rectangle(New Point(0, 0), New Size(22, 54)), _
                                             GraphicsUnit.Pixel)
                        End If
                        If k = 36 Then
                            ' Row 36 uses 14 x 44, so x = 300 and y = 150 give corner (293, 128).
                            G_Teki.DrawImage(Me.PicSt4_Sfs3_4_Val00.Image, _
                                             New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (44 / 2))), New Size(14, 44)), _
                                             New Rectangle(New Point(0, 0), New Size(14, 44)), _
                                             GraphicsUnit.Pixel)
                        End If
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
            For k = 56 To 56
                For i = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(k, i) = 1 Then
                        Dim Matrix_Teki As New System.Drawing.Drawing2D.Matrix()
                        Matrix_Teki.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(k, i) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i))))
                        Dim G_Teki As Graphics = Graphics.FromImage(CanvasWork)
                        G_Teki.Transform = Matrix_Teki
                        ' 18 x 48 box with half sizes 9 and 24: x = 300 and y = 150 give corner
                        ' (291, 126).
                        G_Teki.DrawImage(Me.PicSt4_Fbs0_4_Val01.Image, _
                                         New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(k, i) - (18 / 2)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(k, i) - (48 / 2))), New Size(18, 48)), _
                                         New Rectangle(New Point(0, 0), New Size(18, 48)), _
                                         GraphicsUnit.Pixel)
                        G_Teki.Dispose()
                        Matrix_Teki.Dispose()
                    End If
                Next i
            Next k
        End If
    End Sub
    ' ----------------------------------------------------------------------
    '
    '   地上物描画２可変数（Ｌ：回転なし）１－０－０
    '
    ' ----------------------------------------------------------------------
    Public Sub InitTeki1_1_V18_108_En_L_Val1_0_0()
        ' Resets rows 0 to 64 and slots 0 to 107 of every array in this group, and draws nothing.
        ' Each array must already be allocated to at least these bounds; an array field that was
        ' never allocated is Nothing, and the first assignment throws.
        For k = 0 To 64
            ' Only the ch_Teki1_1_V18_108_En_L_Val1_0_0 arrays are reset. None of the
            ' ch_Teki1_1_V18_108_En_R_Val0_0_0 arrays drawn above are touched. The 65 rows match
            ' the row count MoveTeki1_1_V18_108_En_R_Val0_0_0 walks for its own group.
            For i = 0 To 107
                ' Every slot is placed 2550 pixels past FieldWidth and at (FieldHeight - 10) / 2 down. For FieldHeight
                ' = 480 that gives 235. The / is floating-point division, so an odd FieldHeight keeps the
                ' .5 in the Double y.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_x(k, i) = FieldWidth + 2550
                ch_Teki1_1_V18_108_En_L_Val1_0_0_y(k, i) = (FieldHeight - 10) / 2
                ' dx, dy and dr all start at 0, so a reset slot holds no speed or heading until
                ' something sets them again.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(k, i) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(k, i) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(k, i) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(k, i) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(k, i) = 0
                ' stf is zeroed here, while PutTeki1_1_V18_108_En_R_Val0_0_0 sets its own group's
                ' stf to 1 at each spawn.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(k, i) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(k, i) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(k, i) = 0
                ' Every slot starts inactive, so no object from an earlier stage carries over.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_active(k, i) = 0
            Next i
            ' The row's counter is reset once, after all 108 slots of that row.
            ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(k) = 0
        Next k
    End Sub

End Class
