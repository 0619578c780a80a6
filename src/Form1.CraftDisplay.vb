' Draws the player craft, with its option units and white exhaust-shadow strips, onto a
' caller-supplied work bitmap. m_Jiki_No picks one of three sprite sets, and D2_1D picks the
' stretched 2D layout (value 1) or the fixed-size 1D layout (any other value). Each draw copies
' one cell from a sprite sheet: the row is chosen by ch_Jiki1_1_Acn times the cell height (60 for
' the body, 40 for options), and the cell is placed relative to ch_Jiki1_1_Px/Py or the option
' positions ch_Jiki1_1_Op1_1_Px/Py. Later draws cover earlier ones, so within each branch the
' craft body is drawn last and overlays its strips and options.
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 自機の描画"

    '------------------------------
    'Display_Jiki1_1（作業中キャンバスに自機を描画）
    '------------------------------
    Sub Display_Jiki1_1(ByVal CanvasWork As Bitmap)
        ' All drawing lands directly in CanvasWork, so the caller sees the result in the same
        ' bitmap it passed in. The Using block disposes only the Graphics object and leaves the
        ' bitmap to its owner. If m_Jiki_No is not 1, 2 or 3, no block runs and the canvas is left
        ' unchanged.
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        ' Craft 1 has no separate option units. Only the two white strips under the body and the
        ' body itself are drawn.
        If m_Jiki_No = 1 Then
            ' In 2D mode the 50-pixel-wide body cell is drawn as two 25-pixel halves, each
            ' stretched on its own. The left half grows leftward by ch_Jiki1_1_Sx1_1, so its right
            ' edge stays at Px+25. For example, Px=100 and Sx1_1=10 give x=90 and width 35, ending
            ' at 125. The right half starts at Px+25 and grows rightward by Sx1_2. Heights become
            ' 60+Sy and the top moves up by Sy/2, so the vertical centre stays at Py+25. For
            ' example, Sy=8 gives top Py-9 and height 68, with centre Py-9+34=Py+25. The strips
            ' stretch the whole fixed source cell, widening by Sx/4 and lengthening by Sy plus 6
            ' pixels per ch_Jiki1_1_BkfCnt1_1. Divisions produce Double values, so CInt rounds
            ' them, and ties go to even: Px=100 gives CInt(110.5)=110, while Px=101 gives
            ' CInt(111.5)=112.
            If D2_1D = 1 Then
                'ショット数が4の時
                'ハイパーバルカン不使用

                'デフォルトの表示（2D）

                'オプション（背景色の黒色を白色に変換　結果は白い影となる）
                'オプション1
                gWork.DrawImage(PicJiki1_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2 + 6.5 + 4), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_1 / 2 + 47)), New Size(CInt(12 + ch_Jiki1_1_Sx1_1 / 4), 6 + ch_Jiki1_1_Sy1_1 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(12, 66)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki1_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 6.5 - 4 + ch_Jiki1_1_Sx1_2 / 8), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_2 / 2 + 47)), New Size(CInt(12 + ch_Jiki1_1_Sx1_2 / 4), 6 + ch_Jiki1_1_Sy1_2 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(12, 66)), GraphicsUnit.Pixel)

                'メイン（画像の切り抜きはオプションの切り抜きと異なり左逆右メイン）
                'メイン1
                gWork.DrawImage(PicJiki1.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5)), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
                'メイン2
                gWork.DrawImage(PicJiki1.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px + 25, CInt(ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5)), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

            Else
                'デフォルトの表示（1D）
                'オプションは無し

                'オプション（背景色である黒色を白色に変換 結果は白い影となる）
                'オプション1
                gWork.DrawImage(PicJiki1_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 6.5 + 4), ch_Jiki1_1_Py + 49), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(12, 66)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki1_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 6.5 - 4), ch_Jiki1_1_Py + 49), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(12, 66)), GraphicsUnit.Pixel)

                'メイン
                gWork.DrawImage(PicJiki1.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New Size(50, 60)),
                New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(50, 60)), GraphicsUnit.Pixel)

            End If

        End If

        ' Craft 2 adds two option units whose centres are held in ch_Jiki1_1_Op1_1_Px/Py(0) and
        ' (1). Each 20x40 option cell is drawn with its top-left at (x-10, y-20), so the stored
        ' point is its centre. Each option's strip starts 6 pixels right of that left edge and 15
        ' pixels below the centre, and grows 6 pixels in length per ch_Jiki1_1_BkfCnt1_1. All
        ' option strips and option bodies come before the main strips and body, so the body covers
        ' any option that overlaps it.
        If m_Jiki_No = 2 Then
            '自機スプライト2

            If D2_1D = 1 Then
                'ショット数が4の時
                'ハイパーバルカン不使用

                'デフォルトの表示（2D）

                'オプションショットは塗りつぶされた白いビットマップを描画
                'ショットは白いためオプションと自機の影と色が区別できるように工夫する必要がある
                'オプション1
                gWork.DrawImage(PicJiki2_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 4, ch_Jiki1_1_Op1_1_Py(0) - 20 + 35), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 46)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki2_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 4, ch_Jiki1_1_Op1_1_Py(1) - 20 + 35), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 46)), GraphicsUnit.Pixel)
                'オプション
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_1 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the right 10-pixel half of option 0's cell, starting at the option's
                ' centre x and widened by ch_Jiki1_1_Sx1_2. The options reuse the body's stretch
                ' values (Sx1_1/Sy1_1 on the left, Sx1_2/Sy1_2 on the right), so they deform in
                ' step with the craft. With Sx1_2=0 and Sy1_2=0 this reduces to the unstretched
                ' 10x40 half at (x, y-20).
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 10, CInt(ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_2 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the left half of option 1's cell. Its left edge moves left by
                ' ch_Jiki1_1_Sx1_1, so its right edge stays fixed at the option's centre x,
                ' matching how the body's left half grows.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_1 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the right half of option 1's cell, mirroring the option 0 draw above
                ' with index 1. It must follow the left half so that, where the two overlap under
                ' stretching, the right half sits on top.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 10, CInt(ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_2 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)

                'オプション（背景色の黒色を白色に変換　結果は白い影となる）
                'オプション1
                gWork.DrawImage(PicJiki2_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2 + 5.5 + 2), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_1 / 2 + 47)), New Size(CInt(14 + ch_Jiki1_1_Sx1_1 / 4), 3 + ch_Jiki1_1_Sy1_1 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki2_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 5.5 - 2 + ch_Jiki1_1_Sx1_2 / 8), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_2 / 2 + 47)), New Size(CInt(14 + ch_Jiki1_1_Sx1_2 / 4), 3 + ch_Jiki1_1_Sy1_2 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)

                'メイン（画像の切り抜きはオプションの切り抜きと異なり左逆右メイン）
                'メイン1
                gWork.DrawImage(PicJiki2.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5)), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
                'メイン2
                gWork.DrawImage(PicJiki2.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px + 25, CInt(ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5)), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

            Else
                'デフォルトの表示（1D）

                'オプションショットは塗りつぶされた白いビットマップを描画
                'ショットは白いためオプションと自機の影と色が区別できるように工夫する必要がある
                'オプション1
                gWork.DrawImage(PicJiki2_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 4, ch_Jiki1_1_Op1_1_Py(0) - 20 + 35), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 46)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki2_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 4, ch_Jiki1_1_Op1_1_Py(1) - 20 + 35), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 46)), GraphicsUnit.Pixel)
                'オプション
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10, ch_Jiki1_1_Op1_1_Py(0) - 20), New Size(20, 40)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10, ch_Jiki1_1_Op1_1_Py(1) - 20), New Size(20, 40)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)

                'オプション（背景色である黒色を白色に変換 結果は白い影となる）
                'オプション1
                gWork.DrawImage(PicJiki2_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 5.5 + 2), ch_Jiki1_1_Py + 49), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki2_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 5.5 - 2), ch_Jiki1_1_Py + 49), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)

                'メイン
                gWork.DrawImage(PicJiki2.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New Size(50, 60)),
                New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(50, 60)), GraphicsUnit.Pixel)

            End If

        End If

        'オプションショットの数が4つの場合
        If m_Jiki_No = 3 Then
            '自機スプライト3

            If D2_1D = 1 Then
                'ショット数が4の時
                'ハイパーバルカン不使用

                'デフォルトの表示（2D）

                'オプションショットも塗りつぶされた白いビットマップを描画
                'ショットは白いためオプションと自機の影と色が区別できるように工夫する必要がある
                'オプション1
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 7, ch_Jiki1_1_Op1_1_Py(0) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 7, ch_Jiki1_1_Op1_1_Py(1) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                'オプション3
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 7, ch_Jiki1_1_Op1_1_Py(2) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                'オプション4
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 7, ch_Jiki1_1_Op1_1_Py(3) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)

                'オプション
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_1 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' Craft 3 has four options, so ch_Jiki1_1_Op1_1_Px/Py must have at least four
                ' elements. Otherwise the reads at indexes 2 and 3 throw. The option bodies reuse
                ' craft 2's option sheet, PicJiki2_Op0. Only the option strips (14 wide, left edge
                ' at x-7, starting 10 below the centre) and the body sheets differ from craft 2.
                ' This draw is the stretched right half of option 0.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 10, CInt(ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_2 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the stretched left half of option 1. It uses ch_Jiki1_1_Sx1_1/Sy1_1,
                ' the same stretch values the body's left half uses.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_1 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the stretched right half of option 1. It uses ch_Jiki1_1_Sx1_2/Sy1_2,
                ' so the right halves of all four options widen together with the body's right
                ' half.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 10, CInt(ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_2 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the left half of option 2. Because the option positions are read
                ' separately from the body position, an option drawn here can sit anywhere
                ' relative to the body, and the stretch still anchors its right edge at its own
                ' centre x.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10 - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Op1_1_Py(2) - ch_Jiki1_1_Sy1_1 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the right half of option 2. Its source x of 10 selects the right
                ' column of the 20-pixel-wide option cell in the same Acn row.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10 + 10, CInt(ch_Jiki1_1_Op1_1_Py(2) - ch_Jiki1_1_Sy1_2 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This draws the left half of option 3, the highest index read. All four option
                ' strips were drawn earlier in this branch, so every option body covers every
                ' strip.
                gWork.DrawImage(PicJiki2_Op0.Image,
                 New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10 - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Op1_1_Py(3) - ch_Jiki1_1_Sy1_1 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)),
                 New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                ' This is the last option draw before the body's white strips and the two body
                ' halves. Those later draws overlay this option wherever they overlap.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10 + 10, CInt(ch_Jiki1_1_Op1_1_Py(3) - ch_Jiki1_1_Sy1_2 / 2 - 20)), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)

                'オプション（背景色の黒色を白色に変換　結果は白い影となる）
                'オプション1
                gWork.DrawImage(PicJiki3_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2 + 4.5 + 2), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_1 / 2 + 49)), New Size(CInt(16 + ch_Jiki1_1_Sx1_1 / 4), 4 + ch_Jiki1_1_Sy1_1 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(16, 66)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki3_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 4.5 - 2 + ch_Jiki1_1_Sx1_2 / 8), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_2 / 2 + 49)), New Size(CInt(16 + ch_Jiki1_1_Sx1_2 / 4), 4 + ch_Jiki1_1_Sy1_2 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(16, 66)), GraphicsUnit.Pixel)

                'メイン
                'メイン1
                gWork.DrawImage(PicJiki3.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, CInt(ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5)), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
                New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
                'メイン2
                gWork.DrawImage(PicJiki3.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px + 25, CInt(ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5)), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
                New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

            Else
                'デフォルトの表示（1D）

                '自機オプション
                'オプションショットは塗りつぶされた白いビットマップを描画
                'ショットは白いため自機の輪郭が作成できるため影を作る必要なし
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 7, ch_Jiki1_1_Op1_1_Py(0) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                ' In the 1D branch each option's strip is immediately followed by its body, unlike
                ' the 2D branch, which draws all strips first. So here a later option's strip can
                ' cover an earlier option's body, while each option still covers its own strip.
                ' This draw places option 0's unstretched 20x40 cell centred on its stored point.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10, ch_Jiki1_1_Op1_1_Py(0) - 20), New Size(20, 40)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                ' This draws option 1's strip. It sits 7 pixels left of centre and 10 pixels below
                ' it, and its length is 6 times ch_Jiki1_1_BkfCnt1_1, so a count of 0 gives a
                ' zero-height target.
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 7, ch_Jiki1_1_Op1_1_Py(1) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                ' This draws option 1's body over the strip just drawn, using the same
                ' ch_Jiki1_1_Acn row as every other sprite in this call.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10, ch_Jiki1_1_Op1_1_Py(1) - 20), New Size(20, 40)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                ' This draws option 2's strip, placed the same way as the others relative to its
                ' own centre.
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 7, ch_Jiki1_1_Op1_1_Py(2) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                ' This draws option 2's body, covering its strip and option 1's body wherever they
                ' overlap.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10, ch_Jiki1_1_Op1_1_Py(2) - 20), New Size(20, 40)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                ' This draws option 3's strip, the last option strip. Its source cell is 14x56
                ' starting at row 40*Acn, the same cell the 2D branch uses.
                gWork.DrawImage(PicJiki3_Op0_Bkf00.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 7, ch_Jiki1_1_Op1_1_Py(3) - 20 + 30), New Size(14, 6 * ch_Jiki1_1_BkfCnt1_1)),
                 New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(14, 56)), GraphicsUnit.Pixel)
                ' This draws option 3's body. After it come the two body strips, which grow 7
                ' pixels per ch_Jiki1_1_BkfCnt1_1 in this branch rather than 6, and then the
                ' unstretched 50x60 body, which is drawn last.
                gWork.DrawImage(PicJiki2_Op0.Image,
                New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10, ch_Jiki1_1_Op1_1_Py(3) - 20), New Size(20, 40)),
                New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)

                'オプション（背景色である黒色を白色に変換 結果は白い影となる）
                'オプション1
                gWork.DrawImage(PicJiki3_Bkf00.Image,
                New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 4.5 + 2), ch_Jiki1_1_Py + 49), New Size(16, 7 * ch_Jiki1_1_BkfCnt1_1)),
                New Rectangle(New Point(0, 0), New Size(16, 66)), GraphicsUnit.Pixel)
                'オプション2
                gWork.DrawImage(PicJiki3_Bkf00.Image,
                 New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 4.5 - 2), ch_Jiki1_1_Py + 49), New Size(16, 7 * ch_Jiki1_1_BkfCnt1_1)),
                 New Rectangle(New Point(0, 0), New Size(16, 66)), GraphicsUnit.Pixel)

                'メイン
                gWork.DrawImage(PicJiki3.Image,
                New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New Size(50, 60)),
                New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(50, 60)), GraphicsUnit.Pixel)

            End If

        End If

        End Using
    End Sub
#End Region

End Class
