' Spawns, moves, hit-tests and draws one bullet type fired from a ring around each emitter while
' m_Back_No is 3, and also resets the separate Hou_L bullet arrays. All state lives in parallel
' arrays indexed (emitter 0–64, bullet slot 0–19), plus one spawn counter per emitter. SetTeki
' advances an emitter's counter and calls Put when the count reaches a slot's turn. Put sets the
' slot's start point, speed and heading and marks it active. Move then advances every active slot,
' parks it once off-field and flags the player hit, while Draw renders active slots rotated to
' their heading.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
	
	''' <summary>
	''' Starts bullet Kazu1 of emitter Kazu0 on a circle around the emitter, with its heading equal
	''' to the angle at which it sits on that circle.
	''' </summary>
	Public Sub PutTeki1_1_Hou_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' A slot already in flight is left untouched, so repeated requests for a busy slot do
		' nothing until Move deactivates it.
		If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 3 Then
				If Kazu0 >= 0 And Kazu0 <= 9 Then
                    ' The angle is 90 + 1.5*Rt1_10 degrees around the point (Px+15, Py+15) with
                    ' radius 77. For example, Rt1_10 = 0 gives 90°, so x = Px+15 and y = Py+92,
                    ' while Rt1_10 = 20 gives 120°, so x ≈ Px-23.5 and y ≈ Py+81.7.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 77 * Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 25 + 77 * Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Speed 9 is stored for both axes, and Move multiplies it by cos and sin
						' of dr, giving 9 pixels per call along the heading.
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Using the same angle as the spawn position makes the bullet travel
                        ' straight outward from the ring's centre.
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
					End If
				End If
				If Kazu0 >= 34 And Kazu0 <= 43 Then
                    ' Emitters 34–43 use centre (Px+15, Py+10) and radius 103.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 103 * Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 61 + 36 + 35 + 103 * Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
					End If
				End If
				If Kazu0 >= 47 And Kazu0 <= 52 Then
                    ' Emitters 47–52 use centre (Px+15, Py+45) and radius 75.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 75 * Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 50 + 25 + 75 * Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
					End If
				End If
				If Kazu0 = 53 Then
                    ' Emitter 53 uses the same ring as 47–52, but centred lower at Py+100.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 75 * Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 15 + 65 + 25 + 75 * Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
					End If
				End If
			End If
			' The counters are cleared and stf is set to 1. active is set last, which is what
			' makes Move and Draw pick the slot up.
			ch_Teki1_1_Hou_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Hou_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Hou_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	Public Sub SetPtn1Teki1_1_Hou_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		' i + 3*i fires slot i when the counter equals 4*i, for example slot 5 at count 20.
		If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
			PutTeki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
		End If
	End Sub
	
	Public Sub SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' Slot i fires when the counter equals 5*i, for example slot 3 at count 15.
		If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
		End If
		
	End Sub
	
	Public Sub SetTeki1_1_Hou_C_V1_Val0_0_0(ByVal Kazu0 As Integer)
		' Because the counter is raised before the comparisons and reset only after them, the
		' values compared run from 1 to 95. As a result, slots 1–19 fire once each per 95-call
		' cycle, one every 5 calls, while 5*0 = 0 is never met here.
		ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) + 1
		If m_Back_No = 3 Then
			If (Kazu0 >= 0 And Kazu0 <= 9) Or (Kazu0 >= 34 And Kazu0 <= 43) Or (Kazu0 >= 47 And Kazu0 <= 53) Then
				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
				Next 
				' Reaching 95, the count for slot 19, restarts the cycle. The next call raises the
				' counter to 1.
				If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
					ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
	End Sub
	
	Public Sub MoveTeki1_1_Hou_C_V1_Val0_0_0()
		' Walks all 65 emitters and 20 slots, not just the ranges that Put positions, so any
		' active slot is moved.
		For i As Integer = 0 To 64
			For j As Integer = 0 To 19
				If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i, j) = 1 Then
					ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) = ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) + ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i, j))
					ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) = ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) + ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i, j))
					' The bounds allow a margin of 130 pixels horizontally (shifted by WG) and 60
					' pixels vertically outside the field. A bullet past them is parked far off to
					' the right with zero speed and marked inactive, which lets Put reuse the
					' slot.
					If ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) >= FieldWidth + WG + 130 Or ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) >= FieldHeight + 60 Then
						ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) = FieldWidth + 2550
						ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(i, j) = 0
						ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(i, j) = 0
						ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i, j) = 0
					End If
					If ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) > 0 Then
						' The check applies while the player is active or not yet hit.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The hit box is 30 by 40 pixels, from Px+20 to Px+50 and Py+30 to
							' Py+70 relative to the player's position. A bullet inside it sets
							' ch_Jiki1_1_BonBon, and the bullet itself stays active.
							If ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next 
		Next 
	End Sub
    Public Sub DrawTeki1_1_Hou_C_V1_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		' Only the emitter ranges that Put positions on this stage are drawn: 0–9, 34–43 and
		' 47–53.
		If m_Back_No = 3 Then
			For j As Integer = 0 To 9
				For i As Integer = 0 To 19
					If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(j, i) = 1 Then
					    Dim mx As Drawing2D.Matrix = New Drawing2D.Matrix()
						' The heading is converted to degrees, offset by -90 and rounded by CInt,
						' then used as the rotation about the bullet's centre. A heading of 90°
						' (straight down) gives zero rotation, so the sprite is drawn as stored.
						mx.RotateAt(CInt(-90.0! + (ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i), ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i)))
                        ' A Graphics object is created and disposed for each bullet, so the
                        ' transform of one bullet never carries over to the next.
                        Dim g As System.Drawing.Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
						If j >= 0 And j <= 9 Then
                            ' The destination rectangle is offset by half its 32x50 size, so the
                            ' sprite is centred on (x, y), the same point used as the rotation
                            ' centre.
                            g.DrawImage(Me.PicSt3_S_Hou0_2_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point((ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i) - 16), (ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i) - 25)), New System.Drawing.Size(32, 50)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(32, 50)), System.Drawing.GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mx.Dispose()
					End If
				Next 
			Next 
            For j As Integer = 34 To 43
				For i As Integer = 0 To 19
					If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(j, i) = 1 Then
					    Dim mx As Drawing2D.Matrix = New Drawing2D.Matrix()
						mx.RotateAt(CInt(-90.0! + (ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i), ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i)))
                        Dim g As System.Drawing.Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
                        If j >= 34 And j <= 43 Then
                            ' The 40x46 sprite is centred by offsets of 20 and 23.
                            g.DrawImage(Me.PicSt3_S_Hou1_2_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point((ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i) - 20), (ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i) - 23)), New System.Drawing.Size(40, 46)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(40, 46)), System.Drawing.GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mx.Dispose()
					End If
				Next 
			Next 
			For j As Integer = 47 To 53
				For i As Integer = 0 To 19
					If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(j, i) = 1 Then
					    Dim mx As Drawing2D.Matrix = New Drawing2D.Matrix()
						mx.RotateAt(CInt(-90.0! + (ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i), ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i)))
                        Dim g As System.Drawing.Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
						If j >= 47 And j <= 52 Then
                                ' Emitters 47–52 draw a 44x48 sprite, while emitter 53 below uses
                                ' a different 32x48 image.
                                g.DrawImage(Me.PicSt3_Sfs2_0_Op0_4_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point((ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i) - 22), (ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i) - 24)), New System.Drawing.Size(44, 48)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(44, 48)), System.Drawing.GraphicsUnit.Pixel)
						End If
                        If j = 53 Then
                            g.DrawImage(Me.PicSt3_Sfs3_7_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point((ch_Teki1_1_Hou_C_V1_Val0_0_0_x(j, i) - 16), (ch_Teki1_1_Hou_C_V1_Val0_0_0_y(j, i) - 24)), New System.Drawing.Size(32, 48)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(32, 48)), System.Drawing.GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mx.Dispose()
					End If
				Next 
            Next
        End If
    End Sub

    ''' <summary>
    ''' Puts every Hou_L slot into the same parked, stationary, inactive state that Move gives to
    ''' bullets leaving the field, and zeroes each emitter's counter.
    ''' </summary>
    Public Sub InitTeki1_1_Hou_L_V1_Val0_0_0()
		For i As Integer = 0 To 64
			For j As Integer = 0 To 19
				ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) = FieldWidth + 2550
				ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
				ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_drt(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_stf(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i, j) = 0
			Next 
			ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(i) = 0
		Next 
    End Sub
End Class
