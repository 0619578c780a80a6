' Spawns bursts of child objects around a parent object on four background stages, with the layout
' chosen by the stage number m_Back_No and the parent index Kazu0. SetTeki1_1_CLR_V10_Val0_0_0
' advances a counter for each parent on every call. Through SetPtn2Teki1_1_CLR_V10_Val0_0_0 it
' fires ten slots at once whenever that counter lands on a multiple of 5.
' PutTeki1_1_CLR_V10_Val0_0_0 fills one (parent, slot) entry of the shared
' ch_Teki1_1_CLR_V10_Val0_0_0_* arrays from the parent's Px, Py and Rt1_* values, placing slots
' 0–99 on one side and slots 100 up to MAX mirrored on the other, then marks the entry active.
Imports System.Math
Imports System.Media.SoundPlayer
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' 座標*********************************************************************
    'ＩＮＴ型の座標

    Public Sub PutTeki1_1_CLR_V10_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Only free entries are set up. An entry whose active flag is not 0 keeps its current
        ' position and state, so a repeated spawn for the same slot does nothing.
        If (ch_Teki1_1_CLR_V10_Val0_0_0_active(Kazu0, Kazu1) = 0) Then

            '背景１一番最初の地形用人工衛星（연기）  
            If (m_Back_No = 1) Then

                ' The stage 1 layout covers parents 38 through 41. SetTeki1_1_CLR_V10_Val0_0_0
                ' checks the same range, so the two must change together.
                If (Kazu0 >= 38 And Kazu0 <= 41) Then


                    If (Kazu1 >= 0 And Kazu1 <= 99) Then

                        ' Left-side slots: the constants sum to -126, so x is Px - 126 minus the
                        ' weighted Rt1_2..Rt1_5 terms. With every Rt1_* at 0 and Px = 400, x =
                        ' 274.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 55 - 70 _
                            - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                            - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) _
                             - 31.0R + 20.0R + 10.0R

                        ' The constants sum to +159, so y = Py + 159 + 4 * Rt1_5. The right-side
                        ' branch repeats this line unchanged, so both sides share one height.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(Kazu0) + 140
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ' Mirror of the left formula: the Rt1_* terms flip sign and the constants
                        ' sum to +156. With every Rt1_* at 0 the sides sit at Px - 126 and Px +
                        ' 156, symmetric about Px + 15 rather than Px.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 55 + 70 _
                            + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                            + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) _
                            + 140.0R - 29.0R + 20.0R + 10.0R

                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 + 110 - 40 + 4 * ch_Teki1_1_Rt1_5(Kazu0) + 140
                    End If

                    ' Every slot of this stage gets dx and dy of 14, whatever its side.
                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then
                        ' A fixed 90 degrees in radians, the same on both sides.
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2.0R
                    End If

                End If
            End If



            '背景２０番目で出てくる人工衛星（ウイングＡ）
            If (m_Back_No = 2) Then

                ' Stage 2 uses parents 39 through 43 and puts each side on a 240-unit arc whose
                ' angle follows Rt1_10.
                If (Kazu0 >= 39 And Kazu0 <= 43) Then

                    If (Kazu1 >= 0 And Kazu1 <= 99) Then

                        ' Rt1_4 appears twice (4.1 and 3.4), so its total weight is 7.5, and the
                        ' constants net to -35. The arc angle is 90 + Rt1_10 degrees, so Rt1_10 =
                        ' 30 gives 120 degrees, a cosine of -0.5 and a pull of 120 units left.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) - 4.1 * ch_Teki1_1_Rt1_4(Kazu0) - 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 25.0R + 25.0R _
                            + 240.0R * Math.Cos((90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0R)

                        ' The constants net to -12. With Rt1_10 = 0, sin(90°) = 1 gives y = Py +
                        ' 228; with Rt1_10 = 30 both sides get 240 * 0.866, about 208.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45 + 85 _
                            + 240.0R * Math.Sin((90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0R)
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ' Mirrored with 90 - Rt1_10 degrees and constants netting to +65: Rt1_10 =
                        ' 30 gives 60 degrees and pushes x 120 units right.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 35 + 50 _
                            + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 4.1 * ch_Teki1_1_Rt1_4(Kazu0) + 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 25.0R + 25.0R _
                            + 240.0R * Math.Cos((90 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0R)

                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45 + 85 _
                            + 240.0R * Math.Sin((90 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0R)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' dr repeats, in radians, the angle that placed the slot on its arc: left
                    ' slots get 90 + Rt1_10 degrees and right slots 90 - Rt1_10.
                    If (Kazu1 >= 0 And Kazu1 <= 99) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0R
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = (90 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0R
                    End If
                End If
            End If

            '背景３次のステージ（飛行機）
            If (m_Back_No = 3) Then

                ' Stage 3 has two layouts: parents 20 through 23 at a fixed height offset, and
                ' parent 56 on a 200-unit arc.
                If (Kazu0 >= 20 And Kazu0 <= 23) Then

                    If (Kazu1 >= 0 And Kazu1 <= 99) Then

                        ' The constants net to -20, so left x = Px - 20 - Rt1_2. The right branch
                        ' gives Px + 50 + Rt1_2, so the gap between sides is 70 + 2 * Rt1_2.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 20 - 35 - (ch_Teki1_1_Rt1_2(Kazu0)) + 15 + 11 + 9

                        ' The constants net to +192, so y = Py + 192 + 3 * (Rt1_3 + Rt1_4), the
                        ' same on both sides.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 70 - 30 + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 160
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 20 + 35 + (ch_Teki1_1_Rt1_2(Kazu0)) + 15 + 11 + 9

                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 + 53 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 70 - 30 + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 160
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2.0R
                    End If
                End If

                ' Parent 56 is matched here separately; SetTeki1_1_CLR_V10_Val0_0_0 admits it with
                ' an Or beside the stage 3 range.
                If (Kazu0 = 56) Then
                    If (Kazu1 >= 0 And Kazu1 <= 99) Then

                        ' The angle is 90 + 2 * Rt1_2 degrees, and the constants net to -30. With
                        ' Rt1_2 = 15 the angle is 120 degrees and the 200 radius adds -100 to x.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0) +
                            32.0R + 13.0R _
                            + 200.0R * Math.Cos((90 + 2 * ch_Teki1_1_Rt1_2(Kazu0)) * Math.PI / 180.0R)

                        ' The constants net to +51. With Rt1_2 = 15, sin(120°) ≈ 0.866 adds about
                        ' 173 to y.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                             ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 + 173 _
                            + 200.0R * Math.Sin((90 + 2 * ch_Teki1_1_Rt1_2(Kazu0)) * Math.PI / 180.0R)
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ' The right side uses 90 - 2 * Rt1_2, so Rt1_2 = 15 adds +100 to x; the
                        ' constants net to +60.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.2 * ch_Teki1_1_Rt1_4(Kazu0) +
                            32.0R + 13.0R + 200.0R * Math.Cos((90 - 2 * ch_Teki1_1_Rt1_2(Kazu0)) * Math.PI / 180.0R)

                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                           ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 + 173 _
                            + 200.0R * Math.Sin((90 - 2 * ch_Teki1_1_Rt1_2(Kazu0)) * Math.PI / 180.0R)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' As on stage 2, dr repeats each side's arc angle in radians.
                    If (Kazu1 >= 0 And Kazu1 <= 99) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = _
                            (90 + 2 * ch_Teki1_1_Rt1_2(Kazu0)) * Math.PI / 180.0R
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = _
                            (90 - 2 * ch_Teki1_1_Rt1_2(Kazu0)) * Math.PI / 180.0R
                    End If
                End If
            End If

            '背景４次のステージ（鉄骨）2種類（飛行機）
            If (m_Back_No = 4) Then

                ' Stage 4 parents 24 through 28 swing on a 100-unit arc driven by Rt1_3. The angle
                ' signs are reversed compared with the other arc layouts.
                If (Kazu0 >= 24 And Kazu0 <= 28) Then

                    If (Kazu1 >= 0 And Kazu1 <= 99) Then

                        ' The left side uses 90 - 2 * Rt1_3. With Rt1_3 = 15 the angle is 60
                        ' degrees and the arc adds +50 to x, while the linear -9 * Rt1_3 term
                        ' subtracts 135; the constants net to -10.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 9 * ch_Teki1_1_Rt1_3(Kazu0) + 15.0R + 10.0R _
                            + 100.0R * Math.Cos((90 - 2 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180.0R)

                        ' The constants net to +36. Both sides get the same sine, so y matches on
                        ' left and right.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 + 137 _
                            + 100.0R * Math.Sin((90 - 2 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180.0R)
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ' The right side uses 90 + 2 * Rt1_3, which adds -50 to x at Rt1_3 = 15;
                        ' the constants net to +40.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 9 * ch_Teki1_1_Rt1_3(Kazu0) + 15.0R + 10.0R _
                            + 100.0R * Math.Cos((90 + 2 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180.0R)

                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 + 137 _
                            + 100.0R * Math.Sin((90 + 2 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180.0R)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' dr follows each side's own arc angle: left gets 90 - 2 * Rt1_3 degrees and
                    ' right gets 90 + 2 * Rt1_3.
                    If (Kazu1 >= 0 And Kazu1 <= 99) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 2 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180.0R
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 2 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180.0R
                    End If
                End If


                ' Parent 36 on stage 4 has no arc. Its x is linear in Rt1_2..Rt1_5 and its dr
                ' stays fixed.
                If (Kazu0 = 36) Then

                    If (Kazu1 >= 0 And Kazu1 <= 99) Then

                        ' The constants net to -35 on the left and +65 on the right, so the two
                        ' sides are 100 apart plus twice the weighted Rt1_* sum.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) _
                            - 3.4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) - 3 * ch_Teki1_1_Rt1_5(Kazu0) + 50.0R

                        ' The constants net to +135, giving y = Py + 135 with no Rt1_* term.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 + 74 + 200
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = _
                            ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) _
                            + 3.4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 3 * ch_Teki1_1_Rt1_5(Kazu0) + 50.0R

                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = _
                            ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 + 74 + 200
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then

                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' Both branches store 90 degrees, so the side makes no difference to dr here.
                    If (Kazu1 >= 0 And Kazu1 <= 99) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2.0R
                    End If

                    If (Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX) Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2.0R
                    End If

                End If


            End If

            '通常初期化
            ch_Teki1_1_CLR_V10_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ' This reset, together with drt just above it, runs for every entry that was inactive
            ' on entry, whether or not a stage branch above matched. stf starts at 1, and the
            ' counters and bonbon values start at 0.
            ch_Teki1_1_CLR_V10_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set last and marks the entry as taken, so later calls with the
            ' same indices skip it while it stays at 1.
            ch_Teki1_1_CLR_V10_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Fires wave i for parent Kazu0 only when the parent's counter equals 5 * i, activating ten
    ''' slots spaced 20 apart.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_CLR_V10_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If (ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 5 * i) Then

            ' Slots i through 80 + i land on the 0–99 side and 100 + i through 180 + i on the
            ' mirrored side. For example, i = 7 gives slots 7, 27, … 187.
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 80 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 100 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 120 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 140 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 160 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 180 + i)

        End If

    End Sub

    ''' <summary>
    ''' Each call advances parent Kazu0's wave counter and spawns any wave that is due on the
    ''' current stage.
    ''' </summary>
    Public Sub SetTeki1_1_CLR_V10_Val0_0_0(ByVal Kazu0 As Integer)

        ' The counter rises before the check, so a counter starting at 0 reaches 5 on the fifth
        ' call and fires wave i = 1.
        ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) += 1

        '背景１一番最初の地形用人工衛星（연기）  
        If (m_Back_No = 1) Then

            If (Kazu0 >= 38 And Kazu0 <= 41) Then

                ' At most one i matches on a call, since 5 * i differs for each i. Counter values
                ' 5, 10, … 95 select waves 1 through 19.
                For i As Integer = 0 To 19

                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)

                Next

                ' The reset comes after the loop, so the call that brings the counter to 95 still
                ' fires wave 19. The next call raises it to 1, giving a cycle of 95 calls.
                If (ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        '背景２０番目で出てくる人工衛星（ウイングＡ）
        If (m_Back_No = 2) Then

            ' This range of 39–43 must match the stage 2 range in PutTeki1_1_CLR_V10_Val0_0_0.
            If (Kazu0 >= 39 And Kazu0 <= 43) Then

                For i As Integer = 0 To 19

                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)

                Next

                If (ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If


        '背景３次のステージ（飛行機）
        If (m_Back_No = 3) Then

            ' And binds tighter than Or in Visual Basic, so this reads (20 ≤ Kazu0 ≤ 23) Or Kazu0
            ' = 56. That matches the two stage 3 layouts in PutTeki1_1_CLR_V10_Val0_0_0.
            If (Kazu0 >= 20 And Kazu0 <= 23 Or Kazu0 = 56) Then

                For i As Integer = 0 To 19

                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)

                Next

                If (ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If


        '背景４次のステージ（鉄骨）2種類（飛行機）
        If (m_Back_No = 4) Then

            ' Same precedence as on stage 3: parents 24 through 28, or parent 36.
            If (Kazu0 >= 24 And Kazu0 <= 28 Or Kazu0 = 36) Then

                For i As Integer = 0 To 19

                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)

                Next

                If (ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub


End Class
