' Draws every active entry of the two-dimensional ch_Teki1_1_V18_108_En_L_Val0_0_0 arrays onto a
' caller-supplied bitmap, and resets the ch_Teki1_1_V18_108_En_R_Val0_0_0 arrays to a zeroed,
' inactive state. For each (m, n) slot the draw method reads a position (x, y), an angle dr in
' radians and an active flag. m_Back_No picks which bands of rows m are visited and which
' PictureBox image and sprite size each band uses. Each sprite is rotated about its own rounded
' position and centred on it, so x and y act as sprite centres. The reset method writes only the
' En_R arrays and the per-row En_R counter.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports Microsoft
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '変数宣言**************************************************************************

    Sub DrawTeki1_1_V18_108_En_L_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' m selects a band of rows, and each band is tied to one image and one sprite size. n runs
        ' over the 108 slots of a row. Both index every En_L array as (m, n), so those arrays need
        ' at least 57 rows and 108 columns.
        Dim m As Integer
        Dim n As Integer
        ' g and mat are created fresh for each drawn sprite and disposed before the next one, so
        ' no transform carries over from one sprite to the next.
        Dim g As Graphics
        Dim mat As System.Drawing.Drawing2D.Matrix

        ' Each m_Back_No value from 1 to 4 has its own block with its own row bands and images.
        ' Any other value draws nothing. An active entry in a row outside the current block's
        ' bands is not drawn.
        If m_Back_No = 1 Then
            '空母戦面
            For m = 35 To 47
                ' n runs from 0 to 107 in order, so where sprites overlap, later slots in a row
                ' paint over earlier ones.
                For n = 0 To 107
                    ' Only an active flag of exactly 1 draws. A 0 or any other value skips the
                    ' slot, and no Graphics or Matrix is created for it.
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        ' dr is in radians. Multiplying by 180/π turns it into degrees, the -90
                        ' shifts it, and CInt rounds to a whole degree, with halves going to the
                        ' even value. Example: dr = π/2 gives 90 − 90 = 0, so no rotation; dr = π
                        ' gives 90; dr = 0 gives −90; dr = 1 gives 57.30 − 90 = −32.70, which
                        ' rounds to −33. The pivot is the rounded (x, y), which is also the centre
                        ' of the destination rectangle, so the sprite turns in place.
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        ' A new Graphics is taken on CanvasWork for each sprite so that the
                        ' Transform set next applies to that sprite alone.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The destination rectangle is moved back by half its width and height
                        ' from (x, y), which centres the sprite. For example, x = 100 and y = 50
                        ' give a 16×40 rectangle from (92, 30) to (108, 70). The source rectangle
                        ' starts at (0, 0) with the same size, so the image's top-left region is
                        ' copied without scaling.
                        If m >= 35 And m <= 37 Then g.DrawImage( _
                        PicSt1_Sfs4_6_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 8), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 20)), _
                        New Size(16, 40)), _
                        New Rectangle(New Point(0, 0), New Size(16, 40)), _
                        GraphicsUnit.Pixel)
                        ' Bands 38–41 and 42–44 both read PicSt1_Sfs5_11_Val00 but use different
                        ' rectangles: 22×38 here and 16×40 below. They therefore copy
                        ' different-sized top-left regions of the same image.
                        If m >= 38 And m <= 41 Then g.DrawImage( _
                        PicSt1_Sfs5_11_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 11), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 19)), _
                        New Size(22, 38)), _
                        New Rectangle(New Point(0, 0), New Size(22, 38)), _
                        GraphicsUnit.Pixel)
                        ' These four If tests are separate statements, not ElseIf. Their bands
                        ' 35–37, 38–41, 42–44 and 45–47 do not overlap and together cover the loop
                        ' range, so each active slot in rows 35–47 is drawn exactly once.
                        If m >= 42 And m <= 44 Then g.DrawImage( _
                        PicSt1_Sfs5_11_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 8), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 20)), _
                        New Size(16, 40)), _
                        New Rectangle(New Point(0, 0), New Size(16, 40)), _
                        GraphicsUnit.Pixel)
                        ' This band uses a 14×38 rectangle, centred with offsets of 7 and 19.
                        If m >= 45 And m <= 47 Then g.DrawImage( _
                        PicSt1_Sfs7_15_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 19)), _
                        New Size(14, 38)), _
                        New Rectangle(New Point(0, 0), New Size(14, 38)), _
                        GraphicsUnit.Pixel)
                        ' Both objects are disposed on every pass, which releases their GDI+
                        ' resources at once. Without this, each call would leave one Graphics and
                        ' one Matrix per drawn sprite for the garbage collector.
                        g.Dispose()
                        mat.Dispose()



                    End If
                Next
            Next
            ' Row 56 comes after all other bands in every m_Back_No block, so its sprites land on
            ' top of theirs.
            For m = 56 To 56
                '複数の同じ敵がある為、ループ設定を行う////////////////////
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' No band test is needed because this loop only visits row 56. The 14×40
                        ' rectangle is centred with offsets of 7 and 20.
                        g.DrawImage( _
                        Me.PicSt1_Fbs0_10_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 20)), _
                        New Size(14, 40)), _
                        New Rectangle(New Point(0, 0), New Size(14, 40)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
                '///////////////////////////////////////////////////////////////
            Next
        End If
        ' When m_Back_No = 2, rows 11–13, 30–33, 39–43 and 56 are drawn, each band from its own
        ' image.
        If m_Back_No = 2 Then
            For m = 11 To 13
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The range test matches the loop bounds exactly, so every active slot in
                        ' rows 11–13 is drawn with a 16×36 rectangle offset by 8 and 18.
                        If m >= 11 And m <= 13 Then g.DrawImage( _
                        PicSt2_Sfs0_3_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 8), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 18)), _
                        New Size(16, 36)), _
                        New Rectangle(New Point(0, 0), New Size(16, 36)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next
            Next
            ' Rows 30–33 share one image and one 14×38 size.
            For m = 30 To 33
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The offsets of 7 and 19 are half of 14×38.
                        If m >= 30 And m <= 33 Then g.DrawImage( _
                        PicSt2_Sfs1_3_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 19)), _
                        New Size(14, 38)), _
                        New Rectangle(New Point(0, 0), New Size(14, 38)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
            Next
            ' Rows 39–43 share one image and one size.
            For m = 39 To 43
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The 14×36 rectangle is offset by 7 and 18.
                        If m >= 39 And m <= 43 Then g.DrawImage( _
                        PicSt2_Sfs2_9_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 18)), _
                        New Size(14, 36)), _
                        New Rectangle(New Point(0, 0), New Size(14, 36)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
            Next
            ' As in the other blocks, row 56 is drawn last in this block.
            For m = 56 To 56
                '複数の同じ敵がある為、ループ設定を行う////////////////////
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' Row 56 here uses PicSt2_Fbs0_3_Val00 with a 16×42 rectangle offset by 8
                        ' and 21.
                        g.DrawImage( _
                        Me.PicSt2_Fbs0_3_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 8), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 21)), _
                        New Size(16, 42)), _
                        New Rectangle(New Point(0, 0), New Size(16, 42)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
                '///////////////////////////////////////////////////////////////
            Next
        End If
        ' When m_Back_No = 3, rows 20–23, 44–46, 53 and 56 are drawn.
        If m_Back_No = 3 Then
            For m = 20 To 23
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The 16×48 rectangle is offset by 8 and 24. For example, x = 50 and y =
                        ' 200 give a rectangle from (42, 176) to (58, 224).
                        If m >= 20 And m <= 23 Then g.DrawImage( _
                        PicSt3_Sfs1_1_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 8), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 24)), _
                        New Size(16, 48)), _
                        New Rectangle(New Point(0, 0), New Size(16, 48)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()


                    End If
                Next
            Next
            ' Rows 44–46 share one image.
            For m = 44 To 46
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The 14×42 rectangle is offset by 7 and 21.
                        If m >= 44 And m <= 46 Then g.DrawImage( _
                        PicSt3_Sfs2_4_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 21)), _
                        New Size(14, 42)), _
                        New Rectangle(New Point(0, 0), New Size(14, 42)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()


                    End If
                Next
            Next
            ' This loop runs once, for row 53 only.
            For m = 53 To 53
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The m = 53 test is always true inside this loop. The 16×50 rectangle is
                        ' offset by 8 and 25.
                        If m = 53 Then g.DrawImage( _
                        PicSt3_Sfs3_4_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 8), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 25)), _
                        New Size(16, 50)), _
                        New Rectangle(New Point(0, 0), New Size(16, 50)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
            Next
            ' Row 56 is again drawn last, on top of the other bands.
            For m = 56 To 56
                '複数の同じ敵がある為、ループ設定を行う////////////////////
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The m = 56 test is always true here. PicSt3_Fbs0_9_Val00 is drawn as
                        ' 14×46, offset by 7 and 23.
                        If m = 56 Then g.DrawImage( _
                        PicSt3_Fbs0_9_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 23)), _
                        New Size(14, 46)), _
                        New Rectangle(New Point(0, 0), New Size(14, 46)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next
                '///////////////////////////////////////////////////////////////
            Next
        End If
        ' When m_Back_No = 4, one loop over rows 24–36 is split by the If tests below into four
        ' bands with different images, and then row 56 is drawn.
        If m_Back_No = 4 Then
            ' The bands 24–28, 29–34, 35 and 36 cover 24–36 with no overlap, so each active slot
            ' in this range is drawn exactly once.
            For m = 24 To 36
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The 22×42 rectangle is offset by 11 and 21.
                        If m >= 24 And m <= 28 Then g.DrawImage( _
                        PicSt4_Sfs0_5_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 11), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 21)), _
                        New Size(22, 42)), _
                        New Rectangle(New Point(0, 0), New Size(22, 42)), _
                        GraphicsUnit.Pixel)
                        ' Rows 29–34 use a 20×44 rectangle offset by 10 and 22.
                        If m >= 29 And m <= 34 Then g.DrawImage( _
                        PicSt4_Sfs1_4_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 10), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 22)), _
                        New Size(20, 44)), _
                        New Rectangle(New Point(0, 0), New Size(20, 44)), _
                        GraphicsUnit.Pixel)
                        ' Rows 35 and 36 each have their own image. Row 35 gets the tallest
                        ' rectangle in the method, 22×54, offset by 11 and 27.
                        If m = 35 Then g.DrawImage( _
                        PicSt4_Sfs2_5_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 11), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 27)), _
                        New Size(22, 54)), _
                        New Rectangle(New Point(0, 0), New Size(22, 54)), _
                        GraphicsUnit.Pixel)
                        ' Row 36 uses a 14×44 rectangle offset by 7 and 22.
                        If m = 36 Then g.DrawImage( _
                        PicSt4_Sfs3_4_Val00.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 7), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 22)), _
                        New Size(14, 44)), _
                        New Rectangle(New Point(0, 0), New Size(14, 44)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
            Next
            ' Row 56 is drawn last in this block as well.
            For m = 56 To 56
                '複数の同じ敵がある為、ループ設定を行う////////////////////
                For n = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(m, n) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt( _
                        CInt((-90 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(m, n) * 180 / Math.PI)), _
                        New System.Drawing.Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n)), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' Row 56 here reads PicSt4_Fbs0_4_Val01 with an 18×48 rectangle offset by
                        ' 9 and 24.
                        g.DrawImage( _
                        Me.PicSt4_Fbs0_4_Val01.Image, _
                        New Rectangle( _
                        New Point( _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(m, n) - 9), _
                        CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(m, n) - 24)), _
                        New Size(18, 48)), _
                        New Rectangle(New Point(0, 0), New Size(18, 48)), _
                        GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next
                '///////////////////////////////////////////////////////////////
            Next
        End If


    End Sub
    ''' <summary>
    ''' Puts every slot of the En_R arrays for rows 0–64 and columns 0–107, plus each row's counter,
    ''' into a start state. Position is set to fixed values, every other per-slot field is set to
    ''' zero, and active is set to 0. It returns nothing and does not touch the En_L arrays.
    ''' </summary>
    Sub InitTeki1_1_V18_108_En_R_Val0_0_0()

        ' In VB.NET this single Dim gives both m and n the type Integer.
        Dim m, n As Integer
        ' Rows 0 to 64 are reset, so the En_R arrays must have at least 65 rows and 108 columns.
        For m = 0 To 64
            For n = 0 To 107
                ' Adding 2550 to FieldWidth places the start point far past that value, which keeps a
                ' reset aircraft off-screen until it is moved.
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_x(m, n) = FieldWidth + 2550
                ' The division uses floating-point division and the result goes into a Double, so
                ' no rounding happens. For example, FieldHeight = 480 gives 235 and FieldHeight = 481 gives
                ' 235.5.
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_y(m, n) = (FieldHeight - 10) / 2
                ' dx, dy, dr and drt are set to zero so no value from a slot's earlier use carries
                ' into its next one.
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(m, n) = 0
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(m, n) = 0
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(m, n) = 0
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(m, n) = 0
                ' acnt, stf, bonbon and bonbon_cnt are cleared in the same way, so each reset slot
                ' starts from zero counts and flags.
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(m, n) = 0
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(m, n) = 0
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(m, n) = 0
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(m, n) = 0
                ' A value of 0 fails the active = 1 test that the draw method applies to its own
                ' active flags, so a slot in this state counts as inactive.
                Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_active(m, n) = 0
            Next n
            ' cnt has one entry per row m, so it is reset once after that row's 108 slots instead
            ' of inside the n loop.
            Me.ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(m) = 0
        Next m
    End Sub

End Class
