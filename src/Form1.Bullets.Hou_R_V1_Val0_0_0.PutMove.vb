' Spawns, schedules and moves a pool of straight-flying enemy shots. The shots are held in
' parallel two-dimensional arrays indexed by emitter (Kazu0) and shot slot (Kazu1).
' SetTeki1_1_Hou_R_V1_Val0_0_0 is called per emitter: it advances that emitter's counter and,
' through SetPtn5, calls Put for the slot whose turn has come. Put places an idle slot on a circle
' around the emitter's Px/Py, aims it along that circle's angle and marks it active.
' MoveTeki1_1_Hou_R_V1_Val0_0_0 steps every active shot, retires those leaving the field and
' raises the player's hit flag on contact, while m_Back_No (1 to 4) selects which emitters fire
' and with what layout.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'弾を打った後を処理するための変数


	Public Sub PutTeki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Only an idle slot is spawned; if the slot's previous shot is still active the whole call
		' does nothing, so that slot simply skips this volley.
		If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

			' Each m_Back_No block picks, per emitter index, an anchor offset from Px/Py plus
			' weighted Rt1_n terms, a circle radius and a firing angle; an emitter index not
			' listed for the current m_Back_No gets no position, speed or heading here.
			If m_Back_No = 1 Then
				If (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 42 And Kazu0 <= 44) Then
					' Spawn point is the anchor plus a point on a 42-unit circle at 90 + 3*Rot1_3
					' degrees. Example: Rot1_3 = 10 gives 120 degrees, so the cosine term adds -21
					' to x and the sine term adds about 36.4 to y.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 50 + 20 + 42 * Math.Cos((90 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 5 + 21 - 13 + 11 - 34 + 38 + 20 + 42 * Math.Sin((90 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)

					' Kazu1 is always 0..19 when reached from the Set loop, so this range check
					' only filters other callers.
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' dx and dy are equal, so Move advances the shot a steady 9 units per call
						' along the heading dr.
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					' The heading reuses the spawn-circle angle, so the shot travels radially
					' outward from the circle's centre. Example: 120 degrees gives per-step
					' changes of about -4.5 in x and +7.79 in y.
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 >= 45 And Kazu0 <= 47 Then
					' Emitters 45-47 share the 38-44 layout but aim 10 degrees further round (100
					' instead of 90) and sit 31 higher in y.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 50 + 20 + 42 * Math.Cos((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 20 + 42 * Math.Sin((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
				End If
			End If
			If m_Back_No = 2 Then
				If Kazu0 >= 30 And Kazu0 <= 33 Then
					' In stage 2 every group aims at 100 + 3*Rot1_3 degrees; the groups differ
					' only in anchor offsets, Rt1 weights and radius (75, 89 and 63).
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 216 - 107 - 50 + 25 + 75 * Math.Cos((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 29 + 49 + 25 + 75 * Math.Sin((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 >= 39 And Kazu0 <= 43 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 4.1 * ch_Teki1_1_Rt1_4(Kazu0) + 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 25 + 89 * Math.Cos((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45 + 45 + 25 + 89 * Math.Sin((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 45 + 25 + 63 * Math.Cos((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
					' For emitter 56 in stage 2, Rt1_3 shifts the y anchor by -4 per unit instead
					' of shifting x.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53 + 51 + 25 + 63 * Math.Sin((100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
				End If
			End If
			If m_Back_No = 3 Then
				If Kazu0 >= 44 And Kazu0 <= 46 Then
					' From stage 3 on, the angle comes from Rt1_10 rather than Rot1_3: 90 -
					' 1.5*Rt1_10 degrees. Example: Rt1_10 = 20 gives 60 degrees, so the 69 radius
					' adds 34.5 to x and about 59.8 to y.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 5.3 * ch_Teki1_1_Rt1_4(Kazu0) + 210 - 118 - 50 + 25 + 69 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 26 + 54 + 25 + 69 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 53 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25 + 75 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 + 23 + 25 + 75 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 54 Or Kazu0 = 55 Then
					' Emitters 54 and 55 share one layout, so both spawn at the same offsets from
					' their own Px/Py.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 18 + 20 + 38 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 51 + 20 + 20 + 38 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 56 Then
					' Emitter 56 also appears in stages 2 and 4 with different layouts; only the
					' block matching the current m_Back_No runs.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20 + 25 + 75 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 + 113 + 25 + 75 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
			End If
			If m_Back_No = 4 Then
				If Kazu0 >= 24 And Kazu0 <= 28 Then
					' Stage 4 keeps the Rt1_10-driven angle of stage 3 but uses its own emitter
					' groups, radii and anchor offsets.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 26 + 20 + 35 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 112 + 78 + 20 + 35 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 >= 29 And Kazu0 <= 34 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 8.3 * ch_Teki1_1_Rt1_3(Kazu0) + 25 - 10 + 20 + 60 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 28 + 46 + 20 + 60 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 35 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 75 + 25 + 52 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 58 + 25 + 52 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 36 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 3.4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 3 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 30 + 65 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 + 74 + 70 + 30 + 65 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 37 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 25 + 20 + 58 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 - 165 + 109 + 20 + 58 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
				If Kazu0 = 56 Then
					' This is the widest stage-4 circle (radius 92), with four Rt1 terms feeding
					' the x anchor.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 1 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 6 * ch_Teki1_1_Rt1_5(Kazu0) + 40 + 30 + 92 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 30 + 92 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)

					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
			End If

			' These resets run for every idle slot reached, whichever branch above matched, so a
			' reused slot starts with the same counters and flags as a fresh one.
			ch_Teki1_1_Hou_R_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0

			ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Hou_R_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1

			ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Setting active makes Move step this shot and turns later Put calls for the slot into
			' no-ops until Move retires it.
			ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If

	End Sub
	''' <summary>
	''' Fires slot i when the emitter's counter equals 4*i (i + 3*i), e.g. slot 5 at count 20; the
	''' Set routine in this file uses only the five-step variant.
	''' </summary>
	Public Sub SetPtn1Teki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
			PutTeki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
		End If
	End Sub
	''' <summary>
	''' Fires slot i when the counter equals 5*i; across the 0..19 loop in Set at most one slot
	''' matches per call, e.g. count 35 fires slot 7.
	''' </summary>
	Public Sub SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
		End If
	End Sub
	Public Sub SetTeki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer)


		' The counter is advanced before the slot check, so the first call after a reset sees
		' count 1 and slots fire at counts 5, 10, ..., 95.
		ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) + 1

		' The emitter ranges for each stage mirror the ones Put lays out, so every emitter
		' scheduled here has a spawn layout.
		If m_Back_No = 1 Then
			If Kazu0 >= 38 And Kazu0 <= 47 Then

				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
				Next

				' The reset comes after slot 19 has fired at count 95, giving a 95-call cycle;
				' counters are per emitter, so emitters keep independent phases.
				If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 2 Then
			' Stage 2 schedules groups 30-33 and 39-43 plus emitter 56, matching Put's three
			' stage-2 layouts.
			If (Kazu0 >= 30 And Kazu0 <= 33) Or (Kazu0 >= 39 And Kazu0 <= 43) Or Kazu0 = 56 Then

				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
				Next

				If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 3 Then
			' Stage 3 schedules 44-46 and 53 through 56, which Put covers with four layouts.
			If (Kazu0 >= 44 And Kazu0 <= 46) Or (Kazu0 = 53) Or (Kazu0 = 54) Or (Kazu0 = 55) Or (Kazu0 = 56) Then

				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
				Next

				If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 4 Then
			' Stage 4 schedules 24-37 and 56; Put splits 24-37 into 24-28, 29-34, 35, 36 and 37.
			If (Kazu0 >= 24 And Kazu0 <= 37) Or (Kazu0 = 56) Then

				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
				Next

				If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
					ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
				End If

			End If
		End If
	End Sub
	''' <summary>
	''' Steps every shot slot of all 65 emitters once per call; the loop bounds assume the arrays
	''' span at least 0..64 by 0..19.
	''' </summary>
	Public Sub MoveTeki1_1_Hou_R_V1_Val0_0_0()
		For Kazu0 As Integer = 0 To 64
			For Kazu1 As Integer = 0 To 19

				If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
					' Position advances by speed times the cosine/sine of the stored heading; dr
					' is already in radians because Put converted it.
					ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1))

					' A shot is retired once it is 130 beyond the WG-shifted left edge or beyond
					' FieldWidth+WG on the right, or 60 above or below the field.
					If ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) >= FieldWidth + WG + 130 Or ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) >= FieldHeight + 60 Then

						' The retired shot is parked far right with zero speed so it stays off
						' screen; clearing active lets Put reuse the slot.
						ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
						ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					' The hit test runs in the same pass as retirement, so a shot retired this
					' step is tested at its parked coordinates; shots at x <= 0 are skipped.
					If ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
						' Contact counts while the player is active or while its BonBon flag is
						' still clear.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The hit box is a 30 by 40 rectangle offset from the player's Px/Py;
							' e.g. Px = 100 and Py = 200 cover x 120..150 and y 230..270.
							If ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
									' Only the player flag is set; the shot is not deactivated and
									' keeps flying through later steps.
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If

				End If

			Next
		Next

	End Sub

End Class
