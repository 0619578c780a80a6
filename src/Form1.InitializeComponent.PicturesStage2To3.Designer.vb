Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'PicSzak4_0
        '
        Me.PicSzak4_0.TabStop = False
        Me.PicSzak4_0.Visible = False
        '
        'PicSzak4_0_Bkf00
        '
        Me.PicSzak4_0_Bkf00.Location = New System.Drawing.Point(380, 130)
        Me.PicSzak4_0_Bkf00.Name = "PicSzak4_0_Bkf00"
        Me.PicSzak4_0_Bkf00.Size = New System.Drawing.Size(20, 14)
        Me.PicSzak4_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Bkf00.TabIndex = 237
        Me.PicSzak4_0_Bkf00.TabStop = False
        Me.PicSzak4_0_Bkf00.Visible = False
        '
        'PicSzak4_0_Bkf01
        '
        Me.PicSzak4_0_Bkf01.Location = New System.Drawing.Point(406, 130)
        Me.PicSzak4_0_Bkf01.Name = "PicSzak4_0_Bkf01"
        Me.PicSzak4_0_Bkf01.Size = New System.Drawing.Size(19, 14)
        Me.PicSzak4_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Bkf01.TabIndex = 238
        Me.PicSzak4_0_Bkf01.TabStop = False
        Me.PicSzak4_0_Bkf01.Visible = False
        '
        'PicSzak4_0_Val00
        '
        Me.PicSzak4_0_Val00.Location = New System.Drawing.Point(431, 130)
        Me.PicSzak4_0_Val00.Name = "PicSzak4_0_Val00"
        Me.PicSzak4_0_Val00.Size = New System.Drawing.Size(21, 14)
        Me.PicSzak4_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Val00.TabIndex = 239
        Me.PicSzak4_0_Val00.TabStop = False
        Me.PicSzak4_0_Val00.Visible = False
        '
        'PicSzak4_0_Val01
        '
        Me.PicSzak4_0_Val01.Location = New System.Drawing.Point(458, 129)
        Me.PicSzak4_0_Val01.Name = "PicSzak4_0_Val01"
        Me.PicSzak4_0_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSzak4_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Val01.TabIndex = 240
        Me.PicSzak4_0_Val01.TabStop = False
        Me.PicSzak4_0_Val01.Visible = False
        '
        'PicSzak4_0_Val02
        '
        Me.PicSzak4_0_Val02.Location = New System.Drawing.Point(482, 130)
        Me.PicSzak4_0_Val02.Name = "PicSzak4_0_Val02"
        Me.PicSzak4_0_Val02.Size = New System.Drawing.Size(19, 14)
        Me.PicSzak4_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Val02.TabIndex = 241
        Me.PicSzak4_0_Val02.TabStop = False
        Me.PicSzak4_0_Val02.Visible = False
        '
        'PicSzak4_0_Val03
        '
        Me.PicSzak4_0_Val03.Location = New System.Drawing.Point(507, 130)
        Me.PicSzak4_0_Val03.Name = "PicSzak4_0_Val03"
        Me.PicSzak4_0_Val03.Size = New System.Drawing.Size(17, 14)
        Me.PicSzak4_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Val03.TabIndex = 242
        Me.PicSzak4_0_Val03.TabStop = False
        Me.PicSzak4_0_Val03.Visible = False
        '
        'PicSzak4_0_Val04
        '
        Me.PicSzak4_0_Val04.Location = New System.Drawing.Point(530, 130)
        Me.PicSzak4_0_Val04.Name = "PicSzak4_0_Val04"
        Me.PicSzak4_0_Val04.Size = New System.Drawing.Size(16, 14)
        Me.PicSzak4_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Val04.TabIndex = 243
        Me.PicSzak4_0_Val04.TabStop = False
        Me.PicSzak4_0_Val04.Visible = False
        '
        'PicSzak4_0_Val05
        '
        Me.PicSzak4_0_Val05.Location = New System.Drawing.Point(552, 130)
        Me.PicSzak4_0_Val05.Name = "PicSzak4_0_Val05"
        Me.PicSzak4_0_Val05.Size = New System.Drawing.Size(17, 14)
        Me.PicSzak4_0_Val05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0_Val05.TabIndex = 244
        Me.PicSzak4_0_Val05.TabStop = False
        Me.PicSzak4_0_Val05.Visible = False
        '
        'PicSt2_Sfs2_0
        '
        Me.PicSt2_Sfs2_0.Location = New System.Drawing.Point(575, 130)
        Me.PicSt2_Sfs2_0.Name = "PicSt2_Sfs2_0"
        Me.PicSt2_Sfs2_0.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_0.TabIndex = 245
        Me.PicSt2_Sfs2_0.TabStop = False
        Me.PicSt2_Sfs2_0.Visible = False
        '
        'PicSt2_Sfs2_1
        '
        Me.PicSt2_Sfs2_1.Location = New System.Drawing.Point(598, 130)
        Me.PicSt2_Sfs2_1.Name = "PicSt2_Sfs2_1"
        Me.PicSt2_Sfs2_1.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_1.TabIndex = 246
        Me.PicSt2_Sfs2_1.TabStop = False
        Me.PicSt2_Sfs2_1.Visible = False
        '
        'PicSt2_Sfs2_2
        '
        Me.PicSt2_Sfs2_2.Location = New System.Drawing.Point(620, 130)
        Me.PicSt2_Sfs2_2.Name = "PicSt2_Sfs2_2"
        Me.PicSt2_Sfs2_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_2.TabIndex = 247
        Me.PicSt2_Sfs2_2.TabStop = False
        Me.PicSt2_Sfs2_2.Visible = False
        '
        'PicSt2_Sfs2_3
        '
        Me.PicSt2_Sfs2_3.Location = New System.Drawing.Point(642, 130)
        Me.PicSt2_Sfs2_3.Name = "PicSt2_Sfs2_3"
        Me.PicSt2_Sfs2_3.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_3.TabIndex = 248
        Me.PicSt2_Sfs2_3.TabStop = False
        Me.PicSt2_Sfs2_3.Visible = False
        '
        'PicSt2_Sfs2_4
        '
        Me.PicSt2_Sfs2_4.Location = New System.Drawing.Point(664, 130)
        Me.PicSt2_Sfs2_4.Name = "PicSt2_Sfs2_4"
        Me.PicSt2_Sfs2_4.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_4.TabIndex = 249
        Me.PicSt2_Sfs2_4.TabStop = False
        Me.PicSt2_Sfs2_4.Visible = False
        '
        'PicSt2_Sfs2_5
        '
        Me.PicSt2_Sfs2_5.Location = New System.Drawing.Point(686, 130)
        Me.PicSt2_Sfs2_5.Name = "PicSt2_Sfs2_5"
        Me.PicSt2_Sfs2_5.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5.TabIndex = 250
        Me.PicSt2_Sfs2_5.TabStop = False
        Me.PicSt2_Sfs2_5.Visible = False
        '
        'PicSt2_Sfs2_6
        '
        Me.PicSt2_Sfs2_6.Location = New System.Drawing.Point(708, 129)
        Me.PicSt2_Sfs2_6.Name = "PicSt2_Sfs2_6"
        Me.PicSt2_Sfs2_6.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_6.TabIndex = 251
        Me.PicSt2_Sfs2_6.TabStop = False
        Me.PicSt2_Sfs2_6.Visible = False
        '
        'PicSt2_Sfs2_7
        '
        Me.PicSt2_Sfs2_7.Location = New System.Drawing.Point(730, 129)
        Me.PicSt2_Sfs2_7.Name = "PicSt2_Sfs2_7"
        Me.PicSt2_Sfs2_7.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_7.TabIndex = 252
        Me.PicSt2_Sfs2_7.TabStop = False
        Me.PicSt2_Sfs2_7.Visible = False
        '
        'PicSt2_Sfs2_8
        '
        Me.PicSt2_Sfs2_8.Location = New System.Drawing.Point(752, 129)
        Me.PicSt2_Sfs2_8.Name = "PicSt2_Sfs2_8"
        Me.PicSt2_Sfs2_8.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8.TabIndex = 253
        Me.PicSt2_Sfs2_8.TabStop = False
        Me.PicSt2_Sfs2_8.Visible = False
        '
        'PicSt2_Sfs2_9
        '
        Me.PicSt2_Sfs2_9.Location = New System.Drawing.Point(773, 130)
        Me.PicSt2_Sfs2_9.Name = "PicSt2_Sfs2_9"
        Me.PicSt2_Sfs2_9.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_9.TabIndex = 254
        Me.PicSt2_Sfs2_9.TabStop = False
        Me.PicSt2_Sfs2_9.Visible = False
        '
        'PicSt2_Sfs2_10
        '
        Me.PicSt2_Sfs2_10.Location = New System.Drawing.Point(796, 129)
        Me.PicSt2_Sfs2_10.Name = "PicSt2_Sfs2_10"
        Me.PicSt2_Sfs2_10.Size = New System.Drawing.Size(14, 15)
        Me.PicSt2_Sfs2_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_10.TabIndex = 255
        Me.PicSt2_Sfs2_10.TabStop = False
        Me.PicSt2_Sfs2_10.Visible = False
        '
        'PicSt2_Sfs2_11
        '
        Me.PicSt2_Sfs2_11.Location = New System.Drawing.Point(816, 130)
        Me.PicSt2_Sfs2_11.Name = "PicSt2_Sfs2_11"
        Me.PicSt2_Sfs2_11.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Sfs2_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_11.TabIndex = 256
        Me.PicSt2_Sfs2_11.TabStop = False
        Me.PicSt2_Sfs2_11.Visible = False
        '
        'PicSt2_Sfs2_15_Bkf00
        '
        Me.PicSt2_Sfs2_15_Bkf00.Location = New System.Drawing.Point(837, 130)
        Me.PicSt2_Sfs2_15_Bkf00.Name = "PicSt2_Sfs2_15_Bkf00"
        Me.PicSt2_Sfs2_15_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs2_15_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_15_Bkf00.TabIndex = 257
        Me.PicSt2_Sfs2_15_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_15_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_12_Bkf00
        '
        Me.PicSt2_Sfs2_12_Bkf00.Location = New System.Drawing.Point(860, 129)
        Me.PicSt2_Sfs2_12_Bkf00.Name = "PicSt2_Sfs2_12_Bkf00"
        Me.PicSt2_Sfs2_12_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_12_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_12_Bkf00.TabIndex = 258
        Me.PicSt2_Sfs2_12_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_12_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_16_Bkf00
        '
        Me.PicSt2_Sfs2_16_Bkf00.Location = New System.Drawing.Point(882, 130)
        Me.PicSt2_Sfs2_16_Bkf00.Name = "PicSt2_Sfs2_16_Bkf00"
        Me.PicSt2_Sfs2_16_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs2_16_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_16_Bkf00.TabIndex = 259
        Me.PicSt2_Sfs2_16_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_16_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_13_Bkf00
        '
        Me.PicSt2_Sfs2_13_Bkf00.Location = New System.Drawing.Point(905, 130)
        Me.PicSt2_Sfs2_13_Bkf00.Name = "PicSt2_Sfs2_13_Bkf00"
        Me.PicSt2_Sfs2_13_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs2_13_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_13_Bkf00.TabIndex = 260
        Me.PicSt2_Sfs2_13_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_13_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_14_Bkf00
        '
        Me.PicSt2_Sfs2_14_Bkf00.Location = New System.Drawing.Point(928, 130)
        Me.PicSt2_Sfs2_14_Bkf00.Name = "PicSt2_Sfs2_14_Bkf00"
        Me.PicSt2_Sfs2_14_Bkf00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs2_14_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_14_Bkf00.TabIndex = 261
        Me.PicSt2_Sfs2_14_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_14_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_17_Val00
        '
        Me.PicSt2_Sfs2_17_Val00.Location = New System.Drawing.Point(952, 130)
        Me.PicSt2_Sfs2_17_Val00.Name = "PicSt2_Sfs2_17_Val00"
        Me.PicSt2_Sfs2_17_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs2_17_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_17_Val00.TabIndex = 262
        Me.PicSt2_Sfs2_17_Val00.TabStop = False
        Me.PicSt2_Sfs2_17_Val00.Visible = False
        '
        'PicSt2_Sfs2_0_Val00
        '
        Me.PicSt2_Sfs2_0_Val00.Location = New System.Drawing.Point(976, 130)
        Me.PicSt2_Sfs2_0_Val00.Name = "PicSt2_Sfs2_0_Val00"
        Me.PicSt2_Sfs2_0_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_0_Val00.TabIndex = 263
        Me.PicSt2_Sfs2_0_Val00.TabStop = False
        Me.PicSt2_Sfs2_0_Val00.Visible = False
        '
        'PicSt2_Sfs2_3_Val00
        '
        Me.PicSt2_Sfs2_3_Val00.Location = New System.Drawing.Point(998, 130)
        Me.PicSt2_Sfs2_3_Val00.Name = "PicSt2_Sfs2_3_Val00"
        Me.PicSt2_Sfs2_3_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_3_Val00.TabIndex = 264
        Me.PicSt2_Sfs2_3_Val00.TabStop = False
        Me.PicSt2_Sfs2_3_Val00.Visible = False
        '
        'PicSt2_Sfs2_4_Val00
        '
        Me.PicSt2_Sfs2_4_Val00.Location = New System.Drawing.Point(1020, 130)
        Me.PicSt2_Sfs2_4_Val00.Name = "PicSt2_Sfs2_4_Val00"
        Me.PicSt2_Sfs2_4_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_4_Val00.TabIndex = 265
        Me.PicSt2_Sfs2_4_Val00.TabStop = False
        Me.PicSt2_Sfs2_4_Val00.Visible = False
        '
        'PicSt2_Sfs2_3_Val01
        '
        Me.PicSt2_Sfs2_3_Val01.Location = New System.Drawing.Point(1043, 130)
        Me.PicSt2_Sfs2_3_Val01.Name = "PicSt2_Sfs2_3_Val01"
        Me.PicSt2_Sfs2_3_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_3_Val01.TabIndex = 266
        Me.PicSt2_Sfs2_3_Val01.TabStop = False
        Me.PicSt2_Sfs2_3_Val01.Visible = False
        '
        'PicSt2_Sfs2_9_Val00
        '
        Me.PicSt2_Sfs2_9_Val00.Location = New System.Drawing.Point(1065, 130)
        Me.PicSt2_Sfs2_9_Val00.Name = "PicSt2_Sfs2_9_Val00"
        Me.PicSt2_Sfs2_9_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs2_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_9_Val00.TabIndex = 267
        Me.PicSt2_Sfs2_9_Val00.TabStop = False
        Me.PicSt2_Sfs2_9_Val00.Visible = False
        '
        'PicSt2_Sfs2_11_Val00
        '
        Me.PicSt2_Sfs2_11_Val00.Location = New System.Drawing.Point(1089, 130)
        Me.PicSt2_Sfs2_11_Val00.Name = "PicSt2_Sfs2_11_Val00"
        Me.PicSt2_Sfs2_11_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs2_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_11_Val00.TabIndex = 268
        Me.PicSt2_Sfs2_11_Val00.TabStop = False
        Me.PicSt2_Sfs2_11_Val00.Visible = False
        '
        'PicSt2_Sfs2_10_Val00
        '
        Me.PicSt2_Sfs2_10_Val00.Location = New System.Drawing.Point(1113, 130)
        Me.PicSt2_Sfs2_10_Val00.Name = "PicSt2_Sfs2_10_Val00"
        Me.PicSt2_Sfs2_10_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs2_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_10_Val00.TabIndex = 269
        Me.PicSt2_Sfs2_10_Val00.TabStop = False
        Me.PicSt2_Sfs2_10_Val00.Visible = False
        '
        'PicSt2_Sfs2_4_Val01
        '
        Me.PicSt2_Sfs2_4_Val01.Location = New System.Drawing.Point(1137, 130)
        Me.PicSt2_Sfs2_4_Val01.Name = "PicSt2_Sfs2_4_Val01"
        Me.PicSt2_Sfs2_4_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_4_Val01.TabIndex = 270
        Me.PicSt2_Sfs2_4_Val01.TabStop = False
        Me.PicSt2_Sfs2_4_Val01.Visible = False
        '
        'PicSt2_Sfs2_5_Val00
        '
        Me.PicSt2_Sfs2_5_Val00.Location = New System.Drawing.Point(1159, 130)
        Me.PicSt2_Sfs2_5_Val00.Name = "PicSt2_Sfs2_5_Val00"
        Me.PicSt2_Sfs2_5_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5_Val00.TabIndex = 271
        Me.PicSt2_Sfs2_5_Val00.TabStop = False
        Me.PicSt2_Sfs2_5_Val00.Visible = False
        '
        'PicSt2_Sfs2_9_Val01
        '
        Me.PicSt2_Sfs2_9_Val01.Location = New System.Drawing.Point(1181, 130)
        Me.PicSt2_Sfs2_9_Val01.Name = "PicSt2_Sfs2_9_Val01"
        Me.PicSt2_Sfs2_9_Val01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs2_9_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_9_Val01.TabIndex = 272
        Me.PicSt2_Sfs2_9_Val01.TabStop = False
        Me.PicSt2_Sfs2_9_Val01.Visible = False
        '
        'PicSt2_Fbs0_0
        '
        Me.PicSt2_Fbs0_0.Location = New System.Drawing.Point(1205, 130)
        Me.PicSt2_Fbs0_0.Name = "PicSt2_Fbs0_0"
        Me.PicSt2_Fbs0_0.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_0.TabIndex = 273
        Me.PicSt2_Fbs0_0.TabStop = False
        Me.PicSt2_Fbs0_0.Visible = False
        '
        'PicSt2_Fbs0_1
        '
        Me.PicSt2_Fbs0_1.Location = New System.Drawing.Point(1228, 130)
        Me.PicSt2_Fbs0_1.Name = "PicSt2_Fbs0_1"
        Me.PicSt2_Fbs0_1.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_1.TabIndex = 274
        Me.PicSt2_Fbs0_1.TabStop = False
        Me.PicSt2_Fbs0_1.Visible = False
        '
        'PicSt2_Fbs0_2
        '
        Me.PicSt2_Fbs0_2.Location = New System.Drawing.Point(1250, 130)
        Me.PicSt2_Fbs0_2.Name = "PicSt2_Fbs0_2"
        Me.PicSt2_Fbs0_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_2.TabIndex = 275
        Me.PicSt2_Fbs0_2.TabStop = False
        Me.PicSt2_Fbs0_2.Visible = False
        '
        'PicSt2_Fbs0_3
        '
        Me.PicSt2_Fbs0_3.Location = New System.Drawing.Point(0, 150)
        Me.PicSt2_Fbs0_3.Name = "PicSt2_Fbs0_3"
        Me.PicSt2_Fbs0_3.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_3.TabIndex = 276
        Me.PicSt2_Fbs0_3.TabStop = False
        Me.PicSt2_Fbs0_3.Visible = False
        '
        'PicSt2_Fbs0_5
        '
        Me.PicSt2_Fbs0_5.Location = New System.Drawing.Point(23, 150)
        Me.PicSt2_Fbs0_5.Name = "PicSt2_Fbs0_5"
        Me.PicSt2_Fbs0_5.Size = New System.Drawing.Size(18, 17)
        Me.PicSt2_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5.TabIndex = 277
        Me.PicSt2_Fbs0_5.TabStop = False
        Me.PicSt2_Fbs0_5.Visible = False
        '
        'PicSt2_Fbs0_4
        '
        Me.PicSt2_Fbs0_4.Location = New System.Drawing.Point(47, 150)
        Me.PicSt2_Fbs0_4.Name = "PicSt2_Fbs0_4"
        Me.PicSt2_Fbs0_4.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_4.TabIndex = 278
        Me.PicSt2_Fbs0_4.TabStop = False
        Me.PicSt2_Fbs0_4.Visible = False
        '
        'PicSt2_Fbs0_6
        '
        Me.PicSt2_Fbs0_6.Location = New System.Drawing.Point(72, 150)
        Me.PicSt2_Fbs0_6.Name = "PicSt2_Fbs0_6"
        Me.PicSt2_Fbs0_6.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6.TabIndex = 279
        Me.PicSt2_Fbs0_6.TabStop = False
        Me.PicSt2_Fbs0_6.Visible = False
        '
        'PicSt2_Fbs0_7
        '
        Me.PicSt2_Fbs0_7.Location = New System.Drawing.Point(95, 150)
        Me.PicSt2_Fbs0_7.Name = "PicSt2_Fbs0_7"
        Me.PicSt2_Fbs0_7.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_7.TabIndex = 280
        Me.PicSt2_Fbs0_7.TabStop = False
        Me.PicSt2_Fbs0_7.Visible = False
        '
        'PicSt2_Fbs0_8
        '
        Me.PicSt2_Fbs0_8.Location = New System.Drawing.Point(118, 150)
        Me.PicSt2_Fbs0_8.Name = "PicSt2_Fbs0_8"
        Me.PicSt2_Fbs0_8.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8.TabIndex = 281
        Me.PicSt2_Fbs0_8.TabStop = False
        Me.PicSt2_Fbs0_8.Visible = False
        '
        'PicSt2_Fbs0_9
        '
        Me.PicSt2_Fbs0_9.Location = New System.Drawing.Point(141, 150)
        Me.PicSt2_Fbs0_9.Name = "PicSt2_Fbs0_9"
        Me.PicSt2_Fbs0_9.Size = New System.Drawing.Size(18, 17)
        Me.PicSt2_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_9.TabIndex = 282
        Me.PicSt2_Fbs0_9.TabStop = False
        Me.PicSt2_Fbs0_9.Visible = False
        '
        'PicSt2_Fbs0_10
        '
        Me.PicSt2_Fbs0_10.Location = New System.Drawing.Point(165, 150)
        Me.PicSt2_Fbs0_10.Name = "PicSt2_Fbs0_10"
        Me.PicSt2_Fbs0_10.Size = New System.Drawing.Size(18, 17)
        Me.PicSt2_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_10.TabIndex = 283
        Me.PicSt2_Fbs0_10.TabStop = False
        Me.PicSt2_Fbs0_10.Visible = False
        '
        'PicSt2_Fbs0_11_Bkf00
        '
        Me.PicSt2_Fbs0_11_Bkf00.Location = New System.Drawing.Point(189, 150)
        Me.PicSt2_Fbs0_11_Bkf00.Name = "PicSt2_Fbs0_11_Bkf00"
        Me.PicSt2_Fbs0_11_Bkf00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Fbs0_11_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_11_Bkf00.TabIndex = 284
        Me.PicSt2_Fbs0_11_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_11_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_12_Bkf00
        '
        Me.PicSt2_Fbs0_12_Bkf00.Location = New System.Drawing.Point(214, 150)
        Me.PicSt2_Fbs0_12_Bkf00.Name = "PicSt2_Fbs0_12_Bkf00"
        Me.PicSt2_Fbs0_12_Bkf00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_12_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_12_Bkf00.TabIndex = 285
        Me.PicSt2_Fbs0_12_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_12_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_13_Bkf00
        '
        Me.PicSt2_Fbs0_13_Bkf00.Location = New System.Drawing.Point(237, 150)
        Me.PicSt2_Fbs0_13_Bkf00.Name = "PicSt2_Fbs0_13_Bkf00"
        Me.PicSt2_Fbs0_13_Bkf00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt2_Fbs0_13_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_13_Bkf00.TabIndex = 286
        Me.PicSt2_Fbs0_13_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_13_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_14_Bkf00
        '
        Me.PicSt2_Fbs0_14_Bkf00.Location = New System.Drawing.Point(261, 150)
        Me.PicSt2_Fbs0_14_Bkf00.Name = "PicSt2_Fbs0_14_Bkf00"
        Me.PicSt2_Fbs0_14_Bkf00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_14_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_14_Bkf00.TabIndex = 287
        Me.PicSt2_Fbs0_14_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_14_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_15_Hou00
        '
        Me.PicSt2_Fbs0_15_Hou00.Location = New System.Drawing.Point(284, 150)
        Me.PicSt2_Fbs0_15_Hou00.Name = "PicSt2_Fbs0_15_Hou00"
        Me.PicSt2_Fbs0_15_Hou00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_15_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_15_Hou00.TabIndex = 288
        Me.PicSt2_Fbs0_15_Hou00.TabStop = False
        Me.PicSt2_Fbs0_15_Hou00.Visible = False
        '
        'PicSt2_Fbs0_0_Val00
        '
        Me.PicSt2_Fbs0_0_Val00.Location = New System.Drawing.Point(307, 150)
        Me.PicSt2_Fbs0_0_Val00.Name = "PicSt2_Fbs0_0_Val00"
        Me.PicSt2_Fbs0_0_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_0_Val00.TabIndex = 289
        Me.PicSt2_Fbs0_0_Val00.TabStop = False
        Me.PicSt2_Fbs0_0_Val00.Visible = False
        '
        'PicSt2_Fbs0_1_Val00
        '
        Me.PicSt2_Fbs0_1_Val00.Location = New System.Drawing.Point(330, 150)
        Me.PicSt2_Fbs0_1_Val00.Name = "PicSt2_Fbs0_1_Val00"
        Me.PicSt2_Fbs0_1_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_1_Val00.TabIndex = 290
        Me.PicSt2_Fbs0_1_Val00.TabStop = False
        Me.PicSt2_Fbs0_1_Val00.Visible = False
        '
        'PicSt2_Fbs0_2_Val00
        '
        Me.PicSt2_Fbs0_2_Val00.Location = New System.Drawing.Point(355, 150)
        Me.PicSt2_Fbs0_2_Val00.Name = "PicSt2_Fbs0_2_Val00"
        Me.PicSt2_Fbs0_2_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_2_Val00.TabIndex = 291
        Me.PicSt2_Fbs0_2_Val00.TabStop = False
        Me.PicSt2_Fbs0_2_Val00.Visible = False
        '
        'PicSt2_Fbs0_2_Val01
        '
        Me.PicSt2_Fbs0_2_Val01.Location = New System.Drawing.Point(380, 150)
        Me.PicSt2_Fbs0_2_Val01.Name = "PicSt2_Fbs0_2_Val01"
        Me.PicSt2_Fbs0_2_Val01.Size = New System.Drawing.Size(20, 17)
        Me.PicSt2_Fbs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_2_Val01.TabIndex = 292
        Me.PicSt2_Fbs0_2_Val01.TabStop = False
        Me.PicSt2_Fbs0_2_Val01.Visible = False
        '
        'PicSt2_Fbs0_15_Hou00_Val00
        '
        Me.PicSt2_Fbs0_15_Hou00_Val00.Location = New System.Drawing.Point(406, 150)
        Me.PicSt2_Fbs0_15_Hou00_Val00.Name = "PicSt2_Fbs0_15_Hou00_Val00"
        Me.PicSt2_Fbs0_15_Hou00_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Fbs0_15_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_15_Hou00_Val00.TabIndex = 293
        Me.PicSt2_Fbs0_15_Hou00_Val00.TabStop = False
        Me.PicSt2_Fbs0_15_Hou00_Val00.Visible = False
        '
        'PicSt2_Fbs0_6_Val00
        '
        Me.PicSt2_Fbs0_6_Val00.Location = New System.Drawing.Point(431, 150)
        Me.PicSt2_Fbs0_6_Val00.Name = "PicSt2_Fbs0_6_Val00"
        Me.PicSt2_Fbs0_6_Val00.Size = New System.Drawing.Size(21, 17)
        Me.PicSt2_Fbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6_Val00.TabIndex = 294
        Me.PicSt2_Fbs0_6_Val00.TabStop = False
        Me.PicSt2_Fbs0_6_Val00.Visible = False
        '
        'PicSt2_Fbs0_3_Val00
        '
        Me.PicSt2_Fbs0_3_Val00.Location = New System.Drawing.Point(458, 150)
        Me.PicSt2_Fbs0_3_Val00.Name = "PicSt2_Fbs0_3_Val00"
        Me.PicSt2_Fbs0_3_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt2_Fbs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_3_Val00.TabIndex = 295
        Me.PicSt2_Fbs0_3_Val00.TabStop = False
        Me.PicSt2_Fbs0_3_Val00.Visible = False
        '
        'PicSt2_Fbs0_8_Val00
        '
        Me.PicSt2_Fbs0_8_Val00.Location = New System.Drawing.Point(482, 150)
        Me.PicSt2_Fbs0_8_Val00.Name = "PicSt2_Fbs0_8_Val00"
        Me.PicSt2_Fbs0_8_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Fbs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8_Val00.TabIndex = 296
        Me.PicSt2_Fbs0_8_Val00.TabStop = False
        Me.PicSt2_Fbs0_8_Val00.Visible = False
        '
        'PicSt2_Fbs0_3_Val01
        '
        Me.PicSt2_Fbs0_3_Val01.Location = New System.Drawing.Point(507, 150)
        Me.PicSt2_Fbs0_3_Val01.Name = "PicSt2_Fbs0_3_Val01"
        Me.PicSt2_Fbs0_3_Val01.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_3_Val01.TabIndex = 297
        Me.PicSt2_Fbs0_3_Val01.TabStop = False
        Me.PicSt2_Fbs0_3_Val01.Visible = False
        '
        'PicSt2_Fbs0_8_Val01
        '
        Me.PicSt2_Fbs0_8_Val01.Location = New System.Drawing.Point(530, 150)
        Me.PicSt2_Fbs0_8_Val01.Name = "PicSt2_Fbs0_8_Val01"
        Me.PicSt2_Fbs0_8_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt2_Fbs0_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8_Val01.TabIndex = 298
        Me.PicSt2_Fbs0_8_Val01.TabStop = False
        Me.PicSt2_Fbs0_8_Val01.Visible = False
        '
        'PicSt2_Fbs0_5_Val00
        '
        Me.PicSt2_Fbs0_5_Val00.Location = New System.Drawing.Point(552, 150)
        Me.PicSt2_Fbs0_5_Val00.Name = "PicSt2_Fbs0_5_Val00"
        Me.PicSt2_Fbs0_5_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5_Val00.TabIndex = 299
        Me.PicSt2_Fbs0_5_Val00.TabStop = False
        Me.PicSt2_Fbs0_5_Val00.Visible = False
        '
        'PicSt2_Fbs0_8_Val02
        '
        Me.PicSt2_Fbs0_8_Val02.Location = New System.Drawing.Point(575, 150)
        Me.PicSt2_Fbs0_8_Val02.Name = "PicSt2_Fbs0_8_Val02"
        Me.PicSt2_Fbs0_8_Val02.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Fbs0_8_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8_Val02.TabIndex = 300
        Me.PicSt2_Fbs0_8_Val02.TabStop = False
        Me.PicSt2_Fbs0_8_Val02.Visible = False
        '
        'PicSt2_Fbs0_8_Val03
        '
        Me.PicSt2_Fbs0_8_Val03.Location = New System.Drawing.Point(598, 150)
        Me.PicSt2_Fbs0_8_Val03.Name = "PicSt2_Fbs0_8_Val03"
        Me.PicSt2_Fbs0_8_Val03.Size = New System.Drawing.Size(16, 17)
        Me.PicSt2_Fbs0_8_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8_Val03.TabIndex = 301
        Me.PicSt2_Fbs0_8_Val03.TabStop = False
        Me.PicSt2_Fbs0_8_Val03.Visible = False
        '
        'PicSt2_Fbs0_9_Val00
        '
        Me.PicSt2_Fbs0_9_Val00.Location = New System.Drawing.Point(620, 150)
        Me.PicSt2_Fbs0_9_Val00.Name = "PicSt2_Fbs0_9_Val00"
        Me.PicSt2_Fbs0_9_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt2_Fbs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_9_Val00.TabIndex = 302
        Me.PicSt2_Fbs0_9_Val00.TabStop = False
        Me.PicSt2_Fbs0_9_Val00.Visible = False
        '
        'PicSt2_Fbs0_3_Val02
        '
        Me.PicSt2_Fbs0_3_Val02.Location = New System.Drawing.Point(642, 150)
        Me.PicSt2_Fbs0_3_Val02.Name = "PicSt2_Fbs0_3_Val02"
        Me.PicSt2_Fbs0_3_Val02.Size = New System.Drawing.Size(16, 17)
        Me.PicSt2_Fbs0_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_3_Val02.TabIndex = 303
        Me.PicSt2_Fbs0_3_Val02.TabStop = False
        Me.PicSt2_Fbs0_3_Val02.Visible = False
        '
        'PicBack2_0_0
        '
        Me.PicBack2_0_0.Location = New System.Drawing.Point(664, 150)
        Me.PicBack2_0_0.Name = "PicBack2_0_0"
        Me.PicBack2_0_0.Size = New System.Drawing.Size(16, 17)
        Me.PicBack2_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack2_0_0.TabIndex = 304
        Me.PicBack2_0_0.TabStop = False
        Me.PicBack2_0_0.Visible = False
        '
        'PicBack2_0_0_Bou01
        '
        Me.PicBack2_0_0_Bou01.Location = New System.Drawing.Point(686, 150)
        Me.PicBack2_0_0_Bou01.Name = "PicBack2_0_0_Bou01"
        Me.PicBack2_0_0_Bou01.Size = New System.Drawing.Size(16, 17)
        Me.PicBack2_0_0_Bou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack2_0_0_Bou01.TabIndex = 305
        Me.PicBack2_0_0_Bou01.TabStop = False
        Me.PicBack2_0_0_Bou01.Visible = False
        '
        'PicBack2_0_0_Bou02
        '
        Me.PicBack2_0_0_Bou02.Location = New System.Drawing.Point(708, 150)
        Me.PicBack2_0_0_Bou02.Name = "PicBack2_0_0_Bou02"
        Me.PicBack2_0_0_Bou02.Size = New System.Drawing.Size(16, 17)
        Me.PicBack2_0_0_Bou02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack2_0_0_Bou02.TabIndex = 306
        Me.PicBack2_0_0_Bou02.TabStop = False
        Me.PicBack2_0_0_Bou02.Visible = False
        '
        'PicBack3_0_0
        '
        Me.PicBack3_0_0.Location = New System.Drawing.Point(730, 150)
        Me.PicBack3_0_0.Name = "PicBack3_0_0"
        Me.PicBack3_0_0.Size = New System.Drawing.Size(16, 17)
        Me.PicBack3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0.TabIndex = 307
        Me.PicBack3_0_0.TabStop = False
        Me.PicBack3_0_0.Visible = False
        '
        'PicBack0_0_0_Wu0_0_0
        '
        Me.PicBack0_0_0_Wu0_0_0.Location = New System.Drawing.Point(752, 150)
        Me.PicBack0_0_0_Wu0_0_0.Name = "PicBack0_0_0_Wu0_0_0"
        Me.PicBack0_0_0_Wu0_0_0.Size = New System.Drawing.Size(15, 17)
        Me.PicBack0_0_0_Wu0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0_Wu0_0_0.TabIndex = 308
        Me.PicBack0_0_0_Wu0_0_0.TabStop = False
        Me.PicBack0_0_0_Wu0_0_0.Visible = False
        '
        'PicBack0_0_0_Wd0_0_0
        '
        Me.PicBack0_0_0_Wd0_0_0.Location = New System.Drawing.Point(773, 150)
        Me.PicBack0_0_0_Wd0_0_0.Name = "PicBack0_0_0_Wd0_0_0"
        Me.PicBack0_0_0_Wd0_0_0.Size = New System.Drawing.Size(17, 17)
        Me.PicBack0_0_0_Wd0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0_Wd0_0_0.TabIndex = 309
        Me.PicBack0_0_0_Wd0_0_0.TabStop = False
        Me.PicBack0_0_0_Wd0_0_0.Visible = False
        '
        'PicSt3_S_Hou0_0
        '
        Me.PicSt3_S_Hou0_0.Location = New System.Drawing.Point(796, 150)
        Me.PicSt3_S_Hou0_0.Name = "PicSt3_S_Hou0_0"
        Me.PicSt3_S_Hou0_0.Size = New System.Drawing.Size(14, 17)
        Me.PicSt3_S_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou0_0.TabIndex = 310
        Me.PicSt3_S_Hou0_0.TabStop = False
        Me.PicSt3_S_Hou0_0.Visible = False
        '
        'PicSt3_S_Hou0_1
        '
        Me.PicSt3_S_Hou0_1.Location = New System.Drawing.Point(816, 150)
        Me.PicSt3_S_Hou0_1.Name = "PicSt3_S_Hou0_1"
        Me.PicSt3_S_Hou0_1.Size = New System.Drawing.Size(15, 17)
        Me.PicSt3_S_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou0_1.TabIndex = 311
        Me.PicSt3_S_Hou0_1.TabStop = False
        Me.PicSt3_S_Hou0_1.Visible = False
        '
        'PicSt3_S_Hou0_2
        '
        Me.PicSt3_S_Hou0_2.Location = New System.Drawing.Point(837, 150)
        Me.PicSt3_S_Hou0_2.Name = "PicSt3_S_Hou0_2"
        Me.PicSt3_S_Hou0_2.Size = New System.Drawing.Size(17, 17)
        Me.PicSt3_S_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou0_2.TabIndex = 312
        Me.PicSt3_S_Hou0_2.TabStop = False
        Me.PicSt3_S_Hou0_2.Visible = False
        '
        'PicSt3_S_Hou0_0_BKf00
        '
        Me.PicSt3_S_Hou0_0_BKf00.Location = New System.Drawing.Point(860, 150)
        Me.PicSt3_S_Hou0_0_BKf00.Name = "PicSt3_S_Hou0_0_BKf00"
        Me.PicSt3_S_Hou0_0_BKf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt3_S_Hou0_0_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou0_0_BKf00.TabIndex = 313
        Me.PicSt3_S_Hou0_0_BKf00.TabStop = False
        Me.PicSt3_S_Hou0_0_BKf00.Visible = False
        '
        'PicSt3_S_Hou0_2_Val00
        '
        Me.PicSt3_S_Hou0_2_Val00.Location = New System.Drawing.Point(882, 150)
        Me.PicSt3_S_Hou0_2_Val00.Name = "PicSt3_S_Hou0_2_Val00"
        Me.PicSt3_S_Hou0_2_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt3_S_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou0_2_Val00.TabIndex = 314
        Me.PicSt3_S_Hou0_2_Val00.TabStop = False
        Me.PicSt3_S_Hou0_2_Val00.Visible = False
        '
        'PicSt3_S_Hou0_1_Val00
        '
        Me.PicSt3_S_Hou0_1_Val00.Location = New System.Drawing.Point(905, 150)
        Me.PicSt3_S_Hou0_1_Val00.Name = "PicSt3_S_Hou0_1_Val00"
        Me.PicSt3_S_Hou0_1_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt3_S_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou0_1_Val00.TabIndex = 315
        Me.PicSt3_S_Hou0_1_Val00.TabStop = False
        Me.PicSt3_S_Hou0_1_Val00.Visible = False
        '
        'PicSzak5_0
        '
        Me.PicSzak5_0.Location = New System.Drawing.Point(928, 150)
        Me.PicSzak5_0.Name = "PicSzak5_0"
        Me.PicSzak5_0.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak5_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0.TabIndex = 316
        Me.PicSzak5_0.TabStop = False
        Me.PicSzak5_0.Visible = False
        '
        'PicSzak5_0_Bkf01
        '
        Me.PicSzak5_0_Bkf01.Location = New System.Drawing.Point(952, 150)
        Me.PicSzak5_0_Bkf01.Name = "PicSzak5_0_Bkf01"
        Me.PicSzak5_0_Bkf01.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak5_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Bkf01.TabIndex = 317
        Me.PicSzak5_0_Bkf01.TabStop = False
        Me.PicSzak5_0_Bkf01.Visible = False
        '
        'PicSzak5_0_Bkf00
        '
        Me.PicSzak5_0_Bkf00.Location = New System.Drawing.Point(976, 150)
        Me.PicSzak5_0_Bkf00.Name = "PicSzak5_0_Bkf00"
        Me.PicSzak5_0_Bkf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak5_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Bkf00.TabIndex = 318
        Me.PicSzak5_0_Bkf00.TabStop = False
        Me.PicSzak5_0_Bkf00.Visible = False
        '
        'PicSzak5_0_Val00
        '
        Me.PicSzak5_0_Val00.Location = New System.Drawing.Point(998, 150)
        Me.PicSzak5_0_Val00.Name = "PicSzak5_0_Val00"
        Me.PicSzak5_0_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak5_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Val00.TabIndex = 319
        Me.PicSzak5_0_Val00.TabStop = False
        Me.PicSzak5_0_Val00.Visible = False
        '
        'PicSzak5_0_Val01
        '
        Me.PicSzak5_0_Val01.Location = New System.Drawing.Point(1020, 150)
        Me.PicSzak5_0_Val01.Name = "PicSzak5_0_Val01"
        Me.PicSzak5_0_Val01.Size = New System.Drawing.Size(17, 17)
        Me.PicSzak5_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Val01.TabIndex = 320
        Me.PicSzak5_0_Val01.TabStop = False
        Me.PicSzak5_0_Val01.Visible = False
        '
        'PicSzak5_0_Val02
        '
        Me.PicSzak5_0_Val02.Location = New System.Drawing.Point(1043, 150)
        Me.PicSzak5_0_Val02.Name = "PicSzak5_0_Val02"
        Me.PicSzak5_0_Val02.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak5_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Val02.TabIndex = 321
        Me.PicSzak5_0_Val02.TabStop = False
        Me.PicSzak5_0_Val02.Visible = False
        '
        'PicSzak5_0_Val05
        '
        Me.PicSzak5_0_Val05.Location = New System.Drawing.Point(1065, 150)
        Me.PicSzak5_0_Val05.Name = "PicSzak5_0_Val05"
        Me.PicSzak5_0_Val05.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak5_0_Val05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Val05.TabIndex = 322
        Me.PicSzak5_0_Val05.TabStop = False
        Me.PicSzak5_0_Val05.Visible = False
        '
        'PicSzak5_0_Val04
        '
        Me.PicSzak5_0_Val04.Location = New System.Drawing.Point(1089, 150)
        Me.PicSzak5_0_Val04.Name = "PicSzak5_0_Val04"
        Me.PicSzak5_0_Val04.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak5_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Val04.TabIndex = 323
        Me.PicSzak5_0_Val04.TabStop = False
        Me.PicSzak5_0_Val04.Visible = False
        '
        'PicSzak5_0_Val03
        '
        Me.PicSzak5_0_Val03.Location = New System.Drawing.Point(1113, 150)
        Me.PicSzak5_0_Val03.Name = "PicSzak5_0_Val03"
        Me.PicSzak5_0_Val03.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak5_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_0_Val03.TabIndex = 324
        Me.PicSzak5_0_Val03.TabStop = False
        Me.PicSzak5_0_Val03.Visible = False
        '
        'PicSt3_Sfs0_0
        '
        Me.PicSt3_Sfs0_0.Location = New System.Drawing.Point(1137, 150)
        Me.PicSt3_Sfs0_0.Name = "PicSt3_Sfs0_0"
        Me.PicSt3_Sfs0_0.Size = New System.Drawing.Size(16, 17)
        Me.PicSt3_Sfs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0.TabIndex = 325
        Me.PicSt3_Sfs0_0.TabStop = False
        Me.PicSt3_Sfs0_0.Visible = False
        '
        'PicSt3_Sfs0_1
        '
        Me.PicSt3_Sfs0_1.Location = New System.Drawing.Point(1159, 150)
        Me.PicSt3_Sfs0_1.Name = "PicSt3_Sfs0_1"
        Me.PicSt3_Sfs0_1.Size = New System.Drawing.Size(16, 17)
        Me.PicSt3_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1.TabIndex = 326
        Me.PicSt3_Sfs0_1.TabStop = False
        Me.PicSt3_Sfs0_1.Visible = False
        '
        'PicSt3_Sfs0_3_Bkf00
        '
        Me.PicSt3_Sfs0_3_Bkf00.Location = New System.Drawing.Point(1181, 150)
        Me.PicSt3_Sfs0_3_Bkf00.Name = "PicSt3_Sfs0_3_Bkf00"
        Me.PicSt3_Sfs0_3_Bkf00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt3_Sfs0_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_3_Bkf00.TabIndex = 327
        Me.PicSt3_Sfs0_3_Bkf00.TabStop = False
        Me.PicSt3_Sfs0_3_Bkf00.Visible = False
        '
        'PicSt3_Sfs0_2_Bkf00
        '
        Me.PicSt3_Sfs0_2_Bkf00.Location = New System.Drawing.Point(1205, 150)
        Me.PicSt3_Sfs0_2_Bkf00.Name = "PicSt3_Sfs0_2_Bkf00"
        Me.PicSt3_Sfs0_2_Bkf00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt3_Sfs0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Bkf00.TabIndex = 328
        Me.PicSt3_Sfs0_2_Bkf00.TabStop = False
        Me.PicSt3_Sfs0_2_Bkf00.Visible = False
        '
        'PicSt3_Sfs0_0_Val00
        '
        Me.PicSt3_Sfs0_0_Val00.Location = New System.Drawing.Point(1228, 150)
        Me.PicSt3_Sfs0_0_Val00.Name = "PicSt3_Sfs0_0_Val00"
        Me.PicSt3_Sfs0_0_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt3_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Val00.TabIndex = 329
        Me.PicSt3_Sfs0_0_Val00.TabStop = False
        Me.PicSt3_Sfs0_0_Val00.Visible = False
        '
        'PicSt3_Sfs0_1_Val00
        '
        Me.PicSt3_Sfs0_1_Val00.Location = New System.Drawing.Point(1250, 150)
        Me.PicSt3_Sfs0_1_Val00.Name = "PicSt3_Sfs0_1_Val00"
        Me.PicSt3_Sfs0_1_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt3_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Val00.TabIndex = 330
        Me.PicSt3_Sfs0_1_Val00.TabStop = False
        Me.PicSt3_Sfs0_1_Val00.Visible = False
        '
        'PicSt3_Sfs0_3_Val00
        '
        Me.PicSt3_Sfs0_3_Val00.Location = New System.Drawing.Point(0, 173)
        Me.PicSt3_Sfs0_3_Val00.Name = "PicSt3_Sfs0_3_Val00"
        Me.PicSt3_Sfs0_3_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_3_Val00.TabIndex = 331
        Me.PicSt3_Sfs0_3_Val00.TabStop = False
        Me.PicSt3_Sfs0_3_Val00.Visible = False
        '
        'PicSt3_Sfs0_2_Val00
        '
        Me.PicSt3_Sfs0_2_Val00.Location = New System.Drawing.Point(23, 173)
        Me.PicSt3_Sfs0_2_Val00.Name = "PicSt3_Sfs0_2_Val00"
        Me.PicSt3_Sfs0_2_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Val00.TabIndex = 332
        Me.PicSt3_Sfs0_2_Val00.TabStop = False
        Me.PicSt3_Sfs0_2_Val00.Visible = False
        '
        'PicSt3_Sfs0_3_Val01
        '
        Me.PicSt3_Sfs0_3_Val01.Location = New System.Drawing.Point(47, 173)
        Me.PicSt3_Sfs0_3_Val01.Name = "PicSt3_Sfs0_3_Val01"
        Me.PicSt3_Sfs0_3_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_3_Val01.TabIndex = 333
        Me.PicSt3_Sfs0_3_Val01.TabStop = False
        Me.PicSt3_Sfs0_3_Val01.Visible = False
        '
        'PicSt3_Sfs0_3_Val02
        '
        Me.PicSt3_Sfs0_3_Val02.Location = New System.Drawing.Point(72, 173)
        Me.PicSt3_Sfs0_3_Val02.Name = "PicSt3_Sfs0_3_Val02"
        Me.PicSt3_Sfs0_3_Val02.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs0_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_3_Val02.TabIndex = 334
        Me.PicSt3_Sfs0_3_Val02.TabStop = False
        Me.PicSt3_Sfs0_3_Val02.Visible = False
        '
        'PicSt3_Sfs1_0
        '
        Me.PicSt3_Sfs1_0.Location = New System.Drawing.Point(95, 173)
        Me.PicSt3_Sfs1_0.Name = "PicSt3_Sfs1_0"
        Me.PicSt3_Sfs1_0.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0.TabIndex = 335
        Me.PicSt3_Sfs1_0.TabStop = False
        Me.PicSt3_Sfs1_0.Visible = False
        '
        'PicSt3_Sfs1_1
        '
        Me.PicSt3_Sfs1_1.Location = New System.Drawing.Point(118, 173)
        Me.PicSt3_Sfs1_1.Name = "PicSt3_Sfs1_1"
        Me.PicSt3_Sfs1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_1.TabIndex = 336
        Me.PicSt3_Sfs1_1.TabStop = False
        Me.PicSt3_Sfs1_1.Visible = False
        '
        'PicSt3_Sfs1_2
        '
        Me.PicSt3_Sfs1_2.Location = New System.Drawing.Point(141, 173)
        Me.PicSt3_Sfs1_2.Name = "PicSt3_Sfs1_2"
        Me.PicSt3_Sfs1_2.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_2.TabIndex = 337
        Me.PicSt3_Sfs1_2.TabStop = False
        Me.PicSt3_Sfs1_2.Visible = False
        '
        'PicSt3_Sfs1_3
        '
        Me.PicSt3_Sfs1_3.Location = New System.Drawing.Point(165, 173)
        Me.PicSt3_Sfs1_3.Name = "PicSt3_Sfs1_3"
        Me.PicSt3_Sfs1_3.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_3.TabIndex = 338
        Me.PicSt3_Sfs1_3.TabStop = False
        Me.PicSt3_Sfs1_3.Visible = False
        '
        'PicSt3_Sfs1_4
        '
        Me.PicSt3_Sfs1_4.Location = New System.Drawing.Point(189, 173)
        Me.PicSt3_Sfs1_4.Name = "PicSt3_Sfs1_4"
        Me.PicSt3_Sfs1_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_4.TabIndex = 339
        Me.PicSt3_Sfs1_4.TabStop = False
        Me.PicSt3_Sfs1_4.Visible = False
        '
        'PicSt3_Sfs1_5
        '
        Me.PicSt3_Sfs1_5.Location = New System.Drawing.Point(214, 173)
        Me.PicSt3_Sfs1_5.Name = "PicSt3_Sfs1_5"
        Me.PicSt3_Sfs1_5.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_5.TabIndex = 340
        Me.PicSt3_Sfs1_5.TabStop = False
        Me.PicSt3_Sfs1_5.Visible = False
        '
        'PicSt3_Sfs1_6
        '
        Me.PicSt3_Sfs1_6.Location = New System.Drawing.Point(237, 173)
        Me.PicSt3_Sfs1_6.Name = "PicSt3_Sfs1_6"
        Me.PicSt3_Sfs1_6.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_6.TabIndex = 341
        Me.PicSt3_Sfs1_6.TabStop = False
        Me.PicSt3_Sfs1_6.Visible = False
        '
        'PicSt3_Sfs1_0_Op0_0
        '
        Me.PicSt3_Sfs1_0_Op0_0.Location = New System.Drawing.Point(261, 173)
        Me.PicSt3_Sfs1_0_Op0_0.Name = "PicSt3_Sfs1_0_Op0_0"
        Me.PicSt3_Sfs1_0_Op0_0.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_0_Op0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Op0_0.TabIndex = 342
        Me.PicSt3_Sfs1_0_Op0_0.TabStop = False
        Me.PicSt3_Sfs1_0_Op0_0.Visible = False
        '
        'PicSt3_Sfs1_7_Val00
        '
        Me.PicSt3_Sfs1_7_Val00.Location = New System.Drawing.Point(284, 173)
        Me.PicSt3_Sfs1_7_Val00.Name = "PicSt3_Sfs1_7_Val00"
        Me.PicSt3_Sfs1_7_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_7_Val00.TabIndex = 343
        Me.PicSt3_Sfs1_7_Val00.TabStop = False
        Me.PicSt3_Sfs1_7_Val00.Visible = False
        '
        'PicSt3_Sfs1_0_Op0_0_Val00
        '
        Me.PicSt3_Sfs1_0_Op0_0_Val00.Location = New System.Drawing.Point(307, 173)
        Me.PicSt3_Sfs1_0_Op0_0_Val00.Name = "PicSt3_Sfs1_0_Op0_0_Val00"
        Me.PicSt3_Sfs1_0_Op0_0_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_0_Op0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Op0_0_Val00.TabIndex = 344
        Me.PicSt3_Sfs1_0_Op0_0_Val00.TabStop = False
        Me.PicSt3_Sfs1_0_Op0_0_Val00.Visible = False
        '
        'PicSt3_Sfs1_0_Val00
        '
        Me.PicSt3_Sfs1_0_Val00.Location = New System.Drawing.Point(330, 173)
        Me.PicSt3_Sfs1_0_Val00.Name = "PicSt3_Sfs1_0_Val00"
        Me.PicSt3_Sfs1_0_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Val00.TabIndex = 345
        Me.PicSt3_Sfs1_0_Val00.TabStop = False
        Me.PicSt3_Sfs1_0_Val00.Visible = False
        '
        'PicSt3_Sfs1_0_Op0_0_Val01
        '
        Me.PicSt3_Sfs1_0_Op0_0_Val01.Location = New System.Drawing.Point(355, 173)
        Me.PicSt3_Sfs1_0_Op0_0_Val01.Name = "PicSt3_Sfs1_0_Op0_0_Val01"
        Me.PicSt3_Sfs1_0_Op0_0_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs1_0_Op0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Op0_0_Val01.TabIndex = 346
        Me.PicSt3_Sfs1_0_Op0_0_Val01.TabStop = False
        Me.PicSt3_Sfs1_0_Op0_0_Val01.Visible = False
        '
        'PicSt3_Sfs1_0_Op0_0_Val02
        '
        Me.PicSt3_Sfs1_0_Op0_0_Val02.Location = New System.Drawing.Point(380, 173)
        Me.PicSt3_Sfs1_0_Op0_0_Val02.Name = "PicSt3_Sfs1_0_Op0_0_Val02"
        Me.PicSt3_Sfs1_0_Op0_0_Val02.Size = New System.Drawing.Size(20, 16)
        Me.PicSt3_Sfs1_0_Op0_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Op0_0_Val02.TabIndex = 347
        Me.PicSt3_Sfs1_0_Op0_0_Val02.TabStop = False
        Me.PicSt3_Sfs1_0_Op0_0_Val02.Visible = False
        '
        'PicSt3_Sfs1_8_Val00
        '
        Me.PicSt3_Sfs1_8_Val00.Location = New System.Drawing.Point(406, 173)
        Me.PicSt3_Sfs1_8_Val00.Name = "PicSt3_Sfs1_8_Val00"
        Me.PicSt3_Sfs1_8_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs1_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_8_Val00.TabIndex = 348
        Me.PicSt3_Sfs1_8_Val00.TabStop = False
        Me.PicSt3_Sfs1_8_Val00.Visible = False
        '
        'PicSt3_Sfs1_1_Val00
        '
        Me.PicSt3_Sfs1_1_Val00.Location = New System.Drawing.Point(431, 173)
        Me.PicSt3_Sfs1_1_Val00.Name = "PicSt3_Sfs1_1_Val00"
        Me.PicSt3_Sfs1_1_Val00.Size = New System.Drawing.Size(21, 16)
        Me.PicSt3_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_1_Val00.TabIndex = 349
        Me.PicSt3_Sfs1_1_Val00.TabStop = False
        Me.PicSt3_Sfs1_1_Val00.Visible = False
        '
        'PicSt3_Sfs1_0_Op0_0_Val03
        '
        Me.PicSt3_Sfs1_0_Op0_0_Val03.Location = New System.Drawing.Point(458, 173)
        Me.PicSt3_Sfs1_0_Op0_0_Val03.Name = "PicSt3_Sfs1_0_Op0_0_Val03"
        Me.PicSt3_Sfs1_0_Op0_0_Val03.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs1_0_Op0_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Op0_0_Val03.TabIndex = 350
        Me.PicSt3_Sfs1_0_Op0_0_Val03.TabStop = False
        Me.PicSt3_Sfs1_0_Op0_0_Val03.Visible = False
        '
        'PicSt3_Sfs1_0_Op0_0_Val04
        '
        Me.PicSt3_Sfs1_0_Op0_0_Val04.Location = New System.Drawing.Point(482, 173)
        Me.PicSt3_Sfs1_0_Op0_0_Val04.Name = "PicSt3_Sfs1_0_Op0_0_Val04"
        Me.PicSt3_Sfs1_0_Op0_0_Val04.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs1_0_Op0_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Op0_0_Val04.TabIndex = 351
        Me.PicSt3_Sfs1_0_Op0_0_Val04.TabStop = False
        Me.PicSt3_Sfs1_0_Op0_0_Val04.Visible = False
        '
        'PicSt3_Sfs1_1_Val01
        '
        Me.PicSt3_Sfs1_1_Val01.Location = New System.Drawing.Point(507, 173)
        Me.PicSt3_Sfs1_1_Val01.Name = "PicSt3_Sfs1_1_Val01"
        Me.PicSt3_Sfs1_1_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_1_Val01.TabIndex = 352
        Me.PicSt3_Sfs1_1_Val01.TabStop = False
        Me.PicSt3_Sfs1_1_Val01.Visible = False
        '
        'PicSt3_Sfs1_3_Val00
        '
        Me.PicSt3_Sfs1_3_Val00.Location = New System.Drawing.Point(530, 173)
        Me.PicSt3_Sfs1_3_Val00.Name = "PicSt3_Sfs1_3_Val00"
        Me.PicSt3_Sfs1_3_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_3_Val00.TabIndex = 353
        Me.PicSt3_Sfs1_3_Val00.TabStop = False
        Me.PicSt3_Sfs1_3_Val00.Visible = False
        '
        'PicSt3_Sfs1_5_Val00
        '
        Me.PicSt3_Sfs1_5_Val00.Location = New System.Drawing.Point(552, 173)
        Me.PicSt3_Sfs1_5_Val00.Name = "PicSt3_Sfs1_5_Val00"
        Me.PicSt3_Sfs1_5_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_5_Val00.TabIndex = 354
        Me.PicSt3_Sfs1_5_Val00.TabStop = False
        Me.PicSt3_Sfs1_5_Val00.Visible = False
        '
        'PicSt3_S_Hou1_0
        '
        Me.PicSt3_S_Hou1_0.Location = New System.Drawing.Point(575, 173)
        Me.PicSt3_S_Hou1_0.Name = "PicSt3_S_Hou1_0"
        Me.PicSt3_S_Hou1_0.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_S_Hou1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou1_0.TabIndex = 355
        Me.PicSt3_S_Hou1_0.TabStop = False
        Me.PicSt3_S_Hou1_0.Visible = False
        '
        'PicSt3_S_Hou1_1
        '
        Me.PicSt3_S_Hou1_1.Location = New System.Drawing.Point(598, 173)
        Me.PicSt3_S_Hou1_1.Name = "PicSt3_S_Hou1_1"
    End Sub
End Class
