' Draws the stage-two enemies onto a work bitmap for one frame, and does so only while m_Back_No
' is 2. Each of the 57 enemy slots is drawn only when it is active, and its index range picks one
' of several multi-part figures. Each figure is built from layered sprites placed by offsets from
' per-slot arrays, mostly the position Px and Py plus scaling and angle values. Some figures first
' call per-slot helpers so that whatever those set is in place before any part is placed. Tilted
' parts go through short-lived Graphics objects on the same bitmap, each carrying a rotation
' matrix, while gWork stays untransformed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Changes CanvasWork in place and returns nothing. Parts are painted in statement order, so
	''' within a figure a later DrawImage covers an earlier one. Where figures overlap, higher slot
	''' numbers paint over lower ones.
	''' </summary>
	Public Sub DisplayTeki_0_56_St2(ByVal CanvasWork As Bitmap)

		' Any other value of m_Back_No leaves the method without creating a Graphics or touching
		' the bitmap.
		If m_Back_No = 2 Then
			' The Using block disposes gWork even if a draw throws. Graphics.FromImage throws if
			' CanvasWork has an indexed pixel format. gWork keeps the identity transform for the
			' whole loop, and rotated parts use their own Graphics objects instead.
			Using gWork As Graphics = Graphics.FromImage(CanvasWork)

			Dim i As Integer

			'ピクチャー変更 ｺｰﾄﾞﾁｪｯｸ

			'敵表示
			For i = 0 To 56

				' Only a value of exactly 1 counts as active; any other value skips both the
				' drawing and the BonBon handling for the slot.
				If ch_Teki1_1_Active(i) = 1 Then

					' A BonBon of 0 draws the slot's figure from the ranges below: 0-10, 11-13,
					' 14-19, 20-29, 30-33, 34-38 with 44-53, 39-43, and 56. Slots 54 and 55 match
					' none of them, so they draw nothing here.
					If ch_Teki1_1_BonBon(i) = 0 Then

						'<<<<パターン9 >>>>
						'[パンダ]

						If i >= 0 And i <= 10 Then

							'背骨
							gWork.DrawImage(PicSzak3_0_Bkf01.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) + 12, ch_Teki1_1_Py(i) - 15 + 11 - 4 * ch_Teki1_1_BkfCnt1_1(i)), New Size(6, 4 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(6, 30)), _
							GraphicsUnit.Pixel)

							' The spine parts grow upward with BkfCnt1_1. The destination height
							' is a multiple of it and the top moves up by the same amount, so the
							' bottom edge stays fixed. For the part above, a count of 3 gives top
							' Py - 16, height 12 and bottom Py - 4. The fixed source rectangle is
							' stretched into that height, and a count of 0 gives a zero-height
							' rectangle.
							gWork.DrawImage(PicSzak3_0_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 25 - 18, ch_Teki1_1_Py(i) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(10, 58)), _
							GraphicsUnit.Pixel)

							' Mirror of the previous column: the left one starts at Px - 8 and
							' this one at Px + 28, each 10 wide. Their centres, Px - 3 and Px +
							' 33, sit 18 pixels either side of Px + 15, the centre of the 60-pixel
							' body drawn next at Px - 15.
							gWork.DrawImage(PicSzak3_0_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 25 + 18, ch_Teki1_1_Py(i) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(10, 58)), _
							GraphicsUnit.Pixel)


							' The body is drawn last so it covers the lower ends of all three
							' spine columns. This overload scales the whole image into the 60 by
							' 60 box.
							gWork.DrawImage(PicSzak3_0.Image, _
										  ch_Teki1_1_Px(i) - 15, _
										  ch_Teki1_1_Py(i) - 15, _
										  60, _
										  60)

						End If


						'<<<<パターン1 >>>>
						'[ｵｦｶﾐ]	　[ ｵﾝﾌﾞﾚ ]

						If i >= 11 And i <= 13 Then

							' Called before any part of this figure is placed, so whatever it sets
							' for slot i is what the offsets below read in this frame.
							Teki1_1_Kaihei2_6(i)

							gWork.DrawImage(PicSt2_Sfs0_0.Image, _
										  ch_Teki1_1_Px(i) + 3, _
										  ch_Teki1_1_Py(i) - 5 + 30, _
										  34, _
										  38)

							'背骨

							gWork.DrawImage(PicSt2_Sfs0_5_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) + 1, ch_Teki1_1_Py(i) - 5 + 7 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(28, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(28, 58)), _
							GraphicsUnit.Pixel)


							' Drawn after the spine column, so this 40-pixel body, centred on Px +
							' 15 like the other figures, covers the column's lower end at Py + 2.
							gWork.DrawImage(PicSzak1_0.Image, _
										  ch_Teki1_1_Px(i) - 5, _
										  ch_Teki1_1_Py(i) - 5, _
										  40, _
										  40)


							'肩　腕
							gWork.DrawImage(PicSt2_Sfs0_1.Image, _
										  ch_Teki1_1_Px(i) - 10, _
										  ch_Teki1_1_Py(i) - 5 + 30 + 20 - 30 + 3 * ch_Teki1_1_Rt1_3(i), _
										  50, _
										  118)

							' This leg and the next one spread outward by equal amounts as Rt1_2
							' and Rt1_3 grow. With Px = 100, Rt1_2 = 10 and Rt1_3 = 0, this one
							' starts at 100 - 45 - 12 = 43 and the other at 100 + 15 + 12 = 127.
							' Their centres, 73 and 157, are both 42 from 115. CInt rounds the
							' fractional result to a whole pixel, with halves going to the even
							' value.
							gWork.DrawImage(PicSt2_Sfs0_2.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 15 - 12 + 35, _
										  60, _
										  100)

							gWork.DrawImage(PicSt2_Sfs0_2.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 15 - 12 + 35, _
										  60, _
										  100)

							' These upper parts move up by 4 pixels and out by 2 per unit of
							' Rt1_3, while the shoulder part above moves down by 3 per unit. A
							' larger Rt1_3 therefore pulls the figure apart vertically as well as
							' sideways.
							gWork.DrawImage(PicSt2_Sfs0_3.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 35 + 20 - 2 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 15 - 12 - 97 + 40 - 4 * ch_Teki1_1_Rt1_3(i), _
										  54, _
										  116)

							gWork.DrawImage(PicSt2_Sfs0_4.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 40 - 20 + 2 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 15 - 12 - 97 + 40 - 4 * ch_Teki1_1_Rt1_3(i), _
										  54, _
										  116)

							'背骨
							gWork.DrawImage(PicSt2_Sfs0_6_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) + 17), _
										  ch_Teki1_1_Py(i) - 15 - 12 + 25 - 14 * ch_Teki1_1_BkfCnt1_1(i), _
										  26, _
										  14 * ch_Teki1_1_BkfCnt1_1(i))

							' Each side's head is drawn after its spine column, so the column's
							' lower end at Py - 2 is hidden behind it. The column is centred on
							' the head, 17 + 13 = 30 pixels into the 60-pixel width.
							gWork.DrawImage(PicSzak3_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 15 - 12, _
										  60, _
										  60)

							gWork.DrawImage(PicSt2_Sfs0_6_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 17), _
										  ch_Teki1_1_Py(i) - 15 - 12 + 25 - 14 * ch_Teki1_1_BkfCnt1_1(i), _
										  26, _
										  14 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSzak3_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 15 - 12, _
										  60, _
										  60)

						End If


						'<<<< パターン 2 >>>>

						'[ｿﾞｳ]

						If i >= 14 And i <= 19 Then

							Teki1_1_Kaihei2_6(i)

							'腕
							gWork.DrawImage(PicSt2_Sfs0_0_Op0_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 21 - 9 - 0.4 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 15 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(i), _
										  18, _
										  60)


							' The two 18-wide arms start at Px - 3 and Px + 15 when Rt1_2 is 0.
							' Their centres, Px + 6 and Px + 24, sit 9 pixels either side of Px +
							' 15, and 0.4 times Rt1_2 pushes them further apart.
							gWork.DrawImage(PicSt2_Sfs0_0_Op0_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 21 + 9 + 0.4 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 15 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(i), _
										  18, _
										  60)

							'背骨
							gWork.DrawImage(PicSzak3_0_Bkf01.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) + 12, ch_Teki1_1_Py(i) - 15 + 11 - 4 * ch_Teki1_1_BkfCnt1_1(i)), New Size(6, 4 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(6, 30)), _
							GraphicsUnit.Pixel)


							' From the spine onward this figure repeats the first pattern part for
							' part. The arms drawn before it are the only difference, and they sit
							' underneath.
							gWork.DrawImage(PicSzak3_0_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 25 - 18, ch_Teki1_1_Py(i) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(10, 58)), _
							GraphicsUnit.Pixel)

							gWork.DrawImage(PicSzak3_0_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 25 + 18, ch_Teki1_1_Py(i) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(10, 58)), _
							GraphicsUnit.Pixel)

							gWork.DrawImage(PicSzak3_0.Image, _
										  ch_Teki1_1_Px(i) - 15, _
										  ch_Teki1_1_Py(i) - 15, _
										  60, _
										  60)

						End If


						'<<<< パターン3 >>>>
						'[コブラ]

						If i >= 20 And i <= 29 Then

							' Graphics and Matrix variables declared inside an If block are scoped
							' to that block, so later blocks reuse the same names without
							' clashing.
							Dim objMatrix02 As New Drawing2D.Matrix
							Dim g As Graphics

							' The angle is in degrees, and the 180 turns the figure upside down
							' when Mr1_1 is 0. Integer division binds tighter than +, so the pivot
							' is (Px + 15, Py + 15). That is the centre of the 60-pixel body drawn
							' at Px - 15, so the whole figure turns about its own centre.
							objMatrix02.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 30 \ 2, ch_Teki1_1_Py(i) + 30 \ 2))

							' A separate Graphics keeps this rotation off gWork, so the other
							' slots drawn through gWork are unaffected.
							g = Graphics.FromImage(CanvasWork)

							g.Transform = objMatrix02

							'背骨
							g.DrawImage(PicSzak3_0_Bkf01.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) + 12, ch_Teki1_1_Py(i) - 15 + 11 - 4 * ch_Teki1_1_BkfCnt1_1(i)), New Size(6, 4 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(6, 30)), _
							GraphicsUnit.Pixel)

							' The spine, the side columns and the body keep the first pattern's
							' offsets and order; only the transform on g differs.
							g.DrawImage(PicSzak3_0_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 25 - 18, ch_Teki1_1_Py(i) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(10, 58)), _
							GraphicsUnit.Pixel)

							g.DrawImage(PicSzak3_0_Bkf00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Px(i) - 15 + 25 + 18, ch_Teki1_1_Py(i) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(i)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(i))), _
							New Rectangle(New Point(0, 0), New Size(10, 58)), _
							GraphicsUnit.Pixel)

							g.DrawImage(PicSzak3_0.Image, _
										  ch_Teki1_1_Px(i) - 15, _
										  ch_Teki1_1_Py(i) - 15, _
										  60, _
										  60)
							' A new Graphics and Matrix pair is made for every slot in this range
							' on every frame, and both are released here.
							g.Dispose()
							objMatrix02.Dispose()

						End If

						'<<<< パターン4 >>>>
						'DB板[ちゅび] 開始30

						If i >= 30 And i <= 33 Then

							' These calls run before any part is placed, so anything they set for
							' slot i is in place when the offsets below are read.
							Teki1_1_Kaihei2_6(i)
							Teki1_1_Kaihei9_10(i)

							'ティンバー
							Enkei1_1_KakuDo2(i)


							'DBシールド 
							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  ch_Teki1_1_Px(i) + 8, _
										  ch_Teki1_1_Py(i) - 10 - 30, _
										  14, _
										  40)

							' The seven shield segments, each 40 tall, stack upward end to end
							' from Py - 40. Each higher segment shifts right by a larger multiple
							' of Rt1_10: 0, 0.1, 0.3, 0.9, 1.5, 2.4 and 3.6. With Rt1_10 = 10 the
							' shifts are 0, 1, 3, 9, 15, 24 and 36 pixels, so the column bends
							' more the higher it goes.
							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  CInt(ch_Teki1_1_Px(i) + 8 + 0.1 * ch_Teki1_1_Rt1_10(i)), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 40, _
										  14, _
										  40)

							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  CInt(ch_Teki1_1_Px(i) + 8 + 0.3 * ch_Teki1_1_Rt1_10(i)), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 80, _
										  14, _
										  40)

							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  CInt(ch_Teki1_1_Px(i) + 8 + 0.9 * ch_Teki1_1_Rt1_10(i)), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 120, _
										  14, _
										  40)

							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  CInt(ch_Teki1_1_Px(i) + 8 + 1.5 * ch_Teki1_1_Rt1_10(i)), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 160, _
										  14, _
										  40)

							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  CInt(ch_Teki1_1_Px(i) + 8 + 2.4 * ch_Teki1_1_Rt1_10(i)), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 200, _
										  14, _
										  40)

							' This top segment spans Py - 280 to Py - 240. The core drawn next
							' sits directly on it, from Py - 320, with a shift of 4 times Rt1_10
							' that continues the curve.
							gWork.DrawImage(PicSt2_Sfs1_5.Image, _
										  CInt(ch_Teki1_1_Px(i) + 8 + 3.6 * ch_Teki1_1_Rt1_10(i)), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 240, _
										  14, _
										  40)

							'DBシールド中核

							gWork.DrawImage(PicSzak1_0.Image, _
										  ch_Teki1_1_Px(i) - 5 + 4 * ch_Teki1_1_Rt1_10(i), _
										  ch_Teki1_1_Py(i) - 10 - 30 - 280, _
										  40, _
										  40)




							'上獅子 Ｇ

							gWork.DrawImage(PicSt2_Sfs1_3.Image, _
										  CInt(ch_Teki1_1_Px(i) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) - 2.2 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29, _
										  216, _
										  104)


							' The two 216-wide side parts have centres at Px - 93 and Px + 123 at
							' rest, symmetric about Px + 15. They move apart by 1.1 times Rt1_2,
							' 3.6 times Rt1_3 and 2.2 times Rt1_4.
							gWork.DrawImage(PicSt2_Sfs1_4.Image, _
										  CInt(ch_Teki1_1_Px(i) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 2.2 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29, _
										  216, _
										  104)

							'回転軸

							gWork.DrawImage(PicSt2_Sfs1_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 5 - 20 - 0.9 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 10 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), _
										  40, _
										  40)
							gWork.DrawImage(PicSt2_Sfs1_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 5 + 20 + 0.9 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 10 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), _
										  40, _
										  40)

							'基本

							gWork.DrawImage(PicSzak2_0.Image, _
										  ch_Teki1_1_Px(i) - 10, _
										  ch_Teki1_1_Py(i) - 10, _
										  50, _
										  50)


							'上腕Ｒ

							gWork.DrawImage(PicSt2_Sfs1_7_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.1 * ch_Teki1_1_Rt1_2(i) + 43), _
										  ch_Teki1_1_Py(i) - 10 - 24 + 15 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
										  6, _
										  5 * ch_Teki1_1_BkfCnt1_1(i))

							' Each upper-arm spine is drawn before its 50-pixel joint. The spine's
							' bottom at Py - 19 lies inside the joint, which spans Py - 34 to Py +
							' 16, so the joint covers that end.
							gWork.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.1 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24, _
										  50, _
										  50)

							'上腕Ｌ

							gWork.DrawImage(PicSt2_Sfs1_7_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.1 * ch_Teki1_1_Rt1_2(i) + 1), _
										  ch_Teki1_1_Py(i) - 10 - 24 + 15 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
										  6, _
										  5 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.1 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24, _
										  50, _
										  50)
							'前腕Ｒ
							Dim g As Graphics

							Dim objMatrix01 As New Drawing2D.Matrix

							' The pivot x is the forearm spine's horizontal centre, its x plus
							' half of its 10-pixel width. The pivot y, Py - 43, is also the bottom
							' edge of the untilted copy drawn after it. The fixed -20 degrees
							' turns counter-clockwise on screen because y grows downward. Under
							' Option Strict Off, the Double coordinates passed to New Point
							' convert to Integer implicitly, rounding to nearest.
							objMatrix01.RotateAt(-20, New Point(ch_Teki1_1_Px(i) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) + 25 + 5, ch_Teki1_1_Py(i) - 10 - 24 - 41 + 32))

							' Each Graphics.FromImage call returns a new object with an identity
							' transform. This rotation therefore reaches only the draws made
							' through g, and every draw through gWork after it is placed
							' unrotated.
							g = Graphics.FromImage(CanvasWork)

							g.Transform = objMatrix01


							' This tilted copy ends at Py - 53, 10 pixels above the pivot. The
							' untilted copy drawn through gWork ends at the pivot itself, and both
							' take the same BkfCnt1_1 height.
							g.DrawImage(PicSt2_Sfs1_8_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) + 25), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 + 22 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
										  10, _
										  7 * ch_Teki1_1_BkfCnt1_1(i))
							g.Dispose()
							objMatrix01.Dispose()

							gWork.DrawImage(PicSt2_Sfs1_8_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) + 25), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 + 32 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
										  10, _
										  7 * ch_Teki1_1_BkfCnt1_1(i))

							' Drawn after both spine copies, this 120-tall forearm spans Py - 75
							' to Py + 45 and covers their lower ends.
							gWork.DrawImage(PicSt2_Sfs1_1.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41, _
										  60, _
										  120)

							'前腕Ｌ

							Dim h As Graphics

							Dim objMatrix03 As New Drawing2D.Matrix

							' Mirror of the tilt above: the same pivot height, the pivot x at this
							' side's spine centre, and a fixed +20 degrees, which turns clockwise
							' on screen.
							objMatrix03.RotateAt(20, New Point(ch_Teki1_1_Px(i) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 25 + 5, ch_Teki1_1_Py(i) - 10 - 24 - 41 + 32))

							h = Graphics.FromImage(CanvasWork)

							h.Transform = objMatrix03

							h.DrawImage(PicSt2_Sfs1_8_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 25), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 + 32 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
										  10, _
										  7 * ch_Teki1_1_BkfCnt1_1(i))
							h.Dispose()
							objMatrix03.Dispose()

							gWork.DrawImage(PicSt2_Sfs1_8_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 25), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 + 32 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
										  10, _
										  7 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSt2_Sfs1_1.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41, _
										  60, _
										  120)

							'手Ｒ
							gWork.DrawImage(PicSt2_Sfs1_9_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 11 - 26 - 1.1 * ch_Teki1_1_Rt1_2(i) - 0.5 * ch_Teki1_1_Rt1_3(i) + 13), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(i) + 36 - 18 * ch_Teki1_1_BkfCnt1_1(i), _
										  26, _
										  18 * ch_Teki1_1_BkfCnt1_1(i))

							' Each hand rises by 3 pixels per unit of Rt1_2. Its spine, drawn
							' first, is centred in the 52-wide hand (13 to 39) and ends 36 pixels
							' below the hand's top, so the hand covers that end.
							gWork.DrawImage(PicSt2_Sfs1_2.Image, _
										  CInt(ch_Teki1_1_Px(i) - 11 - 26 - 1.1 * ch_Teki1_1_Rt1_2(i) - 0.5 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(i), _
										  52, _
										  120)

							'手Ｌ
							gWork.DrawImage(PicSt2_Sfs1_9_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 11 + 26 + 1.1 * ch_Teki1_1_Rt1_2(i) + 0.5 * ch_Teki1_1_Rt1_3(i) + 13), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(i) + 36 - 18 * ch_Teki1_1_BkfCnt1_1(i), _
										  26, _
										  18 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSt2_Sfs1_2.Image, _
										  CInt(ch_Teki1_1_Px(i) - 11 + 26 + 1.1 * ch_Teki1_1_Rt1_2(i) + 0.5 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(i), _
										  52, _
										  120)

							'シールドアーム Ｇ


							Dim objMatrix07 As New Drawing2D.Matrix
							Dim j As Graphics

							' The pivot is the centre of the 50-pixel joint drawn next (its x plus
							' 25, its y plus 25). The joint therefore spins in place, and the part
							' hung under it at +7, +41 swings around it. The angle is -3 times
							' Rot1_3, and the mirrored arm uses +3 times, so the two sides turn by
							' equal amounts in opposite directions.
							objMatrix07.RotateAt(-3 * ch_Teki1_1_Rot1_3(i), New Point(ch_Teki1_1_Px(i) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) - 2.2 * ch_Teki1_1_Rt1_4(i) + 107 + 25, ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49 + 25))

							j = Graphics.FromImage(CanvasWork)

							j.Transform = objMatrix07

							j.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) - 2.2 * ch_Teki1_1_Rt1_4(i) + 107), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49, _
										  50, _
										  50)

							' Inside the band from Py 80 to FieldHeight - 100, both ends included, the
							' part is shifted up by Rnd.Next(12) pixels. It is redrawn each frame,
							' so it flickers. Outside the band it stays at rest.
							If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then

								j.DrawImage(PicSt2_Sfs1_6.Image, _
											  CInt(ch_Teki1_1_Px(i) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) - 2.2 * ch_Teki1_1_Rt1_4(i) + 107 + 7), _
											  CInt(ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49 + 41 - Rnd.Next(12)), _
											  36, _
											  50)
							Else
								j.DrawImage(PicSt2_Sfs1_6.Image, _
											  CInt(ch_Teki1_1_Px(i) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(i) - 3.6 * ch_Teki1_1_Rt1_3(i) - 2.2 * ch_Teki1_1_Rt1_4(i) + 107 + 7), _
											  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49 + 41, _
											  36, _
											  50)
							End If
							' j is disposed before k is created, so besides gWork at most one
							' extra Graphics exists on the bitmap at any moment.
							j.Dispose()
							objMatrix07.Dispose()

							'シールドアームＬ

							Dim k As Graphics


							Dim objMatrix04 As New Drawing2D.Matrix

							' On this side the joint sits 216 - 107 - 50 = 59 pixels into the
							' right part. Its centre at +84 is 24 from that part's middle at 108,
							' just as the other joint's centre at +132 is, so the two arms are
							' mirror images.
							objMatrix04.RotateAt(3 * ch_Teki1_1_Rot1_3(i), New Point(ch_Teki1_1_Px(i) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 2.2 * ch_Teki1_1_Rt1_4(i) + 216 - 107 - 50 + 25, ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49 + 25))

							k = Graphics.FromImage(CanvasWork)

							k.Transform = objMatrix04

							k.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 2.2 * ch_Teki1_1_Rt1_4(i) + 216 - 107 - 50), _
										  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49, _
										  50, _
										  50)

							' Same band test as the other arm. Each side takes its own Rnd.Next
							' value, so the two arms jitter separately.
							If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then

								k.DrawImage(PicSt2_Sfs1_6.Image, _
											  CInt(ch_Teki1_1_Px(i) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 2.2 * ch_Teki1_1_Rt1_4(i) + 216 - 107 - 50 + 7), _
											  CInt(ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49 + 41 - Rnd.Next(12)), _
											  36, _
											  50)

							Else
								k.DrawImage(PicSt2_Sfs1_6.Image, _
											  CInt(ch_Teki1_1_Px(i) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(i) + 3.6 * ch_Teki1_1_Rt1_3(i) + 2.2 * ch_Teki1_1_Rt1_4(i) + 216 - 107 - 50 + 7), _
											  ch_Teki1_1_Py(i) - 10 - 24 - 41 - 29 + 49 + 41, _
											  36, _
											  50)

							End If
							k.Dispose()
							objMatrix04.Dispose()


						End If

						'<<<< パターン5A >>>> "DB"　ｆｏｇ ""

						If i >= 34 And i <= 38 Or i >= 44 And i <= 53 Then
							'体
							gWork.DrawImage(PicSzak4_0_Bkf00.Image, _
										  ch_Teki1_1_Px(i) - 14, _
										  ch_Teki1_1_Py(i) - 20 + 19 - 9 * ch_Teki1_1_BkfCnt1_1(i), _
										  58, _
										  9 * ch_Teki1_1_BkfCnt1_1(i))

							'首
							gWork.DrawImage(PicSzak4_0_Bkf01.Image, _
										  ch_Teki1_1_Px(i) + 10, _
										  ch_Teki1_1_Py(i) - 20 + 13 - 4 * ch_Teki1_1_BkfCnt1_1(i), _
										  10, _
										  4 * ch_Teki1_1_BkfCnt1_1(i))

							' And binds tighter than Or, so this figure covers two ranges of
							' slots, 34 to 38 and 44 to 53. The body and neck grow upward from
							' fixed bottoms at Py - 1 and Py - 7, both centred on Px + 15. The
							' 70-pixel head drawn last spans Py - 20 to Py + 50 and covers their
							' ends.
							gWork.DrawImage(PicSzak4_0.Image, _
										  ch_Teki1_1_Px(i) - 20, _
										  ch_Teki1_1_Py(i) - 20, _
										  70, _
										  70)

						End If

						'<<<< パターン5B >>>> "DB"　ｆｏｇ ""

						If i >= 39 And i <= 43 Then

							' The same pre-draw calls as the figure in slots 30 to 33, made before
							' any part of this figure is placed.
							Teki1_1_Kaihei2_6(i)
							Teki1_1_Kaihei9_10(i)


							'ティンバー
							Enkei1_1_KakuDo2(i)

							' These lower side parts are centred at Px - 10 and Px + 40 at rest,
							' symmetric about Px + 15. They spread by 2.3 pixels per unit of
							' Rt1_2, more than the joints below (0.7) and the upper joints (0.8),
							' so Rt1_2 splays the lower figure most.
							gWork.DrawImage(PicSt2_Sfs2_1.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 - 25 - 2.3 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 5 + 28 - 30 + 3 * ch_Teki1_1_Rt1_3(i) + 14, _
										  50, _
										  90)

							gWork.DrawImage(PicSt2_Sfs2_2.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 + 25 + 2.3 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 5 + 28 - 30 + 3 * ch_Teki1_1_Rt1_3(i) + 14, _
										  50, _
										  90)


							gWork.DrawImage(PicSt2_Sfs2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 5 - 20 - 0.7 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 5 + 28 - 20 + 2 * ch_Teki1_1_Rt1_3(i), _
										  40, _
										  40)

							gWork.DrawImage(PicSt2_Sfs2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 5 + 20 + 0.7 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 5 + 28 - 20 + 2 * ch_Teki1_1_Rt1_3(i), _
										  40, _
										  40)

							' This central spine is centred on Px + 15 and ends at Py + 4, inside
							' the 40-pixel body drawn over it next.
							gWork.DrawImage(PicSt2_Sfs2_12_Bkf00.Image, _
										  ch_Teki1_1_Px(i) + 11, _
										  ch_Teki1_1_Py(i) - 5 + 9 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
										  8, _
										  5 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSzak1_0.Image, _
										  ch_Teki1_1_Px(i) - 5, _
										  ch_Teki1_1_Py(i) - 5, _
										  40, _
										  40)

							gWork.DrawImage(PicSt2_Sfs2_13_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(i) + 44), _
										  ch_Teki1_1_Py(i) - 5 - 25 + 18 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
										  4, _
										  5 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25, _
										  50, _
										  50)

							gWork.DrawImage(PicSt2_Sfs2_14_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2), _
										  ch_Teki1_1_Py(i) - 5 - 25 + 18 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
										  4, _
										  5 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25, _
										  50, _
										  50)

							'上腕Ｒ＆Ｌ

							gWork.DrawImage(PicSt2_Sfs2_7.Image, _
										  CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20, _
										  120, _
										  60)

							' The upper arms and forearms share the 0.8 and 3.9 factors, so they
							' move out together. The upper arms also add 4.1 times Rt1_4 and so
							' move further.
							gWork.DrawImage(PicSt2_Sfs2_8.Image, _
										  CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20, _
										  120, _
										  60)


							'前腕Ｒ＆Ｌ

							gWork.DrawImage(PicSt2_Sfs2_3.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42, _
										  60, _
										  120)

							gWork.DrawImage(PicSt2_Sfs2_3.Image, _
										  CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42, _
										  60, _
										  120)


							'メインＧ
							gWork.DrawImage(PicSt2_Sfs2_5.Image, _
										  CInt(ch_Teki1_1_Px(i) - 34 - 49 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 3 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 - 197, _
										  98, _
										  232)

							' These main parts, 232 tall, span Py - 269 to Py - 37 and spread by
							' an extra 3 pixels per unit of Rt1_4.
							gWork.DrawImage(PicSt2_Sfs2_6.Image, _
										  CInt(ch_Teki1_1_Px(i) - 34 + 49 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 3 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 - 197, _
										  98, _
										  232)

							'拳Ｇ
							gWork.DrawImage(PicSt2_Sfs2_15_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(i) - 0.6 * ch_Teki1_1_Rt1_3(i) + 20), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(i) + 46 - 20 * ch_Teki1_1_BkfCnt1_1(i), _
										  30, _
										  20 * ch_Teki1_1_BkfCnt1_1(i))

							' Each fist's spine is centred in the 70-pixel fist (20 + 15 = 35) and
							' ends 46 pixels below the fist's top, so the fist drawn after it
							' hides that end.
							gWork.DrawImage(PicSt2_Sfs2_4.Image, _
										  CInt(ch_Teki1_1_Px(i) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(i) - 0.6 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(i), _
										  70, _
										  140)

							gWork.DrawImage(PicSt2_Sfs2_15_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(i) + 0.6 * ch_Teki1_1_Rt1_3(i) + 20), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(i) + 46 - 20 * ch_Teki1_1_BkfCnt1_1(i), _
										  30, _
										  20 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSt2_Sfs2_4.Image, _
										  CInt(ch_Teki1_1_Px(i) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(i) + 0.6 * ch_Teki1_1_Rt1_3(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(i), _
										  70, _
										  140)

							'ダブルシールド
							Dim h As Graphics


							Dim objMatrix03 As New Drawing2D.Matrix

							' The pivot is the centre of the shield's top edge. The shield is
							' drawn from x + 25 with width 50, and the pivot sits at x + 50 at the
							' same height, Py - 12. Turning by Rt1_10 degrees here and by -Rt1_10
							' on the other side swings the two 240-tall shields open or shut as a
							' pair. The Rt1_4 terms, 4.1 and 3.4 times, together move the shield
							' out 7.5 pixels per unit.
							objMatrix03.RotateAt(ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 25, ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 85))

							h = Graphics.FromImage(CanvasWork)

							h.Transform = objMatrix03

							'ダブルシールド
							h.DrawImage(PicSt2_Sfs2_10.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 25), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 85, _
										  50, _
										  240)
							h.Dispose()
							objMatrix03.Dispose()
							'ダブルシールド
							Dim h2 As Graphics


							Dim objMatrix04 As New Drawing2D.Matrix

							' Mirror of the shield above: 0 - Rt1_10 degrees about the top centre
							' of this shield.
							objMatrix04.RotateAt(0 - ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 25, ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 85))

							h2 = Graphics.FromImage(CanvasWork)

							h2.Transform = objMatrix04

							'ダブルシールド
							h2.DrawImage(PicSt2_Sfs2_10.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 25), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 85, _
										  50, _
										  240)
							h2.Dispose()
							objMatrix04.Dispose()

							'シールド拳

							Dim j As Graphics

							Dim objMatrix05 As New Drawing2D.Matrix

							' The pivot is the bottom centre of the shield-fist spine. Its x is
							' the part's x + 30 plus half of the 40-pixel width, and its y, Py -
							' 51, is where the spine's height ends. The tilted copy and the
							' straight copy drawn next share that point and fan apart by 20
							' degrees.
							objMatrix05.RotateAt(-20, New Point(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 30 + 20, ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 46))

							j = Graphics.FromImage(CanvasWork)

							j.Transform = objMatrix05


							j.DrawImage(PicSt2_Sfs2_16_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 30), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 46 - 19 * ch_Teki1_1_BkfCnt1_1(i), _
										  40, _
										  19 * ch_Teki1_1_BkfCnt1_1(i))
							j.Dispose()
							objMatrix05.Dispose()

							gWork.DrawImage(PicSt2_Sfs2_16_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 30), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 46 - 19 * ch_Teki1_1_BkfCnt1_1(i), _
										  40, _
										  19 * ch_Teki1_1_BkfCnt1_1(i))

							' Drawn after both spine copies, this 100 by 140 part spans Py - 97 to
							' Py + 43, so their bottoms at Py - 51 lie inside it.
							gWork.DrawImage(PicSt2_Sfs2_9.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45, _
										  100, _
										  140)


							Dim k As Graphics


							Dim objMatrix06 As New Drawing2D.Matrix

							' Mirror of the tilt above: +20 degrees about this side's spine bottom
							' centre.
							objMatrix06.RotateAt(20, New Point(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 30 + 20, ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 46))

							k = Graphics.FromImage(CanvasWork)

							k.Transform = objMatrix06

							'シールド拳
							k.DrawImage(PicSt2_Sfs2_16_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 30), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 46 - 19 * ch_Teki1_1_BkfCnt1_1(i), _
										  40, _
										  19 * ch_Teki1_1_BkfCnt1_1(i))
							k.Dispose()
							objMatrix06.Dispose()

							gWork.DrawImage(PicSt2_Sfs2_16_Bkf00.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 30), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 46 - 19 * ch_Teki1_1_BkfCnt1_1(i), _
										  40, _
										  19 * ch_Teki1_1_BkfCnt1_1(i))

							gWork.DrawImage(PicSt2_Sfs2_9.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i)), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45, _
										  100, _
										  140)

							'手Ｒ　Ｌ
							Dim l2 As Graphics

							Dim objMatrix07 As New Drawing2D.Matrix

							' The pivot is the centre of the 50-pixel joint drawn next, at Py - 27
							' (its top at Py - 52 plus 25). The hand part hangs from the joint at
							' +8, +38, so it swings as -3 times Rot1_3 turns the joint, and the
							' other side turns by +3 times.
							objMatrix07.RotateAt(-3 * ch_Teki1_1_Rot1_3(i), New Point(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 25, ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45 + 25))

							l2 = Graphics.FromImage(CanvasWork)

							l2.Transform = objMatrix07

							l2.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 25), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45, _
										  50, _
										  50)

							' Same band as the other jittering parts. Outside it, the hand part
							' sits a steady 38 pixels below the joint's top.
							If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then

								l2.DrawImage(PicSt2_Sfs2_11.Image, _
											  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 8), _
											  CInt(ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45 + 38 - Rnd.Next(12)), _
											  34, _
											  64)
							Else

								l2.DrawImage(PicSt2_Sfs2_11.Image, _
											  CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(i) - 3.9 * ch_Teki1_1_Rt1_3(i) - 4.1 * ch_Teki1_1_Rt1_4(i) - 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 8), _
											  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45 + 38, _
											  34, _
											  64)
							End If
							l2.Dispose()
							objMatrix07.Dispose()
							Dim m As Graphics


							Dim objMatrix08 As New Drawing2D.Matrix

							' Mirror of the hand pivot above, turning by +3 times Rot1_3 about
							' this side's joint centre.
							objMatrix08.RotateAt(3 * ch_Teki1_1_Rot1_3(i), New Point(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 25, ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45 + 25))

							m = Graphics.FromImage(CanvasWork)

							m.Transform = objMatrix08


							'シールド拳
							m.DrawImage(PicSzak2_0.Image, _
										  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 25), _
										  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45, _
										  50, _
										  50)

							If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then

								m.DrawImage(PicSt2_Sfs2_11.Image, _
											  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 8), _
											  CInt(ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45 + 38 - Rnd.Next(12)), _
											  34, _
											  64)
							Else
								m.DrawImage(PicSt2_Sfs2_11.Image, _
											  CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(i) + 3.9 * ch_Teki1_1_Rt1_3(i) + 4.1 * ch_Teki1_1_Rt1_4(i) + 3.4 * ch_Teki1_1_Rt1_4(i) + 25 + 8), _
											  ch_Teki1_1_Py(i) - 5 - 25 - 42 + 20 - 45 + 45 + 38, _
											  34, _
											  64)
							End If
							m.Dispose()
							objMatrix08.Dispose()
						End If

						'<< ボーナスボーン開始>>

						If i = 56 Then

							' The bonus slot calls Teki1_1_Kaihei2_8, whereas the other figures
							' call Teki1_1_Kaihei2_6. It then makes the same two calls as slots 30
							' to 33.
							Teki1_1_Kaihei2_8(i)
							Teki1_1_Kaihei9_10(i)
							Enkei1_1_KakuDo2(i)

							' This call receives the bitmap, not gWork, so any drawing it does
							' uses its own Graphics. Slot 56 is the last slot in the loop, so what
							' it draws lands on top of slots 0 to 55.
							Display_Ptn_Teki_56_No2(CanvasWork, i)

						End If

					End If


					' BonBon is read again here instead of through Else. If a call above changes
					' it from 0 to a positive value, the slot is both drawn and passed on in the
					' same pass. A negative value matches neither branch, and the slot shows
					' nothing.
					If ch_Teki1_1_BonBon(i) > 0 Then

						Ptn_ch_Teki1_1_BonBon_Cnt(i)

					End If

				End If

			Next i

			End Using
		End If
	End Sub


End Class
