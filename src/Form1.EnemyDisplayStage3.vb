' Paints the active enemies of the 57 stage-3 slots onto the given bitmap, and does so only while
' m_Back_No is 3. A slot's index picks its enemy kind from fixed ranges. Its per-slot arrays (Px,
' Py, BkfCnt1_1, Rt1_2, Rt1_3, Rt1_4, Rt1_10) then place, stretch, spread or turn that kind's
' sprites. Upright parts go through one shared Graphics. Turning parts such as cannons and their
' muzzle fire each go through a short-lived Graphics carrying a RotateAt matrix around the part's
' own centre. Before drawing, each kind calls one or two Kaihei routines for its slot, and slot 56
' hands its drawing to Display_Ptn_Teki_56_No3; a slot whose BonBon counter is above zero skips
' its sprites and goes to Ptn_ch_Teki1_1_BonBon_Cnt instead.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------<<<<<
    ' 敵表示ルーチン
    '     私達が開発したゲームは、全体の流れを管理する大クラスと、
    '   ゲームオブジェクトを管理する中クラスと、個別オブジェクトを
    '   管理する小クラスで出来ています。
    '   小クラスはそのオブジェクト単体に関連する機能が集められており、
    '   個別オブジェクトの初期化、計算、描画、後処理を行います。
    '
    '   この処理では、小クラスの1つに対しての、描画部分の機能を行っています。
    '   出力情報として、座標変換行列を扱ったり、色々なスタイルのビットマップ
    ' 画像を適切なサイズ・位置・回転角で出力したりします。
    '
    Public Sub DisplayTeki_0_56_St3(ByVal CanvasWork As System.Drawing.Bitmap)

        ' （ステージ３）

        If m_Back_No = 3 Then
            ' One Graphics on CanvasWork serves every upright draw for all 57 slots and is
            ' released by End Using. The temporary Graphics objects made further down open the
            ' same bitmap, so their rotated parts and gWork's parts land on it in the order the
            ' calls run, and a part drawn later covers one drawn earlier.
            Using gWork As Graphics = Graphics.FromImage(CanvasWork)

            ' Slots are painted in index order, so a higher-numbered enemy overlaps a lower one
            ' where they meet. The ranges tested below do not overlap and together cover 0 to 56,
            ' so each active slot enters exactly one kind block. A slot with BonBon at 0 gets its
            ' sprites, one above 0 gets only the bonus routine, and a negative value gets neither.
            For e As Integer = 0 To 56

                '敵出現
                If ch_Teki1_1_Active(e) = 1 Then

                    ' 爆発中でない
                    If ch_Teki1_1_BonBon(e) = 0 Then

                        '---------------------------------------------------------------------<<<<<
                        ' ドバス
                        If e >= 0 And e <= 9 Then

                            ' The kinds differ in which Kaihei routines they call before drawing.
                            ' Slots 0 to 14 and 24 to 43 call only Teki1_1_Kaihei9_10, and 15 to
                            ' 23 call only Teki1_1_Kaihei2_6. Slots 44 to 55 call Kaihei2_6 and
                            ' then Kaihei9_10, and 56 calls Kaihei2_8 and then Kaihei9_10. A new
                            ' slot range needs its own choice of these calls as well as its own
                            ' drawing.
                            Teki1_1_Kaihei9_10(e)

                            ' バックファイア
                            With gWork

                                ' With k taken from BkfCnt1_1, the flame's top is Py - 30 - 6k and
                                ' its height is 6k, so its bottom edge stays fixed at Py - 30 and
                                ' it grows upward. For k = 3 it spans Py - 48 to Py - 30, 18
                                ' pixels tall, and at k = 0 it has no height.
                                .DrawImage(PicSt3_S_Hou0_0_BKf00.Image, ch_Teki1_1_Px(e) - 3, ch_Teki1_1_Py(e) - 42 + 12 - 6 * ch_Teki1_1_BkfCnt1_1(e), 36, 6 * ch_Teki1_1_BkfCnt1_1(e))

                            End With

                            ' 機体
                            With gWork

                                ' The hull is drawn after the flame so it covers the flame's base.
                                ' The hull's 80 by 114 box starts at Py - 42, 12 pixels above
                                ' where the flame ends.
                                .DrawImage(PicSt3_S_Hou0_0.Image, ch_Teki1_1_Px(e) - 25, ch_Teki1_1_Py(e) - 42, 80, 114)

                            End With

                            'キャノン
                            Dim GraphTmp1 As System.Drawing.Graphics

                            ' A fresh Matrix and Graphics are built for each slot on each frame
                            ' and released at the end of this block, so no rotation carries over
                            ' to the next slot or to gWork.
                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' RotateAt takes degrees, so Rt1_10 = 10 turns the cannon 15 degrees.
                            ' The pivot (Px + 15, Py + 15) is the centre of the 100 by 50 cannon
                            ' box at (Px - 35, Py - 10), so the cannon turns about its own middle.
                            ' Moving the box without moving this point makes it swing around some
                            ' other spot.
                            Matrix1_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(ch_Teki1_1_Px(e) - 35 + 50, ch_Teki1_1_Py(e) - 10 + 25))

                            ' The transform is set on a Graphics of its own, so only what is drawn
                            ' through GraphTmp1 turns. Parts painted through gWork stay upright.
                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            ' The cannon is drawn before its muzzle fire, and both go through the
                            ' same transform, so the fire turns with the barrel about the same
                            ' pivot.
                            GraphTmp1.DrawImage(PicSt3_S_Hou0_1.Image, ch_Teki1_1_Px(e) - 35, ch_Teki1_1_Py(e) - 10, 100, 50)

                            ' The flicker runs only while Py is from 80 to FieldHeight - 100 inclusive.
                            ' Outside that band the fire sits still at its base offset of 38.
                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                ' The 42 by 62 fire sits at x = Px - 6. Its top is Py + 28 less a
                                ' fresh Rnd.Next(12) value on each frame, so it jitters upward
                                ' from its resting place.
                                GraphTmp1.DrawImage(PicSt3_S_Hou0_2.Image, ch_Teki1_1_Px(e) - 6, ch_Teki1_1_Py(e) - 10 + 38 - Rnd.Next(12), 42, 62)
                            Else
                                ' This is the same box with nothing subtracted, so near the top or
                                ' bottom of the field the fire is drawn steady at Py + 28.
                                GraphTmp1.DrawImage(PicSt3_S_Hou0_2.Image, ch_Teki1_1_Px(e) - 6, ch_Teki1_1_Py(e) - 10 + 38, 42, 62)
                            End If
                            ' The Graphics is released before the Matrix it was given, and both
                            ' are made again for the next slot that needs them.
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()

                        End If


                        '---------------------------------------------------------------------<<<<<
                        ' フォートレス中型機
                        If (e >= 10 And e <= 14) Or (e >= 24 And e <= 33) Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei9_10(e)

                            ' OP 描画
                            If e >= 24 And e <= 33 Then

                                ' Only slots 24 to 33 carry this part, while 10 to 14 share the
                                ' rest of the block without it. Its top is Py + 10 + 2 × Rt1_2, so
                                ' Rt1_2 = 5 lowers it to Py + 20. It is drawn before the flames
                                ' and hull so they paint over it.
                                With gWork

                                    ' 4_1 OP
                                    .DrawImage(PicSt3_Sfs1_0_Op0_0.Image, ch_Teki1_1_Px(e) - 25 + 18, ch_Teki1_1_Py(e) - 25 + 55 - 20 + 2 * ch_Teki1_1_Rt1_2(e), 44, 120)

                                End With

                            End If

                            ' 5_0 バックファイア
                            Dim GraphTmp1 As System.Drawing.Graphics

                            ' The left side flame gets its own Matrix turned 2 × Rt1_10 degrees
                            ' and the right one below gets -2 × Rt1_10, so the pair open and close
                            ' as mirror images.
                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' The pivot (Px + 2, Py - 16) lies at the horizontal centre of the
                            ' 12-wide flame at x = Px - 4. It also lies on the flame's fixed
                            ' bottom edge, because the flame's top is Py - 16 - 8k and its height
                            ' is 8k. The flame therefore swings around the point where it meets
                            ' the hull and grows 8 pixels per BkfCnt1_1 step.
                            Matrix1_1.RotateAt(2 * ch_Teki1_1_Rt1_10(e), New Point(ch_Teki1_1_Px(e) - 25 + 34 - 13 + 6, ch_Teki1_1_Py(e) - 25 + 9))

                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            ' For k = 2 this turned flame spans Py - 32 to Py - 16.
                            GraphTmp1.DrawImage(PicSzak5_0_Bkf01.Image, ch_Teki1_1_Px(e) - 25 + 34 - 13, ch_Teki1_1_Py(e) - 25 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(e), 12, 8 * ch_Teki1_1_BkfCnt1_1(e))
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()

                            ' The same flame box is painted again through gWork without any turn,
                            ' so each side shows an upright copy drawn over the turned one.
                            gWork.DrawImage(PicSzak5_0_Bkf01.Image, ch_Teki1_1_Px(e) - 25 + 34 - 13, ch_Teki1_1_Py(e) - 25 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(e), 12, 8 * ch_Teki1_1_BkfCnt1_1(e))

                            Dim GraphTmp2 As System.Drawing.Graphics

                            Dim Matrix2_1 As New System.Drawing.Drawing2D.Matrix()

                            ' This mirrors the left pivot. Its x, Px + 28, is the centre of the
                            ' right flame drawn at Px + 22, its y is the same fixed bottom edge Py
                            ' - 16, and its angle is negated.
                            Matrix2_1.RotateAt(-2 * ch_Teki1_1_Rt1_10(e), New Point(ch_Teki1_1_Px(e) - 25 + 34 + 13 + 6, ch_Teki1_1_Py(e) - 25 + 9))

                            GraphTmp2 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp2.Transform = Matrix2_1

                            GraphTmp2.DrawImage(PicSzak5_0_Bkf01.Image, ch_Teki1_1_Px(e) - 25 + 34 + 13, ch_Teki1_1_Py(e) - 25 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(e), 12, 8 * ch_Teki1_1_BkfCnt1_1(e))
                            GraphTmp2.Dispose()
                            Matrix2_1.Dispose()

                            ' As on the left, an unturned copy of the right flame is painted over
                            ' the turned one.
                            gWork.DrawImage(PicSzak5_0_Bkf01.Image, ch_Teki1_1_Px(e) - 25 + 34 + 13, ch_Teki1_1_Py(e) - 25 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(e), 12, 8 * ch_Teki1_1_BkfCnt1_1(e))
                            ' The centre flame is 14 wide at x = Px + 8, with top Py - 18 - 4k and
                            ' height 4k. It ends at Py - 18 and rises 4 pixels per step, half as
                            ' fast as the side flames.
                            gWork.DrawImage(PicSzak5_0_Bkf00.Image, ch_Teki1_1_Px(e) + 8, ch_Teki1_1_Py(e) - 25 + 7 - 4 * ch_Teki1_1_BkfCnt1_1(e), 14, 4 * ch_Teki1_1_BkfCnt1_1(e))

                            ' The 80 by 80 hull at (Px - 25, Py - 25) is drawn last in this block,
                            ' so it covers the bases of all three flames and the top of the slot
                            ' 24 to 33 part.
                            With gWork

                                ' 5_0 機体
                                .DrawImage(PicSzak5_0.Image, ch_Teki1_1_Px(e) - 25, ch_Teki1_1_Py(e) - 25, 80, 80)

                            End With

                        End If


                        ' ★召喚型メカ
                        If e >= 15 And e <= 19 Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei2_6(e)

                            ' 1st
                            ' 機体
                            gWork.DrawImage(PicSt3_Sfs0_0.Image, ch_Teki1_1_Px(e) + 6, ch_Teki1_1_Py(e) - 5 + 20, 9 * 2, 20 * 2)

                            ' バックファイア
                            gWork.DrawImage(PicSt3_Sfs0_2_Bkf00.Image, ch_Teki1_1_Px(e) + 6, ch_Teki1_1_Py(e) - 5 + 10 - 7 * ch_Teki1_1_BkfCnt1_1(e), 9 * 2, 7 * ch_Teki1_1_BkfCnt1_1(e))

                            ' 弾
                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(e) - 5, ch_Teki1_1_Py(e) - 5, 40, 40)

                            ' 左
                            ' 中ボス タコ メイン 機体
                            gWork.DrawImage(PicSt3_Sfs0_1.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) + 15, ch_Teki1_1_Py(e) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(e), 40, 80)

                            ' バックファイア
                            gWork.DrawImage(PicSt3_Sfs0_3_Bkf00.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) + 21, ch_Teki1_1_Py(e) - 5 - 26 + 28 - 15 * ch_Teki1_1_BkfCnt1_1(e), 14 * 2, 15 * ch_Teki1_1_BkfCnt1_1(e))

                            ' 弾
                            gWork.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e), ch_Teki1_1_Py(e) - 5 - 26, 35 * 2, 35 * 2)


                            ' 右
                            ' 中ボス タコ メイン 機体
                            gWork.DrawImage(PicSt3_Sfs0_1.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 15, ch_Teki1_1_Py(e) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(e), 40, 80)

                            ' バックファイア
                            gWork.DrawImage(PicSt3_Sfs0_3_Bkf00.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 21, ch_Teki1_1_Py(e) - 5 - 26 + 28 - 15 * ch_Teki1_1_BkfCnt1_1(e), 14 * 2, 15 * ch_Teki1_1_BkfCnt1_1(e))

                            ' 弾
                            gWork.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e), ch_Teki1_1_Py(e) - 5 - 26, 35 * 2, 35 * 2)

                        End If


                        '---------------------------------------------------------------------<<<<<
                        ' 小型メカ
                        If e >= 20 And e <= 23 Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei2_6(e)

                            ' 1st
                            ' 機体
                            gWork.DrawImage(PicSt3_Sfs1_0.Image, ch_Teki1_1_Px(e) + 6, ch_Teki1_1_Py(e) - 5 + 20, 9 * 2, 20 * 2)

                            ' バックファイア
                            gWork.DrawImage(PicSt3_Sfs0_2_Bkf00.Image, ch_Teki1_1_Px(e) + 6, ch_Teki1_1_Py(e) - 5 + 10 - 7 * ch_Teki1_1_BkfCnt1_1(e), 9 * 2, 7 * ch_Teki1_1_BkfCnt1_1(e))

                            ' 弾
                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(e) - 5, ch_Teki1_1_Py(e) - 5, 40, 40)

                            ' 左 中
                            ' 中ボス タコ メイン 機体
                            gWork.DrawImage(PicSt3_Sfs1_0.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) + 15 + 11, ch_Teki1_1_Py(e) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(e) + 70 - 30 + 3 * ch_Teki1_1_Rt1_4(e), 9 * 2, 80 * 2)

                            ' 中ボス タコ メイン 機体
                            gWork.DrawImage(PicSt3_Sfs0_1.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) + 15, ch_Teki1_1_Py(e) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(e), 40, 80)

                            ' バックファイア
                            gWork.DrawImage(PicSt3_Sfs0_3_Bkf00.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) + 21, ch_Teki1_1_Py(e) - 5 - 26 + 28 - 15 * ch_Teki1_1_BkfCnt1_1(e), 14 * 2, 15 * ch_Teki1_1_BkfCnt1_1(e))

                            ' 左 おとり
                            gWork.DrawImage(PicSt3_Sfs1_1.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) - 84, ch_Teki1_1_Py(e) - 5 - 26 - 77, 56 * 2, 56 * 2)

                            ' The left decoy parts take their x from the same base as the left
                            ' pod, Px - 55 - Rt1_2, so they drift outward with it. This 64 by 154
                            ' piece sits 38 left of that base and 169 above Py, so with Rt1_2 = 10
                            ' the base is Px - 65 and this piece's left edge is Px - 103.
                            gWork.DrawImage(PicSt3_Sfs1_3.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) - 38, ch_Teki1_1_Py(e) - 5 - 26 - 138, 32 * 2, 77 * 2)

                            ' This narrow 26 by 112 strip sits 51 right of the left base at y = Py
                            ' - 140. It is painted over the larger decoy pieces drawn before it.
                            gWork.DrawImage(PicSt3_Sfs1_5.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e) + 51, ch_Teki1_1_Py(e) - 5 - 26 - 109, 13 * 2, 56 * 2)


                            ' 弾
                            gWork.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(e) - 20 - 35 - ch_Teki1_1_Rt1_2(e), ch_Teki1_1_Py(e) - 5 - 26, 35 * 2, 35 * 2)


                            ' 右 中
                            ' 中ボス タコ メイン 機体
                            gWork.DrawImage(PicSt3_Sfs1_0.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 15 + 11, ch_Teki1_1_Py(e) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(e) + 70 - 30 + 3 * ch_Teki1_1_Rt1_4(e), 9 * 2, 80 * 2)

                            ' 中ボス タコ メイン 機体
                            gWork.DrawImage(PicSt3_Sfs0_1.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 15, ch_Teki1_1_Py(e) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(e), 40, 80)

                            ' バックファイア
                            gWork.DrawImage(PicSt3_Sfs0_3_Bkf00.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 21, ch_Teki1_1_Py(e) - 5 - 26 + 28 - 15 * ch_Teki1_1_BkfCnt1_1(e), 14 * 2, 15 * ch_Teki1_1_BkfCnt1_1(e))

                            ' 右 おとり
                            gWork.DrawImage(PicSt3_Sfs1_2.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 46, ch_Teki1_1_Py(e) - 5 - 26 - 77, 56 * 2, 56 * 2)

                            ' The right side uses its own images (Sfs1_2, Sfs1_4, Sfs1_6) and the
                            ' base x Px + 15 + Rt1_2, so the two bases move apart by 2 × Rt1_2 in
                            ' all. For example, Rt1_2 = 10 puts them at Px - 65 and Px + 25.
                            gWork.DrawImage(PicSt3_Sfs1_4.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) + 46, ch_Teki1_1_Py(e) - 5 - 26 - 138, 32 * 2, 77 * 2)

                            ' The right strip sits 6 left of its base, while its left counterpart
                            ' sits 51 right of the left base; both strips are 26 wide.
                            gWork.DrawImage(PicSt3_Sfs1_6.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e) - 6, ch_Teki1_1_Py(e) - 5 - 26 - 109, 13 * 2, 56 * 2)

                            ' 弾
                            gWork.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(e) - 20 + 35 + ch_Teki1_1_Rt1_2(e), ch_Teki1_1_Py(e) - 5 - 26, 35 * 2, 35 * 2)

                        End If


                        '---------------------------------------------------------------------<<<<<
                        ' フォートレス中型機
                        If (e >= 34 And e <= 43) Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei9_10(e)

                            ' バックファイア
                            With gWork

                                ' The flame's top is Py - 37 - 10k and its height is 10k, so it
                                ' ends at Py - 37 for every k. The 90 by 142 hull drawn next
                                ' starts at Py - 61 and so covers the flame's lower 24 pixels.
                                .DrawImage(PicSt3_S_Hou1_0_BKf00.Image, ch_Teki1_1_Px(e) - 19, ch_Teki1_1_Py(e) - 61 + 24 - 10 * ch_Teki1_1_BkfCnt1_1(e), 68, 10 * ch_Teki1_1_BkfCnt1_1(e))

                            End With

                            ' 機体
                            With gWork

                                .DrawImage(PicSt3_S_Hou1_0.Image, ch_Teki1_1_Px(e) - 30, ch_Teki1_1_Py(e) - 61, 90, 142)

                            End With

                            Dim GraphTmp1 As System.Drawing.Graphics

                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' The pivot (Px + 15, Py + 10) is the centre of the 120 by 70 cannon
                            ' box at (Px - 45, Py - 25). This is the same centring rule as slots 0
                            ' to 9, applied to a larger cannon.
                            Matrix1_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(ch_Teki1_1_Px(e) - 45 + 60, ch_Teki1_1_Py(e) - 61 + 36 + 35))

                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            ' The cannon is drawn first and its fire second, both under the turn,
                            ' so the fire follows the barrel.
                            GraphTmp1.DrawImage(PicSt3_S_Hou1_1.Image, ch_Teki1_1_Px(e) - 45, ch_Teki1_1_Py(e) - 61 + 36, 120, 70)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                ' The 52 by 88 fire sits at x = Px - 11. Inside the Py band its
                                ' top is Py + 27 less Rnd.Next(12); outside the band the top stays
                                ' at Py + 27.
                                GraphTmp1.DrawImage(PicSt3_S_Hou1_2.Image, ch_Teki1_1_Px(e) - 11, ch_Teki1_1_Py(e) - 61 + 36 + 52 - Rnd.Next(12), 52, 88)
                            Else
                                GraphTmp1.DrawImage(PicSt3_S_Hou1_2.Image, ch_Teki1_1_Px(e) - 11, ch_Teki1_1_Py(e) - 61 + 36 + 52, 52, 88)
                            End If
                            ' Disposal follows the same order as elsewhere: the Graphics first,
                            ' then its Matrix.
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()

                        End If


                        '---------------------------------------------------------------------<<<<<
                        ' デュアル(小)
                        If e >= 44 And e <= 46 Then

                            ' These slots call both routines each frame, Kaihei2_6 first and
                            ' Kaihei9_10 second, and slots 47 to 55 repeat that order.
                            Teki1_1_Kaihei2_6(e)
                            Teki1_1_Kaihei9_10(e)

                            ' This is the first of seven 14 by 40 chain links, hanging at (Px + 8,
                            ' Py + 66). Each later link is 40 lower, so the links stack end to end
                            ' down to Py + 346.
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, ch_Teki1_1_Px(e) + 8, ch_Teki1_1_Py(e) - 5 + 26 + 45, 7 * 2, 20 * 2)

                            ' Each link's x shifts by a growing share of Rt1_10: 0.1, 0.3, 0.9,
                            ' 1.5, 2.4 and 3.6, then 4 for the ball, so the chain bends more
                            ' toward its end. With Rt1_10 = 10 the shifts are 1, 3, 9, 15, 24, 36
                            ' and 40 pixels. CInt turns each fractional x into an Integer before
                            ' DrawImage gets it.
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(e) + 8 + 0.1 * ch_Teki1_1_Rt1_10(e)), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 40, 7 * 2, 20 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(e) + 8 + 0.3 * ch_Teki1_1_Rt1_10(e)), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 80, 7 * 2, 20 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(e) + 8 + 0.9 * ch_Teki1_1_Rt1_10(e)), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 120, 7 * 2, 20 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(e) + 8 + 1.5 * ch_Teki1_1_Rt1_10(e)), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 160, 7 * 2, 20 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(e) + 8 + 2.4 * ch_Teki1_1_Rt1_10(e)), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 200, 7 * 2, 20 * 2)
                            ' The seventh link's top is Py + 306, so its bottom at Py + 346 is
                            ' where the ball below begins.
                            gWork.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(e) + 8 + 3.6 * ch_Teki1_1_Rt1_10(e)), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 240, 7 * 2, 20 * 2)

                            ' The 40 by 40 ball's top at Py + 346 meets the last link. Its x shift
                            ' of 4 × Rt1_10 carries the bend one step further.
                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(e) - 5 + 4 * ch_Teki1_1_Rt1_10(e), ch_Teki1_1_Py(e) - 5 + 26 + 45 + 280, 40, 40)

                            ' The 50 by 50 core at (Px - 10, Py + 21) is drawn after the chain, so
                            ' it covers the top of the first link.
                            gWork.DrawImage(PicSt3_Sfs2_0.Image, ch_Teki1_1_Px(e) - 10, ch_Teki1_1_Py(e) - 5 + 26, 50, 50)

                            ' This part rises as Rt1_3 grows, because its top is Py - 89 - 3 ×
                            ' Rt1_3; for example, Rt1_3 = 4 lifts it 12 pixels.
                            gWork.DrawImage(PicSt3_Sfs2_3.Image, ch_Teki1_1_Px(e) + 2, ch_Teki1_1_Py(e) - 5 - 50 - 64 + 30 - 3 * ch_Teki1_1_Rt1_3(e), 13 * 2, 49 * 2)


                            ' 左
                            gWork.DrawImage(PicSt3_Sfs2_2.Image, ch_Teki1_1_Px(e) - 15, ch_Teki1_1_Py(e) - 5 - 50, 30 * 2, 30 * 2)

                            ' The 40 by 40 centre piece at (Px - 5, Py - 5) has its centre at x =
                            ' Px + 15. Each left and right pair in this block is placed symmetric
                            ' about that line.
                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(e) - 5, ch_Teki1_1_Py(e) - 5, 40, 40)

                            ' The pod centres are Px - 10 - 0.8 × Rt1_2 and Px + 40 + 0.8 × Rt1_2,
                            ' equal distances either side of Px + 15. For example, Rt1_2 = 10 puts
                            ' them at Px - 18 and Px + 48.
                            gWork.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(e) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 - 23, 25 * 2, 25 * 2)
                            gWork.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(e) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 - 23, 25 * 2, 25 * 2)

                            ' These 80 by 80 pieces spread by 0.8 × Rt1_2 + 2.2 × Rt1_3, so they
                            ' open faster than the pods when Rt1_3 grows. Their centres again
                            ' mirror about Px + 15.
                            gWork.DrawImage(PicSzak5_0.Image, CInt(ch_Teki1_1_Px(e) - 25 - 40 - 1 * 0.8 * ch_Teki1_1_Rt1_2(e) - 2.2 * ch_Teki1_1_Rt1_3(e)), ch_Teki1_1_Py(e) - 5 - 23 - 53, 40 + 40, 40 + 40)
                            gWork.DrawImage(PicSzak5_0.Image, CInt(ch_Teki1_1_Px(e) - 25 + 40 + 1 * 0.8 * ch_Teki1_1_Rt1_2(e) + 2.2 * ch_Teki1_1_Rt1_3(e)), ch_Teki1_1_Py(e) - 5 - 23 - 53, 40 + 40, 40 + 40)

                            ' Each arm's flame is 30 wide at the arm's x + 30, so it fills the
                            ' middle third of the 90-wide arm. Its top is 56 below the arm's top
                            ' and its height is 16 × BkfCnt1_1, so it grows downward. It is drawn
                            ' before the arm, which paints over where they overlap.
                            gWork.DrawImage(PicSt3_Sfs2_1_Bkf00.Image, CInt(ch_Teki1_1_Px(e) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(e) + 60 / 2), ch_Teki1_1_Py(e) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(e) + 56, 30, 16 * ch_Teki1_1_BkfCnt1_1(e))
                            ' The arms move out by 0.9 × Rt1_2 and down by 3 × Rt1_3. Each arm and
                            ' its flame share the same x expression, so they move together.
                            gWork.DrawImage(PicSt3_Sfs2_1.Image, CInt(ch_Teki1_1_Px(e) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(e), 30 * 3, 30 * 3)

                            ' The right arm uses the same layout with the Rt1_2 term's sign
                            ' flipped, giving centre Px + 60 + 0.9 × Rt1_2.
                            gWork.DrawImage(PicSt3_Sfs2_1_Bkf00.Image, CInt(ch_Teki1_1_Px(e) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(e) + 60 / 2), ch_Teki1_1_Py(e) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(e) + 56, 30, 16 * ch_Teki1_1_BkfCnt1_1(e))
                            gWork.DrawImage(PicSt3_Sfs2_1.Image, CInt(ch_Teki1_1_Px(e) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(e), 30 * 3, 30 * 3)

                            ' The 210 by 154 wings spread by 0.8 × Rt1_2 + 2.2 × Rt1_3 + 5.3 ×
                            ' Rt1_4, the widest spread in this block. They use separate left and
                            ' right images, and their centres mirror about Px + 15.
                            gWork.DrawImage(PicSt3_Sfs2_4.Image, CInt(ch_Teki1_1_Px(e) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(e) - 2.2 * ch_Teki1_1_Rt1_3(e) - 5.3 * ch_Teki1_1_Rt1_4(e)), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26, 210, 77 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_5.Image, CInt(ch_Teki1_1_Px(e) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(e) + 2.2 * ch_Teki1_1_Rt1_3(e) + 5.3 * ch_Teki1_1_Rt1_4(e)), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26, 210, 77 * 2)

                            '--------------------------------------------------<<<<<
                            ' 左

                            Dim GraphTmp1 As System.Drawing.Graphics

                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' Call the left wing's x W. The 50 by 50 ball below is drawn at (W +
                            ' 118, Py - 1), so this pivot (W + 143, Py + 24) is its centre, and
                            ' the ball and fire turn in place at a spot that follows the wing.
                            Matrix1_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(CInt(ch_Teki1_1_Px(e) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(e) - 2.2 * ch_Teki1_1_Rt1_3(e) - 5.3 * ch_Teki1_1_Rt1_4(e) + 118 + 25), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54 + 25))

                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            ' 弾
                            GraphTmp1.DrawImage(PicSzak5_0.Image, CInt(ch_Teki1_1_Px(e) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(e) - 2.2 * ch_Teki1_1_Rt1_3(e) - 5.3 * ch_Teki1_1_Rt1_4(e) + 118), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54, 25 * 2, 25 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                ' The 34 by 56 fire starts at W + 126, so it is centred on the
                                ' ball's x of W + 143. Its top, Py + 38, jitters by Rnd.Next(12)
                                ' only inside the usual Py band.
                                GraphTmp1.DrawImage(PicSt3_Sfs2_7.Image, CInt(ch_Teki1_1_Px(e) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(e) - 2.2 * ch_Teki1_1_Rt1_3(e) - 5.3 * ch_Teki1_1_Rt1_4(e) + 118 + 8), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54 + 39 - Rnd.Next(12), 17 * 2, 28 * 2)
                            Else
                                GraphTmp1.DrawImage(PicSt3_Sfs2_7.Image, CInt(ch_Teki1_1_Px(e) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(e) - 2.2 * ch_Teki1_1_Rt1_3(e) - 5.3 * ch_Teki1_1_Rt1_4(e) + 118 + 8), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54 + 39, 17 * 2, 28 * 2)
                            End If
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()

                            '--------------------------------------------------<<<<<
                            ' 右

                            Dim GraphTmp2 As System.Drawing.Graphics

                            Dim Matrix2_1 As New System.Drawing.Drawing2D.Matrix()

                            ' For the right wing at x W, the ball sits at W + 42. Its centre W +
                            ' 67 therefore lies 143 in from the wing's right edge, mirroring the
                            ' left ball, and the negated angle makes the two sides turn in
                            ' opposite senses.
                            Matrix2_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(e), New Point(CInt(ch_Teki1_1_Px(e) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(e) + 2.2 * ch_Teki1_1_Rt1_3(e) + 5.3 * ch_Teki1_1_Rt1_4(e) + 210 - 118 - 50 + 25), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54 + 25))

                            GraphTmp2 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp2.Transform = Matrix2_1

                            ' 弾
                            GraphTmp2.DrawImage(PicSzak5_0.Image, CInt(ch_Teki1_1_Px(e) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(e) + 2.2 * ch_Teki1_1_Rt1_3(e) + 5.3 * ch_Teki1_1_Rt1_4(e) + 210 - 118 - 50), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54, 25 * 2, 25 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                ' The right fire is placed relative to the right ball's centre
                                ' exactly as the left fire is.
                                GraphTmp2.DrawImage(PicSt3_Sfs2_7.Image, CInt(ch_Teki1_1_Px(e) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(e) + 2.2 * ch_Teki1_1_Rt1_3(e) + 5.3 * ch_Teki1_1_Rt1_4(e) + 210 - 118 - 50 + 8), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54 + 39 - Rnd.Next(12), 17 * 2, 28 * 2)
                            Else
                                GraphTmp2.DrawImage(PicSt3_Sfs2_7.Image, CInt(ch_Teki1_1_Px(e) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(e) + 2.2 * ch_Teki1_1_Rt1_3(e) + 5.3 * ch_Teki1_1_Rt1_4(e) + 210 - 118 - 50 + 8), ch_Teki1_1_Py(e) - 5 - 23 - 53 + 26 + 54 + 39, 17 * 2, 28 * 2)
                            End If
                            GraphTmp2.Dispose()
                            Matrix2_1.Dispose()

                        End If


                        '---------------------------------------------------------------------<<<<<
                        ' ガッチューア
                        If e >= 47 And e <= 52 Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei2_6(e)
                            Teki1_1_Kaihei9_10(e)

                            ' Each 30 by 150 strip starts 10 right of the 50 by 50 piece drawn
                            ' next, so both share centres Px - 10 - 0.6 × Rt1_2 and Px + 40 + 0.6
                            ' × Rt1_2. Each strip is drawn first, so that piece covers its top 38
                            ' pixels.
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_1.Image, CInt(ch_Teki1_1_Px(e) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(e) + 10), ch_Teki1_1_Py(e) - 30 + 66 + 12, 15 * 2, 30 * 5)
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_1.Image, CInt(ch_Teki1_1_Px(e) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(e) + 10), ch_Teki1_1_Py(e) - 30 + 66 + 12, 15 * 2, 30 * 5) ' 羽
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_0.Image, CInt(ch_Teki1_1_Px(e) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 30 + 66, 25 * 2, 25 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_0.Image, CInt(ch_Teki1_1_Px(e) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 30 + 66, 25 * 2, 25 * 2) ' 羽
                            ' The outer pieces move out by 3.1 × Rt1_2 against the strips' 0.6.
                            ' With Rt1_2 = 10 they shift 31 pixels while the strips shift 6.
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_2.Image, CInt(ch_Teki1_1_Px(e) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 30 + 17, 25 * 2, 25 * 2)
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_3.Image, CInt(ch_Teki1_1_Px(e) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 30 + 17, 25 * 2, 25 * 2)

                            ' Both flames end at Py - 12; the thin one rises 4 pixels per
                            ' BkfCnt1_1 step and the 68-wide one 7. The 90 by 90 body drawn next
                            ' starts at Py - 30, so it covers the flames' lower 18 pixels.
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_6_Bkf00.Image, ch_Teki1_1_Px(e) + 10, ch_Teki1_1_Py(e) - 30 + 18 - 4 * ch_Teki1_1_BkfCnt1_1(e), 5 * 2, 2 * 2 * ch_Teki1_1_BkfCnt1_1(e))
                            gWork.DrawImage(PicSt3_Sfs2_0_Op0_5_Bkf00.Image, ch_Teki1_1_Px(e) - 19, ch_Teki1_1_Py(e) - 30 + 18 - 7 * ch_Teki1_1_BkfCnt1_1(e), 34 * 2, 7 * ch_Teki1_1_BkfCnt1_1(e))

                            gWork.DrawImage(PicSzak6_0.Image, ch_Teki1_1_Px(e) - 30, ch_Teki1_1_Py(e) - 30, 45 * 2, 45 * 2)

                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' The pivot (Px + 15, Py + 45) is the centre of the 50 by 50 turret at
                            ' (Px - 10, Py + 20). The 44 by 70 fire hangs from that turret at (Px
                            ' - 7, Py + 50) and turns with it.
                            Matrix1_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(ch_Teki1_1_Px(e) - 10 + 25, ch_Teki1_1_Py(e) - 30 + 50 + 25))

                            Dim GraphTmp1 As System.Drawing.Graphics
                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            GraphTmp1.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(e) - 10, ch_Teki1_1_Py(e) - 30 + 50, 25 * 2, 25 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                GraphTmp1.DrawImage(PicSt3_Sfs2_0_Op0_4.Image, ch_Teki1_1_Px(e) - 7, ch_Teki1_1_Py(e) - 30 + 50 + 30 - Rnd.Next(12), 44, 70)
                            Else
                                GraphTmp1.DrawImage(PicSt3_Sfs2_0_Op0_4.Image, ch_Teki1_1_Px(e) - 7, ch_Teki1_1_Py(e) - 30 + 50 + 30, 44, 70)
                            End If
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()

                        End If


                        '––----------------------------———-----------<<<<<

                        If e = 53 Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei2_6(e)
                            Teki1_1_Kaihei9_10(e)

                            ' This 76 by 320 part moves down 4 pixels per Rt1_3 step, while the
                            ' upper arms below move up 2 per step, so growing Rt1_3 stretches the
                            ' shape vertically.
                            gWork.DrawImage(PicSt3_Sfs3_2.Image, ch_Teki1_1_Px(e) - 23, ch_Teki1_1_Py(e) - 5 + 15 + 16 - 40 + 4 * ch_Teki1_1_Rt1_3(e), 38 * 2, 160 * 2)

                            ' The 56-wide side pieces at Px - 41 - 0.7 × Rt1_2 and Px + 15 + 0.7 ×
                            ' Rt1_2 mirror about Px + 15. The 80 by 80 centre piece drawn next at
                            ' (Px - 25, Py + 10) is centred on that same line.
                            gWork.DrawImage(PicSt3_Sfs3_1.Image, CInt(ch_Teki1_1_Px(e) - 13 - 28 - 0.7 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 + 15 + 44, 28 * 2, 80 * 2)
                            gWork.DrawImage(PicSt3_Sfs3_1.Image, CInt(ch_Teki1_1_Px(e) - 13 + 28 + 0.7 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 + 15 + 44, 28 * 2, 80 * 2)

                            gWork.DrawImage(PicSt3_Sfs3_0.Image, ch_Teki1_1_Px(e) - 25, ch_Teki1_1_Py(e) - 5 + 15, 40 * 2, 40 * 2)

                            ' The thin flame ends at Py + 7 and rises 6 pixels per BkfCnt1_1 step.
                            gWork.DrawImage(PicSt3_Sfs3_8_Bkf00.Image, ch_Teki1_1_Px(e) + 10, ch_Teki1_1_Py(e) - 5 + 12 - 6 * ch_Teki1_1_BkfCnt1_1(e), 5 * 2, 3 * 2 * ch_Teki1_1_BkfCnt1_1(e))

                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(e) - 5, ch_Teki1_1_Py(e) - 5, 40, 40)

                            ' Each upper arm's flame is 22 wide and starts 19 into the 60-wide
                            ' arm, so it is centred in it. Its bottom stays at the arm's top + 51,
                            ' which is Py - 106 - 2 × Rt1_3, and it rises 16 pixels per step. It
                            ' is drawn before the arm.
                            gWork.DrawImage(PicSt3_Sfs3_6_Bkf00.Image, CInt(ch_Teki1_1_Px(e) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(e) + 19), ch_Teki1_1_Py(e) - 5 - 22 - 150 + 20 - 2 * ch_Teki1_1_Rt1_3(e) + 51 - 16 * ch_Teki1_1_BkfCnt1_1(e), 11 * 2, 8 * 2 * ch_Teki1_1_BkfCnt1_1(e))
                            gWork.DrawImage(PicSt3_Sfs3_6_Bkf00.Image, CInt(ch_Teki1_1_Px(e) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(e) + 19), ch_Teki1_1_Py(e) - 5 - 22 - 150 + 20 - 2 * ch_Teki1_1_Rt1_3(e) + 51 - 16 * ch_Teki1_1_BkfCnt1_1(e), 11 * 2, 8 * 2 * ch_Teki1_1_BkfCnt1_1(e))

                            ' The upper arms are 60 by 160 at Px - 45 - 1.1 × Rt1_2 and Px + 15 +
                            ' 1.1 × Rt1_2, with top Py - 157 - 2 × Rt1_3.
                            gWork.DrawImage(PicSt3_Sfs3_6.Image, CInt(ch_Teki1_1_Px(e) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 - 22 - 150 + 20 - 2 * ch_Teki1_1_Rt1_3(e), 30 * 2, 80 * 2)
                            gWork.DrawImage(PicSt3_Sfs3_6.Image, CInt(ch_Teki1_1_Px(e) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 - 22 - 150 + 20 - 2 * ch_Teki1_1_Rt1_3(e), 30 * 2, 80 * 2)

                            gWork.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(e) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 - 22, 25 * 2, 25 * 2)
                            gWork.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(e) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 5 - 22, 25 * 2, 25 * 2)

                            ' Rt1_3 appears twice in each x, as 3.7 and 1.2, so these outer pieces
                            ' spread by 0.8 × Rt1_2 + 4.9 × Rt1_3 in all. With Rt1_2 = 10 and
                            ' Rt1_3 = 5 that is 32.5 pixels before CInt makes it whole.
                            gWork.DrawImage(PicSt3_Sfs3_4.Image, CInt(ch_Teki1_1_Px(e) - 32 - 47 - 0.8 * ch_Teki1_1_Rt1_2(e) - 3.7 * ch_Teki1_1_Rt1_3(e) - 1.2 * ch_Teki1_1_Rt1_3(e)), ch_Teki1_1_Py(e) - 5 - 22 - 40 - 196, 47 * 2, 115 * 2)
                            gWork.DrawImage(PicSt3_Sfs3_5.Image, CInt(ch_Teki1_1_Px(e) - 32 + 47 + 0.8 * ch_Teki1_1_Rt1_2(e) + 3.7 * ch_Teki1_1_Rt1_3(e) + 1.2 * ch_Teki1_1_Rt1_3(e)), ch_Teki1_1_Py(e) - 5 - 22 - 40 - 196, 47 * 2, 115 * 2)

                            ' These inner pieces use only 3.7 × Rt1_3, so the outer pieces above
                            ' open 1.2 × Rt1_3 further. The two side turrets below are centred
                            ' inside these pieces.
                            gWork.DrawImage(PicSt3_Sfs3_3.Image, CInt(ch_Teki1_1_Px(e) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(e) - 3.7 * ch_Teki1_1_Rt1_3(e)), ch_Teki1_1_Py(e) - 5 - 22 - 40, 30 * 2, 60 * 2)
                            gWork.DrawImage(PicSt3_Sfs3_3.Image, CInt(ch_Teki1_1_Px(e) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(e) + 3.7 * ch_Teki1_1_Rt1_3(e)), ch_Teki1_1_Py(e) - 5 - 22 - 40, 30 * 2, 60 * 2)

                            Dim GraphTmp1 As System.Drawing.Graphics

                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' The pivot (Px + 15, Py + 100) is the centre of the 50 by 50 turret
                            ' at (Px - 10, Py + 75). The 30 by 56 fire drawn at x = Px is centred
                            ' on that same x.
                            Matrix1_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(ch_Teki1_1_Px(e) - 10 + 25, ch_Teki1_1_Py(e) - 5 + 15 + 65 + 25))

                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            GraphTmp1.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(e) - 10, ch_Teki1_1_Py(e) - 5 + 15 + 65, 25 * 2, 25 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                GraphTmp1.DrawImage(PicSt3_Sfs3_7.Image, ch_Teki1_1_Px(e), ch_Teki1_1_Py(e) - 5 + 15 + 65 + 40 - Rnd.Next(12), 15 * 2, 28 * 2)
                            Else
                                GraphTmp1.DrawImage(PicSt3_Sfs3_7.Image, ch_Teki1_1_Px(e), ch_Teki1_1_Py(e) - 5 + 15 + 65 + 40, 15 * 2, 28 * 2)
                            End If
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()


                            Dim GraphTmp2 As System.Drawing.Graphics

                            Dim Matrix2_1 As New System.Drawing.Drawing2D.Matrix()

                            ' Call the left inner piece's x S. Its turret is drawn at (S + 5, Py -
                            ' 44), centred in the 60-wide piece, and this pivot (S + 30, Py - 19)
                            ' is that turret's centre. The angle is +1.5 × Rt1_10, like the middle
                            ' turret's.
                            Matrix2_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(CInt(ch_Teki1_1_Px(e) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(e) - 3.7 * ch_Teki1_1_Rt1_3(e) + 5 + 25), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23 + 25))

                            GraphTmp2 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp2.Transform = Matrix2_1

                            GraphTmp2.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(e) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(e) - 3.7 * ch_Teki1_1_Rt1_3(e) + 5), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23, 25 * 2, 25 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                ' This fire is 30 wide at S + 15, so it is also centred on S + 30.
                                GraphTmp2.DrawImage(PicSt3_Sfs3_7.Image, CInt(ch_Teki1_1_Px(e) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(e) - 3.7 * ch_Teki1_1_Rt1_3(e) + 5 + 10), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23 + 40 - Rnd.Next(12), 15 * 2, 28 * 2)
                            Else
                                GraphTmp2.DrawImage(PicSt3_Sfs3_7.Image, CInt(ch_Teki1_1_Px(e) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(e) - 3.7 * ch_Teki1_1_Rt1_3(e) + 5 + 10), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23 + 40, 15 * 2, 28 * 2)
                            End If
                            GraphTmp2.Dispose()
                            Matrix2_1.Dispose()

                            Dim GraphTmp3 As System.Drawing.Graphics

                            Dim Matrix3_1 As New System.Drawing.Drawing2D.Matrix()

                            ' The right turret sits inside its own piece as the left one does, but
                            ' turns by -1.5 × Rt1_10, opposite to the left and middle turrets.
                            Matrix3_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(e), New Point(CInt(ch_Teki1_1_Px(e) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(e) + 3.7 * ch_Teki1_1_Rt1_3(e) + 5 + 25), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23 + 25))

                            GraphTmp3 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp3.Transform = Matrix3_1

                            GraphTmp3.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(e) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(e) + 3.7 * ch_Teki1_1_Rt1_3(e) + 5), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23, 25 * 2, 25 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                GraphTmp3.DrawImage(PicSt3_Sfs3_7.Image, CInt(ch_Teki1_1_Px(e) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(e) + 3.7 * ch_Teki1_1_Rt1_3(e) + 5 + 10), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23 + 40 - Rnd.Next(12), 15 * 2, 28 * 2)
                            Else
                                GraphTmp3.DrawImage(PicSt3_Sfs3_7.Image, CInt(ch_Teki1_1_Px(e) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(e) + 3.7 * ch_Teki1_1_Rt1_3(e) + 5 + 10), ch_Teki1_1_Py(e) - 5 - 22 - 40 + 23 + 40, 15 * 2, 28 * 2)
                            End If
                            GraphTmp3.Dispose()
                            Matrix3_1.Dispose()

                        End If


                        '––----------------------------———-----------
                        If e = 54 Or e = 55 Then

                            Teki1_1_Kaihei2_6(e)
                            Teki1_1_Kaihei9_10(e)

                            ' The 10-wide flame ends at Py - 17 and grows 5 per BkfCnt1_1 step,
                            ' while the 70-wide one drawn next ends at Py - 8 and grows 12 per
                            ' step. Both lie under the 90 by 90 body drawn after them at (Px - 30,
                            ' Py - 30).
                            gWork.DrawImage(PicSt3_Sfs3_0_Op0_3_Bkf00.Image, ch_Teki1_1_Px(e) + 10, ch_Teki1_1_Py(e) - 30 + 13 - 5 * ch_Teki1_1_BkfCnt1_1(e), 5 * 2, 5 * ch_Teki1_1_BkfCnt1_1(e))

                            gWork.DrawImage(PicSt3_Sfs3_0_Op0_2_Bkf00.Image, ch_Teki1_1_Px(e) - 20, ch_Teki1_1_Py(e) - 30 + 22 - 12 * ch_Teki1_1_BkfCnt1_1(e), 70, 6 * 2 * ch_Teki1_1_BkfCnt1_1(e))

                            gWork.DrawImage(PicSzak6_0.Image, ch_Teki1_1_Px(e) - 30, ch_Teki1_1_Py(e) - 30, 45 * 2, 45 * 2)

                            ' The 76 by 160 side pieces at Px - 61 - 0.6 × Rt1_2 and Px + 15 + 0.6
                            ' × Rt1_2 mirror about Px + 15.
                            gWork.DrawImage(PicSt3_Sfs3_0_Op0_0.Image, CInt(ch_Teki1_1_Px(e) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 30 + 51, 38 * 2, 80 * 2)
                            gWork.DrawImage(PicSt3_Sfs3_0_Op0_0.Image, CInt(ch_Teki1_1_Px(e) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(e)), ch_Teki1_1_Py(e) - 30 + 51, 38 * 2, 80 * 2)

                            Dim GraphTmp1 As System.Drawing.Graphics

                            Dim Matrix1_1 As New System.Drawing.Drawing2D.Matrix()

                            ' Call the left side piece's x O. The 40 by 40 turret is drawn at (O +
                            ' 18, Py + 41), centred in the 76-wide piece, and this pivot (O + 38,
                            ' Py + 61) is its centre.
                            Matrix1_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(e), New Point(CInt(ch_Teki1_1_Px(e) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(e) + 18 + 20), ch_Teki1_1_Py(e) - 30 + 51 + 20 + 20))

                            GraphTmp1 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp1.Transform = Matrix1_1

                            GraphTmp1.DrawImage(PicSzak1_0.Image, CInt(ch_Teki1_1_Px(e) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(e) + 18), ch_Teki1_1_Py(e) - 30 + 51 + 20, 20 * 2, 20 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                ' The 22 by 34 fire at O + 27 is also centred on O + 38. Its top,
                                ' Py + 67, jitters only inside the usual Py band.
                                GraphTmp1.DrawImage(PicSt3_Sfs3_0_Op0_1.Image, CInt(ch_Teki1_1_Px(e) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(e) + 18 + 9), ch_Teki1_1_Py(e) - 30 + 51 + 20 + 26 - Rnd.Next(12), 11 * 2, 17 * 2)
                            Else
                                GraphTmp1.DrawImage(PicSt3_Sfs3_0_Op0_1.Image, CInt(ch_Teki1_1_Px(e) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(e) + 18 + 9), ch_Teki1_1_Py(e) - 30 + 51 + 20 + 26, 11 * 2, 17 * 2)
                            End If
                            GraphTmp1.Dispose()
                            Matrix1_1.Dispose()

                            Dim GraphTmp2 As System.Drawing.Graphics

                            Dim Matrix2_1 As New System.Drawing.Drawing2D.Matrix()

                            ' The right turret turns by the negated angle, so the pair rotate in
                            ' opposite senses.
                            Matrix2_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(e), New Point(CInt(ch_Teki1_1_Px(e) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(e) + 18 + 20), ch_Teki1_1_Py(e) - 30 + 51 + 20 + 20))
                            GraphTmp2 = System.Drawing.Graphics.FromImage(CanvasWork)
                            GraphTmp2.Transform = Matrix2_1

                            GraphTmp2.DrawImage(PicSzak1_0.Image, CInt(ch_Teki1_1_Px(e) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(e) + 18), ch_Teki1_1_Py(e) - 30 + 51 + 20, 20 * 2, 20 * 2)

                            If ch_Teki1_1_Py(e) >= 80 And ch_Teki1_1_Py(e) <= FieldHeight - 100 Then
                                GraphTmp2.DrawImage(PicSt3_Sfs3_0_Op0_1.Image, CInt(ch_Teki1_1_Px(e) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(e) + 18 + 9), ch_Teki1_1_Py(e) - 30 + 51 + 20 + 26 - Rnd.Next(12), 11 * 2, 17 * 2)
                            Else
                                GraphTmp2.DrawImage(PicSt3_Sfs3_0_Op0_1.Image, CInt(ch_Teki1_1_Px(e) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(e) + 18 + 9), ch_Teki1_1_Py(e) - 30 + 51 + 20 + 26, 11 * 2, 17 * 2)
                            End If
                            GraphTmp2.Dispose()
                            Matrix2_1.Dispose()

                        End If


                        ' Slot 56 draws nothing through gWork. Its three preparing calls run
                        ' first, and then Display_Ptn_Teki_56_No3 is given the bitmap itself and
                        ' the slot index.
                        If e = 56 Then

                            ' 撃墜座標をセット
                            Teki1_1_Kaihei2_8(e)
                            ' Here Kaihei2_8 stands where slots 44 to 55 call Kaihei2_6, and
                            ' Kaihei9_10 follows it as it does in those slots.
                            Teki1_1_Kaihei9_10(e)

                            ' 射程算出
                            Enkei1_1_KakuDo2(e)

                            ' 回転行列
                            Display_Ptn_Teki_56_No3(CanvasWork, e)

                        End If

                    End If

                    ' ボナ用
                    If ch_Teki1_1_BonBon(e) > 0 Then

                        ' ボーナス表示処理
                        Ptn_ch_Teki1_1_BonBon_Cnt(e)

                    End If

                End If
            Next
            End Using
        End If
    End Sub


End Class
