' Per-frame helpers on Form1 for stage 5 enemy drawing, burst particles and homing pickup items,
' all kept in shared arrays indexed first by enemy slot ii (0 to 64) and then by a sub-slot jj.
' Each effect follows an Init, Move, Display pattern: Init parks every slot inactive, Move spawns
' slots from an enemy's ch_Teki1_1_BonBon_Cnt value and advances them, and Display draws only
' active slots onto the caller's CanvasWork bitmap. Particles spawn while that counter is 1 to 22,
' and items spawn only when it equals 18. Running Move before Display lets a slot spawned this
' frame be drawn in the same frame. Picking up an item changes the score, the item count and the
' player speed bonus.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs only on stage 5 (m_Back_No = 5); the loop covers 0 to 56, but only slots 53 to 56 have
	''' branches, so active slots below 53 do nothing here. A negative ch_Teki1_1_BonBon value
	''' matches neither branch, so that enemy is neither updated nor drawn.
	''' </summary>
	Public Sub DisplayTeki_0_56_St5(ByVal CanvasWork As Bitmap)

		If m_Back_No = 5 Then
			For ii = 0 To 56
				If ch_Teki1_1_Active(ii) = 1 Then
					' While BonBon is 0, each of the four slots calls both Kaihei helpers before
					' drawing, and slot 54 also calls Enkei1_1_KakuDo2.
					If ch_Teki1_1_BonBon(ii) = 0 Then
						If ii = 53 Then
							Teki1_1_Kaihei2_8(ii)
							Teki1_1_Kaihei9_10(ii)
							Display_Ptn_Teki_56_No1(CanvasWork, ii)
						End If

						If ii = 54 Then
							Teki1_1_Kaihei2_8(ii)
							Teki1_1_Kaihei9_10(ii)
							Enkei1_1_KakuDo2(ii)
							Display_Ptn_Teki_56_No2(CanvasWork, ii)
						End If

						If ii = 55 Then
							Teki1_1_Kaihei2_8(ii)
							Teki1_1_Kaihei9_10(ii)
							Display_Ptn_Teki_56_No3(CanvasWork, ii)
						End If

						If ii = 56 Then
							Teki1_1_Kaihei2_8(ii)
							Teki1_1_Kaihei9_10(ii)
							Display_Ptn_Teki_56_No4(CanvasWork, ii)
						End If

					End If

					' Once BonBon is above 0, only Teki1_1_Kaihei2_8 runs before the draw;
					' Teki1_1_Kaihei9_10 and Enkei1_1_KakuDo2 are skipped for the rest of that
					' state.
					If ch_Teki1_1_BonBon(ii) > 0 Then
						If ii = 53 Then
							Teki1_1_Kaihei2_8(ii)
							Display_Ptn_Teki_56_No1(CanvasWork, ii)
						End If

						If ii = 54 Then
							Teki1_1_Kaihei2_8(ii)
							Display_Ptn_Teki_56_No2(CanvasWork, ii)
						End If

						If ii = 55 Then
							Teki1_1_Kaihei2_8(ii)
							Display_Ptn_Teki_56_No3(CanvasWork, ii)
						End If

						If ii = 56 Then
							Teki1_1_Kaihei2_8(ii)
							Display_Ptn_Teki_56_No4(CanvasWork, ii)
						End If

					End If


				End If

			Next ii

		End If

	End Sub


	''' <summary>
	''' Resets the 65 by 65 particle grid, 65 particles for each enemy slot, to the parked point
	''' (-2550, -3550) with zero velocity and inactive, and clears each enemy's particle count.
	''' </summary>
	Public Sub InitTeki1_1_Bakuhatuen1_1_0()

		For ii = 0 To 64
			For jj = 0 To 64

				ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) = -2550
				ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) = -3550
				ch_Teki1_1_Bakuhatuen1_1_0_dx(ii, jj) = 0
				ch_Teki1_1_Bakuhatuen1_1_0_dy(ii, jj) = 0
				ch_Teki1_1_Bakuhatuen1_1_0_bonbon(ii, jj) = 0
				ch_Teki1_1_Bakuhatuen1_1_0_active(ii, jj) = 0

			Next
			ch_Teki1_1_Bakuhatuen1_1_0_cnt(ii) = 0
		Next


	End Sub

	''' <summary>
	''' The spawn test runs for every particle slot on every call, so any slot that goes inactive
	''' while the enemy's BonBon_Cnt is still 1 to 22 is refilled at once; outside that window,
	''' active particles only drift until the bounds check retires them.
	''' </summary>
	Public Sub MoveTeki1_1_Bakuhatuen1_1_0()

		For ii = 0 To 64
			For jj = 0 To 64

				If (ch_Teki1_1_BonBon_Cnt(ii) >= 1 And ch_Teki1_1_BonBon_Cnt(ii) <= 22) Then

					If ch_Teki1_1_Bakuhatuen1_1_0_active(ii, jj) = 0 And ch_Teki1_1_Active(ii) = 1 Then

						' Particles start 15 pixels right of and below the enemy's Px, Py.
						ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) = ch_Teki1_1_Px(ii) + 15
						ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) = ch_Teki1_1_Py(ii) + 15

						' dx is the difference of two random draws plus 1, spreading particles
						' left and right; dy subtracts a draw with bound 64 and adds one with
						' bound 12, so it leans negative, toward the top of the field.
						ch_Teki1_1_Bakuhatuen1_1_0_dx(ii, jj) = Rnd.Next(24) - Rnd.Next(24) + 1
						ch_Teki1_1_Bakuhatuen1_1_0_dy(ii, jj) = 0 - Rnd.Next(64) + Rnd.Next(12) - 1

						ch_Teki1_1_Bakuhatuen1_1_0_bonbon(ii, jj) = 0
						ch_Teki1_1_Bakuhatuen1_1_0_active(ii, jj) = 1

					End If

				End If

				If ch_Teki1_1_Bakuhatuen1_1_0_active(ii, jj) = 1 Then

					ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) += ch_Teki1_1_Bakuhatuen1_1_0_dx(ii, jj)
					ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) += ch_Teki1_1_Bakuhatuen1_1_0_dy(ii, jj)

					' The move above has already used this tick's velocity, so a zero component is
					' replaced only from the next tick; without it, a particle with zero dx and dy
					' would stay inside the field and never be retired by the bounds check.
					If ch_Teki1_1_Bakuhatuen1_1_0_dx(ii, jj) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dx(ii, jj) = 20
					If ch_Teki1_1_Bakuhatuen1_1_0_dy(ii, jj) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dy(ii, jj) = -20

					' x limits are shifted by WG while y limits are not, and the margin is 100 on
					' every side; a particle out of range is parked and freed for respawn.
					If ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) <= -100 + WG _
						Or ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) >= FieldWidth + 100 + WG _
						Or ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) >= FieldHeight + 100 Then

						ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) = -2550
						ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) = -3550
						ch_Teki1_1_Bakuhatuen1_1_0_active(ii, jj) = 0

					End If

				End If

			Next
		Next


	End Sub

	''' <summary>
	''' One Graphics object wraps the canvas for the whole call and is released by Using. The jj
	''' range picks the sprite cell and size: 0 to 15 draw at 20 px, 16 to 31 at 40 px, 32 to 47 at
	''' 60 px, and 48 to 64 at 80 px, each scaled from an 80 by 80 source cell.
	''' </summary>
	Public Sub DisplayTeki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)

		Using gBak As Graphics = Graphics.FromImage(CanvasWork)
		For ii = 0 To 64
			For jj = 0 To 64
				If ch_Teki1_1_Bakuhatuen1_1_0_active(ii, jj) = 1 Then

					' Only enemy slots 0 to 56 are drawn; particles of slots 57 to 64 still move
					' but are never shown here.
					If ii >= 0 And ii <= 56 Then
						' For BonBon_Cnt 1 to 11 each particle is drawn at full size, centered on
						' its position by subtracting half the size.
						If ch_Teki1_1_BonBon_Cnt(ii) >= 1 And ch_Teki1_1_BonBon_Cnt(ii) <= 11 Then
							If jj >= 0 And jj <= 15 Then
								gBak.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 10, ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel) '白(輝)
							End If
							If jj >= 16 And jj <= 31 Then
								gBak.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 20, ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 20), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel) '灰
							End If
							If jj >= 32 And jj <= 47 Then
								gBak.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 30, ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 30), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel) '赤
							End If
							If jj >= 48 And jj <= 55 Then
								gBak.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel) '白(輝)
							End If
							If jj >= 56 And jj <= 64 Then
								gBak.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel) '緑
							End If

						End If


						' From BonBon_Cnt 12 to 22 each band shrinks while staying centered: with
						' k = BonBon_Cnt - 12, the offset grows by half of what the size loses.
						' For example, at BonBon_Cnt 17 (k = 5) the 20 px band draws 10 px at x -
						' 5, the 40 px band draws 20 px at x - 10, and at 22 (k = 10) every band
						' reaches size 0.
						If ch_Teki1_1_BonBon_Cnt(ii) >= 12 And ch_Teki1_1_BonBon_Cnt(ii) <= 22 Then
							If jj >= 0 And jj <= 15 Then
								gBak.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 10 + (ch_Teki1_1_BonBon_Cnt(ii) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 10 + (ch_Teki1_1_BonBon_Cnt(ii) - 12)), New Size(20 - (2 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), 20 - (2 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)))), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel) '白(輝)
							End If
							If jj >= 16 And jj <= 31 Then
								gBak.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 20 + (2 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 20 + (2 * (ch_Teki1_1_BonBon_Cnt(ii) - 12))), New Size(40 - (4 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), 40 - (4 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)))), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel) '灰
							End If
							If jj >= 32 And jj <= 47 Then
								gBak.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 30 + (3 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 30 + (3 * (ch_Teki1_1_BonBon_Cnt(ii) - 12))), New Size(60 - (6 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), 60 - (6 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)))), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel) '赤
							End If
							If jj >= 48 And jj <= 55 Then
								gBak.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(ii) - 12))), New Size(80 - (8 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), 80 - (8 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)))), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel) '白(輝)
							End If
							If jj >= 56 And jj <= 64 Then
								gBak.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(ii, jj) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(ii, jj) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(ii) - 12))), New Size(80 - (8 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)), 80 - (8 * (ch_Teki1_1_BonBon_Cnt(ii) - 12)))), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel) '緑
							End If

						End If

					End If

				End If
			Next
		Next
		End Using


	End Sub

	''' <summary>
	''' Parks all 65 by 9 item slots, up to nine items per enemy slot, at (Er5550, 5550) with every
	''' counter and flag cleared, and resets the shared player speed bonus to 0.
	''' </summary>
	Public Sub InitItem1_1()

		For ii = 0 To 64
			For jj = 0 To 8

				ch_Item1_1_x(ii, jj) = Er5550
				ch_Item1_1_y(ii, jj) = 5550
				ch_Item1_1_dx(ii, jj) = 0
				ch_Item1_1_dy(ii, jj) = 0
				ch_Item1_1_cnt1_1(ii, jj) = 0
				ch_Item1_1_cn1_1(ii, jj) = 0
				ch_Item1_1_drt1_1(ii, jj) = 0
				ch_Item1_1_dr1_1(ii, jj) = 0
				ch_Item1_1_acnt(ii, jj) = 0
				ch_Item1_1_acn(ii, jj) = 0
				ch_Item1_1_Active(ii, jj) = 0
				ch_Item1_1_Active2(ii, jj) = 0

			Next
		Next
		ch_Item1_1_Jiki1_1_Speed = 0

	End Sub

	''' <summary>
	''' Items exist only while m_Itemu_On is 1. The number of items spawned per enemy depends on the
	''' stage: 1 on stage 1 (jj 0), 7 on stage 2 (jj 0 to 6) and 9 on stages 3 to 8 (jj 0 to 8).
	''' </summary>
	Public Sub MoveItem1_1()

		For ii = 0 To 64
			For jj = 0 To 8

				If m_Itemu_On = 1 Then

					If m_Back_No = 1 Then
						If jj = 0 Then
							' A slot spawns only when it is free and the enemy's BonBon_Cnt is
							' exactly 18, starting at the enemy's Px + 15, Py + 15.
							If ch_Item1_1_Active(ii, jj) = 0 And ch_Teki1_1_BonBon_Cnt(ii) = 18 Then

								ch_Item1_1_x(ii, jj) = ch_Teki1_1_Px(ii) + 15
								ch_Item1_1_y(ii, jj) = ch_Teki1_1_Py(ii) + 15
								ch_Item1_1_dx(ii, jj) = 0
								ch_Item1_1_dy(ii, jj) = 0
								ch_Item1_1_cnt1_1(ii, jj) = 0
								ch_Item1_1_cn1_1(ii, jj) = 0
								ch_Item1_1_drt1_1(ii, jj) = 0
								ch_Item1_1_dr1_1(ii, jj) = PI / 2
								ch_Item1_1_acnt(ii, jj) = 0
								ch_Item1_1_acn(ii, jj) = 0
								ch_Item1_1_Active2(ii, jj) = 0
								ch_Item1_1_Active(ii, jj) = 1

							End If

						End If

					End If

					If m_Back_No = 2 Then
						If jj >= 0 And jj <= 6 Then
							If ch_Item1_1_Active(ii, jj) = 0 And ch_Teki1_1_BonBon_Cnt(ii) = 18 Then

								ch_Item1_1_x(ii, jj) = ch_Teki1_1_Px(ii) + 15
								ch_Item1_1_y(ii, jj) = ch_Teki1_1_Py(ii) + 15
								ch_Item1_1_dx(ii, jj) = 0
								ch_Item1_1_dy(ii, jj) = 0
								ch_Item1_1_cnt1_1(ii, jj) = 0
								ch_Item1_1_cn1_1(ii, jj) = 0
								ch_Item1_1_drt1_1(ii, jj) = 0
								ch_Item1_1_dr1_1(ii, jj) = PI / 2
								ch_Item1_1_acnt(ii, jj) = 0
								ch_Item1_1_acn(ii, jj) = 0
								ch_Item1_1_Active2(ii, jj) = 0
								ch_Item1_1_Active(ii, jj) = 1

							End If

						End If

					End If

					If m_Back_No >= 3 And m_Back_No <= 8 Then
						If jj >= 0 And jj <= 8 Then
							If ch_Item1_1_Active(ii, jj) = 0 And ch_Teki1_1_BonBon_Cnt(ii) = 18 Then

								ch_Item1_1_x(ii, jj) = ch_Teki1_1_Px(ii) + 15
								ch_Item1_1_y(ii, jj) = ch_Teki1_1_Py(ii) + 15
								ch_Item1_1_dx(ii, jj) = 0
								ch_Item1_1_dy(ii, jj) = 0
								ch_Item1_1_cnt1_1(ii, jj) = 0
								ch_Item1_1_cn1_1(ii, jj) = 0
								ch_Item1_1_drt1_1(ii, jj) = 0
								ch_Item1_1_dr1_1(ii, jj) = PI / 2
								ch_Item1_1_acnt(ii, jj) = 0
								ch_Item1_1_acn(ii, jj) = 0
								ch_Item1_1_Active2(ii, jj) = 0
								ch_Item1_1_Active(ii, jj) = 1

							End If

						End If

					End If

				End If

				If ch_Item1_1_Active(ii, jj) = 1 Then

					' drt counts 1 to 120 and then wraps. Ticks 1 to 15 move at speed 8 on a
					' fanned heading, and ticks 16 to 120 move at 8 + m_Back_No straight at the
					' player.
					ch_Item1_1_drt1_1(ii, jj) += 1
					If ch_Item1_1_drt1_1(ii, jj) >= 1 And ch_Item1_1_drt1_1(ii, jj) <= 15 Then
						ch_Item1_1_dx(ii, jj) = 8
						ch_Item1_1_dy(ii, jj) = 8

						If m_Back_No = 1 Then
							' PI + Atan2(item - player center) aims from the item toward the
							' player's center at (Px + 25, Py + 30). The fan adds 20 degrees per
							' jj, less 60 degrees on stage 2 and less 80 degrees on stages 3 to 8,
							' so stage 2 spans -60 to +60 degrees, with jj 3 aimed straight at the
							' player.
							If jj = 0 Then ch_Item1_1_dr1_1(ii, jj) = (((20 * jj) * PI / 180) + PI) + Atan2(ch_Item1_1_y(ii, jj) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ii, jj) - (ch_Jiki1_1_Px + 25))
						End If

						If m_Back_No = 2 Then
							If jj >= 0 And jj <= 6 Then ch_Item1_1_dr1_1(ii, jj) = (((20 * jj) * PI / 180) - (PI / 3)) + PI + Atan2(ch_Item1_1_y(ii, jj) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ii, jj) - (ch_Jiki1_1_Px + 25))
						End If

						If m_Back_No >= 3 And m_Back_No <= 8 Then
							If jj >= 0 And jj <= 8 Then ch_Item1_1_dr1_1(ii, jj) = (((20 * jj) * PI / 180) - (4 * PI / 9)) + PI + Atan2(ch_Item1_1_y(ii, jj) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ii, jj) - (ch_Jiki1_1_Px + 25))
						End If


					End If
					If ch_Item1_1_drt1_1(ii, jj) >= 16 And ch_Item1_1_drt1_1(ii, jj) <= 120 Then
						ch_Item1_1_dx(ii, jj) = 8 + m_Back_No
						ch_Item1_1_dy(ii, jj) = 8 + m_Back_No
						ch_Item1_1_dr1_1(ii, jj) = PI + Atan2(ch_Item1_1_y(ii, jj) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ii, jj) - (ch_Jiki1_1_Px + 25))

					End If

					' Setting drt to 0 makes the next tick count 1 again, so the fanned phase
					' repeats every 120 ticks. On this tick the heading from the previous tick is
					' still used for the move below.
					If ch_Item1_1_drt1_1(ii, jj) >= 121 Then
						ch_Item1_1_drt1_1(ii, jj) = 0
					End If
					' dx and dy always hold the same speed, so the step is speed times cos and sin
					' of the heading.
					ch_Item1_1_x(ii, jj) += ch_Item1_1_dx(ii, jj) * Cos(ch_Item1_1_dr1_1(ii, jj))
					ch_Item1_1_y(ii, jj) += ch_Item1_1_dy(ii, jj) * Sin(ch_Item1_1_dr1_1(ii, jj))

				End If


				' After pickup, cnt runs to 20: cn rises by 2 for ticks 1 to 10 (reaching 20) and
				' falls by 4 for ticks 11 to 20 (ending at -20). At 20 the item is parked and
				' Active2 becomes 2, so this block runs only once per pickup.
				If ch_Item1_1_Active2(ii, jj) = 1 Then

					ch_Item1_1_dx(ii, jj) = 0 : ch_Item1_1_dy(ii, jj) = 0

					If ch_Item1_1_cnt1_1(ii, jj) >= 0 And ch_Item1_1_cnt1_1(ii, jj) <= 20 Then ch_Item1_1_cnt1_1(ii, jj) += 1

					If ch_Item1_1_cnt1_1(ii, jj) >= 1 And ch_Item1_1_cnt1_1(ii, jj) <= 10 Then ch_Item1_1_cn1_1(ii, jj) += 2

					If ch_Item1_1_cnt1_1(ii, jj) >= 11 And ch_Item1_1_cnt1_1(ii, jj) <= 20 Then ch_Item1_1_cn1_1(ii, jj) -= 4

					If ch_Item1_1_cnt1_1(ii, jj) >= 20 Then
						ch_Item1_1_cnt1_1(ii, jj) = 21
						ch_Item1_1_x(ii, jj) = Er5550
						ch_Item1_1_y(ii, jj) = 5550
						ch_Item1_1_Active2(ii, jj) = 2

						' The pickup score is 24 + m_Jiki_No, so player 1 gains 25, player 2 gains
						' 26 and player 3 gains 27.
						If m_Jiki_No = 1 Then m_Score_p1 += (24 + m_Jiki_No)
						If m_Jiki_No = 2 Then m_Score_p2 += (24 + m_Jiki_No)
						If m_Jiki_No = 3 Then m_Score_p3 += (24 + m_Jiki_No)

						' With speed-up off, each pickup resets the bonus to 0. With it on,
						' pickups between game time 1000 and 6000 from enemy slots 0 to 55 add 1,
						' capped at 6.
						If m_SpeedUp_On = 0 Then ch_Item1_1_Jiki1_1_Speed = 0

						If m_SpeedUp_On = 1 Then
							If m_GameTime >= 1000 And m_GameTime <= 6000 Then
								If ii >= 0 And ii <= 55 Then

									ch_Item1_1_Jiki1_1_Speed += 1
									If ch_Item1_1_Jiki1_1_Speed >= 6 Then ch_Item1_1_Jiki1_1_Speed = 6

								End If
							End If
						End If

						m_Itemusuu += 1

					End If

				End If

				' The pickup box is the player's 50 by 60 rectangle from Px, Py, the same area
				' whose center the homing heading aims at.
				If ch_Item1_1_x(ii, jj) >= ch_Jiki1_1_Px And ch_Item1_1_x(ii, jj) <= ch_Jiki1_1_Px + 50 _
					And ch_Item1_1_y(ii, jj) >= ch_Jiki1_1_Py And ch_Item1_1_y(ii, jj) <= ch_Jiki1_1_Py + 60 Then

					ch_Item1_1_Active2(ii, jj) = 1

				End If

				' The parked position (-5550, 5550) also trips this check, which is what clears
				' Active after a pickup, provided FieldHeight is below 5450.
				If ch_Item1_1_x(ii, jj) <= -100 + WG Or ch_Item1_1_x(ii, jj) >= FieldWidth + 100 + WG _
					Or ch_Item1_1_y(ii, jj) <= -100 Or ch_Item1_1_y(ii, jj) >= FieldHeight + 100 Then

					' This clears Active, while Active2 is left as it is until the next spawn sets
					' it back to 0.
					ch_Item1_1_x(ii, jj) = Er5550
					ch_Item1_1_y(ii, jj) = 5550
					ch_Item1_1_dx(ii, jj) = 0
					ch_Item1_1_dy(ii, jj) = 0
					ch_Item1_1_cnt1_1(ii, jj) = 0
					ch_Item1_1_cn1_1(ii, jj) = 0
					ch_Item1_1_acnt(ii, jj) = 0
					ch_Item1_1_Active(ii, jj) = 0

				End If

			Next
		Next

	End Sub

	''' <summary>
	''' Items are drawn only while m_Itemu_On is 1 and m_GameTime is at least 201, for slots that
	''' are still homing (Active) or in the pickup phase (Active2 = 1).
	''' </summary>
	Public Sub DrawItem1_1(ByVal CanvasWork As Bitmap)

		If m_Itemu_On = 1 Then
			If m_GameTime >= 201 Then
				For ii = 0 To 64
					For jj = 0 To 8
						If ch_Item1_1_Active(ii, jj) = 1 Or ch_Item1_1_Active2(ii, jj) = 1 Then

							' acnt cycles 1 to 10 and resets at 11: acn gains 2 per call for five
							' calls and then loses 2 for five calls, peaking at 10 and returning
							' to 0 every 11 calls, and it advances per draw call, not per move
							' call.
							ch_Item1_1_acnt(ii, jj) += 1
							If ch_Item1_1_acnt(ii, jj) >= 1 And ch_Item1_1_acnt(ii, jj) <= 5 Then ch_Item1_1_acn(ii, jj) += 2
							If ch_Item1_1_acnt(ii, jj) >= 6 And ch_Item1_1_acnt(ii, jj) <= 10 Then ch_Item1_1_acn(ii, jj) -= 2
							If ch_Item1_1_acnt(ii, jj) >= 11 Then ch_Item1_1_acnt(ii, jj) = 0

							' Odd stages use a 0 degree rotation and even stages 90 degrees about
							' the item's center, so the 48 by 24 sprite centered on (x, y) appears
							' upright as 24 by 48 on even stages. Each item gets its own Graphics
							' and Matrix, which are disposed right after drawing.
							If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
								Dim RotateMatrix As New Matrix()
								RotateMatrix.RotateAt(0, New Point(ch_Item1_1_x(ii, jj), ch_Item1_1_y(ii, jj)))

								Dim RotateZBak5bAa As Graphics
								RotateZBak5bAa = Graphics.FromImage(CanvasWork)
								RotateZBak5bAa.Transform = RotateMatrix

								RotateZBak5bAa.DrawImage(PicItem0_0.Image, New Rectangle(New Point(ch_Item1_1_x(ii, jj) - 24, ch_Item1_1_y(ii, jj) - 12), New Size(48, 24)), New Rectangle(New Point(0, 0), New Size(48, 24)), GraphicsUnit.Pixel) '緑
								RotateZBak5bAa.Dispose()
								RotateMatrix.Dispose()
							End If

							If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
								Dim RotateMatrix As New Matrix()
								RotateMatrix.RotateAt(90, New Point(ch_Item1_1_x(ii, jj), ch_Item1_1_y(ii, jj)))

								Dim RotateZBak5bAa As Graphics
								RotateZBak5bAa = Graphics.FromImage(CanvasWork)
								RotateZBak5bAa.Transform = RotateMatrix

								RotateZBak5bAa.DrawImage(PicItem0_0.Image, New Rectangle(New Point(ch_Item1_1_x(ii, jj) - 24, ch_Item1_1_y(ii, jj) - 12), New Size(48, 24)), New Rectangle(New Point(0, 0), New Size(48, 24)), GraphicsUnit.Pixel) '緑
								RotateZBak5bAa.Dispose()
								RotateMatrix.Dispose()
							End If


						End If
					Next
				Next
			End If
		End If

	End Sub

	''' <summary>
	''' Resets a 65 by 108 grid of slots for each enemy slot: x is parked 2550 past FieldWidth, y
	''' sits at (FieldHeight - 10) / 2, and all motion, timer and state values are cleared along
	''' with each enemy's count.
	''' </summary>
	Public Sub InitTeki1_1_V18_108_En_C_Val0_0_0()

		For ii = 0 To 64
			For jj = 0 To 107

				ch_Teki1_1_V18_108_En_C_Val0_0_0_x(ii, jj) = FieldWidth + 2550
				' y is Double, so an odd FieldHeight - 10 keeps its half pixel.
				ch_Teki1_1_V18_108_En_C_Val0_0_0_y(ii, jj) = (FieldHeight - 10) / 2
				ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(ii, jj) = 0

				ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(ii, jj) = 0
				ch_Teki1_1_V18_108_En_C_Val0_0_0_active(ii, jj) = 0

			Next
			ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(ii) = 0
		Next


	End Sub

End Class
