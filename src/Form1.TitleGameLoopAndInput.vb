' Runs a tick-driven shooter on a Windows Forms form. On each Timer1 tick, a fresh bitmap is
' created and the layers are painted onto it back to front. The bitmap then becomes the form
' background, after which positions, spawns and the phase sequencer advance. m_GameTime is the
' shared clock: most drawing, sound and reset code fires on an exact value or an inclusive window
' of it, combined with the phase counter m_Back_No. Key and mouse handlers never draw; they only
' set velocity, shot and option fields that the next tick reads. Negative clock values belong to
' the title sequence, which jumps the clock to 1 when it finishes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plays a 200-tick caption starting one tick after StTime. It spins and grows for 36 ticks,
    ''' holds still for 127, then spins and shrinks for 37. Every phase stays centred on (320+WG,
    ''' 360), so the caption does not drift while it scales.
    ''' </summary>
    Public Sub Draw_Text_2dCg1_1_1(CanvasWork As Bitmap, ImageCg As Image, StTime As Integer)
        ' Windows are inclusive, so with StTime 4820 the grow phase covers ticks 4821..4856. Here
        ' t = m_GameTime-(1+StTime) runs from 0 to 35. Rotation reaches 350 degrees, and the box
        ' reaches 231×77 (6.6×35 by 2.2×35), just under the 240×80 hold size. Subtracting half the
        ' width and height keeps the box centred while it grows.
        If m_GameTime >= 1 + StTime And m_GameTime <= 36 + StTime Then
            Dim B As Graphics
            Dim TfmMatLocal As Drawing2D.Matrix

            TfmMatLocal = New Drawing2D.Matrix
            ' The matrix is set only on this Graphics object, so the rotation affects just this
            ' one DrawImage, and B is disposed right after.
            TfmMatLocal.RotateAt(+10 * (m_GameTime - (1 + StTime)), New Point(320 + WG, 360))
            B = Graphics.FromImage(CanvasWork)
            B.Transform = TfmMatLocal
            ' CInt rounds half to even, so sizes can step unevenly from tick to tick. At t=0 the
            ' box is 0×0, so nothing visible is drawn on the first tick.
            B.DrawImage(ImageCg, CInt(320 + WG - 3.3 * (m_GameTime - (1 + StTime))), CInt(360 - 1.1 * (m_GameTime - (1 + StTime))), CInt(6.6 * (m_GameTime - (1 + StTime))), CInt(2.2 * (m_GameTime - (1 + StTime))))
            B.Dispose()
            TfmMatLocal.Dispose()
        End If
        ' The hold box spans x 200+WG..440+WG and y 320..400, which is the same centre the moving
        ' phases pivot on.
        If m_GameTime >= 37 + StTime And m_GameTime <= 163 + StTime Then
            Dim B As Graphics
            B = Graphics.FromImage(CanvasWork)
            B.DrawImage(ImageCg, 200 + WG, 320, 240, 80)
            B.Dispose()
        End If
        ' Here t = m_GameTime-(164+StTime) runs from 0 to 36. At t=36 the box is 240-237.6 by
        ' 80-79.2, which CInt gives as 2×1, and the rotation has reached -360 degrees.
        If m_GameTime >= 164 + StTime And m_GameTime <= 200 + StTime Then
            Dim B As Graphics
            Dim TfmMatLocal As Drawing2D.Matrix

            TfmMatLocal = New Drawing2D.Matrix
            TfmMatLocal.RotateAt(-10 * (m_GameTime - (164 + StTime)), New Point(320 + WG, 360))
            B = Graphics.FromImage(CanvasWork)
            B.Transform = TfmMatLocal
            B.DrawImage(ImageCg, CInt(200 + WG + 3.3 * (m_GameTime - (164 + StTime))), CInt(320 + 1.1 * (m_GameTime - (164 + StTime))), CInt(240 - 6.6 * (m_GameTime - (164 + StTime))), CInt(80 - 2.2 * (m_GameTime - (164 + StTime))))
            B.Dispose()
            TfmMatLocal.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Works like Draw_Text_2dCg1_1_1, except that every y coordinate and the rotation pivot are
    ''' moved down by SuuY pixels (up when SuuY is negative), so the caption spins about (320+WG,
    ''' 360+SuuY).
    ''' </summary>
    Public Sub Draw_Text_2dCg1_1_2(CanvasWork As Bitmap, ImageCg As Image, SuuY As Integer, StTime As Integer)
        If m_GameTime >= 1 + StTime And m_GameTime <= 36 + StTime Then
            Dim B As Graphics
            Dim TfmMatLocal As Drawing2D.Matrix

            TfmMatLocal = New Drawing2D.Matrix
            TfmMatLocal.RotateAt(+10 * (m_GameTime - (1 + StTime)), New Point(320 + WG, 360 + SuuY))
            B = Graphics.FromImage(CanvasWork)
            B.Transform = TfmMatLocal
            B.DrawImage(ImageCg, CInt(320 + WG - 3.3 * (m_GameTime - (1 + StTime))), CInt(360 - 1.1 * (m_GameTime - (1 + StTime)) + SuuY), CInt(6.6 * (m_GameTime - (1 + StTime))), CInt(2.2 * (m_GameTime - (1 + StTime))))
            B.Dispose()
            TfmMatLocal.Dispose()
        End If
        If m_GameTime >= 37 + StTime And m_GameTime <= 163 + StTime Then
            Dim B As Graphics
            B = Graphics.FromImage(CanvasWork)
            B.DrawImage(ImageCg, 200 + WG, 320 + SuuY, 240, 80)
            B.Dispose()
        End If
        If m_GameTime >= 164 + StTime And m_GameTime <= 200 + StTime Then
            Dim B As Graphics
            Dim TfmMatLocal As Drawing2D.Matrix

            TfmMatLocal = New Drawing2D.Matrix
            TfmMatLocal.RotateAt(-10 * (m_GameTime - (164 + StTime)), New Point(320 + WG, 360 + SuuY))
            B = Graphics.FromImage(CanvasWork)
            B.Transform = TfmMatLocal
            B.DrawImage(ImageCg, CInt(200 + WG + 3.3 * (m_GameTime - (164 + StTime))), CInt(320 + 1.1 * (m_GameTime - (164 + StTime)) + SuuY), CInt(240 - 6.6 * (m_GameTime - (164 + StTime))), CInt(80 - 2.2 * (m_GameTime - (164 + StTime))))
            B.Dispose()
            TfmMatLocal.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Title sequence on the negative clock from -1200 to -1000. The windows are drawn in this
    ''' order: black fill, a spinning zoom of Img00, Img00 held full-field, Img00 shrinking toward
    ''' the centre, then Img02 across the whole window. Because later draws land on top, Img02 is
    ''' the top layer at every tick of the sequence.
    ''' </summary>
    Public Sub DisplayTitle1_1(CanvasWork As Bitmap, Img00 As Image, Img02 As Image)
        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            Dim B As Graphics

            B = Graphics.FromImage(CanvasWork)
            ' The black fill spans the whole canvas width B1280, side strips included, unlike the
            ' field-sized images, which start at WG.
            B.FillRectangle(Brushes.Black, 0, 0, B1280, FieldHeight)
            B.Dispose()
        End If
        If m_GameTime >= -1200 And m_GameTime <= -1164 Then
            Dim B As Graphics
            Dim TfmMatLocal As Drawing2D.Matrix
            TfmMatLocal = New Drawing2D.Matrix
            ' Here t = m_GameTime+1200 runs from 0 to 36. The pivot is the fixed point (640,360)
            ' and is not offset by WG. At t=36 the box is CInt(17.7×36)=637 by 720, still centred
            ' on the pivot.
            TfmMatLocal.RotateAt((+10 * (m_GameTime + (1200))), New Point(640, 360))

            B = Graphics.FromImage(CanvasWork)
            B.Transform = TfmMatLocal
            B.DrawImage(Img00, CInt(640 - 8.85 * (m_GameTime + 1200)), 360 - 10 * (m_GameTime + 1200), CInt(17.7 * (m_GameTime + 1200)), 20 * (m_GameTime + 1200))
            B.Dispose()
            TfmMatLocal.Dispose()
        End If
        ' The zoom ends at -1164, so the full-field hold starts on the very next tick, with no gap
        ' between the windows.
        If m_GameTime >= -1163 And m_GameTime <= -1100 Then
            Dim B As Graphics
            B = Graphics.FromImage(CanvasWork)
            B.DrawImage(Img00, WG, 0, FieldWidth, FieldHeight)
            B.Dispose()
        End If
        If m_GameTime >= -1099 And m_GameTime <= -1050 Then
            Dim B As Graphics
            B = Graphics.FromImage(CanvasWork)
            ' Each tick, both sides move in by 6.4 px and both top and bottom by 7.2 px, so the
            ' shrinking box stays centred in the field. For the 49 ticks after -1099, the width
            ' loses 12.8 px per tick and the height 14.4 px per tick.
            B.DrawImage(Img00, CInt(WG + 6.4 * (m_GameTime + 1099)), CInt(7.2 * (m_GameTime + 1099)), CInt(FieldWidth - 12.8 * (m_GameTime + 1099)), CInt(FieldHeight - 14.4 * (m_GameTime + 1099)))
            B.Dispose()
        End If
        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            Dim B As Graphics
            B = Graphics.FromImage(CanvasWork)
            B.DrawImage(Img02, WG, 0, FieldWidth, FieldHeight)
            B.Dispose()
        End If
        ' Ending at -1000 and jumping to 1 means the next Timer1_Tick sees m_GameTime = 1 before
        ' its increment, so InitBack0_0_0 and InitData1_1 run first.
        If m_GameTime = -1000 Then
            m_GameTime = 1
        End If
    End Sub
    ''' <summary>
    ''' Copies only the two side strips of the wallpaper, using identical source and destination
    ''' rectangles. The centre column from WG to WG+FieldWidth is left as drawn.
    ''' </summary>
    Public Sub DisplayTitle00_Kabegami00(CanvasWork As Bitmap, Img00 As Image)
        Dim B As Graphics
        B = Graphics.FromImage(CanvasWork)
        B.DrawImage(Img00, New Rectangle(New Point(0, 0), New Size(WG, FieldHeight)), New Rectangle(New Point(0, 0), New Size(WG, FieldHeight)), GraphicsUnit.Pixel)
        B.Dispose()
        B = Graphics.FromImage(CanvasWork)
        B.DrawImage(Img00, New Rectangle(New Point(WG + FieldWidth, 0), New Size(WG, FieldHeight)), New Rectangle(New Point(WG + FieldWidth, 0), New Size(WG, FieldHeight)), GraphicsUnit.Pixel)
        B.Dispose()
    End Sub
    ''' <summary>
    ''' Drawn after all play content each tick, so these strips hide anything that runs past the
    ''' centre column. The black variant fills the same two strips.
    ''' </summary>
    Public Sub DisplayKabegami0_0(CanvasWork As Bitmap)
        ' m_Kabegami00_On is switched by F11 (0, black strips) and F12 (1, wallpaper strips).
        If m_Kabegami00_On = 1 Then
            DisplayTitle00_Kabegami00(CanvasWork, PicKabegami00.Image)
        Else
            Dim B As Graphics
            B = Graphics.FromImage(CanvasWork)
            B.FillRectangle(Brushes.Black, 0, 0, WG, FieldHeight)
            B.Dispose()
            B = Graphics.FromImage(CanvasWork)
            B.FillRectangle(Brushes.Black, WG + FieldWidth, 0, WG, FieldHeight)
            B.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Phase sequencer; it acts only when m_Version_No is 1. Phase 0 covers the title and the
    ''' run-up to 200. Phases 1, 2 and 4 end at 5050, phase 3 ends at 4750, and phase 5 ends at 5800
    ''' and returns to the title. The If blocks are tested in order in one call, so a phase that has
    ''' just been entered is also checked in the same call. Its test cannot pass at once, because
    ''' the clock was just set to 200 or 1.
    ''' </summary>
    Public Sub GameLoop()
        If m_Version_No = 1 Then
            If m_Back_No = 0 Then
                DisplayHiscore_p1_p2_p3()

                If m_GameTime >= 200 Then
                    m_Back_No = 1
                    ' The clock is pinned to 200 so that the next tick's increment lands exactly
                    ' on 201. That is the value at which Timer1_Tick resets the scores and
                    ' Play_Sound_Bgm_1_1_1 starts the phase-1 track.
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 1 Then
                DisplayHiscore_p1_p2_p3()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    ' Resetting the clock to 1 makes the next tick run InitBack0_0_0 and
                    ' InitData1_1 again for the new phase.
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 2 Then
                DisplayHiscore_p1_p2_p3()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 3 Then
                DisplayHiscore_p1_p2_p3()
                If m_GameTime >= 4750 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 4 Then
                DisplayHiscore_p1_p2_p3()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 5 Then
                DisplayHiscore_p1_p2_p3()
                If m_GameTime >= 5800 Then
                    ' The title starts again. GameLoop runs after DisplayTitle1_1, so the first
                    ' title frame after this reset is drawn with -1199, not -1200.
                    m_GameTime = -1200
                    m_Back_No = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The fresh canvas becomes the form background, stretched to the client size. Refresh repaints
    ''' at once instead of waiting for a later paint message. The canvas it replaces is then released.
    ''' </summary>
    Public Sub DisplayUpDate(CanvasWork As Bitmap)
        ' The old image is captured before the swap so the form is never left holding a disposed
        ' bitmap while it paints.
        Dim PrevBackImage As Image = Me.BackgroundImage
        Me.BackgroundImage = CanvasWork
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.Refresh()
        If PrevBackImage IsNot Nothing Then PrevBackImage.Dispose()
    End Sub
    ''' <summary>
    ''' Each track starts on exactly one tick. Stop is called before Play, and BackgroundLoop
    ''' repeats the file until the next Stop. The relative paths resolve against the process's
    ''' current directory.
    ''' </summary>
    Public Sub Play_Sound_Bgm_1_1_1()
        ' -1198 is reached two ticks after GameLoop sets the clock to -1200, which starts the
        ' title music near the start of the title sequence.
        If m_Back_No = 0 And m_GameTime = -1198 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm00.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 1 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm01.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 2 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm02.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 3 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm03.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 4 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm04.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 5 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm05.wav", AudioPlayMode.BackgroundLoop)
        End If
    End Sub
    ''' <summary>
    ''' A new bitmap is created each tick and handed to the form by DisplayUpDate, which disposes
    ''' the previous one. Drawing happens before movement, so each frame shows the positions
    ''' computed on the previous tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim CanvasWork As Bitmap
        CanvasWork = New Bitmap(B1280, FieldHeight)
        ' The two initialisers run in this order, and only on the tick after the title or GameLoop
        ' has set the clock to 1.
        If m_GameTime = 1 Then
            InitBack0_0_0()
        End If
        If m_GameTime = 1 Then
            InitData1_1()
        End If
        ' The clock is advanced before any drawing, so every draw method sees the new value for
        ' this tick.
        m_GameTime += 1
        ' The scores are cleared only on entry to phase 1, so they carry over through phases 2 to
        ' 5 until the next cycle.
        If m_Back_No = 1 And m_GameTime = 201 Then
            m_Score_p1 = 0
            m_Score_p2 = 0
            m_Score_p3 = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If
        ' Layer order is back to front: background, enemies and their explosions, items, player
        ' shots, player and explosion, background overlay, staff roll and ranking, captions, HUD,
        ' title, and finally the side strips.
        DisplayBack1_1(CanvasWork)

        DisplayTeki_0_56_St1(CanvasWork)
        DisplayTeki_0_56_St2(CanvasWork)
        DisplayTeki_0_56_St3(CanvasWork)
        DisplayTeki_0_56_St4(CanvasWork)
        DisplayTeki_0_56_St5(CanvasWork)
        DisplayTeki1_1_Bakuhatuen1_1_0(CanvasWork)

        DrawTeki1_1_V18_108_En_C_Val0_0_0(CanvasWork)
        DrawTeki1_1_C_V1_Val0_0_0(CanvasWork)
        DrawTeki1_1_C_V2_Val0_0_0(CanvasWork)
        DrawTeki1_1_C_V2_Val1_0_0(CanvasWork)
        DrawTeki1_1_C_V2_Val2_0_0(CanvasWork)
        DrawTeki1_1_C_V2_Val3_0_0(CanvasWork)
        DrawTeki1_1_C_V2_Val4_0_0(CanvasWork)
        DrawTeki1_1_C_V4_Val0_0_0(CanvasWork)
        DrawTeki1_1_C_V5_Val0_0_0(CanvasWork)
        DrawTeki1_1_CLR_V6_Val0_0_0(CanvasWork)
        DrawTeki1_1_CLR_V10_Val0_0_0(CanvasWork)
        DrawTeki1_1_CLR_V14_Val0_0_0(CanvasWork)
        DrawTeki1_1_YW_V2_Val1_0_0(CanvasWork)
        DrawTeki1_1_YW_V2_Val0_0_0(CanvasWork)
        DrawTeki1_1_Hou_L_V1_Val0_0_0(CanvasWork)
        DrawTeki1_1_Hou_R_V1_Val0_0_0(CanvasWork)
        DrawTeki1_1_Hou_C_V1_Val0_0_0(CanvasWork)
        DrawTeki1_1_V18_108_En_L_Val1_0_0(CanvasWork)
        DrawTeki1_1_V18_108_En_R_Val1_0_0(CanvasWork)
        DrawTeki1_1_V18_108_En_L_Val0_0_0(CanvasWork)
        DrawTeki1_1_V18_108_En_R_Val0_0_0(CanvasWork)
        DrawTeki1_1_V36_Val0_0_0(CanvasWork)
        DrawTeki1_1_V36_Val0_0_1(CanvasWork)
        DrawTeki1_1_BW_V2_Val3_0_0(CanvasWork)
        DrawTeki1_1_BW_V2_Val2_0_0(CanvasWork)
        DrawTeki1_1_BW_V2_Val1_0_0(CanvasWork)
        DrawTeki1_1_BW_V2_Val0_0_0(CanvasWork)

        DrawItem1_1(CanvasWork)

        Display_Jiki1_1_Stb1_1_Shot1_1(CanvasWork)

        DisplayJiki1_1Shot1_1(CanvasWork)
        Display_Jiki1_1(CanvasWork)
        DrawJiki1_1_Bakuhatuen1_1_0(CanvasWork)

        DisplayBack1_2(CanvasWork)
        DrawStaffRoll1_1_1(CanvasWork)
        DrawScoreRanking1_1_1(CanvasWork)
        ' Each caption occupies StTime+1..StTime+200. With 4820, the NextStage caption shows at
        ' 4821..5020, before the phase ends at 5050. Phase 3 ends at 4750, so it uses 4420, giving
        ' 4421..4620.
        If m_Back_No = 1 Or m_Back_No = 2 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_NextStage_1_1.Image, 4820)
        End If
        If m_Back_No = 3 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_NextStage_1_1.Image, 4420)
        End If
        ' GameClear at 4601..4800 (4201..4400 in phase 3) finishes before NextStage begins. Phase
        ' 5 draws neither caption.
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameClear_1_1.Image, 4600)
        End If
        If m_Back_No = 3 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameClear_1_1.Image, 4200)
        End If
        ' The combined test amounts to phases 1 through 5, so the Warning caption shows at
        ' 3021..3220 in each of them.
        If (m_Back_No >= 1 And m_Back_No <= 4) Or m_Back_No = 5 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_Warning_1_1.Image, 3020)
        End If
        DisplayStageNo1_1_1(CanvasWork)
        ' GameStart shows at 221..420 in phases 1 to 4, soon after the clock passes 201, when the
        ' music starts.
        If m_Back_No >= 1 And m_Back_No <= 4 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameStart_1_1.Image, 220)
        End If
        DisplayGameOver1_1_1(CanvasWork)
        Display_Gage1_1_1(CanvasWork)
        DisplayJikiSuu1_1_1(CanvasWork)
        DisplayScore1_1_1(CanvasWork)
        DisplayJikiSelect1_1_1(CanvasWork)

        ' The title is drawn over every play layer, but it draws only while the clock lies in its
        ' negative windows.
        DisplayTitle1_1(CanvasWork, PicTitle00.Image, PicTitle01.Image)

        ' The side strips go on last, so nothing drawn earlier can show outside the centre column.
        DisplayKabegami0_0(CanvasWork)
        DisplayUpDate(CanvasWork)

        MoveBack0_0_0()
        MoveJiki1_1()

        SetJiki1_1Shot1_1()
        MoveJiki1_1Shot1_1()
        MoveJiki1_1_Stb1_1_Shot1_1()
        MoveJiki1_1_Bakuhatuen1_1_0()
        Put_GameNo01()
        Put_GameNo02()
        Put_GameNo03()
        Put_GameNo04()
        Put_GameNo05()
        ' GameLoop runs after the player updates and before the enemy updates. If it resets the
        ' clock to 1, MoveTeki1_1 and the code after it see the new value on this same tick.
        GameLoop()
        ' MoveTeki1_1 is called for indices 0 through 56 in ascending order, 57 calls in all.
        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)

        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)
        MoveTeki1_1(16)
        MoveTeki1_1(17)
        MoveTeki1_1(18)
        MoveTeki1_1(19)

        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(23)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)

        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)
        MoveTeki1_1(34)
        MoveTeki1_1(35)
        MoveTeki1_1(36)
        MoveTeki1_1(37)
        MoveTeki1_1(38)
        MoveTeki1_1(39)

        MoveTeki1_1(40)
        MoveTeki1_1(41)
        MoveTeki1_1(42)
        MoveTeki1_1(43)
        MoveTeki1_1(44)
        MoveTeki1_1(45)
        MoveTeki1_1(46)
        MoveTeki1_1(47)
        MoveTeki1_1(48)
        MoveTeki1_1(49)

        MoveTeki1_1(50)
        MoveTeki1_1(51)
        MoveTeki1_1(52)
        MoveTeki1_1(53)
        MoveTeki1_1(54)
        MoveTeki1_1(55)
        MoveTeki1_1(56)
        MoveTeki1_1_Bakuhatuen1_1_0()
        MoveItem1_1()
        Put_Teki1_1_Tama_No1()
        Put_Teki1_1_Tama_No2()
        Put_Teki1_1_Tama_No3()
        Put_Teki1_1_Tama_No4()
        ' Music is checked last, against the clock value left after GameLoop, so a phase change
        ' made this tick is heard on a later tick at 201.
        Play_Sound_Bgm_1_1_1()
    End Sub
    ''' <summary>
    ''' Arrow keys move the player only when the clock is 201 or more. When igs1_1 is 200, the axes
    ''' swap: Up and Down set Dx, while Left and Right set Dy. The speed is 8 plus
    ''' ch_Item1_1_Jiki1_1_Speed plus m_Jiki_Speed_Level.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        ' The counters rise only while they are in 0..20, and key repeat raises
                        ' them while the key is held. From 0, the Sx counters climb by 2 to a top
                        ' value of 22, and the Sy counters climb by 4 to 24.
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            ch_Jiki1_1_Sx1_2 += 2
                        End If
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            ch_Jiki1_1_Sy1_2 += 4
                        End If
                    Else
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                ' Between clock 101 and 200, the arrow keys choose m_Jiki_No instead: Up and Down
                ' give 3, Left gives 1, Right gives 2. Z, X and C set the same values at any time.
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If
            Case Keys.Down
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = +(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            ch_Jiki1_1_Sx1_1 += 2
                        End If
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            ch_Jiki1_1_Sy1_1 += 4
                        End If
                    Else
                        ch_Jiki1_1_Dy = +(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If
            Case Keys.Left
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = +(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            ch_Jiki1_1_Sx1_2 += 2
                        End If
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            ch_Jiki1_1_Sy1_2 += 4
                        End If
                    End If
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 1
                End If
            Case Keys.Right
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = +(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            ch_Jiki1_1_Sx1_1 += 2
                        End If
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            ch_Jiki1_1_Sy1_1 += 4
                        End If
                    End If
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 2
                End If
            Case Keys.Space
                ' Each shot key turns on the fire flag and picks a pattern from 1 to 7. KeyUp
                ' clears only the flag, so the last pattern number remains.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 5
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 7
            Case Keys.Z
                m_Jiki_No = 1
            Case Keys.X
                m_Jiki_No = 2
            Case Keys.C
                m_Jiki_No = 3
            Case Keys.Q
                m_Back_On = 1
            Case Keys.W
                m_Back_On = 0
            Case Keys.S
                ' Disabling Timer1 freezes the clock and every update, while key events are still
                ' handled. A restarts the timer.
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If
            Case Keys.A
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If
            Case Keys.E
                m_Lock_On = 0
            Case Keys.R
                m_Lock_On = 0
            Case Keys.T
                m_Laser_On = 0
            Case Keys.Y
                m_Laser_On = 0
            Case Keys.U
                m_Muteki_Mode = 0
            Case Keys.I
                m_Muteki_Mode = 1
            Case Keys.F1
                m_Gage_On = 0
            Case Keys.F2
                m_Gage_On = 1
            ' F3 and F4 set m_Gage_Y to 0 or 450, and F1 and F2 switch m_Gage_On.
            Case Keys.F3
                m_Gage_Y = 0
            Case Keys.F4
                m_Gage_Y = 450
            Case Keys.F9
                ' F9 and F10 switch between a sizable border and no border. This changes Me.Width
                ' and Me.Height, which the mouse mapping uses.
                Me.FormBorderStyle = FormBorderStyle.Sizable
            Case Keys.F10
                Me.FormBorderStyle = FormBorderStyle.None
            Case Keys.F11
                m_Kabegami00_On = 0
            Case Keys.F12
                m_Kabegami00_On = 1
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Releasing an arrow key zeroes the same velocity axis that KeyDown assigns to that key for
    ''' the current igs1_1.
    ''' </summary>
    Private Sub Form1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Up
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Down
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Left
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            Case Keys.Right
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
        End Select

    End Sub
    ''' <summary>
    ''' Mouse steering needs m_Mouse_On = 1 and a play window of clock 291..4400 in phase 3, or
    ''' 291..4700 in phases 1, 2, 4 and 5. It never applies in phase 0.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If m_Mouse_On = 1 Then
            If (m_Back_No = 3 And (m_GameTime >= 291 And m_GameTime <= 4400)) Or
            ((m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5) And (m_GameTime >= 291 And m_GameTime <= 4700)) Then
                ' Half the width difference between canvas and form is added to the mouse
                ' position. For example, if the form is 16 px wider than B1280, the offset is -8,
                ' giving Px = e.X-23. The division yields a Double, and CInt rounds it half to
                ' even.
                ch_Jiki1_1_Px = CInt(e.X - 15 + (B1280 - Me.Width) / 2)
                ' The vertical mapping also subtracts 20×(igs1_1-1), which is 0 when igs1_1 is 1.
                ch_Jiki1_1_Py = CInt(e.Y - 70 + (FieldHeight - Me.Height) / 2 - 20 * (igs1_1 - 1))
            End If
        End If
    End Sub
End Class
