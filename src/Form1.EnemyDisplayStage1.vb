' Draws every active slot of background 1 onto a bitmap supplied by the caller, and runs the
' countdown that retires exploded slots and adds their score. One routine walks slot indices 0 to
' 56. The index alone picks the images and layout, and the large layouts in 22 to 47 gain parts in
' steps as the index rises. Some slots call motion and angle helpers just before their coordinates
' are read, so those updates appear in the same frame. Each drawing block opens and disposes its
' own Graphics on the bitmap, and the order of DrawImage calls decides which parts paint over
' which.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads slot arrays at indices 0 to 56, so every ch_Teki1_1_ array used here needs an upper
    ''' bound of at least 56. For each slot with Active = 1, it draws when BonBon is 0 and advances
    ''' the explosion countdown when BonBon is above 0. Inactive slots are skipped entirely,
    ''' including their helper calls. Nothing is returned; all output goes onto CanvasWork and into
    ''' the slot, score and counter fields.
    ''' </summary>
    Sub DisplayTeki_0_56_St1(ByVal CanvasWork As Bitmap)

        ' Everything sits behind this test: the drawing, the motion helpers called from the draw
        ' branches, and the retirement countdown. Under any other m_Back_No the method leaves
        ' every slot untouched.
        If m_Back_No = 1 Then

            Dim I As Integer
            I = 0
            ' The loop is post-tested and starts at 0, so indices 0 through 56 are each visited
            ' exactly once, 57 passes in all.
            Do

                ' Active is compared with exactly 1, so any other value hides and freezes the slot
                ' for this frame, not only 0.
                If (ch_Teki1_1_Active(I) = 1) Then

                    ' Each index range below is tested on its own. The ranges do not overlap, so
                    ' at most one block draws a given slot, and slots 54 and 55 match no range and
                    ' draw nothing here. The countdown further down is a separate If, not an Else.
                    If ch_Teki1_1_BonBon(I) = 0 Then

                        ' Slots 0 to 3 draw a stretched strip image and a 40 by 40 body, rotated
                        ' together as one sprite.
                        If I >= 0 And I <= 3 Then

                            '回転座標変換行列作成
                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            ' The pivot (Px + 15, Py + 15) is the centre of the 40 by 40 body
                            ' drawn at (Px - 5, Py - 5), so the sprite turns in place. With Mr1_1
                            ' = 0 it is turned -90 degrees; with Mr1_1 = 90 it is drawn unrotated.
                            GrpMr1.RotateAt(-90 + ch_Teki1_1_Mr1_1(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            '描画先とするImageオブジェクトを作成する
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            '座標変換行列の取得
                            g3.Transform = GrpMr1 '座標変換行列を取り出し
                            '図を回転させて描画する
                            '行列拡大・縮小と移動
                            g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 1, ch_Teki1_1_Py(I) - 5 + 5 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(28, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                            ' Just above, the whole 28 by 44 source strip is squeezed into a box
                            ' 28 wide and 5 × BkfCnt1_1 tall, with its bottom edge held at Py, so
                            ' it grows upward. BkfCnt1_1 = 4 gives a 20-pixel strip from Py - 20
                            ' to Py, and at 0 the box has no height. The body is painted
                            ' afterwards and covers the strip's lowest 5 pixels, from Py - 5 to
                            ' Py.
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5, 40, 40)

                            ' Both the Graphics and the Matrix are disposed per slot, and every
                            ' block below repeats this with its own objects, so one slot's
                            ' transform never reaches another.
                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If

                        ' Slots 4 and 6 draw two concentric layers turning in opposite directions,
                        ' both centred on (Px + 15, Py + 15). The outer layer turns by -3 × Rot1_3
                        ' and the inner by +3 × Rot1_3, so Rot1_3 = 10 gives -30 and +30 degrees.
                        If I = 4 Or I = 6 Then
                            ' Enkei1_1_KakuDo2 runs before Rot1_3 and the position are read, so
                            ' anything it changes for this slot is drawn in this frame.
                            Enkei1_1_KakuDo2(I)

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(-3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1
                            ' The image is 160 wide starting at Px - 65, so its centre is Px - 65
                            ' + 80 = Px + 15, the pivot.
                            g3.DrawImage(PicBo00_p00.Image, ch_Teki1_1_Px(I) - 65, ch_Teki1_1_Py(I) - 65, 160, 160)

                            ' A second Graphics with its own matrix is needed because this layer
                            ' uses the opposite angle, and one Graphics holds only one Transform
                            ' at a time.
                            Dim GrpMr1_2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1_2.RotateAt(3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3_2 As Graphics = Graphics.FromImage(CanvasWork)
                            g3_2.Transform = GrpMr1_2
                            ' The image is 60 wide starting at Px - 15, so it is also centred on
                            ' Px + 15 and sits inside the larger layer.
                            g3_2.DrawImage(PicBo00.Image, ch_Teki1_1_Px(I) - 15, ch_Teki1_1_Py(I) - 15, 60, 60)


                            g3.Dispose()
                            g3_2.Dispose()
                            GrpMr1.Dispose()
                            GrpMr1_2.Dispose()
                        End If

                        ' Slots 5 and 7 mirror 4 and 6: the outer image turns by +3 × Rot1_3 and
                        ' the inner one by -3 × Rot1_3, so the same Rot1_3 spins the pair the
                        ' other way.
                        If I = 5 Or I = 7 Then
                            Enkei1_1_KakuDo2(I)

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1
                            g3.DrawImage(PicBo00_p00.Image, ch_Teki1_1_Px(I) - 65, ch_Teki1_1_Py(I) - 65, 160, 160)


                            Dim GrpMr1_2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1_2.RotateAt(-3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3_2 As Graphics = Graphics.FromImage(CanvasWork)
                            g3_2.Transform = GrpMr1_2
                            g3_2.DrawImage(PicBo00.Image, ch_Teki1_1_Px(I) - 15, ch_Teki1_1_Py(I) - 15, 60, 60)

                            g3.Dispose()
                            g3_2.Dispose()
                            GrpMr1.Dispose()
                            GrpMr1_2.Dispose()
                        End If

                        ' Slots 8 to 10 reuse the sprite of slots 0 to 3 turned by 180 + Mr1_1
                        ' degrees. At Mr1_1 = 0 the strip that grows upward in 0 to 3 hangs below
                        ' the body instead.
                        If I >= 8 And I <= 10 Then

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(180 + ch_Teki1_1_Mr1_1(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1

                            g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 1, ch_Teki1_1_Py(I) - 5 + 5 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(28, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5, 40, 40)

                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If

                        ' Slots 11 to 13 are drawn exactly like 8 to 10. They are a separate
                        ' range, so changing either block leaves the other alone.
                        If I >= 11 And I <= 13 Then

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(180 + ch_Teki1_1_Mr1_1(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1

                            g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 1, ch_Teki1_1_Py(I) - 5 + 5 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(28, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5, 40, 40)

                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If

                        ' Slots 14 to 18 use the larger sprite pair with angle 0, which is an
                        ' identity matrix and leaves the image unrotated. The 34 by 56 source
                        ' strip is drawn 34 wide and 7 × BkfCnt1_1 tall, with its bottom edge at
                        ' Py + 2, so BkfCnt1_1 = 3 spans Py - 19 to Py + 2. The 50 by 50 body at
                        ' (Px - 10, Py - 10) is again centred on (Px + 15, Py + 15).
                        If I >= 14 And I <= 18 Then

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(0, New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1

                            g3.DrawImage(PicSzak2_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 2, ch_Teki1_1_Py(I) - 10 + 12 - 7 * ch_Teki1_1_BkfCnt1_1(I)), New Size(34, 7 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(34, 56)), GraphicsUnit.Pixel)
                            g3.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 10, 50, 50)

                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If

                        ' Slots 19 to 21 draw the unrotated sprite of slots 0 to 3 plus two extra
                        ' copies of the body, one on each side.
                        If I >= 19 And I <= 21 Then

                            ' Teki1_1_Kaihei2_4 runs before Rt1_2 and Rt1_3 are read for the side
                            ' copies below.
                            Teki1_1_Kaihei2_4(I)

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(0, New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1

                            g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 1, ch_Teki1_1_Py(I) - 5 + 5 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(28, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5, 40, 40)
                            ' The side copies sit 20 + 0.5 × Rt1_2 pixels left and right of the
                            ' centre body and 22 - 4.4 × Rt1_3 below it. With Rt1_2 = 10 and Rt1_3
                            ' = 5, the left copy lands at (Px - 30, Py - 5), level with the body;
                            ' with both at 0 it lands at (Px - 25, Py + 17).
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(I), 40, 40)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(I), 40, 40)

                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If

                        ' Slots 22 to 44 share one multi-part layout, and the nested range tests
                        ' add parts in steps. 22 to 31 have small strips on the side bodies, 28
                        ' and up add the Sfs1_1 and Sfs2_2 column, 32 and up the Sfs3 images, 35
                        ' and up the Sfs4 images, 38 and up the Sfs5 images with their turning
                        ' Hou00 pieces, and 42 and up the Sfs6 images. In the comments below,
                        ' "spread" means the Rt1_2 to Rt1_5 terms on that line, which push each
                        ' left and right part outward.
                        If I >= 22 And I <= 44 Then
                            ' Slots 22 to 34 call Teki1_1_Kaihei2_4, while 35 to 44 call
                            ' Teki1_1_Kaihei2_6 and then Enkei1_1_KakuDo2. Both run before any
                            ' coordinate below is computed.
                            If I >= 22 And I <= 34 Then
                                Teki1_1_Kaihei2_4(I)
                            End If
                            If I >= 35 And I <= 44 Then
                                Teki1_1_Kaihei2_6(I)
                                Enkei1_1_KakuDo2(I)
                            End If
                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            ' Angle 0 makes g3 draw in plain bitmap coordinates. Only the g5, g6
                            ' and g7 blocks below rotate anything.
                            GrpMr1.RotateAt(0, New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1

                            ' These are painted first, so everything drawn later covers them.
                            ' Sfs1_1 sits at (Px - 5, Py + 6). The two Sfs2_2 images are centred
                            ' 20 + 0.3 × Rt1_2 pixels either side of Px + 15, at height Py + 43 +
                            ' 2 × Rt1_3.
                            If I >= 28 And I <= 44 Then
                                g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5 + 11, 40, 80)
                                g3.DrawImage(PicSt1_Sfs2_2.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 20 + 2 * ch_Teki1_1_Rt1_3(I), 40, 40)
                                g3.DrawImage(PicSt1_Sfs2_2.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 20 + 2 * ch_Teki1_1_Rt1_3(I), 40, 40)
                            End If

                            If I >= 42 And I <= 44 Then
                                ' The y offset sums to Py + 75 + 6 × Rt1_3. The left edges are Px
                                ' - 105 - 2.6 × Rt1_2 and Px + 15 + 2.6 × Rt1_2, so with the 120
                                ' width the centres sit 60 + 2.6 × Rt1_2 pixels either side of Px
                                ' + 15.
                                g3.DrawImage(PicSt1_Sfs6_13.Image, ch_Teki1_1_Px(I) - 45 - 60 - 2.6 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(I) + 20 + 52, 120, 60)
                                g3.DrawImage(PicSt1_Sfs6_14.Image, ch_Teki1_1_Px(I) - 45 + 60 + 2.6 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(I) + 20 + 52, 120, 60)
                            End If

                            If I >= 38 And I <= 44 Then
                                ' The Sfs5_9 pair is centred 30 + 0.2 × Rt1_2 pixels either side
                                ' of Px + 15, with its top at Py + 43 + 4 × Rt1_3.
                                g3.DrawImage(PicSt1_Sfs5_9.Image, ch_Teki1_1_Px(I) - 15 - 30 - 0.2 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 40 + 4 * ch_Teki1_1_Rt1_3(I) + 20, 60, 80)
                                g3.DrawImage(PicSt1_Sfs5_9.Image, ch_Teki1_1_Px(I) - 15 + 30 + 0.2 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 40 + 4 * ch_Teki1_1_Rt1_3(I) + 20, 60, 80)
                            End If

                            If I >= 42 And I <= 44 Then
                                ' The y offset sums to Py - 298, so these 304-high images end at
                                ' Py + 6. Their centres sit 38 pixels plus the spread (0.8, 2.7,
                                ' 2.2 and 1.6 times Rt1_2 to Rt1_5) either side of Px + 15.
                                g3.DrawImage(PicSt1_Sfs6_15.Image, ch_Teki1_1_Px(I) - 23 - 38 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 1.6 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 278, 76, 304)
                                g3.DrawImage(PicSt1_Sfs6_16.Image, ch_Teki1_1_Px(I) - 23 + 38 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 1.6 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 278, 76, 304)
                            End If

                            If I >= 42 And I <= 44 Then
                                ' Before the spread, the left edge sums to Px - 206 and the right
                                ' edge to Px + 166. That puts the centres of both 70-wide images
                                ' 186 pixels either side of Px + 15. They span Py - 191 to Py -
                                ' 23.
                                g3.DrawImage(PicSt1_Sfs6_17.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 - 30, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 131, 70, 168)
                                g3.DrawImage(PicSt1_Sfs6_18.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 100 - 40, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 131, 70, 168)
                            End If

                            If I >= 22 And I <= 31 Then
                                ' Only slots 22 to 31 get the 28-wide strip under the centre body.
                                ' Its bottom sits at Py and it is 5 × BkfCnt1_1 tall, as in slots
                                ' 0 to 3.
                                g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 1, ch_Teki1_1_Py(I) - 5 + 5 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(28, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                            End If
                            ' Every slot from 22 to 44 draws the centre body at (Px - 5, Py - 5)
                            ' and two side bodies at Py + 16, centred 20 + 0.8 × Rt1_2 pixels
                            ' either side of Px + 15.
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5, 40, 40)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 21, 40, 40)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 21, 40, 40)

                            If I >= 32 And I <= 34 Then
                                ' Slots 32 to 34 only draw this 56-wide strip, centred on Px + 15
                                ' with its bottom at Py - 21 and 9 pixels taller per BkfCnt1_1
                                ' step. The Sfs3_3 image drawn next covers its base.
                                g3.DrawImage(PicSt1_Sfs3_3_Bkf00.Image, ch_Teki1_1_Px(I) - 25 + 12, ch_Teki1_1_Py(I) - 5 - 23 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(I), 56, 9 * ch_Teki1_1_BkfCnt1_1(I))
                            End If

                            If I >= 35 And I <= 44 Then
                                ' Slots 35 to 44 draw a narrower 12-wide strip instead, with its
                                ' bottom at Py - 22 and 6 pixels per step; BkfCnt1_1 = 5 spans Py
                                ' - 52 to Py - 22.
                                g3.DrawImage(PicSt1_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(I) + 9, ch_Teki1_1_Py(I) - 5 - 23 + 6 - 6 * ch_Teki1_1_BkfCnt1_1(I), 12, 6 * ch_Teki1_1_BkfCnt1_1(I))
                            End If

                            If I >= 32 And I <= 44 Then
                                ' The 80 by 40 Sfs3_3 image is centred on Px + 15 and spans Py -
                                ' 28 to Py + 12, so it paints over the base of the strip just
                                ' drawn.
                                g3.DrawImage(PicSt1_Sfs3_3.Image, ch_Teki1_1_Px(I) - 25, ch_Teki1_1_Py(I) - 5 - 23, 80, 40)
                            End If

                            ' In the left strip for 22 to 31, the pivot (Px - 5 - 0.8 × Rt1_2 -
                            ' 2.7 × Rt1_3, Py + 19) is the strip's bottom centre. A -20 degree
                            ' turn therefore swings its top to the left while its base stays put.
                            If I >= 22 And I <= 31 Then

                                Dim GrpMr2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                ' New Point takes Integer arguments, so the fractional products of
                                ' the Rt factors are rounded to whole pixels by implicit
                                ' conversion.
                                GrpMr2.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) + 15 + 5,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 16)) '座標変換行列作成
                                Dim g5 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g5.Transform = GrpMr2 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g5.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) + 15,
                                                                                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 16 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(10, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(10, 44)), GraphicsUnit.Pixel)

                                ' The same strip is drawn a second time, unrotated, through g3.
                                ' Two copies fan out from one base: one straight and one tilted 20
                                ' degrees.
                                g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) + 15,
                                                                                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 16 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(10, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(10, 44)), GraphicsUnit.Pixel)

                                ' Only the rotated Graphics and its matrix are released here; g3
                                ' is still drawn on below and is disposed at the end of the block.
                                g5.Dispose()
                                GrpMr2.Dispose()
                            End If

                            If I >= 32 And I <= 44 Then
                                ' Sfs3_4 starts at Py + 64 and is 96 high. The left Sfs1_1 drawn
                                ' next spans Py + 3 to Py + 83 and covers its top 19 pixels.
                                g3.DrawImage(PicSt1_Sfs3_4.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 11, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 61, 38, 96)
                            End If

                            ' The left Sfs1_1 sits at (Px - 25 - 0.8 × Rt1_2 - 2.7 × Rt1_3, Py +
                            ' 3), 20 pixels plus the spread left of Px + 15. It is drawn for every
                            ' slot from 22 to 44.
                            g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I), ch_Teki1_1_Py(I) - 5 + 21 - 13, 40, 80)

                            ' For slots 32 to 34, three copies of the Sfs3_3_Bkf01 strip share one
                            ' pivot at their bottom centre, (Px - 25 minus the spread, Py + 28).
                            ' One is tilted -20 degrees through g5, one +20 through g6 and one
                            ' drawn straight through g3, and each fan arm is 7 × BkfCnt1_1 long.
                            If I >= 32 And I <= 34 Then

                                Dim GrpMr2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr2.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 34 + 6,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14)) '座標変換行列作成
                                Dim g5 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g5.Transform = GrpMr2 '座標変換行列を取り出し

                                '行列拡大・縮小と移動

                                g5.DrawImage(PicSt1_Sfs3_3_Bkf01.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 34,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(I), 12, 7 * ch_Teki1_1_BkfCnt1_1(I))

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 34 + 6,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14)) '座標変換行列作成
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                '行列拡大・縮小と移動

                                g6.DrawImage(PicSt1_Sfs3_3_Bkf01.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 34,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(I), 12, 7 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs3_3_Bkf01.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 34,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(I), 12, 7 * ch_Teki1_1_BkfCnt1_1(I))

                                ' The two rotated Graphics and their matrices are released here,
                                ' while g3 stays open.
                                g5.Dispose()
                                g6.Dispose()
                                GrpMr2.Dispose()
                                GrpMr3.Dispose()
                            End If

                            ' Slots 38 to 44 draw the same three-way fan for the 34-wide
                            ' Sfs5_11_Bkf00 strip. Its pivot, at the bottom centre, sums to (Px -
                            ' 126 minus the spread, Py - 42), and each arm is 12 × BkfCnt1_1 long.
                            ' The Sfs5_11 image drawn later spans Py - 60 to Py - 10 and covers
                            ' the fan's base.
                            If I >= 38 And I <= 44 Then
                                Dim GrpMr2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr2.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18)) '座標変換行列作成
                                Dim g5 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g5.Transform = GrpMr2 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g5.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18)) '座標変換行列作成
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g6.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                g5.Dispose()
                                g6.Dispose()
                                GrpMr2.Dispose()
                                GrpMr3.Dispose()
                            End If

                            If I >= 35 And I <= 44 Then
                                ' Slots 35 to 44 add another Sfs1_1 further out on the left, at
                                ' (Px - 45 minus the spread, Py + 46).
                                g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 20,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 32, 40, 80)
                            End If

                            If I >= 32 And I <= 44 Then
                                ' The left Sfs3_3 image (80 by 40) at (Px - 65 minus the spread,
                                ' Py + 14) is painted after the fan for 32 to 34, so it covers
                                ' that fan's base at Py + 28.
                                g3.DrawImage(PicSt1_Sfs3_3.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11, 80, 40)
                            End If

                            If I >= 35 And I <= 44 Then
                                ' Sfs4_6 (140 by 60) starts at Px - 125 minus the spread, at Py -
                                ' 20. Its mirror Sfs4_7 starts at Px + 15 plus the spread, so the
                                ' two centres sit 70 pixels plus the spread either side of Px +
                                ' 15.
                                g3.DrawImage(PicSt1_Sfs4_6.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34, 140, 60)
                            End If


                            If I >= 38 And I <= 44 Then
                                ' The left Sfs5 group is centred on x = Px - 126 minus the spread.
                                ' Sfs5_12 (20 wide) starts at Py + 19 + 4 × Rt1_5, Sfs5_10 spans
                                ' Py - 51 to Py + 89, and Sfs5_11 sits at Py - 60. They are drawn
                                ' in that order, so Sfs5_11 covers the others where they overlap.
                                g3.DrawImage(PicSt1_Sfs5_12.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 + 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(I), 20, 140)
                                g3.DrawImage(PicSt1_Sfs5_10.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31, 60, 140)
                                g3.DrawImage(PicSt1_Sfs5_11.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9, 100, 50)
                            End If

                            ' For the left turning piece, the pivot (Px - 55 minus the spread, Py
                            ' + 38) is the centre of the 40 by 40 body drawn last in this block.
                            ' The 20 by 40 Hou00 image is centred on the same x and hangs from Py
                            ' + 54, so a turn of -3 × Rot1_3 swings it around the body.
                            If I >= 38 And I <= 44 Then

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(-3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 20,
                                                                                    ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 + 20))
                                '30,30 'PicSt1_Sfs5_0_Hou.Imageの左上座標
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                ' While Py is between 100 and FieldHeight - 80 inclusive, the muzzle
                                ' moves up by Rnd.Next(12) (0 to 11 px), re-rolled every frame.
                                ' Outside that band it stays at its base position.
                                If (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= (FieldHeight - 80)) Then

                                    ' Rnd.Next is called separately for each Hou00 draw, so the
                                    ' left and right pieces of one slot get independent offsets.
                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                                        ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 + 36 - Rnd.Next(12), 20, 40)

                                Else

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 + 36, 20, 40)
                                End If


                                ' The body is painted after Hou00 through the same rotated g6,
                                ' covering Hou00's top 4 pixels, from Py + 54 to Py + 58, so the
                                ' two turn as one.
                                g6.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38, 40, 40)

                                g6.Dispose()
                                GrpMr3.Dispose()
                            End If

                            ' The right strip for 22 to 31 mirrors the left one. Its pivot (Px +
                            ' 35 + 0.8 × Rt1_2 + 2.7 × Rt1_3, Py + 19) is 20 pixels right of Px +
                            ' 15, it tilts +20 degrees, and a straight copy is drawn through g3.
                            If I >= 22 And I <= 31 Then

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 15 + 5,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 16)) '座標変換行列作成
                                Dim g7 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g7.Transform = GrpMr3 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g7.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 15,
                                                                                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 16 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(10, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(10, 44)), GraphicsUnit.Pixel)

                                g3.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 15,
                                                                                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 16 - 5 * ch_Teki1_1_BkfCnt1_1(I)), New Size(10, 5 * ch_Teki1_1_BkfCnt1_1(I))), New Rectangle(New Point(0, 0), New Size(10, 44)), GraphicsUnit.Pixel)
                                g7.Dispose()
                                GrpMr3.Dispose()
                            End If

                            If I >= 32 And I <= 44 Then
                                ' Sfs3_5 mirrors Sfs3_4: it starts at Py + 64, and the right
                                ' Sfs1_1 drawn next covers its top.
                                g3.DrawImage(PicSt1_Sfs3_5.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 15, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 61, 38, 96)
                            End If

                            ' The right Sfs1_1 sits at (Px + 15 plus the spread, Py + 3), so its
                            ' centre is 20 pixels plus the spread right of Px + 15, matching the
                            ' left one.
                            g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I), ch_Teki1_1_Py(I) - 5 + 21 - 13, 40, 80)

                            ' The right three-way fan for 32 to 34 has its pivot at (Px + 55 plus
                            ' the spread, Py + 28), 40 pixels right of Px + 15, mirroring the left
                            ' pivot. It draws +20 degrees via g6, -20 via g7 and straight via g3.
                            If I >= 32 And I <= 34 Then

                                Dim GrpMr4 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr4.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 34 + 6,
                                                                                 ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14)) '座標変換行列作成
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr4 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g6.DrawImage(PicSt1_Sfs3_3_Bkf01.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 34,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(I), 12, 7 * ch_Teki1_1_BkfCnt1_1(I))

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 34 + 6,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14)) '座標変換行列作成
                                Dim g7 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g7.Transform = GrpMr3 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g7.DrawImage(PicSt1_Sfs3_3_Bkf01.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 34,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(I), 12, 7 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs3_3_Bkf01.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 34,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(I), 12, 7 * ch_Teki1_1_BkfCnt1_1(I))

                                g6.Dispose()
                                g7.Dispose()
                                GrpMr4.Dispose()
                                GrpMr3.Dispose()
                            End If

                            ' The right fan for 38 to 44 has its pivot x summing to -55 + 70 + 140
                            ' - 29 - 20 + 33 + 17 = Px + 156, plus the spread, at Py - 42. That
                            ' mirrors the left pivot Px - 126 about Px + 15, 141 pixels each side.
                            If I >= 38 And I <= 44 Then

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18)) '座標変換行列作成
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g6.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33,
                                                      ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))
                                Dim GrpMr4 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr4.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18)) '座標変換行列作成
                                Dim g7 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g7.Transform = GrpMr4 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g7.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33,
                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))
                                g6.Dispose()
                                g7.Dispose()
                                GrpMr3.Dispose()
                                GrpMr4.Dispose()
                            End If

                            If I >= 35 And I <= 44 Then
                                ' The outer right Sfs1_1 sits at (Px + 35 plus the spread, Py +
                                ' 46), mirroring the outer left one.
                                g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 20,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 32, 40, 80)
                            End If

                            If I >= 32 And I <= 44 Then
                                ' The right Sfs3_3 sits at (Px + 15 plus the spread, Py + 14),
                                ' centred 40 pixels plus the spread right of Px + 15.
                                g3.DrawImage(PicSt1_Sfs3_3.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I),
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11, 80, 40)
                            End If

                            If I >= 35 And I <= 44 Then
                                g3.DrawImage(PicSt1_Sfs4_7.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34, 140, 60)
                            End If

                            If I >= 38 And I <= 44 Then
                                ' The right Sfs5 group is centred on x = Px + 156 plus the spread,
                                ' at the same heights and in the same paint order as the left
                                ' group.
                                g3.DrawImage(PicSt1_Sfs5_12.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 + 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(I), 20, 140)
                                g3.DrawImage(PicSt1_Sfs5_10.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31, 60, 140)
                                g3.DrawImage(PicSt1_Sfs5_11.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9, 100, 50)
                            End If

                            ' The right piece turns by +3 × Rot1_3, against the left piece's -3 ×
                            ' Rot1_3, so the pair swings in mirror image. The pivot is at (Px + 85
                            ' plus the spread, Py + 38).
                            If I >= 38 And I <= 44 Then
                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 20,
                                                                                    ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 + 20))
                                '30,30 'PicSt1_Sfs5_0_Hou.Imageの左上座標
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                ' This uses the same band as the left piece, Py from 100 to
                                ' FieldHeight - 80 inclusive, with its own Rnd.Next(12) call.
                                If (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= (FieldHeight - 80)) Then

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                                        ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 + 36 - Rnd.Next(12), 20, 40)

                                Else

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 + 36, 20, 40)
                                End If


                                ' As on the left, the body is painted over Hou00's upper end
                                ' through the same rotated Graphics.
                                g6.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50,
                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38, 40, 40)

                                g6.Dispose()
                                GrpMr3.Dispose()
                            End If


                            If I >= 35 And I <= 44 Then
                                ' Slots 35 to 44 draw a 34-wide strip under each Sfs4_8 image. Its
                                ' bottom sits at Py - 48 - 3 × Rt1_3 and it is 18 pixels taller
                                ' per BkfCnt1_1 step, with centres 30 + 0.9 × Rt1_2 either side of
                                ' Px + 15. BkfCnt1_1 = 2 gives a 36-pixel strip.
                                g3.DrawImage(PicSt1_Sfs4_8_Bkf00.Image, ch_Teki1_1_Px(I) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(I) + 13,
                             ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I) + 5 + 34 - 18 * ch_Teki1_1_BkfCnt1_1(I), 34, 18 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs4_8_Bkf00.Image, ch_Teki1_1_Px(I) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(I) + 13,
                             ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I) + 5 + 34 - 18 * ch_Teki1_1_BkfCnt1_1(I), 34, 18 * ch_Teki1_1_BkfCnt1_1(I))

                            End If

                            If I >= 35 And I <= 44 Then

                                ' The 60 by 120 Sfs4_8 images start at Py - 87 - 3 × Rt1_3. They
                                ' are the last draws for slots 35 to 44, so they sit above every
                                ' other part, including their own strips.
                                g3.DrawImage(PicSt1_Sfs4_8.Image, ch_Teki1_1_Px(I) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(I),
                         ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I), 60, 120)

                                g3.DrawImage(PicSt1_Sfs4_8.Image, ch_Teki1_1_Px(I) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(I),
                         ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I), 60, 120)


                            End If

                            ' g3 and its matrix are released only after every part of this slot
                            ' has been drawn.
                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If

                        ' Slots 45 to 47 use the fullest version of the large layout. Every nested
                        ' range test below includes 45 to 47, so every draw in this block runs.
                        ' Sfs7 images replace several of the Sfs6 and Sfs4 parts, and the side
                        ' fans and turning pieces sit higher than in 38 to 44.
                        If I >= 45 And I <= 47 Then
                            If I >= 45 And I <= 47 Then
                                ' Teki1_1_Kaihei2_6 and Enkei1_1_KakuDo2 run first, as for 35 to
                                ' 44, before any position is read.
                                Teki1_1_Kaihei2_6(I)
                                Enkei1_1_KakuDo2(I)
                            End If
                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(0, New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1

                            If I >= 28 And I <= 47 Then

                                g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5 + 11, 40, 80)
                                g3.DrawImage(PicSt1_Sfs2_2.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 20 + 2 * ch_Teki1_1_Rt1_3(I), 40, 40)
                                g3.DrawImage(PicSt1_Sfs2_2.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 20 + 2 * ch_Teki1_1_Rt1_3(I), 40, 40)

                            End If

                            If I >= 42 And I <= 47 Then
                                ' Sfs7_19 and Sfs7_20 (108 by 102) sit at Py + 44 + 6 × Rt1_3,
                                ' moving outward by 2.2 × Rt1_2 on each side.
                                g3.DrawImage(PicSt1_Sfs7_19.Image, ch_Teki1_1_Px(I) - 45 - 60 - 2.2 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(I) + 20 + 21, 108, 102)
                                g3.DrawImage(PicSt1_Sfs7_20.Image, ch_Teki1_1_Px(I) - 45 + 60 + 2.2 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 60 + 6 * ch_Teki1_1_Rt1_3(I) + 20 + 21, 108, 102)
                            End If

                            If I >= 38 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs5_9.Image, ch_Teki1_1_Px(I) - 15 - 30 - 0.2 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 40 + 4 * ch_Teki1_1_Rt1_3(I) + 20, 60, 80)
                                g3.DrawImage(PicSt1_Sfs5_9.Image, ch_Teki1_1_Px(I) - 15 + 30 + 0.2 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 11 + 57 - 40 + 4 * ch_Teki1_1_Rt1_3(I) + 20, 60, 80)
                            End If

                            If I >= 42 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs6_15.Image, ch_Teki1_1_Px(I) - 23 - 38 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 1.6 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 278, 76, 304)
                                g3.DrawImage(PicSt1_Sfs6_16.Image, ch_Teki1_1_Px(I) - 23 + 38 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 1.6 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 278, 76, 304)
                            End If

                            If I >= 42 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs6_17.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 - 30, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 131, 70, 168)
                                g3.DrawImage(PicSt1_Sfs6_18.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 100 - 40, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 131, 70, 168)

                            End If

                            ' There is no strip under the centre body here, unlike slots 22 to 31.
                            ' The three bodies sit where they do in 22 to 44.
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 5, 40, 40)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 21, 40, 40)
                            g3.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 5 + 21, 40, 40)

                            If I >= 35 And I <= 47 Then
                                ' Only the narrow 12-wide strip with its bottom at Py - 22 is
                                ' used; the 56-wide strip of 32 to 34 is not drawn for these
                                ' slots.
                                g3.DrawImage(PicSt1_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(I) + 9, ch_Teki1_1_Py(I) - 5 - 23 + 6 - 6 * ch_Teki1_1_BkfCnt1_1(I), 12, 6 * ch_Teki1_1_BkfCnt1_1(I))
                            End If

                            If I >= 32 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs3_3.Image, ch_Teki1_1_Px(I) - 25, ch_Teki1_1_Py(I) - 5 - 23, 80, 40)
                            End If

                            If I >= 32 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs3_4.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 11, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 61, 38, 96)
                            End If

                            g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I), ch_Teki1_1_Py(I) - 5 + 21 - 13, 40, 80)

                            ' The left fan for 45 to 47 keeps the x of 38 to 44, but its pivot y
                            ' is 85 pixels higher, at Py - 127. Sfs7_25, drawn later from Py - 145
                            ' to Py - 5, covers the fan's base.
                            If I >= 38 And I <= 47 Then

                                Dim GrpMr2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr2.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18)) '座標変換行列作成
                                Dim g5 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g5.Transform = GrpMr2 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g5.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18)) '座標変換行列作成
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g6.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                g5.Dispose()
                                g6.Dispose()
                                GrpMr2.Dispose()
                                GrpMr3.Dispose()
                            End If

                            If I >= 35 And I <= 47 Then
                                ' Sfs7_21 (38 by 96) starts at (Px - 31 minus the spread, Py +
                                ' 112). The outer Sfs1_1 drawn next spans Py + 46 to Py + 126 and
                                ' covers its top 14 pixels.
                                g3.DrawImage(PicSt1_Sfs7_21.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 20 + 14,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 32 + 66, 38, 96)

                                g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) + 20,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 32, 40, 80)
                            End If

                            If I >= 32 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs3_3.Image, ch_Teki1_1_Px(I) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11, 80, 40)
                            End If

                            If I >= 35 And I <= 47 Then
                                ' Sfs7_23 (126 by 112) starts at Py - 78 and is centred 63 pixels
                                ' plus the spread left of Px + 15. Rt1_5 is weighted 3.5 here
                                ' rather than the 3.2 used by the Sfs5 group.
                                g3.DrawImage(PicSt1_Sfs7_23.Image, ch_Teki1_1_Px(I) - 48 - 63 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.5 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 92, 126, 112)
                            End If

                            If I >= 38 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs5_12.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 + 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(I), 20, 140)
                                g3.DrawImage(PicSt1_Sfs5_10.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31, 60, 140)
                                ' Sfs7_25 (100 by 140) is drawn between Sfs5_10 and Sfs5_11, so
                                ' Sfs5_11 still ends up on top where they overlap.
                                g3.DrawImage(PicSt1_Sfs7_25.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85, 100, 140)
                                g3.DrawImage(PicSt1_Sfs5_11.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) - 31 - 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9, 100, 50)
                            End If

                            ' The left turning piece sits 31 pixels higher than in 38 to 44. Its
                            ' pivot is at Py + 7, its body spans Py - 13 to Py + 27, and Hou00
                            ' starts at Py + 23.
                            If I >= 38 And I <= 47 Then

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr3.RotateAt(-3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 20,
                                                                                    ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 20))
                                '30,30 'PicSt1_Sfs5_0_Hou.Imageの左上座標
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                ' The band test still reads Py itself, so the raised position does
                                ' not change when the random offset applies.
                                If (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= (FieldHeight - 80)) Then

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                                        ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 36 - Rnd.Next(12), 20, 40)

                                Else

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 36, 20, 40)
                                End If

                                g6.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(I) - 2.7 * ch_Teki1_1_Rt1_3(I) - 2.2 * ch_Teki1_1_Rt1_4(I) - 3.2 * ch_Teki1_1_Rt1_5(I) + 50,
                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31, 40, 40)

                                g6.Dispose()
                                GrpMr3.Dispose()
                            End If

                            If I >= 32 And I <= 47 Then
                                ' Sfs3_5 sits under the right Sfs1_1 from Py + 64, as in 32 to 44.
                                g3.DrawImage(PicSt1_Sfs3_5.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 15, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 61, 38, 96)
                            End If

                            g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I), ch_Teki1_1_Py(I) - 5 + 21 - 13, 40, 80)

                            ' The right fan for 45 to 47 has its pivot at (Px + 156 plus the
                            ' spread, Py - 127), mirroring the left fan about Px + 15.
                            If I >= 38 And I <= 47 Then

                                Dim GrpMr4 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr4.RotateAt(20, New Point(ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18)) '座標変換行列作成
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr4 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g6.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33,
                                                      ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))
                                Dim GrpMr5 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                GrpMr5.RotateAt(-20, New Point(ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33 + 17,
                                                               ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18)) '座標変換行列作成
                                Dim g7 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g7.Transform = GrpMr5 '座標変換行列を取り出し

                                '行列拡大・縮小と移動
                                g7.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33,
                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))

                                g3.DrawImage(PicSt1_Sfs5_11_Bkf00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20 + 33,
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85 + 18 - 12 * ch_Teki1_1_BkfCnt1_1(I), 34, 12 * ch_Teki1_1_BkfCnt1_1(I))
                                g6.Dispose()
                                g7.Dispose()
                                GrpMr4.Dispose()
                                GrpMr5.Dispose()
                            End If


                            If I >= 35 And I <= 47 Then
                                ' Sfs7_22 (38 by 96) starts at (Px + 21 plus the spread, Py +
                                ' 112). The outer right Sfs1_1 drawn next covers its top.
                                g3.DrawImage(PicSt1_Sfs7_22.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 20 - 14,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 32 + 66, 38, 96)
                                g3.DrawImage(PicSt1_Sfs1_1.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 20,
                                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 + 32, 40, 80)
                            End If

                            If I >= 32 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs3_3.Image, ch_Teki1_1_Px(I) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I),
                             ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11, 80, 40)
                            End If

                            If I >= 35 And I <= 47 Then
                                ' Sfs7_24 starts at Px + 15 plus the spread, so it is centred 63
                                ' pixels plus the spread right of Px + 15, mirroring Sfs7_23.
                                g3.DrawImage(PicSt1_Sfs7_24.Image, ch_Teki1_1_Px(I) - 48 + 63 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.5 * ch_Teki1_1_Rt1_5(I), ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 92, 126, 112)
                            End If

                            If I >= 38 And I <= 47 Then
                                g3.DrawImage(PicSt1_Sfs5_12.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 + 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(I), 20, 140)
                                g3.DrawImage(PicSt1_Sfs5_10.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31, 60, 140)
                                ' This is the right-hand Sfs7_25 at Py - 145, again placed between
                                ' Sfs5_10 and Sfs5_11 in paint order.
                                g3.DrawImage(PicSt1_Sfs7_25.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85, 100, 140)
                                g3.DrawImage(PicSt1_Sfs5_11.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 140 - 29 - 20, ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 - 31 - 9, 100, 50)
                            End If

                            If I >= 38 And I <= 47 Then

                                Dim GrpMr3 As New System.Drawing.Drawing2D.Matrix '新しい図形
                                ' The right turning piece turns by +3 × Rot1_3 around (Px + 85
                                ' plus the spread, Py + 7), mirroring the raised left one.
                                GrpMr3.RotateAt(3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 20,
                                                                                    ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 20))
                                '30,30 'PicSt1_Sfs5_0_Hou.Imageの左上座標
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork) 'この座標変換が必要
                                '座標変換行列の取得
                                g6.Transform = GrpMr3 '座標変換行列を取り出し

                                ' This is the same inclusive band on Py as the other turning
                                ' pieces, with a fresh Rnd.Next(12) call.
                                If (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= (FieldHeight - 80)) Then

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                                        ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 36 - Rnd.Next(12), 20, 40)

                                Else

                                    g6.DrawImage(PicSt1_Sfs5_0_Hou00.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50 + 10,
                            ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 36, 20, 40)
                                End If

                                g6.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(I) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(I) + 2.7 * ch_Teki1_1_Rt1_3(I) + 2.2 * ch_Teki1_1_Rt1_4(I) + 3.2 * ch_Teki1_1_Rt1_5(I) + 50,
                         ch_Teki1_1_Py(I) - 5 + 21 - 13 + 11 - 34 + 38 - 31, 40, 40)

                                g6.Dispose()
                                GrpMr3.Dispose()
                            End If

                            If I >= 35 And I <= 47 Then
                                ' The strips and Sfs4_8 images match 35 to 44, and the Sfs4_8 pair
                                ' is again the last thing drawn for the slot.
                                g3.DrawImage(PicSt1_Sfs4_8_Bkf00.Image, ch_Teki1_1_Px(I) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(I) + 13,
                             ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I) + 5 + 34 - 18 * ch_Teki1_1_BkfCnt1_1(I), 34,
                             18 * ch_Teki1_1_BkfCnt1_1(I))
                                g3.DrawImage(PicSt1_Sfs4_8_Bkf00.Image, ch_Teki1_1_Px(I) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(I) + 13,
                             ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I) + 5 + 34 - 18 * ch_Teki1_1_BkfCnt1_1(I), 34,
                             18 * ch_Teki1_1_BkfCnt1_1(I))
                            End If

                            If I >= 35 And I <= 47 Then

                                g3.DrawImage(PicSt1_Sfs4_8.Image, ch_Teki1_1_Px(I) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(I),
                         ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I), 60, 120)

                                g3.DrawImage(PicSt1_Sfs4_8.Image, ch_Teki1_1_Px(I) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(I),
                         ch_Teki1_1_Py(I) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(I), 60, 120)


                            End If

                            g3.Dispose()
                            GrpMr1.Dispose()
                        End If


                        ' Slots 48 to 50 draw two concentric layers like 4 and 6, but with
                        ' PicBo1_1 (160 by 160, turned -3 × Rot1_3) and PicBo1_0 (60 by 60, turned
                        ' +3 × Rot1_3).
                        If I >= 48 And I <= 50 Then
                            Enkei1_1_KakuDo2(I)

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(-3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1
                            g3.DrawImage(PicBo1_1.Image, ch_Teki1_1_Px(I) - 65, ch_Teki1_1_Py(I) - 65, 160, 160)

                            Dim GrpMr1_2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1_2.RotateAt(3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3_2 As Graphics = Graphics.FromImage(CanvasWork)
                            g3_2.Transform = GrpMr1_2
                            g3_2.DrawImage(PicBo1_0.Image, ch_Teki1_1_Px(I) - 15, ch_Teki1_1_Py(I) - 15, 60, 60)

                            g3.Dispose()
                            g3_2.Dispose()
                            GrpMr1.Dispose()
                            GrpMr1_2.Dispose()
                        End If


                        '収束弾 --------------------------------------------------
                        If I >= 51 And I <= 53 Then
                            ' Slots 51 to 53 reverse the spin of 48 to 50: the outer image turns
                            ' by +3 × Rot1_3 and the inner by -3 × Rot1_3.
                            Enkei1_1_KakuDo2(I)

                            Dim GrpMr1 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1.RotateAt(3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = GrpMr1
                            g3.DrawImage(PicBo1_1.Image, ch_Teki1_1_Px(I) - 65, ch_Teki1_1_Py(I) - 65, 160, 160)

                            Dim GrpMr1_2 As New System.Drawing.Drawing2D.Matrix '新しい図形
                            GrpMr1_2.RotateAt(-3 * ch_Teki1_1_Rot1_3(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15)) '座標変換行列作成
                            Dim g3_2 As Graphics = Graphics.FromImage(CanvasWork)
                            g3_2.Transform = GrpMr1_2
                            g3_2.DrawImage(PicBo1_0.Image, ch_Teki1_1_Px(I) - 15, ch_Teki1_1_Py(I) - 15, 60, 60)

                            g3.Dispose()
                            g3_2.Dispose()
                            GrpMr1.Dispose()
                            GrpMr1_2.Dispose()
                        End If

                        'ステテコを出す

                        If (I = 56) Then
                            ' Slot 56 runs Teki1_1_Kaihei2_8 and then passes the same bitmap and
                            ' index to Display_Ptn_Teki_56_No1. No other code in this method draws
                            ' that slot.
                            Teki1_1_Kaihei2_8(I)
                            Display_Ptn_Teki_56_No1(CanvasWork, I)
                        End If

                    End If

                    'フラグが設定されていたらキャラ表示を標的から爆発＆消去場所へ移動する
                    If (ch_Teki1_1_BonBon(I) > 0) Then

                        ' Ptn_ch_Teki1_1_BonBon_Cnt runs before the count is incremented, so on
                        ' each countdown pass it sees the value from before this pass.
                        Ptn_ch_Teki1_1_BonBon_Cnt(I)

                        ' Dx and Dy are forced to 0 on every countdown pass, overriding whatever
                        ' they held when the slot entered the countdown.
                        ch_Teki1_1_Dx(I) = 0
                        ch_Teki1_1_Dy(I) = 0

                        ch_Teki1_1_BonBon_Cnt(I) += 1 'セットでカウント開始

                        ' The slot is retired on the pass where the incremented count first
                        ' reaches 22. A count already at 21 or more when the countdown starts
                        ' retires it on that first pass.
                        If ch_Teki1_1_BonBon_Cnt(I) >= 22 Then
                            ' The retired slot is parked at x = 200 × 17.75 = 3550, with y =
                            ' (FieldWidth - 30) / 2 + WG.
                            ch_Teki1_1_Px(I) = 200 * 17.75
                            ch_Teki1_1_Py(I) = (FieldWidth - 30) / 2.0 + WG

                            ' Inside this method m_Back_No is always 1, so only the index test
                            ' decides. Mr1_1 feeds the rotation of slots 0 to 3 and 8 to 13, but
                            ' it is cleared here only for indices 0 to 9.
                            If m_Back_No >= 1 And m_Back_No <= 7 Then
                                If I >= 0 And I <= 9 Then
                                    ch_Teki1_1_Mrt1_1(I) = 0
                                    ch_Teki1_1_Mr1_1(I) = 0
                                End If

                            End If
                            ' The count is left at 23, BonBon returns to 0 and Active drops to 0,
                            ' so from the next pass on this method's Active test skips the slot.
                            ch_Teki1_1_BonBon_Cnt(I) = 23
                            ch_Teki1_1_BonBon(I) = 0

                            ch_Teki1_1_Active(I) = 0 '左端へ流れていって消えたことにする

                            ' The reward is (32 + 2 × (2 + I)) × m_Jiki_No × m_Back_No, added to
                            ' the score that matches m_Jiki_No. Slot 10 with m_Jiki_No = 2 and
                            ' m_Back_No = 1 earns (32 + 24) × 2 × 1 = 112. An m_Jiki_No other than
                            ' 1, 2 or 3 adds no score.
                            If m_Jiki_No = 1 Then
                                m_Score_p1 += (32 + 2 * (2 + I)) * m_Jiki_No * m_Back_No
                            End If
                            If m_Jiki_No = 2 Then
                                m_Score_p2 += (32 + 2 * (2 + I)) * m_Jiki_No * m_Back_No
                            End If
                            If m_Jiki_No = 3 Then
                                m_Score_p3 += (32 + 2 * (2 + I)) * m_Jiki_No * m_Back_No
                            End If

                            ' m_Gekituisuu goes up by one for every retired slot, whether or not
                            ' any score was added.
                            m_Gekituisuu += 1

                        End If


                    End If

                End If

                I += 1
            Loop While (I <= 56)


        End If

    End Sub


End Class
