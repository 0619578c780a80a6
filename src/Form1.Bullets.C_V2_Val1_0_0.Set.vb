' Runs a repeating per-slot timer for each Kazu0. SetTeki1_1_C_V2_Val1_0_0 adds one to that slot's
' entry in ch_Teki1_1_C_V2_Val1_0_0_cnt. When m_Back_No and Kazu0 fall in a listed range, it asks
' SetPtn5 for every i from 0 to 19, and SetPtn5 calls PutTeki1_1_C_V2_Val1_0_0 with i and 20+i
' when the count equals 5*i.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public Sub SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0 As Integer, i As Integer)

        ' This matches only on the exact call where the count equals 5*i; a count of 35 matches
        ' only i=7, giving Put calls with 7 and 27.
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub



    Public Sub SetPtn3Teki1_1_C_V2_Val1_0_0(Kazu0 As Integer, i As Integer)

        ' This works like the five-step check but on multiples of 3, so a count of 12 gives Put
        ' calls with 4 and 24.
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub


    Public Sub SetTeki1_1_C_V2_Val1_0_0(Kazu0 As Integer)
        Dim i As Integer

        ' The count rises on every call, even when no range below matches, so such slots are never
        ' reset here.
        ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) + 1


        If m_Back_No = 1 Then
            If (Kazu0 >= 22 And Kazu0 <= 27) Or (Kazu0 >= 32 And Kazu0 <= 34) Or (Kazu0 >= 35 And Kazu0 <= 37) Or (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 42 And Kazu0 <= 44) Or (Kazu0 >= 45 And Kazu0 <= 47) Or (Kazu0 = 56) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                ' The reset comes after the loop, so a count of 95 still fires i=19; the next call
                ' then sees 1.
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

        ' Each remaining m_Back_No block repeats this flow with its own Kazu0 ranges.
        If m_Back_No = 2 Then
            If (Kazu0 >= 11 And Kazu0 <= 13) Or (Kazu0 >= 30 And Kazu0 <= 33) Or (Kazu0 >= 34 And Kazu0 <= 38) Or (Kazu0 >= 39 And Kazu0 <= 43) Or (Kazu0 >= 44 And Kazu0 <= 53) Or (Kazu0 = 56) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 3 Then
            If (Kazu0 >= 44 And Kazu0 <= 46) Or (Kazu0 = 53) Or (Kazu0 = 56) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 4 Then
            If (Kazu0 >= 24 And Kazu0 <= 28) Or (Kazu0 >= 29 And Kazu0 <= 37) Or (Kazu0 = 56) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

End Class
