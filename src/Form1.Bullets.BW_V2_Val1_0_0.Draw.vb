' Draws the ground objects for the current stage onto a work bitmap, and resets a second, separate
' set of ground-object arrays to their starting state. The draw routine uses m_Back_No (1 to 4) to
' pick which row ranges of the Val1_0_0 arrays to visit and which image each row uses. Within
' those rows, every one of the 40 column slots whose active flag is 1 is drawn centred on its (x,
' y) and rotated about that point by its dr angle. The init routine writes only the Val2_0_0
' arrays, clearing rows 0 to 64 and their per-row counters, so the two routines share no arrays
' with each other.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Draws in place on CanvasWork and returns nothing. If m_Back_No is not 1, 2, 3 or 4, nothing
	''' is drawn. Rows outside the listed ranges are never drawn, even when their active flag is
	''' set; stage 1, for example, visits only rows 19 to 47 and row 56.
	''' </summary>
	Public Sub DrawTeki1_1_BW_V2_Val1_0_0(ByVal CanvasWork As Bitmap)
		
		
		'地上物を描画（通常）
		With Me
			
			'第一面
			If m_Back_No = 1 Then
				
				'消音タイプ1
				
				For i As Integer = 19 To 47
					' Each row holds 40 object slots, indexed 0 to 39; this same column range is
					' used in every block below.
					For j As Integer = 0 To 39
						' Only a flag of exactly 1 counts as active; a slot holding 0 or any other
						' value is skipped.
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							' A new matrix is built for each object because each one has its own
							' angle and pivot point.
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							' dr is in radians and is converted to degrees, shifted by -90, then
							' rounded by CInt to a whole degree. For example, dr = PI/2 gives 90 -
							' 90 = 0, so the sprite is drawn unrotated, and dr = 0 gives -90. The
							' pivot is (x, y) rounded to integers, which is also the sprite's
							' centre.
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							' A Graphics object is created on the bitmap for each object, so the
							' transform set next affects only this one draw.
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							' The transform must be set before DrawImage, because it applies to
							' every drawing call made afterwards through g.
							g.Transform = Matrix
							' The destination rectangle is shifted left and up by half the sprite
							' size, so the image is centred on the rotation pivot. For a 14x42
							' image that is 7 and 21. The source rectangle is the same size taken
							' from (0, 0), so the image is copied without scaling.
							If (i >= 19 And i <= 21) Then g.DrawImage(PicSt1_Sfs0_0_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
							' The row bands in this block do not overlap, so each active slot gets
							' at most one image. Rows 22 to 27 use a 16x42 image, offset by 8 and
							' 21.
							If (i >= 22 And i <= 27) Then g.DrawImage(PicSt1_Sfs1_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
							' Rows 28 to 31 use a 20x44 image, centred by shifting it 10 left and
							' 22 up.
							If (i >= 28 And i <= 31) Then g.DrawImage(PicSt1_Sfs2_1_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
							If (i >= 32 And i <= 34) Then g.DrawImage(PicSt1_Sfs3_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
							If (i >= 35 And i <= 37) Then g.DrawImage(PicSt1_Sfs4_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
							' Rows 38 to 41 use a 20x40 image, offset by 10 and 20 so it stays
							' centred on the pivot.
							If (i >= 38 And i <= 41) Then g.DrawImage(PicSt1_Sfs5_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 20)), New Size(20, 40)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
							If (i >= 42 And i <= 44) Then g.DrawImage(PicSt1_Sfs6_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22)), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
							If (i >= 45 And i <= 47) Then g.DrawImage(PicSt1_Sfs7_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
							' Both the Graphics and the Matrix are disposed on every pass. Without
							' this, up to 40 of each per row would pile up on every call.
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ2
				
				For i As Integer = 56 To 56
					' This block visits only row 56, with the same 40 column slots.
					For j As Integer = 0 To 39
						' The same activity rule applies: only a flag of 1 is drawn.
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' Row 56 has a single image, so no row test is needed. The 18x48 size
							' gives centring offsets of 9 and 24.
							g.DrawImage(PicSt1_Fbs0_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
			End If
			
			
			'第二面
			If m_Back_No = 2 Then
				
				'消音タイプ1
				
				For i As Integer = 11 To 13
					' Stage 2 first visits rows 11 to 13 across all 40 slots.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' The row test matches the loop range, so every active slot in rows 11
							' to 13 gets this 14x38 image, offset by 7 and 19.
							If (i >= 11 And i <= 13) Then g.DrawImage(PicSt2_Sfs0_2_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ2
				
				For i As Integer = 30 To 33
					' Rows 30 to 33 across all 40 slots.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' The 22x36 image is offset by 11 and 18, half of each dimension.
							If (i >= 30 And i <= 33) Then g.DrawImage(PicSt2_Sfs1_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 11), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 18)), New Size(22, 36)), New Rectangle(New Point(0, 0), New Size(22, 36)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ3
				
				For i As Integer = 39 To 43
					' Rows 39 to 43 across all 40 slots.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' The 28x42 image is centred with offsets of 14 and 21.
							If (i >= 39 And i <= 43) Then g.DrawImage(PicSt2_Sfs2_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 14), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 21)), New Size(28, 42)), New Rectangle(New Point(0, 0), New Size(28, 42)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ4
				
				For i As Integer = 56 To 56
					' Stage 2 also draws row 56, using its own image.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' A 32x46 image is centred with offsets of 16 and 23.
							g.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 16), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 23)), New Size(32, 46)), New Rectangle(New Point(0, 0), New Size(32, 46)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
			End If
			
			'第三面
			If m_Back_No = 3 Then
				
				'消音タイプ1
				
				For i As Integer = 20 To 23
					' Stage 3 first visits rows 20 to 23.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' An 18x48 image is offset by 9 and 24 for every active slot in these
							' rows.
							If (i >= 20 And i <= 23) Then g.DrawImage(PicSt3_Sfs1_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ2
				
				For i As Integer = 44 To 46
					' Rows 44 to 46 across all 40 slots.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' A 28x44 image is offset by 14 and 22.
							If (i >= 44 And i <= 46) Then g.DrawImage(PicSt3_Sfs2_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 14), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22)), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ3
				
				For i As Integer = 53 To 53
					' Only row 53 is visited in this block.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' An 18x52 image is offset by 9 and 26, half its width and height.
							If i = 53 Then g.DrawImage(PicSt3_Sfs3_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 26)), New Size(18, 52)), New Rectangle(New Point(0, 0), New Size(18, 52)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ4
				
				For i As Integer = 56 To 56
					' Stage 3 also draws row 56, using its own image.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' A 28x44 image is centred with offsets of 14 and 22.
							g.DrawImage(PicSt3_Fbs0_9_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 14), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22)), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
			End If
			
			'第四面
			If m_Back_No = 4 Then
				
				'消音タイプ1
				
				For i As Integer = 0 To 3
					' Stage 4 begins at row 0 and visits rows 0 to 3.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' A 20x44 image is offset by 10 and 22 for every active slot in rows 0
							' to 3.
							If (i >= 0 And i <= 3) Then g.DrawImage(PicSzak7_0_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ2
				
				For i As Integer = 24 To 34
					' Rows 24 to 34 are split into two bands, each with its own image.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' Rows 24 to 28 use a 28x56 image, offset by 14 and 28.
							If (i >= 24 And i <= 28) Then g.DrawImage(PicSt4_Sfs0_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 14), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 28)), New Size(28, 56)), New Rectangle(New Point(0, 0), New Size(28, 56)), GraphicsUnit.Pixel)
							' Rows 29 to 34 use a 24x50 image, offset by 12 and 25.
							If (i >= 29 And i <= 34) Then g.DrawImage(PicSt4_Sfs1_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 12), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 25)), New Size(24, 50)), New Rectangle(New Point(0, 0), New Size(24, 50)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ3
				
				For i As Integer = 36 To 37
					' Rows 36 and 37 each get a different image.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' Row 36 uses a 44x56 image, centred by shifting it 22 left and 28 up.
							If i = 36 Then g.DrawImage(PicSt4_Sfs3_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 22), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 28)), New Size(44, 56)), New Rectangle(New Point(0, 0), New Size(44, 56)), GraphicsUnit.Pixel)
							' Row 37 uses a narrower 18x54 image, offset by 9 and 27.
							If i = 37 Then g.DrawImage(PicSt4_Sfs4_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 27)), New Size(18, 54)), New Rectangle(New Point(0, 0), New Size(18, 54)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
				
				'消音タイプ4
				
				For i As Integer = 56 To 56
					' Stage 4 also draws row 56, using its own image.
					For j As Integer = 0 To 39
						If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then
							
							Dim Matrix As New System.Drawing.Drawing2D.Matrix
							Matrix.RotateAt(CInt(-90.0# + ((ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180.0#) / PI)), New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j))))
							
							Dim g As Graphics = Graphics.FromImage(CanvasWork)
							g.Transform = Matrix
							' The largest sprite in this routine, 44x62, is centred with offsets
							' of 22 and 31.
							g.DrawImage(PicSt4_Fbs0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 22), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 31)), New Size(44, 62)), New Rectangle(New Point(0, 0), New Size(44, 62)), GraphicsUnit.Pixel)
							g.Dispose()
							Matrix.Dispose()
						End If
					Next
				Next
			End If
		End With
	End Sub
	
	''' <summary>
	''' Resets all 65 rows of 40 slots in the Val2_0_0 arrays to one identical state and zeroes each
	''' row's counter. It does not depend on m_Back_No, so every stage starts from the same values.
	''' </summary>
	Public Sub InitTeki1_1_BW_V2_Val2_0_0()
		
		'地上物を初期処理（通常）
		For i As Integer = 0 To 64
			' Each slot in the row gets the same start position and zeroed motion and state
			' values.
			For j As Integer = 0 To 39
				' The start x is FieldWidth plus 2550 (255 * 10).
				ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) = FieldWidth + 255 * 10
				' The start y is half of FieldHeight minus 10. In VB the / operator divides as floating
				' point, and the result is then converted to the array's type.
				ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) = (FieldHeight - 10) / 2
				' Both velocity components are zeroed, so a slot starts with no movement.
				ch_Teki1_1_BW_V2_Val2_0_0_dx(i, j) = 0
				ch_Teki1_1_BW_V2_Val2_0_0_dy(i, j) = 0
				' The angle and what appears to be its rate of change are both zeroed; the rate is
				' not read in the code shown.
				ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 0
				ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
				' The counters and the stf and bonbon fields are cleared so no earlier state
				' carries over into a new run.
				ch_Teki1_1_BW_V2_Val2_0_0_acnt(i, j) = 0
				ch_Teki1_1_BW_V2_Val2_0_0_stf(i, j) = 0
				ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, j) = 0
				ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(i, j) = 0
				' An active value of 0 marks the slot as unused; the draw routine shown treats
				' only 1 as active in its own arrays.
				ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 0
			Next
			' The per-row counter is reset once per row, after all 40 of that row's slots have
			' been cleared.
			ch_Teki1_1_BW_V2_Val2_0_0_cnt(i) = 0
		Next
	End Sub
End Class
