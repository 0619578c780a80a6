' Moves and draws enemy bullets held in two parallel sets of 65×40 slot arrays, one per bullet
' family (the "_Val0_0_0" and "_Val1_0_0" suffixes), where the first index is an enemy row and the
' second is a bullet slot. Each frame, the Move methods advance active bullets along a heading
' schedule chosen by m_Back_No and the row. They retire bullets that leave the field and raise
' ch_Jiki1_1_BonBon on a hit box overlap. The Draw method renders the first family rotated to its
' heading. For the second family, Init parks every slot, SetTeki1_1_YW_V2_Val1_0_0 counts frames
' per row and calls a SetPtn pattern, and that pattern calls Put to activate a slot that Move then
' steers.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------*
    Public Sub MoveTeki1_1_YW_V2_Val0_0_0()
        ' Scans every slot each frame. Rows not matched by either steering block below keep
        ' whatever heading dr already holds and fly straight. The two blocks cover disjoint stage
        ' and row sets, so a bullet's drt rises by at most 1 per call.
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                    ' And binds tighter than Or, so m_Back_No = 1 pairs only with rows 35 to 37,
                    ' like the other stage terms.
                    If m_Back_No = 1 And (i >= 35 And i <= 37) Or (m_Back_No = 2 And (i = 56)) Or (m_Back_No = 3 And ((i >= 47 And i <= 52) Or (i = 56))) Or (m_Back_No = 4 And (i >= 29 And i <= 34)) Then
                        ' drt is this bullet's frame counter within the heading schedule. It wraps
                        ' after 300, as handled further down.
                        ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) += 1 '速度の向き切り替え処理
                        If j >= 0 And j <= 19 Then   '上の基準方向　←自機機体の動き方向！
                            ' Slots 0 to 19 spend frames 1 to 3 at heading PI. cos(PI) = -1, so
                            ' they move toward smaller x with no y motion.
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) = Math.PI
                            End If
                            ' Ten frames of -PI/20 turn the heading by -PI/2 in total, so at drt
                            ' 13 dr is exactly PI/2 (pure +y). For example, at drt 4 dr = 0.95·PI,
                            ' and with a speed of 15 the step is about (-14.8, +2.3).
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) -= Math.PI / 20
                            End If
                            ' Frames 14 to 300 add a slow curl: 287 steps of PI/200 add roughly
                            ' another 1.43·PI of turn.
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) -= Math.PI / 200
                            End If
                            ' drt goes back to 0 with dr unchanged for this frame. On the next
                            ' call drt becomes 1 and dr snaps back to PI, so a bullet still alive
                            ' after 300 frames restarts the schedule.
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Slots 20 to 39 mirror the upper half. They start at heading 0 (+x), rise
                        ' by PI/20 for ten frames to PI/2, then curl the other way by PI/200 per
                        ' frame.
                        If j >= 20 And j <= 39 Then   '下の基準方向　←自機機体の動き方向！
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) = 0
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) += Math.PI / 20
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) += Math.PI / 200
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Same timing as the block above, but with angles written in degrees. The
                    ' upper half starts at 200° and loses 11° per frame for ten frames (200 - 110
                    ' = 90°). The lower half starts at -20° and gains 11° per frame (-20 + 110 =
                    ' 90°). Both halves therefore reach PI/2 at drt 13, just as in the first
                    ' block, but from a wider opening spread.
                    If (m_Back_No = 3 And ((i >= 10 And i <= 19))) Or (m_Back_No = 4 And ((i = 35))) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) += 1 '速度の向き切り替え処理
                        If j >= 0 And j <= 19 Then   '上の基準方向　←自機機体の動き方向！
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) = Math.PI * 200 / 180
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) -= Math.PI * 11 / 180
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) -= Math.PI / 200
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 20 And j <= 39 Then   '下の基準方向　←自機機体の動き方向！
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) = -Math.PI * 20 / 180
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) += Math.PI * 11 / 180
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) += Math.PI / 200
                            End If
                            If ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' The x and y speeds scale cos and sin separately, so unequal dx and dy
                    ' stretch the path. A bullet with dx = dy = 0 stays put whatever its heading.
                    ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) += ch_Teki1_1_YW_V2_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j))
                    ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) += ch_Teki1_1_YW_V2_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j))
                    ' The field plus a margin of 330 horizontally (shifted by WG) and 60
                    ' vertically. Leaving it parks the slot at the same standby position
                    ' InitTeki1_1_YW_V2_Val1_0_0 uses and clears active, so a later Put can reuse
                    ' the slot.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) <= -330 + WG Or _
                        ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) >= FieldWidth + WG + 330 Or _
                        ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) <= -60 Or _
                        ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) >= FieldHeight + 60 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) = FieldWidth + 2550 '画面の外で消える
                        ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 0
                    End If

                    ' This still runs in the same iteration after a retirement, using the parked
                    ' coordinates. Bullets at x ≤ 0 are skipped. The hit box is 30 wide (Px+20 to
                    ' Px+50) and 40 tall (Py+30 to Py+70). Example: with the player at (100, 200),
                    ' a bullet at (130, 250) hits.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) > 0 Then
                        ' A hit only raises the flag. The bullet stays active and keeps moving, so
                        ' later frames may set the flag again.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And _
                                ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And _
                                    ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1 '爆発するよ
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub

    '----------------------------------------------------------------------------*
    Public Sub DrawTeki1_1_YW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)
        ' Walks only the rows the current stage steers in Move, and for each active bullet rotates
        ' about its centre by (dr in degrees) - 90. Thus dr = PI/2 (moving +y) draws the sprite
        ' unrotated, and dr = PI turns it 90°. CInt rounds the angle to whole degrees before
        ' rotating.
        Dim myMatrix As System.Drawing.Drawing2D.Matrix = Nothing
        Dim myGraphics As System.Drawing.Graphics
        Dim i, j As Integer
        If m_Back_No = 1 Then
            For i = 35 To 37
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        ' A fresh Graphics per bullet keeps one bullet's rotation from carrying
                        ' into the next draw. Both it and the matrix are disposed once the sprite
                        ' is drawn.
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix

                        ' This range check repeats the loop bounds, so it holds for every row
                        ' visited here.
                        If i >= 35 And i <= 37 Then
                            ' The destination is the same size as the source and centred on (x,
                            ' y), offset by half the width and height (8, 23 for 16×46). The
                            ' sprite is therefore drawn unscaled, and the rotation pivot is its
                            ' centre.
                            myGraphics.DrawImage(PicSt1_Sfs4_6_Val02.Image, _
                                New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 8), _
                                                        CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 23)), _
                                                                                     New Size(16, 46)), _
                                                         New Rectangle(New Point(0, 0), New Size(16, 46)), Drawing.GraphicsUnit.Pixel)
                        End If
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If
        ' Stage 2 draws only row 56, matching the single row Move steers for this stage.
        If m_Back_No = 2 Then
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix

                        '==消える弾==
                        myGraphics.DrawImage(PicSt2_Fbs0_3_Val01.Image, _
                            New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 14), _
                                                    CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 21)), _
                                                                                 New Size(28, 42)), _
                                                     New Rectangle(New Point(0, 0), New Size(28, 42)), Drawing.GraphicsUnit.Pixel)
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If
        ' Stage 3 draws three row groups in turn: 10 to 19, then 47 to 52, then 56. Later groups
        ' paint over earlier ones where they overlap.
        If m_Back_No = 3 Then
            For i = 10 To 19
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix
                        ' Rows 10 to 14 and 15 to 19 share the steering in Move but use different
                        ' sprites and sizes.
                        If i >= 10 And i <= 14 Then
                            myGraphics.DrawImage(PicSzak5_0_Val03.Image, _
                                New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 12), _
                                                        CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 17)), _
                                                                                     New Size(24, 34)), _
                                                         New Rectangle(New Point(0, 0), New Size(24, 34)), Drawing.GraphicsUnit.Pixel)
                        End If

                        If i >= 15 And i <= 19 Then
                            myGraphics.DrawImage(PicSt3_Sfs0_3_Val02.Image, _
                                New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 16), _
                                                        CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 19)), _
                                                                                     New Size(32, 38)), _
                                                         New Rectangle(New Point(0, 0), New Size(32, 38)), Drawing.GraphicsUnit.Pixel)
                        End If
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
            For i = 47 To 52
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix
                        ' Always true inside this loop, as with the other repeated range checks.
                        If i >= 47 And i <= 52 Then
                            myGraphics.DrawImage(PicSt3_Sfs2_0_Op0_2_Val00.Image, _
                                New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 8), _
                                                        CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 22)), _
                                                                                     New Size(16, 44)), _
                                                         New Rectangle(New Point(0, 0), New Size(16, 44)), Drawing.GraphicsUnit.Pixel)
                        End If
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix

                        '==消える弾==
                        myGraphics.DrawImage(PicSt3_Fbs0_4_Val00.Image, _
                            New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 17), _
                                                    CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 22)), _
                                                                                 New Size(34, 44)), _
                                                     New Rectangle(New Point(0, 0), New Size(34, 44)), Drawing.GraphicsUnit.Pixel)
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If
        ' Stage 4 draws rows 29 to 34 with one sprite, then row 35 with a larger 52×60 sprite.
        If m_Back_No = 4 Then
            For i = 29 To 34
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix
                        If i >= 29 And i <= 34 Then
                            myGraphics.DrawImage(PicSt4_Sfs1_2_Val00.Image, _
                                New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 18), _
                                                        CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 25)), _
                                                                                     New Size(36, 50)), _
                                                         New Rectangle(New Point(0, 0), New Size(36, 50)), Drawing.GraphicsUnit.Pixel)
                        End If
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
            For i = 35 To 35
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt( _
                            CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI) _
                            ), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j))))
                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform() = myMatrix
                        If i = 35 Then
                            myGraphics.DrawImage(PicSt4_Sfs2_5_Val01.Image, _
                                New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) - 26), _
                                                        CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) - 30)), _
                                                                                     New Size(52, 60)), _
                                                         New Rectangle(New Point(0, 0), New Size(52, 60)), Drawing.GraphicsUnit.Pixel)
                        End If
                        myGraphics.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    '----------------------------------------------------------------------------*
    Public Sub InitTeki1_1_YW_V2_Val1_0_0()
        ' Parks every slot of the second family off the right edge at mid-height, zeroes speed,
        ' heading and counters, and clears active. It also resets each row's frame counter cnt,
        ' which SetTeki1_1_YW_V2_Val1_0_0 compares against pattern times. It must run before any
        ' Set or Put call, so that counts start from 0 and Put finds the slots free.
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 39
                '================ 1_1_YW_V2 ==============
                ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) = FieldWidth + 2550 '画面の外でスタンバイ
                ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) = (FieldHeight - 10) / 2
                ch_Teki1_1_YW_V2_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt(i, j) = 0

                ch_Teki1_1_YW_V2_Val1_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_YW_V2_Val1_0_0_cnt(i) = 0
        Next
    End Sub

    '----------------------------------------------------------------------------*
    Public Sub PutTeki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Fills a slot only when it is free, so a call for a bullet still in flight does nothing.
        ' Kazu0 and Kazu1 must lie within 0 to 64 and 0 to 39, the ranges Init covers.
        If ch_Teki1_1_YW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Upper slots spawn left of the enemy's Px and lower slots right of it.
                        ' The constants sum to Px - 72 and Px + 102, and the same weighted Rt1_2
                        ' to Rt1_5 sum is subtracted or added, so both sides sit 87 plus that sum
                        ' from Px + 15. Example: with all Rt values at 0 and Px = 400, x is 328
                        ' and 502.
                        ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 _
                                      - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) _
                                           - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                           - 5.6 * ch_Teki1_1_Rt1_4(Kazu0) _
                                           - 3.9 * ch_Teki1_1_Rt1_5(Kazu0) + 13
                        ' The constants sum to Py - 103, which is the same for both halves.
                        ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 _
                                                       - 47 - 58 + 13
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 _
                                      + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) _
                                           + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                           + 5.6 * ch_Teki1_1_Rt1_4(Kazu0) _
                                           + 3.9 * ch_Teki1_1_Rt1_5(Kazu0) + 87
                        ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 _
                                                        - 47 - 58 + 13
                    End If

                    ' Both halves get speed 15 on each axis and heading PI/2. For row 56 in stage
                    ' 2, Move sets drt to 1 on its first call and overwrites dr with PI or 0
                    ' before moving, so this heading never drives a step.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            ' These resets and the activation happen for any stage or row. Outside stage 2 row 56,
            ' x, y, dx, dy and dr keep their previous values, which after Init or a retirement are
            ' the standby position with zero speed.
            ch_Teki1_1_YW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    '----------------------------------------------------------------------------*
    Public Sub SetPtn1Teki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires one slot every 5 counts: slot i fires when the row's counter equals 5·i, for
        ' example slot 3 at count 15.
        If ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_YW_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub
    Public Sub SetPtn4Teki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires slot i and its mirror 20 + i together every 4 counts. For example, count 8 fires
        ' slots 2 and 22.
        If ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_YW_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_YW_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    '----------------------------------------------------------------------------*
    Public Sub SetTeki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer)
        ' The counter is incremented before the pattern check, so it is at least 1 when compared.
        ' The pair for i = 0, which needs count 0, is never matched, while pairs 1 to 19 fire at
        ' counts 4, 8, ... 76. Rows and stages other than stage 2 row 56 keep counting without a
        ' reset.
        ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                Dim i As Integer
                For i = 0 To 19
                    SetPtn4Teki1_1_YW_V2_Val1_0_0(Kazu0, i)
                Next
                ' Pair 19 fires at count 76 on the same call, then the reset makes the next call
                ' count 1. This gives a 76-call cycle of 19 mirrored pairs.
                If ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    '----------------------------------------------------------------------------*
    Public Sub MoveTeki1_1_YW_V2_Val1_0_0()
        ' Same per-frame logic as the first family's first steering block, limited to stage 2 row
        ' 56. Every other active slot flies straight on its stored heading.
        Dim i, j As Integer

        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_YW_V2_Val1_0_0_active(i, j) = 1 Then
                    If m_Back_No = 2 And (i = 56) Then
                        ' As in the first family, drt wraps after 300 and dr then snaps back to
                        ' the starting angle of its half.
                        ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) += 1 '速度の向き切り替え処理
                        If j >= 0 And j <= 19 Then   '上の基準方向　←自機機体の動き方向！
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) = Math.PI
                            End If
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) -= Math.PI / 20
                            End If
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) -= Math.PI / 200
                            End If
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 20 And j <= 39 Then   '下の基準方向　←自機機体の動き方向！
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) = 0
                            End If
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) += Math.PI / 20
                            End If
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j) += Math.PI / 200
                            End If
                            If ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_YW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' With the speed of 15 set by Put, the step at drt 13 (dr = PI/2) is (0, +15).
                    ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) += ch_Teki1_1_YW_V2_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j))
                    ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) += ch_Teki1_1_YW_V2_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_YW_V2_Val1_0_0_dr(i, j))
                    ' Same bounds and retirement as the first family, freeing the slot for the
                    ' next Put in the 76-call cycle.
                    If ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) <= -330 + WG Or _
                        ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) >= FieldWidth + WG + 330 Or _
                        ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) <= -60 Or _
                        ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) >= FieldHeight + 60 Then
                        ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) = FieldWidth + 2550 '画面の外で消える
                        ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_YW_V2_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_YW_V2_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_YW_V2_Val1_0_0_active(i, j) = 0
                    End If

                    ' Same hit box as the first family: 30 by 40 at offset (20, 30) from the
                    ' player's Px, Py. A hit raises only ch_Jiki1_1_BonBon and leaves the bullet
                    ' active.
                    If ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) > 0 Then

                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And _
                                ch_Teki1_1_YW_V2_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And _
                                    ch_Teki1_1_YW_V2_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1 '爆発するよ
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub

    '----------------------------------------------------------------------------*

End Class
