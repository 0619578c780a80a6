' Fires and moves a ring-shaped bullet pattern: each of 65 Kazu0 sources owns 108 slots, split
' into six rings of 18. Each call to SetTeki1_1_V18_108_En_L_Val0_0_0 advances the source's
' counter, and at counts 10, 15, 30, 35, 50 and 55 it releases one ring through
' PutTeki1_1_V18_108_En_L_Val0_0_0. Put places each slot near the source's Px/Py, using offsets
' chosen by m_Back_No and Kazu0, and aims the ring at the player.
' MoveTeki1_1_V18_108_En_L_Val0_0_0 advances every active slot, parks any that leave the field,
' and sets ch_Jiki1_1_BonBon when one overlaps the player box. InitTeki1_1_V18_108_En_L_Val0_0_0
' must run first so that every slot starts parked and inactive.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Parks every slot, 65 Kazu0 values by 108 bullets each, as inactive at FieldWidth + 2550 in X and
	''' (FieldHeight - 10) / 2 in Y, and clears every per-bullet field and counter. The arrays must already
	''' be sized to at least (64, 107) and (64).
	''' </summary>
	Public Sub InitTeki1_1_V18_108_En_L_Val0_0_0()
		For lopi = 0 To 64
			For lopj = 0 To 107
				' Move uses the same parking values when a bullet leaves the field, so a parked
				' slot looks the same whichever path parked it.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) = (FieldWidth) + 2550
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) = (FieldHeight - 10) / 2
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(lopi, lopj) = 0
				ch_Teki1_1_V18_108_En_L_Val0_0_0_active(lopi, lopj) = 0
			Next
			' The counter is reset per source here, so the first ring after Init waits for the
			' tenth Set call.
			ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(lopi) = 0
		Next
	End Sub
	Public Sub PutTeki1_1_V18_108_En_L_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Only an inactive slot is filled. A bullet still flying from the previous 200-count cycle
		' keeps its path and is not re-aimed, so a ring can come out with gaps.
		If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			'敵1のデータ　敵_変数名の順
			'◆[X座標]
			If m_Back_No = 1 Then
				' X is the source's ch_Teki1_1_Px minus a fixed offset and weighted Rt1_2..Rt1_5
				' terms, chosen by stage and source range. If no case matches, X and Y keep their
				' prior values, which after Init or parking are the parked position. Set calls Put
				' only for the matching ranges.
				If Kazu0 >= 35 And Kazu0 <= 37 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0)
				End If
				If Kazu0 >= 38 And Kazu0 <= 41 Then
					' The constant part sums to -55 - 70 - 31 - 20 + 50 = -126, so Px = 400 with
					' every Rt term at 0 gives X = 274.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) - 31 - 20 + 50
				End If
				' VB And binds tighter than Or, so this reads as 42..44 or 45..47, which together
				' cover 42..47.
				If Kazu0 >= 42 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 47 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 - 38 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 1.6 * ch_Teki1_1_Rt1_5(Kazu0)
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 0.9 * ch_Teki1_1_Rt1_3(Kazu0)
				End If
			End If
			If m_Back_No = 2 Then
				If Kazu0 >= 11 And Kazu0 <= 13 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 35 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0)
				End If
				If Kazu0 >= 30 And Kazu0 <= 33 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0)
				End If
				If Kazu0 >= 39 And Kazu0 <= 43 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) - 4.1 * ch_Teki1_1_Rt1_4(Kazu0) - 3.4 * ch_Teki1_1_Rt1_4(Kazu0)
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 5.6 * ch_Teki1_1_Rt1_4(Kazu0) - 3.9 * ch_Teki1_1_Rt1_5(Kazu0)
				End If
			End If
			If m_Back_No = 3 Then
				If Kazu0 >= 20 And Kazu0 <= 23 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0) - 84
				End If
				If Kazu0 >= 44 And Kazu0 <= 46 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 5.3 * ch_Teki1_1_Rt1_4(Kazu0)
				End If
				If Kazu0 = 53 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 32 - 47 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 1.2 * ch_Teki1_1_Rt1_3(Kazu0)
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 73 - 88 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0)
				End If
			End If
			If m_Back_No = 4 Then
				If Kazu0 >= 24 And Kazu0 <= 28 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 9 * ch_Teki1_1_Rt1_3(Kazu0) - 74 - 9
				End If
				If Kazu0 >= 29 And Kazu0 <= 34 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 - 44 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) - 6.8 * ch_Teki1_1_Rt1_3(Kazu0)
				End If
				If Kazu0 = 35 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0)
				End If
				If Kazu0 = 36 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) - 3.4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) - 0.3 * ch_Teki1_1_Rt1_5(Kazu0)
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0)
				End If
			End If
			'◆[Y座標]
			If m_Back_No = 1 Then
				' Y depends only on Py here. The constants -5 - 0 + 21 - 13 + 11 - 34 - 0 + 30 sum
				' to +10, so Py = 200 gives Y = 210.
				If Kazu0 >= 35 And Kazu0 <= 37 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 0 + 21 - 13 + 11 - 34 - 0 + 30
				End If
				If Kazu0 >= 38 And Kazu0 <= 41 Then
					' The constants sum to -60 here; in the next case they sum to -298.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 0 + 21 - 13 + 11 - 34 - 31 - 9
				End If
				If Kazu0 >= 42 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 47 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 0 + 21 - 13 + 11 - 34 - 278
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 - 63
				End If
			End If
			If m_Back_No = 2 Then
				If Kazu0 >= 11 And Kazu0 <= 13 Then
					' This is the only Y case that also uses an Rt term: Rt1_3 weighted by -4, on
					' top of a constant part of -84.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 - 97 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
				End If
				If Kazu0 >= 30 And Kazu0 <= 33 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 29
				End If
				If Kazu0 >= 39 And Kazu0 <= 43 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58
				End If
			End If
			If m_Back_No = 3 Then
				If Kazu0 >= 20 And Kazu0 <= 23 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 77
				End If
				If Kazu0 >= 44 And Kazu0 <= 46 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 26 + 142
				End If
				If Kazu0 = 53 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 - 196
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 - 108
				End If
			End If
			If m_Back_No = 4 Then
				If Kazu0 >= 24 And Kazu0 <= 28 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 - 108
				End If
				If Kazu0 >= 29 And Kazu0 <= 34 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 105
				End If
				If Kazu0 = 35 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 31
				End If
				If Kazu0 = 36 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 - 93
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85
				End If
			End If
			'◆[移動距離]　X成分　Y成分
			'◆[移動角度-ラジアン]　８８８８８８８方向
			If Kazu1 >= 0 And Kazu1 <= 107 Then
				' Move multiplies these by the cosine and sine of the same angle dr, so every
				' bullet covers 16 units per step along dr.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(Kazu0, Kazu1) = 16
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(Kazu0, Kazu1) = 16
			End If
			If Kazu1 >= 0 And Kazu1 <= 17 Then
				' Atan2 of the bullet centre (x + 5, y + 5) minus the player point (Px + 30, Py +
				' 30) points from the player to the bullet, and adding PI turns it toward the
				' player. The first slot of each group of 18 is aimed at the player, and each
				' later slot turns 20 degrees further, so 18 slots span 360 degrees. For example,
				' Kazu1 = 3 adds 60 degrees (1.047 rad). X and Y must be set above before this
				' line runs.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
			End If
			If Kazu1 >= 18 And Kazu1 <= 35 Then
				' This is the same ring offset by 18: Kazu1 = 20 turns 40 degrees from the aimed
				' line.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
			End If
			If Kazu1 >= 36 And Kazu1 <= 53 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
			End If
			If Kazu1 >= 54 And Kazu1 <= 71 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
			End If
			If Kazu1 >= 72 And Kazu1 <= 89 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
			End If
			' Each ring aims at the player's position at the moment it is placed, so later rings
			' follow a moving player.
			If Kazu1 >= 90 And Kazu1 <= 107 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
			End If
			'◆[何番目の動作図柄か入れる]
			ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(Kazu0, Kazu1) = 0
			'◆[何mSおきに動作図柄を変えるかを入れる]
			ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			'◆[敵消滅する敵か]　0 = 敵が消滅しない　1 = 敵が消滅する
			ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(Kazu0, Kazu1) = 1
			'◆[自機の弾を受けたら壊れる敵]
			ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			' Every per-bullet field is rewritten here, so a reused slot keeps nothing from its
			' last flight. Active is set last, and Move picks the slot up on its next pass.
			ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			'◆[アクティブか非アクティブか][0 = 非アクティブ　1 = アクティブ]
			ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' Advances the source's counter by one per call, but only for the stage and source pairs Put
	''' has placement cases for; the ranges 35..47 and 24..36 merge Put's separate ranges. Rings
	''' fire as three pairs five calls apart (10/15, 30/35, 50/55), with 15 calls between pairs,
	''' then pause until the count wraps at 200.
	''' </summary>
	Public Sub SetTeki1_1_V18_108_En_L_Val0_0_0(ByVal Kazu0 As Integer)
		' For any other stage and source pair nothing happens, the counter included, so those
		' slots stay parked.
		If ((m_Back_No = 1 And ((Kazu0 >= 35 And Kazu0 <= 47) Or Kazu0 = 56)) Or (m_Back_No = 2 And ((Kazu0 >= 11 And Kazu0 <= 13) Or (Kazu0 >= 30 And Kazu0 <= 33) Or (Kazu0 >= 39 And Kazu0 <= 43) Or Kazu0 = 56)) Or (m_Back_No = 3 And ((Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 44 And Kazu0 <= 46) Or Kazu0 = 53 Or Kazu0 = 56)) Or (m_Back_No = 4 And ((Kazu0 >= 24 And Kazu0 <= 36) Or Kazu0 = 56))) Then
			ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) += 1
			' Each ring is placed at one exact count, so it fires at most once per cycle; Put
			' skips any slot that is still active.
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 10 Then
				For lopj = 0 To 17
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, lopj)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 15 Then
				For lopj = 18 To 35
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, lopj)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 30 Then
				For lopj = 36 To 53
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, lopj)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 35 Then
				For lopj = 54 To 71
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, lopj)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 50 Then
				For lopj = 72 To 89
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, lopj)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 55 Then
				For lopj = 90 To 107
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, lopj)
				Next
			End If
			' Both branches reset at 200 in the same way. Because the reset comes after the
			' increment, each cycle spans 200 calls, counts 1 through 200.
			If Kazu0 = 54 Or Kazu0 = 55 Then
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) >= 200 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 0
				End If
			Else
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) >= 200 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
	End Sub
	''' <summary>
	''' Steps every active slot of every source once per call. Inactive slots are skipped, so parked
	''' bullets never move or hit.
	''' </summary>
	Public Sub MoveTeki1_1_V18_108_En_L_Val0_0_0()
		For lopi = 0 To 64
			For lopj = 0 To 107
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(lopi, lopj) = 1 Then
					' Nothing here changes dr, so each bullet flies in a straight line at the
					' angle Put gave it.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) += ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(lopi, lopj) * Math.Cos(ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(lopi, lopj))
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) += ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(lopi, lopj) * Math.Sin(ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(lopi, lopj))
					' The bounds lie 60 beyond each edge: X from -60 + WG to FieldWidth + 60 + WG, and Y
					' from -60 to FieldHeight + 60. A bullet outside them is parked as in Init and made
					' inactive, and its slot can be refilled by the next wave.
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) <= -60 + WG Or ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) >= (FieldWidth) + 60 + WG Or ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) <= -60 Or ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) >= FieldHeight + 60 Then
						ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) = (FieldWidth) + 2550
						ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) = (FieldHeight - 10) / 2
						ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(lopi, lopj) = 0
						ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(lopi, lopj) = 0
						ch_Teki1_1_V18_108_En_L_Val0_0_0_active(lopi, lopj) = 0
					End If
					' The hit test uses the position after this step's move and bounds check, and
					' only for bullets with X above 0.
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) > 0 Then
						' With Or, the test runs when the player is active or not yet hit; it is
						' skipped only for an inactive player whose BonBon is already 1.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The bullet centre (x + 5, y + 5) must lie in the box Px + 20..Px +
							' 50 by Py + 30..Py + 70, edges included. For example, with Px = 100
							' and Py = 300 a hit needs a centre with X in 120..150 and Y in
							' 330..370.
							If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val0_0_0_x(lopi, lopj) + 5 <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val0_0_0_y(lopi, lopj) + 5 <= ch_Jiki1_1_Py + 70 Then
									' Only the player's flag changes; the bullet stays active and
									' keeps flying after a hit.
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
