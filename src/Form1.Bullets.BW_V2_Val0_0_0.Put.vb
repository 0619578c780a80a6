' Places one new bullet for an enemy and activates it. Kazu0 selects the enemy and Kazu1 selects
' the bullet, and together they index per-bullet arrays. The bullet's start position is an offset
' from that enemy's ch_Teki1_1_Px/Py anchor. The offset depends on the stage or background number
' in m_Back_No and on which range Kazu0 falls in. Some offsets also use the enemy's
' ch_Teki1_1_Rt1_2 and Rt1_3 values, read once at spawn time. After placing the bullet, the
' routine resets its speed, angle, counters and bomb fields and marks the slot active. Calling it
' again for an active slot does nothing.
Imports System.Security.Cryptography
Imports System.Media
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.CompilerServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the slot (Kazu0, Kazu1) only while its active flag is 0, so a live bullet is never
    ''' overwritten. Bullets 0–19 take a left offset and bullets 20–39 take a right offset. In most
    ''' blocks the two offsets mirror each other about Px + 15. If the current m_Back_No has no
    ''' block for Kazu0, x and y keep their old values, but the slot is still reset and activated.
    ''' The same happens when m_Back_No is not 1–4. For Kazu1 of 40 or more, x, y, dx, dy and dr are
    ''' all left unchanged.
    ''' </summary>
    Sub PutTeki1_1_BW_V2_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)

        '新バレット出現ルーチンはここから　---------------------------

        If ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            '１発配置ごとに非表示にする

            If m_Back_No = 1 Then
                '自機狙い３WAY(３発)

                If Kazu0 >= 14 And Kazu0 <= 18 Then
                    ' First half of the slot range, Kazu1 0–19 (5 * 4 - 1 = 19). For example,
                    ' Kazu0 = 14 and Kazu1 = 0 give x = Px - 10 and y = Py - 10.
                    If Kazu1 >= 0 And Kazu1 <= 5 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                    ' Second half, Kazu1 20–39. This moves 50 pixels right of the first half: x =
                    ' Px + 40, at the same height, which centres the pair on Px + 15.
                    If Kazu1 >= 5 * 4 And Kazu1 <= 5 * 8 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                End If

                '自機狙い複数2WAY(１発)
                If Kazu0 >= 19 And Kazu0 <= 21 Then
                    ' Enemies 19–21 use a narrower pair: Px - 5 and Px + 35, both at Py - 5. This
                    ' block and the one for 22–31 compute the same positions.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 20
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 20
                    End If
                End If

                '自機狙い複数2WAY(５発x２)
                If Kazu0 >= 22 And Kazu0 <= 31 Then
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 20
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 20
                    End If
                End If

                ' Enemies 32–34 place their bullets at Px - 25 and Px + 55, both at Py - 28. This
                ' block does not use the 15 added elsewhere.
                If Kazu0 >= 32 And Kazu0 <= 34 Then
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 0 - 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 0 - 5 - 23
                    End If
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 0 - 25 + 80
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 0 - 5 - 23
                    End If
                End If

                '右車輪と連動
                If (Kazu0 >= 35 And Kazu0 <= 37) Or (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 42 And Kazu0 <= 44) Or (Kazu0 >= 45 And Kazu0 <= 47) Then
                    ' The four Or'ed ranges join into the single range 35–47. Here y = Py - 77 - 3
                    ' * Rt1_3. The Rt1_2 term spreads the halves apart evenly. For example, with
                    ' Rt1_2 = 10 and Rt1_3 = 0, the left bullet sits at Px - 54 and the right at
                    ' Px + 84, both at Py - 77.
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 0 - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 10
                    End If
                    ' Mirror of the block above: x = Px + 75 + 0.9 * Rt1_2. The pair stays centred
                    ' on Px + 15 for any value of Rt1_2.
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 0 - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 10
                    End If
                End If

                ' Enemy 56 launches its bullets high above the anchor, at y = Py - 237. Both Rt1_2
                ' and Rt1_3 push x outward: the left half starts at Px - 135 and the right half at
                ' Px + 165.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 0.9 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 0 - 5 - 14 - 87 - 68 - 63
                    End If
                    ' This half starts at Px + 165, plus 0.5 * Rt1_2 and 0.9 * Rt1_3.
                    If Kazu1 >= 20 And Kazu1 <= 20 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 0.9 * ch_Teki1_1_Rt1_3(Kazu0) + 150
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 0 - 5 - 14 - 87 - 68 - 63
                    End If
                End If

                '===================================================================

            End If

            ' Each m_Back_No block is a separate If on one value, so at most one block sets the
            ' position.
            If m_Back_No = 2 Then

                '２：左手メカ
                '========================================================================

                '001  初弾位相８WAY（４発）

                If Kazu0 >= 0 And Kazu0 <= 10 Then
                    ' Enemies 0–10 place their bullets at Px - 15 and Px + 45, both at Py - 15.
                    If Kazu1 >= 0 And Kazu1 <= 5 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 30
                    End If
                    If Kazu1 >= 5 * 4 And Kazu1 <= 5 * 8 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 30
                    End If
                End If

                '001  ４８－１－１～１－１０
                '縦並び移動

                '右車輪と連動

                If Kazu0 >= 11 And Kazu0 <= 13 Then
                    ' The bound 50 - 30 - 1 is 19, the same split as the other blocks. After
                    ' folding the constants, x = Px - 60 - 1.2 * Rt1_2 - 2 * Rt1_3 and y = Py - 84
                    ' - 4 * Rt1_3.
                    If Kazu1 >= 0 And Kazu1 <= 50 - 30 - 1 Then
                        '０より　(110.0 - 90, 40.0 - 75)　->  (110.0 - 90, 40.0 - 75)
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 35 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0)
                        ' Both halves share this height, so a larger Rt1_3 lifts the whole pair by
                        ' 4 pixels per unit.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 - 97 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    ' The lower bound 50 - 30 is 20. The right x folds to Px + 89 plus the same Rt
                    ' terms, so this pair is centred on Px + 14.5 rather than Px + 15.
                    If Kazu1 >= 50 - 30 And Kazu1 <= 40 - 1 Then
                        '０より　(110.0 + 90, 40.0 - 75)　->  (110.0 + 90, 40.0 - 75)
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 40 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 54
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 - 97 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If

                '出現ルーチン
                '002  ４８－２－１～２－１０（振り子）

                If Kazu0 = 14 Or Kazu0 = 16 Or Kazu0 = 18 Then
                    ' Even enemies 14, 16 and 18 get Px - 15 and Px + 45, both at Py - 15.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
                    End If
                End If

                ' Odd enemies 15, 17 and 19 compute exactly the same positions as the even ones
                ' above. Kazu0 parity does not change placement here.
                If Kazu0 = 15 Or Kazu0 = 17 Or Kazu0 = 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
                    End If
                End If

                '左車輪と連動
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    ' In this block the height depends on Rt1_2, not Rt1_3: y = Py - 96 - 3 *
                    ' Rt1_2. The left x is Px - 37 - 1.1 * Rt1_2 - 0.5 * Rt1_3.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 11 - 26 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 0.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    ' The right x folds to Px + 67 plus the same Rt terms, which mirrors the left
                    ' half about Px + 15.
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 11 + 26 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 0.5 * ch_Teki1_1_Rt1_3(Kazu0) + 52
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                End If

                ' VB And binds tighter than Or, so this condition covers 34–38 together with
                ' 44–53. The pair is placed at Px - 20 and Px + 50, both at Py - 20.
                If Kazu0 >= 34 And Kazu0 <= 38 Or Kazu0 >= 44 And Kazu0 <= 53 Then
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 35
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 35
                    End If
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 35
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 35
                    End If
                End If

                ' Enemies 39–43 place their bullets at y = Py - 127 - 3 * Rt1_3. The left x is Px
                ' - 55 and the right x is Px + 85, each widened by 0.8 * Rt1_2 + 0.6 * Rt1_3.
                If Kazu0 >= 39 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 0.6 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 70
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If


                ' Enemy 56 folds to y = Py - 194 - 4 * Rt1_3. The left x is Px - 125 - 0.6 *
                ' Rt1_2.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 5 * 4 - 1 Then
                        '０より　-20 -> -20  ->  -100
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53
                    End If
                    ' The right x is Px + 155 + 0.6 * Rt1_2. Rt1_3 does not affect x in this
                    ' block.
                    If Kazu1 >= 5 * 4 And Kazu1 <= 5 * 8 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 140
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53
                    End If
                End If

            End If

            ' Enemies 34–43 and 47–52 have no block under m_Back_No 3.
            If m_Back_No = 3 Then

                '========================================================================

                '001  初弾位相８WAY（４発）　４８－３－１～３－１０

                '出現ルーチン

                If Kazu0 >= 0 And Kazu0 <= 14 Then
                    ' Enemies 0–14 place their bullets at Px - 25 and Px + 55, both at Py - 25.
                    ' The block for 24–33 repeats this exactly.
                    If Kazu1 >= 0 And Kazu1 <= 5 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25
                    End If
                    If Kazu1 >= 5 * 4 And Kazu1 <= 5 * 8 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 80
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25
                    End If
                End If

                ' Here Rt1_2 has a coefficient of 1. With Rt1_2 = 5, the left bullet starts at Px
                ' - 60 and the right at Px + 90, both at Py - 31.
                If Kazu0 >= 15 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) + 70
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26
                    End If
                End If


                '２はr3の影響を受ける

                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    ' The constants fold to x = Px + 22 - Rt1_2 for the first half and Px + 9 +
                    ' Rt1_2 for the second half, both at Py - 140. With Rt1_2 below 6.5, the
                    ' first-half bullet starts to the right of the second-half bullet. At 6.5,
                    ' both sit at Px + 15.5.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0) + 51 + 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 109
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) - 6
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 109
                    End If
                End If

                ' Same placement as enemies 0–14: Px - 25 and Px + 55 at Py - 25.
                If Kazu0 >= 24 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 5 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25
                    End If
                    If Kazu1 >= 5 * 4 And Kazu1 <= 5 * 8 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 80
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25
                    End If
                End If

                '左車輪と連動

                If Kazu0 >= 44 And Kazu0 <= 46 Then
                    'フラッシュ
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ' Enemies 44–46: the -40 and +40 cancel, leaving the left x at Px - 25 and
                        ' the right x at Px + 55. Each is spread by 0.8 * Rt1_2 + 2.2 * Rt1_3, and
                        ' the height is a fixed Py - 81.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53
                    End If
                End If

                ' Enemy 53 folds to y = Py - 157 - 2 * Rt1_3. The left x is Px - 15 - 1.1 * Rt1_2.
                If Kazu0 = 53 Then
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 150 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    ' The right x is Px + 45 + 1.1 * Rt1_2, which mirrors the left half about Px +
                    ' 15.
                    If Kazu1 >= 20 And Kazu1 <= 20 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 150 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If

                ' Enemies 54 and 55 place their bullets at Px - 30 and Px + 60, both at Py - 30.
                ' Neither Rt value is used.
                If Kazu0 = 54 Or Kazu0 = 55 Then
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        '０より　-30 -> -30 -> -100
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30
                    End If
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 90
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30
                    End If
                End If

                ' Enemy 56 starts far above the anchor, at y = Py - 271. The left x is Px - 22 -
                ' 1.6 * Rt1_2.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 22 - 37 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 37
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 178 - 88
                    End If
                    ' The right x is Px + 52 + 1.6 * Rt1_2. Rt1_3 is not used for this enemy.
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 22 + 37 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 37
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 178 - 88
                    End If
                End If

            End If

            ' Under m_Back_No 4, enemies 42–55 have no block, so their x and y are left as they
            ' were.
            If m_Back_No = 4 Then
                '４：球体変形
                'スクロールモード

                '出現ルーチン

                '右翼前方配置（上部）

                If (Kazu0 >= 0 And Kazu0 <= 7) Or (Kazu0 = 38 Or Kazu0 = 39) Then
                    ' Enemies 0–7 share placement with 38 and 39: Px - 35 and Px + 65, both at Py
                    ' - 35.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 100
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35
                    End If
                End If

                ' The right offset is -18 + 66 = +48, so the pair sits at Px - 18 and Px + 48,
                ' both at Py - 35.
                If Kazu0 >= 8 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 18 + 66
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35
                    End If
                End If


                'ノーマル弾配置
                If Kazu0 >= 16 And Kazu0 <= 23 Then
                    ' Enemies 16–23 form a narrow pair at Px - 5 and Px + 35, both at Py - 15.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
                    End If
                End If

                'テールランプ
                '右車輪の動きをトレースする
                If Kazu0 >= 24 And Kazu0 <= 28 Then
                    ' Only Rt1_2 widens this pair: the left x is Px - 77 - 0.3 * Rt1_2 and the
                    ' height folds to Py - 163.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 112
                    End If

                    ' The right x is Px + 107 + 0.3 * Rt1_2, again centred on Px + 15.
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 92
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 112
                    End If
                End If

                'エリミ弾配置
                If Kazu0 >= 29 And Kazu0 <= 34 Then
                    ' Enemies 29–34 start at Py - 237. The left x is Px - 85 - 0.9 * Rt1_2 - 0.2 *
                    ' Rt1_3.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 0.2 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 136
                    End If
                    ' The right x is Px + 115 with the same Rt terms added.
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 0.2 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 136
                    End If
                End If

                '自機狙い
                If Kazu0 = 35 Then
                    ' The height folds to Py - 224. The x values fold to Px - 85 and Px + 115
                    ' before the Rt1_2 (1.1) and Rt1_3 (2.1) spread is applied.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 - 84
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 - 84
                    End If
                End If

                '自機狙いバルカン
                If Kazu0 = 36 Then
                    ' Enemy 36 folds to a height of Py - 187 and a left x of Px - 23 - 1.7 * Rt1_2
                    ' - 0.3 * Rt1_3.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 - 38 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) - 0.3 * ch_Teki1_1_Rt1_3(Kazu0) + 38
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 81
                    End If
                    ' The right x is Px + 53 with the same Rt terms added.
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 + 38 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 0.3 * ch_Teki1_1_Rt1_3(Kazu0) + 38
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 81
                    End If
                End If

                '左側面 自機狙い無し

                If Kazu0 = 37 Then
                    ' Enemy 37 also starts at Py - 187. Its left x folds to Px - 30 - 0.6 * Rt1_2.
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        '０より　135.0 - 90 - 1 から下へ  -> *0
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 - 165
                    End If
                    ' The right x is Px + 60 + 0.6 * Rt1_2.
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        '０より　135.0 - 90 から下へ  -> *0
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 - 165
                    End If
                End If

                '自機狙い弾
                If Kazu0 >= 40 And Kazu0 <= 41 Then
                    ' Enemies 40 and 41 place their bullets at Px - 15 and Px + 45, both at Py -
                    ' 15.
                    If Kazu1 >= 0 And Kazu1 <= 20 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 30
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 40 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 30
                    End If
                End If

                ' Enemy 56 folds to y = Py - 227 and a left x of Px - 35 - 1.2 * Rt1_2 - Rt1_3.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 10 * 2 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 1 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129
                    End If
                    ' The right x is Px + 65 with the same Rt terms added.
                    If Kazu1 >= 10 * 2 And Kazu1 <= 10 * 4 - 1 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 1 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129
                    End If
                End If

            End If

            '======================================================

            '出現ルーチン

            If Kazu1 >= 0 And Kazu1 <= 5 * 8 - 1 Then
                ' The common setup below runs for every stage and every enemy, including those
                ' with no position block. Every bullet 0–39 gets the same step of 15 on both axes,
                ' so the spawn pattern differs only in position.
                ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 5 * 3
                ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 5 * 3

            End If

            ' This range check repeats the one above, so dx, dy and dr are written together or not
            ' at all.
            If Kazu1 >= 0 And Kazu1 <= 5 * 8 - 1 Then
                ' PI comes from the imported System.Math, so the starting angle is π/2 radians.
                ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2
            End If

            ' Counters left over from the slot's previous bullet are cleared here, so a reused
            ' slot starts its movement from zero.
            ch_Teki1_1_BW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' This flag is set to 1 on every spawn.
            ch_Teki1_1_BW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            '爆弾を投げる
            ch_Teki1_1_BW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ' The bomb flag and its counter both start at zero for each new bullet.
            ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting the flag last makes the guard at the top fail on any further call for this
            ' slot until other code sets the flag back to 0.
            ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
            ' Returns straight after activation. The End If is reached only when the slot was
            ' already active, and in that case nothing is changed.
            Exit Sub

        End If

    End Sub

End Class
