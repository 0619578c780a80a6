Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.PicSt3_S_Hou1_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_S_Hou1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou1_1.TabIndex = 356
        Me.PicSt3_S_Hou1_1.TabStop = False
        Me.PicSt3_S_Hou1_1.Visible = False
        '
        'PicSt3_S_Hou1_2
        '
        Me.PicSt3_S_Hou1_2.Location = New System.Drawing.Point(620, 173)
        Me.PicSt3_S_Hou1_2.Name = "PicSt3_S_Hou1_2"
        Me.PicSt3_S_Hou1_2.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_S_Hou1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou1_2.TabIndex = 357
        Me.PicSt3_S_Hou1_2.TabStop = False
        Me.PicSt3_S_Hou1_2.Visible = False
        '
        'PicSt3_S_Hou1_0_BKf00
        '
        Me.PicSt3_S_Hou1_0_BKf00.Location = New System.Drawing.Point(642, 173)
        Me.PicSt3_S_Hou1_0_BKf00.Name = "PicSt3_S_Hou1_0_BKf00"
        Me.PicSt3_S_Hou1_0_BKf00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_S_Hou1_0_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou1_0_BKf00.TabIndex = 358
        Me.PicSt3_S_Hou1_0_BKf00.TabStop = False
        Me.PicSt3_S_Hou1_0_BKf00.Visible = False
        '
        'PicSt3_S_Hou1_2_Val00
        '
        Me.PicSt3_S_Hou1_2_Val00.Location = New System.Drawing.Point(664, 173)
        Me.PicSt3_S_Hou1_2_Val00.Name = "PicSt3_S_Hou1_2_Val00"
        Me.PicSt3_S_Hou1_2_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_S_Hou1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou1_2_Val00.TabIndex = 359
        Me.PicSt3_S_Hou1_2_Val00.TabStop = False
        Me.PicSt3_S_Hou1_2_Val00.Visible = False
        '
        'PicSt3_S_Hou1_1_Val00
        '
        Me.PicSt3_S_Hou1_1_Val00.Location = New System.Drawing.Point(686, 173)
        Me.PicSt3_S_Hou1_1_Val00.Name = "PicSt3_S_Hou1_1_Val00"
        Me.PicSt3_S_Hou1_1_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_S_Hou1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_S_Hou1_1_Val00.TabIndex = 360
        Me.PicSt3_S_Hou1_1_Val00.TabStop = False
        Me.PicSt3_S_Hou1_1_Val00.Visible = False
        '
        'PicSt3_Sfs2_0
        '
        Me.PicSt3_Sfs2_0.Location = New System.Drawing.Point(708, 173)
        Me.PicSt3_Sfs2_0.Name = "PicSt3_Sfs2_0"
        Me.PicSt3_Sfs2_0.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0.TabIndex = 361
        Me.PicSt3_Sfs2_0.TabStop = False
        Me.PicSt3_Sfs2_0.Visible = False
        '
        'PicSt3_Sfs2_1
        '
        Me.PicSt3_Sfs2_1.Location = New System.Drawing.Point(730, 173)
        Me.PicSt3_Sfs2_1.Name = "PicSt3_Sfs2_1"
        Me.PicSt3_Sfs2_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1.TabIndex = 362
        Me.PicSt3_Sfs2_1.TabStop = False
        Me.PicSt3_Sfs2_1.Visible = False
        '
        'PicSt3_Sfs2_2
        '
        Me.PicSt3_Sfs2_2.Location = New System.Drawing.Point(752, 173)
        Me.PicSt3_Sfs2_2.Name = "PicSt3_Sfs2_2"
        Me.PicSt3_Sfs2_2.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_2.TabIndex = 363
        Me.PicSt3_Sfs2_2.TabStop = False
        Me.PicSt3_Sfs2_2.Visible = False
        '
        'PicSt3_Sfs2_3
        '
        Me.PicSt3_Sfs2_3.Location = New System.Drawing.Point(773, 173)
        Me.PicSt3_Sfs2_3.Name = "PicSt3_Sfs2_3"
        Me.PicSt3_Sfs2_3.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_3.TabIndex = 364
        Me.PicSt3_Sfs2_3.TabStop = False
        Me.PicSt3_Sfs2_3.Visible = False
        '
        'PicSt3_Sfs2_4
        '
        Me.PicSt3_Sfs2_4.Location = New System.Drawing.Point(796, 173)
        Me.PicSt3_Sfs2_4.Name = "PicSt3_Sfs2_4"
        Me.PicSt3_Sfs2_4.Size = New System.Drawing.Size(14, 16)
        Me.PicSt3_Sfs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_4.TabIndex = 365
        Me.PicSt3_Sfs2_4.TabStop = False
        Me.PicSt3_Sfs2_4.Visible = False
        '
        'PicSt3_Sfs2_5
        '
        Me.PicSt3_Sfs2_5.Location = New System.Drawing.Point(816, 173)
        Me.PicSt3_Sfs2_5.Name = "PicSt3_Sfs2_5"
        Me.PicSt3_Sfs2_5.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_5.TabIndex = 366
        Me.PicSt3_Sfs2_5.TabStop = False
        Me.PicSt3_Sfs2_5.Visible = False
        '
        'PicSt3_Sfs2_6
        '
        Me.PicSt3_Sfs2_6.Location = New System.Drawing.Point(837, 173)
        Me.PicSt3_Sfs2_6.Name = "PicSt3_Sfs2_6"
        Me.PicSt3_Sfs2_6.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_6.TabIndex = 367
        Me.PicSt3_Sfs2_6.TabStop = False
        Me.PicSt3_Sfs2_6.Visible = False
        '
        'PicSt3_Sfs2_7
        '
        Me.PicSt3_Sfs2_7.Location = New System.Drawing.Point(860, 173)
        Me.PicSt3_Sfs2_7.Name = "PicSt3_Sfs2_7"
        Me.PicSt3_Sfs2_7.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_7.TabIndex = 368
        Me.PicSt3_Sfs2_7.TabStop = False
        Me.PicSt3_Sfs2_7.Visible = False
        '
        'PicSt3_Sfs2_1_Bkf00
        '
        Me.PicSt3_Sfs2_1_Bkf00.Location = New System.Drawing.Point(882, 173)
        Me.PicSt3_Sfs2_1_Bkf00.Name = "PicSt3_Sfs2_1_Bkf00"
        Me.PicSt3_Sfs2_1_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Bkf00.TabIndex = 369
        Me.PicSt3_Sfs2_1_Bkf00.TabStop = False
        Me.PicSt3_Sfs2_1_Bkf00.Visible = False
        '
        'PicSt3_Sfs2_4_Val00
        '
        Me.PicSt3_Sfs2_4_Val00.Location = New System.Drawing.Point(905, 173)
        Me.PicSt3_Sfs2_4_Val00.Name = "PicSt3_Sfs2_4_Val00"
        Me.PicSt3_Sfs2_4_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_4_Val00.TabIndex = 370
        Me.PicSt3_Sfs2_4_Val00.TabStop = False
        Me.PicSt3_Sfs2_4_Val00.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_0
        '
        Me.PicSt3_Sfs2_0_Op0_0.Location = New System.Drawing.Point(928, 173)
        Me.PicSt3_Sfs2_0_Op0_0.Name = "PicSt3_Sfs2_0_Op0_0"
        Me.PicSt3_Sfs2_0_Op0_0.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_0_Op0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_0.TabIndex = 371
        Me.PicSt3_Sfs2_0_Op0_0.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_0.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_1
        '
        Me.PicSt3_Sfs2_0_Op0_1.Location = New System.Drawing.Point(952, 173)
        Me.PicSt3_Sfs2_0_Op0_1.Name = "PicSt3_Sfs2_0_Op0_1"
        Me.PicSt3_Sfs2_0_Op0_1.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_0_Op0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_1.TabIndex = 372
        Me.PicSt3_Sfs2_0_Op0_1.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_1.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_2
        '
        Me.PicSt3_Sfs2_0_Op0_2.Location = New System.Drawing.Point(976, 173)
        Me.PicSt3_Sfs2_0_Op0_2.Name = "PicSt3_Sfs2_0_Op0_2"
        Me.PicSt3_Sfs2_0_Op0_2.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_0_Op0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_2.TabIndex = 373
        Me.PicSt3_Sfs2_0_Op0_2.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_2.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_3
        '
        Me.PicSt3_Sfs2_0_Op0_3.Location = New System.Drawing.Point(998, 173)
        Me.PicSt3_Sfs2_0_Op0_3.Name = "PicSt3_Sfs2_0_Op0_3"
        Me.PicSt3_Sfs2_0_Op0_3.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_0_Op0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_3.TabIndex = 374
        Me.PicSt3_Sfs2_0_Op0_3.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_3.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_4
        '
        Me.PicSt3_Sfs2_0_Op0_4.Location = New System.Drawing.Point(1020, 173)
        Me.PicSt3_Sfs2_0_Op0_4.Name = "PicSt3_Sfs2_0_Op0_4"
        Me.PicSt3_Sfs2_0_Op0_4.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_0_Op0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_4.TabIndex = 375
        Me.PicSt3_Sfs2_0_Op0_4.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_4.Visible = False
        '
        'PicSzak6_0
        '
        Me.PicSzak6_0.Location = New System.Drawing.Point(1043, 173)
        Me.PicSzak6_0.Name = "PicSzak6_0"
        Me.PicSzak6_0.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak6_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak6_0.TabIndex = 376
        Me.PicSzak6_0.TabStop = False
        Me.PicSzak6_0.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_5_Bkf00
        '
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.Location = New System.Drawing.Point(1065, 173)
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.Name = "PicSt3_Sfs2_0_Op0_5_Bkf00"
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.TabIndex = 377
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_5_Bkf00.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_6_Bkf00
        '
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.Location = New System.Drawing.Point(1089, 173)
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.Name = "PicSt3_Sfs2_0_Op0_6_Bkf00"
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.TabIndex = 378
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_6_Bkf00.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_7_Val00
        '
        Me.PicSt3_Sfs2_0_Op0_7_Val00.Location = New System.Drawing.Point(1113, 173)
        Me.PicSt3_Sfs2_0_Op0_7_Val00.Name = "PicSt3_Sfs2_0_Op0_7_Val00"
        Me.PicSt3_Sfs2_0_Op0_7_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_0_Op0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_7_Val00.TabIndex = 379
        Me.PicSt3_Sfs2_0_Op0_7_Val00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_7_Val00.Visible = False
        '
        'PicSt3_Sfs2_6_Val00
        '
        Me.PicSt3_Sfs2_6_Val00.Location = New System.Drawing.Point(1137, 173)
        Me.PicSt3_Sfs2_6_Val00.Name = "PicSt3_Sfs2_6_Val00"
        Me.PicSt3_Sfs2_6_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_6_Val00.TabIndex = 380
        Me.PicSt3_Sfs2_6_Val00.TabStop = False
        Me.PicSt3_Sfs2_6_Val00.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_1_Val00
        '
        Me.PicSt3_Sfs2_0_Op0_1_Val00.Location = New System.Drawing.Point(1159, 173)
        Me.PicSt3_Sfs2_0_Op0_1_Val00.Name = "PicSt3_Sfs2_0_Op0_1_Val00"
        Me.PicSt3_Sfs2_0_Op0_1_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_0_Op0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_1_Val00.TabIndex = 381
        Me.PicSt3_Sfs2_0_Op0_1_Val00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_1_Val00.Visible = False
        '
        'PicSt3_Sfs2_1_Val00
        '
        Me.PicSt3_Sfs2_1_Val00.Location = New System.Drawing.Point(1181, 173)
        Me.PicSt3_Sfs2_1_Val00.Name = "PicSt3_Sfs2_1_Val00"
        Me.PicSt3_Sfs2_1_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Val00.TabIndex = 382
        Me.PicSt3_Sfs2_1_Val00.TabStop = False
        Me.PicSt3_Sfs2_1_Val00.Visible = False
        '
        'PicSt3_Sfs2_1_Val01
        '
        Me.PicSt3_Sfs2_1_Val01.Location = New System.Drawing.Point(1205, 173)
        Me.PicSt3_Sfs2_1_Val01.Name = "PicSt3_Sfs2_1_Val01"
        Me.PicSt3_Sfs2_1_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Val01.TabIndex = 383
        Me.PicSt3_Sfs2_1_Val01.TabStop = False
        Me.PicSt3_Sfs2_1_Val01.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_0_Val00
        '
        Me.PicSt3_Sfs2_0_Op0_0_Val00.Location = New System.Drawing.Point(1228, 173)
        Me.PicSt3_Sfs2_0_Op0_0_Val00.Name = "PicSt3_Sfs2_0_Op0_0_Val00"
        Me.PicSt3_Sfs2_0_Op0_0_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_0_Op0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_0_Val00.TabIndex = 384
        Me.PicSt3_Sfs2_0_Op0_0_Val00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_0_Val00.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_4_Val00
        '
        Me.PicSt3_Sfs2_0_Op0_4_Val00.Location = New System.Drawing.Point(1250, 173)
        Me.PicSt3_Sfs2_0_Op0_4_Val00.Name = "PicSt3_Sfs2_0_Op0_4_Val00"
        Me.PicSt3_Sfs2_0_Op0_4_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_0_Op0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_4_Val00.TabIndex = 385
        Me.PicSt3_Sfs2_0_Op0_4_Val00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_4_Val00.Visible = False
        '
        'PicSt3_Sfs2_0_Op0_2_Val00
        '
        Me.PicSt3_Sfs2_0_Op0_2_Val00.Location = New System.Drawing.Point(0, 195)
        Me.PicSt3_Sfs2_0_Op0_2_Val00.Name = "PicSt3_Sfs2_0_Op0_2_Val00"
        Me.PicSt3_Sfs2_0_Op0_2_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_0_Op0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_0_Op0_2_Val00.TabIndex = 386
        Me.PicSt3_Sfs2_0_Op0_2_Val00.TabStop = False
        Me.PicSt3_Sfs2_0_Op0_2_Val00.Visible = False
        '
        'PicSt3_Sfs2_8_Val00
        '
        Me.PicSt3_Sfs2_8_Val00.Location = New System.Drawing.Point(23, 195)
        Me.PicSt3_Sfs2_8_Val00.Name = "PicSt3_Sfs2_8_Val00"
        Me.PicSt3_Sfs2_8_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_8_Val00.TabIndex = 387
        Me.PicSt3_Sfs2_8_Val00.TabStop = False
        Me.PicSt3_Sfs2_8_Val00.Visible = False
        '
        'PicSt3_Sfs2_9_Val00
        '
        Me.PicSt3_Sfs2_9_Val00.Location = New System.Drawing.Point(47, 195)
        Me.PicSt3_Sfs2_9_Val00.Name = "PicSt3_Sfs2_9_Val00"
        Me.PicSt3_Sfs2_9_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs2_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_9_Val00.TabIndex = 388
        Me.PicSt3_Sfs2_9_Val00.TabStop = False
        Me.PicSt3_Sfs2_9_Val00.Visible = False
        '
        'PicSt3_Sfs2_3_Val00
        '
        Me.PicSt3_Sfs2_3_Val00.Location = New System.Drawing.Point(72, 195)
        Me.PicSt3_Sfs2_3_Val00.Name = "PicSt3_Sfs2_3_Val00"
        Me.PicSt3_Sfs2_3_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_3_Val00.TabIndex = 389
        Me.PicSt3_Sfs2_3_Val00.TabStop = False
        Me.PicSt3_Sfs2_3_Val00.Visible = False
        '
        'PicSt3_Sfs2_10_Val00
        '
        Me.PicSt3_Sfs2_10_Val00.Location = New System.Drawing.Point(95, 195)
        Me.PicSt3_Sfs2_10_Val00.Name = "PicSt3_Sfs2_10_Val00"
        Me.PicSt3_Sfs2_10_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_10_Val00.TabIndex = 390
        Me.PicSt3_Sfs2_10_Val00.TabStop = False
        Me.PicSt3_Sfs2_10_Val00.Visible = False
        '
        'PicSt3_Sfs2_4_Val01
        '
        Me.PicSt3_Sfs2_4_Val01.Location = New System.Drawing.Point(118, 195)
        Me.PicSt3_Sfs2_4_Val01.Name = "PicSt3_Sfs2_4_Val01"
        Me.PicSt3_Sfs2_4_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_4_Val01.TabIndex = 391
        Me.PicSt3_Sfs2_4_Val01.TabStop = False
        Me.PicSt3_Sfs2_4_Val01.Visible = False
        '
        'PicSt3_Sfs2_7_Val00
        '
        Me.PicSt3_Sfs2_7_Val00.Location = New System.Drawing.Point(141, 195)
        Me.PicSt3_Sfs2_7_Val00.Name = "PicSt3_Sfs2_7_Val00"
        Me.PicSt3_Sfs2_7_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_7_Val00.TabIndex = 392
        Me.PicSt3_Sfs2_7_Val00.TabStop = False
        Me.PicSt3_Sfs2_7_Val00.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_0
        '
        Me.PicSt3_Sfs3_0_Op0_0.Location = New System.Drawing.Point(165, 195)
        Me.PicSt3_Sfs3_0_Op0_0.Name = "PicSt3_Sfs3_0_Op0_0"
        Me.PicSt3_Sfs3_0_Op0_0.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_0_Op0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_0.TabIndex = 393
        Me.PicSt3_Sfs3_0_Op0_0.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_0.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_1
        '
        Me.PicSt3_Sfs3_0_Op0_1.Location = New System.Drawing.Point(189, 195)
        Me.PicSt3_Sfs3_0_Op0_1.Name = "PicSt3_Sfs3_0_Op0_1"
        Me.PicSt3_Sfs3_0_Op0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs3_0_Op0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_1.TabIndex = 394
        Me.PicSt3_Sfs3_0_Op0_1.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_1.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_2_Bkf00
        '
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.Location = New System.Drawing.Point(214, 195)
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.Name = "PicSt3_Sfs3_0_Op0_2_Bkf00"
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.TabIndex = 395
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_2_Bkf00.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_3_Bkf00
        '
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.Location = New System.Drawing.Point(237, 195)
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.Name = "PicSt3_Sfs3_0_Op0_3_Bkf00"
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.TabIndex = 396
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_3_Bkf00.Visible = False
        '
        'PicSt3_Sfs3_0
        '
        Me.PicSt3_Sfs3_0.Location = New System.Drawing.Point(261, 195)
        Me.PicSt3_Sfs3_0.Name = "PicSt3_Sfs3_0"
        Me.PicSt3_Sfs3_0.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0.TabIndex = 397
        Me.PicSt3_Sfs3_0.TabStop = False
        Me.PicSt3_Sfs3_0.Visible = False
        '
        'PicSt3_Sfs3_1
        '
        Me.PicSt3_Sfs3_1.Location = New System.Drawing.Point(284, 195)
        Me.PicSt3_Sfs3_1.Name = "PicSt3_Sfs3_1"
        Me.PicSt3_Sfs3_1.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_1.TabIndex = 398
        Me.PicSt3_Sfs3_1.TabStop = False
        Me.PicSt3_Sfs3_1.Visible = False
        '
        'PicSt3_Sfs3_2
        '
        Me.PicSt3_Sfs3_2.Location = New System.Drawing.Point(307, 195)
        Me.PicSt3_Sfs3_2.Name = "PicSt3_Sfs3_2"
        Me.PicSt3_Sfs3_2.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_2.TabIndex = 399
        Me.PicSt3_Sfs3_2.TabStop = False
        Me.PicSt3_Sfs3_2.Visible = False
        '
        'PicSt3_Sfs3_3
        '
        Me.PicSt3_Sfs3_3.Location = New System.Drawing.Point(330, 195)
        Me.PicSt3_Sfs3_3.Name = "PicSt3_Sfs3_3"
        Me.PicSt3_Sfs3_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_3.TabIndex = 400
        Me.PicSt3_Sfs3_3.TabStop = False
        Me.PicSt3_Sfs3_3.Visible = False
        '
        'PicSt3_Sfs3_5
        '
        Me.PicSt3_Sfs3_5.Location = New System.Drawing.Point(355, 195)
        Me.PicSt3_Sfs3_5.Name = "PicSt3_Sfs3_5"
        Me.PicSt3_Sfs3_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_5.TabIndex = 401
        Me.PicSt3_Sfs3_5.TabStop = False
        Me.PicSt3_Sfs3_5.Visible = False
        '
        'PicSt3_Sfs3_4
        '
        Me.PicSt3_Sfs3_4.Location = New System.Drawing.Point(380, 195)
        Me.PicSt3_Sfs3_4.Name = "PicSt3_Sfs3_4"
        Me.PicSt3_Sfs3_4.Size = New System.Drawing.Size(20, 16)
        Me.PicSt3_Sfs3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_4.TabIndex = 402
        Me.PicSt3_Sfs3_4.TabStop = False
        Me.PicSt3_Sfs3_4.Visible = False
        '
        'PicSt3_Sfs3_6
        '
        Me.PicSt3_Sfs3_6.Location = New System.Drawing.Point(406, 195)
        Me.PicSt3_Sfs3_6.Name = "PicSt3_Sfs3_6"
        Me.PicSt3_Sfs3_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs3_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_6.TabIndex = 403
        Me.PicSt3_Sfs3_6.TabStop = False
        Me.PicSt3_Sfs3_6.Visible = False
        '
        'PicSt3_Sfs3_7
        '
        Me.PicSt3_Sfs3_7.Location = New System.Drawing.Point(431, 195)
        Me.PicSt3_Sfs3_7.Name = "PicSt3_Sfs3_7"
        Me.PicSt3_Sfs3_7.Size = New System.Drawing.Size(21, 16)
        Me.PicSt3_Sfs3_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_7.TabIndex = 404
        Me.PicSt3_Sfs3_7.TabStop = False
        Me.PicSt3_Sfs3_7.Visible = False
        '
        'PicSt3_Sfs3_6_Bkf00
        '
        Me.PicSt3_Sfs3_6_Bkf00.Location = New System.Drawing.Point(458, 195)
        Me.PicSt3_Sfs3_6_Bkf00.Name = "PicSt3_Sfs3_6_Bkf00"
        Me.PicSt3_Sfs3_6_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_6_Bkf00.TabIndex = 405
        Me.PicSt3_Sfs3_6_Bkf00.TabStop = False
        Me.PicSt3_Sfs3_6_Bkf00.Visible = False
        '
        'PicSt3_Sfs3_8_Bkf00
        '
        Me.PicSt3_Sfs3_8_Bkf00.Location = New System.Drawing.Point(482, 195)
        Me.PicSt3_Sfs3_8_Bkf00.Name = "PicSt3_Sfs3_8_Bkf00"
        Me.PicSt3_Sfs3_8_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Sfs3_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_8_Bkf00.TabIndex = 406
        Me.PicSt3_Sfs3_8_Bkf00.TabStop = False
        Me.PicSt3_Sfs3_8_Bkf00.Visible = False
        '
        'PicSt3_Sfs3_2_Val00
        '
        Me.PicSt3_Sfs3_2_Val00.Location = New System.Drawing.Point(507, 195)
        Me.PicSt3_Sfs3_2_Val00.Name = "PicSt3_Sfs3_2_Val00"
        Me.PicSt3_Sfs3_2_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_2_Val00.TabIndex = 407
        Me.PicSt3_Sfs3_2_Val00.TabStop = False
        Me.PicSt3_Sfs3_2_Val00.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_4_Val00
        '
        Me.PicSt3_Sfs3_0_Op0_4_Val00.Location = New System.Drawing.Point(530, 195)
        Me.PicSt3_Sfs3_0_Op0_4_Val00.Name = "PicSt3_Sfs3_0_Op0_4_Val00"
        Me.PicSt3_Sfs3_0_Op0_4_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_0_Op0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_4_Val00.TabIndex = 408
        Me.PicSt3_Sfs3_0_Op0_4_Val00.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_4_Val00.Visible = False
        '
        'PicSt3_Sfs3_1_Val00
        '
        Me.PicSt3_Sfs3_1_Val00.Location = New System.Drawing.Point(552, 195)
        Me.PicSt3_Sfs3_1_Val00.Name = "PicSt3_Sfs3_1_Val00"
        Me.PicSt3_Sfs3_1_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_1_Val00.TabIndex = 409
        Me.PicSt3_Sfs3_1_Val00.TabStop = False
        Me.PicSt3_Sfs3_1_Val00.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_0_Val00
        '
        Me.PicSt3_Sfs3_0_Op0_0_Val00.Location = New System.Drawing.Point(575, 195)
        Me.PicSt3_Sfs3_0_Op0_0_Val00.Name = "PicSt3_Sfs3_0_Op0_0_Val00"
        Me.PicSt3_Sfs3_0_Op0_0_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_0_Op0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_0_Val00.TabIndex = 410
        Me.PicSt3_Sfs3_0_Op0_0_Val00.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_0_Val00.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_0_Val01
        '
        Me.PicSt3_Sfs3_0_Op0_0_Val01.Location = New System.Drawing.Point(598, 195)
        Me.PicSt3_Sfs3_0_Op0_0_Val01.Name = "PicSt3_Sfs3_0_Op0_0_Val01"
        Me.PicSt3_Sfs3_0_Op0_0_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_0_Op0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_0_Val01.TabIndex = 411
        Me.PicSt3_Sfs3_0_Op0_0_Val01.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_0_Val01.Visible = False
        '
        'PicSt3_Sfs3_4_Val00
        '
        Me.PicSt3_Sfs3_4_Val00.Location = New System.Drawing.Point(620, 195)
        Me.PicSt3_Sfs3_4_Val00.Name = "PicSt3_Sfs3_4_Val00"
        Me.PicSt3_Sfs3_4_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_4_Val00.TabIndex = 412
        Me.PicSt3_Sfs3_4_Val00.TabStop = False
        Me.PicSt3_Sfs3_4_Val00.Visible = False
        '
        'PicSt3_Sfs3_3_Val00
        '
        Me.PicSt3_Sfs3_3_Val00.Location = New System.Drawing.Point(642, 195)
        Me.PicSt3_Sfs3_3_Val00.Name = "PicSt3_Sfs3_3_Val00"
        Me.PicSt3_Sfs3_3_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_3_Val00.TabIndex = 413
        Me.PicSt3_Sfs3_3_Val00.TabStop = False
        Me.PicSt3_Sfs3_3_Val00.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_0_Val02
        '
        Me.PicSt3_Sfs3_0_Op0_0_Val02.Location = New System.Drawing.Point(664, 195)
        Me.PicSt3_Sfs3_0_Op0_0_Val02.Name = "PicSt3_Sfs3_0_Op0_0_Val02"
        Me.PicSt3_Sfs3_0_Op0_0_Val02.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_0_Op0_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_0_Val02.TabIndex = 414
        Me.PicSt3_Sfs3_0_Op0_0_Val02.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_0_Val02.Visible = False
        '
        'PicSt3_Sfs3_9_Val00
        '
        Me.PicSt3_Sfs3_9_Val00.Location = New System.Drawing.Point(686, 195)
        Me.PicSt3_Sfs3_9_Val00.Name = "PicSt3_Sfs3_9_Val00"
        Me.PicSt3_Sfs3_9_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_9_Val00.TabIndex = 415
        Me.PicSt3_Sfs3_9_Val00.TabStop = False
        Me.PicSt3_Sfs3_9_Val00.Visible = False
        '
        'PicSt3_Sfs3_6_Val00
        '
        Me.PicSt3_Sfs3_6_Val00.Location = New System.Drawing.Point(708, 195)
        Me.PicSt3_Sfs3_6_Val00.Name = "PicSt3_Sfs3_6_Val00"
        Me.PicSt3_Sfs3_6_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_6_Val00.TabIndex = 416
        Me.PicSt3_Sfs3_6_Val00.TabStop = False
        Me.PicSt3_Sfs3_6_Val00.Visible = False
        '
        'PicSt3_Sfs3_4_Val01
        '
        Me.PicSt3_Sfs3_4_Val01.Location = New System.Drawing.Point(730, 195)
        Me.PicSt3_Sfs3_4_Val01.Name = "PicSt3_Sfs3_4_Val01"
        Me.PicSt3_Sfs3_4_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_4_Val01.TabIndex = 417
        Me.PicSt3_Sfs3_4_Val01.TabStop = False
        Me.PicSt3_Sfs3_4_Val01.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_0_Val03
        '
        Me.PicSt3_Sfs3_0_Op0_0_Val03.Location = New System.Drawing.Point(752, 195)
        Me.PicSt3_Sfs3_0_Op0_0_Val03.Name = "PicSt3_Sfs3_0_Op0_0_Val03"
        Me.PicSt3_Sfs3_0_Op0_0_Val03.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs3_0_Op0_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_0_Val03.TabIndex = 418
        Me.PicSt3_Sfs3_0_Op0_0_Val03.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_0_Val03.Visible = False
        '
        'PicSt3_Sfs3_7_Val00
        '
        Me.PicSt3_Sfs3_7_Val00.Location = New System.Drawing.Point(773, 195)
        Me.PicSt3_Sfs3_7_Val00.Name = "PicSt3_Sfs3_7_Val00"
        Me.PicSt3_Sfs3_7_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_7_Val00.TabIndex = 419
        Me.PicSt3_Sfs3_7_Val00.TabStop = False
        Me.PicSt3_Sfs3_7_Val00.Visible = False
        '
        'PicSt3_Sfs3_7_Val01
        '
        Me.PicSt3_Sfs3_7_Val01.Location = New System.Drawing.Point(796, 195)
        Me.PicSt3_Sfs3_7_Val01.Name = "PicSt3_Sfs3_7_Val01"
        Me.PicSt3_Sfs3_7_Val01.Size = New System.Drawing.Size(14, 16)
        Me.PicSt3_Sfs3_7_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_7_Val01.TabIndex = 420
        Me.PicSt3_Sfs3_7_Val01.TabStop = False
        Me.PicSt3_Sfs3_7_Val01.Visible = False
        '
        'PicSt3_Sfs3_0_Op0_1_Val00
        '
        Me.PicSt3_Sfs3_0_Op0_1_Val00.Location = New System.Drawing.Point(816, 195)
        Me.PicSt3_Sfs3_0_Op0_1_Val00.Name = "PicSt3_Sfs3_0_Op0_1_Val00"
        Me.PicSt3_Sfs3_0_Op0_1_Val00.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs3_0_Op0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_0_Op0_1_Val00.TabIndex = 421
        Me.PicSt3_Sfs3_0_Op0_1_Val00.TabStop = False
        Me.PicSt3_Sfs3_0_Op0_1_Val00.Visible = False
        '
        'PicSt3_Fbs0_0
        '
        Me.PicSt3_Fbs0_0.Location = New System.Drawing.Point(837, 195)
        Me.PicSt3_Fbs0_0.Name = "PicSt3_Fbs0_0"
        Me.PicSt3_Fbs0_0.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_0.TabIndex = 422
        Me.PicSt3_Fbs0_0.TabStop = False
        Me.PicSt3_Fbs0_0.Visible = False
        '
        'PicSt3_Fbs0_1
        '
        Me.PicSt3_Fbs0_1.Location = New System.Drawing.Point(860, 195)
        Me.PicSt3_Fbs0_1.Name = "PicSt3_Fbs0_1"
        Me.PicSt3_Fbs0_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1.TabIndex = 423
        Me.PicSt3_Fbs0_1.TabStop = False
        Me.PicSt3_Fbs0_1.Visible = False
        '
        'PicSt3_Fbs0_2
        '
        Me.PicSt3_Fbs0_2.Location = New System.Drawing.Point(882, 195)
        Me.PicSt3_Fbs0_2.Name = "PicSt3_Fbs0_2"
        Me.PicSt3_Fbs0_2.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_2.TabIndex = 424
        Me.PicSt3_Fbs0_2.TabStop = False
        Me.PicSt3_Fbs0_2.Visible = False
        '
        'PicSt3_Fbs0_3
        '
        Me.PicSt3_Fbs0_3.Location = New System.Drawing.Point(905, 195)
        Me.PicSt3_Fbs0_3.Name = "PicSt3_Fbs0_3"
        Me.PicSt3_Fbs0_3.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3.TabIndex = 425
        Me.PicSt3_Fbs0_3.TabStop = False
        Me.PicSt3_Fbs0_3.Visible = False
        '
        'PicSt3_Fbs0_4
        '
        Me.PicSt3_Fbs0_4.Location = New System.Drawing.Point(928, 195)
        Me.PicSt3_Fbs0_4.Name = "PicSt3_Fbs0_4"
        Me.PicSt3_Fbs0_4.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_4.TabIndex = 426
        Me.PicSt3_Fbs0_4.TabStop = False
        Me.PicSt3_Fbs0_4.Visible = False
        '
        'PicSt3_Fbs0_5
        '
        Me.PicSt3_Fbs0_5.Location = New System.Drawing.Point(952, 195)
        Me.PicSt3_Fbs0_5.Name = "PicSt3_Fbs0_5"
        Me.PicSt3_Fbs0_5.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_5.TabIndex = 427
        Me.PicSt3_Fbs0_5.TabStop = False
        Me.PicSt3_Fbs0_5.Visible = False
        '
        'PicSt3_Fbs0_7
        '
        Me.PicSt3_Fbs0_7.Location = New System.Drawing.Point(976, 195)
        Me.PicSt3_Fbs0_7.Name = "PicSt3_Fbs0_7"
        Me.PicSt3_Fbs0_7.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_7.TabIndex = 428
        Me.PicSt3_Fbs0_7.TabStop = False
        Me.PicSt3_Fbs0_7.Visible = False
        '
        'PicSt3_Fbs0_6
        '
        Me.PicSt3_Fbs0_6.Location = New System.Drawing.Point(998, 195)
        Me.PicSt3_Fbs0_6.Name = "PicSt3_Fbs0_6"
        Me.PicSt3_Fbs0_6.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6.TabIndex = 429
        Me.PicSt3_Fbs0_6.TabStop = False
        Me.PicSt3_Fbs0_6.Visible = False
        '
        'PicSt3_Fbs0_8
        '
        Me.PicSt3_Fbs0_8.Location = New System.Drawing.Point(1020, 195)
        Me.PicSt3_Fbs0_8.Name = "PicSt3_Fbs0_8"
        Me.PicSt3_Fbs0_8.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8.TabIndex = 430
        Me.PicSt3_Fbs0_8.TabStop = False
        Me.PicSt3_Fbs0_8.Visible = False
        '
        'PicSt3_Fbs0_9
        '
        Me.PicSt3_Fbs0_9.Location = New System.Drawing.Point(1043, 195)
        Me.PicSt3_Fbs0_9.Name = "PicSt3_Fbs0_9"
        Me.PicSt3_Fbs0_9.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_9.TabIndex = 431
        Me.PicSt3_Fbs0_9.TabStop = False
        Me.PicSt3_Fbs0_9.Visible = False
        '
        'PicSt3_Fbs0_10
        '
        Me.PicSt3_Fbs0_10.Location = New System.Drawing.Point(1065, 195)
        Me.PicSt3_Fbs0_10.Name = "PicSt3_Fbs0_10"
        Me.PicSt3_Fbs0_10.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_10.TabIndex = 432
        Me.PicSt3_Fbs0_10.TabStop = False
        Me.PicSt3_Fbs0_10.Visible = False
        '
        'PicSt3_Fbs0_11
        '
        Me.PicSt3_Fbs0_11.Location = New System.Drawing.Point(1089, 195)
        Me.PicSt3_Fbs0_11.Name = "PicSt3_Fbs0_11"
        Me.PicSt3_Fbs0_11.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_11.TabIndex = 433
        Me.PicSt3_Fbs0_11.TabStop = False
        Me.PicSt3_Fbs0_11.Visible = False
        '
        'PicSt3_Fbs0_3_Bkf00
        '
        Me.PicSt3_Fbs0_3_Bkf00.Location = New System.Drawing.Point(1113, 195)
        Me.PicSt3_Fbs0_3_Bkf00.Name = "PicSt3_Fbs0_3_Bkf00"
        Me.PicSt3_Fbs0_3_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3_Bkf00.TabIndex = 434
        Me.PicSt3_Fbs0_3_Bkf00.TabStop = False
        Me.PicSt3_Fbs0_3_Bkf00.Visible = False
        '
        'PicSt3_Fbs0_3_Bkf01
        '
        Me.PicSt3_Fbs0_3_Bkf01.Location = New System.Drawing.Point(1137, 195)
        Me.PicSt3_Fbs0_3_Bkf01.Name = "PicSt3_Fbs0_3_Bkf01"
        Me.PicSt3_Fbs0_3_Bkf01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_3_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3_Bkf01.TabIndex = 435
        Me.PicSt3_Fbs0_3_Bkf01.TabStop = False
        Me.PicSt3_Fbs0_3_Bkf01.Visible = False
        '
        'PicSt3_Fbs0_0_Val00
        '
        Me.PicSt3_Fbs0_0_Val00.Location = New System.Drawing.Point(1159, 195)
        Me.PicSt3_Fbs0_0_Val00.Name = "PicSt3_Fbs0_0_Val00"
        Me.PicSt3_Fbs0_0_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_0_Val00.TabIndex = 436
        Me.PicSt3_Fbs0_0_Val00.TabStop = False
        Me.PicSt3_Fbs0_0_Val00.Visible = False
        '
        'PicSt3_Fbs0_2_Val00
        '
        Me.PicSt3_Fbs0_2_Val00.Location = New System.Drawing.Point(1181, 195)
        Me.PicSt3_Fbs0_2_Val00.Name = "PicSt3_Fbs0_2_Val00"
        Me.PicSt3_Fbs0_2_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_2_Val00.TabIndex = 437
        Me.PicSt3_Fbs0_2_Val00.TabStop = False
        Me.PicSt3_Fbs0_2_Val00.Visible = False
        '
        'PicSt3_Fbs0_7_Val00
        '
        Me.PicSt3_Fbs0_7_Val00.Location = New System.Drawing.Point(1205, 195)
        Me.PicSt3_Fbs0_7_Val00.Name = "PicSt3_Fbs0_7_Val00"
        Me.PicSt3_Fbs0_7_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_7_Val00.TabIndex = 438
        Me.PicSt3_Fbs0_7_Val00.TabStop = False
        Me.PicSt3_Fbs0_7_Val00.Visible = False
        '
        'PicSt3_Fbs0_9_Val00
        '
        Me.PicSt3_Fbs0_9_Val00.Location = New System.Drawing.Point(1228, 195)
        Me.PicSt3_Fbs0_9_Val00.Name = "PicSt3_Fbs0_9_Val00"
        Me.PicSt3_Fbs0_9_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_9_Val00.TabIndex = 439
        Me.PicSt3_Fbs0_9_Val00.TabStop = False
        Me.PicSt3_Fbs0_9_Val00.Visible = False
        '
        'PicSt3_Fbs0_0_Val01
        '
        Me.PicSt3_Fbs0_0_Val01.Location = New System.Drawing.Point(1250, 195)
        Me.PicSt3_Fbs0_0_Val01.Name = "PicSt3_Fbs0_0_Val01"
        Me.PicSt3_Fbs0_0_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_0_Val01.TabIndex = 440
        Me.PicSt3_Fbs0_0_Val01.TabStop = False
        Me.PicSt3_Fbs0_0_Val01.Visible = False
        '
        'PicSt3_Fbs0_6_Val00
        '
        Me.PicSt3_Fbs0_6_Val00.Location = New System.Drawing.Point(0, 217)
        Me.PicSt3_Fbs0_6_Val00.Name = "PicSt3_Fbs0_6_Val00"
        Me.PicSt3_Fbs0_6_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6_Val00.TabIndex = 441
        Me.PicSt3_Fbs0_6_Val00.TabStop = False
        Me.PicSt3_Fbs0_6_Val00.Visible = False
        '
        'PicSt3_Fbs0_3_Val00
        '
        Me.PicSt3_Fbs0_3_Val00.Location = New System.Drawing.Point(23, 217)
        Me.PicSt3_Fbs0_3_Val00.Name = "PicSt3_Fbs0_3_Val00"
        Me.PicSt3_Fbs0_3_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3_Val00.TabIndex = 442
        Me.PicSt3_Fbs0_3_Val00.TabStop = False
        Me.PicSt3_Fbs0_3_Val00.Visible = False
        '
        'PicSt3_Fbs0_3_Val01
        '
        Me.PicSt3_Fbs0_3_Val01.Location = New System.Drawing.Point(47, 217)
        Me.PicSt3_Fbs0_3_Val01.Name = "PicSt3_Fbs0_3_Val01"
        Me.PicSt3_Fbs0_3_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Fbs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3_Val01.TabIndex = 443
        Me.PicSt3_Fbs0_3_Val01.TabStop = False
        Me.PicSt3_Fbs0_3_Val01.Visible = False
        '
        'PicSt3_Fbs0_4_Val00
        '
        Me.PicSt3_Fbs0_4_Val00.Location = New System.Drawing.Point(72, 217)
        Me.PicSt3_Fbs0_4_Val00.Name = "PicSt3_Fbs0_4_Val00"
        Me.PicSt3_Fbs0_4_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_4_Val00.TabIndex = 444
        Me.PicSt3_Fbs0_4_Val00.TabStop = False
        Me.PicSt3_Fbs0_4_Val00.Visible = False
        '
        'PicSt3_Fbs0_9_Val01
        '
        Me.PicSt3_Fbs0_9_Val01.Location = New System.Drawing.Point(95, 217)
        Me.PicSt3_Fbs0_9_Val01.Name = "PicSt3_Fbs0_9_Val01"
        Me.PicSt3_Fbs0_9_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_9_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_9_Val01.TabIndex = 445
        Me.PicSt3_Fbs0_9_Val01.TabStop = False
        Me.PicSt3_Fbs0_9_Val01.Visible = False
        '
        'PicSt3_Fbs0_11_Val00
        '
        Me.PicSt3_Fbs0_11_Val00.Location = New System.Drawing.Point(118, 217)
        Me.PicSt3_Fbs0_11_Val00.Name = "PicSt3_Fbs0_11_Val00"
        Me.PicSt3_Fbs0_11_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_11_Val00.TabIndex = 446
        Me.PicSt3_Fbs0_11_Val00.TabStop = False
        Me.PicSt3_Fbs0_11_Val00.Visible = False
        '
        'PicSt3_Fbs0_8_Val00
        '
        Me.PicSt3_Fbs0_8_Val00.Location = New System.Drawing.Point(141, 217)
        Me.PicSt3_Fbs0_8_Val00.Name = "PicSt3_Fbs0_8_Val00"
        Me.PicSt3_Fbs0_8_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8_Val00.TabIndex = 447
        Me.PicSt3_Fbs0_8_Val00.TabStop = False
        Me.PicSt3_Fbs0_8_Val00.Visible = False
        '
        'PicSzak7_0
        '
        Me.PicSzak7_0.Location = New System.Drawing.Point(165, 217)
        Me.PicSzak7_0.Name = "PicSzak7_0"
        Me.PicSzak7_0.Size = New System.Drawing.Size(18, 16)
        Me.PicSzak7_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0.TabIndex = 448
        Me.PicSzak7_0.TabStop = False
        Me.PicSzak7_0.Visible = False
        '
        'PicSzak7_0_Bkf00
        '
        Me.PicSzak7_0_Bkf00.Location = New System.Drawing.Point(189, 217)
        Me.PicSzak7_0_Bkf00.Name = "PicSzak7_0_Bkf00"
        Me.PicSzak7_0_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Bkf00.TabIndex = 449
        Me.PicSzak7_0_Bkf00.TabStop = False
        Me.PicSzak7_0_Bkf00.Visible = False
        '
        'PicSzak7_0_Bkf01
        '
        Me.PicSzak7_0_Bkf01.Location = New System.Drawing.Point(214, 217)
        Me.PicSzak7_0_Bkf01.Name = "PicSzak7_0_Bkf01"
        Me.PicSzak7_0_Bkf01.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Bkf01.TabIndex = 450
        Me.PicSzak7_0_Bkf01.TabStop = False
        Me.PicSzak7_0_Bkf01.Visible = False
        '
        'PicSzak7_0_Val00
        '
        Me.PicSzak7_0_Val00.Location = New System.Drawing.Point(237, 217)
        Me.PicSzak7_0_Val00.Name = "PicSzak7_0_Val00"
        Me.PicSzak7_0_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSzak7_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val00.TabIndex = 451
        Me.PicSzak7_0_Val00.TabStop = False
        Me.PicSzak7_0_Val00.Visible = False
        '
        'PicSzak7_0_Val01
        '
        Me.PicSzak7_0_Val01.Location = New System.Drawing.Point(261, 217)
        Me.PicSzak7_0_Val01.Name = "PicSzak7_0_Val01"
        Me.PicSzak7_0_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val01.TabIndex = 452
        Me.PicSzak7_0_Val01.TabStop = False
        Me.PicSzak7_0_Val01.Visible = False
        '
        'PicSzak7_0_Val03
        '
        Me.PicSzak7_0_Val03.Location = New System.Drawing.Point(284, 217)
        Me.PicSzak7_0_Val03.Name = "PicSzak7_0_Val03"
        Me.PicSzak7_0_Val03.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val03.TabIndex = 453
        Me.PicSzak7_0_Val03.TabStop = False
        Me.PicSzak7_0_Val03.Visible = False
        '
        'PicSzak7_0_Val02
        '
        Me.PicSzak7_0_Val02.Location = New System.Drawing.Point(307, 217)
        Me.PicSzak7_0_Val02.Name = "PicSzak7_0_Val02"
        Me.PicSzak7_0_Val02.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val02.TabIndex = 454
        Me.PicSzak7_0_Val02.TabStop = False
        Me.PicSzak7_0_Val02.Visible = False
        '
        'PicSzak7_0_Val06
        '
        Me.PicSzak7_0_Val06.Location = New System.Drawing.Point(330, 217)
        Me.PicSzak7_0_Val06.Name = "PicSzak7_0_Val06"
        Me.PicSzak7_0_Val06.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_0_Val06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val06.TabIndex = 455
        Me.PicSzak7_0_Val06.TabStop = False
        Me.PicSzak7_0_Val06.Visible = False
        '
        'PicSzak7_0_Val04
        '
        Me.PicSzak7_0_Val04.Location = New System.Drawing.Point(355, 217)
        Me.PicSzak7_0_Val04.Name = "PicSzak7_0_Val04"
        Me.PicSzak7_0_Val04.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val04.TabIndex = 456
        Me.PicSzak7_0_Val04.TabStop = False
        Me.PicSzak7_0_Val04.Visible = False
        '
        'PicSzak7_0_Val05
        '
        Me.PicSzak7_0_Val05.Location = New System.Drawing.Point(380, 217)
        Me.PicSzak7_0_Val05.Name = "PicSzak7_0_Val05"
        Me.PicSzak7_0_Val05.Size = New System.Drawing.Size(20, 16)
        Me.PicSzak7_0_Val05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val05.TabIndex = 457
        Me.PicSzak7_0_Val05.TabStop = False
        Me.PicSzak7_0_Val05.Visible = False
        '
        'PicSzak7_0_Op0_0
        '
        Me.PicSzak7_0_Op0_0.Location = New System.Drawing.Point(406, 217)
        Me.PicSzak7_0_Op0_0.Name = "PicSzak7_0_Op0_0"
        Me.PicSzak7_0_Op0_0.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_0_Op0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_0.TabIndex = 458
        Me.PicSzak7_0_Op0_0.TabStop = False
        Me.PicSzak7_0_Op0_0.Visible = False
        '
        'PicSzak7_0_Op0_1
        '
        Me.PicSzak7_0_Op0_1.Location = New System.Drawing.Point(431, 217)
        Me.PicSzak7_0_Op0_1.Name = "PicSzak7_0_Op0_1"
        Me.PicSzak7_0_Op0_1.Size = New System.Drawing.Size(21, 16)
        Me.PicSzak7_0_Op0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_1.TabIndex = 459
        Me.PicSzak7_0_Op0_1.TabStop = False
        Me.PicSzak7_0_Op0_1.Visible = False
        '
        'PicSzak7_0_Op0_0_Bkf00
        '
        Me.PicSzak7_0_Op0_0_Bkf00.Location = New System.Drawing.Point(458, 217)
        Me.PicSzak7_0_Op0_0_Bkf00.Name = "PicSzak7_0_Op0_0_Bkf00"
        Me.PicSzak7_0_Op0_0_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSzak7_0_Op0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_0_Bkf00.TabIndex = 460
        Me.PicSzak7_0_Op0_0_Bkf00.TabStop = False
        Me.PicSzak7_0_Op0_0_Bkf00.Visible = False
        '
        'PicSzak7_0_Op0_1_Bkf00
        '
        Me.PicSzak7_0_Op0_1_Bkf00.Location = New System.Drawing.Point(482, 217)
        Me.PicSzak7_0_Op0_1_Bkf00.Name = "PicSzak7_0_Op0_1_Bkf00"
        Me.PicSzak7_0_Op0_1_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_0_Op0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_1_Bkf00.TabIndex = 461
        Me.PicSzak7_0_Op0_1_Bkf00.TabStop = False
        Me.PicSzak7_0_Op0_1_Bkf00.Visible = False
        '
        'PicSzak7_0_Val07
        '
        Me.PicSzak7_0_Val07.Location = New System.Drawing.Point(507, 217)
        Me.PicSzak7_0_Val07.Name = "PicSzak7_0_Val07"
        Me.PicSzak7_0_Val07.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Val07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val07.TabIndex = 462
        Me.PicSzak7_0_Val07.TabStop = False
        Me.PicSzak7_0_Val07.Visible = False
        '
        'PicSzak7_0_Op0_0_Val00
        '
        Me.PicSzak7_0_Op0_0_Val00.Location = New System.Drawing.Point(530, 217)
        Me.PicSzak7_0_Op0_0_Val00.Name = "PicSzak7_0_Op0_0_Val00"
        Me.PicSzak7_0_Op0_0_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak7_0_Op0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_0_Val00.TabIndex = 463
        Me.PicSzak7_0_Op0_0_Val00.TabStop = False
        Me.PicSzak7_0_Op0_0_Val00.Visible = False
        '
        'PicSzak7_0_Op0_1_Val00
        '
        Me.PicSzak7_0_Op0_1_Val00.Location = New System.Drawing.Point(552, 217)
        Me.PicSzak7_0_Op0_1_Val00.Name = "PicSzak7_0_Op0_1_Val00"
        Me.PicSzak7_0_Op0_1_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Op0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_1_Val00.TabIndex = 464
        Me.PicSzak7_0_Op0_1_Val00.TabStop = False
        Me.PicSzak7_0_Op0_1_Val00.Visible = False
        '
        'PicSzak7_0_Val08
        '
        Me.PicSzak7_0_Val08.Location = New System.Drawing.Point(575, 217)
        Me.PicSzak7_0_Val08.Name = "PicSzak7_0_Val08"
        Me.PicSzak7_0_Val08.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_0_Val08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Val08.TabIndex = 465
        Me.PicSzak7_0_Val08.TabStop = False
        Me.PicSzak7_0_Val08.Visible = False
        '
        'PicSzak7_0_Op0_0_Val01
        '
        Me.PicSzak7_0_Op0_0_Val01.Location = New System.Drawing.Point(598, 217)
        Me.PicSzak7_0_Op0_0_Val01.Name = "PicSzak7_0_Op0_0_Val01"
        Me.PicSzak7_0_Op0_0_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak7_0_Op0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_0_Val01.TabIndex = 466
        Me.PicSzak7_0_Op0_0_Val01.TabStop = False
        Me.PicSzak7_0_Op0_0_Val01.Visible = False
        '
        'PicSzak7_0_Op0_1_Val01
        '
        Me.PicSzak7_0_Op0_1_Val01.Location = New System.Drawing.Point(620, 217)
        Me.PicSzak7_0_Op0_1_Val01.Name = "PicSzak7_0_Op0_1_Val01"
        Me.PicSzak7_0_Op0_1_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak7_0_Op0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_0_Op0_1_Val01.TabIndex = 467
        Me.PicSzak7_0_Op0_1_Val01.TabStop = False
        Me.PicSzak7_0_Op0_1_Val01.Visible = False
        '
        'PicSt4_Sfs0_0
        '
        Me.PicSt4_Sfs0_0.Location = New System.Drawing.Point(642, 217)
        Me.PicSt4_Sfs0_0.Name = "PicSt4_Sfs0_0"
        Me.PicSt4_Sfs0_0.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_0.TabIndex = 468
        Me.PicSt4_Sfs0_0.TabStop = False
        Me.PicSt4_Sfs0_0.Visible = False
        '
        'PicSt4_Sfs0_1
        '
        Me.PicSt4_Sfs0_1.Location = New System.Drawing.Point(664, 217)
        Me.PicSt4_Sfs0_1.Name = "PicSt4_Sfs0_1"
        Me.PicSt4_Sfs0_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_1.TabIndex = 469
        Me.PicSt4_Sfs0_1.TabStop = False
        Me.PicSt4_Sfs0_1.Visible = False
        '
        'PicSt4_Sfs0_3
        '
        Me.PicSt4_Sfs0_3.Location = New System.Drawing.Point(686, 217)
        Me.PicSt4_Sfs0_3.Name = "PicSt4_Sfs0_3"
        Me.PicSt4_Sfs0_3.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_3.TabIndex = 470
        Me.PicSt4_Sfs0_3.TabStop = False
        Me.PicSt4_Sfs0_3.Visible = False
        '
        'PicSt4_Sfs0_2
        '
        Me.PicSt4_Sfs0_2.Location = New System.Drawing.Point(708, 217)
        Me.PicSt4_Sfs0_2.Name = "PicSt4_Sfs0_2"
        Me.PicSt4_Sfs0_2.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_2.TabIndex = 471
        Me.PicSt4_Sfs0_2.TabStop = False
        Me.PicSt4_Sfs0_2.Visible = False
        '
        'PicSt4_Sfs0_4
        '
        Me.PicSt4_Sfs0_4.Location = New System.Drawing.Point(730, 217)
        Me.PicSt4_Sfs0_4.Name = "PicSt4_Sfs0_4"
        Me.PicSt4_Sfs0_4.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_4.TabIndex = 472
        Me.PicSt4_Sfs0_4.TabStop = False
        Me.PicSt4_Sfs0_4.Visible = False
        '
        'PicSt4_Sfs0_5
        '
        Me.PicSt4_Sfs0_5.Location = New System.Drawing.Point(752, 217)
        Me.PicSt4_Sfs0_5.Name = "PicSt4_Sfs0_5"
        Me.PicSt4_Sfs0_5.Size = New System.Drawing.Size(15, 16)
        Me.PicSt4_Sfs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_5.TabIndex = 473
        Me.PicSt4_Sfs0_5.TabStop = False
        Me.PicSt4_Sfs0_5.Visible = False
        '
        'PicSt4_Sfs0_6
        '
        Me.PicSt4_Sfs0_6.Location = New System.Drawing.Point(773, 217)
        Me.PicSt4_Sfs0_6.Name = "PicSt4_Sfs0_6"
        Me.PicSt4_Sfs0_6.Size = New System.Drawing.Size(17, 16)
    End Sub

End Class
