' Initialises one entry of the ch_Teki1_1_C_V2_Val0_0_0 slot tables, indexed by Kazu0 and Kazu1,
' so it starts moving from a point tied to the ch_Teki1_1_Px and ch_Teki1_1_Py position of entry
' Kazu0. The caller supplies both indices, and the work is only done when the slot's active flag
' is 0. m_Back_No selects one of four layout tables, Kazu0 selects a formula row within it, and
' Kazu1 picks the left half (0 to 19) or the right half (20 to 39) of that row. After placement,
' the speed and angle arrays are filled, the per-slot counters are reset, and the slot is marked
' active as the last step.
Imports VB = Microsoft.VisualBasic
Imports System
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "敵キャラ作成「PutTeki1_1_C_V2_Val0_0_0」"
	
	'敵キャラ作成(V2.03.18以降)
	Public Sub PutTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		
		' This guard makes the call a no-op for a slot that is already live, so callers can ask
		' for a spawn on every tick without restarting a moving entry. The x, y, dx, dy and dr
		' arrays are left as they were if m_Back_No is not 1 to 4, if Kazu0 matches no range for
		' it, or if Kazu1 is outside 0 to 39. The slot is still reset and marked active further
		' down in those cases.
		If (ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
			
			
			' Each m_Back_No block is a separate If, and the four values are distinct, so at most
			' one block runs. Kazu0 values that a block does not list, such as 38 to 41 here, get
			' no position.
			If (m_Back_No = 1) Then
				' Worked example with Px(14)=100, Py(14)=200. Kazu1=5 gives x=100+15-16=99 and
				' y=200+15+20=235. Kazu1=25 gives x=131 and the same y, so the two halves sit 32
				' apart around Px+15.
				If (Kazu0 >= 14 And Kazu0 <= 18) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20
					End If
					' dx and dy are always set to the same number. Across the groups that number
					' is 9, 10 or 11.
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
					End If
					
					' Every branch in this method stores PI/2 here. PI comes from the System.Math
					' import.
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' The constants reduce to x=Px-5-0.5*Rt1_2 on the left and Px+35+0.5*Rt1_2 on the
				' right, with y=Py+57-4.4*Rt1_3. With Rt1_2=10 the pair sits at Px-10 and Px+40,
				' so the gap widens as Rt1_2 grows. A larger Rt1_3 moves y down in value.
				If (Kazu0 >= 19 And Kazu0 <= 21) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x reduces to Px-5-0.8*Rt1_2 and Px+35+0.8*Rt1_2. y is the fixed Py+56 with no
				' Rt1_3 term, so only the horizontal spread varies.
				If (Kazu0 >= 22 And Kazu0 <= 27) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 + 40
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 + 40
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x follows the same shape with a 0.3 factor. y reduces to Py+83+2*Rt1_3; for
				' example Rt1_3=5 gives Py+93.
				If (Kazu0 >= 28 And Kazu0 <= 37) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' The right half carries an extra +120, so x is Px-105-2.6*Rt1_2 on the left and
				' Px+135+2.6*Rt1_2 on the right. The gap is therefore 240+5.2*Rt1_2, and y reduces
				' to Py+105+6*Rt1_3.
				If (Kazu0 >= 42 And Kazu0 <= 44) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 2.6 * ch_Teki1_1_Rt1_2(Kazu0)
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 52 + 30
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 2.6 * ch_Teki1_1_Rt1_2(Kazu0) + 120
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 52 + 30
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' Summing the constants gives a left x of Px-104-2.2*Rt1_2, a right x of
				' Px+122+2.2*Rt1_2, and y=Py+144+6*Rt1_3. This group and Kazu0=56 below use the
				' faster 11 for dx and dy.
				If (Kazu0 >= 45 And Kazu0 <= 47) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 17 - 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 21 + 102 - 16 + 14
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 108 - 17 + 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 21 + 102 - 16 + 14
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x reduces to Px-85-3.2*Rt1_2 on the left and Px+115+3.2*Rt1_2 on the right, and
				' y to Py+90+4*Rt1_3. The lower-case kazu0 used below is the same parameter,
				' because Visual Basic identifiers are not case-sensitive.
				If (Kazu0 = 56) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 3.2 * ch_Teki1_1_Rt1_2(Kazu0)
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(kazu0) - 5 - 27 + 66 + 28 - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 68
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 3.2 * ch_Teki1_1_Rt1_2(Kazu0) + 100
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 27 + 66 + 28 - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 68
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
			End If
			
			' This block has the same shape as the m_Back_No 1 group 14 to 18: x is Px-1 or Px+31,
			' dx and dy are 10. y is 10 larger, Py+45.
			If (m_Back_No = 2) Then
				If (Kazu0 >= 0 And Kazu0 <= 10) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' The horizontal offsets here are fixed: x is Px+5 on the left and Px+25 on the
				' right. y reduces to Py+125+3*Rt1_3.
				If (Kazu0 >= 11 And Kazu0 <= 13) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 - 10
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 30 + 20 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 110
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 10
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 30 + 20 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 110
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x reduces to Px+6-0.4*Rt1_2 on the left and Px+24+0.4*Rt1_2 on the right, and y
				' to Py+68+3*Rt1_3. With Rt1_2=0 the pair is only 18 apart.
				If (Kazu0 >= 14 And Kazu0 <= 19) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 21 - 9 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 9
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 60
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 21 + 9 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 9
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 60
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' The two ranges skip 39 to 43, which the next block handles, so no Kazu0 is
				' placed twice. x is Px+2 or Px+28, and y is the fixed Py+47.
				If ((Kazu0 >= 34 And Kazu0 <= 38) Or (Kazu0 >= 44 And Kazu0 <= 53)) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 13
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 32
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 13
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 32
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x reduces to Px-5-0.7*Rt1_2 on the left and Px+35+0.7*Rt1_2 on the right, and y
				' to Py+43+2*Rt1_3.
				If (Kazu0 >= 39 And Kazu0 <= 43) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 28 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 28 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' Kazu0=56 has its own formula in every layout. Here x is Px-20-0.8*Rt1_2 or
				' Px+50+0.8*Rt1_2, and y is Py+130+3*Rt1_3.
				If (Kazu0 = 56) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 35
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 41 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 160
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 35
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 41 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 160
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
			End If
			
			' x is Px-6 or Px+36 with no scaling term, and y is Py+56. Both halves therefore start
			' 42 apart, whatever the Rt1 values are.
			If (m_Back_No = 3) Then
				If (Kazu0 >= 10 And Kazu0 <= 14) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 21
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 81
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 21
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 81
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' Rt1_2 enters with a factor of 1, so x is Px-20-Rt1_2 on the left and Px+50+Rt1_2
				' on the right. y reduces to Py+72+3*Rt1_3. The lower-case kazu0 and kazu1 below
				' refer to the same parameters.
				If (Kazu0 >= 15 And Kazu0 <= 19) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0) + 15 + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 80
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) + 15 + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 80
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is fixed at Px+4 or Px+26. Unlike most groups, y uses Rt1_2 rather than Rt1_3,
				' giving Py+130+2*Rt1_2.
				If (Kazu0 >= 24 And Kazu0 <= 33) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 18 + 11
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 55 - 20 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 120
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 18 + 33
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 55 - 20 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 120
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' The only group that reads Rt1_10. Both halves add the same +4*Rt1_10, so x is
				' Px+5+4*Rt1_10 or Px+25+4*Rt1_10, and the pair stays 20 apart while moving
				' together. y is Py+386.
				If (Kazu0 >= 44 And Kazu0 <= 46) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 4 * ch_Teki1_1_Rt1_10(Kazu0) + 10
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 + 45 + 280 + 40
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 4 * ch_Teki1_1_Rt1_10(Kazu0) + 30
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 + 45 + 280 + 40
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						' PI / 2.0! divides the Double PI by a Single literal, which yields a
						' Double. The stored angle therefore matches the PI / 2# used elsewhere.
						ch_Teki1_1_C_V2_Val0_0_0_dr(kazu0, kazu1) = PI / 2.0!
					End If
					
				End If
				' x reduces to Px-10-0.6*Rt1_2 on the left and Px+40+0.6*Rt1_2 on the right. y is
				' the fixed Py+198.
				If (Kazu0 >= 47 And Kazu0 <= 52) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 10 + 15
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 66 + 12 + 150
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 10 + 15
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 66 + 12 + 150
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is Px-13-0.7*Rt1_2 or Px+43+0.7*Rt1_2, and y is Py+214.
				If (Kazu0 = 53) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 13 - 28 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 28
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 15 + 44 + 160
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 13 + 28 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 28
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 15 + 44 + 160
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is Px-23-0.6*Rt1_2 or Px+53+0.6*Rt1_2, and y is Py+181.
				If (Kazu0 = 54 Or Kazu0 = 55) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 38
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 51 + 160
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 38
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 51 + 160
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(kazu0, kazu1) = PI / 2.0!
					End If
					
				End If
				' x reduces to Px-30-0.8*Rt1_2 or Px+60+0.8*Rt1_2, and y to Py+245+6*Rt1_3.
				If (Kazu0 = 56) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 20 + 25
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 25 + 39 + 58 - 12 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 200
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 20 + 25
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 25 + 39 + 58 - 12 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 200
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(kazu0, kazu1) = PI / 2.0!
					End If
					
				End If
			End If
			
			If (m_Back_No = 4) Then
				' And binds tighter than Or in Visual Basic, so this matches 0 to 3, 38 or 39. The
				' resulting x is Px-3 or Px+33, and y is Py+71.
				If (Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 = 38 Or Kazu0 = 39) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 18
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 56
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 18
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 56
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x reduces to Px-58-0.9*Rt1_2 on the left and Px+88+0.9*Rt1_2 on the right. y
				' again uses Rt1_2: Py+148+3*Rt1_2.
				If (Kazu0 >= 24 And Kazu0 <= 28) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 - 44 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 15
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 35 - 30 + 3 * ch_Teki1_1_Rt1_2(Kazu0) + 158
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 + 44 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 88 - 15
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(kazu0) - 15 + 35 - 30 + 3 * ch_Teki1_1_Rt1_2(Kazu0) + 158
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is Px-5-0.6*Rt1_2 or Px+35+0.6*Rt1_2, and y is Py+44+2*Rt1_3.
				If (Kazu0 >= 29 And Kazu0 <= 34) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 29 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 29 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is Px-35-Rt1_2 or Px+65+Rt1_2, and y is the fixed Py+261.
				If (Kazu0 = 35) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - ch_Teki1_1_Rt1_2(Kazu0) + 50
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 36 + 35 + 200
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + 50
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 36 + 35 + 200
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is Px-30-0.6*Rt1_2 or Px+60+0.6*Rt1_2, and y is Py+151+6*Rt1_3.
				If (Kazu0 = 36) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 45
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 46 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 180
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 45
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 46 - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 180
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' x is Px-10-0.7*Rt1_2 or Px+40+0.7*Rt1_2, and y is Py+365, the lowest fixed
				' offset in this layout.
				If (Kazu0 = 37) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 35 + 10 + 31 + 294
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 35 + 10 + 31 + 294
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' These values are identical to the m_Back_No 2 group 0 to 10: x is Px-1 or Px+31,
				' y is Py+45, and dx and dy are 10.
				If (Kazu0 = 40 Or Kazu0 = 41) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 16
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
				' Rt1_3 appears twice, 5.1 and 3.2, which combine to 8.3. x is
				' Px-73-1.2*Rt1_2-8.3*Rt1_3 on the left and Px+103+1.2*Rt1_2+8.3*Rt1_3 on the
				' right. y is Py+285, and the speed is 10.
				If (Kazu0 = 56) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 - 44 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 5.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0)
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 + 171 + 212
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 + 44 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 5.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 88
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 + 171 + 212
					End If
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
					End If
					
					If (Kazu1 >= 0 And Kazu1 <= 39) Then
						ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2#
					End If
					
				End If
			End If
			
			
			' drt, acnt, bonbon and bonbon_cnt are cleared, and stf is set to 1, on every spawn
			' whether or not a position branch matched. A reused slot therefore never carries
			' these values over from its previous run.
			ch_Teki1_1_C_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
			
			ch_Teki1_1_C_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_V2_Val0_0_0_bonbon(Kazu0, kazu1) = 0
			ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
			
			' Setting the flag comes last, after every field above is written. From here on,
			' repeated calls for this Kazu0 and Kazu1 pair skip the whole body through the check
			' at the top, for as long as the flag stays 1.
			ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
			
			
		End If
		
	End Sub
#End Region

End Class
