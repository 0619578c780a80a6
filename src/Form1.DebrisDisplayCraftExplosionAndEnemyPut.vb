' Draws 8x8 pieces, runs a pool of Bakuhatuen sprite particles, and resets or places Teki1_1
' slots, all through Form1 arrays shared with the rest of the game. Sprites are copied from sheet
' images onto a Bitmap the caller passes in. One Graphics is opened and disposed for each sprite.
' The particle pool follows an init, move, draw cycle: Init parks every slot, Move launches slots
' near Jiki1_1 and retires those that leave the field, and Draw picks a sprite size from the slot
' index. InitTeki1_1 clears the Teki1_1 slots in bulk, and PutTeki1_1p fills one slot at a time.
Imports Microsoft.VisualBasic.DateAndTime

Imports system.IO
Imports System.Threading.Thread
Imports System.Media
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws each active piece of the three-index table (st 0..64, t 0..ch_Jiki1_1_Shot1_1_MAX, s
    ''' 0..7). The index s also picks the 8x8 frame at source x = 8*s, so s = 3 takes the strip from
    ''' x 24 to 31. The -4 offsets center the frame on (Px, Py).
    ''' </summary>
    Sub Display_Jiki1_1_Stb1_1_Shot1_1(ByVal CanvasWork As Bitmap)

        For st As Integer = 0 To 64
            For t As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
                For s As Integer = 0 To 7
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(st, t, s) = 1 Then
                        ' A Graphics is made for each drawn piece and disposed at once, so none is
                        ' held across pieces or frames.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.DrawImage(PicHahenen_0_7.Image,
                                New Rectangle(New Point(ch_Jiki1_1_Stb1_1_Shot1_1_Px(st, t, s) - 4,
                                ch_Jiki1_1_Stb1_1_Shot1_1_Py(st, t, s) - 4), New Size(8, 8)),
                                New Rectangle(New Point(8 * s, 0), New Size(8, 8)),
                                GraphicsUnit.Pixel)
                        g.Dispose()
                    End If
                Next s
            Next t
        Next st

    End Sub

    ''' <summary>
    ''' Set back to 0 by InitJiki1_1_Bakuhatuen1_1_0.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer
    ''' <summary>
    ''' This is the highest slot index, inclusive. Every loop runs 0 To MAX, so 129 slots are
    ''' handled, and each per-slot array must accept index 128.
    ''' </summary>
    Public Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX As Integer = 128

    Sub InitJiki1_1_Bakuhatuen1_1_0()

        For t As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ' (-2550, -3550) lies far outside the field. Move parks a retired slot at this same
            ' point.
            ch_Jiki1_1_Bakuhatuen1_1_0_x(t) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(t) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(t) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(t) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(t) = 0
        Next t
        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0

    End Sub
    Sub MoveJiki1_1_Bakuhatuen1_1_0()

        For t As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ' A slot launches only while ch_Jiki1_1_BonBon_Cnt is in 10..40 and ch_Jiki1_1_Active
            ' is 2 or more. While both hold, every inactive slot relaunches on each call, so a
            ' slot retired at the edge starts again from the launch point on the next call.
            If ch_Jiki1_1_BonBon_Cnt >= 10 And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(t) = 0 And ch_Jiki1_1_Active >= 2 Then

                    ' The launch point is offset by (+25, +30) from Jiki1_1's Px and Py.
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(t) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(t) = ch_Jiki1_1_Py + 30
                    ' If Rnd.Next(n) returns 0 to n-1, dx and dy each fall in -64..62. The
                    ' trailing -1 shifts the spread one step toward negative values.
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(t) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(t) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(t) = 1
                End If
            End If
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(t) = 1 Then
                ' Each step adds the stored velocity plus fresh jitter of Rnd.Next(20) -
                ' Rnd.Next(20). For example, dx 30 with jitter -5 moves x by 25.
                ch_Jiki1_1_Bakuhatuen1_1_0_x(t) += (ch_Jiki1_1_Bakuhatuen1_1_0_dx(t) + Rnd.Next(20) - Rnd.Next(20))
                ch_Jiki1_1_Bakuhatuen1_1_0_y(t) += (ch_Jiki1_1_Bakuhatuen1_1_0_dy(t) + Rnd.Next(20) - Rnd.Next(20))
                ' A zero velocity is replaced only after this step's move, so the new value takes
                ' effect from the next call. This keeps a slot with no velocity drifting until it
                ' leaves the field.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(t) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(t) = -10
                End If
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(t) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(t) = -20
                End If
                ' A slot retires once it is past a 100-pixel margin around the field. The x bounds
                ' are shifted by WG and the y bounds are not. With FieldWidth 270 and WG 0, x must
                ' reach -100 or 370.
                If ch_Jiki1_1_Bakuhatuen1_1_0_x(t) <= -100 + WG Or ch_Jiki1_1_Bakuhatuen1_1_0_x(t) >= FieldWidth + 100 + WG Or
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(t) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(t) >= FieldHeight + 100 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(t) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(t) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(t) = 0
                End If
            End If
        Next t

    End Sub
    ''' <summary>
    ''' Draws only slots that are active and have bonbon(t) = 0, and only when m_Back_No is 1 or
    ''' more. The slot index picks the size: 0-15 and 65-79 draw 20x20, 16-31 and 80-96 draw 40x40,
    ''' 32-47 and 97-109 draw 60x60, and 48-64 and 110-MAX draw 80x80. Each is scaled from an 80x80
    ''' frame of PicZbak5bb.
    ''' </summary>
    Sub DrawJiki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)

        For t As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(t) = 1 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(t) = 0 Then
                    If m_Back_No >= 1 Then
                        If t >= 0 And t <= 15 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            ' The four sizes take source frames starting at x 80, 160, 240 and
                            ' 400.
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 10),
                                    New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If
                        If t >= 16 And t <= 31 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            ' The destination is offset by half its size so it centers on (x, y).
                            ' For example, slot 20 at (100, 200) draws 40x40 with its corner at
                            ' (80, 180).
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 20),
                                    New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If
                        If t >= 32 And t <= 47 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 30),
                                    New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If
                        If t >= 48 And t <= 64 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 40),
                                    New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()

                        End If

                        ' The second range of slots repeats the same four sizes, so small and
                        ' large sprites are drawn from both halves of the pool.
                        If t >= 65 And t <= 79 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicZbak5bb.Image,
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 10),
                            New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If
                        If t >= 80 And t <= 96 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 20),
                                    New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If
                        If t >= 97 And t <= 109 Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 30),
                                    New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If
                        ' The upper bound is tied to MAX, so raising the slot count widens this
                        ' 80x80 band.
                        If t >= 110 And t <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicZbak5bb.Image,
                                    New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(t) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(t) - 40),
                                    New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g.Dispose()
                        End If

                    End If
                End If
            End If
        Next t

    End Sub

#Region "TekiInit"



    ''' <summary>
    ''' Resets Teki1_1 slots 0..64 to inactive with zero velocity and every listed counter zeroed.
    ''' Each slot is parked at y -8550, far above the field, with x at the field's center.
    ''' </summary>
    Sub InitTeki1_1()

        For t As Integer = 0 To 64
            ' "/" yields a Double that is rounded to even when stored as Integer. With FieldWidth = 270
            ' this gives 120 + WG; with 271, 120.5 rounds to 120.
            ch_Teki1_1_Px(t) = (FieldWidth - 30) / 2 + WG
            ch_Teki1_1_Py(t) = -8550
            ch_Teki1_1_Dx(t) = 0
            ch_Teki1_1_Dy(t) = 0
            ch_Teki1_1_BonBon(t) = 0
            ch_Teki1_1_BonBon_Cnt(t) = 0
            ch_Teki1_1_Active(t) = 0
            ch_Teki1_1_Mrt1_1(t) = 0
            ch_Teki1_1_Mr1_1(t) = 0
            ch_Teki1_1_Mrt1_2(t) = 0
            ch_Teki1_1_Mr1_2(t) = 0
            ch_Teki1_1_Mrt1_3(t) = 0
            ch_Teki1_1_Mr1_3(t) = 0
            ch_Teki1_1_Drt1_1(t) = 0
            ch_Teki1_1_Dr1_1(t) = 0
            ch_Teki1_1_Drt1_1(t) = 0
            ch_Teki1_1_Dr1_1(t) = 0
            ch_Teki1_1_Rt1_1(t) = 0
            ch_Teki1_1_Rot1_1(t) = 0
            ch_Teki1_1_Rt1_2(t) = 0
            ch_Teki1_1_Rot1_2(t) = 0
            ch_Teki1_1_Rt1_3(t) = 0
            ch_Teki1_1_Rot1_3(t) = 0
            ch_Teki1_1_Rt1_4(t) = 0
            ch_Teki1_1_Rt1_5(t) = 0
            ch_Teki1_1_Rt1_6(t) = 0
            ch_Teki1_1_Rt1_7(t) = 0
            ch_Teki1_1_Rt1_8(t) = 0
            ch_Teki1_1_Rt1_9(t) = 0
            ch_Teki1_1_Rt1_10(t) = 0
            ch_Teki1_1_Sxyt1_1(t) = 0
            ch_Teki1_1_Sx1_1(t) = 0
            ch_Teki1_1_Sx1_2(t) = 0
            ch_Teki1_1_Sy1_1(t) = 0
            ch_Teki1_1_Sy1_2(t) = 0
            ch_Teki1_1_BkfCt1_1(t) = 0
            ch_Teki1_1_BkfCnt1_1(t) = 0

        Next t

    End Sub

    ''' <summary>
    ''' Fills slot ti1_1 only if it is inactive; a call on an active slot changes nothing. The
    ''' caller chooses the slot, and no free-slot search happens here. Position and velocity come
    ''' from the arguments, and every per-slot counter is zeroed. This includes Acnt1_1 and Acn1_1,
    ''' which InitTeki1_1 does not touch.
    ''' </summary>
    Sub PutTeki1_1p(ByVal ti1_1 As Integer,
                    ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Mrt1_2(ti1_1) = 0
            ch_Teki1_1_Mr1_2(ti1_1) = 0
            ch_Teki1_1_Mrt1_3(ti1_1) = 0
            ch_Teki1_1_Mr1_3(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ch_Teki1_1_Rt1_10(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ch_Teki1_1_Acnt1_1(ti1_1) = 0
            ch_Teki1_1_Acn1_1(ti1_1) = 0
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ch_Teki1_1_Active(ti1_1) = 1
        End If
    End Sub
#End Region

End Class
