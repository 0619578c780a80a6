' Manages the first player craft's pool of 180 shot slots, held in parallel Form1 arrays, plus
' four option positions that shots can spawn from. InitJiki1_1_Op1_1 and InitJiki1_1Shot1_1 park
' every slot, clear its motion state and zero the two timing counters. Each call to
' SetJiki1_1Shot1_1 advances the counter Py_St, and Set_Ptn1_Jiki_No_1_Shot1_1 turns every third
' value into a volley. PutJiki1_1Shot1_1 then places one shot per 20-slot band, at a spot chosen
' by m_Jiki_No and the band, claiming a slot only while its Active flag is 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "●■自機１（RbJiki02_1,2,3） -----------------------------------------"
    '"Auto-channel 1"などの初期設定標記は起動時に行う
    '自機本体（１）
    '自機１付属オプション(1)
    '自機１弾丸(1)
    Public Const ch_Jiki1_1_Shot1_1_MAX As Integer = 179
    '                              'ドリフトによる移動量（追加項目）
    '                             '弾丸有効フラグ(Active Shot)
    '                             '生成用
    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer    '弾丸生成(First Time)
    ''' <summary>
    ''' Py_St is the volley clock: SetJiki1_1Shot1_1 raises it by one per call and wraps it from 60
    ''' back to 0, and a volley fires when it equals 1 + 3 * column. Py_Ft gates the whole routine
    ''' and must be 1 for any shot to be set.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer    '弾丸生成(Second Time)
    '                             '弾丸連番(Serial number of shots)
    '                             '弾丸タイプ（生成弾丸種別判定　例：単弾１（１）と単弾２（２）　２連ビームなど）
    '弾丸複数(nMulti)生成用

#End Region '●■自機１（RbJiki02_1,2,3） ------------------------------------<<<<<

#Region "●■自機２（RbJiki03_1,2,3） -----------------------------------------"

#End Region '●■自機２（RbJiki03_1,2,3） ------------------------------------<<<<<

#Region "●■自機３（RbJiki04_1,2,3） -----------------------------------------"
#End Region '●■自機３（RbJiki04_1,2,3） ------------------------------------<<<<<

#Region "●■探知機（RbRdr01～） -----------------------------------"

#End Region '●■探知機（RbRdr01～） ------------------------------------<<<<<

#Region "●■標的（CrTg01～Br02～） -----------------------------------"

    '弾丸ナンバー(TekiJiki_No)
    Public Const ch_Teki1_1_C_V4_Val0_0_0_MAX As Integer = 79
    Public Const ch_Teki1_1_C_V5_Val0_0_0_MAX As Integer = 99
    Public Const ch_Teki1_1_CLR_V6_Val0_0_0_MAX As Integer = 119

#End Region '●■標的（CrTg01～Br02～） ------------------------------------<<<<<

#Region "●■初期設定ルーチン ----------１自機(1)--------------------------"

    '●■●自機( TmRbJiki02～ )->自機１付属オプション(1)[ CTypeJi01 ]の設定
    Public Sub InitJiki1_1_Op1_1()
        ' Index 0 to 3 covers all four option slots read by PutJiki1_1Shot1_1: craft 2 spawns
        ' shots from options 0 and 1, and craft 3 also from 2 and 3. Motion is zeroed so parked
        ' options do not drift.
        For i As Integer = 0 To 3 'オプション本体&自機付属２個&標的付属２個ナンバー(3)
            ch_Jiki1_1_Op1_1_Px(i) = Er5550
            ch_Jiki1_1_Op1_1_Py(i) = Er6550
            ch_Jiki1_1_Op1_1_Dx(i) = 0
            ch_Jiki1_1_Op1_1_Dy(i) = 0
        Next i
    End Sub

    '自機１弾丸初期化
    Public Sub InitJiki1_1Shot1_1()
        ' Resets all 180 slots, 0 to ch_Jiki1_1_Shot1_1_MAX inclusive; a slot left with Active = 1
        ' would be skipped by PutJiki1_1Shot1_1 until its flag returns to 0.
        For i As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
            ch_Jiki1_1_Shot1_1_Px(i) = Er5550
            ch_Jiki1_1_Shot1_1_Py(i) = Er5550
            ch_Jiki1_1_Shot1_1_Dx(i) = 0
            ch_Jiki1_1_Shot1_1_Dy(i) = 0

            ch_Jiki1_1_Shot1_1_Drt(i) = 0  'ドリフトによる移動量（追加項目）
            ch_Jiki1_1_Shot1_1_Dr(i) = 0   '弾丸移動カウント（標記）
            ch_Jiki1_1_Shot1_1_Drt2(i) = 0 '追加項目2
            ch_Jiki1_1_Shot1_1_Dr2(i) = 0  '弾丸移動カウント（標記）"2"

            ch_Jiki1_1_Shot1_1_Active(i) = 0 '弾丸有効フラグ

            ch_Jiki1_1_Shot1_1_Acnt(i) = 0  '弾丸連番(22222333334444455555～)
            ch_Jiki1_1_Shot1_1_Stf(i) = 0   '弾生成種別標記（追加項目）
            ' Stb has 65 entries per slot, 0 to 64, cleared so a reused slot starts with no
            ' leftover data.
            For j As Integer = 0 To 64
                ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
            Next j

        Next i

        ' With Py_Ft at 0 the gate in SetJiki1_1Shot1_1 blocks all firing, and Py_St at 0 makes
        ' the next cycle start from column 0.
        ch_Jiki1_1_Shot1_1_Py_Ft = 0 '弾丸生成(First Time)
        ch_Jiki1_1_Shot1_1_Py_St = 0 '弾丸生成(Second Time)
    End Sub

#End Region '●■初期設定ルーチン ----------１自機(1)--------------

#Region "●■自機１弾丸セットルーチン(1)"

    '自機１弾丸セットルーチン(1)
    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)
        '自機１（１）
        If m_Jiki_No = 1 Then
            '空いているところに弾を発射
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                ' Slots form nine bands of 20 (0-19, 20-39, ..., 160-179), one shot per band per
                ' volley. For craft 1, band 0 starts at craft X + 25 and the other bands alternate
                ' 16 left and right of that, all 2 above the craft; with ch_Jiki1_1_Px = 100, slot
                ' 21 starts at X 109 and slot 41 at X 141.
                If (m_Suu >= 0 And m_Suu <= 19) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 20 And m_Suu <= 39) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 40 And m_Suu <= 59) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 60 And m_Suu <= 79) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 80 And m_Suu <= 99) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 100 And m_Suu <= 119) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 120 And m_Suu <= 139) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 140 And m_Suu <= 159) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                ' The last band ends at ch_Jiki1_1_Shot1_1_MAX (179), so it closes exactly at the
                ' pool's end.
                If (m_Suu >= 160 And m_Suu <= ch_Jiki1_1_Shot1_1_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If

                'ぐるぐる回る弾用 
                'ドリフトによる移動量
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0 'ドリフト用
                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ' Dr is set to 270 degrees in radians (270 * π / 180 ≈ 4.712), and the drift
                ' values start at zero so a reused slot carries nothing from its previous shot.
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 270 * (Math.PI / 180)
                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0

                ' Active = 1 is set last, after every field is filled; from then on, later calls
                ' skip this slot until the flag returns to 0.
                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1 '単弾１（１）
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0 '弾 連番

                '発射中にする
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If

        '自機１（２）
        If m_Jiki_No = 2 Then
            '空いているところに弾を発射
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                ' Craft 2 fires band 0 from X + 25, 10 above the craft, and bands 1 and 2 from 16
                ' either side, 4 below it. Bands 3, 5 and 7 spawn 2 above option 0 and bands 4, 6
                ' and 8 spawn 2 above option 1, so those shots follow the options' current
                ' positions.
                If (m_Suu >= 0 And m_Suu <= 19) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 10
                End If
                If (m_Suu >= 20 And m_Suu <= 39) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 4
                End If
                If (m_Suu >= 40 And m_Suu <= 59) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25) + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 4
                End If
                If (m_Suu >= 60 And m_Suu <= 79) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (m_Suu >= 80 And m_Suu <= 99) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (m_Suu >= 100 And m_Suu <= 119) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (m_Suu >= 120 And m_Suu <= 139) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (m_Suu >= 140 And m_Suu <= 159) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (m_Suu >= 160 And m_Suu <= ch_Jiki1_1_Shot1_1_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If

                'ぐるぐる回る弾用 
                'ドリフトによる移動量
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0 'ドリフト用
                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 270 * (Math.PI / 180)
                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0

                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1 '単弾１（１）
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0 '弾 連番

                '発射中にする
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If

        '自機１（３）
        If m_Jiki_No = 3 Then
            '空いているところに弾を発射
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                ' Craft 3 uses the craft itself only for band 0. Bands 1 to 6 alternate options 0
                ' and 1, band 7 uses option 2 and band 8 option 3, each 2 above the option, so an
                ' option still parked by InitJiki1_1_Op1_1 gives its shots that parked position.
                If (m_Suu >= 0 And m_Suu <= 19) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = (ch_Jiki1_1_Px + 25)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (m_Suu >= 20 And m_Suu <= 39) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (m_Suu >= 40 And m_Suu <= 59) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (m_Suu >= 60 And m_Suu <= 79) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (m_Suu >= 80 And m_Suu <= 99) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (m_Suu >= 100 And m_Suu <= 119) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (m_Suu >= 120 And m_Suu <= 139) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (m_Suu >= 140 And m_Suu <= 159) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(2)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(2) - 2
                End If
                If (m_Suu >= 160 And m_Suu <= ch_Jiki1_1_Shot1_1_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(3)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(3) - 2
                End If

                'ぐるぐる回る弾用 
                'ドリフトによる移動量
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0 'ドリフト用
                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 270 * (Math.PI / 180)
                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0

                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1 '単弾１（１）
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0 '弾 連番

                '発射中にする
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If
    End Sub

#End Region '●■自機１弾丸セットルーチン(1)

#Region "●■自機１弾丸生成ルーチン(1)"

    '自機１弾丸生成ルーチン(1)
    Public Sub Set_Ptn1_Jiki_No_1_Shot1_1(ByVal Jst001 As Integer)
        '自機１（１～３）
        If ch_Jiki1_1_Shot1_1_Py_St = (1 + (Jst001 * 3)) Then

            ' Runs only when Py_St equals 1 + 3 * Jst001, so columns 0 to 19 match Py_St 1, 4, 7,
            ' ..., 58. The nine calls take column Jst001 plus 20 * k for k = 0 to 8; Jst001 = 1
            ' claims slots 1, 21, 41, ..., 161. The top index, 19 + 160 = 179, equals
            ' ch_Jiki1_1_Shot1_1_MAX, so Jst001 must stay within 0 to 19.
            PutJiki1_1Shot1_1(Jst001)
            PutJiki1_1Shot1_1(Jst001 + 20)
            PutJiki1_1Shot1_1(Jst001 + 40)
            PutJiki1_1Shot1_1(Jst001 + 60)
            PutJiki1_1Shot1_1(Jst001 + 80)
            PutJiki1_1Shot1_1(Jst001 + 100)
            PutJiki1_1Shot1_1(Jst001 + 120)
            PutJiki1_1Shot1_1(Jst001 + 140)
            PutJiki1_1Shot1_1(Jst001 + 160)

        End If
    End Sub

#End Region

#Region "●■自機１弾丸セットルーチン(1)"

    '自機１弾丸セットルーチン(1)
    Public Sub SetJiki1_1Shot1_1()

        '自機１（１）
        If m_Jiki_No = 1 Then
            '１度目の処理と２度目の処理確認
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                '１ｾｯﾄ目と10ｾｯﾄ目+α
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then '動かしながら 20/01/20
                    ' Py_St is raised before the column loop, so the first call after a wrap
                    ' reaches 1 and fires column 0. At most one of the 20 columns matches: values
                    ' 1, 4, ..., 58 fire a volley, while 2, 3, 5, ..., 59 and 60 fire nothing,
                    ' giving one volley every three calls.
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i As Integer = 0 To 19
                        Call Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next i
                    '２度目の処理を終了
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then ch_Jiki1_1_Shot1_1_Py_St = 0
                End If

            End If
        End If

        '自機１（２）
        If m_Jiki_No = 2 Then
            '１度目の処理と２度目の処理確認
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                '１ｾｯﾄ目と10ｾｯﾄ目+α
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then '動かしながら 20/01/20
                    ' Craft 2 uses the same clock; the craft type changes only the spawn positions
                    ' inside PutJiki1_1Shot1_1. While Py_Ft is not 1 or ch_Jiki1_1_Shot1_1_No is
                    ' outside 1 to 12, Py_St does not move, so the cycle pauses rather than
                    ' resets.
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i As Integer = 0 To 19
                        Call Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next i
                    '２度目の処理を終了
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then ch_Jiki1_1_Shot1_1_Py_St = 0
                End If

            End If
        End If

        '自機１（３）
        If m_Jiki_No = 3 Then
            '１度目の処理と２度目の処理確認
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                '１ｾｯﾄ目と10ｾｯﾄ目+α
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then '動かしながら 20/01/20
                    ' The wrap check runs after the loop, so the value 60 is seen once before
                    ' Py_St returns to 0. A full cycle is 60 calls with 20 volleys, and each
                    ' column's nine slots are offered a new shot once per cycle.
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i As Integer = 0 To 19
                        Call Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next i
                    '２度目の処理を終了
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then ch_Jiki1_1_Shot1_1_Py_St = 0
                End If

            End If
        End If
    End Sub

#End Region '●■自機１弾丸セットルーチン(1)
End Class
