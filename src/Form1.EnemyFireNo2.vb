' Sets and moves enemy bullets, but only while m_Back_No is 2. Each enemy slot is checked through
' its ch_Teki1_1_Px/ch_Teki1_1_Py position, against an m_GameTime window and a screen band. The
' method is built from groups, one per bullet pattern. Each group loops over its slot ranges and
' calls that pattern's Set routine with the slot index for each slot that qualifies, then calls
' the pattern's Move routine once. This method only reads m_Back_No, m_GameTime, the position
' arrays, FieldWidth, FieldHeight and WG. All of its effects go through the Set and Move calls,
' and the Move calls run on every pass whether or not any slot qualified.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "宣言・定数"

    '画面の大きさ


    '敵の座標

#End Region

#Region "敵の弾1-1をセット_No2"

    Public Sub Put_Teki1_1_Tama_No2()
        ' Any other value of m_Back_No returns before any Set or Move routine runs, so none of the
        ' patterns below are advanced from here on those calls.
        If m_Back_No <> 2 Then Exit Sub

        '円柱型兵器1
        For i1 As Int32 = 0 To 10
            ' Slots 0 to 10 are checked only against the time window and the vertical band, with
            ' no horizontal limit, unlike slots 14 to 38 and 44 to 53 below.
            If m_GameTime >= 200 And m_GameTime <= 3200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_V18_108_En_C_Val0_0_0(i1)
            End If
        Next
        ' Slots 14 to 38 stop setting this pattern at m_GameTime 3200, while slots 44 to 53 use
        ' the same position band but keep going until 5200.
        For i1 As Int32 = 14 To 38
            ' The horizontal band is shifted by WG on both edges; for example, if FieldWidth were
            ' 640 and WG were 20, Px would have to lie between 100 and 550. VB's And evaluates
            ' every operand, so both position arrays are read for each slot even when the time
            ' test is already false, and every index used here, up to 56, must be valid in them.
            If m_GameTime >= 200 And m_GameTime <= 3200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 80 And ch_Teki1_1_Py(i1) <= FieldHeight + 100 Then
                SetTeki1_1_V18_108_En_C_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 44 To 53
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 80 And ch_Teki1_1_Py(i1) <= FieldHeight + 100 Then
                SetTeki1_1_V18_108_En_C_Val0_0_0(i1)
            End If
        Next
        ' Called once after all three loops have made their Set calls for this pattern, not once
        ' per slot.
        MoveTeki1_1_V18_108_En_C_Val0_0_0()

        ' Slots 11 to 13 use a tighter lower y bound (FieldHeight - 100) than the other L/R loops (FieldHeight +
        ' 100). That stops them firing sooner as they move down the screen.
        For i1 As Int32 = 11 To 13
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                ' In every group of this method, a qualifying slot is passed to the L setter and
                ' the R setter together in the same pass.
                SetTeki1_1_V18_108_En_L_Val0_0_0(i1)
                SetTeki1_1_V18_108_En_R_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight + 100 Then
                SetTeki1_1_V18_108_En_L_Val0_0_0(i1)
                SetTeki1_1_V18_108_En_R_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 39 To 43
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight + 100 Then
                SetTeki1_1_V18_108_En_L_Val0_0_0(i1)
                SetTeki1_1_V18_108_En_R_Val0_0_0(i1)
            End If
        Next
        ' A one-slot loop keeps slot 56 in the same shape as the range loops. Slot 56 appears in
        ' most groups and is the only slot given the CLR_V14 and YW_V2 patterns further down.
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight + 100 Then
                SetTeki1_1_V18_108_En_L_Val0_0_0(i1)
                SetTeki1_1_V18_108_En_R_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_V18_108_En_L_Val0_0_0()
        MoveTeki1_1_V18_108_En_R_Val0_0_0()

        ' The band starts at y = 280 instead of 100, so this pair fires only in the lower part of
        ' the range. For example, if FieldHeight were 480, the band would be 280 to 380.
        For i1 As Int32 = 39 To 43
            ' Slots 39 to 43 and 56 also pass the Val0 L/R check above whenever they are in this
            ' lower band, so in that band both the Val0 pair and the Val1 pair are set for the
            ' same slot in one pass.
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 280 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_V18_108_En_L_Val1_0_0(i1)
                SetTeki1_1_V18_108_En_R_Val1_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Px(i1) >= 80 + WG And ch_Teki1_1_Px(i1) <= FieldWidth - 110 + WG And
            ch_Teki1_1_Py(i1) >= 280 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_V18_108_En_L_Val1_0_0(i1)
                SetTeki1_1_V18_108_En_R_Val1_0_0(i1)
            End If
        Next
        MoveTeki1_1_V18_108_En_L_Val1_0_0()
        MoveTeki1_1_V18_108_En_R_Val1_0_0()

        '戦車3:機関砲攻撃
        For i1 As Int32 = 0 To 53
            ' This loop covers slots 0 to 53, and with slot 56 below that makes 55 slots. Slots 54
            ' and 55 are skipped by every loop in this method. From this group to the end of the
            ' method the loops test only time and Py, so horizontal position no longer limits
            ' firing.
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V1_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V1_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_C_V1_Val0_0_0()


        ' C_V2 has five variants, Val0 to Val4, each with its own slot set and mover. Later
        ' variants use fewer slots: 41, 28, 13, 5 and then 1 for Val4, which only slot 56 sets.
        For i1 As Int32 = 0 To 19
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 34 To 53
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_C_V2_Val0_0_0()

        ' Val1 reuses slots 11 to 13 and all of 30 to 53, so slots 34 to 53 and 56 set both Val0
        ' and Val1 in the same pass when in band.
        For i1 As Int32 = 11 To 13
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val1_0_0(i1)
            End If
        Next
        For i1 As Int32 = 30 To 53
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val1_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val1_0_0(i1)
            End If
        Next
        MoveTeki1_1_C_V2_Val1_0_0()

        For i1 As Int32 = 11 To 13
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val2_0_0(i1)
            End If
        Next
        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val2_0_0(i1)
            End If
        Next
        For i1 As Int32 = 39 To 43
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val2_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val2_0_0(i1)
            End If
        Next
        MoveTeki1_1_C_V2_Val2_0_0()

        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val3_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val3_0_0(i1)
            End If
        Next
        MoveTeki1_1_C_V2_Val3_0_0()

        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_C_V2_Val4_0_0(i1)
            End If
        Next
        MoveTeki1_1_C_V2_Val4_0_0()

        For i1 As Int32 = 39 To 43
            If m_GameTime >= 200 And m_GameTime <= 5200 And
                ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                ' In the CLR_V10 loop the y band is 100 to FieldHeight - 100, the same as the other
                ' machine-gun loops.
                SetTeki1_1_CLR_V10_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_CLR_V10_Val0_0_0()

        ' Only slot 56 reaches CLR_V14; the mover after it still runs on every pass with m_Back_No
        ' 2.
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_CLR_V14_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_CLR_V14_Val0_0_0()


        ' The YW_V2 pair needs Py of at least 120 rather than 100, so slot 56 must be 20 units
        ' further along in y before these two patterns start than for the C_V2 loops above.
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_YW_V2_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_YW_V2_Val0_0_0()

        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_YW_V2_Val1_0_0(i1)
            End If
        Next
        MoveTeki1_1_YW_V2_Val1_0_0()


        ' V36 takes the C_V2 Val0 slots plus 30 to 33: slots 0 to 19, 30 to 53 and 56, which is 45
        ' slots in all.
        For i1 As Int32 = 0 To 19
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_V36_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 30 To 53
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_V36_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 100 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_V36_Val0_0_0(i1)
            End If
        Next
        ' Only the V36 Val0_0_0 setter is called in this method, but both the Val0_0_0 and
        ' Val0_0_1 movers run on each pass, in that order.
        MoveTeki1_1_V36_Val0_0_0()
        MoveTeki1_1_V36_Val0_0_1()


        ' The Hou L/R pair has the lowest start of any y band in this method, 60. Other loops
        ' start at 80, 100, 120 or 280.
        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 60 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_Hou_L_V1_Val0_0_0(i1)
                SetTeki1_1_Hou_R_V1_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 39 To 43
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 60 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_Hou_L_V1_Val0_0_0(i1)
                SetTeki1_1_Hou_R_V1_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 60 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_Hou_L_V1_Val0_0_0(i1)
                SetTeki1_1_Hou_R_V1_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_Hou_L_V1_Val0_0_0()
        MoveTeki1_1_Hou_R_V1_Val0_0_0()


        ' Every BW_V2 variant needs Py of at least 120, the same lower bound as YW_V2.
        For i1 As Int32 = 0 To 19
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 30 To 53
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val0_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val0_0_0(i1)
            End If
        Next
        MoveTeki1_1_BW_V2_Val0_0_0()

        ' Slots 11 to 13, 30 to 33 and 39 to 43 stop this variant at m_GameTime 4200, but slot 56
        ' keeps it until 5200. So between 4200 and 5200 only slot 56 can set BW_V2 Val1.
        For i1 As Int32 = 11 To 13
            If m_GameTime >= 200 And m_GameTime <= 4200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val1_0_0(i1)
            End If
        Next
        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 4200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val1_0_0(i1)
            End If
        Next
        For i1 As Int32 = 39 To 43
            If m_GameTime >= 200 And m_GameTime <= 4200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val1_0_0(i1)
            End If
        Next
        For i1 As Int32 = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And
            ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val1_0_0(i1)
            End If
        Next
        MoveTeki1_1_BW_V2_Val1_0_0()

        ' Val2 covers only slots 30 to 33 and 39 to 43, with no slot 56 loop, and keeps the 5200
        ' end time.
        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val2_0_0(i1)
            End If
        Next
        For i1 As Int32 = 39 To 43
            If m_GameTime >= 200 And m_GameTime <= 5200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val2_0_0(i1)
            End If
        Next
        MoveTeki1_1_BW_V2_Val2_0_0()

        ' Val3 has a single slot range, 30 to 33, ending at 4200, so after m_GameTime 4200 this
        ' setter is no longer called from here.
        For i1 As Int32 = 30 To 33
            If m_GameTime >= 200 And m_GameTime <= 4200 And
               ch_Teki1_1_Py(i1) >= 120 And ch_Teki1_1_Py(i1) <= FieldHeight - 100 Then
                SetTeki1_1_BW_V2_Val3_0_0(i1)
            End If
        Next
        ' Like every group's mover, this one still runs after m_GameTime 4200, when no slot can
        ' set this pattern any more.
        MoveTeki1_1_BW_V2_Val3_0_0()

    End Sub


#End Region

End Class
