' Steers, moves, retires and hit-tests a 65 by 40 grid of enemy bullets once per call. Each active
' bullet has a frame counter in drt that is advanced and mapped to a heading in dr. Which turning
' profile applies depends on the current m_Back_No value and on the bullet's row p. Each bullet's
' x and y are then advanced along that heading, scaled separately by dx and dy. Bullets that leave
' an enlarged field box are parked and deactivated. The rest are tested against the player's hit
' box, which sets ch_Jiki1_1_BonBon.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits Form

#Region "Teki1_1_BW_V2_Val0_0_0関連"
    '==========================================================================

#Region "Teki1_1_BW_V2_Val0_0_0関連_移動制御"
    '==========================================================================
    Public Sub MoveTeki1_1_BW_V2_Val0_0_0()
        ' Each slot is handled fully before the next: steer, move, bounds check, hit test. Nothing
        ' is carried between slots, so the visiting order does not change any bullet's path.
        ' Results persist only through the shared ch_Teki1_1_BW_V2_Val0_0_0_* arrays and the
        ' player flag.
        Dim p As Integer
        Dim n As Integer
        ' The loops cover rows 0 to 64 and columns 0 to 39, so every per-bullet array must allow
        ' at least those indexes. No steering block below names a row above 56. Rows 57 to 64
        ' therefore keep whatever dr they already have and travel in a straight line.
        For p = 0 To 64
            For n = 0 To 39
                ' Only slots flagged 1 are touched. Any other value leaves the slot's timer,
                ' heading and position frozen and skips its hit test.
                If ch_Teki1_1_BW_V2_Val0_0_0_active(p, n) = 1 Then
                    ' The four m_Back_No blocks are separate Ifs, and only one can match a given
                    ' value. Any other m_Back_No value applies no steering at all, so every bullet
                    ' flies straight on its current dr. Within each block, the row groups were
                    ' checked one by one and never overlap. Each bullet's drt therefore rises by
                    ' exactly one per call when its row is listed, and not at all otherwise.
                    If m_Back_No = 1 Then
                        ' VB's And/Or evaluate both sides without short-circuiting, which is
                        ' harmless because they are plain comparisons. The adjacent ranges join
                        ' up, so this group is rows 14 to 21, 28, and 31 to 47. In this group,
                        ' columns 0 to 19 start at 250 degrees and turn down, while columns 20 to
                        ' 39 start at 290 degrees and turn up.
                        If (p >= 14 And p <= 21) _
                        Or (p = 28) Or (p = 31) _
                        Or (p >= 32 And p <= 34) _
                        Or (p >= 35 And p <= 37) _
                        Or (p >= 38 And p <= 41) _
                        Or (p >= 42 And p <= 44) _
                        Or (p >= 45 And p <= 47) Then
                            ' drt counts frames of one turning cycle. The increment comes before
                            ' the range tests, so a counter reset to 0 on the previous call reads
                            ' 1 here and restarts the cycle at its start angle.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            ' Columns are split into two halves of 20 that get separate start
                            ' angles and turn directions. The phase boundaries are the same in
                            ' both halves.
                            If n >= 0 And n <= 19 Then
                                ' For frames 1 to 3 the heading is forced to the start angle,
                                ' converted from degrees to radians. Whatever dr held before,
                                ' including the end of the last cycle, is discarded.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                ' Worked example: frames 4 to 23 are 20 frames, and 20 × 8 = 160
                                ' degrees of turning. The heading goes from 250 to 242 on frame 4
                                ' and reaches 90 degrees on frame 23.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                ' The slow phase covers frames 24 to 300, which is 277 frames. At
                                ' 0.9 degrees each that adds 249.3 degrees more. The heading ends
                                ' at 90 − 249.3 = −159.3 degrees, the same direction as 200.7
                                ' degrees.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                ' On frame 301 no range above matches, so the bullet keeps its
                                ' last heading for that move. The counter then drops to 0, which
                                ' makes the full cycle 301 frames long before the start angle is
                                ' forced again.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            ' The right half mirrors the left. cos(290°) = +0.342 and cos(250°) =
                            ' −0.342, while both sines are −0.940. Opposite turning then keeps the
                            ' x motion mirrored and the y motion equal. Example: 290 + 160 = 450,
                            ' which is 90 degrees on frame 23, then +249.3 gives 699.3, the same
                            ' direction as 339.3 degrees.
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' Here both column halves use the 290-degree start and turn the same way.
                        ' All 40 bullets in a row follow one path shape, differing only by their
                        ' own position, dx and dy.
                        If (p >= 22 And p <= 24) _
                        Or (p = 30) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' This group is the counterpart of the one above. Both halves start at 250
                        ' degrees and turn the same way, so the whole row follows one path.
                        If (p >= 25 And p <= 27) _
                        Or (p = 29) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' Row 56 turns a little harder in the fast phase. 20 frames × 8.4 = 168
                        ' degrees, so the left half reaches 250 − 168 = 82 degrees and the right
                        ' half 290 + 168 = 458, which is 98 degrees. The two halves stay mirrored
                        ' about 90 degrees.
                        If (p = 56) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.4# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.4# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                    End If
                    ' Block for m_Back_No = 2. The first group joins into rows 0 to 13, 30 to 53
                    ' and 56, using the standard mirrored 8-degree and 0.9-degree profile. Rows 20
                    ' to 29, 54 and 55 are in no group here and fly straight.
                    If m_Back_No = 2 Then
                        If (p >= 0 And p <= 10) _
                        Or (p >= 11 And p <= 13) _
                        Or (p >= 30 And p <= 38) _
                        Or (p >= 39 And p <= 43) _
                        Or (p >= 44 And p <= 53) _
                        Or (p = 56) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The even rows 14, 16 and 18 use a shorter, sharper fast phase. Frames 4
                        ' to 13 are 10 frames × 16 = 160 degrees, ending at 90 degrees on frame
                        ' 13. Frames 14 to 300 are then 287 × 0.9 = 258.3 degrees, ending at 90 −
                        ' 258.3 = −168.3 degrees, which is 191.7. Both halves start at 250 and
                        ' turn the same way.
                        If (p = 14) Or (p = 16) Or (p = 18) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The odd rows 15, 17 and 19 are the mirror of the even rows above. Both
                        ' halves start at 290 degrees and add 16 and then 0.9 degrees per frame,
                        ' reaching 450 (that is, 90) on frame 13.
                        If (p = 15) Or (p = 17) Or (p = 19) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                    End If
                    ' Block for m_Back_No = 3. Rows 10 to 19 get the standard profile with
                    ' mirrored column halves.
                    If m_Back_No = 3 Then
                        If (p >= 10 And p <= 19) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The even rows 24 to 32 and row 54 get the 16-degree profile, turning
                        ' down from 250 degrees in both halves. They pair with the odd rows in the
                        ' next group, which turn the opposite way.
                        If (p = 24) _
                         Or (p = 26) _
                         Or (p = 28) _
                         Or (p = 30) _
                         Or (p = 32) _
                         Or (p = 54) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The odd rows 25 to 33 and row 55 mirror the previous group. Both halves
                        ' start at 290 and turn up with the 16-degree fast phase.
                        If (p = 25) _
                         Or (p = 27) _
                         Or (p = 29) _
                         Or (p = 31) _
                         Or (p = 33) _
                         Or (p = 55) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 13 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 16.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 14 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' Rows 20 to 23, 44 to 46, 53 and 56 use the standard mirrored 8-degree
                        ' profile. Rows 0 to 9, 34 to 43, 47 to 52 and 57 to 64 are in no group
                        ' for this m_Back_No and keep a straight course.
                        If (p >= 20 And p <= 23) _
                        Or (p >= 44 And p <= 46) _
                        Or (p = 53) _
                        Or (p = 56) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                    End If
                    ' Block for m_Back_No = 4. Rows 0 to 7, 24 to 37 and 56 get the standard
                    ' mirrored profile. The rows from 8 to 23 are split into alternating pairs of
                    ' groups, where even rows turn down from 250 and odd rows turn up from 290, in
                    ' both halves.
                    If m_Back_No = 4 Then
                        If (p >= 0 And p <= 3) _
                        Or (p >= 4 And p <= 7) _
                        Or (p >= 24 And p <= 28) _
                        Or (p >= 29 And p <= 37) _
                        Or (p = 56) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The even rows 8 to 14 use 250 degrees in both column halves with the
                        ' 8-degree fast phase. They pair with rows 9 to 15 below.
                        If (p = 8) _
                         Or (p = 10) _
                         Or (p = 12) _
                         Or (p = 14) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The odd rows 9 to 15 are the mirror of the previous group. Both halves
                        ' start at 290 and add 8 and then 0.9 degrees per frame.
                        If (p = 9) _
                         Or (p = 11) _
                         Or (p = 13) _
                         Or (p = 15) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The even rows 16 to 22 repeat the downward-turning 250-degree profile of
                        ' rows 8 to 14.
                        If (p = 16) _
                         Or (p = 18) _
                         Or (p = 20) _
                         Or (p = 22) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' The odd rows 17 to 23 repeat the upward-turning 290-degree profile of
                        ' rows 9 to 15.
                        If (p = 17) _
                         Or (p = 19) _
                         Or (p = 21) _
                         Or (p = 23) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 0.9# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' Rows 38 and 40 use a faster slow phase. 277 frames × 1.3 = 360.1
                        ' degrees, so after reaching 90 degrees on frame 23 the bullet makes
                        ' almost exactly one full loop. It ends at 90 − 360.1 = −270.1, which is
                        ' 89.9 degrees, just before the reset.
                        If (p = 38) _
                         Or (p = 40) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 1.3# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 250.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) -= 1.3# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                        ' Rows 39 and 41 mirror rows 38 and 40. They run from 290 through 450
                        ' (that is, 90) and then add 360.1, ending at 810.1 degrees, which is
                        ' 90.1.
                        If (p = 39) _
                         Or (p = 41) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) += 1
                            If n >= 0 And n <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 1.3# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                            If n >= 20 And n <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) = 290.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 8.0# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n) += 1.3# * PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(p, n) = 0
                            End If
                        End If
                    End If
                    ' Movement uses the heading just set, so a bullet on frame 1 already moves
                    ' along its start angle this call. dx scales only the cosine and dy only the
                    ' sine. Example: dx = dy = 4 at 250 degrees gives x += 4 × −0.342 ≈ −1.37 and
                    ' y += 4 × −0.940 ≈ −3.76. Unequal dx and dy stretch the path, and zero in
                    ' both stops the bullet.
                    ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) += ch_Teki1_1_BW_V2_Val0_0_0_dx(p, n) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n))
                    ch_Teki1_1_BW_V2_Val0_0_0_y(p, n) += ch_Teki1_1_BW_V2_Val0_0_0_dy(p, n) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_0_dr(p, n))
                    ' The removal box extends 330 units past each side horizontally, with both
                    ' sides shifted by WG, and 60 units above and below vertically. Its edges
                    ' count as outside: a bullet at y = −60 exactly is removed, while one at −59.9
                    ' is kept.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) <= -330 + WG _
                    Or ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) >= (FieldWidth + WG + 330) _
                    Or ch_Teki1_1_BW_V2_Val0_0_0_y(p, n) <= -60 _
                    Or ch_Teki1_1_BW_V2_Val0_0_0_y(p, n) >= (FieldHeight + 60) Then
                        ' A removed bullet is parked at a fixed point to the right of the field,
                        ' with zero speed, so its stored position no longer follows its path.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) = (FieldWidth + 2550)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(p, n) = (FieldHeight - 10) / 2
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(p, n) = 0
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(p, n) = 0
                        ' Clearing the flag makes the outer test skip this slot from the next call
                        ' on. drt and dr keep their last values; nothing here resets them.
                        ch_Teki1_1_BW_V2_Val0_0_0_active(p, n) = 0
                    End If
                    ' Only bullets with a positive x are hit-tested. The test uses the position
                    ' after this frame's move.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) > 0 Then
                        ' The test runs while the ship flag is 1 or while BonBon is still 0. Once
                        ' BonBon is 1 and the ship flag is not 1, bullets no longer hit.
                        If ch_Jiki1_1_Active = 1 _
                        Or ch_Jiki1_1_BonBon = 0 Then
                            '当たり判定(自機(ch_Jiki1_1))●
                            If ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) >= ch_Jiki1_1_Px + 20 _
                            And ch_Teki1_1_BW_V2_Val0_0_0_x(p, n) <= ch_Jiki1_1_Px + 50 Then
                                ' The hit box is offset from the ship's origin. For Px = 100 and
                                ' Py = 200, x must be 120 to 150 and y 230 to 270, edges included.
                                ' A bullet at (135, 250) hits, and one at (151, 250) misses.
                                If ch_Teki1_1_BW_V2_Val0_0_0_y(p, n) >= ch_Jiki1_1_Py + 30 _
                                And ch_Teki1_1_BW_V2_Val0_0_0_y(p, n) <= ch_Jiki1_1_Py + 70 Then
                                    ' This method only ever sets the flag to 1 and never clears
                                    ' it. Several bullets hitting in one pass leave the same
                                    ' result as one.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub
    '==========================================================================
#End Region
    '==========================================================================

#End Region

End Class
'------------------------------------------------------------------
' [END]
'------------------------------------------------------------------
