' Advances every active bullet of this enemy pattern by one step, held in Form-level arrays
' indexed by a group i (0 to 64) and a slot j (0 to ch_Teki1_1_CLR_V10_Val0_0_0_MAX). For each
' bullet whose active flag is 1, it first checks m_Back_No and i against four cases; on a match it
' advances the counter drt and uses it to set or turn the heading dr. It then moves the bullet by
' dx·cos(dr) and dy·sin(dr). A bullet 60 px outside the field is parked and deactivated, and a
' final test against a box around the player sets ch_Jiki1_1_BonBon to 1 on contact.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Multiplying a whole-degree angle by RAD gives radians for Math.Cos and Math.Sin. For
	''' example, 90 * RAD is PI / 2, where the cosine is about zero, so a bullet heading 90 degrees
	''' moves almost only along y.
	''' </summary>
	Public Const RAD As Double = PI / 180

	'-----------------------------------------------------------------------------------
	
	Public Sub MoveTeki1_1_CLR_V10_Val0_0_0()
		
		Dim i As Integer
		Dim j As Integer
		
		' Both bounds are inclusive, so the arrays must accept a first index up to 64 and a second
		' up to ch_Teki1_1_CLR_V10_Val0_0_0_MAX. The group count of 65 is fixed here rather than
		' read from a constant.
		For i = 0 To 64
			For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
				
				' Slots whose flag is not 1 are skipped entirely, so their position, heading and
				' counter stay untouched until something sets the flag again.
				If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
					'位置と方向の初期設定
					'背景No=1 黄色Vraji
					If m_Back_No = 1 And (i >= 38 And i <= 41) Or m_Back_No = 2 And (i >= 39 And i <= 43) Or m_Back_No = 3 And (i >= 20 And i <= 23) Then
						' The enclosing test relies on And binding tighter than Or, so it reads as
						' three separate cases: background 1 with groups 38 to 41, background 2
						' with groups 39 to 43, or background 3 with groups 20 to 23. The four
						' steering cases in this routine never match the same bullet on one call,
						' so drt rises by at most one per call. A drt of 0 becomes 1 on the next
						' steered call, and the turn schedule below is keyed on that count.
						ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) + 1
						'星形 90度
						If j >= 0 And j <= 19 Then
							' Each 20-slot band has the same three-phase schedule. Worked for
							' slots 0 to 19: on counts 1 to 3 the heading is reset to 90 degrees,
							' counts 4 to 13 add 3 degrees each (30 in all, reaching 120), and
							' counts 14 to 300 add 1.3 degrees each (287 steps, 373.1 degrees),
							' ending at 493.1 degrees. The angle is never wrapped into 0 to 360,
							' which Math.Cos and Math.Sin accept.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 90 * RAD
							' These ten counts turn more than twice as fast as the later phase, so
							' each band curves quickly away from its starting angle right after
							' the reset.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * RAD
							' At 301 no turn is applied and drt goes back to 0. The next steered
							' call makes it 1 again and snaps the heading back to the start angle,
							' so the pattern repeats every 301 calls. A drt already above 301 when
							' steering starts is also sent to 0 here.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 98度
						If j >= 20 And j <= 39 Then
							' Slots 20 to 39 follow the same schedule from 98 degrees, so they end
							' at 98 + 30 + 373.1 = 501.1 degrees; each later band up to slot 99
							' starts 8 degrees further on.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 98 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 106度
						If j >= 40 And j <= 59 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 106 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 114度
						If j >= 60 And j <= 79 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 114 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 122度
						If j >= 80 And j <= 99 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 122 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 90度
						If j >= 100 And j <= 119 Then
							' From slot 100 the bands subtract instead of add, with start angles
							' 90, 82, 74, 66 and 58 reflecting 90, 98, 106, 114 and 122 about 90
							' degrees. Since cos(180° − a) = −cos a and the sines are equal, the
							' band 100 to 119 always has the mirrored heading of the band 0 to 19,
							' for example 60 degrees against 120 at count 13.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 90 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 82度
						If j >= 120 And j <= 139 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 82 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 74度
						If j >= 140 And j <= 159 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 74 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 66度
						If j >= 160 And j <= 179 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 66 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						
						'星形 58度
						If j >= 180 And j <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
							' This band covers every slot from 180 up to
							' ch_Teki1_1_CLR_V10_Val0_0_0_MAX, so any slots past 199 also start at
							' 58 degrees; if MAX is below 180 the band is empty.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 58 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
					End If
					
					
					
					'背景No=3 黄色BG/Vraji
					If m_Back_No = 3 And i = 56 Then
						' Background 3 group 56 keeps the same start angles and turn directions as
						' the case above but turns 1 degree per count in both phases, so the split
						' at count 13 has no effect here. Slot 0 goes from 90 to 90 + 297 = 387
						' degrees over counts 4 to 300.
						ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) + 1
						'星形 90度
						If j >= 0 And j <= 19 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 90 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 98度
						If j >= 20 And j <= 39 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 98 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 106度
						If j >= 40 And j <= 59 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 106 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 114度
						If j >= 60 And j <= 79 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 114 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 122度
						If j >= 80 And j <= 99 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 122 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 90度
						If j >= 100 And j <= 119 Then
							' The mirrored half again subtracts, so slot 100 ends at 90 − 297 =
							' −207 degrees, the reflection of 387 about 90.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 90 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 82度
						If j >= 120 And j <= 139 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 82 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 74度
						If j >= 140 And j <= 159 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 74 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 66度
						If j >= 160 And j <= 179 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 66 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 58度
						If j >= 180 And j <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
							' As in the first case, this last band takes every slot from 180 to
							' MAX.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 58 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
					End If
					
					
					
					'背景No=4 黄色EastのBG/Vraji
					If m_Back_No = 4 And (i >= 24 And i <= 28) Then
						' Background 4 groups 24 to 28 reverse the turn direction. Slots 0 to 99
						' start at 70, 78, 86, 94 and 102 and subtract 1 degree per count, while
						' slots 100 and up start at 110, 102, 94, 86 and 78 and add. Slot 0 goes
						' from 70 to 70 − 297 = −227 degrees by count 300.
						ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) + 1
						'星形 70度
						If j >= 0 And j <= 19 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 70 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 78度
						If j >= 20 And j <= 39 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 78 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 86度
						If j >= 40 And j <= 59 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 86 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 94度
						If j >= 60 And j <= 79 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 94 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 102度
						If j >= 80 And j <= 99 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 102 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 110度
						If j >= 100 And j <= 119 Then
							' Here the turn sign flips to adding. Each band from 100 on starts at
							' the mirror about 90 degrees of the band 100 slots lower (110 against
							' 70) and stays mirrored, e.g. 110 + 297 = 407 against −227.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 110 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 102度
						If j >= 120 And j <= 139 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 102 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 94度
						If j >= 140 And j <= 159 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 94 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 86度
						If j >= 160 And j <= 179 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 86 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 78度
						If j >= 180 And j <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
							' Slots 180 up to MAX start at 78, mirroring the 102 of slots 80 to
							' 99.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 78 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
					End If
					
					
					'背景No=4 黄色EastのBG/Vraji 後半
					If m_Back_No = 4 And i = 36 Then
						' Background 4 group 36 does not turn. On every count from 1 to 300 the
						' heading is set to a fixed angle per 20-slot band, so bullets in this
						' group fly straight, and any change made to dr elsewhere is overwritten
						' on the next call. The counter still wraps at 301, but on that call dr
						' just keeps its fixed value.
						ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) + 1
						'星形 90度
						If j >= 0 And j <= 19 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 90 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 82度
						If j >= 20 And j <= 39 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 82 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 98度
						If j >= 40 And j <= 59 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 98 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 106度
						If j >= 60 And j <= 79 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 106 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 106度
						If j >= 80 And j <= 99 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 106 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 90度
						If j >= 100 And j <= 119 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 90 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 82度
						If j >= 120 And j <= 139 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 82 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 98度
						If j >= 140 And j <= 159 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 98 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 74度
						If j >= 160 And j <= 179 Then
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 74 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
						'星形 106度
						If j >= 180 And j <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
							' Slots from 180 to MAX share the 106-degree heading already used by
							' slots 60 to 99.
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 106 * RAD
							If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
						End If
					End If
					
					
					
					
					
					
					'移動
					ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) = ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) + ch_Teki1_1_CLR_V10_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j))
					' Groups that match none of the steering cases keep whatever heading they were
					' given, so they move in a straight line. x and y use separate speeds, so with
					' dx = 4, dy = 2 and a 45-degree heading the step is about (2.83, 1.41), not
					' along 45 degrees. A positive sine increases y, toward the FieldHeight edge.
					ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) = ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) + ch_Teki1_1_CLR_V10_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j))
					
					'初期化
					If ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) <= -60 + WG Or ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) >= FieldWidth + WG + 60 Or ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) >= FieldHeight + 60 Then
						' A bullet is retired once it is 60 px beyond any edge of the field, where
						' the left edge is WG, the right edge is FieldWidth + WG and the bottom is FieldHeight.
						' It is parked far to the right at x = FieldWidth + 2550 with zero speed and
						' flag 0, so this routine no longer moves it.
						ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) = FieldWidth + 2550
						' This puts the parked bullet at the vertical middle. For example, FieldHeight =
						' 480 gives (480 - 10) / 2 = 235.
						ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) = (FieldHeight - (10)) / 2
						ch_Teki1_1_CLR_V10_Val0_0_0_dx(i, j) = 0
						ch_Teki1_1_CLR_V10_Val0_0_0_dy(i, j) = 0
						' Only the flag, position and speeds are reset here; drt and dr keep their
						' last values. Code that reuses this slot in a steered group must set them
						' itself, or the bullet picks up the old turn schedule mid-cycle.
						ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 0
					End If
					
					'自機衝突判定
					If ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) > 0 Then
						' The park step does not leave this block, so a just-parked bullet, at x =
						' FieldWidth + 2550 and thus above 0, is still tested in the same call.
						' The test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is 0, and
						' is skipped only when both conditions fail.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The hit box is a point-in-rectangle test on the bullet's stored
							' position, inclusive on every side: x from Px + 20 to Px + 50 (30 px)
							' and y from Py + 30 to Py + 70 (40 px). With Px = 100 and Py = 200, a
							' bullet at (120, 230) hits and one at (119, 230) misses.
							If ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
									' The flag is only ever set to 1 here, so several bullets
									' hitting on one call give the same result. The bullet stays
									' active and keeps moving, so it can set the flag again on
									' later calls while it overlaps the box.
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
					
				End If
				
				
			Next 
		Next 
		
	End Sub
	
	'-----------------------------------------------------------------------------------
	
End Class
