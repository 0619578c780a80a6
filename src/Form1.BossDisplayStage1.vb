' Composes a multi-part picture onto a caller-supplied bitmap for one entry of the ch_Teki1_1_*
' parallel arrays, chosen by index. Every piece is placed relative to that entry's Px/Py anchor.
' The Rt1_2 through Rt1_6 values push mirrored left/right pieces apart, and BkfCnt1_1 stretches
' the *_Bkf* strips upward from a fixed bottom edge. Pieces are drawn in a fixed order, so each
' later DrawImage paints over earlier ones where they overlap. A fresh Graphics is taken for each
' draw, so a rotation set on one Graphics never carries over to the next, and the Matrix is
' rebuilt before each new rotation.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is drawn into in place and nothing is returned. ti1_1 must be a valid index into
    ''' every ch_Teki1_1_* array read here, or an index exception stops the drawing part-way. Each
    ''' Pic*.Image must be set, since DrawImage rejects a null image.
    ''' </summary>
    Public Sub Display_Ptn_Teki_56_No1(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)
        Dim g_WorkTeki As Graphics
        Dim M_GPA As New Drawing2D.Matrix


        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' This strip keeps its bottom edge fixed at Py-16 and grows upward as BkfCnt1_1 rises. For
        ' example, BkfCnt1_1 = 3 gives y = Py-31 and height 15. The body image drawn next starts
        ' at Py-32 and so covers the strip's lowest 16 px.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1_Bkf00.Image,
                         ch_Teki1_1_Px(ti1_1) + 11,
                         ch_Teki1_1_Py(ti1_1) - 5 - 27 + 16 - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1), 8, 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1.Image,
                         ch_Teki1_1_Px(ti1_1) - 10,
                         ch_Teki1_1_Py(ti1_1) - 5 - 27, 50, 100)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' Most mirrored pairs are centred on Px+15. Here each 100-wide piece sits 50 px plus
        ' 3.2*Rt1_2 out from that centre line. With Rt1_2 = 5, the left x is Px-101 and the right
        ' x (next draw) is Px+31, giving centres Px-51 and Px+81. CInt rounds fractional offsets
        ' to the nearest integer, with halves going to even.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_3.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 3.2 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 27 + 66 + 28 - 40 + 4 * ch_Teki1_1_Rt1_3(ti1_1), 100, 76)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_4.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 3.2 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 27 + 66 + 28 - 40 + 4 * ch_Teki1_1_Rt1_3(ti1_1), 100, 76)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' This inner pair spreads only 0.5 per Rt1_2 unit and drops 2 px per Rt1_3 unit, so it
        ' moves less than the outer pair above it.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_2.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 27 + 66 - 20 + 2 * ch_Teki1_1_Rt1_3(ti1_1), 50, 50)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_2.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 27 + 66 - 20 + 2 * ch_Teki1_1_Rt1_3(ti1_1), 50, 50)

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The centre piece has no Rt terms and stays fixed at Px-5, Py-5. Its 40-wide centre lands
        ' on the same Px+15 line the pairs mirror about.
        g_WorkTeki.DrawImage(PicSzak1_0.Image,
                         ch_Teki1_1_Px(ti1_1) - 5,
                         ch_Teki1_1_Py(ti1_1) - 5, 40, 40)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSzak1_0.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 5 - 20 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14, 40, 40)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSzak1_0.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 5 + 20 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14, 40, 40)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' From here on, outer pieces sum more Rt terms (Rt1_3, Rt1_4, later Rt1_5 and Rt1_6). Each
        ' layer therefore inherits the spread of the layers inside it and adds its own on top.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_3.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23, 100, 76)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_4.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23, 100, 76)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' These are the same 50x100 images as the central body, placed one tier up at Py-64 and
        ' spread by Rt1_2 and Rt1_3.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45,
                         50, 100)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45,
                         50, 100)

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' This outer pair reaches 120 px wide and is the first to add 5.5*Rt1_5, so it spreads
        ' fastest of the pairs so far.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_7.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.5 * ch_Teki1_1_Rt1_5(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14, 120, 80)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_8.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.5 * ch_Teki1_1_Rt1_5(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14, 120, 80)

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The +30 on both sides keeps these 20-wide pieces centred under the 80-wide pieces drawn
        ' next, which share the same base x. Both 20-wide pieces start 100 px lower, at Py+117,
        ' and hang 200 px down.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_9.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.5 * ch_Teki1_1_Rt1_5(ti1_1) - 3.6 * ch_Teki1_1_Rt1_6(ti1_1) + 30),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 + 100, 20, 200)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_9.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.5 * ch_Teki1_1_Rt1_5(ti1_1) + 3.6 * ch_Teki1_1_Rt1_6(ti1_1) + 30),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 + 100, 20, 200)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' These are drawn after the 20-wide pieces, so where the two overlap vertically they paint
        ' over them.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_5.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.5 * ch_Teki1_1_Rt1_5(ti1_1) - 3.6 * ch_Teki1_1_Rt1_6(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44, 80, 150)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_5.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.5 * ch_Teki1_1_Rt1_5(ti1_1) + 3.6 * ch_Teki1_1_Rt1_6(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44, 80, 150)

        ' The pivot is the horizontal centre (x+11 of a 22-wide strip) and the bottom edge of the
        ' strip drawn below. The strip therefore tilts by -30 degrees about its base while still
        ' growing upward with BkfCnt1_1. The matrix here is still the identity from its
        ' declaration, so only this rotation applies.
        M_GPA.RotateAt(-30, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 43 - 58 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.5 * ch_Teki1_1_Rt1_5(ti1_1) - 5.1 * ch_Teki1_1_Rt1_6(ti1_1) + 47 - 19 + 11),
                                      ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 - 102 + 37))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The rotation must be set on this new Graphics before the draw. It affects only the
        ' strip, because the next piece is drawn through a fresh, untransformed Graphics.
        g_WorkTeki.Transform = M_GPA
        g_WorkTeki.DrawImage(PicSt1_Fbs0_10_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 43 - 58 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.5 * ch_Teki1_1_Rt1_5(ti1_1) - 5.1 * ch_Teki1_1_Rt1_6(ti1_1) + 47 - 19),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 - 102 + 37 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 22, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' Drawn unrotated after the strip, its top edge lies 37 px above the strip's pivot, so it
        ' covers the tilted strip's base.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_10.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 43 - 58 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.5 * ch_Teki1_1_Rt1_5(ti1_1) - 5.1 * ch_Teki1_1_Rt1_6(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 - 102, 116, 150)

        M_GPA.Dispose()
        ' RotateAt multiplies into the existing matrix. A new identity matrix is needed so the +30
        ' degree turn does not compound with the earlier -30.
        M_GPA = New Drawing2D.Matrix
        ' This mirrors the pivot above. The x offsets flip sign, and the angle is reversed so the
        ' two strips lean away from each other.
        M_GPA.RotateAt(30, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 43 + 58 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.5 * ch_Teki1_1_Rt1_5(ti1_1) + 5.1 * ch_Teki1_1_Rt1_6(ti1_1) + 47 + 19 + 11),
                                      ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 - 102 + 37))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.Transform = M_GPA
        g_WorkTeki.DrawImage(PicSt1_Fbs0_10_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 43 + 58 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.5 * ch_Teki1_1_Rt1_5(ti1_1) + 5.1 * ch_Teki1_1_Rt1_6(ti1_1) + 47 + 19),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 - 102 + 37 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 22, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The right-hand partner uses PicSt1_Fbs0_11 rather than a reused image, unlike most
        ' pairs, which draw one image twice.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_11.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 43 + 58 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.5 * ch_Teki1_1_Rt1_5(ti1_1) + 5.1 * ch_Teki1_1_Rt1_6(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 + 44 - 102, 116, 150)

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The strip bottom is fixed at Py-91. The body drawn later starts at Py-106, so it
        ' overlaps the strip's lowest 15 px. The +19 places the 12-wide strip's centre at x+25 of
        ' the 50-wide body beneath it.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1_Bkf01.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 19),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 + 15 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 6 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1_Bkf01.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 19),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 + 15 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 6 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' This top-tier body pair uses only 0.5*Rt1_2 and no Rt1_3, so it stays close to the
        ' centre line.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87,
                         50, 100)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_1.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87,
                         50, 100)

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' These pieces sit a further 68 px up. Here Rt1_3 has a strong effect, 4.2 per unit, on
        ' the horizontal spread.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_5.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 4.2 * ch_Teki1_1_Rt1_3(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68, 80, 150)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_5.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 4.2 * ch_Teki1_1_Rt1_3(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68, 80, 150)
        M_GPA.Dispose()
        M_GPA = New Drawing2D.Matrix
        ' This begins a fan of three strips over the left 150-wide piece: -20 degrees at offset
        ' 63-26, unrotated at 63, and +20 degrees at 63+26. Each rotated strip turns about its own
        ' bottom centre (x+12 of 24 wide).
        M_GPA.RotateAt(-20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 - 26 + 12),
                                      ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.Transform = M_GPA
        ' The strip's base sits at pivot y, 28 px below the top of the 150x100 piece drawn after
        ' the fan. That piece therefore hides the strips' bottoms.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 - 26),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28 - 14 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 14 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        M_GPA.Dispose()
        M_GPA = New Drawing2D.Matrix
        M_GPA.RotateAt(20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 + 26 + 12),
                                     ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.Transform = M_GPA
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 + 26),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28 - 14 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 14 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The middle strip of the fan uses a fresh Graphics with no transform, so it stays upright
        ' between the two tilted ones.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28 - 14 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 14 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63, 150, 100)

        M_GPA.Dispose()
        M_GPA = New Drawing2D.Matrix
        ' This repeats the three-strip fan for the right-hand 150-wide piece, with all x offsets
        ' mirrored to the positive side.
        M_GPA.RotateAt(-20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 - 26 + 12),
                                      ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.Transform = M_GPA
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 - 26),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28 - 14 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 14 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        M_GPA.Dispose()
        M_GPA = New Drawing2D.Matrix
        M_GPA.RotateAt(20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 + 26 + 12),
                                      ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.Transform = M_GPA
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63 + 26),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28 - 14 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 14 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6_Bkf00.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 63),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63 + 28 - 14 * ch_Teki1_1_BkfCnt1_1(ti1_1), 24, 14 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' This is drawn after the right-hand fan and covers its base, the same way the left side
        ' does.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_6.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 87 - 68 - 63, 150, 100)

        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        ' The last pair is 278 px tall, from Py-274 to Py+4, and is drawn last, so it paints over
        ' every earlier piece it overlaps. Its centres are Px-47 and Px+73 minus and plus the Rt
        ' spread, which puts them about Px+13 rather than Px+15.
        g_WorkTeki.DrawImage(PicSt1_Fbs0_12.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 2.8 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 5.6 * ch_Teki1_1_Rt1_5(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 - 247, 116, 278)
        g_WorkTeki.Dispose()
        g_WorkTeki = Graphics.FromImage(CanvasWork)
        g_WorkTeki.DrawImage(PicSt1_Fbs0_13.Image,
                         CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 2.8 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 5.6 * ch_Teki1_1_Rt1_5(ti1_1)),
                         ch_Teki1_1_Py(ti1_1) - 5 - 14 - 45 + 23 + 14 - 247, 116, 278)
        g_WorkTeki.Dispose()
        ' This releases the last matrix built for the right-hand fan. Each earlier matrix was
        ' disposed just before it was replaced.
        M_GPA.Dispose()

    End Sub

End Class
