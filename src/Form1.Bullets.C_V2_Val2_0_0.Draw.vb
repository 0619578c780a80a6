' Draws every active instance of one bullet group onto the work bitmap, each rotated about its own
' position, and resets the state arrays of a second group. The draw method only reads the shared
' per-instance arrays for position, direction and active flag, indexed as (band, slot). The stage
' value m_Back_No picks which bands are drawn, and the band index picks the sprite. The init
' method writes a common start position into every slot and zeroes the rest, including the active
' flags, so nothing in that group counts as active until other code sets a flag to 1.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	' *************************************************************
	' ‘Îº1_1‚ÌˆÚ“® ******************************** C ***
	' *************************************************************
	Public Sub DrawTeki1_1_C_V2_Val2_0_0(ByVal CanvasWork As Bitmap)
		' The first index i is a band that picks the sprite, and j runs over 40 slots (0 to 39)
		' per band. A slot is drawn only when its active flag equals exactly 1. Any other value is
		' skipped, and so is any band not listed for the current stage.
		Dim i, j As Integer
		Dim matrix01 As System.Drawing.Drawing2D.Matrix
		' Only m_Back_No values 1 to 4 have a block below, so any other value draws nothing and
		' returns the bitmap unchanged.
		Dim graph01 As Graphics
		
		' aair0
		If m_Back_No = 1 Then
			' In stage 1, bands 35 to 47 split into four sprite groups: 35-37, 38-41, 42-44 and
			' 45-47.
			For i = 35 To 47
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						' dr is in radians and becomes whole degrees, shifted by -90, with the
						' sprite's centre as the pivot. For example, dr = π gives 180 - 90 = 90
						' degrees, and dr = 0 gives -90 degrees. CInt rounds to the nearest
						' integer, so fractional degrees are lost.
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						' Each instance gets its own Graphics, so its rotation affects only that
						' one sprite. Both the Graphics and the Matrix are disposed after the draw
						' so their native resources are not held until collection.
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						If i >= 35 And i <= 37 Then
							' The destination rectangle is centred on (x, y), offset by half the
							' sprite's width and height. Here a 12x42 sprite starts at (x-6,
							' y-21). The source rectangle has the same size, so the image is
							' copied at 1:1 scale from its top-left corner.
							graph01.DrawImage(PicSt1_Sfs4_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 21), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
						End If
						If i >= 38 And i <= 41 Then
							graph01.DrawImage(PicSt1_Sfs5_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 9, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 20), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
						End If
						If i >= 42 And i <= 44 Then
							graph01.DrawImage(PicSt1_Sfs6_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 18), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
						End If
						If i >= 45 And i <= 47 Then
							graph01.DrawImage(PicSt1_Sfs7_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 18), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
						End If
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
			' Band 56 is drawn in every stage, each with that stage's own image and size. Here a
			' 16x34 sprite is centred at (x-8, y-17).
			For i = 56 To 56
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						graph01.DrawImage(PicSt1_Fbs0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 17), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
		End If
		
		' ‡«§
		If m_Back_No = 2 Then
			' In stage 2 only bands 11-13, 30-33, 39-43 and 56 are drawn. Slots in other bands,
			' such as 14 to 29, stay invisible even if they are active.
			For i = 11 To 13
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						If i >= 11 And i <= 13 Then
							graph01.DrawImage(PicSt2_Sfs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 5, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 17), New Size(10, 34)), New Rectangle(New Point(0, 0), New Size(10, 34)), GraphicsUnit.Pixel)
						End If
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
			For i = 30 To 33
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						If i >= 30 And i <= 33 Then
							' This sprite is 24 pixels wide, so its horizontal offset is 12, and
							' the vertical offset is half of 36.
							graph01.DrawImage(PicSt2_Sfs1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 12, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 18), New Size(24, 36)), New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
						End If
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
			For i = 39 To 43
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						If i >= 39 And i <= 43 Then
							graph01.DrawImage(PicSt2_Sfs2_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 19), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
						End If
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
			For i = 56 To 56
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						' This band-56 sprite is 12x44, so it is centred by subtracting 6 and 22.
						graph01.DrawImage(PicSt2_Fbs0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 6, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 22), New Size(12, 44)), New Rectangle(New Point(0, 0), New Size(12, 44)), GraphicsUnit.Pixel)
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
		End If
		
		' Cair0
		If m_Back_No = 3 Then
			' Stage 3 draws just two bands: 44 to 46 with one sprite, and band 56 with another.
			For i = 44 To 46
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						If i >= 44 And i <= 46 Then
							graph01.DrawImage(PicSt3_Sfs2_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
						End If
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
			For i = 56 To 56
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						graph01.DrawImage(PicSt3_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 8, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 24), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
		End If
		
		' Dair0
		If m_Back_No = 4 Then
			' Stage 4 loops over bands 24 to 36 once and splits them into 24-28, 29-34, 35 and 36,
			' each with its own sprite and size.
			For i = 24 To 36
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						If i >= 24 And i <= 28 Then
							' With a 20x52 sprite the offsets are 10 and 26, so (x, y) is the
							' sprite's centre, which matches the rotation pivot.
							graph01.DrawImage(PicSt4_Sfs0_7_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 10, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 26), New Size(20, 52)), New Rectangle(New Point(0, 0), New Size(20, 52)), GraphicsUnit.Pixel)
						End If
						If i >= 29 And i <= 34 Then
							graph01.DrawImage(PicSt4_Sfs1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 10, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 22), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
						End If
						If i = 35 Then
							graph01.DrawImage(PicSt4_Sfs2_10_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 9, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
						End If
						If i = 36 Then
							graph01.DrawImage(PicSt4_Sfs3_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 9, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 25), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
						End If
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
			For i = 56 To 56
				For j = 0 To 39
					If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
						matrix01 = New System.Drawing.Drawing2D.Matrix
						matrix01.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j), ch_Teki1_1_C_V2_Val2_0_0_y(i, j)))
						graph01 = Graphics.FromImage(CanvasWork)
						graph01.Transform = matrix01
						' This is the tallest sprite here: 14x56, centred by subtracting 7 and 28.
						graph01.DrawImage(PicSt4_Fbs0_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(i, j) - 7, ch_Teki1_1_C_V2_Val2_0_0_y(i, j) - 28), New Size(14, 56)), New Rectangle(New Point(0, 0), New Size(14, 56)), GraphicsUnit.Pixel)
						graph01.Dispose()
						matrix01.Dispose()
					End If
				Next 
			Next 
		End If
	End Sub
	''' <summary>
	''' Resets all 65 bands (0 to 64) times 40 slots of this group's arrays, so any band index the
	''' draw code uses, up to 56, falls inside the range that is reset.
	''' </summary>
	Public Sub InitTeki1_1_C_V2_Val3_0_0()
		' j is the band and k is the slot, in the same order as the array indices.
		Dim j, k As Integer
		For j = 0 To 64
			For k = 0 To 39
				' Every instance starts at the same x. For example, FieldWidth = 0 gives 2550.
				ch_Teki1_1_C_V2_Val3_0_0_x(j, k) = FieldWidth + 2550
				' VB "/" gives a Double, so an odd difference keeps its half. For example, FieldHeight =
				' 480 gives 235, and 481 gives 235.5.
				ch_Teki1_1_C_V2_Val3_0_0_y(j, k) = (FieldHeight - 10) / 2
				' Velocity, direction and the remaining counters and flags all return to 0. A slot
				' restarts from rest with direction 0 until other code sets these values.
				ch_Teki1_1_C_V2_Val3_0_0_dx(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_dy(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_dr(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_drt(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_acnt(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_stf(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_bonbon(j, k) = 0
				ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(j, k) = 0
				' Clearing the flag here means no slot in this group passes an active = 1 test
				' until other code sets that flag again.
				ch_Teki1_1_C_V2_Val3_0_0_active(j, k) = 0
			Next 
			' The per-band count is reset once per band, after its 40 slots are cleared, and not
			' once per slot.
			ch_Teki1_1_C_V2_Val3_0_0_cnt(j) = 0
		Next 
	End Sub
End Class
