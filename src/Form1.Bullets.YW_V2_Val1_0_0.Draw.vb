' Draws each active enemy of one family as a sprite rotated to its heading, and resets a second
' family's per-slot arrays to a parked, inactive state. All state lives in the form's
' two-dimensional arrays, indexed by row and slot. Drawing happens only while m_Back_No equals 2.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "敵キャラの描画"
    Public Sub DrawTeki1_1_YW_V2_Val1_0_0(ByVal CanvasWork As Bitmap)

        Dim r, r1, rr As Integer
        Dim g As Graphics
        Dim myMatrix As System.Drawing.Drawing2D.Matrix

        If m_Back_No = 2 Then
            ' Only row 56 is scanned, across its 40 slots.
            For r = 56 To 56 Step 1
                For r1 = 0 To 39 Step 1
                    If ch_Teki1_1_YW_V2_Val1_0_0_active(r, r1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        ' dr is in radians; converting to degrees and subtracting 90 means dr =
                        ' π/2 gives rr = 0, an unrotated sprite.
                        rr = CInt(-90 + (ch_Teki1_1_YW_V2_Val1_0_0_dr(r, r1) * 180 / Math.PI))
                        myMatrix.RotateAt(rr, New Point(CInt(ch_Teki1_1_YW_V2_Val1_0_0_x(r, r1)), CInt(ch_Teki1_1_YW_V2_Val1_0_0_y(r, r1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        ' The 14×44 destination is offset by -7 and -22 so it centres on (x, y),
                        ' the rotation point.
                        g.DrawImage(PicSt2_Fbs0_3_Val02.Image,
                            New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val1_0_0_x(r, r1) - 7), CInt(ch_Teki1_1_YW_V2_Val1_0_0_y(r, r1) - 22)), New Size(14, 44)),
                            New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        ' A Graphics and Matrix are created and disposed for every drawn sprite.
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
#End Region

    Sub InitTeki1_1_V36_Val0_0_0()
        Dim j, i As Integer

        For j = 0 To 64 Step 1
            For i = 0 To 35 Step 1
                ' Parks each slot 2550 pixels beyond the field's right edge.
                ch_Teki1_1_V36_Val0_0_0_x(j, i) = FieldWidth + 2550
                ' Uses floating-point division, so FieldHeight = 480 gives 235.
                ch_Teki1_1_V36_Val0_0_0_y(j, i) = (FieldHeight - 10) / 2
                ch_Teki1_1_V36_Val0_0_0_dx(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_dy(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_dr(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_drt(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_acnt(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(j, i) = 0
                ch_Teki1_1_V36_Val0_0_0_active(j, i) = 0
            Next
            ' The row counter is reset once, after all 36 slots in that row.
            ch_Teki1_1_V36_Val0_0_0_cnt(j) = 0
        Next
    End Sub

End Class
