' Draws every live enemy slot of background 4 onto a shared frame bitmap in one pass over slots 0
' to 56. The slot index alone picks which sprite assembly is drawn, and every assembly is built
' from per-slot state arrays: Px and Py place it, BkfCnt1_1 stretches its exhaust flames, and the
' Rt1_ values push parts outward and tilt them. Parts are painted back to front, so each later
' image covers earlier ones where they overlap, and each rotated part gets its own short-lived
' Graphics. A slot with a positive BonBon skips its sprite and goes to Ptn_ch_Teki1_1_BonBon_Cnt
' instead.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Grobal Variants Teki DisPlay"

    ''' <summary>
    ''' Paints slots 0 to 56 onto CanvasWork and returns nothing. Every assembly follows one layout
    ''' rule: its main frame image is centered on (Px + 15, Py + 15), and each left/right pair sits
    ''' the same distance either side of the vertical line x = Px + 15. For example, slots 0 to 7
    ''' draw the 100-pixel engine at Px - 35, whose center is Px - 35 + 50 = Px + 15. A new or moved
    ''' part has to keep this rule, or the pair it belongs to drifts off center.
    ''' </summary>
    Public Sub DisplayTeki_0_56_St4(ByVal CanvasWork As Bitmap)

        ' The whole pass is gated on m_Back_No = 4; any other value leaves CanvasWork untouched.
        If m_Back_No = 4 Then
            ' gWork is never given a transform, so everything drawn through it lands in plain
            ' canvas pixel coordinates. Using disposes it after all 57 slots have been handled.
            Using gWork As Graphics = Graphics.FromImage(CanvasWork)

            ' Do ... Loop Until LpCnt > 56 runs the body for 0 through 56 inclusive, 57 times.
            ' Every ch_Teki1_1_ array read here therefore needs at least 57 elements.
            Dim LpCnt As Integer = 0
            Do
                ' Only an Active value of exactly 1 is handled. Any other value skips both the
                ' sprite and the BonBon step at the end of the slot.
                If ch_Teki1_1_Active(LpCnt) = 1 Then
                    ' BonBon = 0 draws the assembly intact. A positive BonBon skips every sprite
                    ' block and is handled at the end of the slot. A negative value is neither
                    ' drawn nor passed on.
                    If ch_Teki1_1_BonBon(LpCnt) = 0 Then
                        ' VB evaluates And before Or, so this reads (0 to 3) Or (4 to 7), which is
                        ' simply slots 0 to 7. And and Or do not short-circuit, so all four
                        ' comparisons always run. Slots 38 and 39 repeat this same drawing further
                        ' down.
                        If LpCnt >= 0 And LpCnt <= 3 Or LpCnt >= 4 And LpCnt <= 7 Then
                            ' Center exhaust flame: the whole 20x52 source image is squeezed into
                            ' a 20-wide box that is 6 * BkfCnt1_1 tall, with its top at Py - 22 -
                            ' 6 * BkfCnt1_1. The bottom edge stays at Py - 22, and the flame grows
                            ' toward the top of the canvas as the count rises. With BkfCnt1_1 = 3
                            ' the box is 18 tall and runs from Py - 40 to Py - 22.
                            gWork.DrawImage(PicSzak7_0_Bkf01.Image,
                        New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 5, ch_Teki1_1_Py(LpCnt) - 35 + 13 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(20, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                        New Rectangle(New Point(0, 0), New Size(20, 52)),
                        GraphicsUnit.Pixel)

                            '左エンジン
                            gWork.DrawImage(PicSzak7_0_Bkf00.Image,
                        New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 1 - 30, ch_Teki1_1_Py(LpCnt) - 35 + 19 - 12 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(28, 12 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                        New Rectangle(New Point(0, 0), New Size(28, 112)),
                        GraphicsUnit.Pixel)

                            ' This flame mirrors the previous one: it starts at x = Px + 31
                            ' instead of Px - 29, and both are 28 wide, so their centers Px + 45
                            ' and Px - 15 are 30 pixels either side of Px + 15. Both are 12 *
                            ' BkfCnt1_1 tall with the bottom fixed at Py - 16, so they grow twice
                            ' as fast as the center flame.
                            gWork.DrawImage(PicSzak7_0_Bkf00.Image,
                        New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 1 + 30, ch_Teki1_1_Py(LpCnt) - 35 + 19 - 12 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(28, 12 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                        New Rectangle(New Point(0, 0), New Size(28, 112)),
                        GraphicsUnit.Pixel)

                            ' The engine is drawn after all three flames so its body covers their
                            ' bases. Its center is (Px + 15, Py + 15).
                            gWork.DrawImage(PicSzak7_0.Image, ch_Teki1_1_Px(LpCnt) - 35, ch_Teki1_1_Py(LpCnt) - 35, 100, 100) 'エンジン
                        End If

                        ' Slots 8 to 15 draw one body with one flame, both centered on Px + 15 (Px
                        ' - 18 + 66 / 2 and Px - 11 + 52 / 2). The flame's bottom stays at Py - 13
                        ' and the body starts at Py - 35, so the body, drawn second, covers the
                        ' lowest 22 pixels of the flame.
                        If LpCnt >= 8 And LpCnt <= 15 Then
                            '機体バックファイヤー(左側)
                            gWork.DrawImage(PicSzak7_0_Op0_0_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 11, ch_Teki1_1_Py(LpCnt) - 35 + 22 - 12 * ch_Teki1_1_BkfCnt1_1(LpCnt), 52, 12 * ch_Teki1_1_BkfCnt1_1(LpCnt))
                            gWork.DrawImage(PicSzak7_0_Op0_0.Image, ch_Teki1_1_Px(LpCnt) - 18, ch_Teki1_1_Py(LpCnt) - 35, 66, 100)
                        End If

                        ' Slots 16 to 23 draw a 40x60 body at (Px - 5, Py - 15) over a 26-wide
                        ' flame whose bottom stays at Py - 1 and which grows 7 pixels per
                        ' BkfCnt1_1 step. A count of 2 gives a 14-pixel flame from Py - 15 to Py -
                        ' 1, entirely inside the body's box. A count of 3 gives 21 pixels,
                        ' reaching 7 pixels above the body's top.
                        If LpCnt >= 16 And LpCnt <= 23 Then
                            '機体バックファイヤー(右側)
                            gWork.DrawImage(PicSzak7_0_Op0_1_Bkf00.Image, ch_Teki1_1_Px(LpCnt) + 2, ch_Teki1_1_Py(LpCnt) - 15 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(LpCnt), 26, 7 * ch_Teki1_1_BkfCnt1_1(LpCnt))
                            gWork.DrawImage(PicSzak7_0_Op0_1.Image, ch_Teki1_1_Px(LpCnt) - 5, ch_Teki1_1_Py(LpCnt) - 15, 40, 60)
                        End If

                        ' Slots 24 to 28 share one large assembly. The two state routines are
                        ' called before any coordinate is read, so any change they make to this
                        ' slot's values already affects this frame's positions. Here Rt1_2 pushes
                        ' canards, engines and gun mounts outward, Rt1_3 pushes the gatlings
                        ' further out and tilts them, and Rt1_10 tilts the claw-root launchers.
                        If LpCnt >= 24 And LpCnt <= 28 Then
                            Teki1_1_Kaihei2_8(LpCnt)
                            Teki1_1_Kaihei9_10(LpCnt)

                            ' The right canard moves left and the left canard moves right by 0.9 *
                            ' Rt1_2 each, and both move down by 3 * Rt1_2 from Py - 10. With Rt1_2
                            ' = 10 the 88-wide images start at Px - 82 and Px + 24, with centers
                            ' Px - 38 and Px + 68, each 53 pixels from Px + 15.
                            gWork.DrawImage(PicSt4_Sfs0_1.Image, ch_Teki1_1_Px(LpCnt) - 29 - 44 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 + 35 - 30 + 3 * ch_Teki1_1_Rt1_2(LpCnt), 88, 158) '右カナード側面
                            gWork.DrawImage(PicSt4_Sfs0_2.Image, ch_Teki1_1_Px(LpCnt) - 29 + 44 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 + 35 - 30 + 3 * ch_Teki1_1_Rt1_2(LpCnt), 88, 158) '左カナード側面
                            gWork.DrawImage(PicSt4_Sfs0_0.Image, ch_Teki1_1_Px(LpCnt) + 2, ch_Teki1_1_Py(LpCnt) - 15 + 41 - 20 + 2 * ch_Teki1_1_Rt1_2(LpCnt), 26, 100) '機体正面
                            ' The cockpit flame's bottom stays at Py - 3 and it grows 6 pixels per
                            ' step. It is drawn before the 60x60 frame on the next line, which
                            ' starts at Py - 15 and covers its base, so the flame only shows above
                            ' the frame once the count exceeds 2.
                            gWork.DrawImage(PicSt4_Sfs0_9_Bkf00.Image, ch_Teki1_1_Px(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 + 12 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt), 30, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'コクピット
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15, ch_Teki1_1_Py(LpCnt) - 15, 60, 60) 'コクピット画像枠
                            ' The engines spread at 1.6 per Rt1_2 step, faster than the canards at
                            ' 0.9, so the two layers slide against each other as Rt1_2 grows. With
                            ' Rt1_2 = 10 the engine centers are Px - 51 and Px + 81, 66 pixels
                            ' either side of Px + 15. Their top stays at Py - 51.
                            gWork.DrawImage(PicSzak7_0.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 36, 100, 100) 'エンジン右
                            gWork.DrawImage(PicSzak7_0.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 36, 100, 100) 'エンジン左
                            'ガトリング(機体右側)
                            Dim g As Graphics
                            Dim mx As New Drawing2D.Matrix
                            ' The right barrel's left edge is Px - 20 - 1.6 * Rt1_2 - 9 * Rt1_3
                            ' and the barrel is 20 wide, so the pivot (that x plus 10, at the
                            ' image's top edge Py + 36) is its top center. New Point takes whole
                            ' numbers, so fractional terms here are rounded to the nearest pixel.
                            ' GDI+ angles turn clockwise on screen because y grows downward. With
                            ' Rt1_3 = 5 the barrel sits 45 pixels further out and turns 10 degrees
                            ' counterclockwise.
                            mx.RotateAt(-2 * ch_Teki1_1_Rt1_3(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(LpCnt) - 9 * ch_Teki1_1_Rt1_3(LpCnt) + 15 + 10, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50 + 137))
                            ' A new Graphics is created for each rotated part so its transform
                            ' stays on that object alone. Every unrotated draw below goes through
                            ' gWork, which keeps the identity transform, so those parts do not
                            ' turn with the gatling.
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = mx
                            g.DrawImage(PicSt4_Sfs0_4.Image, ch_Teki1_1_Px(LpCnt) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(LpCnt) - 9 * ch_Teki1_1_Rt1_3(LpCnt) + 15, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50 + 137, 20, 100) 'ガトリング(機体右側)
                            ' This Graphics and its Matrix serve one draw only. The next rotated
                            ' part builds a new pair from scratch, so no rotation carries over
                            ' from one part to the next.
                            g.Dispose()
                            mx.Dispose()
                            'ガトリング(機体左側)
                            Dim h As Graphics
                            Dim mx1 As New Drawing2D.Matrix
                            ' The left barrel mirrors the right one: its pivot x, Px + 40 + 1.6 *
                            ' Rt1_2 + 9 * Rt1_3, is as far right of Px + 15 as the right pivot is
                            ' left of it, and its angle has the opposite sign, so the two barrels
                            ' splay symmetrically.
                            mx1.RotateAt(2 * ch_Teki1_1_Rt1_3(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(LpCnt) + 9 * ch_Teki1_1_Rt1_3(LpCnt) + 15 + 10, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50 + 137))
                            h = Graphics.FromImage(CanvasWork)
                            h.Transform = mx1
                            h.DrawImage(PicSt4_Sfs0_4.Image, ch_Teki1_1_Px(LpCnt) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(LpCnt) + 9 * ch_Teki1_1_Rt1_3(LpCnt) + 15, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50 + 137, 20, 100) 'ガトリング(機体左側)
                            h.Dispose()
                            mx1.Dispose()

                            ' The support frames use the same Rt1_2 and Rt1_3 terms as the
                            ' barrels, so they follow them sideways. Each 50-wide frame starts 15
                            ' pixels left of its barrel and is centered on it. The frames are
                            ' drawn unrotated and after the barrels, so they cover the top 21
                            ' pixels of each barrel's box (Py + 36 to Py + 57) whatever the tilt.
                            gWork.DrawImage(PicSt4_Sfs0_3.Image, ch_Teki1_1_Px(LpCnt) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(LpCnt) - 9 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50, 50, 158) 'ガトリング支持フレーム(上下スライド)
                            gWork.DrawImage(PicSt4_Sfs0_3.Image, ch_Teki1_1_Px(LpCnt) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(LpCnt) + 9 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50, 50, 158) 'ガトリング支持フレーム(上下スライド)

                            ' The claws ride on the same moving base as the gatlings and sit 108
                            ' pixels above the support frames, with their top at Py - 209. The
                            ' right claw starts 83 pixels left of the base and the left claw 10
                            ' pixels right of it.
                            gWork.DrawImage(PicSt4_Sfs0_5.Image, ch_Teki1_1_Px(LpCnt) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(LpCnt) - 9 * ch_Teki1_1_Rt1_3(LpCnt) - 83, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50 - 108, 122, 136) 'クロー(右側)
                            gWork.DrawImage(PicSt4_Sfs0_6.Image, ch_Teki1_1_Px(LpCnt) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(LpCnt) + 9 * ch_Teki1_1_Rt1_3(LpCnt) + 10, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 50 - 108, 122, 136) 'クロー(左側)

                            'カナード下部
                            gWork.DrawImage(PicSt4_Sfs0_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 21, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 62 - 22 * ch_Teki1_1_BkfCnt1_1(LpCnt), 50, 22 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー有り最側面
                            gWork.DrawImage(PicSt4_Sfs0_7.Image, ch_Teki1_1_Px(LpCnt) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112, 92, 200) '最側面
                            gWork.DrawImage(PicSt4_Sfs0_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 21, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 62 - 22 * ch_Teki1_1_BkfCnt1_1(LpCnt), 50, 22 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー有り最側面
                            gWork.DrawImage(PicSt4_Sfs0_7.Image, ch_Teki1_1_Px(LpCnt) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112, 92, 200) '最側面

                            Dim g7 As Graphics
                            Dim mx7 As New Drawing2D.Matrix
                            ' The pivot is the center of the 40x40 root frame (its left and top
                            ' edges plus 20), and the frame turns 1.5 * Rt1_10 degrees. The
                            ' launcher drawn next through g7 starts 7 pixels in and is 26 wide, so
                            ' its center is also at +20. Frame and launcher therefore turn as one
                            ' piece about the same point.
                            mx7.RotateAt(1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26 + 20, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78 + 20))
                            g7 = Graphics.FromImage(CanvasWork)
                            g7.Transform = mx7
                            g7.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78, 40, 40) 'クロー根本付け根右側

                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                ' Drawn through g7, so the launcher turns with its root frame
                                ' about the same pivot. When Py is between 80 and FieldHeight - 100, both
                                ' inclusive, it is lifted by a fresh Rnd.Next(12) pixels each
                                ' frame and shakes. Outside that band it rests at Py - 59.
                                g7.DrawImage(PicSt4_Sfs0_8.Image, ch_Teki1_1_Px(LpCnt) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26 + 7, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78 + 26 - Rnd.Next(12), 26, 28) 'クロー根本付け根右側
                            Else
                                ' In the fixed position the launcher starts 26 pixels below the
                                ' frame's top and is 28 tall, so it overlaps the frame's lowest 14
                                ' pixels.
                                g7.DrawImage(PicSt4_Sfs0_8.Image, ch_Teki1_1_Px(LpCnt) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26 + 7, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78 + 26, 26, 28) 'クロー根本付け根右側
                            End If
                            g7.Dispose()
                            mx7.Dispose()

                            Dim g8 As Graphics
                            Dim mx8 As New Drawing2D.Matrix
                            ' The left claw root mirrors the right one with the opposite angle,
                            ' -1.5 * Rt1_10, and its own pivot at the center of its own frame.
                            mx8.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26 + 20, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78 + 20))
                            g8 = Graphics.FromImage(CanvasWork)
                            g8.Transform = mx8
                            g8.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78, 40, 40) 'クロー根本付け根左側

                            ' This is the same band test as on the right, but with a separate
                            ' Rnd.Next call, so the two launchers jitter independently rather than
                            ' in step.
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g8.DrawImage(PicSt4_Sfs0_8.Image, ch_Teki1_1_Px(LpCnt) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26 + 7, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78 + 26 - Rnd.Next(12), 26, 28) 'クロー根本付け根左側
                            Else
                                g8.DrawImage(PicSt4_Sfs0_8.Image, ch_Teki1_1_Px(LpCnt) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(LpCnt) + 26 + 7, ch_Teki1_1_Py(LpCnt) - 15 - 36 - 112 + 78 + 26, 26, 28) 'クロー根本付け根左側
                            End If
                            g8.Dispose()
                            mx8.Dispose()

                        End If

                        ' Slots 29 to 34 run the same two state routines, then build a missile
                        ' carrier around a 40x40 core centered on (Px + 15, Py + 15). Rt1_2
                        ' spreads the parts, Rt1_3 spreads some further and lowers the upper
                        ' frames and boosters, Rt1_4 tilts the underslung missiles and Rt1_10
                        ' tilts the wing missiles.
                        If LpCnt >= 29 And LpCnt <= 34 Then
                            Teki1_1_Kaihei2_8(LpCnt)
                            Teki1_1_Kaihei9_10(LpCnt)

                            ' The upper frames move out by 0.6 + 2.1 = 2.7 pixels per Rt1_2 step
                            ' and down by 3 per Rt1_3 step from Py + 20. At zero both 48-wide
                            ' frames start at Px - 33 and Px + 15, with centers Px - 9 and Px +
                            ' 39, 24 pixels either side of the center line.
                            gWork.DrawImage(PicSt4_Sfs1_6_1.Image, ch_Teki1_1_Px(LpCnt) - 9 - 24 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 + 29 + 26 - 30 + 3 * ch_Teki1_1_Rt1_3(LpCnt), 48, 60) '右上フレーム側面(左向き)
                            gWork.DrawImage(PicSt4_Sfs1_6_2.Image, ch_Teki1_1_Px(LpCnt) - 9 + 24 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 + 29 + 26 - 30 + 3 * ch_Teki1_1_Rt1_3(LpCnt), 48, 60) '左上フレーム側面(右向き)

                            ' The boosters spread only 0.6 per Rt1_2 step and drop 2 per Rt1_3
                            ' step from Py + 4, so the upper frames pull away from them as both
                            ' values grow.
                            gWork.DrawImage(PicSt2_Sfs2_0.Image, ch_Teki1_1_Px(LpCnt) - 5 - 20 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 + 29 - 20 + 2 * ch_Teki1_1_Rt1_3(LpCnt), 40, 40) 'サイドブースター(右側)
                            gWork.DrawImage(PicSt2_Sfs2_0.Image, ch_Teki1_1_Px(LpCnt) - 5 + 20 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 + 29 - 20 + 2 * ch_Teki1_1_Rt1_3(LpCnt), 40, 40) 'サイドブースター(左側)

                            ' The core flame is 10 wide at Px + 10, centered on Px + 15, with its
                            ' bottom fixed at Py + 6. The core frame drawn next starts at Py - 5
                            ' and covers the flame's base.
                            gWork.DrawImage(PicSt4_Sfs1_8_Bkf00.Image, ch_Teki1_1_Px(LpCnt) + 10, ch_Teki1_1_Py(LpCnt) - 5 + 11 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 5, ch_Teki1_1_Py(LpCnt) - 5, 40, 40) '画像枠(サイドブースター)

                            ' Each flame is placed inside its 60-wide root plate: 42 pixels in on
                            ' the right and 8 pixels in on the left (25 plus or minus 17). At zero
                            ' spread their centers are Px + 2 and Px + 28, 13 pixels either side
                            ' of Px + 15. Their bottoms stay at Py - 32, and the plates, drawn
                            ' after them, start at Py - 39.
                            gWork.DrawImage(PicSt4_Sfs1_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 17, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 7 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34, 60, 60) 'ステルス翼根本補強金属
                            gWork.DrawImage(PicSt4_Sfs1_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 25 - 17, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 7 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34, 60, 60) 'ステルス翼根本補強金属

                            'ミサイル下部飛行タイプ
                            Dim g1 As Graphics
                            Dim mx1 As New Drawing2D.Matrix
                            ' The underslung missile is 26 wide, so this pivot (left edge + 13, at
                            ' its top edge Py + 53) is its top center. The right missile swings by
                            ' -2 * Rt1_4 degrees and the left one, below, by +2 * Rt1_4.
                            mx1.RotateAt(-2 * ch_Teki1_1_Rt1_4(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 37 + 13, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 154))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = mx1
                            g1.DrawImage(PicSt4_Sfs1_1.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 37, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 154, 26, 220) 'ミサイル下部飛行タイプ
                            g1.Dispose()
                            mx1.Dispose()

                            Dim g2 As Graphics
                            Dim mx2 As New Drawing2D.Matrix
                            mx2.RotateAt(2 * ch_Teki1_1_Rt1_4(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 37 + 13, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 154))
                            g2 = Graphics.FromImage(CanvasWork)
                            g2.Transform = mx2
                            g2.DrawImage(PicSt4_Sfs1_1.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 37, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 154, 26, 220) 'ミサイル下部飛行タイプ
                            g2.Dispose()
                            mx2.Dispose()

                            '左右ランチャー
                            gWork.DrawImage(PicSt4_Sfs1_4.Image, ch_Teki1_1_Px(LpCnt) - 29 - 44 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) - 6.8 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 - 105, 88, 212) 'ランチャー側面カナード側(右)
                            gWork.DrawImage(PicSt4_Sfs1_5.Image, ch_Teki1_1_Px(LpCnt) - 29 + 44 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 6.8 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 - 105, 88, 212) 'ランチャー側面カナード側(左)

                            'ノーズ下部前ジェットエンジン
                            gWork.DrawImage(PicSt4_Sfs1_9_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 36 - 31, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 34 - 8 * ch_Teki1_1_BkfCnt1_1(LpCnt), 28, 8 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー有り側面前ジェットエンジン(右)
                            gWork.DrawImage(PicSt4_Sfs1_0.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62, 100, 200) '側面前ジェットエンジン(右)

                            gWork.DrawImage(PicSt4_Sfs1_9_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 36 + 31, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 34 - 8 * ch_Teki1_1_BkfCnt1_1(LpCnt), 28, 8 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー有り側面前ジェットエンジン(左)
                            gWork.DrawImage(PicSt4_Sfs1_0.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62, 100, 200) '側面前ジェットエンジン(左)

                            '通常後部ジェットエンジン(左右)
                            gWork.DrawImage(PicSt4_Sfs1_0_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 0.2 * ch_Teki1_1_Rt1_3(LpCnt) + 27, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 - 136 + 63 - 19 * ch_Teki1_1_BkfCnt1_1(LpCnt), 46, 19 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー有り後ろ姿側面通常ジェットエンジン
                            gWork.DrawImage(PicSt4_Sfs1_0.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 0.2 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 - 136, 100, 200) '後ろ姿側面通常ジェットエンジン

                            gWork.DrawImage(PicSt4_Sfs1_0_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 0.2 * ch_Teki1_1_Rt1_3(LpCnt) + 27, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 - 136 + 63 - 19 * ch_Teki1_1_BkfCnt1_1(LpCnt), 46, 19 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー有り後ろ姿側面通常ジェットエンジン
                            gWork.DrawImage(PicSt4_Sfs1_0.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 0.2 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 - 136, 100, 200) '後ろ姿側面通常ジェットエンジン

                            'ステルス飛行翼(右側)
                            gWork.DrawImage(PicSt4_Sfs1_2.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) - 8.3 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28, 90, 90) 'ステルス飛行翼(右側)
                            gWork.DrawImage(PicSt4_Sfs1_3.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 8.3 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28, 90, 90) 'ステルス飛行翼(左側)

                            'ミサイル(右)
                            Dim g4 As Graphics
                            Dim mx4 As New Drawing2D.Matrix
                            ' The 40x40 missile frame sits 35 pixels into the right wing, at Py -
                            ' 27, and turns 1.5 * Rt1_10 degrees about its own center. The missile
                            ' drawn next through g4 has the same left edge and width, starts 22
                            ' pixels down and is 60 tall, so it turns with the frame.
                            mx4.RotateAt(1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) - 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 + 10 + 20, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46 + 20))
                            g4 = Graphics.FromImage(CanvasWork)
                            g4.Transform = mx4
                            g4.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) - 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 + 10, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46, 40, 40)
                            ' Same band-and-jitter rule as the other launchers: only the missile
                            ' is lifted, not its frame. If FieldHeight is below 180, the band 80
                            ' to FieldHeight - 100 is empty and the missile never shakes.
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g4.DrawImage(PicSt4_Sfs1_8.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) - 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 + 10, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46 + 22 - Rnd.Next(12), 40, 60) 'ミサイル(右)
                            Else
                                g4.DrawImage(PicSt4_Sfs1_8.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 4.7 * ch_Teki1_1_Rt1_3(LpCnt) - 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 + 10, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46 + 22, 40, 60) 'ミサイル(右)
                            End If
                            g4.Dispose()
                            mx4.Dispose()

                            'ミサイル(左)
                            Dim g5 As Graphics
                            Dim mx5 As New Drawing2D.Matrix
                            ' The left frame sits 15 pixels into its wing, against 35 on the
                            ' right. This puts both frame centers 35 pixels from Px + 15 at zero
                            ' spread (Px - 20 and Px + 50), and the angle sign is flipped.
                            mx5.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 - 10 + 20, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46 + 20))
                            g5 = Graphics.FromImage(CanvasWork)
                            g5.Transform = mx5
                            g5.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 - 10, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46, 40, 40)
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g5.DrawImage(PicSt4_Sfs1_8.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 - 10, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46 + 22 - Rnd.Next(12), 40, 60) 'ミサイル(左)
                            Else
                                g5.DrawImage(PicSt4_Sfs1_8.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 4.7 * ch_Teki1_1_Rt1_3(LpCnt) + 8.3 * ch_Teki1_1_Rt1_3(LpCnt) + 25 - 10, ch_Teki1_1_Py(LpCnt) - 5 - 34 - 62 + 28 + 46 + 22, 40, 60) 'ミサイル(左)
                            End If
                            g5.Dispose()
                            mx5.Dispose()
                        End If


                        ' Only slot 35 draws this assembly, around a 50x50 core at (Px - 10, Py -
                        ' 10). The spread terms stack outward: 1.1 * Rt1_2 moves the root joints,
                        ' Rt1_3 adds 3.3 per step for the rear-view wings, Rt1_4 another 3.3 for
                        ' the side wings and Rt1_5 another 4.6 for the outer pods, so each ring
                        ' moves further than the one inside it.
                        If LpCnt = 35 Then
                            Teki1_1_Kaihei2_8(LpCnt)
                            Teki1_1_Kaihei9_10(LpCnt)

                            '右側面3:大型チェストチャンニング&2段ミサイルランチャー
                            gWork.DrawImage(PicSt4_Sfs2_1.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 36 + 35, 100, 200)
                            gWork.DrawImage(PicSt4_Sfs2_1.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 36 + 35, 100, 200)
                            gWork.DrawImage(PicSt4_Sfs2_0.Image, ch_Teki1_1_Px(LpCnt) - 23, ch_Teki1_1_Py(LpCnt) - 10 + 36, 76, 160) 'コクピット(横)
                            gWork.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(LpCnt) - 10, ch_Teki1_1_Py(LpCnt) - 10, 50, 50) 'チェストチャンニング 画像コピー枠等倍

                            ' The core flame is 56 wide at Px - 13, centered on Px + 15, with its
                            ' bottom fixed at Py - 50. The 70x70 rear frame drawn next starts at
                            ' Py - 67 and covers the flame's lower part.
                            gWork.DrawImage(PicSt4_Sfs2_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 13, ch_Teki1_1_Py(LpCnt) - 10 - 57 + 17 - 13 * ch_Teki1_1_BkfCnt1_1(LpCnt), 56, 13 * ch_Teki1_1_BkfCnt1_1(LpCnt))
                            gWork.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(LpCnt) - 20, ch_Teki1_1_Py(LpCnt) - 10 - 57, 70, 70) '後ろ姿(バックファイヤーあり):チェストチャンニング 画像コピー枠等倍
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24, 60, 60) '右翼根本(横)連結
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24, 60, 60) '左翼根本(横)連結
                            gWork.DrawImage(PicSt4_Sfs2_2.Image, ch_Teki1_1_Px(LpCnt) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 3.3 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42, 60, 60) '主翼(後ろ姿)右
                            gWork.DrawImage(PicSt4_Sfs2_3.Image, ch_Teki1_1_Px(LpCnt) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 3.3 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42, 60, 60) '主翼(後ろ姿)左
                            gWork.DrawImage(PicSt4_Sfs2_4.Image, ch_Teki1_1_Px(LpCnt) - 25 - 40 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 3.3 * ch_Teki1_1_Rt1_3(LpCnt) - 3.3 * ch_Teki1_1_Rt1_4(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37, 80, 160) '主翼(側面)右
                            gWork.DrawImage(PicSt4_Sfs2_4.Image, ch_Teki1_1_Px(LpCnt) - 25 + 40 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 3.3 * ch_Teki1_1_Rt1_3(LpCnt) + 3.3 * ch_Teki1_1_Rt1_4(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37, 80, 160) '主翼(側面)左
                            gWork.DrawImage(PicSt4_Sfs2_1.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 3.3 * ch_Teki1_1_Rt1_3(LpCnt) - 3.3 * ch_Teki1_1_Rt1_4(LpCnt) - 4.6 * ch_Teki1_1_Rt1_5(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 + 16, 100, 200) '主翼(側面)右
                            gWork.DrawImage(PicSt4_Sfs2_1.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 3.3 * ch_Teki1_1_Rt1_3(LpCnt) + 3.3 * ch_Teki1_1_Rt1_4(LpCnt) + 4.6 * ch_Teki1_1_Rt1_5(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 + 16, 100, 200) '主翼(側面)左

                            'カナード上右側面向き飛行
                            gWork.DrawImage(PicSt4_Sfs2_4_BKf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 60 + 24, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 - 84 + 45 - 16 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 16 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSt4_Sfs2_4.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 60, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 - 84, 80, 160) '主翼(側面)右
                            gWork.DrawImage(PicSt4_Sfs2_4_BKf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 60 + 24, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 - 84 + 45 - 16 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 16 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSt4_Sfs2_4.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 60, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 - 84, 80, 160) '主翼(側面)左

                            Dim g16 As Graphics
                            Dim mx16 As New Drawing2D.Matrix
                            ' These are the two flames under the 200x100 upper wing at Py - 140.
                            ' This one is centered at base + 44 and g17's at base + 156, 56 pixels
                            ' either side of the wing's center at base + 100, with fixed tilts of
                            ' -16 and +16 degrees. Each pivot is the flame's bottom center (x + 16
                            ' of a 32-wide image, y at Py - 119, where the flame ends), so a
                            ' longer flame fans out from the same nozzle point.
                            mx16.RotateAt(-16, New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 - 60 + 4 + 16, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21))
                            g16 = Graphics.FromImage(CanvasWork)
                            g16.Transform = mx16
                            g16.DrawImage(PicSt4_Sfs2_5_BKf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 - 60 + 4, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21 - 16 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 16 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g16.Dispose()
                            mx16.Dispose()

                            Dim g17 As Graphics
                            Dim mx17 As New Drawing2D.Matrix
                            mx17.RotateAt(16, New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 + 60 - 4 + 16, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21))
                            g17 = Graphics.FromImage(CanvasWork)
                            g17.Transform = mx17
                            g17.DrawImage(PicSt4_Sfs2_5_BKf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 + 60 - 4, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21 - 16 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 16 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g17.Dispose()
                            mx17.Dispose()

                            ' The wing is drawn after its two flames, so it covers their bottoms
                            ' at Py - 119.
                            gWork.DrawImage(PicSt4_Sfs2_5.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75, 200, 100) '主翼(側面)右

                            ' Same flame pair for the left upper wing. Its base is 200 + 2.2 *
                            ' Rt1_2 + 4.2 * Rt1_3 pixels right of the right wing's base, which
                            ' keeps both wings equally far from Px + 15.
                            Dim g18 As Graphics
                            Dim mx18 As New Drawing2D.Matrix
                            mx18.RotateAt(-16, New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 - 60 + 4 + 16, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21))
                            g18 = Graphics.FromImage(CanvasWork)
                            g18.Transform = mx18
                            g18.DrawImage(PicSt4_Sfs2_5_BKf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 - 60 + 4, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21 - 16 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 16 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g18.Dispose()
                            mx18.Dispose()

                            Dim g19 As Graphics
                            Dim mx19 As New Drawing2D.Matrix
                            mx19.RotateAt(16, New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 + 60 - 4 + 16, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21))
                            g19 = Graphics.FromImage(CanvasWork)
                            g19.Transform = mx19
                            g19.DrawImage(PicSt4_Sfs2_5_BKf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 84 + 60 - 4, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 21 - 16 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 16 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g19.Dispose()
                            mx19.Dispose()
                            gWork.DrawImage(PicSt4_Sfs2_5.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75, 200, 100) '主翼(側面)左

                            'カナード上右側面向き飛行(ミサイルランチャー根本枠)
                            Dim g11 As Graphics
                            Dim mx11 As New Drawing2D.Matrix
                            ' The 50x50 launcher root frame sits at base + 75, Py - 82, and turns
                            ' 1.5 * Rt1_10 degrees about its center (+25, +25). The 44-wide
                            ' launcher starts 3 pixels in, so it shares that center, and starts 30
                            ' pixels below the frame's top.
                            mx11.RotateAt(1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75 + 25, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58 + 25))
                            g11 = Graphics.FromImage(CanvasWork)
                            g11.Transform = mx11
                            g11.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58, 50, 50) 'ミサイルランチャー根本枠
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g11.DrawImage(PicSt4_Sfs2_6.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75 + 3, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58 + 30 - Rnd.Next(12), 44, 48) 'ドア開くタイプミサイルランチャー
                            Else
                                g11.DrawImage(PicSt4_Sfs2_6.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(LpCnt) - 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75 + 3, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58 + 30, 44, 48) 'ドア開くタイプミサイルランチャー
                            End If
                            g11.Dispose()
                            mx11.Dispose()

                            'カナード上左側面向き飛行(ミサイルランチャー根本枠)
                            Dim g12 As Graphics
                            Dim mx12 As New Drawing2D.Matrix
                            ' The left launcher mirrors the right one with -1.5 * Rt1_10, and it
                            ' makes its own Rnd.Next calls in the band test below.
                            mx12.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75 + 25, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58 + 25))
                            g12 = Graphics.FromImage(CanvasWork)
                            g12.Transform = mx12
                            g12.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58, 50, 50) 'ミサイルランチャー根本枠
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g12.DrawImage(PicSt4_Sfs2_6.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75 + 3, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58 + 30 - Rnd.Next(12), 44, 48) 'ドア開くタイプミサイルランチャー
                            Else
                                g12.DrawImage(PicSt4_Sfs2_6.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(LpCnt) + 2.1 * ch_Teki1_1_Rt1_3(LpCnt) + 75 + 3, ch_Teki1_1_Py(LpCnt) - 10 + 24 - 42 - 37 - 75 + 58 + 30, 44, 48) 'ドア開くタイプミサイルランチャー
                            End If
                            g12.Dispose()
                            mx12.Dispose()
                        End If

                        ' Only slot 36 draws this assembly, around a 60x60 frame at (Px - 15, Py -
                        ' 15). Offsets stack as in slot 35, with 1.7 * Rt1_2, 3.4 * Rt1_3, 4.9 *
                        ' Rt1_4 and 3 * Rt1_5, each ring moving further out than the one inside
                        ' it.
                        If LpCnt = 36 Then
                            Teki1_1_Kaihei2_8(LpCnt)
                            Teki1_1_Kaihei9_10(LpCnt)

                            '右側面4:その他大型
                            gWork.DrawImage(PicSt4_Sfs3_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) + 10, ch_Teki1_1_Py(LpCnt) - 15 - 58 + 17 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt))
                            gWork.DrawImage(PicSt4_Sfs3_6_Bkf00.Image, ch_Teki1_1_Px(LpCnt) + 10 - 12, ch_Teki1_1_Py(LpCnt) - 15 - 58 + 16 - 8 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 8 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'エンジンバックファイヤー左
                            gWork.DrawImage(PicSt4_Sfs3_6_Bkf00.Image, ch_Teki1_1_Px(LpCnt) + 10 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 58 + 16 - 8 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 8 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'エンジンバックファイヤー右
                            gWork.DrawImage(PicSzak6_0.Image, ch_Teki1_1_Px(LpCnt) - 30, ch_Teki1_1_Py(LpCnt) - 15 - 58, 90, 90) '大型エンジン
                            ' A second copy of the large engine starts at Py + 1 + 3 * Rt1_2, so
                            ' Rt1_2 lowers it while the first copy stays put.
                            gWork.DrawImage(PicSzak6_0.Image, ch_Teki1_1_Px(LpCnt) - 30, ch_Teki1_1_Py(LpCnt) - 15 + 46 - 30 + 3 * ch_Teki1_1_Rt1_2(LpCnt), 90, 90)
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15, ch_Teki1_1_Py(LpCnt) - 15, 60, 60) 'エンジン枠

                            ' The wing roots move out 0.6 per Rt1_2 step and down 6 per Rt1_3 step
                            ' from Py - 29.
                            gWork.DrawImage(PicSt4_Sfs3_0.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 + 46 - 60 + 6 * ch_Teki1_1_Rt1_3(LpCnt), 90, 180) '主翼根本機体に連結
                            gWork.DrawImage(PicSt4_Sfs3_0.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 + 46 - 60 + 6 * ch_Teki1_1_Rt1_3(LpCnt), 90, 180) '主翼根本機体に連結

                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 - 30 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28, 60, 60)
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 + 30 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28, 60, 60) '画像枠

                            gWork.DrawImage(PicSt4_Sfs3_1.Image, ch_Teki1_1_Px(LpCnt) - 20 - 40 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63, 80, 180) '上方向から胴体から見て左主翼
                            gWork.DrawImage(PicSt4_Sfs3_1.Image, ch_Teki1_1_Px(LpCnt) - 20 + 40 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63, 80, 180) '上方向から胴体から見て右主翼

                            ' The engine flame is 34 wide and starts 21 pixels into its 76-wide
                            ' engine, so both are centered on the same x. Its bottom stays at Py -
                            ' 141, 46 pixels below the engine's top at Py - 187.
                            gWork.DrawImage(PicSt4_Sfs3_2_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 23 - 38 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 0.3 * ch_Teki1_1_Rt1_3(LpCnt) + 21, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 81 + 46 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 34, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'エンジンバックファイヤー
                            gWork.DrawImage(PicSt4_Sfs3_2.Image, ch_Teki1_1_Px(LpCnt) - 23 - 38 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 0.3 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 81, 76, 180) 'エンジン

                            gWork.DrawImage(PicSt4_Sfs3_2_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 23 + 38 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 0.3 * ch_Teki1_1_Rt1_3(LpCnt) + 21, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 81 + 46 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 34, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'エンジンバックファイヤー
                            gWork.DrawImage(PicSt4_Sfs3_2.Image, ch_Teki1_1_Px(LpCnt) - 23 + 38 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 0.3 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 81, 76, 180) 'エンジン

                            ' The outer engines at Py - 139 add 4.9 * Rt1_4, and the connectors
                            ' below add 3 * Rt1_5 on top of that, at Py - 65.
                            gWork.DrawImage(PicSzak7_0.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33, 100, 100) 'エンジン
                            gWork.DrawImage(PicSzak7_0.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33, 100, 100) 'エンジン

                            gWork.DrawImage(PicSt4_Sfs3_3.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 3 * ch_Teki1_1_Rt1_5(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74, 100, 200) '主翼外側連結
                            gWork.DrawImage(PicSt4_Sfs3_3.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 3 * ch_Teki1_1_Rt1_5(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74, 100, 200) '主翼外側連結

                            'カナード下部
                            Dim g20 As Graphics
                            Dim mx20 As New Drawing2D.Matrix
                            ' Canard flames are measured from a base x of Px - 185 - 1.7 * Rt1_2 -
                            ' 3.4 * Rt1_3 - 4.9 * Rt1_4 - 0.3 * Rt1_5 and a top of Py - 232. This
                            ' 24-wide flame starts at base + 30, so the pivot at base + 42, Py -
                            ' 211 is its bottom center, and it tilts a fixed -20 degrees. g21
                            ' mirrors it at base + 158 with +20 degrees, 58 pixels either side of
                            ' the canard's center at base + 100.
                            mx20.RotateAt(-20, New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 - 58 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16))
                            g20 = Graphics.FromImage(CanvasWork)
                            g20.Transform = mx20
                            g20.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 - 58, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g20.Dispose()
                            mx20.Dispose()

                            Dim g21 As Graphics
                            Dim mx21 As New Drawing2D.Matrix
                            mx21.RotateAt(20, New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 58 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16))
                            g21 = Graphics.FromImage(CanvasWork)
                            g21.Transform = mx21
                            g21.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 58, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g21.Dispose()
                            mx21.Dispose()

                            Dim g22 As Graphics
                            Dim mx22 As New Drawing2D.Matrix
                            ' The center flame is drawn three times from one nozzle at base + 100:
                            ' tilted -16 degrees here, +16 in g23, and unrotated through gWork,
                            ' giving a fan of three copies.
                            mx22.RotateAt(-16, New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16))
                            g22 = Graphics.FromImage(CanvasWork)
                            g22.Transform = mx22
                            g22.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g22.Dispose()
                            mx22.Dispose()

                            Dim g23 As Graphics
                            Dim mx23 As New Drawing2D.Matrix
                            mx23.RotateAt(16, New Point(ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16))
                            g23 = Graphics.FromImage(CanvasWork)
                            g23.Transform = mx23
                            g23.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g23.Dispose()
                            mx23.Dispose()
                            gWork.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            ' The canard is drawn last in its group, so it covers the bottoms of
                            ' all five flame images at Py - 211.
                            gWork.DrawImage(PicSt4_Sfs3_4.Image, ch_Teki1_1_Px(LpCnt) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 0.3 * ch_Teki1_1_Rt1_5(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93, 200, 120) '左カナード左下部

                            ' The left canard group repeats the right one. Its base is 200 + 3.4 *
                            ' Rt1_2 + 6.8 * Rt1_3 + 9.8 * Rt1_4 + 0.6 * Rt1_5 pixels further
                            ' right, which keeps both canards equally far from Px + 15.
                            Dim g24 As Graphics
                            Dim mx24 As New Drawing2D.Matrix
                            mx24.RotateAt(-20, New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 - 58 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16))
                            g24 = Graphics.FromImage(CanvasWork)
                            g24.Transform = mx24
                            g24.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 - 58, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g24.Dispose()
                            mx24.Dispose()

                            Dim g25 As Graphics
                            Dim mx25 As New Drawing2D.Matrix
                            mx25.RotateAt(20, New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 58 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16))
                            g25 = Graphics.FromImage(CanvasWork)
                            g25.Transform = mx25
                            g25.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 58, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 5 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g25.Dispose()
                            mx25.Dispose()

                            Dim g26 As Graphics
                            Dim mx26 As New Drawing2D.Matrix
                            mx26.RotateAt(-16, New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16))
                            g26 = Graphics.FromImage(CanvasWork)
                            g26.Transform = mx26
                            g26.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g26.Dispose()
                            mx26.Dispose()

                            Dim g27 As Graphics
                            Dim mx27 As New Drawing2D.Matrix
                            mx27.RotateAt(16, New Point(ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88 + 12, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16))
                            g27 = Graphics.FromImage(CanvasWork)
                            g27.Transform = mx27
                            g27.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g27.Dispose()
                            mx27.Dispose()
                            gWork.DrawImage(PicSt4_Sfs3_4_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt) + 88, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93 + 16 - 20 * ch_Teki1_1_BkfCnt1_1(LpCnt), 24, 20 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSt4_Sfs3_4.Image, ch_Teki1_1_Px(LpCnt) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 0.3 * ch_Teki1_1_Rt1_5(LpCnt), ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 - 93, 200, 120) '左カナード左下部

                            'ミサイル(右側 )
                            Dim g13 As Graphics
                            Dim mx13 As New Drawing2D.Matrix
                            ' The 60x60 missile frame sits 20 pixels into its connector, at Py +
                            ' 5, and turns 1.5 * Rt1_10 degrees about its center (+30, +30). The
                            ' 52-wide launcher starts 4 pixels in (4 + 26 = 30), so it shares that
                            ' center, and starts 31 pixels below the frame's top.
                            mx13.RotateAt(1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20 + 30, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70 + 30))
                            g13 = Graphics.FromImage(CanvasWork)
                            g13.Transform = mx13
                            g13.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70, 60, 60) 'ミサイル根本枠
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g13.DrawImage(PicSt4_Sfs3_5.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20 + 4, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70 + 31 - Rnd.Next(12), 52, 62) 'ドア開くタイプミサイルランチャー
                            Else
                                g13.DrawImage(PicSt4_Sfs3_5.Image, ch_Teki1_1_Px(LpCnt) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(LpCnt) - 3.4 * ch_Teki1_1_Rt1_3(LpCnt) - 4.9 * ch_Teki1_1_Rt1_4(LpCnt) - 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20 + 4, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70 + 31, 52, 62) 'ドア開くタイプミサイルランチャー
                            End If
                            g13.Dispose()
                            mx13.Dispose()

                            'ミサイル(左側 )
                            Dim g14 As Graphics
                            Dim mx14 As New Drawing2D.Matrix
                            ' The left missile mirrors the right one with -1.5 * Rt1_10, and its
                            ' band test calls Rnd.Next separately.
                            mx14.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20 + 30, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70 + 30))
                            g14 = Graphics.FromImage(CanvasWork)
                            g14.Transform = mx14
                            g14.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70, 60, 60) 'ミサイル根本枠

                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g14.DrawImage(PicSt4_Sfs3_5.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20 + 4, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70 + 31 - Rnd.Next(12), 52, 62) 'ドア開くタイプミサイルランチャー
                            Else
                                g14.DrawImage(PicSt4_Sfs3_5.Image, ch_Teki1_1_Px(LpCnt) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(LpCnt) + 3.4 * ch_Teki1_1_Rt1_3(LpCnt) + 4.9 * ch_Teki1_1_Rt1_4(LpCnt) + 3 * ch_Teki1_1_Rt1_5(LpCnt) + 20 + 4, ch_Teki1_1_Py(LpCnt) - 15 - 28 - 63 - 33 + 74 + 70 + 31, 52, 62) 'ドア開くタイプミサイルランチャー
                            End If
                            g14.Dispose()
                            mx14.Dispose()

                        End If

                        ' Only slot 37 draws this assembly: a 40x40 core at (Px - 5, Py - 5) with
                        ' a long forward frame stack starting at Py + 30, and canard frames
                        ' reaching up to Py - 280. Rt1_2, 2.4 * Rt1_3 and 5.4 * Rt1_4 spread the
                        ' canard frames, while the handles and small engines spread by Rt1_2 and
                        ' Rt1_3 only.
                        If LpCnt = 37 Then
                            Teki1_1_Kaihei2_8(LpCnt)
                            Teki1_1_Kaihei9_10(LpCnt)

                            'インフォプレインドラゴン(ソードフィッシュ)
                            gWork.DrawImage(PicSt4_Sfs4_7_Bkf00.Image, ch_Teki1_1_Px(LpCnt) + 10, ch_Teki1_1_Py(LpCnt) - 5 + 9 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt), 10, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 5, ch_Teki1_1_Py(LpCnt) - 5, 40, 40)
                            gWork.DrawImage(PicSzak4_0.Image, ch_Teki1_1_Px(LpCnt) - 20, ch_Teki1_1_Py(LpCnt) - 5 + 35, 70, 70) 'インフォプレインドラゴン(ソードフィッシュ)上部フレーム枠
                            gWork.DrawImage(PicSt4_Sfs4_1.Image, ch_Teki1_1_Px(LpCnt) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 + 35 + 10 + 31, 50, 294) 'インフォプレインドラゴン(ソードフィッシュ)上部フレーム枠
                            gWork.DrawImage(PicSt4_Sfs4_1.Image, ch_Teki1_1_Px(LpCnt) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 + 35 + 10 + 31, 50, 294) 'インフォプレインドラゴン(ソードフィッシュ)上部フレーム枠

                            gWork.DrawImage(PicSt4_Sfs4_0.Image, ch_Teki1_1_Px(LpCnt) + 2, ch_Teki1_1_Py(LpCnt) - 5 + 35 + 10, 34, 160) 'インフォプレインドラゴンヘッドページ
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34, 60, 60)
                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34, 60, 60) '画像枠

                            'ドラゴンソードフィッシュ後ろ姿前カナード枠
                            gWork.DrawImage(PicSt4_Sfs4_4.Image, ch_Teki1_1_Px(LpCnt) - 47 - 62 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 2.4 * ch_Teki1_1_Rt1_3(LpCnt) - 5.4 * ch_Teki1_1_Rt1_4(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 258, 124, 286)
                            gWork.DrawImage(PicSt4_Sfs4_5.Image, ch_Teki1_1_Px(LpCnt) - 47 + 62 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 2.4 * ch_Teki1_1_Rt1_3(LpCnt) + 5.4 * ch_Teki1_1_Rt1_4(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 258, 124, 286)

                            'ドラゴンソードフィッシュ後ろ姿ハンドルクロー
                            gWork.DrawImage(PicSt4_Sfs4_2.Image, ch_Teki1_1_Px(LpCnt) - 25 - 40 - 0.9 * ch_Teki1_1_Rt1_2(LpCnt) - 2.4 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17, 80, 80) '後ろ姿ハンドル
                            gWork.DrawImage(PicSt4_Sfs4_2.Image, ch_Teki1_1_Px(LpCnt) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(LpCnt) + 2.4 * ch_Teki1_1_Rt1_3(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17, 80, 80) '後ろ姿ハンドル

                            '小型エンジン前姿
                            Dim g30 As Graphics
                            Dim mx30 As New Drawing2D.Matrix
                            ' Each small engine starts at Px - 75 - 0.6 * Rt1_2 (mirrored on the
                            ' left) at Py - 187. Its 32-wide flame starts 29 pixels in, so both
                            ' are centered on base + 45. The pivot at base + 45, Py - 122 is the
                            ' flame's bottom center, and one nozzle gets three copies: tilted -12,
                            ' tilted +12, and unrotated through gWork.
                            mx30.RotateAt(-12, New Point(ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29 + 16, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65))
                            g30 = Graphics.FromImage(CanvasWork)
                            g30.Transform = mx30
                            g30.DrawImage(PicSt4_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65 - 23 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 23 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g30.Dispose()
                            mx30.Dispose()
                            Dim g31 As Graphics
                            Dim mx31 As New Drawing2D.Matrix
                            mx31.RotateAt(12, New Point(ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29 + 16, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65))
                            g31 = Graphics.FromImage(CanvasWork)
                            g31.Transform = mx31
                            g31.DrawImage(PicSt4_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65 - 23 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 23 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g31.Dispose()
                            mx31.Dispose()
                            gWork.DrawImage(PicSt4_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65 - 23 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 23 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            ' The engine is drawn after its three flames and covers their bottoms
                            ' at Py - 122, 65 pixels below its top.
                            gWork.DrawImage(PicSt4_Sfs4_3.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165, 90, 180)
                            Dim g32 As Graphics
                            Dim mx32 As New Drawing2D.Matrix
                            mx32.RotateAt(-12, New Point(ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29 + 16, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65))
                            g32 = Graphics.FromImage(CanvasWork)
                            g32.Transform = mx32
                            g32.DrawImage(PicSt4_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65 - 23 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 23 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g32.Dispose()
                            mx32.Dispose()
                            Dim g33 As Graphics
                            Dim mx33 As New Drawing2D.Matrix
                            mx33.RotateAt(12, New Point(ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29 + 16, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65))
                            g33 = Graphics.FromImage(CanvasWork)
                            g33.Transform = mx33
                            g33.DrawImage(PicSt4_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65 - 23 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 23 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            g33.Dispose()
                            mx33.Dispose()
                            gWork.DrawImage(PicSt4_Sfs4_3_Bkf00.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 29, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 65 - 23 * ch_Teki1_1_BkfCnt1_1(LpCnt), 32, 23 * ch_Teki1_1_BkfCnt1_1(LpCnt)) 'バックブァイヤー
                            gWork.DrawImage(PicSt4_Sfs4_3.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt), ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165, 90, 180)

                            'ミサイル(右側 )
                            Dim g34 As Graphics
                            Dim mx34 As New Drawing2D.Matrix
                            ' The pivot (base + 45, Py - 58) is the center of the 40x40 frame at
                            ' base + 25, Py - 78. The 34-wide missile starts 3 pixels in, so it is
                            ' centered there too. In this slot the missile is drawn first and the
                            ' frame after it, so here the frame covers the missile's top.
                            mx34.RotateAt(1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 20, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109 + 20))
                            g34 = Graphics.FromImage(CanvasWork)
                            g34.Transform = mx34
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g34.DrawImage(PicSt4_Sfs4_6.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 3, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109 + 28 - Rnd.Next(12), 34, 52) 'ミサイル(右側 )
                            Else
                                g34.DrawImage(PicSt4_Sfs4_6.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 3, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109 + 28, 34, 52) 'ミサイル(右側 )
                            End If
                            g34.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109, 40, 40)
                            g34.Dispose()
                            mx34.Dispose()

                            'ミサイル(左側 )
                            Dim g35 As Graphics
                            Dim mx35 As New Drawing2D.Matrix
                            ' The left missile mirrors the right one with -1.5 * Rt1_10 and draws
                            ' its own Rnd.Next for the jitter.
                            mx35.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(LpCnt), New Point(ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 20, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109 + 20))
                            g35 = Graphics.FromImage(CanvasWork)
                            g35.Transform = mx35
                            If ch_Teki1_1_Py(LpCnt) >= 80 And ch_Teki1_1_Py(LpCnt) <= FieldHeight - 100 Then
                                g35.DrawImage(PicSt4_Sfs4_6.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 3, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109 + 28 - Rnd.Next(12), 34, 52) 'ミサイル(左側 )
                            Else
                                g35.DrawImage(PicSt4_Sfs4_6.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25 + 3, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109 + 28, 34, 52) 'ミサイル(左側 )
                            End If
                            g35.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(LpCnt) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(LpCnt) + 25, ch_Teki1_1_Py(LpCnt) - 5 - 34 + 17 - 165 + 109, 40, 40)
                            g35.Dispose()
                            mx35.Dispose()

                        End If

                        ' Slots 38 and 39 repeat the slot 0 to 7 engine line for line, but without
                        ' the state-routine calls that the larger assemblies make.
                        If LpCnt = 38 Or LpCnt = 39 Then
                            gWork.DrawImage(PicSzak7_0_Bkf01.Image,
                        New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 5, ch_Teki1_1_Py(LpCnt) - 35 + 13 - 6 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(20, 6 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                        New Rectangle(New Point(0, 0), New Size(20, 52)),
                        GraphicsUnit.Pixel)

                            '左エンジン
                            gWork.DrawImage(PicSzak7_0_Bkf00.Image,
                        New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 1 - 30, ch_Teki1_1_Py(LpCnt) - 35 + 19 - 12 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(28, 12 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                        New Rectangle(New Point(0, 0), New Size(28, 112)),
                        GraphicsUnit.Pixel)

                            gWork.DrawImage(PicSzak7_0_Bkf00.Image,
                        New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 1 + 30, ch_Teki1_1_Py(LpCnt) - 35 + 19 - 12 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(28, 12 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                        New Rectangle(New Point(0, 0), New Size(28, 112)),
                        GraphicsUnit.Pixel)

                            gWork.DrawImage(PicSzak7_0.Image, ch_Teki1_1_Px(LpCnt) - 35, ch_Teki1_1_Py(LpCnt) - 35, 100, 100) 'エンジン
                        End If

                        ' Slots 40 and 41 draw a 60x60 body at (Px - 15, Py - 15) with three
                        ' flames. The 6-wide center flame sits at Px + 12, centered on Px + 15,
                        ' with its bottom at Py - 4, and grows 4 per step.
                        If LpCnt = 40 Or LpCnt = 41 Then
                            '機体バックファイヤー(左側)
                            gWork.DrawImage(PicSzak3_0_Bkf01.Image,
                                                                     New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) + 12, ch_Teki1_1_Py(LpCnt) - 15 + 11 - 4 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(6, 4 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                                                                     New Rectangle(New Point(0, 0), New Size(6, 30)),
                                                                     GraphicsUnit.Pixel)

                            '機体バックファイヤー(右側)
                            gWork.DrawImage(PicSzak3_0_Bkf00.Image,
                                                                     New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) - 15 + 25 - 18, ch_Teki1_1_Py(LpCnt) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                                                                     New Rectangle(New Point(0, 0), New Size(10, 58)),
                                                                     GraphicsUnit.Pixel)
                            gWork.DrawImage(PicSzak3_0_Bkf00.Image,
                                                                     New Rectangle(New Point(ch_Teki1_1_Px(LpCnt) - 15 + 25 + 18, ch_Teki1_1_Py(LpCnt) - 15 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(LpCnt)), New Size(10, 7 * ch_Teki1_1_BkfCnt1_1(LpCnt))),
                                                                     New Rectangle(New Point(0, 0), New Size(10, 58)),
                                                                     GraphicsUnit.Pixel)

                            gWork.DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(LpCnt) - 15, ch_Teki1_1_Py(LpCnt) - 15, 60, 60)
                        End If

                        ' Slot 56 runs three state routines first, including Enkei1_1_KakuDo2,
                        ' which no other slot calls here. It then hands the bitmap and slot index
                        ' to Display_Ptn_Teki_56_No4 rather than drawing through gWork. No block
                        ' matches slots 42 to 55, so an active, intact slot in that range draws
                        ' nothing in this method.
                        If LpCnt = 56 Then
                            Teki1_1_Kaihei2_8(LpCnt)
                            Teki1_1_Kaihei9_10(LpCnt)
                            Enkei1_1_KakuDo2(LpCnt)
                            Display_Ptn_Teki_56_No4(CanvasWork, LpCnt)
                        End If

                    End If

                    ' Runs for every active slot whose BonBon is positive, whatever its index,
                    ' including slots 42 to 55 that have no sprite block. It is a separate test
                    ' rather than an Else, so it reads BonBon again after the drawing code above.
                    If ch_Teki1_1_BonBon(LpCnt) > 0 Then
                        Ptn_ch_Teki1_1_BonBon_Cnt(LpCnt)
                    End If

                End If
                ' The increment sits outside the Active test, so inactive slots are stepped past
                ' like any other.
                LpCnt += 1
            Loop Until LpCnt > 56

            End Using
        End If

    End Sub

#End Region

End Class
