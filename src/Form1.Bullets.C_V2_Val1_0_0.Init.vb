Option Explicit On
Option Strict On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub InitTeki1_1_C_V2_Val1_0_0()
        ' Bounds are inclusive, so this covers 65 groups by 40 shots. Every array here must
        ' already be allocated at least that large, or this throws.
        For Ti As Integer = 0 To 64
            For Si As Integer = 0 To 39
                ' This is Integer addition and throws OverflowException if FieldWidth exceeds
                ' Integer.MaxValue - 2550.
                ch_Teki1_1_C_V2_Val1_0_0_x(Ti, Si) = FieldWidth + 2550
                ' The / operator returns a Double, so the half is kept: a FieldHeight of 481 gives 235.5.
                ch_Teki1_1_C_V2_Val1_0_0_y(Ti, Si) = (FieldHeight - 10) / 2
                ch_Teki1_1_C_V2_Val1_0_0_dx(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dy(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dr(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_drt(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_acnt(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_stf(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(Ti, Si) = 0
                ch_Teki1_1_C_V2_Val1_0_0_active(Ti, Si) = 0
            Next
            ch_Teki1_1_C_V2_Val1_0_0_cnt(Ti) = 0
        Next
    End Sub

End Class
