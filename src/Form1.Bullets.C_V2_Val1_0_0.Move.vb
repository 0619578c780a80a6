' Moves every active cell of the 65 by 40 grid of ch_Teki1_1_C_V2_Val1_0_0 arrays by one step and
' is meant to run once per frame. For each active cell, the stage number m_Back_No and the row
' index i decide whether the heading dr is steered on a repeating schedule driven by the per-cell
' counter drt. Rows outside every listed group keep their heading and fly straight. The position
' then advances along the heading. A cell that leaves the padded field is parked and deactivated,
' and a cell inside a box offset from ch_Jiki1_1_Px and ch_Jiki1_1_Py sets ch_Jiki1_1_BonBon to 1.
' This method only ever sets active to 0, so cells must be activated and given speeds elsewhere.
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Media

Partial Public Class Form1
    Inherits Form

    'PLAY
    '背景
    '自機
    '掩体１
    '掩体１－１移動
    Public Sub MoveTeki1_1_C_V2_Val1_0_0()
        Dim i As Integer
        Dim j As Integer
        ' i runs over the first dimension (0 to 64) and j over the second (0 to 39), so every
        ' per-cell array read here must be at least 65 by 40 or the loop throws
        ' IndexOutOfRangeException.
        For i = 0 To 64
            For j = 0 To 39
                '0:掩体スタート状態、1:掩体作成状態、2:掩体確保状態
                '掩体
                If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                    '方向表示回転
                    If m_Back_No = 1 Then
                        ' And binds tighter than Or in VB, so this is a union of ranges: i in 22
                        ' to 27, 42 to 47, or exactly 56. The row groups within each stage never
                        ' overlap, so a cell's drt advances at most once per call.
                        If i >= 22 And i <= 27 Or i >= 42 And i <= 44 Or i >= 45 And i <= 47 Or i = 56 Then
                            ' drt is bumped before the phase checks, so a counter left at 0
                            ' becomes 1 on this frame and its first phase runs at once.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                ' The first phase (drt 1 to 4) pins the heading to Math.PI / 2 *
                                ' 90 / 90 = π/2, that is 90 degrees in radians, whatever it was
                                ' before, so every cycle restarts from the same heading.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                ' Math.PI / 2 * 0.8 / 90 is 0.8 degrees in radians, about 0.01396.
                                ' The heading gains that much each frame from drt 5 on.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                ' This band adds the same step as the one above, so turning runs
                                ' without a break from drt 5 to 400. That is 396 frames at 0.8
                                ' degrees, or 316.8 degrees, ending at 90 + 316.8 = 406.8, the
                                ' same direction as 46.8.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                ' At 401 only the counter resets. dr keeps its last value for this
                                ' frame's move, and the next frame's drt of 1 snaps it back to 90
                                ' degrees, so one cycle lasts 401 frames.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                ' This half uses the same schedule as rows j 0 to 19 with the
                                ' opposite sign. For equal dx the two halves trace mirror images
                                ' in x, because cos(90 + a) = -cos(90 - a) while the sines match.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                ' Here the turn is subtracted, so after 396 frames the heading is
                                ' 90 - 316.8 = -226.8 degrees, the same direction as 133.2.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' For rows 32 to 41 on stage 1, the heading starts 20 degrees either side
                        ' of 90 instead of at 90, where cos is 0 and the step would be purely
                        ' along y.
                        If i >= 32 And i <= 34 Or i >= 35 And i <= 37 Or i >= 38 And i <= 41 Then
                            ' Only rows in a listed group advance drt, so the counter of any other
                            ' row stays where it was.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                ' Math.PI / 2 * 110 / 90 is 110 degrees, about 1.92 radians.
                                ' cos(110°) ≈ -0.342 and sin ≈ 0.940, so with dx = 3 the first
                                ' steps move x by about -1.03 while y moves by 0.940 * dy.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 110 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                ' 70 degrees mirrors the 110 of the other half. cos(70°) ≈ +0.342
                                ' with the same sine, so the two halves start moving in opposite x
                                ' directions at equal y speed, then turn in opposite senses.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 70 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Stage 2 groups hold the start heading only for drt 1 to 3, so turning starts
                    ' one frame earlier: drt 4 to 400 is 397 frames, or 317.6 degrees per cycle.
                    If m_Back_No = 2 Then
                        If i >= 11 And i <= 13 Then
                            ' Only rows 11 to 13 take this schedule. Here the j 0 to 19 half
                            ' subtracts and the j 20 to 39 half adds.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        '第3面
                        If i >= 30 And i <= 33 Or i >= 34 And i <= 38 Then
                            ' For rows 30 to 38 the signs are swapped compared with rows 11 to 13,
                            ' so the j 0 to 19 half turns toward larger angles.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        If i >= 39 And i <= 53 Or i = 56 Then
                            ' Rows 39 to 53 and row 56 use the same sign pairing as rows 11 to 13,
                            ' so their two halves curve the same way those rows do.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Stage 3 steers rows 44 to 46 and 53 with one sign pairing and row 56 with
                    ' the opposite one. Every other row keeps its heading and moves in a straight
                    ' line.
                    If m_Back_No = 3 Then
                        If i >= 44 And i <= 46 Or i = 53 Then
                            ' With the three-frame hold, a full turn here is drt 4 to 400, 397
                            ' steps of 0.8 degrees, and the cycle is still 401 frames long.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        If i = 56 Then
                            ' Row 56 on stage 3 subtracts in its j 0 to 19 half, mirroring rows 44
                            ' to 46 and 53, which add there.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' On stage 4, rows 24 to 36 use the three-frame hold. Rows 37 and 56 hold for
                    ' five frames and turn from drt 6 to 400, which is 395 frames or 316 degrees.
                    If m_Back_No = 4 Then
                        If i >= 24 And i <= 28 Or i >= 29 And i <= 36 Then
                            ' Rows 24 to 28 and 29 to 36 together cover 24 to 36 with one
                            ' schedule.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        If i = 37 Then
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                ' During the five-frame hold the heading stays at π/2, where
                                ' Math.Cos returns about 6e-17, so x is effectively unchanged for
                                ' those frames.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 5 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 6 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 5 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 6 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Row 56 on stage 4 pairs its signs opposite to row 37, so its j 0 to 19
                        ' half turns toward larger angles.
                        If i = 56 Then
                            ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) += 1
                            '上に移動
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 5 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 6 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) += Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                            '下に移動
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 5 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI / 2 * 90 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 6 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) -= Math.PI / 2 * 0.8 / 90
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If

                    ' dx and dy scale the cosine and the sine separately, so they set the speed of
                    ' each axis rather than one overall speed. For example, with dr = π/2, dx = 4
                    ' and dy = 2, x gains about 0 and y gains 2 this frame.
                    ch_Teki1_1_C_V2_Val1_0_0_x(i, j) += ch_Teki1_1_C_V2_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val1_0_0_dr(i, j))
                    ' For cells whose row has no group on the current stage, or when m_Back_No is
                    ' not 1 to 4, dr is never touched, so these two lines give a straight line at
                    ' constant speed.
                    ch_Teki1_1_C_V2_Val1_0_0_y(i, j) += ch_Teki1_1_C_V2_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val1_0_0_dr(i, j))
                    '掩体の動きの範囲外に来た場合
                    If ch_Teki1_1_C_V2_Val1_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V2_Val1_0_0_x(i, j) >= FieldWidth + WG + 130 Or ch_Teki1_1_C_V2_Val1_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V2_Val1_0_0_y(i, j) >= FieldHeight + 60 Then
                        ' Parking sets x to FieldWidth + 2550, past the right bound FieldWidth + WG + 130 as
                        ' long as WG stays under 2420, and clears active so the object is skipped
                        ' from the next frame on. Parking leaves dr and drt as they are, so a
                        ' reused object keeps its old heading and turning counter unless they are
                        ' set elsewhere.
                        ch_Teki1_1_C_V2_Val1_0_0_x(i, j) = FieldWidth + 2550
                        ' / is floating division, so an odd FieldHeight gives a half-pixel y. With FieldHeight =
                        ' 480, y is parked at 235.
                        ch_Teki1_1_C_V2_Val1_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ' Zeroing both speeds means that a parked cell later set active again
                        ' without new speeds does not move.
                        ch_Teki1_1_C_V2_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V2_Val1_0_0_dy(i, j) = 0
                        ' The rest of this iteration still runs after parking, so the check below
                        ' sees the parked coordinates on this same frame.
                        ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 0
                    End If
                    '自機ボーナスボーン
                    If ch_Teki1_1_C_V2_Val1_0_0_x(i, j) > 0 Then
                        ' The x > 0 test above skips cells at or left of 0. This condition passes
                        ' when ch_Jiki1_1_Active is 1, or whenever ch_Jiki1_1_BonBon is still 0,
                        ' whatever the active flag holds.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The x window is 31 units wide, from Px + 20 to Px + 50 inclusive.
                            ' With Px = 100, a cell at x = 120 or 150 qualifies and one at 151
                            ' does not.
                            If ch_Teki1_1_C_V2_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                ' The y window spans 41 units, from Py + 30 to Py + 70 inclusive,
                                ' and both windows must hold at once.
                                If ch_Teki1_1_C_V2_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' Setting 1 when the flag is already 1 changes nothing, and
                                    ' this method never sets it back to 0, so several qualifying
                                    ' cells in one frame give the same result as one.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If '掩体１
            Next
        Next
    End Sub
End Class
