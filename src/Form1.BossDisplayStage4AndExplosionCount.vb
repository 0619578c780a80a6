' Draws one medium enemy from the shared ch_Teki1_1_* arrays by layering PictureBox images onto a
' bitmap, and runs the per-call counter that retires that enemy and awards points. Both procedures
' index those arrays with ti1_1, so the position, spread and counter values set elsewhere drive
' what is drawn. Rt1_2 to Rt1_5 push mirrored left and right parts outward, BkfCnt1_1 grows some
' strips upward, and Rt1_10 turns two lower parts in opposite directions. The counter stops the
' enemy each call, and once it reaches its limit it parks the enemy, clears its active flag and
' adds score.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '---〓-----------------------------------------------------------------------
    '　宣言(Form1)
    '
    '---------------------------------------------------------------------〓---


    '---〓-----------------------------------------------------------------------
    '　型定義(teki)
    '
    '---------------------------------------------------------------------〓---

    '---〓-----------------------------------------------------------------------
    '　パターンパーツ
    '
    '---------------------------------------------------------------------〓---

#Region " パターン定義 "

    '---〓-----------------------------------------------------------------------
    '　パターンパーツを組み合わせて、キャラクタ画像を生成する
    '
    '---------------------------------------------------------------------〓---

    '--------------------------------------------------------------------------
    '　中敵機１
    '
    '--------------------------------------------------------------------------
    Sub Display_Ptn_Teki_56_No4(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)
        ' Unrotated parts are painted in call order, so earlier images lie under later ones. Every
        ' part, including each mirrored pair, is centred on Px+15. For example, the 70-wide body
        ' at Px-20 and the 90-wide image at Px-30 both centre there.
        Dim Gr1_4 As Graphics

        Gr1_4 = Graphics.FromImage(CanvasWork)
        Gr1_4.DrawImage(PicSzak6_0.Image, ch_Teki1_1_Px(ti1_1) - 30, ch_Teki1_1_Py(ti1_1) - 20 + 49, 90, 90)
        Gr1_4.DrawImage(PicSt4_Fbs0_0.Image, ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 + 49 - 3 - 40 + 4 * ch_Teki1_1_Rt1_3(ti1_1), 100, 200)
        Gr1_4.DrawImage(PicSt4_Fbs0_0.Image, ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 + 49 - 3 - 40 + 4 * ch_Teki1_1_Rt1_3(ti1_1), 100, 200)

        ' The top and the height both move with BkfCnt1_1, so the strip's bottom edge stays at
        ' Py-8 and it grows upward 8 px per count. A count of 3 gives 24 px starting at Py-32, and
        ' a count of 0 gives zero height.
        Gr1_4.DrawImage(PicSt4_Fbs0_11_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 1, ch_Teki1_1_Py(ti1_1) - 20 + 12 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 8 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        Gr1_4.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(ti1_1) - 20, ch_Teki1_1_Py(ti1_1) - 20, 70, 70)
        Gr1_4.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(ti1_1) - 20 - 35 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34, 70, 70)
        Gr1_4.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(ti1_1) - 20 + 35 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34, 70, 70)
        Gr1_4.DrawImage(PicSt4_Fbs0_2.Image, ch_Teki1_1_Px(ti1_1) - 29 - 44 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 5.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 + 171, 88, 212)
        Gr1_4.DrawImage(PicSt4_Fbs0_3.Image, ch_Teki1_1_Px(ti1_1) - 29 + 44 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 5.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 + 171, 88, 212)
        Gr1_4.DrawImage(PicSt4_Fbs0_1.Image, ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 5.1 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44, 100, 200)
        Gr1_4.DrawImage(PicSt4_Fbs0_1.Image, ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 5.1 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44, 100, 200)

        ' The strip grows upward 13 px per BkfCnt1_1 count from a fixed bottom edge at Py-177. It
        ' is drawn before the 200-tall part at Py-227, which then covers it where they overlap.
        Gr1_4.DrawImage(PicSt4_Fbs0_1_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) + 38, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 + 50 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Gr1_4.DrawImage(PicSt4_Fbs0_1.Image, ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129, 100, 200)

        Gr1_4.DrawImage(PicSt4_Fbs0_1_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 38, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 + 50 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Gr1_4.DrawImage(PicSt4_Fbs0_1.Image, ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129, 100, 200)

        Gr1_4.DrawImage(PicSt4_Fbs0_9.Image, ch_Teki1_1_Px(ti1_1) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 6 * ch_Teki1_1_Rt1_5(ti1_1) + 24, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 144, 92, 340)
        Gr1_4.DrawImage(PicSt4_Fbs0_9.Image, ch_Teki1_1_Px(ti1_1) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 6 * ch_Teki1_1_Rt1_5(ti1_1) + 24, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 144, 92, 340)
        Gr1_4.DrawImage(PicSt4_Fbs0_8.Image, ch_Teki1_1_Px(ti1_1) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 6 * ch_Teki1_1_Rt1_5(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97, 140, 200)
        Gr1_4.DrawImage(PicSt4_Fbs0_8.Image, ch_Teki1_1_Px(ti1_1) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 6 * ch_Teki1_1_Rt1_5(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97, 140, 200)
        Gr1_4.DrawImage(PicSt4_Fbs0_6.Image, ch_Teki1_1_Px(ti1_1) - 68 - 83 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 4.7 * ch_Teki1_1_Rt1_5(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67, 166, 166)
        Gr1_4.DrawImage(PicSt4_Fbs0_7.Image, ch_Teki1_1_Px(ti1_1) - 68 + 83 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 4.7 * ch_Teki1_1_Rt1_5(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67, 166, 166)
        Gr1_4.DrawImage(PicSt4_Fbs0_4.Image, ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85, 100, 200)
        Gr1_4.DrawImage(PicSt4_Fbs0_5.Image, ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1), ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85, 100, 200)
        ' This disposes the unrotated Graphics before the rotated ones are made. Each Graphics
        ' created from CanvasWork carries its own Transform.
        Gr1_4.Dispose()

        ' Each side gets its own Graphics and Matrix, so the left rotation never applies to the
        ' right-side drawing.
        Dim Gr As Graphics
        Dim Mt As New Matrix

        ' The pivot sits at the drawing x+30 and Py-26+30 = Py+4, which is the centre of the 60x60
        ' PicSzak3_0 drawn below. RotateAt takes degrees, so the part turns about its own centre.
        Mt.RotateAt(1.5 * ch_Teki1_1_Rt1_10(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40 + 30, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 30))
        Gr = Graphics.FromImage(CanvasWork)
        Gr.Transform = Mt
        Gr.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(ti1_1) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122, 60, 60)
        ' The hanging image is 52 wide and starts 4 px in, so it shares the 60-wide part's centre
        ' line and begins 47 px lower, at Py+21. It is raised by Rnd.Next(12) only while Py is
        ' between 80 and FieldHeight-100; outside that band it is drawn with no jitter.
        If (ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= FieldHeight - 100) Then
            Gr.DrawImage(PicSt4_Fbs0_10.Image, ch_Teki1_1_Px(ti1_1) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40 + 4, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 47 - Rnd.Next(12), 52, 76)
        Else
            Gr.DrawImage(PicSt4_Fbs0_10.Image, ch_Teki1_1_Px(ti1_1) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - ch_Teki1_1_Rt1_3(ti1_1) - 8.2 * ch_Teki1_1_Rt1_4(ti1_1) - 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40 + 4, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 47, 52, 76)
        End If

        Dim Gr3 As Graphics
        Dim Mt3 As New Matrix

        ' This mirrors the left side: the pivot is taken on the right-hand x and the angle is
        ' negated, so the two parts turn opposite ways by equal amounts.
        Mt3.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40 + 30, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 30))
        Gr3 = Graphics.FromImage(CanvasWork)
        Gr3.Transform = Mt3
        Gr3.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(ti1_1) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122, 60, 60)
        If (ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= FieldHeight - 100) Then
            Gr3.DrawImage(PicSt4_Fbs0_10.Image, ch_Teki1_1_Px(ti1_1) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40 + 4, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 47 - Rnd.Next(12), 52, 76)
        Else
            Gr3.DrawImage(PicSt4_Fbs0_10.Image, ch_Teki1_1_Px(ti1_1) - 55 + 70 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + ch_Teki1_1_Rt1_3(ti1_1) + 8.2 * ch_Teki1_1_Rt1_4(ti1_1) + 6 * ch_Teki1_1_Rt1_5(ti1_1) + 40 + 4, ch_Teki1_1_Py(ti1_1) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 47, 52, 76)
        End If
        ' Both Graphics and both Matrix objects are disposed only here, after every rotated draw
        ' is finished.
        Gr.Dispose()
        Mt.Dispose()
        Gr3.Dispose()
        Mt3.Dispose()

    End Sub


#End Region

#Region " 初期キャラクタ定義 "

    '-------------------------------------------------------------------------------
    '　中敵機１
    '
    '-------------------------------------------------------------------------------
    Public Sub Ptn_ch_Teki1_1_BonBon_Cnt(ByVal ti1_1 As Integer)

        ' Motion is zeroed on every call, so the enemy stays in place for the whole count.
        ch_Teki1_1_Dx(ti1_1) = 0
        ch_Teki1_1_Dy(ti1_1) = 0

        ch_Teki1_1_BonBon_Cnt(ti1_1) += 1

        ' Retirement happens on the call that brings the count to 22 or more.
        If ch_Teki1_1_BonBon_Cnt(ti1_1) >= 22 Then  'パターン数
            ' The enemy is moved off-screen instead of being removed, so its array slot stays in
            ' place.
            ch_Teki1_1_Px(ti1_1) = 3550 'オフスクリーン化
            ' VB "/" yields a Double, which is rounded on assignment. For example, FieldWidth = 270 and
            ' WG = 0 give 120.
            ch_Teki1_1_Py(ti1_1) = (FieldWidth - 30) / 2 + WG                'オフスクリーン化（スコアバーに隠す）
            ' Mrt1_1 and Mr1_1 are cleared only for backgrounds 1 to 7 and slots 0 to 9.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If ti1_1 >= 0 And ti1_1 <= 9 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    ch_Teki1_1_Mr1_1(ti1_1) = 0
                End If
            End If
            ' The count is left at 23, above the limit, and the flags are cleared, so the slot
            ' reads as inactive.
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 23
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_Active(ti1_1) = 0
            ' Only the branch for the current m_Jiki_No adds points. For example, ti1_1 = 3,
            ' m_Jiki_No = 2 and m_Back_No = 4 give (32+10)*2*4 = 336. A value of m_Jiki_No outside
            ' 1 to 3 adds nothing.
            If m_Jiki_No = 1 Then m_Score_p1 += (32 + 2 * (2 + ti1_1)) * m_Jiki_No * m_Back_No
            If m_Jiki_No = 2 Then m_Score_p2 += (32 + 2 * (2 + ti1_1)) * m_Jiki_No * m_Back_No
            If m_Jiki_No = 3 Then m_Score_p3 += (32 + 2 * (2 + ti1_1)) * m_Jiki_No * m_Back_No
            ' This count goes up even when no score branch fired.
            m_Gekituisuu += 1
        End If

    End Sub


#End Region

End Class
