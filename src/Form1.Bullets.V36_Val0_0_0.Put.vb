' Fills one slot of the ch_Teki1_1_V36_Val0_0_0 arrays when it is inactive, placing it relative to
' the source at index Kazu0. The start point comes from ch_Teki1_1_Px and ch_Teki1_1_Py, shifted
' by a per-stage offset that m_Back_No and Kazu0 pick, often minus weighted ch_Teki1_1_Rt1_2 to
' ch_Teki1_1_Rt1_5 values. The slot then gets an equal dx and dy of 14 or 15 and a heading dr set
' by slot index Kazu1 in 10 degree steps. Last, its drt, acnt, bonbon and bonbon_cnt counters are
' zeroed and it is marked active. All state is Form1 arrays indexed first by Kazu0, then by Kazu1.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Kazu1 picks the slot and also its heading, so slots 0 to 35 spread 36 headings over a full
	''' turn; an already active slot keeps its position, heading and counters untouched.
	''' </summary>
	Public Sub PutTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		' This is the only check on the slot; any nonzero active value, not just 1, turns the call
		' into a no-op.
		If ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			
			' Stage 1. Within each stage the Kazu0 tests are separate Ifs whose ranges do not
			' overlap, so at most one formula writes the slot. A Kazu0 that matches none leaves x,
			' y, dx, dy and dr holding their earlier values, yet the counters below are still
			' reset and the slot still becomes active.
			If m_Back_No = 1 Then
				' Fixed shift: x = Px + 15 − 30 = Px − 15 and y = Py + 15 + 5 = Py + 20, so Px =
				' 100, Py = 50 gives (85, 70).
				If Kazu0 >= 14 And Kazu0 <= 18 Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 5
					' Speed and heading are written only for Kazu1 from 0 to 35, while x and y
					' above are written for any Kazu1, so a slot outside that range keeps its old
					' dx, dy and dr.
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					' Heading in radians is 3π/2 minus 10 degrees per slot: Kazu1 = 0 gives 270°,
					' Kazu1 = 9 gives 180°, Kazu1 = 35 gives 270° − 350° = −80°, so the 36 slots
					' cover one full turn with decreasing angle.
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 19 And Kazu0 <= 21 Then
					' After folding constants, x = Px − 30 − 0.5·Rt1_2 and y = Py + 52 −
					' 4.4·Rt1_3; with both Rt1 values 0 that is (Px − 30, Py + 52), and a larger
					' Rt1_3 moves the start toward smaller y.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5 - 20) - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 5
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 22) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 35
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 22 And Kazu0 <= 27 Then
					' Folds to x = Px − 25 − 0.8·Rt1_2 − 2.7·Rt1_3 and y = Py + 61; the y offset
					' does not use any Rt1 value here.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5 - 20) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 58)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					' Indices 22 to 24 sweep the heading downward from 270°, while 25 to 27 use
					' the mirrored + form, which climbs instead (Kazu1 = 9 gives 360°, Kazu1 = 35
					' gives 620°), so the two groups rotate in opposite directions.
					If Kazu0 >= 22 And Kazu0 <= 24 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 >= 25 And Kazu0 <= 27 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				' Same start formula as 22 to 27; 28, 29 and 31 take the decreasing heading, 29
				' through its own test with the identical expression, and only 30 takes the
				' increasing one.
				If Kazu0 >= 28 And Kazu0 <= 31 Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5 - 20) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 58)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu0 = 28 Or Kazu0 = 31 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 29 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 30 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				If Kazu0 >= 32 And Kazu0 <= 34 Then
					' Folds to x = Px − 65 − 0.8·Rt1_2 − 2.7·Rt1_3 − 2.2·Rt1_4 and y = Py + 54;
					' this is the first group to read Rt1_4.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				' The three ranges join into one span, 35 through 44. x is the 32 to 34 formula
				' moved by +20, giving Px − 45 − 0.8·Rt1_2 − 2.7·Rt1_3 − 2.2·Rt1_4, and y = Py +
				' 124.
				If (Kazu0 >= 35 And Kazu0 <= 37) Or (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 42 And Kazu0 <= 44) Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 32 + 78)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
			End If
			
			' Stage 2 follows the same pattern with its own Kazu0 ranges and offsets.
			If m_Back_No = 2 Then
				If Kazu0 >= 0 And Kazu0 <= 10 Then
					' x = Px − 15, y = Py + 45; this is the only stage 2 group with speed 14,
					' every other group here uses 15.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 11 And Kazu0 <= 13 Then
					' Folds to x = Px − 45 − 1.2·Rt1_2 − 3·Rt1_3 and y = Py + 68.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 12 + 35 + 60)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				' Only the even indices 14, 16 and 18 match; 15 and 17 fall through every stage 2
				' test. Position folds to (Px − 15, Py + 32).
				If Kazu0 = 14 Or Kazu0 = 16 Or Kazu0 = 18 Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 + 47)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 30 And Kazu0 <= 33 Then
					' Folds to x = Px − 45 − 1.1·Rt1_2 − 3.6·Rt1_3 and y = Py + 31, from −10 − 24
					' − 41 + 106.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 + 106)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				' Two apart spans, 34 to 38 and 44 to 53, share x = Px − 20 and y = Py + 50;
				' indices 39 to 43 between them take the next formula.
				If (Kazu0 >= 34 And Kazu0 <= 38) Or (Kazu0 >= 44 And Kazu0 <= 53) Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 35
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 35
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 39 And Kazu0 <= 43 Then
					' Folds to x = Px − 45 − 0.8·Rt1_2 − 3.9·Rt1_3 and y = Py + 33.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 105)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				' Folds to x = Px − 47 − 0.9·Rt1_2 − 2.7·Rt1_3 − 5.6·Rt1_4 and y = Py + 94;
				' indices 54 and 55 match nothing in stage 2.
				If Kazu0 = 56 Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 16 - 31) - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 5.6 * ch_Teki1_1_Rt1_4(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 + 152)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
			End If
			
			' Stage 3 gives every group speed 14.
			If m_Back_No = 3 Then
				If Kazu0 >= 10 And Kazu0 <= 14 Then
					' x = Px − 25, y = Py + 55; for example Px = 200, Py = 40 gives (175, 95).
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 40
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 15 And Kazu0 <= 19 Then
					' Folds to x = Px − 55 − Rt1_2 and y = Py + 39. Indices 15, 16 and 18 sweep
					' the heading downward and 17 and 19 upward, so neighbouring odd and even
					' indices from 16 on turn opposite ways.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0))
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 26 + 70)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu0 = 15 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 16 Or Kazu0 = 18 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 17 Or Kazu0 = 19 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				' Same position formula as 15 to 19; 20, 21 and 23 sweep downward and only 22
				' sweeps upward.
				If Kazu0 >= 20 And Kazu0 <= 23 Then
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0))
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 26 + 70)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu0 = 20 Or Kazu0 = 23 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 21 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 22 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				If Kazu0 >= 24 And Kazu0 <= 33 Then
					' Fixed shift x = Px − 25, y = Py + 45 with no Rt1 term; of these ten indices
					' only 28 and 29 take the increasing heading.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 25 + 70)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu0 = 24 Or Kazu0 = 25 Or Kazu0 = 30 Or Kazu0 = 31 Or Kazu0 = 32 Or Kazu0 = 33 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 26 Or Kazu0 = 27 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 28 Or Kazu0 = 29 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				If Kazu0 >= 44 And Kazu0 <= 46 Then
					' Folds to x = Px − 75 − 0.9·Rt1_2 and y = Py + 86 + 3·Rt1_3; here Rt1_3 is
					' added to y, so it pushes the start toward larger y rather than smaller.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 - 45) - 0.9 * ch_Teki1_1_Rt1_2(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 47 And Kazu0 <= 52 Then
					' Folds to x = Px − 35 − 0.6·Rt1_2 and y = Py + 86.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 0.6 * ch_Teki1_1_Rt1_2(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 30 + 66 + 50)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 = 53 Then
					' Folds to x = Px − 45 − 0.8·Rt1_2 − 3.7·Rt1_3 and y = Py − 7, one of the few
					' starts with y below Py.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 + 60)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 = 54 Or Kazu0 = 55 Then
					' Folds to x = Px − 61 − 0.6·Rt1_2 and y = Py + 93; 54 sweeps downward and 55
					' upward.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 23 - 38) - 0.6 * ch_Teki1_1_Rt1_2(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 30 + 51 + 72)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu0 = 54 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 55 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				If Kazu0 = 56 Then
					' Folds to x = Px − 75 − 0.7·Rt1_2 − 4·Rt1_3 − 4.2·Rt1_4 and y = Py − 22.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4 * ch_Teki1_1_Rt1_3(Kazu0)) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 + 100)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
			End If
			
			' Stage 4 also gives every group speed 14; indices 4 to 23 and 42 to 55 match no group
			' here.
			If m_Back_No = 4 Then
				If Kazu0 >= 0 And Kazu0 <= 3 Then
					' x = Px − 35, y = Py + 26.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 50
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 11
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 24 And Kazu0 <= 28 Then
					' Folds to x = Px − 35 − 1.6·Rt1_2 − 9·Rt1_3 and y = Py − 19; 9 is the largest
					' weight in these formulas, so Rt1_3 = 2 alone moves x by −18.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 9 * ch_Teki1_1_Rt1_3(Kazu0))
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 + 82)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 >= 29 And Kazu0 <= 34 Then
					' Folds to x = Px − 75 − 0.9·Rt1_2 − 4.7·Rt1_3, from −35 − 50 + 10, and y = Py
					' + 59.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 50) - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 10
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 160)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 = 35 Then
					' Folds to x = Px − 85 − 1.1·Rt1_2 − 3.3·Rt1_3 − 3.3·Rt1_4 − 4.6·Rt1_5 and y =
					' Py + 52; 35 and 36 are the only groups that read Rt1_5.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 50) - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) - 4.6 * ch_Teki1_1_Rt1_5(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 + 16 + 101)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 = 36 Then
					' Folds to x = Px − 85 − 1.7·Rt1_2 − 3.4·Rt1_3 − 4.9·Rt1_4 − 3·Rt1_5 and y =
					' Py + 33.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) - 3.4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) - 3 * ch_Teki1_1_Rt1_5(Kazu0))
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 + 74 + 98)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 = 37 Then
					' Folds to x = Px − 65 − 0.9·Rt1_2 − 2.4·Rt1_3 and y = Py + 40.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.4 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 + 62)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
				If Kazu0 = 38 Or Kazu0 = 39 Or Kazu0 = 40 Or Kazu0 = 41 Then
					' Position (Px − 15, Py + 45); even 38 and 40 sweep the heading downward, odd
					' 39 and 41 upward.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu0 = 38 Or Kazu0 = 40 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
					End If
					If Kazu0 = 39 Or Kazu0 = 41 Then
						If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 + (10 * Kazu1) * System.Math.PI / 180
					End If
				End If
				If Kazu0 = 56 Then
					' Folds to x = Px − 85 − 1.2·Rt1_2 − 5.1·Rt1_3 and y = Py + 76; index 56 is
					' handled in stages 2, 3 and 4, each with its own formula.
					ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 50) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 5.1 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 + 174)
					If Kazu1 >= 0 And Kazu1 <= 35 Then
						ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = System.Math.PI * 3 / 2 - (10 * Kazu1) * System.Math.PI / 180
				End If
			End If
			
			' These resets run for every inactive slot whatever the stage or index, so each newly
			' placed slot starts with zeroed drt, acnt and bonbon counters.
			ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Setting 1 last marks the slot live only after its fields are written, and it closes
			' the guard above, so repeated calls with the same Kazu0 and Kazu1 do nothing until
			' active is set back to 0.
			ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 1
			
		End If
	End Sub
End Class
