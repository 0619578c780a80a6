' Draws every active entry of a shared bullet table onto a work bitmap, each sprite rotated about
' its own position. The value of m_Back_No picks which row ranges of the table are drawn and which
' picture box image goes with each row range. For every row i in those ranges and every slot j
' from 0 to 39 whose active flag is 1, the method builds a rotation from the stored direction,
' opens a Graphics on the bitmap, draws the sprite centred on the stored x and y, and then
' disposes both objects. The active, x, y and dr arrays are only read here, so whatever fills them
' must do so before this method runs. Where the coordinate arrays are not Integer, the implicit
' narrowing into New Point depends on Option Strict Off.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Changes CanvasWork in place and returns nothing. The arrays must allow a first index up to
	''' 56 and a second index up to 39. If m_Back_No is not 1, 2, 3 or 4, nothing is drawn. Rows
	''' that fall outside a stage's ranges are never drawn, even when their active flag is 1.
	''' </summary>
	Sub DrawTeki1_1_C_V2_Val0_0_0(ByVal CanvasWork As Bitmap)
		Dim i As Integer
		Dim j As Integer
		Dim myMatrix As Drawing2D.Matrix
		Dim gr As Graphics
		
		' Stage 1 draws rows 14–37, 42–47 and 56. The same row number can map to a different image
		' in another stage, so a row's look depends on m_Back_No as well as on the row itself.
		If m_Back_No = 1 Then
			
			'Op0_01
			For i = 14 To 37
				For j = 0 To 39
					' Only an exact value of 1 counts as active. Any other value skips the slot,
					' and no Graphics or matrix is created for it.
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						' dr is read as radians and converted to degrees, then shifted by -90. For
						' example, dr = PI/2 gives 90 - 90 = 0, so the image is drawn unrotated,
						' and dr = 0 gives a -90 degree turn. CInt rounds to a whole degree. The
						' pivot is the bullet's own rounded position, so the rotation never moves
						' the sprite's centre.
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						' Each bullet gets its own Graphics and matrix, so one bullet's transform
						' cannot carry over to the next. Both are disposed at the end of the
						' iteration.
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' The destination rectangle is moved back by half its width and half its
						' height, which puts the sprite's centre on (x, y), the rotation pivot.
						' For example, a 12x30 sprite at (100, 200) starts at (94, 185). The
						' source rectangle is the same size at (0, 0), so the image is copied 1:1
						' from its top-left corner. The row ranges do not overlap, so at most one
						' image is drawn per bullet.
						If i >= 14 And i <= 18 Then
							gr.DrawImage(PicSzak2_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 15), New Size(12, 30)), New Rectangle(New Point(0, 0), New Size(12, 30)), GraphicsUnit.Pixel)
						End If
						If i >= 19 And i <= 21 Then
							gr.DrawImage(PicSt1_Sfs0_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
						End If
						If i >= 22 And i <= 27 Then
							gr.DrawImage(PicSt1_Sfs1_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(12, 32)), New Rectangle(New Point(0, 0), New Size(12, 32)), GraphicsUnit.Pixel)
						End If
						If i >= 28 And i <= 31 Then
							gr.DrawImage(PicSt1_Sfs2_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
						End If
						If i >= 32 And i <= 34 Then
							gr.DrawImage(PicSt1_Sfs3_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
						End If
						If i >= 35 And i <= 37 Then
							gr.DrawImage(PicSt1_Sfs4_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Sp0_01
			For i = 42 To 47
				' Second group of stage 1, rows 42–47, split between two images of different
				' heights.
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						' Same angle and pivot calculation as the first group.
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						If i >= 42 And i <= 44 Then
							gr.DrawImage(PicSt1_Sfs6_13_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
						End If
						If i >= 45 And i <= 47 Then
							gr.DrawImage(PicSt1_Sfs7_19_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 19), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Fbs0_03
			For i = 56 To 56
				' Single-row loop for row 56, so its one image is drawn without a range check.
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' A 16x34 image, centred with offsets of 8 and 17.
						gr.DrawImage(PicSt1_Fbs0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
						gr.Dispose()
						myMatrix.Dispose()
					End If
				Next 
			Next 
		End If
		' Stage 2 draws rows 0–19, 34–53 and 56.
		If m_Back_No = 2 Then
			
			'Op0_00    
			For i = 0 To 19
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' Rows 0–10 use the smallest image in this stage, 10x26 centred with
						' offsets of 5 and 13.
						If i >= 0 And i <= 10 Then
							gr.DrawImage(PicSzak3_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 5, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 13), New Size(10, 26)), New Rectangle(New Point(0, 0), New Size(10, 26)), GraphicsUnit.Pixel)
						End If
						If i >= 11 And i <= 13 Then
							gr.DrawImage(PicSt2_Sfs0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(12, 32)), New Rectangle(New Point(0, 0), New Size(12, 32)), GraphicsUnit.Pixel)
						End If
						If i >= 14 And i <= 19 Then
							gr.DrawImage(PicSt2_Sfs0_0_Op0_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 15), New Size(14, 30)), New Rectangle(New Point(0, 0), New Size(14, 30)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Sp0_00
			For i = 34 To 53
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						' Same rotation about the bullet position as the other groups.
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						If i >= 34 And i <= 38 Then
							gr.DrawImage(PicSzak4_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 4, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(8, 34)), New Rectangle(New Point(0, 0), New Size(8, 34)), GraphicsUnit.Pixel)
						End If
						If i >= 39 And i <= 43 Then
							gr.DrawImage(PicSt2_Sfs2_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 5, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(10, 32)), New Rectangle(New Point(0, 0), New Size(10, 32)), GraphicsUnit.Pixel)
						End If
						' Rows 39–43 and rows 44–53 draw the same image with the same geometry, so
						' all of rows 39–53 look alike. Changing one branch without the other
						' would split them.
						If i >= 44 And i <= 53 Then
							gr.DrawImage(PicSt2_Sfs2_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 5, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(10, 32)), New Rectangle(New Point(0, 0), New Size(10, 32)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Fbs0_01
			For i = 56 To 56
				For j = 0 To 39
					' Row 56 alone again, now with a stage 2 image.
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' A 22x34 image, centred with offsets of 11 and 17.
						gr.DrawImage(PicSt2_Fbs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 11, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(22, 34)), New Rectangle(New Point(0, 0), New Size(22, 34)), GraphicsUnit.Pixel)
						gr.Dispose()
						myMatrix.Dispose()
					End If
				Next 
			Next 
		End If
		
		' Stage 3 draws rows 10–19, 24–33 and 44–56. Here row 56 is handled inside the 44–56 loop
		' by its own branch, not in a separate loop.
		If m_Back_No = 3 Then
			
			'Op0_00    
			For i = 10 To 19
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						If i >= 10 And i <= 14 Then
							gr.DrawImage(PicSzak5_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(14, 32)), New Rectangle(New Point(0, 0), New Size(14, 32)), GraphicsUnit.Pixel)
						End If
						If i >= 15 And i <= 19 Then
							' A 20x34 image, centred with offsets of 10 and 17.
							gr.DrawImage(PicSt3_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 10, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(20, 34)), New Rectangle(New Point(0, 0), New Size(20, 34)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Sp0_03
			For i = 24 To 33
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' The loop already limits i to 24–33, so this check is always true here.
						If i >= 24 And i <= 33 Then
							gr.DrawImage(PicSt3_Sfs1_0_Op0_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Sp0_07
			For i = 44 To 56
				' The widest row range in this stage, with five branches keyed on single rows or
				' short ranges.
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						If i >= 44 And i <= 46 Then
							gr.DrawImage(PicSt3_Sfs2_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 5, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 16), New Size(10, 32)), New Rectangle(New Point(0, 0), New Size(10, 32)), GraphicsUnit.Pixel)
						End If
						If i >= 47 And i <= 52 Then
							' Rows 47–52 draw a 14x44 image, the tallest in stage 3, centred with
							' offsets of 7 and 22.
							gr.DrawImage(PicSt3_Sfs2_0_Op0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
						End If
						' Rows 53, 54–55 and 56 each pick their own image. Rows 53–55 share the
						' 14x42 geometry but use different source pictures.
						If i = 53 Then
							gr.DrawImage(PicSt3_Sfs3_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 21), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
						End If
						If i = 54 Or i = 55 Then
							gr.DrawImage(PicSt3_Sfs3_0_Op0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 21), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
						End If
						' Row 56 here uses a different image from row 56 in the other stages.
						If i = 56 Then
							gr.DrawImage(PicSt3_Fbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
		End If
		
		' Stage 4 draws rows 0–3, 24–41 and 56.
		If m_Back_No = 4 Then
			
			'Op0_00    
			For i = 0 To 3
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' The loop already limits i to 0–3, so this check is always true here.
						If i >= 0 And i <= 3 Then
							gr.DrawImage(PicSzak7_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Sp0_00
			For i = 24 To 41
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						' Same rotation about the bullet position as the other groups.
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						If i >= 24 And i <= 28 Then
							' Rows 24–28 draw a 32x54 image, centred with offsets of 16 and 27, so
							' these sprites reach further from the pivot than most.
							gr.DrawImage(PicSt4_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 16, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 27), New Size(32, 54)), New Rectangle(New Point(0, 0), New Size(32, 54)), GraphicsUnit.Pixel)
						End If
						If i >= 29 And i <= 34 Then
							gr.DrawImage(PicSt4_Sfs1_10_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 17), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
						End If
						If i = 35 Then
							gr.DrawImage(PicSt4_Sfs2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 13, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 22), New Size(26, 44)), New Rectangle(New Point(0, 0), New Size(26, 44)), GraphicsUnit.Pixel)
						End If
						If i = 36 Then
							' Row 36 uses the largest stage 4 image, 36x48, centred with offsets
							' of 18 and 24.
							gr.DrawImage(PicSt4_Sfs3_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 18, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 24), New Size(36, 48)), New Rectangle(New Point(0, 0), New Size(36, 48)), GraphicsUnit.Pixel)
						End If
						If i = 37 Then
							gr.DrawImage(PicSt4_Sfs4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
						End If
						If i = 38 Or i = 39 Then
							' Rows 38–39 reuse the image and geometry of rows 0–3. Rows 40–41
							' below reuse row 37's image.
							gr.DrawImage(PicSzak7_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
						End If
						If i = 40 Or i = 41 Then
							gr.DrawImage(PicSt4_Sfs4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
						End If
						gr.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			'Fbs0_02
			For i = 56 To 56
				For j = 0 To 39
					' Row 56 alone, drawn with the last stage-specific image.
					If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
						'回転行列を作る
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(i, j))))
						gr = Graphics.FromImage(CanvasWork)
						gr.Transform = myMatrix
						
						' A 28x50 image, centred with offsets of 14 and 25.
						gr.DrawImage(PicSt4_Fbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(i, j) - 14, ch_Teki1_1_C_V2_Val0_0_0_y(i, j) - 25), New Size(28, 50)), New Rectangle(New Point(0, 0), New Size(28, 50)), GraphicsUnit.Pixel)
						gr.Dispose()
						myMatrix.Dispose()
					End If
				Next 
			Next 
		End If
		
	End Sub
End Class
