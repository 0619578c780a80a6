' Draws the live enemy bullets, which are held in two-dimensional slot arrays, onto a bitmap, and
' resets a second, parallel set of slot arrays to an idle state. The draw routine picks a block by
' m_Back_No. Only values 1 to 4 are handled; any other value draws nothing. Each block walks fixed
' column ranges of kx, with ky running 0 to 19, and draws every slot whose active flag is 1 as one
' sprite rotated about that slot's x, y point by its dr angle. The column index alone picks the
' sprite, so columns act as bullet kinds and rows as instances of a kind. The init routine clears
' the arrays whose names carry Hou, not the arrays the draw routine reads.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	'演者C_v1_val0_0_0の描画
	Public Sub DrawTeki1_1_C_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
		
		' A new matrix is built for each drawn slot, so one bullet's rotation never carries into
		' the next.
		Dim trans As System.Drawing.Drawing2D.Matrix
		' A new Graphics over CanvasWork is also opened for each slot, and it holds only that
		' slot's transform.
		Dim gra As Graphics
		' Column index into the slot arrays; its value alone decides which sprite is drawn.
		Dim kx As Integer
		' Row index; every loop below covers rows 0 to 19, so each column holds up to 20 bullets.
		Dim ky As Integer
		
		
		'Boss1_Back0の場合
		If m_Back_No = 1 Then
			'ザコ機の敵弾
			For kx = 8 To 37
				' Each column from 8 to 37 matches exactly one sprite test below, so any active
				' slot there is drawn once. In this stage, columns 0 to 7 and 38 to 55 are never
				' drawn.
				For ky = 0 To 19
					' Only the value 1 counts as active. Any other value, including the 0 a reset
					' writes, skips the slot.
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						' dr is in radians. It is converted to degrees and 90 is subtracted, so dr
						' = PI/2 gives no turn and dr = 0 gives -90 degrees. Worked example: dr =
						' 0.5 gives 28.65 degrees, minus 90 is -61.35, and CInt makes it -61, so
						' angles land on whole degrees. The pivot is the slot point, which is also
						' where each sprite is centred below, so the sprite spins in place.
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						gra.Transform = trans
						
						'敵1弾Sz1 5/25
						If kx >= 8 And kx <= 13 Then gra.DrawImage(PicSzak1_0_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 10), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 13)), New Size(20, 26)), New Rectangle(New Point(0, 0), New Size(20, 26)), GraphicsUnit.Pixel)
						
						'敵1弾Sz2 5/25
						If kx >= 14 And kx <= 18 Then gra.DrawImage(PicSzak2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 14)), New Size(22, 28)), New Rectangle(New Point(0, 0), New Size(22, 28)), GraphicsUnit.Pixel)
						
						'敵1弾Sz2 5/30
						If kx >= 19 And kx <= 21 Then gra.DrawImage(PicSt1_Sfs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 13)), New Size(12, 26)), New Rectangle(New Point(0, 0), New Size(12, 26)), GraphicsUnit.Pixel)
						
						'敵1弾Sz3 7/20
						If kx >= 22 And kx <= 27 Then gra.DrawImage(PicSt1_Sfs1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
						
						'敵1弾Sz5 7/20
						If kx >= 28 And kx <= 31 Then gra.DrawImage(PicSt1_Sfs2_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 4), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 15)), New Size(8, 30)), New Rectangle(New Point(0, 0), New Size(8, 30)), GraphicsUnit.Pixel)
						
						'敵1弾Sz5 7/20
						If kx >= 32 And kx <= 34 Then gra.DrawImage(PicSt1_Sfs3_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(12, 32)), New Rectangle(New Point(0, 0), New Size(12, 32)), GraphicsUnit.Pixel)
						
						'敵1弾Sz6 5/25
						If kx >= 35 And kx <= 37 Then gra.DrawImage(PicSt1_Sfs4_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(10, 32)), New Rectangle(New Point(0, 0), New Size(10, 32)), GraphicsUnit.Pixel)
						' The Graphics and Matrix are disposed before the next slot, because both
						' are created again on the next pass. Without this, each drawn bullet
						' would leave its own pair behind every frame until collection.
						gra.Dispose()
						trans.Dispose()
						
					End If
				Next
			Next
			
			
			'ザコ機の敵弾S1_Fbs0  'activeに対応
			For kx = 56 To 56
				' Column 56 has its own loop with a single sprite per stage.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						' The rotation is the same as in the main loop: dr in radians, turned to
						' whole degrees minus 90, about the slot point.
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						gra.Transform = trans
						' The destination offsets are half the sprite size (8/2 = 4, 26/2 = 13),
						' so the sprite centre lands on the pivot. The source rectangle starts at
						' 0,0 with the same size as the destination, so the image is not scaled.
						gra.DrawImage(PicSt1_Fbs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 4), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 13)), New Size(8, 26)), New Rectangle(New Point(0, 0), New Size(8, 26)), GraphicsUnit.Pixel)
						' Dispose both per-slot objects, as in the main loop.
						gra.Dispose()
						trans.Dispose()
						
					End If
				Next
			Next
			
		End If
		
		'Boss1_Back1の場合
		If m_Back_No = 2 Then
			'ザコ機の敵弾
			For kx = 0 To 53
				' Stage 2 uses columns 0 to 53, and every column in that range matches one test
				' below.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						' The transform is set once, and every DrawImage below for this slot uses
						' it.
						gra.Transform = trans
						
						'敵1弾Sz3 7/20
						If kx >= 0 And kx <= 10 Then gra.DrawImage(PicSzak3_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 12)), New Size(10, 24)), New Rectangle(New Point(0, 0), New Size(10, 24)), GraphicsUnit.Pixel) '7/20
						
						'敵1弾Sz4 7/20
						If kx >= 11 And kx <= 13 Then gra.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 14)), New Size(12, 28)), New Rectangle(New Point(0, 0), New Size(12, 28)), GraphicsUnit.Pixel) '8/11
						
						'Sfs0 7/20
						If kx >= 14 And kx <= 19 Then gra.DrawImage(PicSt2_Sfs0_0_Op0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 13)), New Size(10, 26)), New Rectangle(New Point(0, 0), New Size(10, 26)), GraphicsUnit.Pixel)
						' Columns 20 to 29 draw a three-piece sprite: two 14 by 30 side images,
						' plus the 10 by 26 centre image that columns 14 to 19 use alone.
						If kx >= 20 And kx <= 29 Then
							' Left piece: x - 5 - 2 - 14 = x - 21, so it spans x-21 to x-7. Its
							' top is y-23, ten pixels above the top of the centre piece.
							gra.DrawImage(PicSt2_Sfs0_0_Op0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 5 - 2 - 14), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 23)), New Size(14, 30)), New Rectangle(New Point(0, 0), New Size(14, 30)), GraphicsUnit.Pixel)
							' Right piece: x - 5 - 2 + 14 = x + 7, so it spans x+7 to x+21 and
							' mirrors the left piece about x. Both pieces turn with the centre
							' because they share the transform.
							gra.DrawImage(PicSt2_Sfs0_0_Op0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 5 - 2 + 14), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 23)), New Size(14, 30)), New Rectangle(New Point(0, 0), New Size(14, 30)), GraphicsUnit.Pixel)
							' The centre piece is drawn last. It spans x-5 to x+5 and y-13 to
							' y+13, in the gap between the two side pieces.
							gra.DrawImage(PicSt2_Sfs0_0_Op0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 13)), New Size(10, 26)), New Rectangle(New Point(0, 0), New Size(10, 26)), GraphicsUnit.Pixel) '7/31
						End If
						
						'敵1弾Sz5 8/18
						If kx >= 30 And kx <= 33 Then gra.DrawImage(PicSt2_Sfs1_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 4), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(8, 32)), New Rectangle(New Point(0, 0), New Size(8, 32)), GraphicsUnit.Pixel)
						
						'敵1弾Sz6 7/20
						If kx >= 34 And kx <= 38 Then gra.DrawImage(PicSzak4_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 9), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(18, 32)), New Rectangle(New Point(0, 0), New Size(18, 32)), GraphicsUnit.Pixel)
						
						'メッポ弾1
						If kx >= 39 And kx <= 53 Then gra.DrawImage(PicSt2_Sfs2_17_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 3), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(6, 32)), New Rectangle(New Point(0, 0), New Size(6, 32)), GraphicsUnit.Pixel)
						' Release this slot's Graphics and Matrix before the next one.
						gra.Dispose()
						trans.Dispose()
					End If
				Next
			Next
			
			
			'ザコ機の敵弾S1_Fbs0  'activeに対応
			For kx = 56 To 56
				' Stage 2's column 56 draws a 12 by 28 sprite, centred through offsets of 6 and
				' 14.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						' The angle again maps dr = PI/2 to an upright sprite.
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						gra.Transform = trans
						' The offsets are half of 12 by 28, so the sprite is centred on the pivot.
						gra.DrawImage(PicSt2_Fbs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 14)), New Size(12, 28)), New Rectangle(New Point(0, 0), New Size(12, 28)), GraphicsUnit.Pixel)
						gra.Dispose()
						trans.Dispose()
						
					End If
				Next
			Next
			
		End If
		
		'Boss1_Back2の場合
		If m_Back_No = 3 Then
			'ザコ機の敵弾
			For kx = 10 To 33
				' Stage 3 draws columns 10 to 33; columns 0 to 9 and 34 to 52 are not drawn in
				' this stage.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						' Same rotation rule as the other stages.
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						gra.Transform = trans
						
						'敵1弾Sz8 7/24
						If kx >= 10 And kx <= 14 Then gra.DrawImage(PicSzak5_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 14)), New Size(22, 28)), New Rectangle(New Point(0, 0), New Size(22, 28)), GraphicsUnit.Pixel)
						
						'敵1弾Sz8 7/24
						If kx >= 15 And kx <= 19 Then gra.DrawImage(PicSt3_Sfs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 9), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 14)), New Size(18, 28)), New Rectangle(New Point(0, 0), New Size(18, 28)), GraphicsUnit.Pixel)
						
						'敵1弾Sz8 7/24
						If kx >= 20 And kx <= 23 Then gra.DrawImage(PicSt3_Sfs1_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
						
						'敵1弾Sz8 7/24
						If kx >= 24 And kx <= 33 Then gra.DrawImage(PicSt3_Sfs1_0_Op0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 4), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(8, 32)), New Rectangle(New Point(0, 0), New Size(8, 32)), GraphicsUnit.Pixel)
						' Release this slot's Graphics and Matrix before the next one.
						gra.Dispose()
						trans.Dispose()
					End If
				Next
			Next
			
			'ザコ機の敵弾S1_Fbs0  'activeに対応
			For kx = 53 To 56
				' Columns 53 to 56 share one loop. The kx tests inside give column 53, columns 54
				' and 55, and column 56 each their own sprite.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						gra.Transform = trans
						' 24 by 32 sprite, drawn at x-12, y-16 so it is centred.
						If kx = 53 Then gra.DrawImage(PicSt3_Sfs3_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 12), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 16)), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
						' Columns 54 and 55 share one 12 by 34 sprite, drawn at x-6, y-17.
						If kx = 54 Or kx = 55 Then gra.DrawImage(PicSt3_Sfs3_0_Op0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 17)), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
						' 16 by 38 sprite for column 56, drawn at x-8, y-19.
						If kx = 56 Then gra.DrawImage(PicSt3_Fbs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 19)), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
						' Release this slot's Graphics and Matrix before the next one.
						gra.Dispose()
						trans.Dispose()
					End If
				Next
			Next
		End If
		
		'Boss1_Back3の場合
		If m_Back_No = 4 Then
			'ザコ機の敵弾
			For kx = 0 To 41
				' Stage 4 covers columns 0 to 41, and every column there matches one sprite test
				' below.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						' In the first test below, And binds tighter than Or in VB, so it reads
						' (kx >= 0 And kx <= 3) Or kx = 38 Or kx = 39. Columns 38 and 39 therefore
						' share the sprite of columns 0 to 3, and columns 40 and 41 reuse the
						' sprite of 16 to 23.
						gra.Transform = trans
						
						'敵1弾Sz7 7/24
						If kx >= 0 And kx <= 3 Or kx = 38 Or kx = 39 Then gra.DrawImage(PicSzak7_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 7), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
						
						'敵1弾Sz7 7/24
						If kx >= 4 And kx <= 7 Then gra.DrawImage(PicSzak7_0_Val07.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 22), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 20)), New Size(44, 40)), New Rectangle(New Point(0, 0), New Size(44, 40)), GraphicsUnit.Pixel)
						
						'敵1弾Sz7 7/24
						If kx >= 8 And kx <= 15 Then gra.DrawImage(PicSzak7_0_Op0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 18)), New Size(32, 36)), New Rectangle(New Point(0, 0), New Size(32, 36)), GraphicsUnit.Pixel)
						
						'敵1弾Sz7 7/24
						If kx >= 16 And kx <= 23 Then gra.DrawImage(PicSzak7_0_Op0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 18)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
						
						'敵1弾Sz8 7/24
						If kx >= 24 And kx <= 28 Then gra.DrawImage(PicSt4_Sfs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 29)), New Size(22, 58)), New Rectangle(New Point(0, 0), New Size(22, 58)), GraphicsUnit.Pixel)
						
						
						
						'敵1弾Sz8 7/24
						If kx >= 29 And kx <= 34 Then gra.DrawImage(PicSt4_Sfs1_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 7), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
						
						
						'敵1弾Sz8 7/24
						If kx = 35 Then gra.DrawImage(PicSt4_Sfs2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 20)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
						
						'敵1弾Sz8 7/24
						If kx = 36 Then gra.DrawImage(PicSt4_Sfs3_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 21)), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
						
						
						'敵1弾Sz8 7/24
						If kx = 37 Then gra.DrawImage(PicSt4_Sfs4_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 17)), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
						
						'Szak7_0_Op0_1 8/20
						If kx = 40 Or kx = 41 Then gra.DrawImage(PicSzak7_0_Op0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 18)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
						' Release this slot's Graphics and Matrix before the next one.
						gra.Dispose()
						trans.Dispose()
					End If
				Next
			Next
			
			'ザコ機の敵弾St4_Fbs_0_12  'activeに対応
			For kx = 56 To 56
				' Stage 4's column 56 draws a 12 by 38 sprite.
				For ky = 0 To 19
					If ch_Teki1_1_C_V1_Val0_0_0_active(kx, ky) = 1 Then
						trans = New System.Drawing.Drawing2D.Matrix()
						trans.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(kx, ky) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky)))) '画像の中心
						gra = Graphics.FromImage(CanvasWork)
						gra.Transform = trans
						
						' Offsets 6 and 19 are half of 12 and 38, which centres the sprite on the
						' pivot.
						gra.DrawImage(PicSt4_Fbs0_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(kx, ky) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(kx, ky) - 19)), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
						gra.Dispose()
						trans.Dispose()
						
					End If
				Next
			Next
			
		End If
	End Sub
	
	'演者C_v1_val0_0_0
	Public Sub InitTeki1_1_Hou_C_V1_Val0_0_0()
		' Returns every slot of the Hou arrays to a parked, motionless, inactive state. The arrays
		' must allow index 64 on the first dimension and 19 on the second.
		Dim kx As Integer
		Dim ky As Integer
		
		' 65 columns times 20 rows gives 1300 slots reset per call.
		For kx = 0 To 64
			For ky = 0 To 19
				' Every slot is parked at the same fixed point, 2550 past FieldWidth on x.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_x(kx, ky) = FieldWidth + 2550
				' y is centred on the field less 10. For example, FieldHeight = 480 gives (480 -
				' 10) / 2 = 235. The / is floating-point division, so an odd FieldHeight - 10
				' yields a .5 value before the array's type converts it.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_y(kx, ky) = (FieldHeight - 10) / 2
				' Velocity, direction and the counters are zeroed so that a reused slot starts
				' with no motion and no leftover state.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_drt(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_stf(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon(kx, ky) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt(kx, ky) = 0
				' Active 0 marks the slot as free.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_active(kx, ky) = 0
			Next 
			' The per-column count is cleared once per column, after all 20 of its rows.
			ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(kx) = 0
		Next 
	End Sub
End Class
