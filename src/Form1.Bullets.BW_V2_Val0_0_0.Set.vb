' Places bullets for each Kazu0 index on a tick counter kept per index. Each call to
' SetTeki1_1_BW_V2_Val0_0_0 advances that counter. When m_Back_No and Kazu0 fall in an allowed
' set, the pattern helper checks each slot i from 0 to 19 against the counter, and the counter
' wraps after 76 ticks.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    Public Sub SetPtn1Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires only on the exact tick 5*i, so a loop over i matches at most one slot per call.
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub
    Public Sub SetPtn4Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Slot i pairs with slot 20+i; for example, a counter of 8 matches only i=2 and puts slots
        ' 2 and 22.
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i) '後３
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, 20 + i) '前1
        End If
    End Sub

    Public Sub SetTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer)
        ' Incremented before any check, so the first tick seen after a reset is 1.
        ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) += 1

        ' For m_Back_No outside 1 to 4, or a Kazu0 outside its set, the counter only grows and
        ' never wraps.
        If m_Back_No = 1 Then
            ' And binds tighter than Or, so this reads as 14 to 47, or 56.
            If Kazu0 >= 14 And Kazu0 <= 47 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                ' 76 equals 4*19, so the last slot fires on this same call before the counter
                ' wraps to 0.
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' The three middle ranges touch, so together they cover 30 through 53.
            If Kazu0 >= 0 And Kazu0 <= 19 Or Kazu0 >= 30 And Kazu0 <= 38 Or Kazu0 >= 39 And Kazu0 <= 43 Or _
               Kazu0 >= 44 And Kazu0 <= 53 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 >= 10 And Kazu0 <= 33 Or Kazu0 >= 44 And Kazu0 <= 46 Or Kazu0 >= 53 And Kazu0 <= 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            If Kazu0 >= 0 And Kazu0 <= 41 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
End Class
