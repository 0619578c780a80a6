' Counts calls per Kazu0 and places indexed items on a fixed schedule. Each call to
' SetTeki1_1_BW_V2_Val1_0_0 increments that Kazu0's counter, and only when m_Back_No is 1 to 4 and
' Kazu0 is in that value's list does it check the counter against every pattern index. A matching
' index is placed through PutTeki1_1_BW_V2_Val1_0_0, and the counter restarts after 76.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Places the single index i, with no offset partner, on counts that are multiples of 5.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val1_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub
    Public Sub SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0 As Integer, i As Integer)
        ' Count 8 matches only i = 2 and places indices 2 and 22. Each pair is offset by 20. The
        ' caller's count starts at 1, so i = 0 never matches and indices 0 and 20 stay unused.
        If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Public Sub SetTeki1_1_BW_V2_Val1_0_0(Kazu0 As Integer)
        ' The increment comes before any check, so the first call sees 1.
        ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            ' Kazu0 56 appears in the list for every m_Back_No value.
            If (Kazu0 >= 19 And Kazu0 <= 47) Or Kazu0 = 56 Then
                ' Because each 4 * i is distinct, at most one i matches per call, so a call places
                ' at most one pair.
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next
                ' Count 76 first matches i = 19 inside the loop and only then resets. The next
                ' call sees 1, so one cycle is 76 calls with a pair on every fourth call.
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            If (Kazu0 >= 11 And Kazu0 <= 13) Or (Kazu0 >= 30 And Kazu0 <= 33) Or (Kazu0 >= 39 And Kazu0 <= 43) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If (Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 44 And Kazu0 <= 46) Or (Kazu0 = 53) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If (Kazu0 >= 0 And Kazu0 <= 3) Or (Kazu0 >= 24 And Kazu0 <= 34) Or (Kazu0 = 36) Or (Kazu0 = 37) Or (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
End Class
