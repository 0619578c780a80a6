' Drives enemy gunfire, once per frame, on the stage where m_Back_No is 3. Bullet patterns are
' handled one block after another: loops over fixed ranges of enemy indices call a pattern's Set
' routine for enemies whose Y (and for the side V18_108 pair, X) lies in a window while m_GameTime
' is 200 to 5200, and then that pattern's Move routine runs. The blocks share the ch_Teki1_1
' position arrays, the loop variable j and the field size values. Within a frame, patterns are
' spawned and moved in block order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D


Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    
    '----------------------------------------------------------------------------------
    'MARK:敵１
    '----------------------------------------------------------------------------------
    '１番機関
    ''' <summary>
    ''' Runs once per frame. For each bullet pattern it lets every eligible enemy fire, then moves
    ''' that pattern's bullets. Enemy indices run from 0 to 56, so ch_Teki1_1_Px and ch_Teki1_1_Py
    ''' must be allocated up to at least index 56.
    ''' </summary>
    Sub Put_Teki1_1_Tama_No3()
        ' Every Set and Move call sits inside this test, so on any other stage value nothing fires
        ' and bullets already in flight are not moved by this routine either.
        If m_Back_No = 3 Then
            ' One loop variable serves every block, and each For sets it afresh, so no value
            ' carries from one block to the next.
            Dim j As Integer
            ' The four loops before the first Move cover 0-19, 24-43, 47-52 and 54-55. The gaps
            ' 20-23, 44-46, 53 and 56 are exactly the indices the side block below uses, so for
            ' V18_108 an enemy gets either the centre shot or the left/right pair, never both.
            For j = 0 To 19
                ' VB "And" evaluates both sides, so Py(j) is read even when m_GameTime is outside
                ' 200 to 5200. The arrays must be allocated before the first frame. For example,
                ' with FieldHeight = 640 an enemy fires only while 100 <= Py <= 540.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(j)
                End If
            Next
            For j = 24 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(j)
                End If
            Next
            For j = 47 To 52
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(j)
                End If
            Next
            For j = 54 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(j)
                End If
            Next
            ' This Move runs outside the time and position tests, so bullets fired before
            ' m_GameTime passes 5200 keep being moved afterwards. All Set calls for the pattern
            ' come before it in the frame.
            MoveTeki1_1_V18_108_En_C_Val0_0_0()
            For j = 20 To 23
                ' The left and right patterns also need X inside 80 + WG to FieldWidth - 110 + WG, so
                ' the window shifts with WG. For example, with FieldWidth = 480 and WG = 0, X must lie
                ' in 80 to 370. The Y upper bound is FieldHeight + 100 here, not FieldHeight - 100 as in the
                ' other patterns.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(j) >= 80 + WG And ch_Teki1_1_Px(j) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(j) >= 100 And _
                                                    ch_Teki1_1_Py(j) <= FieldHeight + 100 Then
                    ' Left and right are set as a pair for the same index, and their two Move
                    ' calls follow the last of the side loops.
                    SetTeki1_1_V18_108_En_L_Val0_0_0(j)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(j)
                End If
            Next
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(j) >= 80 + WG And ch_Teki1_1_Px(j) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(j) >= 100 And _
                                                    ch_Teki1_1_Py(j) <= FieldHeight + 100 Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(j)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(j)
                End If
            Next
            ' Enemies 53 and 56 use a Y lower bound of 200 instead of 100. For example, with
            ' FieldHeight = 640, enemy 53 at Py = 150 still takes the C_V1 and C_V2 shots below
            ' but not this side pair.
            For j = 53 To 53
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(j) >= 80 + WG And ch_Teki1_1_Px(j) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(j) >= 200 And _
                                                    ch_Teki1_1_Py(j) <= FieldHeight + 100 Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(j)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(j) >= 80 + WG And ch_Teki1_1_Px(j) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(j) >= 200 And _
                                                    ch_Teki1_1_Py(j) <= FieldHeight + 100 Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(j)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(j)
                End If
            Next
            ' Left is moved before right, matching the order in which each pair was set.
            MoveTeki1_1_V18_108_En_L_Val0_0_0()
            MoveTeki1_1_V18_108_En_R_Val0_0_0()
            ' Centre V1 fire is limited to enemies 10-33 and 53-56; indices 0-9 and 34-52 never
            ' take this pattern.
            For j = 10 To 33
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V1_Val0_0_0(j)
                End If
            Next
            For j = 53 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V1_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_C_V1_Val0_0_0()
            For j = 10 To 19
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(j)
                End If
            Next
            For j = 24 To 33
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(j)
                End If
            Next
            For j = 44 To 46
                ' This group alone uses -100 as the Y lower bound, so enemies 44 to 46 can fire
                ' this pattern while Py is negative. At Py = -50, enemy 44 fires here but not in
                ' the Val1, Val2 or Val3 blocks, which keep the bound at 100.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= -100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(j)
                End If
            Next
            For j = 47 To 52
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(j)
                End If
            Next
            For j = 53 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_C_V2_Val0_0_0()
            ' The Val1, Val2 and Val3 variants of C_V2 share enemies 44-46 and 56; only Val1 adds
            ' enemy 53.
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val1_0_0(j)
                End If
            Next
            For j = 53 To 53
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val1_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val1_0_0(j)
                End If
            Next
            MoveTeki1_1_C_V2_Val1_0_0()
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val2_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val2_0_0(j)
                End If
            Next
            MoveTeki1_1_C_V2_Val2_0_0()
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val3_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V2_Val3_0_0(j)
                End If
            Next
            MoveTeki1_1_C_V2_Val3_0_0()
            ' V5 fire is limited to enemies 44 to 46.
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_C_V5_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_C_V5_Val0_0_0()
            ' CLR fire reuses the 20-23 group of the side V18_108 shots plus enemy 56, but with
            ' the ordinary Y window and no X test.
            For j = 20 To 23
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_CLR_V10_Val0_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_CLR_V10_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_CLR_V10_Val0_0_0()
            ' YW and BW blocks raise the Y lower bound to 120. An enemy at Py = 110 still takes
            ' the patterns gated at 100, but none of these.
            For j = 10 To 19
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_YW_V2_Val0_0_0(j)
                End If
            Next
            For j = 47 To 52
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_YW_V2_Val0_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_YW_V2_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_YW_V2_Val0_0_0()
            ' Hou blocks accept Py from 60, a lower bound than the other blocks use except the
            ' -100 case.
            For j = 0 To 9
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 60 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_Hou_C_V1_Val0_0_0(j)
                End If
            Next
            For j = 34 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 60 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_Hou_C_V1_Val0_0_0(j)
                End If
            Next
            ' Enemy 53 is in this range and in the Hou side range below, so with Py in the window
            ' it gets both the centre and the side Hou shots in the same frame.
            For j = 47 To 53
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 60 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_Hou_C_V1_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_Hou_C_V1_Val0_0_0()
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 60 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_Hou_L_V1_Val0_0_0(j)
                    SetTeki1_1_Hou_R_V1_Val0_0_0(j)
                End If
            Next
            For j = 53 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 60 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_Hou_L_V1_Val0_0_0(j)
                    SetTeki1_1_Hou_R_V1_Val0_0_0(j)
                End If
            Next
            ' Both side Hou Move calls run after all side Set calls, left first.
            MoveTeki1_1_Hou_L_V1_Val0_0_0()
            MoveTeki1_1_Hou_R_V1_Val0_0_0()
            For j = 10 To 33
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_V36_Val0_0_0(j)
                End If
            Next
            ' V36 takes 10-33 and 44-56, so 0-9 and 34-43 never fire it.
            For j = 44 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 100 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_V36_Val0_0_0(j)
                End If
            Next
            ' Only one V36 Set routine is called, yet two Move routines run here, each once per
            ' frame, in this order.
            MoveTeki1_1_V36_Val0_0_0()
            MoveTeki1_1_V36_Val0_0_1()
            For j = 10 To 33
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val0_0_0(j)
                End If
            Next
            ' Like enemy 44's other blocks, this one uses the same X-free test as the centre
            ' patterns.
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val0_0_0(j)
                End If
            Next
            For j = 53 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val0_0_0(j)
                End If
            Next
            MoveTeki1_1_BW_V2_Val0_0_0()
            ' Val1 BW fire reuses the side-pattern indices 20-23, 44-46, 53 and 56, but with the
            ' 120 Y window and no X test.
            For j = 20 To 23
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val1_0_0(j)
                End If
            Next
            For j = 44 To 46
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val1_0_0(j)
                End If
            Next
            For j = 53 To 53
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val1_0_0(j)
                End If
            Next
            For j = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val1_0_0(j)
                End If
            Next
            MoveTeki1_1_BW_V2_Val1_0_0()
            ' The last BW variant fires only from enemies 20 to 23.
            For j = 20 To 23
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(j) >= 120 And ch_Teki1_1_Py(j) <= FieldHeight - 100 Then
                    SetTeki1_1_BW_V2_Val2_0_0(j)
                End If
            Next
            ' This Move is the final call of the frame's fire pass, so its bullets are moved after
            ' every other pattern's.
            MoveTeki1_1_BW_V2_Val2_0_0()
        End If
    End Sub


End Class
