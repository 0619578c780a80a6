' Paces enemy formations: each call to SetTeki1_1_C_V2_Val0_0_0 advances a per-slot counter for
' Kazu0 and, if Kazu0 is listed for the current m_Back_No, spawns a pair through
' PutTeki1_1_C_V2_Val0_0_0 whenever the counter reaches a multiple of 5. The counter wraps at 95,
' so the pattern repeats.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Public Sub SetPtn1Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        '編隊
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub
    Public Sub SetPtn5Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        '編隊
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            ' Pairs index i with 20 + i, so i from 0 to 19 covers indices 0 to 39; a counter of 35
            ' matches i = 7 and places 7 and 27.
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Public Sub SetPtn3Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        '編隊
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Public Sub SetTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer)

        ' The increment happens before any check, so each call sees the counter already advanced.
        ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' And binds tighter than Or, so each And pair is a closed range of slots.
            If Kazu0 >= 14 And Kazu0 <= 37 Or Kazu0 >= 42 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 47 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                ' 95 is 5 × 19, the last position, so the reset happens right after it fires.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If


        If m_Back_No = 2 Then
            ' Stage 2 uses the same cycle with its own slot list.
            If Kazu0 >= 0 And Kazu0 <= 19 Or Kazu0 >= 34 And Kazu0 <= 38 Or Kazu0 >= 39 And Kazu0 <= 43 Or Kazu0 >= 44 And Kazu0 <= 53 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 >= 10 And Kazu0 <= 19 Or Kazu0 >= 24 And Kazu0 <= 33 Or Kazu0 >= 44 And Kazu0 <= 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            ' Stage 4 likewise has its own slot list.
            If Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 >= 24 And Kazu0 <= 28 Or Kazu0 >= 29 And Kazu0 <= 41 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If
    End Sub
End Class
