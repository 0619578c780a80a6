' Sets up a stage's starting data and runs a set of vertically scrolling background layers that
' are painted into a work bitmap. InitData1_1 calls the object initializers in a fixed order, and
' InitBack0_0_0 places the four layer positions (ch_Back0_0_0, ch_Back0_0_1, ch_Back0_0_2 and
' ch_Back0_0_0_W0) at X = WG and Y = 0. MoveBack0_0_0 advances those positions on each call. It
' picks which layers move from m_Back_No and sets their speed from m_GameTime and
' m_Back_Speed_Level. The Ptn_Draw methods only read the positions, so they show whatever the last
' MoveBack0_0_0 call left. Each one draws tiles at the position and again 720 pixels above it,
' which fills the strip uncovered as the position grows.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.Drawing.Drawing2D


Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Counter that Ptn_DrawBack1_0_0_Bou02 doubles to get its rotation angle in degrees. Nothing
	''' in this file changes it, so at its default of 0 those pieces are drawn unrotated.
	''' </summary>
	Public ch_Jiki1_1_BkfCnt1_1 As Integer
	
	
	''' <summary>
	''' Each initializer is a separate call with no arguments, so any dependence between them runs
	''' through shared form fields. The Jiki1_1 setups run first, then the Teki1_1 setups, and
	''' InitItem1_1 runs last.
	''' </summary>
	Public Sub InitData1_1()
		
		
		
		Call InitJiki1_1()
		Call InitJiki1_1_Op1_1()
		
		Call InitJiki1_1Shot1_1()
		
		Call InitJiki1_1_Stb1_1_Shot1_1()
		Call InitJiki1_1_Bakuhatuen1_1_0()
		
		' The base InitTeki1_1 and its Bakuhatuen setup run before the many Teki1_1 value-table
		' initializers that follow.
		Call InitTeki1_1()
		Call InitTeki1_1_Bakuhatuen1_1_0()
		
		Call InitTeki1_1_V18_108_En_C_Val0_0_0()
		Call InitTeki1_1_V18_108_En_L_Val0_0_0()
		Call InitTeki1_1_V18_108_En_R_Val0_0_0()
		Call InitTeki1_1_V18_108_En_L_Val1_0_0()
		Call InitTeki1_1_V18_108_En_R_Val1_0_0()
		Call InitTeki1_1_C_V1_Val0_0_0()
		Call InitTeki1_1_C_V2_Val0_0_0()
		Call InitTeki1_1_C_V2_Val1_0_0()
		Call InitTeki1_1_C_V2_Val2_0_0()
		Call InitTeki1_1_C_V2_Val3_0_0()
		Call InitTeki1_1_C_V2_Val4_0_0()
		Call InitTeki1_1_C_V4_Val0_0_0()
		Call InitTeki1_1_C_V5_Val0_0_0()
		Call InitTeki1_1_CLR_V6_Val0_0_0()
		Call InitTeki1_1_CLR_V10_Val0_0_0()
		Call InitTeki1_1_CLR_V14_Val0_0_0()
		Call InitTeki1_1_YW_V2_Val0_0_0()
		Call InitTeki1_1_YW_V2_Val1_0_0()
		Call InitTeki1_1_V36_Val0_0_0()
		Call InitTeki1_1_V36_Val0_0_1()
		Call InitTeki1_1_Hou_C_V1_Val0_0_0()
		Call InitTeki1_1_Hou_L_V1_Val0_0_0()
		Call InitTeki1_1_Hou_R_V1_Val0_0_0()
		Call InitTeki1_1_BW_V2_Val0_0_0()
		Call InitTeki1_1_BW_V2_Val1_0_0()
		Call InitTeki1_1_BW_V2_Val2_0_0()
		Call InitTeki1_1_BW_V2_Val3_0_0()
		
		Call InitItem1_1()
		
	End Sub
	
	
	''' <summary>
	''' Dx is set to WG because MoveBack0_0_0 copies Dx into Px on every move. The Dy values are
	''' only starting speeds, because MoveBack0_0_0 recomputes each Dy before using it. W0's 6 here
	''' therefore becomes 8 plus m_Back_Speed_Level on its first moving call.
	''' </summary>
	Public Sub InitBack0_0_0()
		ch_Back0_0_0_Px = WG
		ch_Back0_0_0_Py = 0
		ch_Back0_0_0_Dx = WG
		ch_Back0_0_0_Dy = 2
		
		ch_Back0_0_1_Px = WG
		ch_Back0_0_1_Py = 0
		ch_Back0_0_1_Dx = WG
		ch_Back0_0_1_Dy = 4
		
		ch_Back0_0_2_Px = WG
		ch_Back0_0_2_Py = 0
		ch_Back0_0_2_Dx = WG
		ch_Back0_0_2_Dy = 6
		
		ch_Back0_0_0_W0_Px = WG
		ch_Back0_0_0_W0_Py = 0
		ch_Back0_0_0_W0_Dx = WG
		ch_Back0_0_0_W0_Dy = 6
	End Sub
	
	
	''' <summary>
	''' Layer 0 moves for m_Back_No 0 to 5, layers 1 and 2 for 2 to 5, and W0 only for 2, 4 and 5.
	''' No layer moves while m_GameTime is below 1. Base speeds are 2, 4, 6 and 8 plus
	''' m_Back_Speed_Level.
	''' </summary>
	Public Sub MoveBack0_0_0()
		If m_Back_No >= 0 And m_Back_No <= 5 Then
			If m_GameTime >= 1 Then
				' From 2501 to 6000 inclusive, each layer gains 0.02 per tick beyond 2501. At 6001
				' the ramp ends and the speed falls straight back to its base.
				If m_GameTime >= 2501 And m_GameTime <= 6000 Then
					ch_Back0_0_0_Dx = WG
					' Example: with m_Back_Speed_Level 1 at m_GameTime 4001, Dy = 2 + 1 + 0.02 *
					' 1500 = 33. At m_GameTime 100 the other branch gives Dy = 3.
					ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
					ch_Back0_0_0_Px = ch_Back0_0_0_Dx
					ch_Back0_0_0_Py = ch_Back0_0_0_Py + ch_Back0_0_0_Dy
					' Reset to 0 rather than reduced by FieldHeight, so any step past FieldHeight is dropped at
					' the wrap.
					If ch_Back0_0_0_Py >= FieldHeight Then
						ch_Back0_0_0_Py = 0
					End If
				Else
					ch_Back0_0_0_Dx = WG
					ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level
					' Px is rebuilt from Dx, which is always WG, so the horizontal position never
					' drifts.
					ch_Back0_0_0_Px = ch_Back0_0_0_Dx
					ch_Back0_0_0_Py = ch_Back0_0_0_Py + ch_Back0_0_0_Dy
					If ch_Back0_0_0_Py >= FieldHeight Then
						ch_Back0_0_0_Py = 0
					End If
				End If
			End If
		End If
		
		' Same pattern as layer 0 with base speed 4. Layer 1 only feeds Ptn_DrawBack1_0_0_Bou00.
		If m_Back_No >= 2 And m_Back_No <= 5 Then
			If m_GameTime >= 1 Then
				If m_GameTime >= 2501 And m_GameTime <= 6000 Then
					ch_Back0_0_1_Dx = WG
					ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
					ch_Back0_0_1_Px = ch_Back0_0_1_Dx
					ch_Back0_0_1_Py = ch_Back0_0_1_Py + ch_Back0_0_1_Dy
					If ch_Back0_0_1_Py >= FieldHeight Then
						ch_Back0_0_1_Py = 0
					End If
				Else
					ch_Back0_0_1_Dx = WG
					ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level
					ch_Back0_0_1_Px = ch_Back0_0_1_Dx
					ch_Back0_0_1_Py = ch_Back0_0_1_Py + ch_Back0_0_1_Dy
					If ch_Back0_0_1_Py >= FieldHeight Then
						ch_Back0_0_1_Py = 0
					End If
				End If
			End If
		End If
		
		' Base speed 6. Layer 2 is the position that Ptn_DrawBack1_0_0_Bou01 reads.
		If m_Back_No >= 2 And m_Back_No <= 5 Then
			If m_GameTime >= 1 Then
				If m_GameTime >= 2501 And m_GameTime <= 6000 Then
					ch_Back0_0_2_Dx = WG
					ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
					ch_Back0_0_2_Px = ch_Back0_0_2_Dx
					ch_Back0_0_2_Py = ch_Back0_0_2_Py + ch_Back0_0_2_Dy
					If ch_Back0_0_2_Py >= FieldHeight Then
						ch_Back0_0_2_Py = 0
					End If
				Else
					ch_Back0_0_2_Dx = WG
					ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level
					ch_Back0_0_2_Px = ch_Back0_0_2_Dx
					ch_Back0_0_2_Py = ch_Back0_0_2_Py + ch_Back0_0_2_Dy
					If ch_Back0_0_2_Py >= FieldHeight Then
						ch_Back0_0_2_Py = 0
					End If
				End If
			End If
		End If
		
		' W0 has base speed 8. It wraps at twice FieldHeight rather than FieldHeight and restarts
		' at -720, so it covers a longer span than the other layers and starts above the field
		' top. That -720 matches the 720-pixel-tall columns that Ptn_DrawBack1_0_0_Bou02 draws.
		If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Then
			If m_GameTime >= 1 Then
				If m_GameTime >= 2501 And m_GameTime <= 6000 Then
					ch_Back0_0_0_W0_Dx = WG
					ch_Back0_0_0_W0_Dy = 8 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
					ch_Back0_0_0_W0_Px = ch_Back0_0_0_W0_Dx
					ch_Back0_0_0_W0_Py = ch_Back0_0_0_W0_Py + ch_Back0_0_0_W0_Dy
					' Like the other layers, any overshoot past the limit is dropped when the
					' position is set to -720.
					If ch_Back0_0_0_W0_Py >= FieldHeight * 2 Then
						ch_Back0_0_0_W0_Py = -720
					End If
				Else
					ch_Back0_0_0_W0_Dx = WG
					ch_Back0_0_0_W0_Dy = 8 + m_Back_Speed_Level
					ch_Back0_0_0_W0_Px = ch_Back0_0_0_W0_Dx
					ch_Back0_0_0_W0_Py = ch_Back0_0_0_W0_Py + ch_Back0_0_0_W0_Dy
					If ch_Back0_0_0_W0_Py >= FieldHeight * 2 Then
						ch_Back0_0_0_W0_Py = -720
					End If
				End If
			End If
		End If
	End Sub
	
	
	''' <summary>
	''' With m_Back_On = 1, Img is treated as four 320x360 quarters of a 640x720 picture. Each
	''' quarter is drawn at its source size, so nothing is scaled. Two full copies are stacked: one
	''' ends at Py and the other starts at Py. Any other value paints the field rectangle black,
	''' which still overwrites the previous contents of CanvasWork.
	''' </summary>
	Public Sub Ptn_DrawBack0_0_0(ByVal CanvasWork As Bitmap, ByVal Img As Image)
		
		If m_Back_On = 1 Then
			
			Dim g As Graphics = Graphics.FromImage(CanvasWork)
			Dim rSrc As Rectangle
			Dim pDist As Point
			Dim sDist As Size
			
			' Upper copy: top quarters at Py-720 and bottom quarters at Py-360, so it ends exactly
			' where the lower copy begins.
			pDist = New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py - 720)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(0, 0, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py - 720)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(320, 0, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py - 360)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(0, 360, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py - 360)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(320, 360, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			
			' Lower copy: top quarters at Py and bottom quarters at Py+360. Example: with Py =
			' 100, the picture covers Y -620 to 820 without a seam.
			pDist = New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(0, 0, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(320, 0, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			
			pDist = New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py + 360)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(0, 360, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 360)
			sDist = New Size(320, 360)
			rSrc = New Rectangle(320, 360, 320, 360)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			' Each call creates and disposes its own Graphics on CanvasWork, so no drawing state
			' carries over between calls.
			g.Dispose()
			
		Else
			Dim g As Graphics = Graphics.FromImage(CanvasWork)
			g.FillRectangle(Brushes.Black, WG, 0, FieldWidth, FieldHeight)
			g.Dispose()
		End If
		
	End Sub
	
	
	''' <summary>
	''' Draws only when m_Back_No = 2, using layer 1's position. A 640-wide, 120-tall band from the
	''' top of Img is drawn in four 160-wide pieces, once at Py-720 and once at Py. The band
	''' therefore repeats every 720 pixels as layer 1 scrolls.
	''' </summary>
	Public Sub Ptn_DrawBack1_0_0_Bou00(ByVal CanvasWork As Bitmap, ByVal Img As Image)
		
		If m_Back_No = 2 Then
			
			Dim g As Graphics = Graphics.FromImage(CanvasWork)
			Dim rSrc As Rectangle
			Dim pDist As Point
			Dim sDist As Size
			
			pDist = New Point(ch_Back0_0_1_Px, ch_Back0_0_1_Py - 720)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(0, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_1_Px + 160, ch_Back0_0_1_Py - 720)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(160, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_1_Px + 320, ch_Back0_0_1_Py - 720)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(320, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_1_Px + 480, ch_Back0_0_1_Py - 720)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(480, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			
			pDist = New Point(ch_Back0_0_1_Px, ch_Back0_0_1_Py)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(0, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_1_Px + 160, ch_Back0_0_1_Py)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(160, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_1_Px + 320, ch_Back0_0_1_Py)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(320, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_1_Px + 480, ch_Back0_0_1_Py)
			sDist = New Size(160, 120)
			rSrc = New Rectangle(480, 0, 160, 120)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			g.Dispose()
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Draws only when m_Back_No = 2, using layer 2's position. It builds a 120-wide column at X +
	''' 260 from four 180-tall slices of Img's left 120x720 area. The upper copy runs from Py-720
	''' and the lower copy from Py, giving a continuous 1440-pixel column.
	''' </summary>
	Public Sub Ptn_DrawBack1_0_0_Bou01(ByVal CanvasWork As Bitmap, ByVal Img As Image)
		
		If m_Back_No = 2 Then
			
			Dim g As Graphics = Graphics.FromImage(CanvasWork)
			Dim rSrc As Rectangle
			Dim pDist As Point
			Dim sDist As Size
			
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py - 720)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 0, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py - 540)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 180, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py - 360)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 360, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py - 180)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 540, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 0, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py + 180)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 180, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py + 360)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 360, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			pDist = New Point(ch_Back0_0_2_Px + 260, ch_Back0_0_2_Py + 540)
			sDist = New Size(120, 180)
			rSrc = New Rectangle(0, 540, 120, 180)
			g.DrawImage(Img, New Rectangle(pDist, sDist), rSrc, GraphicsUnit.Pixel)
			g.Dispose()
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Draws only when m_Back_No = 2, using W0's position. Two 120-wide columns are drawn, the left
	''' one at X + 200 and the right one at X + 320. Every group rotates about the shared hinge (X +
	''' 320, Py), where the upper and lower copies meet. Upper-left and lower-right pieces turn by
	''' -2 times the counter, and the other two by +2 times. The pieces therefore mirror each other
	''' about the vertical line through the hinge. Example: a counter of 15 turns each piece 30
	''' degrees away from that line.
	''' </summary>
	Public Sub Ptn_DrawBack1_0_0_Bou02(ByVal CanvasWork As Bitmap, ByVal Img As Image)
		
		If m_Back_No = 2 Then
			
			' 座標を系変更する。
			Dim g As Graphics
			Dim m As New Matrix
			' 260 - 60 + 120 = 320, the right edge of the left column. Each group gets its own
			' Graphics and Matrix, so one group's rotation never applies to the next.
			m.RotateAt(-2 * ch_Jiki1_1_BkfCnt1_1, New Point(ch_Back0_0_0_W0_Px + 260 - 60 + 120, ch_Back0_0_0_W0_Py))
			g = Graphics.FromImage(CanvasWork)
			g.Transform = m
			
			g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py - 720), New Size(120, 180)), New Rectangle(0, 0, 120, 180), GraphicsUnit.Pixel)
			g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py - 540), New Size(120, 180)), New Rectangle(0, 180, 120, 180), GraphicsUnit.Pixel)
			g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py - 360), New Size(120, 180)), New Rectangle(0, 360, 120, 180), GraphicsUnit.Pixel)
			g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py - 180), New Size(120, 180)), New Rectangle(0, 540, 120, 180), GraphicsUnit.Pixel)
			g.Dispose()
			m.Dispose()
			
			
			' 座標を系変更する。
			Dim g_1_2 As Graphics
			Dim m_1_2 As New Matrix
			m_1_2.RotateAt(2 * ch_Jiki1_1_BkfCnt1_1, New Point(ch_Back0_0_0_W0_Px + 260 - 60 + 120, ch_Back0_0_0_W0_Py))
			g_1_2 = Graphics.FromImage(CanvasWork)
			g_1_2.Transform = m_1_2
			
			g_1_2.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py), New Size(120, 180)), New Rectangle(0, 0, 120, 180), GraphicsUnit.Pixel)
			g_1_2.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py + 180), New Size(120, 180)), New Rectangle(0, 180, 120, 180), GraphicsUnit.Pixel)
			g_1_2.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py + 360), New Size(120, 180)), New Rectangle(0, 360, 120, 180), GraphicsUnit.Pixel)
			g_1_2.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 - 60, ch_Back0_0_0_W0_Py + 540), New Size(120, 180)), New Rectangle(0, 540, 120, 180), GraphicsUnit.Pixel)
			g_1_2.Dispose()
			m_1_2.Dispose()
			
			
			' 座標を系変更する。
			Dim g_2_0 As Graphics
			Dim m_2_0 As New Matrix
			' 260 + 60 = 320, the same hinge point, here forming the left edge of the right
			' column.
			m_2_0.RotateAt(2 * ch_Jiki1_1_BkfCnt1_1, New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py))
			g_2_0 = Graphics.FromImage(CanvasWork)
			g_2_0.Transform = m_2_0
			
			g_2_0.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py - 720), New Size(120, 180)), New Rectangle(0, 0, 120, 180), GraphicsUnit.Pixel)
			g_2_0.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py - 540), New Size(120, 180)), New Rectangle(0, 180, 120, 180), GraphicsUnit.Pixel)
			g_2_0.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py - 360), New Size(120, 180)), New Rectangle(0, 360, 120, 180), GraphicsUnit.Pixel)
			g_2_0.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py - 180), New Size(120, 180)), New Rectangle(0, 540, 120, 180), GraphicsUnit.Pixel)
			g_2_0.Dispose()
			m_2_0.Dispose()
			
			
			' 座標を系変更する。
			Dim g_2_1 As Graphics
			Dim m_2_1 As New Matrix
			' Negative angle on the lower right copy, mirroring the lower left copy's positive
			' angle about the hinge.
			m_2_1.RotateAt(-2 * ch_Jiki1_1_BkfCnt1_1, New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py))
			g_2_1 = Graphics.FromImage(CanvasWork)
			g_2_1.Transform = m_2_1
			
			g_2_1.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py), New Size(120, 180)), New Rectangle(0, 0, 120, 180), GraphicsUnit.Pixel)
			g_2_1.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py + 180), New Size(120, 180)), New Rectangle(0, 180, 120, 180), GraphicsUnit.Pixel)
			g_2_1.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py + 360), New Size(120, 180)), New Rectangle(0, 360, 120, 180), GraphicsUnit.Pixel)
			g_2_1.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_W0_Px + 260 + 60, ch_Back0_0_0_W0_Py + 540), New Size(120, 180)), New Rectangle(0, 540, 120, 180), GraphicsUnit.Pixel)
			g_2_1.Dispose()
			m_2_1.Dispose()
			
		End If
		
	End Sub
	
	
End Class
