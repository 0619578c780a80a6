' Composites stage-dependent background layers onto a bitmap and advances the player craft's
' position and counters once per frame. DisplayBack1_1 uses m_Back_No to choose a base drawing and
' the overlay strips stacked on it. DisplayBack1_2 adds the Wu band for stages 4 and 5 as a
' separate pass. Ptn_DrawBack2_0_0_Bou01, Bou02 and the Wu and Wd drawers each open their own
' Graphics on the given bitmap, tile image slices at offsets from shared ch_Back anchor fields,
' and dispose it. MoveJiki1_1 reads m_GameTime to run a scripted entry, then adds Dx and Dy,
' clamps the position and steps several counters. InitJiki1_1 resets that state first.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tiles one 258-pixel-wide column at x = ch_Back0_0_1_Px + 191, cutting the source into four
    ''' 180-pixel slices at source rows 0, 180, 360 and 540. The slices are drawn twice, 720 pixels
    ''' apart. With Py = 0 the tiles start at -720, -540, -360, -180, 0, 180, 360 and 540, covering
    ''' 1440 pixels as one repeating strip.
    ''' </summary>
    Public Sub Ptn_DrawBack2_0_0_Bou01(ByVal CanvasWork As Bitmap, ByVal Img As Image)

        ' Mirrors DisplayBack1_1, which calls this only for stages 3 and 5; any other stage draws
        ' nothing and opens no Graphics.
        If m_Back_No = 3 Or m_Back_No = 5 Then
            Dim mygra As Graphics = Graphics.FromImage(CanvasWork)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py - 720), New Size(258, 180)), New Rectangle(New Point(0, 0), New Size(258, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py - 540), New Size(258, 180)), New Rectangle(New Point(0, 180), New Size(258, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py - 360), New Size(258, 180)), New Rectangle(New Point(0, 360), New Size(258, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py - 180), New Size(258, 180)), New Rectangle(New Point(0, 540), New Size(258, 180)), GraphicsUnit.Pixel)

            ' Second copy of the same four slices, starting at the anchor instead of 720 above it,
            ' so the strip still fills the view when the anchor moves down by up to 720.
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py), New Size(258, 180)), New Rectangle(New Point(0, 0), New Size(258, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py + 180), New Size(258, 180)), New Rectangle(New Point(0, 180), New Size(258, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py + 360), New Size(258, 180)), New Rectangle(New Point(0, 360), New Size(258, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_1_Px + 191, ch_Back0_0_1_Py + 540), New Size(258, 180)), New Rectangle(New Point(0, 540), New Size(258, 180)), GraphicsUnit.Pixel)
            ' Only the Graphics created here is released; the bitmap and the source image remain
            ' with the caller.
            mygra.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Draws two 100-pixel-wide columns of the same four-slice, two-copy pattern used by Bou01, for
    ''' stage 3 only. The left column spans Px - 50 to Px + 50 and the right spans Px + 590 to Px +
    ''' 690. Their centres therefore sit at Px and Px + 640, which keeps the pair symmetric about
    ''' the anchor.
    ''' </summary>
    Public Sub Ptn_DrawBack2_0_0_Bou02(ByVal CanvasWork As Bitmap, ByVal Img As Image)

        If m_Back_No = 3 Then
            Dim mygra As Graphics = Graphics.FromImage(CanvasWork)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py - 720), New Size(100, 180)), New Rectangle(New Point(0, 0), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py - 540), New Size(100, 180)), New Rectangle(New Point(0, 180), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py - 360), New Size(100, 180)), New Rectangle(New Point(0, 360), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py - 180), New Size(100, 180)), New Rectangle(New Point(0, 540), New Size(100, 180)), GraphicsUnit.Pixel)

            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py), New Size(100, 180)), New Rectangle(New Point(0, 0), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py + 180), New Size(100, 180)), New Rectangle(New Point(0, 180), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py + 360), New Size(100, 180)), New Rectangle(New Point(0, 360), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px - 50, ch_Back0_0_2_Py + 540), New Size(100, 180)), New Rectangle(New Point(0, 540), New Size(100, 180)), GraphicsUnit.Pixel)


            ' Right-hand column: the same eight tiles shifted 640 pixels across from the left-hand
            ' one.
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py - 720), New Size(100, 180)), New Rectangle(New Point(0, 0), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py - 540), New Size(100, 180)), New Rectangle(New Point(0, 180), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py - 360), New Size(100, 180)), New Rectangle(New Point(0, 360), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py - 180), New Size(100, 180)), New Rectangle(New Point(0, 540), New Size(100, 180)), GraphicsUnit.Pixel)

            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py), New Size(100, 180)), New Rectangle(New Point(0, 0), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py + 180), New Size(100, 180)), New Rectangle(New Point(0, 180), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py + 360), New Size(100, 180)), New Rectangle(New Point(0, 360), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_2_Px + 590, ch_Back0_0_2_Py + 540), New Size(100, 180)), New Rectangle(New Point(0, 540), New Size(100, 180)), GraphicsUnit.Pixel)
            mygra.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Draws one 640 by 190 slice four times, 360 pixels apart, at ch_Back0_0_0_W0_Py - 720, - 360,
    ''' + 0 and + 360. With Py = 100 the bands start at -620, -260, 100 and 460, leaving a 170-pixel
    ''' gap between bands.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_0_Wu0_0_0(ByVal CanvasWork As Bitmap, ByVal Img1 As Image)

        Dim mygra1 As Graphics = Graphics.FromImage(CanvasWork)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py - 720), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py - 360), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py + 360), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.Dispose()

    End Sub


    ''' <summary>
    ''' Same anchor and spacing as the Wu drawer, but every band is 120 pixels lower. With Py = 100
    ''' the bands start at -500, -140, 220 and 580, so each Wd band begins 120 pixels below the
    ''' matching Wu band.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_0_Wd0_0_0(ByVal CanvasWork As Bitmap, ByVal Img1 As Image)

        Dim mygra1 As Graphics = Graphics.FromImage(CanvasWork)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py - 720 + 120), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py - 360 + 120), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py + 120), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_0_W0_Px, ch_Back0_0_0_W0_Py + 360 + 120), New Size(640, 190)), New Rectangle(New Point(0, 0), New Size(640, 190)), GraphicsUnit.Pixel)
        mygra1.Dispose()

    End Sub


    ''' <summary>
    ''' Nothing is drawn on frame 0, for stages outside 0 to 5, or while m_Back_Object_Level is
    ''' negative. Within each stage the base drawing comes first and the strips after it, so later
    ''' strips paint over the base. Reordering these calls changes which layer is visible.
    ''' </summary>
    Public Sub DisplayBack1_1(ByVal CanvasWork As Bitmap)

        If m_Back_No >= 0 And m_Back_No <= 5 And m_GameTime >= 1 Then
            If m_Back_Object_Level >= 0 Then
                If m_Back_No = 0 Then
                    ' Stages 0, 1 and 5 share the PicBack0_0_0 base; stages 2, 3 and 4 swap in
                    ' their own base image through the same Ptn_DrawBack0_0_0 routine.
                    Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
                End If
                If m_Back_No = 1 Then
                    Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
                End If
                If m_Back_No = 2 Then
                    Ptn_DrawBack0_0_0(CanvasWork, PicBack1_0_0.Image)

                    Ptn_DrawBack1_0_0_Bou00(CanvasWork, PicBack1_0_0_Bou00.Image)
                    Ptn_DrawBack1_0_0_Bou01(CanvasWork, PicBack1_0_0_Bou01.Image)
                    Ptn_DrawBack1_0_0_Bou02(CanvasWork, PicBack1_0_0_Bou02.Image)
                End If
                If m_Back_No = 3 Then
                    Ptn_DrawBack0_0_0(CanvasWork, PicBack2_0_0.Image)

                    Ptn_DrawBack2_0_0_Bou01(CanvasWork, PicBack2_0_0_Bou01.Image)
                    Ptn_DrawBack2_0_0_Bou02(CanvasWork, PicBack2_0_0_Bou02.Image)
                End If
                If m_Back_No = 4 Then
                    Ptn_DrawBack0_0_0(CanvasWork, PicBack3_0_0.Image)
                    ' Stages 4 and 5 draw only the lower Wd band in this pass; the Wu band comes
                    ' from DisplayBack1_2.
                    Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork, PicBack0_0_0_Wd0_0_0.Image)
                End If
                If m_Back_No = 5 Then
                    Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
                    Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork, PicBack0_0_0_Wd0_0_0.Image)
                    Ptn_DrawBack2_0_0_Bou01(CanvasWork, PicBack2_0_0_Bou01.Image)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Kept apart from DisplayBack1_1 so the caller can draw other content between the Wd band and
    ''' the Wu band. Unlike DisplayBack1_1, it has no m_GameTime or m_Back_Object_Level check.
    ''' </summary>
    Public Sub DisplayBack1_2(ByVal CanvasWork As Bitmap)

        If m_Back_No = 4 Or m_Back_No = 5 Then
            Ptn_DrawBack0_0_0_Wu0_0_0(CanvasWork, PicBack0_0_0_Wu0_0_0.Image)

        End If

    End Sub

    ''' <summary>
    ''' Ship position and the per-frame velocity that MoveJiki1_1 adds to it from frame 291 on
    ''' stages 1 and up.
    ''' </summary>
    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    ''' <summary>
    ''' Four countdowns that MoveJiki1_1 lowers by one each call and holds at 0.
    ''' </summary>
    Public ch_Jiki1_1_Sx1_1 As Integer
    Public ch_Jiki1_1_Sx1_2 As Integer
    Public ch_Jiki1_1_Sy1_1 As Integer
    Public ch_Jiki1_1_Sy1_2 As Integer
    ''' <summary>
    ''' Acnt is the cycle position and Acn the value it raises and lowers while m_Jiki_Tenmetu is 1.
    ''' </summary>
    Public ch_Jiki1_1_Acnt As Integer
    Public ch_Jiki1_1_Acn As Integer
    ''' <summary>
    ''' Counts 1 to 20 to drive the rise and fall of ch_Jiki1_1_BkfCnt1_1.
    ''' </summary>
    Public ch_Jiki1_1_BkfCt1_1 As Integer
    ''' <summary>
    ''' A positive BonBon starts a 101-call sequence timed by BonBon_Cnt.
    ''' </summary>
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    ''' <summary>
    ''' MoveJiki1_1 runs the entry script only while this is 1 or 2; it becomes 2 when the last
    ''' m_Jiki_Suu is spent.
    ''' </summary>
    Public ch_Jiki1_1_Active As Integer

    Public Sub InitJiki1_1()

        ' When m_Back_No is non-negative, MoveJiki1_1 overwrites both coordinates on frames 1 to
        ' 180.
        ch_Jiki1_1_Px = Er5550
        ch_Jiki1_1_Py = Er6550
        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0
        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0
        ch_Jiki1_1_Acnt = 0
        ch_Jiki1_1_Acn = 0
        ch_Jiki1_1_BkfCt1_1 = 0
        ' Starting at 0 keeps the BkfCt1_1 oscillation between 0 and 10.
        ch_Jiki1_1_BkfCnt1_1 = 0
        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0
        ' Set to 1 so the entry script in MoveJiki1_1 runs.
        ch_Jiki1_1_Active = 1

    End Sub

    ''' <summary>
    ''' Meant to run once per frame. The step order is entry script, Dy overrides, velocity add,
    ''' option placement, countdowns, position clamps, then the three counter cycles. The clamps
    ''' follow the moves, so a position set out of range is corrected within the same call.
    ''' </summary>
    Public Sub MoveJiki1_1()
        If m_Back_No >= 0 Then
            If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_Active = 2 Then

                If m_GameTime >= 1 And m_GameTime <= 180 Then
                    ' CInt rounds halves to even, so when FieldWidth - 50 is odd the centre lands on the
                    ' even neighbour: FieldWidth = 271 and WG = 100 give 110.5 + 100, stored as 210.
                    ch_Jiki1_1_Px = CInt((FieldWidth - 50) / 2 + WG)
                    ' Re-set every frame, so the lift at frame 181 always starts from FieldHeight
                    ' - 540.
                    ch_Jiki1_1_Py = FieldHeight - 540
                End If

                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    ch_Jiki1_1_Px = CInt((FieldWidth - 50) / 2 + WG)
                    ' The step grows by 5 each frame (0, 5, ... 95), so frames 181 to 200 lift the
                    ' ship 950 pixels in total from FieldHeight - 540.
                    ch_Jiki1_1_Py -= 5 * (m_GameTime - 181)
                End If

                If m_GameTime >= 201 And m_GameTime <= 220 Then
                    ch_Jiki1_1_Px = CInt((FieldWidth - 50) / 2 + WG)
                    ' Frames 201 to 220 hold the ship 340 pixels below the FieldHeight - 60 floor used
                    ' from frame 291, so the entry at 221 starts from off the bottom.
                    ch_Jiki1_1_Py = FieldHeight + 280
                End If

                ' Seventy frames at Dy = -6 raise the ship 420 pixels, from FieldHeight + 280 to FieldHeight -
                ' 140. Stage 0 sets no Dy here, so it keeps whatever value Dy already had.
                If m_GameTime >= 221 And m_GameTime <= 290 Then
                    ch_Jiki1_1_Dx = 0
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                        ch_Jiki1_1_Dy = -6
                    End If
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        ch_Jiki1_1_Dy = -6
                    End If
                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy
                End If

                ' Set after this frame's move, so Dy is 0 when the general velocity add begins at
                ' frame 291.
                If m_GameTime = 290 Then
                    ch_Jiki1_1_Dy = 0
                End If
            End If
            ' Dy is forced to -10 on every frame of the window. Over 300 frames that lifts the
            ' ship 3000 pixels, and the 260-pixel ceiling applies only up to frame 3900, so
            ' nothing stops the climb.
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Then
                If m_GameTime >= 4701 And m_GameTime <= 5000 Then
                    ch_Jiki1_1_Dy = -10
                End If
            End If
            If m_Back_No = 3 Then
                If m_GameTime >= 4401 And m_GameTime <= 4700 Then
                    ch_Jiki1_1_Dy = -10
                End If
            End If
            ' Stage 0 never reaches this velocity add, so its position only changes through the
            ' entry script and the clamps.
            If m_Back_No >= 1 Then
                If m_GameTime >= 291 Then
                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy
                End If
            End If
            ' Frames 201 to 220 are skipped, so the options keep their last positions while the
            ' ship sits below the field. Px + 25 is the ship's centre. With Px = 200, the two
            ' inner options sit at 165 and 285, 50 pixels below Py.
            If (m_GameTime >= 1 And m_GameTime <= 200) Or (m_GameTime >= 221 And m_GameTime <= 5200) Then
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 25 - 60
                    ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 50
                    ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 25 + 60
                    ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 50
                End If
                ' The third and fourth options sit 120 pixels either side and 70 pixels down, so
                ' the option arrays must hold index 3.
                If m_Jiki_No = 3 Then
                    ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 25 - 60
                    ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 50

                    ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 25 + 60
                    ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 50
                    ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 25 - 120
                    ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 70
                    ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 25 + 120
                    ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 70
                End If

            End If

            ' A countdown set to n reaches 0 after n calls and then stays at 0, because the
            ' decrement is followed by the floor.
            ch_Jiki1_1_Sx1_1 -= 1
            If ch_Jiki1_1_Sx1_1 <= 0 Then
                ch_Jiki1_1_Sx1_1 = 0
            End If
            ch_Jiki1_1_Sy1_1 -= 1
            If ch_Jiki1_1_Sy1_1 <= 0 Then
                ch_Jiki1_1_Sy1_1 = 0
            End If
            ch_Jiki1_1_Sx1_2 -= 1
            If ch_Jiki1_1_Sx1_2 <= 0 Then
                ch_Jiki1_1_Sx1_2 = 0
            End If
            ch_Jiki1_1_Sy1_2 -= 1
            If ch_Jiki1_1_Sy1_2 <= 0 Then
                ch_Jiki1_1_Sy1_2 = 0
            End If

            ' No clamping happens before frame 221, so the entry positions are used as scripted.
            If m_GameTime >= 221 Then


                ' The 50 subtracted matches the intro centring, keeping Px between WG and WG +
                ' FieldWidth - 50.
                If ch_Jiki1_1_Px <= WG Then
                    ch_Jiki1_1_Px = WG
                End If
                If ch_Jiki1_1_Px >= WG + FieldWidth - 50 Then
                    ch_Jiki1_1_Px = WG + FieldWidth - 50
                End If


                ' Top limit of 260 holds only until frame 3900, which leaves room for the exit
                ' climb.
                If m_GameTime >= 221 And m_GameTime <= 3900 Then
                    If ch_Jiki1_1_Py <= 260 Then
                        ch_Jiki1_1_Py = 260
                    End If
                End If
                ' Only reached for frames 221 to 290 because of the outer test; it bounds the
                ' entry while the tighter FieldHeight - 60 floor is not yet active.
                If m_GameTime >= 0 And m_GameTime <= 290 Then
                    If ch_Jiki1_1_Py >= FieldHeight + 320 Then
                        ch_Jiki1_1_Py = FieldHeight + 320
                    End If
                End If
                If m_GameTime >= 291 Then
                    ' From frame 291 the bottom limit tightens to FieldHeight - 60.
                    If ch_Jiki1_1_Py >= FieldHeight - 60 Then
                        ch_Jiki1_1_Py = FieldHeight - 60
                    End If
                End If
            End If


            ' Stage 0 cycles only on frames 151 to 200; other stages cycle from frame 71 onwards.
            ' Over 20 calls Ct goes 1 to 20 and BkfCnt1_1 rises by 10, then falls by 10. Ct is
            ' reset to 0 at 20, so BkfCnt1_1 returns to its starting value every 20 calls.
            If (m_Back_No = 0 And m_GameTime >= 151 And m_GameTime <= 200) Or (m_Back_No >= 1 And m_GameTime >= 71) Then
                If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_BkfCt1_1 += 1
                End If
                If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                    ch_Jiki1_1_BkfCnt1_1 += 1
                End If
                If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_BkfCnt1_1 -= 1
                End If
                If ch_Jiki1_1_BkfCt1_1 >= 20 Then
                    ch_Jiki1_1_BkfCt1_1 = 0
                End If
            End If


            ' After the first call, which only moves Acnt from 0 to 1, Acnt runs 1 to 18. Acn
            ' rises 9 times for Acnt 1 to 9 and falls 9 times for Acnt 10 to 18. Acnt then resets
            ' to 0 and is incremented back to 1, so the cycle lasts 18 calls with no net drift.
            If m_Jiki_Tenmetu = 1 Then
                If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
                    ch_Jiki1_1_Acn += 1
                End If
                If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
                    ch_Jiki1_1_Acn -= 1
                End If
                If ch_Jiki1_1_Acnt >= 18 Then
                    ch_Jiki1_1_Acnt = 0
                End If
                ch_Jiki1_1_Acnt += 1

            Else
                ' Only Acn is zeroed; Acnt keeps its place, so the next blink resumes mid-cycle
                ' from a value of 0.
                ch_Jiki1_1_Acn = 0

            End If

            ' The sequence pauses whenever m_Muteki_Mode is not 0 and resumes when it returns to
            ' 0. Counting from 0, the 21st call takes one from m_Jiki_Suu, exactly once per
            ' sequence. If that leaves 0, everything resets at once and Active becomes 2.
            ' Otherwise the count runs on to 101, where BonBon and the count clear.
            If m_Muteki_Mode = 0 Then
                If ch_Jiki1_1_BonBon > 0 Then
                    If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 101 Then
                        ch_Jiki1_1_BonBon_Cnt += 1
                    End If
                    If ch_Jiki1_1_BonBon_Cnt = 21 Then
                        m_Jiki_Suu -= 1
                        If m_Jiki_Suu = 0 Then
                            ch_Jiki1_1_BonBon_Cnt = 0
                            ch_Jiki1_1_BonBon = 0
                            ch_Jiki1_1_Active = 2
                            ch_GameOver_Scnt = 0
                        End If
                    End If
                    If ch_Jiki1_1_BonBon_Cnt >= 101 Then
                        ch_Jiki1_1_BonBon_Cnt = 0
                        ch_Jiki1_1_BonBon = 0
                    End If
                End If
            End If
        End If
    End Sub


End Class
