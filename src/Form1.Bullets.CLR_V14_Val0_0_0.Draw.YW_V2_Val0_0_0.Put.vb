' Renders one set of rotated projectile sprites onto a work bitmap, and runs the reset, launch and
' firing schedule of a second set. Both sets keep their state in parallel two-dimensional arrays
' indexed by a row number and a slot number. m_Back_No decides which rows are handled and which
' images and offsets apply. For the second set, InitTeki1_1_YW_V2_Val0_0_0 clears every slot, and
' SetTeki1_1_YW_V2_Val0_0_0 is the per-tick entry that advances a row's counter.
' SetPtn4Teki1_1_YW_V2_Val0_0_0 turns counter values into slot numbers, and
' PutTeki1_1_YW_V2_Val0_0_0 places each slot relative to ch_Teki1_1_Px and ch_Teki1_1_Py and marks
' it active. The draw routine only reads CLR_V14 positions and flags, which this file never
' writes.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Media
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



#Region "Teki1_1_CLR_V14_Val0_0_0"

    ''' <summary>
    ''' Highest slot index scanned by the draw loops, so each row is checked in slots 0 to 279
    ''' inclusive, 280 slots in all.
    ''' </summary>
    Public Const ch_Teki1_1_CLR_V14_Val0_0_0_MAX As Integer = 279

    ''' <summary>
    ''' Draws every slot whose active flag is 1 and whose bonbon is 0, for the rows chosen by
    ''' m_Back_No. A value of 1 draws rows 42 to 47 and 56, 2 draws row 56, 4 draws rows 29 to 34
    ''' and 56, and any other value draws nothing. Each sprite is rotated about its own (x, y) and
    ''' centred on it. Source and destination rectangles have equal size, so nothing is scaled.
    ''' </summary>
    Public Sub DrawTeki1_1_CLR_V14_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No = 1 Then
            ' Rows 42 to 44 and rows 45 to 47 use different images of slightly different height,
            ' split by the two range checks below.
            For ch_Teki1_1_CLR_V14_Val0_0_0_SF = 42 To 47
                For ch_Teki1_1_CLR_V14_Val0_0_0_Num = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V14_Val0_0_0_active(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 1 Then
                        If ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 0 Then
                            ' A fresh Matrix and Graphics per sprite keep each rotation separate.
                            ' Both are disposed before the next slot, so no transform carries
                            ' over.
                            Dim Trans1 As New Matrix
                            ' dr is in radians; it is turned into degrees, reduced by 90 and
                            ' rounded by CInt. For dr = π/2 the angle is -90 + 90 = 0, so the
                            ' image is drawn upright; dr = π gives 90 degrees. The pivot is (x, y)
                            ' rounded to whole pixels.
                            Trans1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V14_Val0_0_0_dr(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num)), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num))))
                            Dim gr_true As Graphics = Graphics.FromImage(CanvasWork)
                            gr_true.Transform = Trans1
                            If ch_Teki1_1_CLR_V14_Val0_0_0_SF >= 42 And ch_Teki1_1_CLR_V14_Val0_0_0_SF <= 44 Then
                                ' The 16 by 40 image is placed at (x - 8, y - 20), so its centre
                                ' sits on the rotation pivot. For example, x = 100 and y = 200
                                ' give a rectangle from (92, 180) to (108, 220).
                                gr_true.DrawImage(Me.PicSt1_Sfs6_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 8), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_SF >= 45 And ch_Teki1_1_CLR_V14_Val0_0_0_SF <= 47 Then
                                ' The 16 by 44 image is offset by half its size, (8, 22), so it
                                ' stays centred on (x, y).
                                gr_true.DrawImage(Me.PicSt1_Sfs7_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 8), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            End If
                            ' The Graphics is disposed first, then the Matrix it used as its
                            ' Transform.
                            gr_true.Dispose()
                            Trans1.Dispose()
                        End If
                    End If
                Next
            Next

            ' Row 56 is scanned alone by a single-value loop and uses a taller 16 by 46 image,
            ' still centred by the (8, 23) offset.
            For ch_Teki1_1_CLR_V14_Val0_0_0_SF = 56 To 56
                For ch_Teki1_1_CLR_V14_Val0_0_0_Num = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V14_Val0_0_0_active(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 1 Then
                        If ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 0 Then
                            Dim Trans1 As New Matrix
                            Trans1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V14_Val0_0_0_dr(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num)), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num))))
                            Dim gr_true As Graphics = Graphics.FromImage(CanvasWork)
                            gr_true.Transform = Trans1
                            gr_true.DrawImage(Me.PicSt1_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 8), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            gr_true.Dispose()
                            Trans1.Dispose()
                        End If
                    End If
                Next
            Next
        End If

        ' m_Back_No 2 draws only row 56, with a different 16 by 46 image at the same centring
        ' offset.
        If m_Back_No = 2 Then
            For ch_Teki1_1_CLR_V14_Val0_0_0_SF = 56 To 56
                For ch_Teki1_1_CLR_V14_Val0_0_0_Num = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V14_Val0_0_0_active(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 1 Then
                        If ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 0 Then
                            Dim Trans1 As New Matrix
                            Trans1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V14_Val0_0_0_dr(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num)), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num))))
                            Dim gr_true As Graphics = Graphics.FromImage(CanvasWork)
                            gr_true.Transform = Trans1
                            gr_true.DrawImage(Me.PicSt2_Fbs0_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 8), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            gr_true.Dispose()
                            Trans1.Dispose()
                        End If
                    End If
                Next
            Next
        End If


        ' m_Back_No 4 draws rows 29 to 34 with a 22 by 46 image at offset (11, 23), and row 56
        ' with an 18 by 70 image at offset (9, 35).
        If m_Back_No = 4 Then
            For ch_Teki1_1_CLR_V14_Val0_0_0_SF = 29 To 34
                For ch_Teki1_1_CLR_V14_Val0_0_0_Num = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V14_Val0_0_0_active(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 1 Then
                        If ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 0 Then
                            Dim Trans1 As New Matrix
                            Trans1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V14_Val0_0_0_dr(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num)), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num))))
                            Dim gr_true As Graphics = Graphics.FromImage(CanvasWork)
                            gr_true.Transform = Trans1
                            If ch_Teki1_1_CLR_V14_Val0_0_0_SF >= 29 And ch_Teki1_1_CLR_V14_Val0_0_0_SF <= 34 Then
                                gr_true.DrawImage(Me.PicSt4_Sfs1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 11), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 23)), New Size(22, 46)), New Rectangle(New Point(0, 0), New Size(22, 46)), GraphicsUnit.Pixel)
                            End If
                            gr_true.Dispose()
                            Trans1.Dispose()
                        End If
                    End If
                Next
            Next

            For ch_Teki1_1_CLR_V14_Val0_0_0_SF = 56 To 56
                For ch_Teki1_1_CLR_V14_Val0_0_0_Num = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V14_Val0_0_0_active(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 1 Then
                        If ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) = 0 Then
                            Dim Trans1 As New Matrix
                            Trans1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V14_Val0_0_0_dr(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num)), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num))))
                            Dim gr_true As Graphics = Graphics.FromImage(CanvasWork)
                            gr_true.Transform = Trans1
                            ' Half of 18 by 70 is (9, 35), which keeps this tall sprite centred on
                            ' its pivot.
                            gr_true.DrawImage(Me.PicSt4_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V14_Val0_0_0_x(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 9), CInt(ch_Teki1_1_CLR_V14_Val0_0_0_y(ch_Teki1_1_CLR_V14_Val0_0_0_SF, ch_Teki1_1_CLR_V14_Val0_0_0_Num) - 35)), New Size(18, 70)), New Rectangle(New Point(0, 0), New Size(18, 70)), GraphicsUnit.Pixel)
                            gr_true.Dispose()
                            Trans1.Dispose()
                        End If
                    End If
                Next
            Next
        End If

    End Sub

#End Region


#Region "Tekil_YW_V2_1_0_0"


    '配列の初期化

    Public Sub InitTeki1_1_YW_V2_Val0_0_0()

        ' Both loops are post-tested with inclusive bounds, so they cover rows 0 to 64 and slots 0
        ' to 39: 65 rows of 40 slots.
        Dim a As Integer
        Dim b As Integer
        a = 0
        Do
            b = 0
            Do
                ' Each slot starts at FieldWidth + 2550 across. "/" is floating division, so y keeps a
                ' half: FieldHeight = 481 gives 240.5.
                ch_Teki1_1_YW_V2_Val0_0_0_x(a, b) = FieldWidth + 2550
                ch_Teki1_1_YW_V2_Val0_0_0_y(a, b) = (FieldHeight - 10) / 2
                ch_Teki1_1_YW_V2_Val0_0_0_dx(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_dy(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_dr(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_drt(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_acnt(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_stf(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_bonbon(a, b) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(a, b) = 0
                ' A slot with active = 0 is one PutTeki1_1_YW_V2_Val0_0_0 accepts; it ignores any
                ' slot still at 1.
                ch_Teki1_1_YW_V2_Val0_0_0_active(a, b) = 0
                b = b + 1
            Loop Until b > 39
            ' The row's firing counter restarts here, so the first SetTeki1_1_YW_V2_Val0_0_0 call
            ' after Init sees cnt = 1.
            ch_Teki1_1_YW_V2_Val0_0_0_cnt(a) = 0
            a = a + 1
        Loop Until a > 64
    End Sub


    '弾の発射
    Public Sub PutTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Launches only into a free slot. A call for a slot that is already active does nothing,
        ' so a repeated request for the same slot is ignored.
        If ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Slots 0 to 19 are placed to the left of the row's Px and slots 20 to 39 to the
            ' right. The Rt1_* terms push the two sides apart by equal amounts, so for m_Back_No 1
            ' both sides stay the same distance from Px + 15.
            If m_Back_No = 1 Then
                If Kazu0 >= 35 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Worked example with all Rt1_* values 0, Px = 400 and Py = 300: slot 0
                        ' starts at (275, 310) and slot 20 at (555, 310). The y constants sum to
                        ' +10.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 + 30
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 140
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 + 30
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' dx and dy always get the same value: 15 for m_Back_No 1 and 2, and 11
                        ' for m_Back_No 3 and 4. This file only writes them.
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' dr is stored in radians and is π/2 in every branch of this method.
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' For row 56 the y constants sum to -46. Before the Rt1_* terms, the slots sit at Px -
            ' 85 and Px + 115, again mirrored about Px + 15.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 5.6 * ch_Teki1_1_Rt1_4(Kazu0) - 3.9 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58 + 70
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5.6 * ch_Teki1_1_Rt1_4(Kazu0) + 3.9 * ch_Teki1_1_Rt1_5(Kazu0) + 100
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58 + 70
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' m_Back_No 3 handles four row groups, each with its own offsets and a speed of 11.
            If m_Back_No = 3 Then

                If Kazu0 >= 10 And Kazu0 <= 14 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' This group has no Rt1_* terms. Slots 0 to 19 start at Px - 25 and slots
                        ' 20 to 39 at Px + 55, both at Py - 13.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 12
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 80
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If


                If Kazu0 >= 15 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Only Rt1_2 widens the gap, by one pixel per unit on each side. Before
                        ' that term the sides sit at Px - 55 and Px + 85, and y ends at Py - 11.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 + 20
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) + 70
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 + 20
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If


                If Kazu0 >= 47 And Kazu0 <= 52 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rt1_2 is scaled by 3.1 here. The base positions are Px - 35 and Px + 65,
                        ' and the y constants sum to +12.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 17 + 25
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 17 + 25
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Before scaling, the sides sit at Px - 59 and Px + 105, mirrored about Px
                        ' + 23 rather than Px + 15. The y constants sum to -182.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 22 - 37 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 5.9 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 178 - 88 + 44 + 45
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 22 + 37 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 5.9 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 178 - 88 + 44 + 45
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If
            ' m_Back_No 4 positions rows 29 to 34 and row 35, matching the 29 to 35 range that
            ' SetTeki1_1_YW_V2_Val0_0_0 ticks for this value.
            If m_Back_No = 4 Then
                If Kazu0 >= 29 And Kazu0 <= 34 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) - 8.3 * ch_Teki1_1_Rt1_3(Kazu0)
                        ' The y constants sum to -28. Before the Rt1_* terms, x sits at Px - 75 on
                        ' the left and Px + 105 on the right.
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 28 + 45
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 8.3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 28 + 45
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                If Kazu0 = 35 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' This is the widest spread: Px - 185 and Px + 215 before scaling, with y
                        ' at Py - 112.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 28
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 28
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' These resets run for any inactive slot, even when no branch above matched. In that
            ' case x, y, dx, dy and dr keep whatever they held before, for example the values set
            ' by Init.
            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot as in use. Later calls for it return at once
            ' until active is back at 0, which Init does.
            ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ' 1パターン1発射のタイミング制御
    Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Single-slot pattern: slot i fires when the row counter equals 5 * i. For example, slot 3
        ' fires at cnt 15.
        If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Paired pattern: when cnt equals 4 * i, it fires slot i on the left and slot 20 + i on the
    ''' right in the same tick. For example, cnt 12 fires slots 3 and 23.
    ''' </summary>
    Public Sub SetPtn4Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
            Call PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
            Call PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    '発射のタイミング制御
    Public Sub SetTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter moves before any pattern check. Starting from the 0 set by Init or by the
        ' resets below, the values checked here run from 1 up to 76.
        ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 >= 35 And Kazu0 <= 37 Then
                i = 0
                Do
                    ' All 20 multiples are tested each tick, but 4 * i differs for every i, so at
                    ' most one pair fires per tick. cnt 4, 8, …, 76 give i = 1 to 19.
                    Call SetPtn4Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                    i = i + 1
                Loop Until i > 19
                ' 76 = 4 * 19 is the last firing point, so the reset comes right after the final
                ' pair and the cycle repeats every 76 ticks.
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Same 76-tick paired cycle, but only for row 56.
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                i = 0
                Do
                    Call SetPtn4Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                    i = i + 1
                Loop Until i > 19
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            ' This row test mirrors the four row groups PutTeki1_1_YW_V2_Val0_0_0 positions for
            ' m_Back_No 3; the range 10 to 19 covers both its 10 to 14 and 15 to 19 groups.
            If (Kazu0 >= 10 And Kazu0 <= 19) Or (Kazu0 >= 47 And Kazu0 <= 52) Or Kazu0 = 56 Then

                i = 0
                Do
                    Call SetPtn4Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                    i = i + 1
                Loop Until i > 19
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            ' The range 29 to 35 takes in both the 29 to 34 group and row 35, each positioned by
            ' its own branch in PutTeki1_1_YW_V2_Val0_0_0.
            If Kazu0 >= 29 And Kazu0 <= 35 Then
                i = 0
                Do
                    Call SetPtn4Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                    i = i + 1
                Loop Until i > 19
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

#End Region


End Class
