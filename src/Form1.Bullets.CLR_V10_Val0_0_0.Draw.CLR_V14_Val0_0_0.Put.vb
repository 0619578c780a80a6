' Draws one family of rotated sprites onto a work bitmap and spawns a second family whose state
' lives in parallel two-dimensional arrays indexed by a row (Kazu0) and a slot (Kazu1).
' InitTeki1_1_CLR_V14_Val0_0_0 parks every slot of rows 0 to 64 and clears its counters.
' SetTeki1_1_CLR_V14_Val0_0_0 is called per row and advances that row's counter. At each multiple
' of five it goes through SetPtn2Teki1_1_CLR_V14_Val0_0_0 into PutTeki1_1_CLR_V14_Val0_0_0, which
' activates fourteen slots at positions derived from ch_Teki1_1_Px/Py and the Rt1 values. The
' stage number m_Back_No decides which rows are drawn or spawned, which image is used and which
' placement formula applies.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Draws every V10 slot that has active = 1 and bonbon = 0, rotated about its own (x, y) by its
	''' dr angle; slots that are inactive or have bonbon set are skipped.
	''' </summary>
	Sub DrawTeki1_1_CLR_V10_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		Dim g As System.Drawing.Graphics
		Dim m As System.Drawing.Drawing2D.Matrix
		Dim i As Integer
		Dim j As Integer

		' Each stage draws only its own row range with its own image, so an active slot in a row
		' outside that range is not drawn here.
		If m_Back_No = 1 Then
			For i = 38 To 41
				' The slot loop is inclusive of ch_Teki1_1_CLR_V10_Val0_0_0_MAX, so the arrays
				' must have at least MAX + 1 columns.
				For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
					If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
							m = New System.Drawing.Drawing2D.Matrix
							' The angle in radians is converted to degrees and offset by -90, then
							' rounded to a whole degree by CInt. Example: dr = π/2 gives -90 + 90
							' = 0, so the sprite is drawn unrotated; dr = π gives 90 degrees.
							m.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
							g = System.Drawing.Graphics.FromImage(CanvasWork)
							g.Transform = m
							If (i >= 38 And i <= 41) Then
								' The destination rectangle is centred on (x, y): 14 wide and 40
								' high, starting at x - 7 and y - 20. The source rectangle has the
								' same size, so the top-left 14x40 of the image is copied without
								' scaling, and the rotation pivots on the sprite's centre.
								g.DrawImage(PicSt1_Sfs5_12_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 7, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 20), New System.Drawing.Size(14, 40)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(14, 40)), System.Drawing.GraphicsUnit.Pixel)
							End If
							' The Graphics and the Matrix are created and disposed once per
							' sprite, so one sprite's rotation never carries over to the next and
							' no GDI+ objects pile up during a frame.
							g.Dispose()
							m.Dispose()
						End If
					End If
				Next 
			Next 
		End If
		If m_Back_No = 2 Then
			For i = 39 To 43
				For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
					If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
							m = New System.Drawing.Drawing2D.Matrix
							m.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
							g = System.Drawing.Graphics.FromImage(CanvasWork)
							g.Transform = m
							If (i >= 39 And i <= 43) Then
								g.DrawImage(PicSt2_Sfs2_10_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 6, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 21), New System.Drawing.Size(12, 42)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(12, 42)), System.Drawing.GraphicsUnit.Pixel)
							End If
							g.Dispose()
							m.Dispose()
						End If
					End If
				Next 
			Next 
		End If
		' Stage 3 draws two groups: rows 20 to 23 with an 18x42 image and row 56 with a 16x44
		' image.
		If m_Back_No = 3 Then
			For i = 20 To 23
				For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
					If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
							m = New System.Drawing.Drawing2D.Matrix
							m.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
							g = System.Drawing.Graphics.FromImage(CanvasWork)
							g.Transform = m
							If (i >= 20 And i <= 23) Then
								g.DrawImage(PicSt3_Sfs1_0_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 9, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 21), New System.Drawing.Size(18, 42)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(18, 42)), System.Drawing.GraphicsUnit.Pixel)
							End If
							g.Dispose()
							m.Dispose()
						End If
					End If
				Next 
			Next 
			' A loop that runs from 56 to 56 handles that single row with the same per-slot draw
			' steps.
			For i = 56 To 56
				For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
					If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
							m = New System.Drawing.Drawing2D.Matrix
							m.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
							g = System.Drawing.Graphics.FromImage(CanvasWork)
							g.Transform = m
							g.DrawImage(PicSt3_Fbs0_8_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 8, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 22), New System.Drawing.Size(16, 44)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(16, 44)), System.Drawing.GraphicsUnit.Pixel)
							g.Dispose()
							m.Dispose()
						End If
					End If
				Next 
			Next 
		End If
		' Stage 4 also draws two groups: rows 24 to 28 as 16x46 sprites and row 36 as a larger
		' 22x56 sprite.
		If m_Back_No = 4 Then
			For i = 24 To 28
				For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
					If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
							m = New System.Drawing.Drawing2D.Matrix
							m.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
							g = System.Drawing.Graphics.FromImage(CanvasWork)
							g.Transform = m
							If (i >= 24 And i <= 28) Then
								g.DrawImage(PicSt4_Sfs0_4_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 8, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 23), New System.Drawing.Size(16, 46)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(16, 46)), System.Drawing.GraphicsUnit.Pixel)
							End If
							g.Dispose()
							m.Dispose()
						End If
					End If
				Next 
			Next 
			For i = 36 To 36
				For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
					If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
							m = New System.Drawing.Drawing2D.Matrix
							m.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
							g = System.Drawing.Graphics.FromImage(CanvasWork)
							g.Transform = m
							If (i = 36) Then
								g.DrawImage(PicSt4_Sfs3_3_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 11, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 28), New System.Drawing.Size(22, 56)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(22, 56)), System.Drawing.GraphicsUnit.Pixel)
							End If
							g.Dispose()
							m.Dispose()
						End If
					End If
				Next 
			Next 
		End If
	End Sub
	''' <summary>
	''' Resets every slot of rows 0 to 64, so the first array dimension must hold at least 65 rows.
	''' </summary>
	Sub InitTeki1_1_CLR_V14_Val0_0_0()
		Dim i As Integer
		Dim j As Integer
		For i = 0 To 64
			For j = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX
				' Parked slots sit 2550 units right of the field width, with y at (FieldHeight -
				' 10) / 2. Example: FieldHeight 480 gives y = 235.
				ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) = FieldWidth + 2550
				ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
				ch_Teki1_1_CLR_V14_Val0_0_0_dx(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_dy(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_acnt(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_stf(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(i, j) = 0
				ch_Teki1_1_CLR_V14_Val0_0_0_bonbon_cnt(i, j) = 0
				' Clearing active lets PutTeki1_1_CLR_V14_Val0_0_0 claim the slot again.
				ch_Teki1_1_CLR_V14_Val0_0_0_active(i, j) = 0
			Next 
			' Each row's spawn counter restarts at zero, so SetTeki1_1_CLR_V14_Val0_0_0 begins a
			' fresh cycle for it.
			ch_Teki1_1_CLR_V14_Val0_0_0_cnt(i) = 0
		Next 
	End Sub
	''' <summary>
	''' Spawns one slot. Slots 0 to 139 take the left-hand formula and slots 140 to MAX take its
	''' mirror image on the right.
	''' </summary>
	Sub PutTeki1_1_CLR_V14_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Only an inactive slot is spawned, so calling again for a slot in flight leaves its
		' position and heading alone.
		If ch_Teki1_1_CLR_V14_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				If (Kazu0 >= 42 And Kazu0 <= 47) Then
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						' The constants add up to -126, so x = Px - 126 - 0.8·Rt1_2 - 2.7·Rt1_3 -
						' 2.2·Rt1_4 - 3.2·Rt1_5. With every Rt1 value zero, x = Px - 126.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) - 31 + 20 + 10
						' The constants add up to +159, giving y = Py + 159 + 4·Rt1_5; both sides
						' use the same y.
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(Kazu0) + 140
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						' The constants add up to +156 and every Rt1 term changes sign, so the
						' right-hand x moves away from Px as the left-hand one does. With every
						' Rt1 value zero, x = Px + 156.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 140 - 29 + 20 + 10
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(Kazu0) + 140
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						' Both speed components are set to 14 for every slot in range.
						ch_Teki1_1_CLR_V14_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_CLR_V14_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						' The heading is π/2 radians (90 degrees).
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
					End If
				End If
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						' The constants add up to -25 for x and +317 for y; the right-hand branch
						' below uses +55 for x, with mirrored Rt1 terms.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 5.5 * ch_Teki1_1_Rt1_5(Kazu0) - 3.6 * ch_Teki1_1_Rt1_6(Kazu0) + 30 + 10
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 23 + 14 + 44 + 100 + 200
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 5.5 * ch_Teki1_1_Rt1_5(Kazu0) + 3.6 * ch_Teki1_1_Rt1_6(Kazu0) + 30 + 10
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 23 + 14 + 44 + 100 + 200
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_CLR_V14_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
					End If
				End If
			End If
			If m_Back_No = 2 Then
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						' The constants add up to -20, and a 158-unit arm at (90 + Rt1_10) degrees
						' is added. Example: Rt1_10 = 30 gives 120 degrees, and cos adds -79 to x.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 5.6 * ch_Teki1_1_Rt1_4(Kazu0) - 3.9 * ch_Teki1_1_Rt1_5(Kazu0) - 4.8 * ch_Teki1_1_Rt1_6(Kazu0) + 20 + 15 + 158 * System.Math.Cos((90 + ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
						' The constants add up to +113 before the arm term. With Rt1_10 = 30,
						' sin(120°) ≈ 0.866 adds about 137, so y ≈ Py + 250.
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58 + 97 + 132 + 158 * System.Math.Sin((90 + ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						' The right side uses (90 - Rt1_10) degrees and +50 in place of -20. With
						' Rt1_10 = 30 the arm points at 60 degrees, so cos adds +79, mirroring the
						' left side.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5.6 * ch_Teki1_1_Rt1_4(Kazu0) + 3.9 * ch_Teki1_1_Rt1_5(Kazu0) + 4.8 * ch_Teki1_1_Rt1_6(Kazu0) + 20 + 15 + 158 * System.Math.Cos((90 - ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58 + 97 + 132 + 158 * System.Math.Sin((90 - ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_CLR_V14_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						' The heading is the same angle as the arm, in radians, so each slot
						' starts moving along the direction it was offset in.
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = (90 - ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
				End If
			End If
			If m_Back_No = 4 Then
				If Kazu0 >= 29 And Kazu0 <= 34 Then
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						' The constants add up to -35 for x and +53 for y, and a 220-unit arm sits
						' at (90 - 2·Rt1_4) degrees. Example: Rt1_4 = 15 gives 60 degrees, adding
						' +110 to x and about +190.5 to y.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 37 + 13 + 220 * System.Math.Cos((90 - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180)
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 154 + 220 * System.Math.Sin((90 - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180)
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						' The right side uses (90 + 2·Rt1_4) degrees and +65 in place of -35. With
						' Rt1_4 = 15 that is 120 degrees, so cos adds -110.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 37 + 13 + 220 * System.Math.Cos((90 + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180)
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 154 + 220 * System.Math.Sin((90 + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_CLR_V14_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
					End If
				End If
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						' The constants add up to -55 for x and +336 for y, with +85 for x on the
						' right. Here the position has no arm term, yet the heading below still
						' depends on Rt1_4.
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 1 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 6 * ch_Teki1_1_Rt1_5(Kazu0) + 24 + 46
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 144 + 340
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 1 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 6 * ch_Teki1_1_Rt1_5(Kazu0) + 24 + 46
						ch_Teki1_1_CLR_V14_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 144 + 340
					End If
					If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_CLR_V14_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 139 Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
					End If
					If Kazu1 >= 140 And Kazu1 <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
						ch_Teki1_1_CLR_V14_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
					End If
				End If
			End If
			' These resets run for every inactive slot, including rows and stages that match no
			' branch above. Such a slot keeps the x, y, dx, dy and dr it already had, from Init or
			' from its last use, yet is still marked active.
			ch_Teki1_1_CLR_V14_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_CLR_V14_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_CLR_V14_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_CLR_V14_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_CLR_V14_Val0_0_0_active(Kazu0, Kazu1) = 1 ''出現
		End If
	End Sub
	''' <summary>
	''' Fires one wave for index i when the row's counter equals 5·i, spawning slots i, i+20, …,
	''' i+260. The first seven of those are left-side slots (up to 139) and the last seven are
	''' right-side slots.
	''' </summary>
	Sub SetPtn2Teki1_1_CLR_V14_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		' With i at most 19, slot indexes reach 279, so the arrays' second dimension has to cover
		' that.
		If ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 60 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 80 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 100 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 120 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 140 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 160 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 180 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 200 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 220 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 240 + i)
			PutTeki1_1_CLR_V14_Val0_0_0(Kazu0, 260 + i)
		End If
	End Sub
	''' <summary>
	''' Advances the row's counter once per call and fires whichever wave matches it, so waves come
	''' out one every five calls.
	''' </summary>
	Sub SetTeki1_1_CLR_V14_Val0_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		
		' The counter is incremented before the waves are checked, so in the first cycle after
		' Init the checks see 1, 2, 3 … and waves fire at 5, 10, … 95.
		ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) + 1
		If m_Back_No = 1 Then
			' And binds tighter than Or, so this reads (42 ≤ Kazu0 ≤ 47) Or Kazu0 = 56.
			If Kazu0 >= 42 And Kazu0 <= 47 Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn2Teki1_1_CLR_V14_Val0_0_0(Kazu0, i)
				Next 
				' The counter is reset only after the loop has fired the wave for 95 (i = 19), so
				' each cycle lasts 95 calls.
				If ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
		If m_Back_No = 2 Then
			If Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn2Teki1_1_CLR_V14_Val0_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
		If m_Back_No = 4 Then
			If Kazu0 >= 29 And Kazu0 <= 34 Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn2Teki1_1_CLR_V14_Val0_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V14_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If

	End Sub
End Class
