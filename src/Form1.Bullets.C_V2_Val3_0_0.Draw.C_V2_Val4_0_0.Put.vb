' Renders and spawns rotated projectile sprites held in two-dimensional arrays indexed by emitter
' row (first index) and slot 0–39 (second index), with behaviour chosen by the stage value
' m_Back_No. The drawing routine reads the Val3 arrays and paints each active slot rotated about
' its own position, while the other routines manage the Val4 arrays. Init parks and clears every
' Val4 slot and counter. Each call to Set advances one emitter's counter and, through SetPtn5,
' hands mirrored slot pairs (i and 20 + i) to Put, which positions and activates a slot only when
' it is idle.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Paints every active Val3 slot of the current stage onto CanvasWork; each stage draws only
	''' its listed emitter rows, and stage values other than 1–4 draw nothing. Each sprite is
	''' centred on the slot's (x, y) by offsetting the destination rectangle by half its width and
	''' height, e.g. the 12×34 sprite starts at x − 6, y − 17.
	''' </summary>
	Sub DrawTeki1_1_C_V2_Val3_0_0(ByVal CanvasWork As Bitmap)
		
		Dim i As Integer
		Dim i0 As Integer
		Dim obj As Graphics
		Dim mtx As System.Drawing.Drawing2D.Matrix
		
		If m_Back_No = 1 Then
			
			For i0 = 35 To 37
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						' A fresh matrix and Graphics for each slot keeps rotations from
						' accumulating: each slot gets exactly one rotation about its own point,
						' and both objects are disposed right after the draw.
						mtx = New Drawing2D.Matrix()
						
						' dr is in radians; it is converted to degrees, shifted by −90 and rounded
						' by CInt, so dr = PI/2 gives 0° and the sprite is drawn as stored, while
						' dr = PI gives 90°.
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						' The transform has to be in place before DrawImage, because the
						' destination rectangle is given in unrotated coordinates and is then
						' turned around the slot's point.
						obj.Transform = mtx
						
						If i0 >= 35 And i0 <= 37 Then
							obj.DrawImage(PicSt1_Sfs4_0_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 6, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 17), New System.Drawing.Size(12, 34)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(12, 34)), GraphicsUnit.Pixel)
						End If
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
			For i0 = 45 To 47
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						If i0 >= 45 And i0 <= 47 Then
							obj.DrawImage(PicSt1_Sfs7_21_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 7, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 18), New System.Drawing.Size(14, 36)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(14, 36)), GraphicsUnit.Pixel)
						End If
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
			' Row 56 is drawn in each of stages 1–3, with a different sprite per stage.
			For i0 = 56 To 56
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						obj.DrawImage(PicSt1_Fbs0_1_Val02.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 7, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 20), New System.Drawing.Size(14, 40)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(14, 40)), GraphicsUnit.Pixel)
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
		End If
		
		If m_Back_No = 2 Then
			
			For i0 = 30 To 33
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						obj.DrawImage(PicSt2_Sfs1_2_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 7, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 17), New System.Drawing.Size(14, 34)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(14, 34)), GraphicsUnit.Pixel)
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
			For i0 = 56 To 56
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						obj.DrawImage(PicSt2_Fbs0_8_Val02.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 7, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 23), New System.Drawing.Size(14, 46)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(14, 46)), GraphicsUnit.Pixel)
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
		End If
		
		If m_Back_No = 3 Then
			
			For i0 = 44 To 46
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						obj.DrawImage(PicSt3_Sfs2_9_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 8, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 22), New System.Drawing.Size(16, 44)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(16, 44)), GraphicsUnit.Pixel)
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
			For i0 = 56 To 56
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						obj.DrawImage(PicSt3_Fbs0_3_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 8, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 21), New System.Drawing.Size(16, 42)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(16, 42)), GraphicsUnit.Pixel)
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
		End If
		
		If m_Back_No = 4 Then
			
			' Stage 4 picks the sprite by row inside one loop: row 35 and row 36 each have their
			' own 20-pixel-wide image.
			For i0 = 35 To 36
				For i = 0 To 39
					If ch_Teki1_1_C_V2_Val3_0_0_active(i0, i) = 1 Then
						
						
						mtx = New Drawing2D.Matrix()
						
						mtx.RotateAt(CInt(-90 + (ch_Teki1_1_C_V2_Val3_0_0_dr(i0, i) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i), ch_Teki1_1_C_V2_Val3_0_0_y(i0, i)))
						
						obj = Graphics.FromImage(CanvasWork)
						obj.Transform = mtx
						
						If i0 = 35 Then
							obj.DrawImage(PicSt4_Sfs2_5_Val02.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 10, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 25), New System.Drawing.Size(20, 50)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(20, 50)), GraphicsUnit.Pixel)
						End If
						
						If i0 = 36 Then
							obj.DrawImage(PicSt4_Sfs3_1_Val01.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V2_Val3_0_0_x(i0, i) - 10, ch_Teki1_1_C_V2_Val3_0_0_y(i0, i) - 24), New System.Drawing.Size(20, 48)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(20, 48)), GraphicsUnit.Pixel)
						End If
						obj.Dispose()
						mtx.Dispose()
						
					End If
				Next 
			Next 
			
		End If
		
	End Sub
	
	''' <summary>
	''' Returns all 65 emitter rows × 40 slots of the Val4 arrays to a parked, inactive state with
	''' zero motion and clears each row's counter; Put accepts a slot only while its active flag is
	''' 0.
	''' </summary>
	Sub InitTeki1_1_C_V2_Val4_0_0()
		
		Dim k As Integer
		Dim i As Integer
		
		For k = 0 To 64
			For i = 0 To 39
				
				' Parked slots sit at a fixed point 2550 past FieldWidth. "/" is floating division, so
				' an odd FieldHeight - 10 leaves a half pixel in y.
				ch_Teki1_1_C_V2_Val4_0_0_x(k, i) = FieldWidth + 2550
				ch_Teki1_1_C_V2_Val4_0_0_y(k, i) = (FieldHeight - 10) / 2
				ch_Teki1_1_C_V2_Val4_0_0_dx(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_dy(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_dr(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_drt(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_acnt(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_stf(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_bonbon(k, i) = 0
				ch_Teki1_1_C_V2_Val4_0_0_bonbon_cnt(k, i) = 0
				
				ch_Teki1_1_C_V2_Val4_0_0_active(k, i) = 0
				
			Next 
			' Zeroing the counter puts the row back at the start of its release cycle in Set.
			ch_Teki1_1_C_V2_Val4_0_0_cnt(k) = 0
		Next 
		
	End Sub
	
	''' <summary>
	''' Activates one slot (Kazu0 = emitter row, Kazu1 = slot) unless it is already active, in which
	''' case nothing changes. Position and motion are set only for stage 1 rows 35–37, stage 2 row
	''' 56 and stage 4 row 35; for any other combination the slot still becomes active but keeps its
	''' previous x, y, dx, dy and dr.
	''' </summary>
	Sub PutTeki1_1_C_V2_Val4_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_C_V2_Val4_0_0_active(Kazu0, Kazu1) = 0 Then
			
			If m_Back_No = 1 Then
				If Kazu0 >= 35 And Kazu0 <= 37 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Slots 0–19 sit left of the emitter and 20–39 right, each pushed outward
						' by the Rt1_2 term. With the constants folded, left x = Px − 15 −
						' 0.9·Rt1_2, right x = Px + 45 + 0.9·Rt1_2, and y = Py + 33 − 3·Rt1_3 for
						' both; with Px = 100 and Rt1_2 = 10 the pair lands at 76 and 154.
						ch_Teki1_1_C_V2_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 30
						ch_Teki1_1_C_V2_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 120
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 30
						ch_Teki1_1_C_V2_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 120
					End If
					
					' Both sides get the same speed components of 10 and a direction of PI/2
					' radians.
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val4_0_0_dy(Kazu0, Kazu1) = 10
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_dr(Kazu0, Kazu1) = PI / 2
					End If
				End If
			End If
			
			If m_Back_No = 2 Then
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Folded: left x = Px − 113 − 0.6·Rt1_2, right x = Px + 143 + 0.6·Rt1_2, y
						' = Py − 104 − 4·Rt1_3; the ±58 terms widen the gap between the two sides.
						ch_Teki1_1_C_V2_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 70 - 58
						ch_Teki1_1_C_V2_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53 + 90
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 70 + 58
						ch_Teki1_1_C_V2_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53 + 90
					End If
					
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val4_0_0_dy(Kazu0, Kazu1) = 10
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_dr(Kazu0, Kazu1) = PI / 2
					End If
				End If
			End If
			
			If m_Back_No = 4 Then
				If Kazu0 = 35 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' The spread grows with four Rt terms weighted 1.1, 3.3, 3.3 and 4.6: left
						' x = Px − 35 − spread, right x = Px + 65 + spread, and y is fixed at Py +
						' 151 with no Rt term.
						ch_Teki1_1_C_V2_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) - 4.6 * ch_Teki1_1_Rt1_5(Kazu0) + 50
						ch_Teki1_1_C_V2_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 + 16 + 200
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 4.6 * ch_Teki1_1_Rt1_5(Kazu0) + 50
						ch_Teki1_1_C_V2_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 + 16 + 200
					End If
					
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val4_0_0_dy(Kazu0, Kazu1) = 10
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val4_0_0_dr(Kazu0, Kazu1) = PI / 2
					End If
				End If
			End If
			
			' These resets and the activation run for any idle slot whatever the stage, so each
			' new release starts with stf = 1 and zeroed drt, acnt and bonbon counters.
			ch_Teki1_1_C_V2_Val4_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val4_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val4_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_V2_Val4_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val4_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
			ch_Teki1_1_C_V2_Val4_0_0_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	
	''' <summary>
	''' Releases slot i alone once the row's counter equals 5·i, one slot every 5 counts.
	''' </summary>
	Sub SetPtn1Teki1_1_C_V2_Val4_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = 5 * i Then
			Call PutTeki1_1_C_V2_Val4_0_0(Kazu0, i)
		End If
	End Sub
	
	''' <summary>
	''' Releases the mirrored pair i and 20 + i together when the counter reaches 5·i.
	''' </summary>
	Sub SetPtn5Teki1_1_C_V2_Val4_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = 5 * i Then
			Call PutTeki1_1_C_V2_Val4_0_0(Kazu0, i)
			Call PutTeki1_1_C_V2_Val4_0_0(Kazu0, 20 + i)
		End If
	End Sub
	
	''' <summary>
	''' Same pairing as SetPtn5 but on a 3-count spacing, so pair i fires at counter 3·i.
	''' </summary>
	Sub SetPtn3Teki1_1_C_V2_Val4_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = 3 * i Then
			Call PutTeki1_1_C_V2_Val4_0_0(Kazu0, i)
			Call PutTeki1_1_C_V2_Val4_0_0(Kazu0, 20 + i)
		End If
	End Sub
	
	''' <summary>
	''' Advances row Kazu0's counter by one and releases any pair whose turn has come, for the same
	''' stage and row cases that Put positions. Because the increment comes first, the compared
	''' counts run from 1 to 95: pairs 1–19 match at 5, 10, …, 95. Rows outside the listed cases
	''' still have their counter incremented but are not reset here.
	''' </summary>
	Sub SetTeki1_1_C_V2_Val4_0_0(ByVal Kazu0 As Integer)
		
		Dim i As Integer
		
		ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) + 1
		
		If m_Back_No = 1 Then
			If Kazu0 >= 35 And Kazu0 <= 37 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_C_V2_Val4_0_0(Kazu0, i)
				Next 
				' The reset follows the loop, so pair 19 (count 95) is released before the counter
				' wraps to 0 and the 95-call cycle starts again.
				If ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) >= 19 * 5 Then
					ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 2 Then
			If Kazu0 = 56 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_C_V2_Val4_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) >= 19 * 5 Then
					ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 4 Then
			If Kazu0 = 35 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_C_V2_Val4_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) >= 19 * 5 Then
					ch_Teki1_1_C_V2_Val4_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		
	End Sub
End Class
