Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Advances every active bullet of this kind by one step. It steers those whose stage and group
    ''' match a block below, culls bullets past the screen margin, and tests each against the
    ''' player's hit box. drt is the per-bullet frame counter of the steering cycle and dr is the
    ''' heading in radians.
    ''' </summary>
    Sub MoveTeki1_1_CLR_V14_Val0_0_0()
        ' i is the group index. It is the first subscript of every per-bullet array, and it is
        ' what the stage tests below compare against, such as 42 to 47 or 56.
        Dim i As Integer
        ' j is the slot index within group i. The steering blocks choose a band of twenty slots
        ' from j alone, so a given slot number steers the same way in every group a block admits.
        Dim j As Integer
        ' Groups run 0 to 64 inclusive, which is 65 groups. Every per-bullet array read here needs
        ' a first upper bound of at least 64.
        For i = 0 To 64 '(グループ数分繰り返し)
            ' Slots run to ch_Teki1_1_CLR_V14_Val0_0_0_MAX inclusive. The steering bands split
            ' them into runs that start at 0, 20, 40 and so on up to 260.
            For j = 0 To ch_Teki1_1_CLR_V14_Val0_0_0_MAX '(データ数分繰り返し)
                'アクティブかどうか
                If ch_Teki1_1_CLR_V14_Val0_0_0_active(i, j) = 1 Then
                    '--------------------------------------------------------------
                    '移動の後半 移動パターン
                    '--------------------------------------------------------------
                    If (m_Back_No = 1) And (i >= 42 And i <= 47 Or i = 56) Or (m_Back_No = 2) And i = 56 Then
                        '後半移動開始かどうか
                        ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) += 1
                        ' Reaching here means the stage test just above held. And binds tighter
                        ' than Or, so it reads as stage 1 with group 42 to 47 or 56, or stage 2
                        ' with group 56. drt was just raised, so a counter at 0 reads 1 on the
                        ' first steered frame. Every band of twenty slots runs the same 301-frame
                        ' cycle. Frames 1 to 3 pin dr to the band's start angle, frames 4 to 13
                        ' turn it 3 degrees a frame, and frames 14 to 300 turn it 1.3 degrees a
                        ' frame. Frame 301 puts drt back to 0.
                        If j >= 0 And j <= 19 Then
                            ' dr is set on three frames, not one, so the start angle holds for
                            ' three steps. Any heading the bullet carried in from before the cycle
                            ' is discarded here.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' Pi / 180 converts degrees to the radians Cos and Sin expect. At
                                ' 90 degrees Cos is 0 and Sin is 1, so during frames 1 to 3 only y
                                ' changes.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 90
                            End If
                            ' The four ranges are checked after the increment and never overlap,
                            ' so at most one of them acts on dr in any frame.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ' Ten frames at 3 degrees take band 0 to 19 from 90 to 120 degrees
                                ' by frame 13.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            ' At 1.3 degrees a frame a full circle takes about 277 frames. With dx
                            ' = dy = 4 the step is 4 units and the turn is about 0.0227 radians,
                            ' so the bullet traces a loop of radius about 176 units during this
                            ' phase.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ' 287 frames at 1.3 degrees add 373.1 degrees. Band 0 to 19 goes
                                ' from 120 to 493.1 degrees by frame 300, more than a full turn.
                                ' Cos and Sin accept any angle, so dr is never wrapped.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            ' Only the counter is reset, so on frame 301 the bullet still moves
                            ' along the frame-300 heading. On the next frame drt becomes 1 and dr
                            ' snaps back to the start angle, which turns the bullet sharply every
                            ' 301 frames.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ' Over one cycle this block turns 30 + 373.1 = 403.1 degrees,
                                ' which is 43.1 on the circle. Every band therefore jumps by 43.1
                                ' degrees when it snaps back to its start angle. drt rises by one
                                ' a frame and the earlier tests stop at 300, so this test is only
                                ' ever met at exactly 301.
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Each later band starts 8 degrees further up: 98, 106, 114, 122, 130 and
                        ' 138 degrees for the bands beginning at 20 through 120. All of them turn
                        ' the same way as band 0 to 19.
                        If j >= 20 And j <= 39 Then
                            ' For band 20 to 39 the start angle is 98 degrees, where Cos is about
                            ' -0.139 and Sin about 0.990. During frames 1 to 3 the bullet drifts
                            ' slightly toward lower x while y grows at almost the full dy.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' (Pi / 180) * 90 + (Pi / 180) * 8 is 98 degrees, about 1.7104
                                ' radians. With dy = 4 the three-frame hold moves the bullet about
                                ' 11.9 units in y before any turning starts.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 8
                            End If
                            ' Frames 4 to 13 add 30 degrees in all, taking this band from 98 to
                            ' 128 degrees by frame 13. With dx = dy = 4 this tighter phase follows
                            ' an arc of radius about 76 units.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            ' Frames 14 to 300 add the same 373.1 degrees as band 0 to 19. This
                            ' band ends the cycle at 501.1 degrees, the same direction as 141.1
                            ' degrees.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            ' This test comes after the turning steps and after the increment at
                            ' the top of the block, so frame 300 still gets its 1.3 degree turn
                            ' before the counter is cleared.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 40 to 59 starts at 106 degrees, reaches 136 by frame 13, and
                        ' reaches 509.1 by frame 300, which is 149.1 on the circle.
                        If j >= 40 And j <= 59 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' 106 degrees is about 1.8500 radians, and Cos(106°) is about
                                ' -0.276. The sideways drift in x during the hold is about twice
                                ' that of band 20 to 39.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 16
                            End If
                            ' Both ends of the range are included, so frames 4 to 13 are 13 - 4 +
                            ' 1 = 10 frames, which gives the 30 degrees of this phase.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' A slot that is also inside a later band runs both blocks in the order
                        ' written, so the later start angle wins on frames 1 to 3 and both turns
                        ' are added on later frames.
                        If j >= 60 And j <= 79 Then
                            ' Band 60 to 79 starts at 114 degrees, where Cos is about -0.407 and
                            ' Sin about 0.914. It reaches 144 by frame 13 and 517.1, or 157.1 on
                            ' the circle, by frame 300.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 24
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' The same overlap rule as band 60 applies.
                        If j >= 80 And j <= 99 Then
                            ' Band 80 to 99 starts at 122 degrees, reaches 152 by frame 13, and
                            ' reaches 525.1 by frame 300, which is 165.1 on the circle.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' With dx = dy = 4, 122 degrees gives a step of about (-2.12,
                                ' +3.39) on each of frames 1 to 3.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 32
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' The same overlap rule as band 60 applies.
                        If j >= 100 And j <= 119 Then
                            ' Band 100 to 119 starts at 130 degrees, reaches 160 by frame 13, and
                            ' reaches 533.1, or 173.1 on the circle, by frame 300.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 40
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 120 And j <= 139 Then
                            ' Band 120 to 139 has the widest start among the upward-turning bands,
                            ' 138 degrees. There Cos is about -0.743 and Sin about 0.669, so x
                            ' changes faster than y. It reaches 168 by frame 13 and 541.1, or
                            ' 181.1 on the circle, by frame 300.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 48
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 140 to 159 starts at 90 degrees again but turns the other way,
                        ' falling 3 degrees a frame and then 1.3, mirroring band 0 to 19.
                        If j >= 140 And j <= 159 Then
                            ' This band shares the 90 degree start with band 0 to 19, so for three
                            ' frames the two take the same path and then split. Cos turns negative
                            ' above 90 degrees and positive below, so band 0 to 19 curves toward
                            ' lower x and this band toward higher x.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90)
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ' For this band dr reaches 90 - 30 = 60 degrees by frame 13 and 60
                                ' - 373.1 = -313.1 degrees by frame 300.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            ' -313.1 degrees points the same way as 46.9 degrees, because Cos and
                            ' Sin repeat every 360 degrees.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' From 160 on, start angles drop 8 degrees per band (82, 74, 66, 58, 50
                        ' and 42) and keep turning downward, mirroring bands 20 to 139. The same
                        ' overlap rule as band 60 applies.
                        If j >= 160 And j <= 179 Then
                            ' Band 160 to 179 mirrors band 20 to 39 about 90 degrees. It starts at
                            ' 82, reaches 52 by frame 13, and reaches -321.1 by frame 300, which
                            ' is 38.9 on the circle.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' 82 degrees gives Cos of about +0.139 against -0.139 at 98
                                ' degrees. The x drift matches band 20's in size and is opposite
                                ' in sign, while the y step is the same.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 8
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' The same overlap rule as band 60 applies.
                        If j >= 180 And j <= 199 Then
                            ' Band 180 to 199 mirrors band 40 to 59. It starts at 74, reaches 44
                            ' by frame 13, and reaches -329.1 by frame 300, which is 30.9 on the
                            ' circle.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 16
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 200 to 219 mirrors band 60 to 79. It starts at 66, reaches 36 by
                        ' frame 13, and reaches -337.1 by frame 300, which is 22.9 on the circle.
                        If j >= 200 And j <= 219 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' 66 degrees is about 1.1519 radians, with Cos about 0.407 and Sin
                                ' about 0.914.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 24
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 220 to 239 mirrors band 80 to 99. It starts at 58, reaches 28 by
                        ' frame 13, and reaches -345.1 by frame 300, which is 14.9 on the circle.
                        If j >= 220 And j <= 239 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 32
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 240 to 259 mirrors band 100 to 119. It starts at 50, reaches 20 by
                        ' frame 13, and reaches -353.1 by frame 300, which is 6.9 on the circle.
                        If j >= 240 And j <= 259 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 40
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' The last band runs to the loop's own upper bound, so every slot from 260
                        ' up is steered here.
                        If j >= 260 And j <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
                            ' Slots 260 and up start at 42 degrees, reach 12 by frame 13, and
                            ' reach -361.1 by frame 300, which is -1.1 on the circle. This mirrors
                            ' band 120 to 139.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' 42 degrees is about 0.7330 radians, with Cos about 0.743 and Sin
                                ' about 0.669, the mirror of the 138 degrees used for band 120 to
                                ' 139.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 48
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1.3
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ' On the frame after this reset a bullet here goes from -1.1 on
                                ' the circle back to 42 degrees, the same 43.1 degree jump as
                                ' every other band of this block.
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If 'm_Backno"1
                    ' Stage 4, groups 29 to 34. The three steering blocks have disjoint
                    ' conditions: stages 1 and 2 in the first, and on stage 4 groups 29 to 34 or
                    ' group 56. So drt rises at most once per frame. A group matched by two blocks
                    ' would step through the cycle twice per frame.
                    If m_Back_No = 4 And (i >= 29 And i <= 34) Then
                        '後半移動開始かどうか
                        ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) += 1
                        ' In this block both turning phases use 1 degree a frame, so frames 4 to
                        ' 300 change dr by 297 degrees at an even rate. Band 0 to 19 goes from 70
                        ' to -227 degrees.
                        If j >= 0 And j <= 19 Then
                            ' Band 0 to 19 is the centre of this fan at 70 degrees, where Cos is
                            ' about 0.342 and Sin about 0.940. The bullet starts toward higher x
                            ' and higher y.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 70
                            End If
                            ' Frames 4 to 13 and 14 to 300 both subtract 1 degree, so the split
                            ' gives no change of rate in this block. dr is 60 degrees after frame
                            ' 13.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ' At 1 degree a frame a full turn takes 360 frames, more than the
                                ' 297 turning frames, so these bullets never finish a loop within
                                ' one cycle. With dx = dy = 4 the arc radius is about 229 units.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ' The turn per cycle here is 297 degrees. A band 0 to 19 bullet
                                ' ends at -227, which is 133 on the circle, and snaps back to 70,
                                ' a jump of 63 degrees toward lower angles.
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 20 And j <= 39 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ' Start angles in this block alternate around 70 degrees: 62, 78,
                                ' 54, 86, 46 and 94 for the bands from 20 to 120. Neighbouring
                                ' bands therefore fan out to both sides, and all of them turn
                                ' downward.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 62
                            End If
                            ' Band 20 to 39 goes from 62 to 52 degrees by frame 13 and to -235 by
                            ' frame 300.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 40 to 59 starts 8 degrees above the centre band, at 78. It reaches
                        ' 68 by frame 13 and -219 by frame 300.
                        If j >= 40 And j <= 59 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 78
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 60 to 79 starts 16 degrees below the centre, at 54. It reaches 44
                        ' by frame 13 and -243 by frame 300.
                        If j >= 60 And j <= 79 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 54
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 80 to 99 goes 86, then 76, then -211. At 86 degrees Cos is only
                        ' about 0.070, so x barely moves during the hold.
                        If j >= 80 And j <= 99 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 86
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 100 to 119 goes 46, then 36, then -251. Its start is the widest
                        ' offset below the centre, 24 degrees.
                        If j >= 100 And j <= 119 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 46
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 120 to 139 goes 94, then 84, then -203. Among slots 0 to 139 it is
                        ' the only start above 90 degrees, so it is the only one of those bands
                        ' whose x falls during frames 1 to 3.
                        If j >= 120 And j <= 139 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 94
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' From 140 on, the centre moves to 110 degrees with the same alternation
                        ' (102, 118, 94, 126, 86 and 134), and dr turns upward by 1 degree a
                        ' frame.
                        If j >= 140 And j <= 159 Then
                            ' Band 140 to 159 centres the upper fan at 110 degrees. Adding 1
                            ' degree a frame takes it to 120 by frame 13 and 407 by frame 300,
                            ' which is 47 on the circle.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 110
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ' Here the turn is added rather than subtracted. This half of the
                                ' fan curves the opposite way from slots 0 to 139 at the same
                                ' rate.
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 160 to 179 goes 102, then 112, then 399 by frame 300, which is 39
                        ' on the circle.
                        If j >= 160 And j <= 179 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 102
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 180 to 199 goes 118, then 128, then 415, which is 55 on the circle.
                        If j >= 180 And j <= 199 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 118
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 200 to 219 goes 94, then 104, then 391, which is 31 on the circle.
                        ' Band 120 to 139 also starts at 94 but turns downward, so the two leave
                        ' on the same heading and then part.
                        If j >= 200 And j <= 219 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 94
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 220 to 239 goes 126, then 136, then 423, which is 63 on the circle.
                        If j >= 220 And j <= 239 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 126
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 240 to 259 goes 86, then 96, then 383, which is 23 on the circle.
                        ' It shares its 86 degree start with band 80 to 99, which turns the other
                        ' way.
                        If j >= 240 And j <= 259 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 86
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Slots 260 and up start at 134, the widest start in the upper fan. They
                        ' reach 144 by frame 13 and 431 by frame 300, which is 71 on the circle.
                        If j >= 260 And j <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = (Pi / 180) * 134
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ' Every band of this block turns 297 degrees per cycle, so each
                                ' snap back is 63 degrees. This band goes from 71 on the circle
                                ' back to 134.
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If '4
                    ' Stage 4, group 56. Start angles alternate around 90 degrees (82, 98, 74,
                    ' 106, 66 and 114), and the same set repeats from 140. dr turns 1 degree a
                    ' frame, downward below slot 140 and upward from 140.
                    If (m_Back_No = 4) And i = 56 Then
                        '後半移動開始かどうか
                        ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) += 1
                        ' Band 0 to 19 starts at 90 degrees, along increasing y only, and falls 1
                        ' degree a frame. It reaches 80 by frame 13 and -207 by frame 300, which
                        ' is 153 on the circle.
                        If j >= 0 And j <= 19 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90)
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 20 to 39 goes 82, then 72 by frame 13, then -215 by frame 300.
                        If j >= 20 And j <= 39 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 8
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 40 to 59 goes 98, then 88, then -199. It starts above 90 but turns
                        ' downward, so dr reads 98 - (frame - 3) and crosses 90 degrees at frame
                        ' 11.
                        If j >= 40 And j <= 59 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 8
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 60 to 79 goes 74, then 64, then -223.
                        If j >= 60 And j <= 79 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 16
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 80 to 99 goes 106, then 96, then -191. It crosses 90 degrees at
                        ' frame 19, since 106 - 16 = 90.
                        If j >= 80 And j <= 99 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 16
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 100 to 119 goes 66, then 56, then -231.
                        If j >= 100 And j <= 119 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 24
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 120 to 139 goes 114, then 104, then -183. It crosses 90 degrees at
                        ' frame 27, since 114 - 24 = 90.
                        If j >= 120 And j <= 139 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 24
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) -= (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' From slot 140 the same start angles repeat, but dr grows. Band 140 to
                        ' 159 goes 90, then 100 by frame 13, then 387 by frame 300, which is 27 on
                        ' the circle.
                        If j >= 140 And j <= 159 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90)
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 160 to 179 goes 82, then 92, then 379. It starts below 90 and turns
                        ' upward, so it crosses 90 degrees at frame 11, mirroring band 40 to 59.
                        If j >= 160 And j <= 179 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 8
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 180 to 199 goes 98, then 108, then 395, which is 35 on the circle.
                        If j >= 180 And j <= 199 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 8
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If 'ほぼ自機外し
                        ' Band 200 to 219 goes 74, then 84, then 371. It crosses 90 degrees at
                        ' frame 19.
                        If j >= 200 And j <= 219 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 16
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 220 to 239 goes 106, then 116, then 403, which is 43 on the circle.
                        If j >= 220 And j <= 239 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 16
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Band 240 to 259 goes 66, then 76, then 363. It crosses 90 degrees at
                        ' frame 27.
                        If j >= 240 And j <= 259 Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) - (Pi / 180) * 24
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Slots 260 and up go 114, then 124, then 411 by frame 300, which is 51 on
                        ' the circle.
                        If j >= 260 And j <= ch_Teki1_1_CLR_V14_Val0_0_0_MAX Then
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 3 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) = ((Pi / 180) * 90) + (Pi / 180) * 24
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 13 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) <= 300 Then
                                ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j) += (Pi / 180) * 1
                            End If
                            If ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) >= 301 Then
                                ' As in the other stage 4 block, the turn per cycle is 297
                                ' degrees, so each band's heading jumps by 63 degrees when the
                                ' next cycle starts.
                                ch_Teki1_1_CLR_V14_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If '4
                    'XY座標
                    ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) += ch_Teki1_1_CLR_V14_Val0_0_0_dx(i, j) * Cos(ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j))
                    ' x uses dx with Cos and y uses dy with Sin, so unequal dx and dy stretch the
                    ' curve. With dx = dy = 4 and dr = 120 degrees, x changes by -2 and y by about
                    ' +3.46. Groups and stages that no block above matches keep their last dr and
                    ' travel in a straight line.
                    ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) += ch_Teki1_1_CLR_V14_Val0_0_0_dy(i, j) * Sin(ch_Teki1_1_CLR_V14_Val0_0_0_dr(i, j))
                    '画面外に出たら消す
                    If ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) <= -60 + WG Or ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) >= FieldWidth + WG + 60 Or ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) >= FieldHeight + 60 Then
                        ' The cull test above allows a 60-unit margin: x from WG - 60 to FieldWidth + WG
                        ' + 60 and y from -60 to FieldHeight + 60, ends excluded. The slot is then parked
                        ' far to the right, at FieldWidth + 2550, with y at (FieldHeight - 10) / 2.
                        ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) = FieldWidth + 2550
                        ' (FieldHeight - 10) / 2 is a floating division, so FieldHeight = 480
                        ' parks y at 235. The same expression gives the starting y that
                        ' InitTeki1_1_YW_V2_Val0_0_0 writes for the YW slots.
                        ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ' Zeroing dx and dy keeps the parked slot from moving. drt and dr are left
                        ' as they are here.
                        ch_Teki1_1_CLR_V14_Val0_0_0_dx(i, j) = 0
                        ' dx and dy stay 0 until something sets them again. A slot made active
                        ' again with no new speed would sit still at its parked spot, because the
                        ' position update multiplies by these two values.
                        ch_Teki1_1_CLR_V14_Val0_0_0_dy(i, j) = 0
                        ' The outer test only handles active = 1, so this slot is skipped from the
                        ' next frame on. The collision test below is still reached in this pass,
                        ' and it sees the parked position.
                        ch_Teki1_1_CLR_V14_Val0_0_0_active(i, j) = 0
                    End If
                    '自滅時
                    '[自機とのあたり判定]
                    'なぜか Yが-が判定始まる を修正
                    If ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) > 0 Then
                        ' Reached only when x is above 0. Because of the Or, the box is tested
                        ' while the ship is active, and also while BonBon is still 0 even if the
                        ' ship is not active.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' Point-in-box test against the ship's Px and Py. The box is 30 wide
                            ' (Px + 20 to Px + 50) and 40 tall (Py + 30 to Py + 70), with all ends
                            ' included. With Px = 100 and Py = 300, a bullet at (130, 350) hits
                            ' and one at (151, 350) does not.
                            If ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V14_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                ' Both ends are included. With Py = 300, y values of 330 and 370
                                ' both hit, while 329.9 and 370.1 do not. The x test above and
                                ' this y test must both pass in the same frame.
                                If ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V14_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' This only sets the flag. The bullet stays active here, and
                                    ' nothing in this method clears BonBon, so a bullet left in
                                    ' the box sets it again on later frames.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
	
End Class
