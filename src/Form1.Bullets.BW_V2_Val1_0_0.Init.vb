' Resets every slot of a 65-by-40 grid of parallel arrays to start values, placing each slot's x
' far past the field width and y at mid-height, and zeroing all other per-slot values and each
' row's count.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub InitTeki1_1_BW_V2_Val1_0_0()
        ' Both loop bounds are inclusive, so every array must accept indexes up to 64 and 39, or
        ' an IndexOutOfRangeException is raised.
        For j As Integer = 0 To 64
            For i As Integer = 0 To 39
                ' With FieldWidth = 640 this gives 3190.
                Me.ch_Teki1_1_BW_V2_Val1_0_0_x(j, i) = Me.FieldWidth + 2550
                ' "/" divides as Double, so an odd difference keeps its half; FieldHeight = 480 gives
                ' 235.
                Me.ch_Teki1_1_BW_V2_Val1_0_0_y(j, i) = (Me.FieldHeight - 10) / 2
                Me.ch_Teki1_1_BW_V2_Val1_0_0_dx(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_dy(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_dr(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_drt(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_acnt(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_stf(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_bonbon(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(j, i) = 0
                Me.ch_Teki1_1_BW_V2_Val1_0_0_active(j, i) = 0
            Next i
            Me.ch_Teki1_1_BW_V2_Val1_0_0_cnt(j) = 0
        Next j
        Return
    End Sub
End Class
