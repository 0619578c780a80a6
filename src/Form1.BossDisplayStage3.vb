Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Draws the boss at slot ti1_1 of the ch_Teki1_1 arrays, so ti1_1 must be a valid index in
	''' every one of them. Parts are painted in call order and each later part covers earlier ones,
	''' so reordering calls changes what stays visible.
	''' </summary>
	Public Sub Display_Ptn_Teki_56_No3(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)

		'ヘリ着色――――――――――――――――――――――――――――――――――――――――――――――――――
		Dim g As Graphics
		Dim gS1 As Graphics
		Dim gS2 As Graphics
		Dim gSA As Graphics
		Dim gSB As Graphics
		Dim gSR2 As Graphics
		Dim gSL2 As Graphics


        '機体　支柱 —————————————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' Drawn first so every later part can cover it.
        g.DrawImage(PicSt3_Fbs0_0.Image, ch_Teki1_1_Px(ti1_1) - 20, ch_Teki1_1_Py(ti1_1) - 5 + 25, 70, 70)			 'PicSt3_Fbs0 Write2_No1 ● Write 1
        g.Dispose()
        '　
        '機体 爆発1% ————————————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)						 'PicSzak1 Write2_No1 ● Write 1
        g.Dispose()
        '　
        '機体 支柱回転—————————————————————————————
        '　
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' The left and right struts move by the same offset in opposite directions; with Rt1_2 =
        ' 10 and Rt1_3 = 2 that offset is 37 + 16 + 11.8 = 64.8, so the left one lands at Px -
        ' 86.8.
        g.DrawImage(PicSt3_Fbs0_4.Image, CSng(ch_Teki1_1_Px(ti1_1) - 22 - 37 - 1.6 * ch_Teki1_1_Rt1_2(ti1_1) - 5.9 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 178 - 88 + 44, 90, 90)		 'PicSt3_Fbs0 Write2_No1 ● Write 4
        g.Dispose()
        '機体 回転する大きいやつ ——————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        g.DrawImage(PicSt3_Fbs0_5.Image, CSng(ch_Teki1_1_Px(ti1_1) - 22 + 37 + 1.6 * ch_Teki1_1_Rt1_2(ti1_1) + 5.9 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 178 - 88 + 44, 90, 90)		 'PicSt3_Fbs0 Write2_No1 ● Write 5
        g.Dispose()
        '機体 残像 ————————————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' The height is 9 per count and the top is pulled up by the same amount, so the bottom
        ' edge stays at Py - 153. With a count of 3 it spans Py - 180 to Py - 153. The 32-wide
        ' strip at Px - 1 centres on the 74-wide body at Px - 22, both at Px + 15.
        g.DrawImage(PicSt3_Fbs0_3_Bkf01.Image, ch_Teki1_1_Px(ti1_1) - 1, ch_Teki1_1_Py(ti1_1) - 5 - 178 + 30 - 9 * ch_Teki1_1_BkfCnt1_1(ti1_1), 32, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))	 'PicSt3_Fbs0 Write2_No1 ● Write 3.5
        g.Dispose()
        '機体2 前のやつ ————————————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' Must come after the afterimage above, because the afterimage's lower 30 pixels sit
        ' inside this body and are meant to be covered.
        g.DrawImage(PicSt3_Fbs0_3.Image, ch_Teki1_1_Px(ti1_1) - 22, ch_Teki1_1_Py(ti1_1) - 5 - 178, 74, 200)			 'PicSt3_Fbs0 Write2_No1 ● Write 3 ①
        g.Dispose()
        '機体 残像 ————————————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' Like the afterimage above, but 16 per count, with the bottom edge fixed at Py - 207. The
        ' +20 and width 34 centre it on the 74-wide back body, which is drawn next and covers its
        ' lower end.
        g.DrawImage(PicSt3_Fbs0_3_Bkf00.Image, CSng(ch_Teki1_1_Px(ti1_1) - 22 - 37 - 1.6 * ch_Teki1_1_Rt1_2(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 5 - 178 - 88 + 64 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 34, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))	 'PicSt3_Fbs0 Write2_No1 ● Write 3.5
        g.Dispose()
        '機体 残像 ————————————————————————————
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        g.DrawImage(PicSt3_Fbs0_3_Bkf00.Image, CSng(ch_Teki1_1_Px(ti1_1) - 22 + 37 + 1.6 * ch_Teki1_1_Rt1_2(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 5 - 178 - 88 + 64 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 34, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))	 'PicSt3_Fbs0 Write2_No1 ● Write 3.5
        g.Dispose()
        '機体3 後ろのやつ ————————————————————————————
        '機体3 後ろのやつ 左 ――――――――――――――――――――――――――――――――――――――――
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' The back bodies spread sideways by 37 + 1.6 * Rt1_2 each way around the front body at Px
        ' - 22.
        g.DrawImage(PicSt3_Fbs0_3.Image, CSng(ch_Teki1_1_Px(ti1_1) - 22 - 37 - 1.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 178 - 88, 74, 200)			 'PicSt3_Fbs0 Write2_No1 ● Write 3 ②
        g.Dispose()
        '機体3 後ろのやつ 右 ――――――――――――――――――――――――――――――――――――――――
        g = Graphics.FromImage(CanvasWork)												 '着色はじめ
        g.DrawImage(PicSt3_Fbs0_3.Image, CSng(ch_Teki1_1_Px(ti1_1) - 22 + 37 + 1.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 178 - 88, 74, 200)			 'PicSt3_Fbs0 Write2_No1 ● Write 3 ②
        g.Dispose()
        '
        '　
        '機体4 前ヘッド部ピラピラ——————————————————
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24, 50, 50)			 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS1.Dispose()
        gS2 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS2.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24, 50, 50)			 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS2.Dispose()
        '機体4 横ピラピラ — 広がるやつパート1 回転なし— — — — —
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSt3_Fbs0_6.Image, CSng(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38, 60, 120)			 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS1.Dispose()
        gS2 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS2.DrawImage(PicSt3_Fbs0_6.Image, CSng(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38, 60, 120)			 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS2.Dispose()
        '機体4 横ピラピラ — 広がるやつパート2 回転あり— — — — —
        'パターンジェネレータ 回転 ＋ 分身
        Dim matrix前L As New System.Drawing.Drawing2D.Matrix '//（１）
        ' The pivot is 13 to the right of the strip's left edge, which is half its 26 width, and
        ' 173 pixels down its 200 height. New Point takes integers, and under Option Strict Off
        ' the Double is rounded, so the pivot can differ from the Single draw position by up to
        ' half a pixel.
        matrix前L.RotateAt(2 * ch_Teki1_1_Rt1_2(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 32 + 13, ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 173))
        '//（３）
        gSA = Graphics.FromImage(CanvasWork)
        '//（４）
        gSA.Transform = matrix前L
        ' Drawn through its own Graphics so the rotation does not carry into later parts. Its
        ' 26-wide strip is centred on the 90-wide part 4 fin drawn after it, at base + 45.
        gSA.DrawImage(PicSt3_Fbs0_8.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 32), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 173, 26, 200)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gSA.Dispose()
        matrix前L.Dispose()
        '機体4 横ピラピラ — 広がるやつパート3 回転あり— — — — —
        'パターンジェネレータ 回転 ＋ 分身
        Dim matrix前R As New System.Drawing.Drawing2D.Matrix '//（１）
        ' Mirror of the left strip: the angle is negated and the x offsets are added instead of
        ' subtracted.
        matrix前R.RotateAt(-2 * ch_Teki1_1_Rt1_2(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 32 + 13, ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 173))
        '//（３）
        gSB = Graphics.FromImage(CanvasWork)
        '//（４）
        gSB.Transform = matrix前R
        gSB.DrawImage(PicSt3_Fbs0_8.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 32), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 173, 26, 200)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gSB.Dispose()
        matrix前R.Dispose()
        '機体4 横ピラピラ — 広がるやつパート4 回転なし— — — — —
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSt3_Fbs0_7.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50, 90, 200)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS1.Dispose()
        gS2 = Graphics.FromImage(CanvasWork)
        gS2.DrawImage(PicSt3_Fbs0_7.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50, 90, 200)	'着色はじめ  PicSt3_Fbs0 Write2_No1 ● Write 5
        gS2.Dispose()
        '機体4 横ピラピラ — 広がるやつパート5 回転なし— — — — —
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        ' Rt1_4 acts here with 4.2 + 3.3 = 7.5 per unit, so these outer fins spread faster than
        ' the inner ones.
        gS1.DrawImage(PicSt3_Fbs0_9.Image, CSng(ch_Teki1_1_Px(ti1_1) - 73 - 88 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) - 3.3 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 - 108, 176, 158)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS1.Dispose()
        gS2 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS2.DrawImage(PicSt3_Fbs0_10.Image, CSng(ch_Teki1_1_Px(ti1_1) - 73 + 88 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 3.3 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 - 108, 176, 158) 'PicSt3_Fbs0 Write2_No1 ● Write 5
        gS2.Dispose()
        '機体4 前羽 風 ただのヒレ ヒコーキ雲左————————————————————–
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSt3_Fbs0_2.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 5 + 25 + 39 + 58 - 12 - 60 + 6 * ch_Teki1_1_Rt1_3(ti1_1), 50, 200)			 'PicSt3_Fbs0 Write2_No1 ● Write 2
        gS1.Dispose()
        '機体4 前羽 風 ただのヒレ ヒコーキ雲右————————————————————–
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSt3_Fbs0_2.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 5 + 25 + 39 + 58 - 12 - 60 + 6 * ch_Teki1_1_Rt1_3(ti1_1), 50, 200)			 'PicSt3_Fbs0 Write2_No1 ● Write 2
        gS1.Dispose()
        '機体4 前羽 バラバラなやつ——————————————————–
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSt3_Fbs0_1.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 + 25 + 39 - 30 - 12 + 3 * ch_Teki1_1_Rt1_3(ti1_1), 90, 90)				 'PicSt3_Fbs0 Write2_No1 ● Write 1
        gS1.Dispose()
        '機体4 前羽 バラバラなやつ——————————————————–
        gS1 = Graphics.FromImage(CanvasWork)												 '着色はじめ
        gS1.DrawImage(PicSt3_Fbs0_1.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 + 25 + 39 - 30 - 12 + 3 * ch_Teki1_1_Rt1_3(ti1_1), 90, 90)				 'PicSt3_Fbs0 Write2_No1 ● Write 1
        gS1.Dispose()
        '___________
        '	鎖　鎖　鎖||||||||||||||||||||||||||||||||||||||||||||||||||||||
        '　　　　　　||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
        'パターンジェネレータ 回転 ＋ 分身
        Dim matrix2L As New System.Drawing.Drawing2D.Matrix '//（１）
        ' The pivot is the centre of the 50 by 50 link: 20 + 25 across and 25 down from its
        ' top-left corner.
        matrix2L.RotateAt(1.5 * ch_Teki1_1_Rt1_10(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 25, ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113 + 25))
        '//（３）
        gSL2 = Graphics.FromImage(CanvasWork)
        '//（４）
        gSL2.Transform = matrix2L
        'パターンジェネレータ 鎖 左 回転 ——————
        gSL2.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113, 50, 50)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        'パターンジェネレータ 鎖 先端 左 乱数コレジャナイＷ——————————
        '敵の特殊移動先に自機が滞在すると黄色くなる
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= FieldHeight - 100 Then
            ' The tip uses the link's Graphics and matrix, so it swings with the link. Its 36-wide
            ' image at +27 centres on the same +45 as the link. Rnd.Next(12) lifts it by 0 to 11
            ' pixels each frame. Outside Py 80 to FieldHeight - 100 the Else branch draws a steady tip.
            gSL2.DrawImage(PicSt3_Fbs0_11.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 7), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113 + 37 - Rnd.Next(12), 36, 62)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        Else
            gSL2.DrawImage(PicSt3_Fbs0_11.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 7), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113 + 37, 36, 62)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        End If
        gSL2.Dispose()
        matrix2L.Dispose()
        '　　　　　　||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
        'パターンジェネレータ 回転 ＋ 分従
        Dim matrix2R As New System.Drawing.Drawing2D.Matrix '//（１）
        ' Right chain: same pivot rule as the left, with the angle negated.
        matrix2R.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 25, ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113 + 25))
        '//（３）
        gSR2 = Graphics.FromImage(CanvasWork)
        '//（４）
        gSR2.Transform = matrix2R
        'パターンジェネレータ 鎖 右 回転 ——————
        gSR2.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113, 50, 50)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        'パターンジェネレータ 鎖 先端 右 ——————
        '敵の特殊移動先に自機が滞在すると黄色くなる
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= FieldHeight - 100 Then
            ' Same jitter range and condition as the left tip, so both tips follow one rule.
            gSR2.DrawImage(PicSt3_Fbs0_11.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 7), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113 + 37 - Rnd.Next(12), 36, 62)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        Else
            gSR2.DrawImage(PicSt3_Fbs0_11.Image, CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 4 * ch_Teki1_1_Rt1_3(ti1_1) + 4.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 7), ch_Teki1_1_Py(ti1_1) - 10 - 24 - 38 - 50 + 113 + 37, 36, 62)	 'PicSt3_Fbs0 Write2_No1 ● Write 5
        End If
        gSR2.Dispose()
        matrix2R.Dispose()
        '　　　　　　||||||||||||||||||||||||||||||||||||||||||||||||||||||||||||
        '	鎖　鎖　鎖||||||||||||||||||||||||||||||||||||||||||||||||||||||
        '___________
	End Sub
End Class
