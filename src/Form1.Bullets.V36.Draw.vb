' Renders the rotated sprites of two V36 slot sets onto a bitmap, and resets the BW_V2 _0_0_0 slot
' arrays. Each public draw method only forwards its own set of x, y, dr and active arrays to one
' private routine, so both sets follow the same stage and row rules. That routine reads m_Back_No
' to choose which row bands to scan. For each slot whose active flag is 1, it rotates a fresh
' Graphics about the slot's position and draws a PictureBox image centered there. The init method
' writes one start state into every slot of the BW_V2 arrays, leaving them all inactive.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the _0_0_0 set. The four arrays passed must belong to the same set, since the routine
    ''' indexes them together by the same row and column.
    ''' </summary>
    Public Sub DrawTeki1_1_V36_Val0_0_0(ByVal CanvasWork As Bitmap)
        DrawTeki1_1_V36(CanvasWork, ch_Teki1_1_V36_Val0_0_0_x, ch_Teki1_1_V36_Val0_0_0_y, ch_Teki1_1_V36_Val0_0_0_dr, ch_Teki1_1_V36_Val0_0_0_active)
    End Sub
    ''' <summary>
    ''' Same as the _0_0_0 wrapper but with the _0_0_1 arrays, so both sets are drawn with identical
    ''' sprites, offsets and row bands.
    ''' </summary>
    Public Sub DrawTeki1_1_V36_Val0_0_1(ByVal CanvasWork As Bitmap)
        DrawTeki1_1_V36(CanvasWork, ch_Teki1_1_V36_Val0_0_1_x, ch_Teki1_1_V36_Val0_0_1_y, ch_Teki1_1_V36_Val0_0_1_dr, ch_Teki1_1_V36_Val0_0_1_active)
    End Sub
    ''' <summary>
    ''' Draws every active bullet of one V36 set (_0_0_0 or _0_0_1) onto CanvasWork for the current
    ''' stage (m_Back_No 1 to 4); any other stage value draws nothing. The arrays must allow row
    ''' index up to 56 and column index up to 35. Rows pick the sprite and columns 0 to 35 are the
    ''' slots within a row. Active rows outside a stage's ranges are not drawn.
    ''' </summary>
    Private Sub DrawTeki1_1_V36(ByVal CanvasWork As Bitmap, V36_x(,) As Double, V36_y(,) As Double, V36_dr(,) As Double, V36_active(,) As Integer)
        ' Assigned anew for every drawn slot and disposed right after that slot's drawing, so no
        ' Graphics object outlives a single slot.
        Dim tgt As Graphics

        ' The four stage blocks are separate If statements on one value, so at most one of them
        ' runs per call.
        If m_Back_No = 1 Then
            Dim i, j As Integer
            ' Stage 1 scans only rows 14 to 44; active flags in any other row are ignored for this
            ' stage.
            For i = 14 To 44
                For j = 0 To 35
                    ' Only the exact value 1 counts as active; any other value, such as 2 or -1,
                    ' skips the slot.
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        ' dr is taken as radians and turned into degrees minus 90, then CInt
                        ' rounds it to whole degrees. For example, dr = π/2 gives 90 - 90 = 0, so
                        ' there is no rotation, and dr = π gives 90 degrees, which turns the
                        ' sprite clockwise on screen. Rotating about the slot's own rounded x, y
                        ' turns the sprite in place around its center rather than around the
                        ' canvas origin.
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        ' A new Graphics is made for each slot, so its transform comes from this
                        ' slot's matrix alone and does not build on the previous slot's rotation.
                        tgt = Graphics.FromImage(CanvasWork)
                        ' The transform must be set before DrawImage. The rectangles below are
                        ' given in unrotated coordinates, and the matrix turns them about the slot
                        ' center.
                        tgt.Transform = mtx

                        ' Branches draw the sprite into a destination whose top-left is offset by
                        ' half its width and half its height, which centers it on x, y. For
                        ' example, x = 100 and y = 200 with the 16 by 36 sprite give a top-left of
                        ' (92, 182).
                        If i >= 14 And i <= 18 Then
                            tgt.DrawImage(PicSzak2_0_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 18)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                        End If
                        If i >= 19 And i <= 21 Then
                            tgt.DrawImage(PicSt1_Sfs0_0_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 6), CInt(V36_y(i, j) - 19)), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                        End If
                        If i >= 22 And i <= 27 Then
                            tgt.DrawImage(PicSt1_Sfs1_1_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 19)), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                        End If
                        If i >= 28 And i <= 31 Then
                            tgt.DrawImage(PicSt1_Sfs2_1_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 10), CInt(V36_y(i, j) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        If i >= 32 And i <= 34 Then
                            tgt.DrawImage(PicSt1_Sfs3_3_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        End If
                        If i >= 35 And i <= 37 Then
                            tgt.DrawImage(PicSt1_Sfs4_1_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 10), CInt(V36_y(i, j) - 20)), New Size(20, 40)), New Rectangle(New Point(0, 0), New Size(29, 40)), GraphicsUnit.Pixel)
                        End If
                        If i >= 38 And i <= 41 Then
                            tgt.DrawImage(PicSt1_Sfs5_1_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 10), CInt(V36_y(i, j) - 19)), New Size(20, 38)), New Rectangle(New Point(0, 0), New Size(20, 38)), GraphicsUnit.Pixel)
                        End If
                        If i >= 42 And i <= 44 Then
                            tgt.DrawImage(PicSt1_Sfs6_1_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 17)), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
                        End If
                        ' Both objects are disposed inside the active test, so they are released
                        ' once per drawn slot.
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 2 scans three row bands: 0 to 19, 30 to 53, and 56 alone. Rows 20 to 29, 54 and 55
        ' are never read in this stage.
        If m_Back_No = 2 Then
            Dim i, j As Integer
            ' First stage 2 band, in which rows 0 to 10, 11 to 13, and certain odd rows each have
            ' their own sprite.
            For i = 0 To 19
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        If i >= 0 And i <= 10 Then
                            tgt.DrawImage(PicSzak3_0_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 4), CInt(V36_y(i, j) - 16)), New Size(8, 32)), New Rectangle(New Point(0, 0), New Size(8, 32)), GraphicsUnit.Pixel)
                        End If
                        If i >= 11 And i <= 13 Then
                            tgt.DrawImage(PicSt2_Sfs0_2_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 17)), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
                        End If
                        ' Of rows 14 to 19, only the odd rows 15, 17 and 19 have a sprite. An
                        ' active slot in row 14, 16 or 18 still gets a Graphics and matrix here,
                        ' but nothing is drawn for it.
                        If i = 15 Or i = 17 Or i = 19 Then
                            tgt.DrawImage(PicSt2_Sfs0_0_Op0_0_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 6), CInt(V36_y(i, j) - 16)), New Size(12, 32)), New Rectangle(New Point(0, 0), New Size(12, 32)), GraphicsUnit.Pixel)
                        End If
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next

            ' Second stage 2 band: rows 30 to 53, split among three sprites, with 39 to 53 all
            ' sharing one.
            For i = 30 To 53
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        If i >= 30 And i <= 33 Then
                            tgt.DrawImage(PicSt2_Sfs1_1_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        End If
                        If i >= 34 And i <= 38 Then
                            tgt.DrawImage(PicSzak4_0_Val03.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 11), CInt(V36_y(i, j) - 18)), New Size(22, 36)), New Rectangle(New Point(0, 0), New Size(22, 36)), GraphicsUnit.Pixel)
                        End If
                        If i >= 39 And i <= 53 Then
                            tgt.DrawImage(PicSt2_Sfs2_3_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 19)), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                        End If
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next

            ' A loop over row 56 alone, with no row test inside, so every active slot in that row
            ' draws the same image.
            For i = 56 To 56
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        ' This 14 by 44 sprite is centered by the offsets 7 and 22.
                        tgt.DrawImage(PicSt2_Fbs0_2_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 22)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 3 scans rows 10 to 33 and rows 44 to 56; rows 0 to 9 and 34 to 43 are skipped.
        If m_Back_No = 3 Then
            Dim i, j As Integer
            ' First stage 3 band, in which rows 10 to 33 map to four sprites by range.
            For i = 10 To 33
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        If i >= 10 And i <= 14 Then
                            tgt.DrawImage(PicSzak5_0_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 6), CInt(V36_y(i, j) - 17)), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
                        End If
                        If i >= 15 And i <= 19 Then
                            tgt.DrawImage(PicSt3_Sfs0_3_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        End If
                        If i >= 20 And i <= 23 Then
                            tgt.DrawImage(PicSt3_Sfs1_8_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 14), CInt(V36_y(i, j) - 21)), New Size(28, 42)), New Rectangle(New Point(0, 0), New Size(28, 42)), GraphicsUnit.Pixel)
                        End If
                        If i >= 24 And i <= 33 Then
                            tgt.DrawImage(PicSt3_Sfs1_0_Op0_0_Val03.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 13), CInt(V36_y(i, j) - 21)), New Size(26, 42)), New Rectangle(New Point(0, 0), New Size(26, 42)), GraphicsUnit.Pixel)
                        End If
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next

            ' Second stage 3 band, in which the ranges narrow until each of rows 53 to 56 is
            ' picked by exact number.
            For i = 44 To 56
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        If i >= 44 And i <= 46 Then
                            tgt.DrawImage(PicSt3_Sfs2_1_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        End If
                        If i >= 47 And i <= 52 Then
                            tgt.DrawImage(PicSt3_Sfs2_0_Op0_0_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        ' From here down, a sprite is chosen by exact row number rather than by
                        ' range.
                        If i = 53 Then
                            tgt.DrawImage(PicSt3_Sfs3_3_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        End If
                        If i = 54 Or i = 55 Then
                            tgt.DrawImage(PicSt3_Sfs3_0_Op0_0_Val02.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        If i = 56 Then
                            tgt.DrawImage(PicSt3_Fbs0_7_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 7), CInt(V36_y(i, j) - 22)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        End If
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 4 scans rows 0 to 3, rows 24 to 41, and row 56 alone.
        If m_Back_No = 4 Then
            Dim i, j As Integer
            For i = 0 To 3
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        ' This test is always true inside this loop, so every active slot in rows
                        ' 0 to 3 uses this sprite.
                        If i >= 0 And i <= 3 Then
                            tgt.DrawImage(PicSzak7_0_Val03.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End If
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next

            ' Middle stage 4 band, in which rows 24 to 41 mix stage 4 sprites with images also
            ' used elsewhere.
            For i = 24 To 41
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        If i >= 24 And i <= 28 Then
                            tgt.DrawImage(PicSt4_Sfs0_3_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 13), CInt(V36_y(i, j) - 26)), New Size(26, 52)), New Rectangle(New Point(0, 0), New Size(26, 52)), GraphicsUnit.Pixel)
                        End If
                        If i >= 29 And i <= 34 Then
                            tgt.DrawImage(PicSt4_Sfs1_0_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 10), CInt(V36_y(i, j) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        If i = 35 Then
                            tgt.DrawImage(PicSt4_Sfs2_1_Val01.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 10), CInt(V36_y(i, j) - 25)), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                        End If
                        If i = 36 Then
                            tgt.DrawImage(PicSt4_Sfs3_3_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 12), CInt(V36_y(i, j) - 28)), New Size(24, 56)), New Rectangle(New Point(0, 0), New Size(24, 56)), GraphicsUnit.Pixel)
                        End If
                        If i = 37 Then
                            tgt.DrawImage(PicSt4_Sfs4_2_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 25)), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                        End If
                        ' Rows 38 and 39 reuse the sprite drawn for rows 0 to 3, with the same
                        ' offsets of 8 and 24.
                        If i = 38 Or i = 39 Then
                            tgt.DrawImage(PicSzak7_0_Val03.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End If
                        ' Rows 40 and 41 use the sprite that stage 3 draws for row 53, with the
                        ' same 16 by 44 size and offsets.
                        If i = 40 Or i = 41 Then
                            tgt.DrawImage(PicSt3_Sfs3_3_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        End If
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next

            ' Row 56 again has a single sprite of its own for this stage.
            For i = 56 To 56
                For j = 0 To 35
                    If V36_active(i, j) = 1 Then
                        Dim mtx As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt(V36_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(V36_x(i, j)), CInt(V36_y(i, j))))
                        tgt = Graphics.FromImage(CanvasWork)
                        tgt.Transform = mtx

                        ' This 16 by 52 sprite is centered on the slot by the offsets 8 and 26.
                        tgt.DrawImage(PicSt4_Fbs0_1_Val00.Image, New Rectangle(New Point(CInt(V36_x(i, j) - 8), CInt(V36_y(i, j) - 26)), New Size(16, 52)), New Rectangle(New Point(0, 0), New Size(16, 52)), GraphicsUnit.Pixel)
                        tgt.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Writes one start state into every slot of the BW_V2 _0_0_0 arrays: all slots are placed at
    ''' one point, with no motion and no rotation, all counters zeroed, and every slot inactive. The
    ''' slot arrays must allow a row index up to 64 and a column index up to 39, and the cnt array
    ''' must allow a row index up to 64.
    ''' </summary>
    Public Sub InitTeki1_1_BW_V2_Val0_0_0()
        Dim i, j As Integer

        ' Rows 0 to 64 and columns 0 to 39 are cleared, so the arrays must be at least 65 by 40.
        For i = 0 To 64
            For j = 0 To 39
                ' x is set 2550 beyond FieldWidth for every slot, so all slots start stacked at
                ' one point far past that width.
                ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) = FieldWidth + 2550
                ' Every slot gets the same y: half of (FieldHeight - 10).
                ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                ' The velocity, direction, direction-change and remaining per-slot values are all
                ' zeroed, so a slot keeps nothing from its earlier use.
                ch_Teki1_1_BW_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ' Clearing the active flag leaves every slot inactive after the reset.
                ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 0
            Next
            ' The per-row counter is reset once per row, after all 40 columns of that row are
            ' cleared.
            ch_Teki1_1_BW_V2_Val0_0_0_cnt(i) = 0
        Next


    End Sub
End Class
