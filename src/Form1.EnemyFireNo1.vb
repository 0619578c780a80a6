' Each pass fires and advances enemy bullets for one stage: nothing runs unless m_Back_No is 1.
' Fixed ranges of enemy indices are scanned, and an enemy fires a given pattern only while
' m_GameTime lies in a window starting at 200 and its ch_Teki1_1_Py, and for some patterns its
' ch_Teki1_1_Px, lies inside bands set by FieldHeight, FieldWidth and WG. Each pattern's Set calls
' all come before that pattern's Move calls, and each Move call runs once per pass even when no
' Set call fired. Indices 54 and 55 are never scanned.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only reads m_GameTime, m_Back_No, WG, the field size and the two position arrays. Any change
    ''' of state happens inside the Set and Move routines it calls.
    ''' </summary>
    Public Sub Put_Teki1_1_Tama_No1()

        ' For any other value of m_Back_No the method returns without calling a single Set or Move
        ' routine.
        If m_Back_No = 1 Then

            ' BC is reused as the enemy index by every loop below. Each For statement resets it,
            ' so no loop depends on where the previous one stopped.
            Dim BC As Integer

            For BC = 0 To 3
                ' VB's And evaluates every operand, so Py(BC) is read even when m_GameTime is
                ' outside the window. A too-short array therefore throws whatever the time is.
                ' Both ends are inclusive, so times 200 and 3200 both fire. Enemies 0 to 3 are
                ' tested on Py only. If FieldHeight is 480, Py must lie between 100 and 380.
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    ' An enemy that passes the tests gets one Set call for this pattern on every
                    ' pass while it stays in range. Whether that repeats a shot each pass is
                    ' decided inside the Set routine.
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(BC)
                End If
            Next BC

            ' Unlike the loop for 0 to 3, this loop also tests Px, and its Py floor is 80 rather
            ' than 100.
            For BC = 8 To 34
                ' WG is added to both ends of the Px band, so moving WG shifts the band without
                ' changing its width of FieldWidth - 190. If FieldWidth is 270 and WG is 0, Px must lie
                ' between 80 and 160.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 80 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(BC)
                End If
            Next BC

            For BC = 48 To 53
                ' The window runs to 5200 here, 2000 longer than for 8 to 34. At m_GameTime 4000,
                ' enemy 50 can still fire this pattern but enemy 20 cannot.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 80 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(BC)
                End If
            Next BC

            ' Runs after all three Set loops for this pattern. It is called on every pass with
            ' m_Back_No 1, whether or not any Set call fired.
            Call MoveTeki1_1_V18_108_En_C_Val0_0_0()

            ' Each qualifying enemy gets both the L and the R Set call, always in that order. The
            ' R call is made even if the L call did nothing.
            For BC = 35 To 41
                If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 80 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(BC)
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(BC)
                End If
            Next BC

            ' Enemies 42 to 47 need Py of at least 280. If FieldHeight is 480, the band is only
            ' 280 to 380.
            For BC = 42 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 280 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(BC)
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(BC)
                End If
            Next BC

            ' A one-value range: the body runs once with BC = 56. Here the Py floor is 200, while
            ' the Val1 loop for 56 further down uses 280.
            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 200 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(BC)
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(BC)
                End If
            Next BC

            ' Both L and R are advanced after every Set call of both sides, so neither Move call
            ' runs between an L Set and its R Set.
            Call MoveTeki1_1_V18_108_En_L_Val0_0_0()
            Call MoveTeki1_1_V18_108_En_R_Val0_0_0()

            ' This second L/R pattern starts at 38, so enemies 35 to 37 fire only the Val0 L/R
            ' pattern above.
            For BC = 38 To 41
                If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 80 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(BC)
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(BC)
                End If
            Next BC

            For BC = 42 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 280 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(BC)
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(BC)
                End If
            Next BC

            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 280 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(BC)
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_V18_108_En_L_Val1_0_0()
            Call MoveTeki1_1_V18_108_En_R_Val1_0_0()

            ' There is no Px test here. Enemies 8 to 34 that passed the Px test above can trigger
            ' this pattern in the same pass as well.
            For BC = 8 To 37
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V1_Val0_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V1_Val0_0_0(BC)
                End If
            Next BC


            Call MoveTeki1_1_C_V1_Val0_0_0()

            ' The Py floor here is 60, the lowest of any group. If FieldHeight is 480, Py may lie
            ' between 60 and 380.
            For BC = 38 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 60 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(BC)
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_Hou_L_V1_Val0_0_0()
            Call MoveTeki1_1_Hou_R_V1_Val0_0_0()

            ' Enemies 38 to 41 are left out of this pattern: the next loop starts at 42.
            For BC = 14 To 37
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val0_0_0(BC)
                End If
            Next BC

            For BC = 42 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val0_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val0_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_C_V2_Val0_0_0()

            ' Enemies 32 to 37 are covered by the later loop with a 4200 end. Enemy 33 at
            ' m_GameTime 4000 fires this pattern but not the C_V2_Val0 pattern, whose window for
            ' 14 to 37 ends at 3200.
            For BC = 22 To 27
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val1_0_0(BC)
                End If
            Next BC

            For BC = 32 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val1_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val1_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_C_V2_Val1_0_0()

            ' One range covers 35 to 47 with a single 4200 end, so 35 to 37 fire this pattern past
            ' 3200.
            For BC = 35 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val2_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val2_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_C_V2_Val2_0_0()

            ' Enemies 35 to 37 end at 3200 here, while the same indices ran to 4200 in the Val2
            ' loop above.
            For BC = 35 To 37
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val3_0_0(BC)
                End If
            Next BC

            For BC = 45 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val3_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val3_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_C_V2_Val3_0_0()

            ' Only 35 to 37 fire this pattern, and enemy 56 is not included.
            For BC = 35 To 37
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val4_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_C_V2_Val4_0_0()


            ' Enemies 4 to 7 are scanned only here. With no Px test, only their time and Py
            ' decide.
            For BC = 4 To 7
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V4_Val0_0_0(BC)
                End If
            Next BC

            ' This second group for the same pattern adds the Px band and keeps the 5200 end used
            ' for 48 to 53.
            For BC = 48 To 53
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(BC) >= 80 + WG And ch_Teki1_1_Px(BC) <= FieldWidth - 110 + WG And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V4_Val0_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_C_V4_Val0_0_0()


            'CL B
            For BC = 28 To 34
                ' The three groups under this label use V6, V10 and V14 in turn, each with its own
                ' index ranges.
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V6_Val0_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V6_Val0_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_CLR_V6_Val0_0_0()


            'CL B
            For BC = 38 To 41
                ' For 38 to 41 the window ends at 3200 here, while most other loops over these
                ' indices run to 4200.
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V10_Val0_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_CLR_V10_Val0_0_0()


            'CL B
            For BC = 42 To 47
                ' For 42 to 47 this window runs to 4200, and the loop for 56 below runs to 5200.
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V14_Val0_0_0(BC)
                End If
            Next BC


            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V14_Val0_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_CLR_V14_Val0_0_0()

            ' YELLOW
            For BC = 35 To 37
                ' The Py floor rises to 120, so an enemy between 100 and 119 fires the other
                ' patterns but not this one.
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_YW_V2_Val0_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_YW_V2_Val0_0_0()

            ' The range 14 to 44 crosses several groups under one 4200 end. Enemies 14 to 37 keep
            ' firing this pattern after their 3200 windows elsewhere have closed.
            For BC = 14 To 44
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 100 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V36_Val0_0_0(BC)
                End If
            Next BC

            ' Two Move routines follow a single Set routine. The Val0_0_1 Move runs every pass
            ' even though nothing in this method calls a matching Set.
            Call MoveTeki1_1_V36_Val0_0_0()
            Call MoveTeki1_1_V36_Val0_0_1()

            'BW
            For BC = 14 To 47
                ' The BW patterns all use a Py floor of 120. If FieldHeight is 480, Py must lie
                ' between 120 and 380.
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(BC)
                End If
            Next BC

            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_BW_V2_Val0_0_0()

            ' Starts at 19, so enemies 14 to 18 fire BW_V2_Val0 but not this pattern.
            For BC = 19 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(BC)
                End If
            Next BC

            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(BC)
                End If
            Next BC

            Call MoveTeki1_1_BW_V2_Val1_0_0()


            ' Three separate ranges skip 35 to 37 and 42 to 44. The first range ends at 3200 and
            ' the other two at 4200.
            For BC = 32 To 34
                If m_GameTime >= 200 And m_GameTime <= 3200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(BC)
                End If
            Next BC

            For BC = 38 To 41
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(BC)
                End If
            Next BC


            For BC = 45 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(BC)
                End If
            Next BC

            For BC = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And _
                ch_Teki1_1_Py(BC) >= 120 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(BC)
                End If
            Next BC
            Call MoveTeki1_1_BW_V2_Val2_0_0()

            ' The Py floor is 220 and enemy 56 is not included. If FieldHeight is 480, only Py
            ' from 220 to 380 fires.
            For BC = 45 To 47
                If m_GameTime >= 200 And m_GameTime <= 4200 And _
                ch_Teki1_1_Py(BC) >= 220 And ch_Teki1_1_Py(BC) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val3_0_0(BC)
                End If
            Next BC
            ' Last step of the pass, running after every Set call in the method.
            Call MoveTeki1_1_BW_V2_Val3_0_0()

        End If


    End Sub
End Class
