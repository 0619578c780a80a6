' Draws the end-of-game screens onto a bitmap passed in on each tick: a score ranking with a
' sliding picture and timed text images, a scrolling credit roll, and a game-over picture that
' zooms in, holds and zooms out. Each drawing method is driven by shared counters rather than its
' own state. m_GameTime and m_Back_No = 5 gate the ranking and the credits, and m_Jiki_No (1 to 3)
' picks the colour or image set. ch_GameOver_Scnt times the game-over sequence.
' DisplayGameOver1_1_1 advances that counter and hands drawing to DisplayGameOverCG_Ptn1_1_1,
' which also ends the sequence by resetting the counter and the player state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Px and Py are the top-left of the first credit line. Every later line hangs 160 px lower,
    ''' and the roll scrolls by lowering Py.
    ''' </summary>
    Public ch_StaffRoll1_1_Px As Integer
    Public ch_StaffRoll1_1_Py As Integer
    ''' <summary>
    ''' Dx and Dy are zeroed together with the start position.
    ''' </summary>
    Public ch_StaffRoll1_1_Dx As Integer
    Public ch_StaffRoll1_1_Dy As Integer

    ''' <summary>
    ''' Draws all 13 credit lines at Px, with line k (0 to 12) at Py + 160 * k, in the given colour.
    ''' The 13 blocks differ only in k and the text. A line is shaken only while its own Y lies in
    ''' the band 160 to 320.
    ''' </summary>
    Public Sub DrawPtnStaffRoll1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl_01 As Color)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)
        ' All lines share one font, so a different size would also need a different 160 px spacing
        ' if lines are not to crowd.
        Dim Font1 As New Font("Geneva", 11, FontStyle.Bold)
        Dim Brush_01 As New SolidBrush(Cl_01)

        If ch_StaffRoll1_1_Py >= 1 * 160 And ch_StaffRoll1_1_Py <= 2 * 160 Then
            ' The offset is one random draw minus another on each axis, so the shake centres on
            ' the line's resting point and changes every frame.
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("STAFF ROLL", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
            gWork.DrawString("STAFF ROLL", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= 0 * 160 And ch_StaffRoll1_1_Py <= 1 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Programing   T. Norsatix", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1 * 160)
            gWork.DrawString("Programing   T. Norsatix", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -1 * 160 And ch_StaffRoll1_1_Py <= 0 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 2 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("CG   Weltevik Norsatix", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 2 * 160)
            gWork.DrawString("CG   Weltevik Norsatix", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -2 * 160 And ch_StaffRoll1_1_Py <= -1 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 3 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("BGM  Weltevika Mute", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 3 * 160)
            gWork.DrawString("BGM  Weltevika Mute", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -3 * 160 And ch_StaffRoll1_1_Py <= -2 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 4 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Produce  Welteviknn Ray", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 4 * 160)
            gWork.DrawString("Produce  Welteviknn Ray", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -4 * 160 And ch_StaffRoll1_1_Py <= -3 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 5 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Text  Fenwold", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 5 * 160)
            gWork.DrawString("Text  Fenwold", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -5 * 160 And ch_StaffRoll1_1_Py <= -4 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 6 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Test Play   Dorin Vale", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 6 * 160)
            gWork.DrawString("Test Play   Dorin Vale", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -6 * 160 And ch_StaffRoll1_1_Py <= -5 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 7 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Hp  FENNEFEN GAME WORLD", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 7 * 160)
            gWork.DrawString("Hp  FENNEFEN GAME WORLD", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -7 * 160 And ch_StaffRoll1_1_Py <= -6 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 8 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Hp  FENNEFEN STG COM", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 8 * 160)
            gWork.DrawString("Hp  FENNEFEN STG COM", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -8 * 160 And ch_StaffRoll1_1_Py <= -7 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 9 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Hp  ONLINE DORIN VALE RHYTHM", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 9 * 160)
            gWork.DrawString("Hp  ONLINE DORIN VALE RHYTHM", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -9 * 160 And ch_StaffRoll1_1_Py <= -8 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 10 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Blog  FENNEFEN BLOG", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 10 * 160)
            gWork.DrawString("Blog  FENNEFEN BLOG", Font1, Brush_01, myPoint)
        End If
        If ch_StaffRoll1_1_Py >= -10 * 160 And ch_StaffRoll1_1_Py <= -9 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 11 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("Ci-en  FENNEFEN", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 11 * 160)
            gWork.DrawString("Ci-en  FENNEFEN", Font1, Brush_01, myPoint)
        End If
        ' The last line sits 1920 px below Py, which sets how far the roll must travel before the
        ' whole list has passed.
        If ch_StaffRoll1_1_Py >= -11 * 160 And ch_StaffRoll1_1_Py <= -10 * 160 Then
            Dim myPoint As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 12 * 160 + Rnd.Next(10) - Rnd.Next(10))
            gWork.DrawString("(c)2025  FENNEFEN", Font1, Brush_01, myPoint)
        Else
            Dim myPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 12 * 160)
            gWork.DrawString("(c)2025  FENNEFEN", Font1, Brush_01, myPoint)
        End If

        End Using
    End Sub
    ''' <summary>
    ''' Runs the credit roll during the ending (m_Back_No = 5). It places the roll one tick before
    ''' it starts, then on each tick draws it and moves it up by 4 px.
    ''' </summary>
    Public Sub DrawStaffRoll1_1_1(ByVal CanvasWork As Bitmap)

        ' Only background 5 sets up, draws or moves the roll, so on any other background the
        ' position fields stay as they were.
        If m_Back_No = 5 Then
            ' The start position is set only on the exact tick 2099. If that tick is never passed
            ' through, the roll keeps whatever position it had. Px centres a band 500 px wide:
            ' with FieldWidth = 540 and WG = 0, Px = 270 - 250 = 20. Py starts 100 px below FieldHeight.
            If m_GameTime = 2099 Then
                ch_StaffRoll1_1_Px = CInt(FieldWidth / 2 - 500 / 2 + WG)
                ch_StaffRoll1_1_Py = FieldHeight + 100
                ch_StaffRoll1_1_Dx = 0
                ch_StaffRoll1_1_Dy = 0
            End If
            ' The window covers ticks 2100 to 3100, which is 1001 draws. Py therefore falls by
            ' 4004 px and ends at FieldHeight - 3904, leaving the last line at FieldHeight - 1984.
            If m_GameTime >= 2100 And m_GameTime <= 3100 Then
                ' The colour follows the player number. For a value other than 1, 2 or 3 nothing
                ' is drawn, but Py is still lowered on the line below.
                If m_Jiki_No = 1 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.Yellow)
                If m_Jiki_No = 2 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.OrangeRed)
                If m_Jiki_No = 3 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.Cyan)
                ch_StaffRoll1_1_Px += 0
                ' The move comes after the draw, so tick 2100 shows the start position and each
                ' later tick shows the roll 4 px higher.
                ch_StaffRoll1_1_Py -= 4
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a 360 by 800 picture at its own size, taken from the image's top-left corner, moving
    ''' sideways in three timed phases. Outside ticks 201 to 1600 it draws nothing. It is reached
    ''' only through DrawScoreRanking1_1_1.
    ''' </summary>
    Public Sub DisplayPtnLayerImage1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)
        ' There are three phases of m_GameTime. From 201 to 400 the picture slides in from 600 px
        ' right of the base X at 2 px per tick, reaching +202. From 401 to 1200 it holds at +200.
        ' From 1201 to 1600 it slides out left at 2 px per tick, ending 598 px left of the base.
        ' The base X is (FieldWidth - 360) / 2 + WG.
        If m_GameTime >= 200 + 1 And m_GameTime <= 200 + 200 Then ' Start Display Layer Image 
            ' The vertical position is fixed at (FieldHeight - 800) / 2 + 200 in every phase. Each
            ' division by 2 gives a Double that is rounded back to an Integer, with halves going
            ' to the even number, when the Point is built.
            gWork.DrawImage(Img, New Rectangle(New Point((FieldWidth - 360) / 2 + WG + 200 + 400 - 2 * (m_GameTime - (200 + 1)), (FieldHeight - 800) / 2 + 200), New Size(360, 800)), New Rectangle(0, 0, 360, 800), GraphicsUnit.Pixel)
        End If
        If m_GameTime >= 200 + 200 + 1 And m_GameTime <= 200 + 200 + 800 Then ' Displaying Layer Image 
            gWork.DrawImage(Img, New Rectangle(New Point((FieldWidth - 360) / 2 + WG + 200, (FieldHeight - 800) / 2 + 200), New Size(360, 800)), New Rectangle(0, 0, 360, 800), GraphicsUnit.Pixel)
        End If
        If m_GameTime >= 200 + 200 + 800 + 1 And m_GameTime <= 200 + 200 + 800 + 400 Then ' End Display Layer Image 
            gWork.DrawImage(Img, New Rectangle(New Point((FieldWidth - 360) / 2 + WG + 200 - 2 * (m_GameTime - (200 + 200 + 800 + 1)), (FieldHeight - 800) / 2 + 200), New Size(360, 800)), New Rectangle(0, 0, 360, 800), GraphicsUnit.Pixel)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Draws the ending ranking on background 5 between ticks 200 and 5800. It shows a title and
    ''' twelve score rows built from the current player's score, then calls the picture slide and
    ''' eleven text-image draws on every tick of that window.
    ''' </summary>
    Public Sub DrawScoreRanking1_1_1(ByVal CanvasWork As Bitmap)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)
        If m_Back_No = 5 Then
            ' Outside this window the Using block still opens and disposes a Graphics on the
            ' bitmap, but nothing is drawn.
            If m_GameTime >= 200 And m_GameTime <= 200 + 5600 Then

                ' m_Score is overwritten with the chosen player's score on each tick of the
                ' window. Any other code that reads m_Score during the ending sees this value.
                If m_Jiki_No = 1 Then m_Score = m_Score_p1
                If m_Jiki_No = 2 Then m_Score = m_Score_p2
                If m_Jiki_No = 3 Then m_Score = m_Score_p3

                ' c moves every hide time 400 ticks earlier. For example, the title's end of 1120
                ' - c becomes tick 720.
                Dim c As Integer = 400

                ' StTime shifts every show and hide time together. At 0 the schedule starts from
                ' tick 200.
                Dim StTime As Integer = 0
                Dim X1 As Integer = 100 + WG
                Dim Y1 As Integer = 60

                'SCORE RANKING  MSG
                ' Title print of ranking
                Dim Font1 As New Font("Geneva", 10, FontStyle.Bold)
                Dim Brush_01 As New SolidBrush(Color.Yellow)
                ' The title is drawn at X1 + 95 and Y 60, above the first row.
                Dim P_01 As New Point(X1 + 110 - 15, Y1)

                ' Score Ranking Title  show xx time
                If m_GameTime >= 200 + 11 + StTime And m_GameTime <= 200 + 20 + StTime Then ' Start Display
                End If

                ' The title is visible from tick 221 to 720. It is the first thing to appear and
                ' the last to go.
                If m_GameTime >= 200 + 21 + StTime And m_GameTime <= 1120 - c + StTime Then ' Display time
                    If m_Jiki_No = 1 Then gWork.DrawString("1P SCORE RANKING", Font1, Brush_01, P_01)
                    If m_Jiki_No = 2 Then gWork.DrawString("2P SCORE RANKING", Font1, Brush_01, P_01)
                    If m_Jiki_No = 3 Then gWork.DrawString("3P SCORE RANKING", Font1, Brush_01, P_01)
                End If

                If m_GameTime >= 1121 + StTime - c And m_GameTime <= 1120 + 10 - c + StTime Then ' End Display
                End If

                'RANKING NO_01  MSG
                Dim Font2 As New Font("Geneva", 8, FontStyle.Bold)
                Dim Brush_02 As New SolidBrush(Color.Cyan)

                ' Row n (1 to 12) is drawn at X1 + 20 + 5n and Y 60 + 50n. Each row is indented 5
                ' px more than the one above, so the list leans to the right and row 12 lands at Y
                ' 660.
                Dim P_02 As New Point(X1 + 20 + 5, Y1 + 50)
                If m_GameTime >= 200 + 31 + StTime And m_GameTime <= 200 + 40 + StTime Then ' Start Display
                End If
                ' Row n appears at tick 221 + 20n and vanishes at tick 720 - 10n. Rows enter
                ' top-down every 20 ticks and leave bottom-up every 10 ticks, so row 1 is visible
                ' from 241 to 710.
                If m_GameTime >= 200 + 41 + StTime And m_GameTime <= 1110 - c + StTime Then ' Display 1110-400
                    ' Str puts a leading space before a non-negative number, so the text reads
                    ' "SC_NO_01 :  " followed by the digits.
                    gWork.DrawString("SC_NO_01 : " & Str(m_Score), Font2, Brush_02, P_02)
                End If
                If m_GameTime >= 1111 - c + StTime And m_GameTime <= 1110 + 10 - c + StTime Then ' EndDisplay
                End If


                'RANKING NO_02  MSG
                Dim P_03 As New Point(X1 + 20 + 10, Y1 + 50 * 2)
                If m_GameTime >= 200 + 51 + StTime And m_GameTime <= 200 + 60 + StTime Then ' Start Display
                End If
                If m_GameTime >= 200 + 61 + StTime And m_GameTime <= 1100 - c + StTime Then ' Display 1100-400
                    ' Each row shows the score less 322 per step down. With m_Score = 10000, row 2
                    ' shows 9678 and row 3 shows 9356. A score below 322 times the row index gives
                    ' a negative entry.
                    gWork.DrawString("SC_NO_02 : " & Str(m_Score - 322), Font2, Brush_02, P_03)
                End If
                If m_GameTime >= 1101 - c + StTime And m_GameTime <= 1100 + 10 - c + StTime Then ' EndDisplay
                End If


                'RANKING NO_03  MSG
                Dim P_04 As New Point(X1 + 20 + 15, Y1 + 50 * 3)
                If m_GameTime >= 200 + 71 + StTime And m_GameTime <= 200 + 80 + StTime Then ' Start Display
                End If
                If m_GameTime >= 200 + 81 + StTime And m_GameTime <= 1090 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_03 : " & Str(m_Score - 322 * 2), Font2, Brush_02, P_04)
                End If
                If m_GameTime >= 1091 - c + StTime And m_GameTime <= 1090 + 10 - c + StTime Then ' EndDisplay
                End If


                'RANKING NO_04  MSG
                Dim P_05 As New Point(X1 + 20 + 20, Y1 + 50 * 4)
                If m_GameTime >= 200 + 91 + StTime And m_GameTime <= 200 + 100 + StTime Then ' Start Display
                End If
                If m_GameTime >= 200 + 101 + StTime And m_GameTime <= 1080 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_04 : " & Str(m_Score - 322 * 3), Font2, Brush_02, P_05)
                End If
                If m_GameTime >= 1081 - c + StTime And m_GameTime <= 1080 + 10 - c + StTime Then ' EndDisplay
                End If


                'RANKING NO_05  MSG
                Dim P_06 As New Point(X1 + 20 + 25, Y1 + 50 * 5)
                If m_GameTime >= 200 + 111 + StTime And m_GameTime <= 200 + 120 + StTime Then ' Start Display
                End If
                If m_GameTime >= 200 + 121 + StTime And m_GameTime <= 1070 - c + StTime Then ' Display  1070 
                    gWork.DrawString("SC_NO_05 : " & Str(m_Score - 322 * 4), Font2, Brush_02, P_06)
                End If
                If m_GameTime >= 1071 - c + StTime And m_GameTime <= 1070 + 10 - c + StTime Then ' EndDisplay 1070
                End If


                'RANKING NO_06  MSG
                Dim P_07 As New Point(X1 + 20 + 30, Y1 + 50 * 6)
                If m_GameTime >= 200 + 131 + StTime And m_GameTime <= 200 + 140 + StTime Then ' Start Display
                End If
                If m_GameTime >= 200 + 141 + StTime And m_GameTime <= 1060 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_06 : " & Str(m_Score - 322 * 5), Font2, Brush_02, P_07)
                End If
                If m_GameTime >= 1061 - c + StTime And m_GameTime <= 1060 + 10 - c + StTime Then ' EndDisplay
                End If


                'RANKING NO_07  MSG
                Dim P_08 As New Point(X1 + 20 + 35, Y1 + 50 * 7)
                If m_GameTime >= 200 + 151 + StTime And m_GameTime <= 200 + 160 + StTime Then ' Start Display
                End If
                If m_GameTime >= 200 + 161 + StTime And m_GameTime <= 1050 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_07 : " & Str(m_Score - 322 * 6), Font2, Brush_02, P_08)
                End If
                If m_GameTime >= 1051 - c + StTime And m_GameTime <= 1050 + 10 - c + StTime Then ' EndDisplay
                End If


                'RANKING NO_08  MSG
                Dim P_09 As New Point(X1 + 20 + 40, Y1 + 50 * 8)
                ' From row 8 onward only the show window is tested, with the same timing: it
                ' appears at tick 381 and hides at tick 640.
                If m_GameTime >= 200 + 181 + StTime And m_GameTime <= 1040 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_08 : " & Str(m_Score - 322 * 7), Font2, Brush_02, P_09)
                End If


                'RANKING NO_09  MSG
                Dim P_10 As New Point(X1 + 20 + 45, Y1 + 50 * 9)
                If m_GameTime >= 200 + 201 + StTime And m_GameTime <= 1030 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_09 : " & Str(m_Score - 322 * 8), Font2, Brush_02, P_10)
                End If


                'RANKING NO_10  MSG
                Dim P_11 As New Point(X1 + 20 + 50, Y1 + 50 * 10)
                If m_GameTime >= 200 + 221 + StTime And m_GameTime <= 1020 - c + StTime Then ' Display
                    gWork.DrawString("SC_NO_10 : " & Str(m_Score - 322 * 9), Font2, Brush_02, P_11)
                End If


                'RANKING NO_11  MSG
                Dim P_12 As New Point(X1 + 20 + 55, Y1 + 50 * 11)
                If m_GameTime >= 200 + 241 + StTime And m_GameTime <= 1010 - c + StTime Then ' Display 1010
                    gWork.DrawString("SC_NO_11 : " & Str(m_Score - 322 * 10), Font2, Brush_02, P_12)
                End If


                'RANKING NO_12  MSG
                Dim P_13 As New Point(X1 + 20 + 60, Y1 + 50 * 12)
                ' Row 12 is visible only from tick 461 to 600, the shortest span of the twelve. It
                ' is the last row to appear and the first to go.
                If m_GameTime >= 200 + 261 + StTime And m_GameTime <= 1000 - c + StTime Then ' Display  1000
                    gWork.DrawString("SC_NO_12 : " & Str(m_Score - 322 * 11), Font2, Brush_02, P_13)
                End If

                ' The sliding picture follows the player number. Its own time checks keep it to
                ' ticks 201 to 1600 within this window.
                If m_Jiki_No = 1 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14.Image)
                If m_Jiki_No = 2 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_02.Image)
                If m_Jiki_No = 3 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_03.Image)


                ' The calls are made on every tick of the window in the same order, each with a
                ' different number rising from 300 to 5550. Later calls draw on top of earlier
                ' ones where they overlap.
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_StageEnd_1_1.Image, 300)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGOA_1_1.Image, 550)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_AllClear_1_1.Image, 900)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_GoodShooter_1_1.Image, 1200)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_ThankYou_1_1.Image, 1500)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_SRSG_1_1.Image, 1800)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_FlightVulcan_1_1.Image, 2100)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_EnemyRoll_1_1.Image, 2400)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_FinalEnemy_1_1.Image, 3400)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndEnemyRoll_1_1.Image, 5300)
                Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGCA_1_1.Image, 5550)

            End If

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Animates the 400 by 200 game-over picture around the centre of the field over 180 counts of
    ''' ch_GameOver_Scnt. It grows for 40 counts, holds for 60 and shrinks for 40, then on count 181
    ''' ends the sequence. Counts 1 to 40 draw nothing.
    ''' </summary>
    Public Sub DisplayGameOverCG_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)
        ' While the picture grows, its size is 10 by 5 px per count past 41, and its top-left
        ' moves up and left by half that size, so it grows around the centre of the final box. At
        ' count 41 the size is zero, and at 80 it is 390 by 195.
        If ch_GameOver_Scnt >= 41 And ch_GameOver_Scnt <= 40 + 40 Then
            ' The Y term uses 2.5 times the count, so for odd counts it is a Double ending in .5.
            ' It is rounded half to even when converted to the Integer the Point needs.
            gWork.DrawImage(Img, New Rectangle(New Point((FieldWidth - 400) / 2 + WG + 200 - 5 * (ch_GameOver_Scnt - 41), (FieldHeight - 200) / 2 + 100 - 2.5 * (ch_GameOver_Scnt - 41)), New Size(10 * (ch_GameOver_Scnt - 41), 5 * (ch_GameOver_Scnt - 41))), New Rectangle(0, 0, 400, 200), GraphicsUnit.Pixel)
        End If
        If ch_GameOver_Scnt >= 81 And ch_GameOver_Scnt <= 80 + 60 Then
            ' From count 81 to 140 the picture is drawn at its full 400 by 200, centred using WG
            ' as the horizontal offset.
            gWork.DrawImage(Img, New Rectangle(New Point((FieldWidth - 400) / 2 + WG, (FieldHeight - 200) / 2), New Size(400, 200)), New Rectangle(0, 0, 400, 200), GraphicsUnit.Pixel)
        End If
        If ch_GameOver_Scnt >= 141 And ch_GameOver_Scnt <= 140 + 40 Then
            ' The shrink mirrors the growth: the size falls by 10 by 5 per count and the top-left
            ' moves in by half that, ending at 10 by 5 at count 180.
            gWork.DrawImage(Img, New Rectangle(New Point((FieldWidth - 400) / 2 + WG + 5 * (ch_GameOver_Scnt - 141), (FieldHeight - 200) / 2 + 2.5 * (ch_GameOver_Scnt - 141)), New Size(400 - 10 * (ch_GameOver_Scnt - 141), 200 - 5 * (ch_GameOver_Scnt - 141))), New Rectangle(0, 0, 400, 200), GraphicsUnit.Pixel)
        End If
        ' On count 181 nothing is drawn. The counter goes back to 0 and ch_Jiki1_1_Active drops to
        ' 1, which stops DisplayGameOver1_1_1 from calling here again. m_Jiki_Suu is set to 5.
        If ch_GameOver_Scnt >= 180 + 1 Then
            ch_GameOver_Scnt = 0
            ch_Jiki1_1_Active = 1
            m_Jiki_Suu = 5 ' start new game
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Runs the game-over sequence while ch_Jiki1_1_Active is 2 or more, advancing the shared
    ''' counter once per call.
    ''' </summary>
    Public Sub DisplayGameOver1_1_1(ByVal CanvasWork As Bitmap)
        If ch_Jiki1_1_Active >= 2 Then
            ' The counter is raised before drawing, so the first call after game over sees count
            ' 1. The reset to 0 happens only inside DisplayGameOverCG_Ptn1_1_1, which is called
            ' just for player numbers 1 to 3.
            ch_GameOver_Scnt += 1
            If m_Jiki_No = 1 Then DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J01.Image)
            If m_Jiki_No = 2 Then DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J02.Image)
            If m_Jiki_No = 3 Then DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J03.Image)
        End If
    End Sub


End Class
