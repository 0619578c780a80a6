' Draws the in-game heads-up display and the craft-select intro onto a Bitmap supplied by the
' caller, and each drawing method opens its own Graphics on that Bitmap. The frame counter
' m_GameTime divides the work. Frames 1 to 200 run the select animation, and from frame 201 the
' gauges, score rows and lives readout appear. Each of these is also gated by its own on-flag, and
' lives and scores also need m_Back_No between 1 and 5. The chosen craft m_Jiki_No (1, 2 or 3)
' selects yellow, OrangeRed or cyan, the same colours that mark the 1P, 2P and 3P scores, and WG
' shifts everything to the right.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "member"




#End Region

#Region "declare"

#End Region

#Region "Menber_Method_Display"

    ''' <summary>
    ''' Draws one craft's gauge block in colour Cl1: a ring dial with a needle, a JIKI LIFE bar and
    ''' a GAME TIME bar with its PROCESS caption. The caller picks the colour and decides whether to
    ''' draw at all.
    ''' </summary>
    Sub Display_Ptn_Gage1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl1 As Color)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        Dim GageH As Integer

        ' GageH moves the whole block down 30 px, and m_Gage_Y (F3 0, F4 450) further.
        GageH = 30 + m_Gage_Y

        ' All three rings centre on (70 + WG, 80 + GageH), which is also the needle's pivot. The 2
        ' px rings have diameters 110 and 100, and the 10 px ring has diameter 80.
        Dim MyPen0 As Pen
        MyPen0 = New Pen(Cl1, 2)
        gWork.DrawEllipse(MyPen0, 15 + WG, 25 + GageH, 110, 110)
        gWork.DrawEllipse(MyPen0, 20 + WG, 30 + GageH, 100, 100)
        Dim MyPen1 As Pen
        MyPen1 = New Pen(Cl1, 10)
        gWork.DrawEllipse(MyPen1, 30 + WG, 40 + GageH, 80, 80)
        ' The needle is 50 px long and starts at angle 3π/2. Each count of ch_Jiki1_1_BonBon_Cnt
        ' adds 3.6 degrees, so 100 counts make a full turn. At 0 it ends at (70 + WG, 30 + GageH),
        ' pointing up the screen. At 25 the angle reaches 2π and it ends at (120 + WG, 80 +
        ' GageH), pointing right, so it turns clockwise.
        gWork.DrawLine(MyPen0, 70 + WG, 80 + GageH, CSng(70 + WG + 50 * Math.Cos(Math.PI * 3 / 2 + (360 / 100) * ch_Jiki1_1_BonBon_Cnt * Math.PI / 180)), CSng(80 + GageH + 50 * Math.Sin(Math.PI * 3 / 2 + (360 / 100) * ch_Jiki1_1_BonBon_Cnt * Math.PI / 180)))

        Dim MyFont8 As New Font("Geneva", 12, FontStyle.Bold)
        Dim MyBrush07 As New SolidBrush(Cl1)
        Dim MyPoint10 As New Point(130 + WG, 50 + GageH)
        gWork.DrawString("JIKI LIFE", MyFont8, MyBrush07, MyPoint10)

        Dim MyPen2 As Pen
        MyPen2 = New Pen(Color.DarkOrange, 16)
        gWork.DrawLine(MyPen2, 130 + WG, 80 + GageH, 130 + WG + 120, 80 + GageH)
        Dim MyPen3 As Pen
        MyPen3 = New Pen(Cl1, 16)
        ' The DarkOrange line is the 120 px track, and this Cl1 line covers 120 - 1.2 *
        ' ch_Jiki1_1_BonBon_Cnt px of it. A count of 0 fills the track, 50 leaves 60 px, and 100
        ' empties it.
        gWork.DrawLine(MyPen3, 130 + WG, 80 + GageH, CSng(130 + WG + 120 - 1.2 * ch_Jiki1_1_BonBon_Cnt), 80 + GageH)

        Dim MyFont9 As New Font("Geneva", 12, FontStyle.Bold)
        Dim MyBrush10 As New SolidBrush(Cl1)
        Dim MyPoint11 As New Point(330 + WG, 50 + GageH)
        gWork.DrawString("GAME TIME", MyFont9, MyBrush10, MyPoint11)

        Dim MyPen00 As Pen
        MyPen00 = New Pen(Color.DarkOrange, 12)
        ' The DarkOrange track runs from 320 + WG to 550 + WG. The thin fill starts at 330 + WG
        ' and grows 0.03 px per unit of m_GameTime: 1000 gives 30 px, and about 7333 reaches the
        ' track's right end.
        gWork.DrawLine(MyPen00, 320 + WG, 80 + GageH, 330 + WG + 220, 80 + GageH)
        Dim MyPen01 As Pen
        MyPen01 = New Pen(Cl1, 4)
        gWork.DrawLine(MyPen01, 330 + WG, 80 + GageH, CSng(330 + WG + 0.03 * m_GameTime), 80 + GageH)

        Dim MyFont10 As New Font("Geneva", 10, FontStyle.Bold)
        Dim MyBrush11 As New SolidBrush(Cl1)
        Dim MyPoint12 As New Point(330 + WG, 90 + GageH)
        gWork.DrawString("PROCESS", MyFont10, MyBrush11, MyPoint12)
        ' The drawing objects are released here, inside the Using block, so they go before gWork
        ' is disposed.
        MyPen0.Dispose()
        MyPen1.Dispose()
        MyFont8.Dispose()
        MyBrush07.Dispose()
        MyPen2.Dispose()
        MyPen3.Dispose()
        MyFont9.Dispose()
        MyBrush10.Dispose()
        MyPen00.Dispose()
        MyPen01.Dispose()
        MyFont10.Dispose()
        MyBrush11.Dispose()

        End Using
    End Sub

    ''' <summary>
    ''' Draws the gauge block plus the SHOT and BAKUHATU bars near the bottom of the field, but only
    ''' when m_Gage_On is 1 and the intro has ended (m_GameTime 201 or more).
    ''' </summary>
    Sub Display_Gage1_1_1(ByVal CanvasWork As Bitmap)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        If m_Gage_On = 1 Then
            If m_GameTime >= 201 Then

                ' Only craft numbers 1 to 3 draw the gauge block. Any other value skips it, but
                ' the bars below are still drawn.
                If m_Jiki_No = 1 Then Display_Ptn_Gage1_1_1(CanvasWork, Color.Yellow)
                If m_Jiki_No = 2 Then Display_Ptn_Gage1_1_1(CanvasWork, Color.OrangeRed)
                If m_Jiki_No = 3 Then Display_Ptn_Gage1_1_1(CanvasWork, Color.Cyan)

                Dim MyFont00 As New Font("Geneva", 10, FontStyle.Bold)
                Dim MyBrush00 As New SolidBrush(Color.Yellow)
                Dim MyPoint00 As New Point(20 + WG, FieldHeight - 70)
                ' Str puts a leading space before a non-negative number, so the text carries an
                ' extra space after the colon.
                gWork.DrawString("SHOT : " + Str(ch_Jiki1_1_Shot1_1_Py_St), MyFont00, MyBrush00, MyPoint00)

                Dim MyPen00 As Pen
                MyPen00 = New Pen(Color.Red, 16)
                gWork.DrawLine(MyPen00, 20 + WG, FieldHeight - 40, 20 + WG + 177, FieldHeight - 40)
                Dim MyPen01 As Pen
                MyPen01 = New Pen(Color.Yellow, 16)
                ' The yellow fill grows 3 px per unit of ch_Jiki1_1_Shot1_1_Py_St over a 177 px
                ' red track, so a value of 59 fills it exactly.
                gWork.DrawLine(MyPen01, 20 + WG, FieldHeight - 40, 20 + WG + 3 * ch_Jiki1_1_Shot1_1_Py_St, FieldHeight - 40)

                Dim MyFont08 As New Font("Geneva", 12, FontStyle.Bold)
                Dim MyBrush01 As New SolidBrush(Color.Yellow)
                Dim MyPoint01 As New Point(410 + WG, FieldHeight - 70)
                Dim MyPen03 As Pen
                MyPen03 = New Pen(Color.Red, 24)
                gWork.DrawLine(MyPen03, 410 + WG, FieldHeight - 40, 410 + WG + 200, FieldHeight - 40)
                Dim MyPen02 As Pen
                MyPen02 = New Pen(Color.Magenta, 16)

                ' All 65 entries draw the same magenta line from the same start point. The bar
                ' that shows is therefore the longest one among them, and entries outside 0 to 20
                ' add nothing.
                For I As Integer = 0 To 64
                    gWork.DrawString("BAKUHATU", MyFont08, MyBrush01, MyPoint01)
                    ' Counts 0 to 10 grow the bar 18 px per step: 0 draws a zero-length line, 5
                    ' gives 90 px, and 10 gives 180 px.
                    If ch_Teki1_1_BonBon_Cnt(I) >= 0 And ch_Teki1_1_BonBon_Cnt(I) <= 10 Then gWork.DrawLine(MyPen02, 420 + WG, FieldHeight - 40, 420 + WG + 18 * ch_Teki1_1_BonBon_Cnt(I), FieldHeight - 40)
                    ' Counts 11 to 20 shrink the bar again: 11 gives 180 px, 15 gives 108 px, and
                    ' 20 gives 18 px.
                    If ch_Teki1_1_BonBon_Cnt(I) >= 11 And ch_Teki1_1_BonBon_Cnt(I) <= 20 Then gWork.DrawLine(MyPen02, 420 + WG, FieldHeight - 40, 420 + WG + 180 - 18 * (ch_Teki1_1_BonBon_Cnt(I) - 11), FieldHeight - 40)
                Next I
                MyFont00.Dispose()
                MyBrush00.Dispose()
                MyPen00.Dispose()
                MyPen01.Dispose()
                MyFont08.Dispose()
                MyBrush01.Dispose()
                MyPen03.Dispose()
                MyPen02.Dispose()

            End If
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Raises each player's high score to the current score when the score is higher, so a high
    ''' score never drops. It only updates the fields, and DisplayScore1_1_1 is what prints them.
    ''' </summary>
    Sub DisplayHiscore_p1_p2_p3()
        If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
        If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
        If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
    End Sub

    ''' <summary>
    ''' Prints the lives count as text, in the craft's colour at (52 + WG, 41). DisplayJikiSuu1_1_1
    ''' calls it only for counts from 7 to 200, which are too many to show as icons.
    ''' </summary>
    Sub Display_Ptn_JikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        If m_Jiki_No = 1 Then
            Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
            Dim MyBrush04 As New SolidBrush(Color.Yellow)
            Dim MyPoint00 As New Point(52 + WG, 41)
            gWork.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), MyFont03, MyBrush04, MyPoint00)
        End If

        If m_Jiki_No = 2 Then
            Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
            Dim MyBrush04 As New SolidBrush(Color.OrangeRed)
            Dim MyPoint00 As New Point(52 + WG, 41)
            gWork.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), MyFont03, MyBrush04, MyPoint00)
        End If

        If m_Jiki_No = 3 Then
            Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
            Dim MyBrush04 As New SolidBrush(Color.Cyan)
            Dim MyPoint00 As New Point(52 + WG, 41)
            gWork.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), MyFont03, MyBrush04, MyPoint00)
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Shows remaining lives when m_Jiki_Suu_Gage_On is 1, m_Back_No is 1 to 5 and m_GameTime is
    ''' 201 or more. Counts from 7 to 200 print as a number. Counts from 1 to 6 draw that many icons
    ''' after a bare label. A count of 0 draws only the label, and counts outside 0 to 200 draw
    ''' nothing.
    ''' </summary>
    Sub DisplayJikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        If m_Jiki_Suu_Gage_On = 1 Then
            If m_Back_No >= 1 And m_Back_No <= 5 Then
                If m_GameTime >= 201 Then
                    If m_Jiki_Suu >= 7 And m_Jiki_Suu <= 200 Then
                        Display_Ptn_JikiSuu1_1_1(CanvasWork)
                    End If
                    If m_Jiki_Suu = 6 Then
                        ' The icons are 16 px squares placed 20 px apart from x = 100 + WG, so six
                        ' icons end at 216 + WG. Each is cut from PicJikiSuu123 at source x = 16 *
                        ' (m_Jiki_No - 1); craft 3, for example, reads the cell from 32 to 47.
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(160 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(180 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(200 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 5 Then
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(160 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(180 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 4 Then
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(160 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 3 Then
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 2 Then
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 1 Then
                        gWork.DrawImage(Me.PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), System.Drawing.GraphicsUnit.Pixel)
                    End If
                    ' The label carries no number here because the icons already show counts from
                    ' 0 to 6. Its colour again follows the craft number.
                    If m_Jiki_No = 1 Then
                        Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim MyBrush04 As New SolidBrush(Color.Yellow)
                        Dim MyPoint00 As New Point(52 + WG, 41)

                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            gWork.DrawString("JIKI SUU : ", MyFont03, MyBrush04, MyPoint00)
                        End If

                    End If

                    If m_Jiki_No = 2 Then
                        Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim MyBrush04 As New SolidBrush(Color.OrangeRed)
                        Dim MyPoint00 As New Point(52 + WG, 41)

                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            gWork.DrawString("JIKI SUU : ", MyFont03, MyBrush04, MyPoint00)
                        End If

                    End If

                    If m_Jiki_No = 3 Then
                        Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim MyBrush04 As New SolidBrush(Color.Cyan)
                        Dim MyPoint00 As New Point(52 + WG, 41)

                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            gWork.DrawString("JIKI SUU : ", MyFont03, MyBrush04, MyPoint00)
                        End If

                    End If
                End If
            End If
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Prints score and high score for all three players, whichever craft is chosen, under the same
    ''' gating as the lives readout but with m_Score_On. Scores sit on row y = 13 and high scores on
    ''' row y = 22.
    ''' </summary>
    Sub DisplayScore1_1_1(ByVal CanvasWork As Bitmap)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        If m_Score_On = 1 Then
            If m_Back_No >= 1 And m_Back_No <= 5 Then
                If m_GameTime >= 201 Then

                    Dim MyFont03 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim MyBrush04 As New SolidBrush(Color.Yellow)
                    Dim MyPoint00 As New Point(52 + WG, 13)
                    gWork.DrawString("1P SCORE : " + Str(m_Score_p1), MyFont03, MyBrush04, MyPoint00)

                    Dim MyBrush05 As New SolidBrush(Color.Yellow)
                    Dim MyPoint01 As New Point(52 + WG, 22)
                    gWork.DrawString("1P HISCORE : " + Str(m_HiScore_p1), MyFont03, MyBrush05, MyPoint01)

                    Dim MyFont04 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim MyBrush06 As New SolidBrush(Color.OrangeRed)
                    ' The three player columns start 200 px apart, at 52, 252 and 452 px right of
                    ' WG.
                    Dim MyPoint02 As New Point(52 + WG + 200, 13)
                    gWork.DrawString("2P SCORE : " + Str(m_Score_p2), MyFont04, MyBrush06, MyPoint02)

                    Dim MyBrush07 As New SolidBrush(Color.OrangeRed)
                    Dim MyPoint03 As New Point(52 + WG + 200, 22)
                    gWork.DrawString("2P HISCORE : " + Str(m_HiScore_p2), MyFont04, MyBrush07, MyPoint03)

                    Dim MyFont05 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim MyBrush08 As New SolidBrush(Color.Cyan)
                    Dim MyPoint04 As New Point(52 + WG + 400, 13)
                    gWork.DrawString("3P SCORE : " + Str(m_Score_p3), MyFont05, MyBrush08, MyPoint04)

                    Dim MyBrush09 As New SolidBrush(Color.Cyan)
                    Dim MyPoint05 As New Point(52 + WG + 400, 22)
                    gWork.DrawString("3P HISCORE : " + Str(m_HiScore_p3), MyFont05, MyBrush09, MyPoint05)

                End If
            End If
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Plays the craft-select intro during frames 1 to 200 using the picture for the chosen craft.
    ''' The picture zooms in over frames 1 to 20, holds at full field size over frames 21 to 180,
    ''' and shrinks away over frames 181 to 200.
    ''' </summary>
    Sub DisplayJikiSelect1_1_1(ByVal CanvasWork As Bitmap)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        If m_GameTime >= 1 And m_GameTime <= 200 Then
            ' VB reads this as (m_Jiki_No = 1) = True, which has the same result as m_Jiki_No = 1.
            If m_Jiki_No = 1 = True Then
                If m_GameTime >= 1 And m_GameTime <= 20 Then
                    ' This zoom is centred on (320 + WG, 360). At frame 1 the size is 0. At frame
                    ' 11 the image is 320 by 360 at offset (160, 180), and at frame 20 it is 608
                    ' by 684 at offset (16, 18).
                    gWork.DrawImage(Me.PicJikiSelect00.Image, WG + 320 - 16 * (m_GameTime - 1), 360 - 18 * (m_GameTime - 1), 32 * (m_GameTime - 1), 36 * (m_GameTime - 1))
                End If
                If m_GameTime >= 21 And m_GameTime <= 180 Then
                    ' Frames 21 to 180 hold the image still at (WG, 0), at size FieldWidth by FieldHeight.
                    gWork.DrawImage(Me.PicJikiSelect00.Image, WG, 0, FieldWidth, FieldHeight)
                End If
                ' The offset grows by (32, 18) per frame while the size shrinks by (64, 36), so
                ' the centre stays at (WG + FieldWidth / 2, FieldHeight / 2). At frame 200 the
                ' offset is (608, 342).
                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    ' This shrinks toward the bottom right. At frame 190 the offset is (288, 162)
                    ' and the size is FieldWidth - 576 by FieldHeight - 324.
                    gWork.DrawImage(Me.PicJikiSelect00.Image, WG + 32 * (m_GameTime - 181), 18 * (m_GameTime - 181), FieldWidth - 64 * (m_GameTime - 181), FieldHeight - 36 * (m_GameTime - 181))
                End If
            End If
            ' Craft 2 uses the same three phases and numbers, with PicJikiSelect01 as its picture.
            If m_Jiki_No = 2 Then
                If m_GameTime >= 1 And m_GameTime <= 20 Then
                    gWork.DrawImage(Me.PicJikiSelect01.Image, WG + 320 - 16 * (m_GameTime - 1), 360 - 18 * (m_GameTime - 1), 32 * (m_GameTime - 1), 36 * (m_GameTime - 1))
                End If
                If m_GameTime >= 21 And m_GameTime <= 180 Then
                    gWork.DrawImage(Me.PicJikiSelect01.Image, WG, 0, FieldWidth, FieldHeight)
                End If
                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    gWork.DrawImage(Me.PicJikiSelect01.Image, WG + 32 * (m_GameTime - 181), 18 * (m_GameTime - 181), FieldWidth - 64 * (m_GameTime - 181), FieldHeight - 36 * (m_GameTime - 181))
                End If
            End If
            ' Craft 3 uses the same three phases and numbers, with PicJikiSelect02 as its picture.
            If m_Jiki_No = 3 Then
                If m_GameTime >= 1 And m_GameTime <= 20 Then
                    gWork.DrawImage(Me.PicJikiSelect02.Image, WG + 320 - 16 * (m_GameTime - 1), 360 - 18 * (m_GameTime - 1), 32 * (m_GameTime - 1), 36 * (m_GameTime - 1))
                End If
                If m_GameTime >= 21 And m_GameTime <= 180 Then
                    gWork.DrawImage(Me.PicJikiSelect02.Image, WG, 0, FieldWidth, FieldHeight)
                End If
                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    gWork.DrawImage(Me.PicJikiSelect02.Image, WG + 32 * (m_GameTime - 181), 18 * (m_GameTime - 181), FieldWidth - 64 * (m_GameTime - 181), FieldHeight - 36 * (m_GameTime - 181))
                End If
            End If
            ' This sits outside the craft checks, so the GoodLuck text is drawn over the select
            ' picture on each frame from 1 to 200, whatever m_Jiki_No holds.
            Call Draw_Text_2dCg1_1_2(CanvasWork, Me.PicText_GoodLuck_1_1.Image, -260, 1)
        End If

        End Using
    End Sub

#End Region

End Class
