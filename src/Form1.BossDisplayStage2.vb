' Paints one frame of a large multi-part enemy onto a bitmap passed in by the caller. Positions
' come from the per-enemy arrays indexed by ti1_1 (Px, Py, the Rt1_* spread values, Rot1_3, Rt1_10
' and BkfCnt1_1), and the pictures come from the Image of the form's picture boxes. Parts are
' drawn back to front, so the order of the calls sets which piece covers which. Unrotated pieces
' share one Graphics. Each rotated piece gets its own Graphics whose Transform is a Matrix built
' with RotateAt, so a rotation never carries into later draws. The arrays are only read, and Rnd
' is used only for the two muzzle flashes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '乱数発生オブジェクト

    '****************************************************************************************
    '*Name　　　：Display_Ptn_Teki_56_No2
    '*Purpose 　：描画処理－敵機　56
    '*Arguments ：都度
    Public Sub Display_Ptn_Teki_56_No2(ByVal CanvasWork As Bitmap, ti1_1 As Integer)
        ' gWork never gets a Transform, so all its draws stay unrotated. End Using releases it at
        ' the end of the method, after the rotated parts have drawn on the same bitmap through
        ' their own Graphics objects.
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        ' Like most left/right pairs below, these two copies mirror each other about x = Px + 15:
        ' both are 70 wide, one starts at Px - 55 and the other at Px + 15, and Rt1_2 pushes them
        ' apart by 0.8 pixel per unit. With Rt1_2 = 10 the x values are CInt(Px - 63) and CInt(Px
        ' + 23). Rt1_3 moves both down 3 pixels per unit from Py - 30.
        gWork.DrawImage(PicSt2_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 + 41 - 30 + 3 * ch_Teki1_1_Rt1_3(ti1_1), 70, 160)
        gWork.DrawImage(PicSt2_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 + 41 - 30 + 3 * ch_Teki1_1_Rt1_3(ti1_1), 70, 160)

        ' The strip's bottom edge stays fixed at Py + 5 while it grows upward 5 pixels per
        ' BkfCnt1_1 step. With BkfCnt1_1 = 3 it starts at Py - 10 with height 15. Every Bkf00
        ' image in this method uses this pattern: top = base - k * count, height = k * count.
        gWork.DrawImage(PicSt2_Fbs0_11_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 11, ch_Teki1_1_Py(ti1_1) - 5 + 10 - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1), 8, 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' This piece is centred on x = Px + 15, like the strip (Px + 11 to Px + 19). Its top at Py
        ' + 10 sits just below the strip's fixed bottom edge.
        gWork.DrawImage(PicSt2_Fbs0_0.Image, ch_Teki1_1_Px(ti1_1) + 7, ch_Teki1_1_Py(ti1_1) - 5 + 15, 16, 60)

        ' The 40x40 body spans Px - 5 to Px + 35, so its centre, x = Px + 15, is the mirror axis
        ' of the paired parts.
        gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)

        ' Each strip rides on a Szak3 piece drawn next. The left strip starts 46 pixels right of
        ' the left piece's x. The right strip starts 4 pixels right of the right piece's x. With
        ' widths 10 and 60 this places the two strips as mirror images about Px + 15. Their bottom
        ' edge stays at Py - 28.
        gWork.DrawImage(PicSt2_Fbs0_12_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 46), ch_Teki1_1_Py(ti1_1) - 5 - 36 + 13 - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1), 10, 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gWork.DrawImage(PicSt2_Fbs0_13_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 4), ch_Teki1_1_Py(ti1_1) - 5 - 36 + 13 - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1), 10, 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' These 60x60 squares, with their top at Py - 41, are drawn after the strips, so they
        ' cover whatever part of the strips lies inside them.
        gWork.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36, 60, 60)
        gWork.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36, 60, 60)

        ' Rt1_3 adds 2.7 pixels per unit on top of the 0.9 * Rt1_2 spread. The pieces further out
        ' keep adding terms (Rt1_4, Rt1_5, Rt1_6), so outer parts move further than inner ones.
        gWork.DrawImage(PicSzak4_0.Image, _
        CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30, 70, 70)
        gWork.DrawImage(PicSzak4_0.Image, _
        CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30, 70, 70)

        ' With the constants folded, the top is at Py - 58. Rt1_4 adds 5.6 pixels of spread per
        ' unit.
        gWork.DrawImage(PicSt2_Fbs0_2.Image, _
        CInt(ch_Teki1_1_Px(ti1_1) - 16 - 31 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1) - 5.6 * ch_Teki1_1_Rt1_4(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47, 62, 160)
        gWork.DrawImage(PicSt2_Fbs0_2.Image, _
        CInt(ch_Teki1_1_Px(ti1_1) - 16 + 31 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1) + 5.6 * ch_Teki1_1_Rt1_4(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47, 62, 160)

        ' These are two different images, and unlike the other pairs they are not mirrored about
        ' Px + 15: before the spreads, the left 80-wide piece is centred at Px - 45 and the right
        ' one at Px + 55. Their top folds to Py - 280. Rt1_6 counts 2.2 per unit here, while the
        ' legs below use 4.8.
        gWork.DrawImage(PicSt2_Fbs0_9.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1) - 5.6 * ch_Teki1_1_Rt1_4(ti1_1) - 3.9 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 - 164, 80, 192)
        gWork.DrawImage(PicSt2_Fbs0_10.Image, _
             CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1) + 5.6 * ch_Teki1_1_Rt1_4(ti1_1) + 3.9 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1)), _
              ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 - 164, 80, 192)

        ''第二行列変換を行う処理－左側足
        '******************************************************
        '******************************************************
        Dim Matx10 As New System.Drawing.Drawing2D.Matrix '行列クラス

        '回転角度の基準点
        Matx10.RotateAt(ch_Teki1_1_Rt1_10(ti1_1), New System.Drawing.Point( _
        CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1) - 5.6 * ch_Teki1_1_Rt1_4(ti1_1) - 3.9 * ch_Teki1_1_Rt1_5(ti1_1) - 4.8 * ch_Teki1_1_Rt1_6(ti1_1) + 20 + 15), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 + 97 + 132))

        ' A separate Graphics is opened on the same bitmap because Transform belongs to each
        ' Graphics object; setting it on gWork would rotate every later gWork draw.
        With Graphics.FromImage(CanvasWork)
            ' Matx10 turns Rt1_10 degrees about a pivot 15 pixels right of the leg's x, at the
            ' leg's top y (Py + 113). That point is the top centre of the 30-wide image, so the
            ' leg swings from its upper end.
            .Transform = Matx10
            .DrawImage(PicSt2_Fbs0_6.Image, _
           CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1) - 5.6 * ch_Teki1_1_Rt1_4(ti1_1) - 3.9 * ch_Teki1_1_Rt1_5(ti1_1) - 4.8 * ch_Teki1_1_Rt1_6(ti1_1) + 20), _
           ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 + 97 + 132, 30, 158)
            ' Disposing this temporary Graphics ends the rotated draw and leaves gWork untouched.
            .Dispose()
        End With
        Matx10.Dispose()

        ''第二行列変換を行う処理－右側足
        '******************************************************
        '******************************************************
        Dim Matx11 As New System.Drawing.Drawing2D.Matrix '行列クラス
        '回転角度の基準点
        Matx11.RotateAt(-ch_Teki1_1_Rt1_10(ti1_1), New System.Drawing.Point( _
        CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1) + 5.6 * ch_Teki1_1_Rt1_4(ti1_1) + 3.9 * ch_Teki1_1_Rt1_5(ti1_1) + 4.8 * ch_Teki1_1_Rt1_6(ti1_1) + 20 + 15), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 + 97 + 132))

        ' The right leg repeats the left-leg steps with the angle negated. With Rt1_10 = 10 the
        ' two legs turn 10 degrees in opposite directions, as mirror images about Px + 15.
        With Graphics.FromImage(CanvasWork)
            .Transform = Matx11
            .DrawImage(PicSt2_Fbs0_6.Image, _
             CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1) + 5.6 * ch_Teki1_1_Rt1_4(ti1_1) + 3.9 * ch_Teki1_1_Rt1_5(ti1_1) + 4.8 * ch_Teki1_1_Rt1_6(ti1_1) + 20), _
              ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 + 97 + 132, 30, 158)
            .Dispose()
        End With
        Matx11.Dispose()

        ' These pieces start at Py - 19, and the legs start lower, at Py + 113. Because this pair
        ' is drawn after the legs, it covers the legs' upper ends where they overlap.
        gWork.DrawImage(PicSt2_Fbs0_5.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1) - 5.6 * ch_Teki1_1_Rt1_4(ti1_1) - 3.9 * ch_Teki1_1_Rt1_5(ti1_1) - 4.8 * ch_Teki1_1_Rt1_6(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 + 97, 70, 160)
        gWork.DrawImage(PicSt2_Fbs0_5.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1) + 5.6 * ch_Teki1_1_Rt1_4(ti1_1) + 3.9 * ch_Teki1_1_Rt1_5(ti1_1) + 4.8 * ch_Teki1_1_Rt1_6(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58 + 97, 70, 160)

        ' The top is at Py - 116. Like the pair before it, this pair spreads by Rt1_2 through
        ' Rt1_5 but not by Rt1_6.
        gWork.DrawImage(PicSt2_Fbs0_3.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(ti1_1) - 2.7 * ch_Teki1_1_Rt1_3(ti1_1) - 5.6 * ch_Teki1_1_Rt1_4(ti1_1) - 3.9 * ch_Teki1_1_Rt1_5(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58, 100, 140)
        gWork.DrawImage(PicSt2_Fbs0_4.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(ti1_1) + 2.7 * ch_Teki1_1_Rt1_3(ti1_1) + 5.6 * ch_Teki1_1_Rt1_4(ti1_1) + 3.9 * ch_Teki1_1_Rt1_5(ti1_1)), _
        ch_Teki1_1_Py(ti1_1) - 5 - 36 + 30 - 47 - 58, 100, 140)

        ' This is the same image as the pair at Py - 19, drawn again higher, at Py - 141, with a
        ' wider spread of 1.9 per unit of Rt1_2. Here Rt1_3 lifts the piece 4 pixels per unit,
        ' whereas the first pair moves down 3 per unit. With Rt1_3 = 5 this piece rises to Py -
        ' 161.
        gWork.DrawImage(PicSt2_Fbs0_5.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 1.9 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1), 70, 160)
        gWork.DrawImage(PicSt2_Fbs0_5.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 1.9 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1), 70, 160)

        ' Every part from here to the barrels is placed relative to the line Py - 141 - 4 * Rt1_3,
        ' so Rt1_3 moves that whole group together. This pair sits 51 pixels below the line.
        gWork.DrawImage(PicSt2_Fbs0_7.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) + 51, 100, 70)
        gWork.DrawImage(PicSt2_Fbs0_7.Image, _
         CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) + 51, 100, 70)

        ''第二行列変換を行う処理－左側弾倉アタッチメント
        '******************************************************
        '******************************************************
        Dim Matx12 As New System.Drawing.Drawing2D.Matrix '行列クラス
        '回転角度の基準点
        Matx12.RotateAt(-16, New System.Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 - 30 + 14), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39))

        ' This tilted attachment turns -16 degrees about x = its draw x + 14, the centre of the
        ' 28-wide image, and y = Py - 155 - 4 * Rt1_3, its fixed bottom edge. It leans from its
        ' base while BkfCnt1_1 lengthens it upward 16 pixels per unit.
        With Graphics.FromImage(CanvasWork)
            .Transform = Matx12
            .DrawImage(PicSt2_Fbs0_14_Bkf00.Image, _
                 CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 - 30), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        Matx12.Dispose()

        ''第二行列変換を行う処理－左上弾倉アタッチメント
        '******************************************************
        '******************************************************
        Dim Matx13 As New System.Drawing.Drawing2D.Matrix '行列クラス
        ' This piece sits 60 pixels right of the previous one on the same base and turns +16
        ' degrees, so the two tops lean away from the upright middle piece.
        Matx13.RotateAt(16, New System.Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 + 30 + 14), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39))
        With Graphics.FromImage(CanvasWork)
            .Transform = Matx13
            .DrawImage(PicSt2_Fbs0_14_Bkf00.Image, _
              CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 + 30), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))


            .Dispose()
        End With
        Matx13.Dispose()

        ' The middle attachment of the left trio is drawn through gWork without rotation, 30
        ' pixels from each tilted neighbour.
        gWork.DrawImage(PicSt2_Fbs0_14_Bkf00.Image, _
             CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' The 140x100 mount's top, at Py - 194 - 4 * Rt1_3, is 39 pixels above the attachments'
        ' base, and it is drawn after them, so it covers their lower ends.
        gWork.DrawImage(PicSt2_Fbs0_8.Image, _
             CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53, 140, 100)

        ''第二行列変換を行う処理－右上弾倉アタッチメント
        '******************************************************
        '******************************************************
        Dim Matx15 As New System.Drawing.Drawing2D.Matrix '行列クラス
        ' The right trio mirrors the left one about Px + 15. The piece 30 pixels left of centre
        ' again turns -16 degrees, and the one 30 pixels right turns +16.
        Matx15.RotateAt(-16, New System.Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 - 30 + 14), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39))
        With Graphics.FromImage(CanvasWork)
            .Transform = Matx15
            .DrawImage(PicSt2_Fbs0_14_Bkf00.Image, _
              CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 - 30), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        Matx15.Dispose()

        ''第二行列変換を行う処理－右上弾倉アタッチメント
        '******************************************************
        '******************************************************
        Dim Matx16 As New System.Drawing.Drawing2D.Matrix '行列クラス
        Matx16.RotateAt(16, New System.Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 + 30 + 14), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39))
        With Graphics.FromImage(CanvasWork)
            .Transform = Matx16
            .DrawImage(PicSt2_Fbs0_14_Bkf00.Image, _
              CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56 + 30), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        Matx16.Dispose()

        gWork.DrawImage(PicSt2_Fbs0_14_Bkf00.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 56), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 39 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 28, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        ' The right mount is drawn after its attachments, so it covers them the same way as on the
        ' left.
        gWork.DrawImage(PicSt2_Fbs0_8.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53, 140, 100)

        ''第二行列変換を行う処理－左砲身
        '******************************************************
        '******************************************************
        Dim Matx9 As New System.Drawing.Drawing2D.Matrix '行列クラス
        '回転角度の基準点
        Matx9.RotateAt(-3 * ch_Teki1_1_Rot1_3(ti1_1), New System.Drawing.Point( _
       CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45 + 25), _
       ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51 + 25))

        ' The left barrel turns -3 degrees per unit of Rot1_3 about the centre of its 50x50 image
        ' (draw x + 25, draw y + 25). With Rot1_3 = 5 it turns -15 degrees and the right barrel
        ' turns +15.
        With Graphics.FromImage(CanvasWork)
            .Transform = Matx9
            .DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45), _
            ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51, 50, 50)

            ' The muzzle flash is raised by a random 0 to 11 pixels (Rnd.Next(12)) each frame only
            ' while Py lies between 80 and FieldHeight - 100 inclusive. Outside that band it is drawn at
            ' rest and Rnd is not called.
            If 80 <= ch_Teki1_1_Py(ti1_1) And ch_Teki1_1_Py(ti1_1) <= FieldHeight - 100 Then
                ' The flash is drawn through the barrel's transform, so it turns with the barrel.
                ' Its 32x48 image starts 32 pixels below the barrel's top; at rest that is Py -
                ' 111 - 4 * Rt1_3.
                .DrawImage(PicSt2_Fbs0_15_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45 + 9), _
                ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51 + 32 - Rnd.Next(12), 32, 48)
            Else
                .DrawImage(PicSt2_Fbs0_15_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45 + 9), _
                ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51 + 32, 32, 48)
            End If

            .Dispose()
        End With
        Matx9.Dispose()

        ''第二行列変換を行う処理－右砲身
        '******************************************************
        '******************************************************
        Dim Matx14 As New System.Drawing.Drawing2D.Matrix '行列クラス
        '回転角度の基準点
        Matx14.RotateAt(3 * ch_Teki1_1_Rot1_3(ti1_1), New System.Drawing.Point( _
       CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45 + 25), _
       ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51 + 25))

        With Graphics.FromImage(CanvasWork)
            .Transform = Matx14
            .DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45), _
            ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51, 50, 50)

            ' Each barrel calls Rnd.Next on its own, so the two flashes can be raised by different
            ' amounts in the same frame.
            If 80 <= ch_Teki1_1_Py(ti1_1) And ch_Teki1_1_Py(ti1_1) <= FieldHeight - 100 Then
                .DrawImage(PicSt2_Fbs0_15_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45 + 9), _
                ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51 + 32 - Rnd.Next(12), 32, 48)
            Else
                .DrawImage(PicSt2_Fbs0_15_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 45 + 9), _
                ch_Teki1_1_Py(ti1_1) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(ti1_1) - 53 + 51 + 32, 32, 48)
            End If
            .Dispose()
        End With
        Matx14.Dispose()

        End Using
    End Sub

End Class
