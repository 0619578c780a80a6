Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'PicSt4_Sfs0_6
        '
        Me.PicSt4_Sfs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_6.TabIndex = 474
        Me.PicSt4_Sfs0_6.TabStop = False
        Me.PicSt4_Sfs0_6.Visible = False
        '
        'PicSt4_Sfs0_7
        '
        Me.PicSt4_Sfs0_7.Location = New System.Drawing.Point(796, 217)
        Me.PicSt4_Sfs0_7.Name = "PicSt4_Sfs0_7"
        Me.PicSt4_Sfs0_7.Size = New System.Drawing.Size(14, 16)
        Me.PicSt4_Sfs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_7.TabIndex = 475
        Me.PicSt4_Sfs0_7.TabStop = False
        Me.PicSt4_Sfs0_7.Visible = False
        '
        'PicSt4_Sfs0_8
        '
        Me.PicSt4_Sfs0_8.Location = New System.Drawing.Point(816, 217)
        Me.PicSt4_Sfs0_8.Name = "PicSt4_Sfs0_8"
        Me.PicSt4_Sfs0_8.Size = New System.Drawing.Size(15, 16)
        Me.PicSt4_Sfs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_8.TabIndex = 476
        Me.PicSt4_Sfs0_8.TabStop = False
        Me.PicSt4_Sfs0_8.Visible = False
        '
        'PicSt4_Sfs0_7_Bkf00
        '
        Me.PicSt4_Sfs0_7_Bkf00.Location = New System.Drawing.Point(837, 217)
        Me.PicSt4_Sfs0_7_Bkf00.Name = "PicSt4_Sfs0_7_Bkf00"
        Me.PicSt4_Sfs0_7_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs0_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_7_Bkf00.TabIndex = 477
        Me.PicSt4_Sfs0_7_Bkf00.TabStop = False
        Me.PicSt4_Sfs0_7_Bkf00.Visible = False
        '
        'PicSt4_Sfs0_9_Bkf00
        '
        Me.PicSt4_Sfs0_9_Bkf00.Location = New System.Drawing.Point(860, 217)
        Me.PicSt4_Sfs0_9_Bkf00.Name = "PicSt4_Sfs0_9_Bkf00"
        Me.PicSt4_Sfs0_9_Bkf00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_9_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_9_Bkf00.TabIndex = 478
        Me.PicSt4_Sfs0_9_Bkf00.TabStop = False
        Me.PicSt4_Sfs0_9_Bkf00.Visible = False
        '
        'PicSt4_Sfs0_0_Val00
        '
        Me.PicSt4_Sfs0_0_Val00.Location = New System.Drawing.Point(882, 217)
        Me.PicSt4_Sfs0_0_Val00.Name = "PicSt4_Sfs0_0_Val00"
        Me.PicSt4_Sfs0_0_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_0_Val00.TabIndex = 479
        Me.PicSt4_Sfs0_0_Val00.TabStop = False
        Me.PicSt4_Sfs0_0_Val00.Visible = False
        '
        'PicSt4_Sfs0_1_Val00
        '
        Me.PicSt4_Sfs0_1_Val00.Location = New System.Drawing.Point(905, 217)
        Me.PicSt4_Sfs0_1_Val00.Name = "PicSt4_Sfs0_1_Val00"
        Me.PicSt4_Sfs0_1_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_1_Val00.TabIndex = 480
        Me.PicSt4_Sfs0_1_Val00.TabStop = False
        Me.PicSt4_Sfs0_1_Val00.Visible = False
        '
        'PicSt4_Sfs0_3_Val00
        '
        Me.PicSt4_Sfs0_3_Val00.Location = New System.Drawing.Point(928, 217)
        Me.PicSt4_Sfs0_3_Val00.Name = "PicSt4_Sfs0_3_Val00"
        Me.PicSt4_Sfs0_3_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_3_Val00.TabIndex = 481
        Me.PicSt4_Sfs0_3_Val00.TabStop = False
        Me.PicSt4_Sfs0_3_Val00.Visible = False
        '
        'PicSt4_Sfs0_5_Val00
        '
        Me.PicSt4_Sfs0_5_Val00.Location = New System.Drawing.Point(952, 217)
        Me.PicSt4_Sfs0_5_Val00.Name = "PicSt4_Sfs0_5_Val00"
        Me.PicSt4_Sfs0_5_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_5_Val00.TabIndex = 482
        Me.PicSt4_Sfs0_5_Val00.TabStop = False
        Me.PicSt4_Sfs0_5_Val00.Visible = False
        '
        'PicSt4_Sfs0_8_Val00
        '
        Me.PicSt4_Sfs0_8_Val00.Location = New System.Drawing.Point(976, 217)
        Me.PicSt4_Sfs0_8_Val00.Name = "PicSt4_Sfs0_8_Val00"
        Me.PicSt4_Sfs0_8_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_8_Val00.TabIndex = 483
        Me.PicSt4_Sfs0_8_Val00.TabStop = False
        Me.PicSt4_Sfs0_8_Val00.Visible = False
        '
        'PicSt4_Sfs0_4_Val00
        '
        Me.PicSt4_Sfs0_4_Val00.Location = New System.Drawing.Point(998, 217)
        Me.PicSt4_Sfs0_4_Val00.Name = "PicSt4_Sfs0_4_Val00"
        Me.PicSt4_Sfs0_4_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_4_Val00.TabIndex = 484
        Me.PicSt4_Sfs0_4_Val00.TabStop = False
        Me.PicSt4_Sfs0_4_Val00.Visible = False
        '
        'PicSt4_Sfs0_7_Val00
        '
        Me.PicSt4_Sfs0_7_Val00.Location = New System.Drawing.Point(1020, 217)
        Me.PicSt4_Sfs0_7_Val00.Name = "PicSt4_Sfs0_7_Val00"
        Me.PicSt4_Sfs0_7_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_7_Val00.TabIndex = 485
        Me.PicSt4_Sfs0_7_Val00.TabStop = False
        Me.PicSt4_Sfs0_7_Val00.Visible = False
        '
        'PicSt4_Sfs0_5_Val01
        '
        Me.PicSt4_Sfs0_5_Val01.Location = New System.Drawing.Point(1043, 217)
        Me.PicSt4_Sfs0_5_Val01.Name = "PicSt4_Sfs0_5_Val01"
        Me.PicSt4_Sfs0_5_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_5_Val01.TabIndex = 486
        Me.PicSt4_Sfs0_5_Val01.TabStop = False
        Me.PicSt4_Sfs0_5_Val01.Visible = False
        '
        'PicSt4_Sfs0_9_Val00
        '
        Me.PicSt4_Sfs0_9_Val00.Location = New System.Drawing.Point(1065, 217)
        Me.PicSt4_Sfs0_9_Val00.Name = "PicSt4_Sfs0_9_Val00"
        Me.PicSt4_Sfs0_9_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_9_Val00.TabIndex = 487
        Me.PicSt4_Sfs0_9_Val00.TabStop = False
        Me.PicSt4_Sfs0_9_Val00.Visible = False
        '
        'PicSt4_Sfs0_7_Val01
        '
        Me.PicSt4_Sfs0_7_Val01.Location = New System.Drawing.Point(1089, 217)
        Me.PicSt4_Sfs0_7_Val01.Name = "PicSt4_Sfs0_7_Val01"
        Me.PicSt4_Sfs0_7_Val01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs0_7_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs0_7_Val01.TabIndex = 488
        Me.PicSt4_Sfs0_7_Val01.TabStop = False
        Me.PicSt4_Sfs0_7_Val01.Visible = False
        '
        'PicSt4_Sfs1_0
        '
        Me.PicSt4_Sfs1_0.Location = New System.Drawing.Point(1113, 217)
        Me.PicSt4_Sfs1_0.Name = "PicSt4_Sfs1_0"
        Me.PicSt4_Sfs1_0.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_0.TabIndex = 489
        Me.PicSt4_Sfs1_0.TabStop = False
        Me.PicSt4_Sfs1_0.Visible = False
        '
        'PicSt4_Sfs1_1
        '
        Me.PicSt4_Sfs1_1.Location = New System.Drawing.Point(1137, 217)
        Me.PicSt4_Sfs1_1.Name = "PicSt4_Sfs1_1"
        Me.PicSt4_Sfs1_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_1.TabIndex = 490
        Me.PicSt4_Sfs1_1.TabStop = False
        Me.PicSt4_Sfs1_1.Visible = False
        '
        'PicSt4_Sfs1_2
        '
        Me.PicSt4_Sfs1_2.Location = New System.Drawing.Point(1159, 217)
        Me.PicSt4_Sfs1_2.Name = "PicSt4_Sfs1_2"
        Me.PicSt4_Sfs1_2.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_2.TabIndex = 491
        Me.PicSt4_Sfs1_2.TabStop = False
        Me.PicSt4_Sfs1_2.Visible = False
        '
        'PicSt4_Sfs1_3
        '
        Me.PicSt4_Sfs1_3.Location = New System.Drawing.Point(1181, 217)
        Me.PicSt4_Sfs1_3.Name = "PicSt4_Sfs1_3"
        Me.PicSt4_Sfs1_3.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_3.TabIndex = 492
        Me.PicSt4_Sfs1_3.TabStop = False
        Me.PicSt4_Sfs1_3.Visible = False
        '
        'PicSt4_Sfs1_4
        '
        Me.PicSt4_Sfs1_4.Location = New System.Drawing.Point(1205, 217)
        Me.PicSt4_Sfs1_4.Name = "PicSt4_Sfs1_4"
        Me.PicSt4_Sfs1_4.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_4.TabIndex = 493
        Me.PicSt4_Sfs1_4.TabStop = False
        Me.PicSt4_Sfs1_4.Visible = False
        '
        'PicSt4_Sfs1_5
        '
        Me.PicSt4_Sfs1_5.Location = New System.Drawing.Point(1228, 217)
        Me.PicSt4_Sfs1_5.Name = "PicSt4_Sfs1_5"
        Me.PicSt4_Sfs1_5.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_5.TabIndex = 494
        Me.PicSt4_Sfs1_5.TabStop = False
        Me.PicSt4_Sfs1_5.Visible = False
        '
        'PicSt4_Sfs1_6_1
        '
        Me.PicSt4_Sfs1_6_1.Location = New System.Drawing.Point(1250, 217)
        Me.PicSt4_Sfs1_6_1.Name = "PicSt4_Sfs1_6_1"
        Me.PicSt4_Sfs1_6_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs1_6_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_6_1.TabIndex = 495
        Me.PicSt4_Sfs1_6_1.TabStop = False
        Me.PicSt4_Sfs1_6_1.Visible = False
        '
        'PicSt4_Sfs1_6_2
        '
        Me.PicSt4_Sfs1_6_2.Location = New System.Drawing.Point(0, 239)
        Me.PicSt4_Sfs1_6_2.Name = "PicSt4_Sfs1_6_2"
        Me.PicSt4_Sfs1_6_2.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_6_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_6_2.TabIndex = 496
        Me.PicSt4_Sfs1_6_2.TabStop = False
        Me.PicSt4_Sfs1_6_2.Visible = False
        '
        'PicSt4_Sfs1_8
        '
        Me.PicSt4_Sfs1_8.Location = New System.Drawing.Point(23, 239)
        Me.PicSt4_Sfs1_8.Name = "PicSt4_Sfs1_8"
        Me.PicSt4_Sfs1_8.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_8.TabIndex = 497
        Me.PicSt4_Sfs1_8.TabStop = False
        Me.PicSt4_Sfs1_8.Visible = False
        '
        'PicSt4_Sfs1_0_Bkf00
        '
        Me.PicSt4_Sfs1_0_Bkf00.Location = New System.Drawing.Point(47, 239)
        Me.PicSt4_Sfs1_0_Bkf00.Name = "PicSt4_Sfs1_0_Bkf00"
        Me.PicSt4_Sfs1_0_Bkf00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Sfs1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_0_Bkf00.TabIndex = 498
        Me.PicSt4_Sfs1_0_Bkf00.TabStop = False
        Me.PicSt4_Sfs1_0_Bkf00.Visible = False
        '
        'PicSt4_Sfs1_8_Bkf00
        '
        Me.PicSt4_Sfs1_8_Bkf00.Location = New System.Drawing.Point(72, 239)
        Me.PicSt4_Sfs1_8_Bkf00.Name = "PicSt4_Sfs1_8_Bkf00"
        Me.PicSt4_Sfs1_8_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_8_Bkf00.TabIndex = 499
        Me.PicSt4_Sfs1_8_Bkf00.TabStop = False
        Me.PicSt4_Sfs1_8_Bkf00.Visible = False
        '
        'PicSt4_Sfs1_7_Bkf00
        '
        Me.PicSt4_Sfs1_7_Bkf00.Location = New System.Drawing.Point(95, 239)
        Me.PicSt4_Sfs1_7_Bkf00.Name = "PicSt4_Sfs1_7_Bkf00"
        Me.PicSt4_Sfs1_7_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_7_Bkf00.TabIndex = 500
        Me.PicSt4_Sfs1_7_Bkf00.TabStop = False
        Me.PicSt4_Sfs1_7_Bkf00.Visible = False
        '
        'PicSt4_Sfs1_9_Bkf00
        '
        Me.PicSt4_Sfs1_9_Bkf00.Location = New System.Drawing.Point(118, 239)
        Me.PicSt4_Sfs1_9_Bkf00.Name = "PicSt4_Sfs1_9_Bkf00"
        Me.PicSt4_Sfs1_9_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_9_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_9_Bkf00.TabIndex = 501
        Me.PicSt4_Sfs1_9_Bkf00.TabStop = False
        Me.PicSt4_Sfs1_9_Bkf00.Visible = False
        '
        'PicSt4_Sfs1_10_Val00
        '
        Me.PicSt4_Sfs1_10_Val00.Location = New System.Drawing.Point(141, 239)
        Me.PicSt4_Sfs1_10_Val00.Name = "PicSt4_Sfs1_10_Val00"
        Me.PicSt4_Sfs1_10_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs1_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_10_Val00.TabIndex = 502
        Me.PicSt4_Sfs1_10_Val00.TabStop = False
        Me.PicSt4_Sfs1_10_Val00.Visible = False
        '
        'PicSt4_Sfs1_10_Val01
        '
        Me.PicSt4_Sfs1_10_Val01.Location = New System.Drawing.Point(165, 239)
        Me.PicSt4_Sfs1_10_Val01.Name = "PicSt4_Sfs1_10_Val01"
        Me.PicSt4_Sfs1_10_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs1_10_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_10_Val01.TabIndex = 503
        Me.PicSt4_Sfs1_10_Val01.TabStop = False
        Me.PicSt4_Sfs1_10_Val01.Visible = False
        '
        'PicSt4_Sfs1_10_Val02
        '
        Me.PicSt4_Sfs1_10_Val02.Location = New System.Drawing.Point(189, 239)
        Me.PicSt4_Sfs1_10_Val02.Name = "PicSt4_Sfs1_10_Val02"
        Me.PicSt4_Sfs1_10_Val02.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Sfs1_10_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_10_Val02.TabIndex = 504
        Me.PicSt4_Sfs1_10_Val02.TabStop = False
        Me.PicSt4_Sfs1_10_Val02.Visible = False
        '
        'PicSt4_Sfs1_0_Val00
        '
        Me.PicSt4_Sfs1_0_Val00.Location = New System.Drawing.Point(214, 239)
        Me.PicSt4_Sfs1_0_Val00.Name = "PicSt4_Sfs1_0_Val00"
        Me.PicSt4_Sfs1_0_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_0_Val00.TabIndex = 505
        Me.PicSt4_Sfs1_0_Val00.TabStop = False
        Me.PicSt4_Sfs1_0_Val00.Visible = False
        '
        'PicSt4_Sfs1_0_Val01
        '
        Me.PicSt4_Sfs1_0_Val01.Location = New System.Drawing.Point(237, 239)
        Me.PicSt4_Sfs1_0_Val01.Name = "PicSt4_Sfs1_0_Val01"
        Me.PicSt4_Sfs1_0_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_0_Val01.TabIndex = 506
        Me.PicSt4_Sfs1_0_Val01.TabStop = False
        Me.PicSt4_Sfs1_0_Val01.Visible = False
        '
        'PicSt4_Sfs1_4_Val00
        '
        Me.PicSt4_Sfs1_4_Val00.Location = New System.Drawing.Point(261, 239)
        Me.PicSt4_Sfs1_4_Val00.Name = "PicSt4_Sfs1_4_Val00"
        Me.PicSt4_Sfs1_4_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_4_Val00.TabIndex = 507
        Me.PicSt4_Sfs1_4_Val00.TabStop = False
        Me.PicSt4_Sfs1_4_Val00.Visible = False
        '
        'PicSt4_Sfs1_0_Val02
        '
        Me.PicSt4_Sfs1_0_Val02.Location = New System.Drawing.Point(284, 239)
        Me.PicSt4_Sfs1_0_Val02.Name = "PicSt4_Sfs1_0_Val02"
        Me.PicSt4_Sfs1_0_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_0_Val02.TabIndex = 508
        Me.PicSt4_Sfs1_0_Val02.TabStop = False
        Me.PicSt4_Sfs1_0_Val02.Visible = False
        '
        'PicSt4_Sfs1_8_Val00
        '
        Me.PicSt4_Sfs1_8_Val00.Location = New System.Drawing.Point(307, 239)
        Me.PicSt4_Sfs1_8_Val00.Name = "PicSt4_Sfs1_8_Val00"
        Me.PicSt4_Sfs1_8_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs1_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_8_Val00.TabIndex = 509
        Me.PicSt4_Sfs1_8_Val00.TabStop = False
        Me.PicSt4_Sfs1_8_Val00.Visible = False
        '
        'PicSt4_Sfs1_2_Val00
        '
        Me.PicSt4_Sfs1_2_Val00.Location = New System.Drawing.Point(330, 239)
        Me.PicSt4_Sfs1_2_Val00.Name = "PicSt4_Sfs1_2_Val00"
        Me.PicSt4_Sfs1_2_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Sfs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_2_Val00.TabIndex = 510
        Me.PicSt4_Sfs1_2_Val00.TabStop = False
        Me.PicSt4_Sfs1_2_Val00.Visible = False
        '
        'PicSt4_Sfs1_4_Val01
        '
        Me.PicSt4_Sfs1_4_Val01.Location = New System.Drawing.Point(355, 239)
        Me.PicSt4_Sfs1_4_Val01.Name = "PicSt4_Sfs1_4_Val01"
        Me.PicSt4_Sfs1_4_Val01.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Sfs1_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_4_Val01.TabIndex = 511
        Me.PicSt4_Sfs1_4_Val01.TabStop = False
        Me.PicSt4_Sfs1_4_Val01.Visible = False
        '
        'PicSt4_Sfs1_1_Val00
        '
        Me.PicSt4_Sfs1_1_Val00.Location = New System.Drawing.Point(380, 239)
        Me.PicSt4_Sfs1_1_Val00.Name = "PicSt4_Sfs1_1_Val00"
        Me.PicSt4_Sfs1_1_Val00.Size = New System.Drawing.Size(20, 15)
        Me.PicSt4_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs1_1_Val00.TabIndex = 512
        Me.PicSt4_Sfs1_1_Val00.TabStop = False
        Me.PicSt4_Sfs1_1_Val00.Visible = False
        '
        'PicSt4_Sfs2_0
        '
        Me.PicSt4_Sfs2_0.Location = New System.Drawing.Point(406, 239)
        Me.PicSt4_Sfs2_0.Name = "PicSt4_Sfs2_0"
        Me.PicSt4_Sfs2_0.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Sfs2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_0.TabIndex = 513
        Me.PicSt4_Sfs2_0.TabStop = False
        Me.PicSt4_Sfs2_0.Visible = False
        '
        'PicSt4_Sfs2_1
        '
        Me.PicSt4_Sfs2_1.Location = New System.Drawing.Point(431, 239)
        Me.PicSt4_Sfs2_1.Name = "PicSt4_Sfs2_1"
        Me.PicSt4_Sfs2_1.Size = New System.Drawing.Size(21, 15)
        Me.PicSt4_Sfs2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_1.TabIndex = 514
        Me.PicSt4_Sfs2_1.TabStop = False
        Me.PicSt4_Sfs2_1.Visible = False
        '
        'PicSt4_Sfs2_2
        '
        Me.PicSt4_Sfs2_2.Location = New System.Drawing.Point(458, 239)
        Me.PicSt4_Sfs2_2.Name = "PicSt4_Sfs2_2"
        Me.PicSt4_Sfs2_2.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_2.TabIndex = 515
        Me.PicSt4_Sfs2_2.TabStop = False
        Me.PicSt4_Sfs2_2.Visible = False
        '
        'PicSt4_Sfs2_3
        '
        Me.PicSt4_Sfs2_3.Location = New System.Drawing.Point(482, 239)
        Me.PicSt4_Sfs2_3.Name = "PicSt4_Sfs2_3"
        Me.PicSt4_Sfs2_3.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Sfs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_3.TabIndex = 516
        Me.PicSt4_Sfs2_3.TabStop = False
        Me.PicSt4_Sfs2_3.Visible = False
        '
        'PicSt4_Sfs2_4
        '
        Me.PicSt4_Sfs2_4.Location = New System.Drawing.Point(507, 239)
        Me.PicSt4_Sfs2_4.Name = "PicSt4_Sfs2_4"
        Me.PicSt4_Sfs2_4.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_4.TabIndex = 517
        Me.PicSt4_Sfs2_4.TabStop = False
        Me.PicSt4_Sfs2_4.Visible = False
        '
        'PicSt4_Sfs2_5
        '
        Me.PicSt4_Sfs2_5.Location = New System.Drawing.Point(530, 239)
        Me.PicSt4_Sfs2_5.Name = "PicSt4_Sfs2_5"
        Me.PicSt4_Sfs2_5.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_5.TabIndex = 518
        Me.PicSt4_Sfs2_5.TabStop = False
        Me.PicSt4_Sfs2_5.Visible = False
        '
        'PicSt4_Sfs2_6
        '
        Me.PicSt4_Sfs2_6.Location = New System.Drawing.Point(552, 239)
        Me.PicSt4_Sfs2_6.Name = "PicSt4_Sfs2_6"
        Me.PicSt4_Sfs2_6.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_6.TabIndex = 519
        Me.PicSt4_Sfs2_6.TabStop = False
        Me.PicSt4_Sfs2_6.Visible = False
        '
        'PicSt4_Sfs2_7_Bkf00
        '
        Me.PicSt4_Sfs2_7_Bkf00.Location = New System.Drawing.Point(575, 239)
        Me.PicSt4_Sfs2_7_Bkf00.Name = "PicSt4_Sfs2_7_Bkf00"
        Me.PicSt4_Sfs2_7_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_7_Bkf00.TabIndex = 520
        Me.PicSt4_Sfs2_7_Bkf00.TabStop = False
        Me.PicSt4_Sfs2_7_Bkf00.Visible = False
        '
        'PicSt4_Sfs2_4_BKf00
        '
        Me.PicSt4_Sfs2_4_BKf00.Location = New System.Drawing.Point(598, 239)
        Me.PicSt4_Sfs2_4_BKf00.Name = "PicSt4_Sfs2_4_BKf00"
        Me.PicSt4_Sfs2_4_BKf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_4_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_4_BKf00.TabIndex = 521
        Me.PicSt4_Sfs2_4_BKf00.TabStop = False
        Me.PicSt4_Sfs2_4_BKf00.Visible = False
        '
        'PicSt4_Sfs2_5_BKf00
        '
        Me.PicSt4_Sfs2_5_BKf00.Location = New System.Drawing.Point(620, 239)
        Me.PicSt4_Sfs2_5_BKf00.Name = "PicSt4_Sfs2_5_BKf00"
        Me.PicSt4_Sfs2_5_BKf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_5_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_5_BKf00.TabIndex = 522
        Me.PicSt4_Sfs2_5_BKf00.TabStop = False
        Me.PicSt4_Sfs2_5_BKf00.Visible = False
        '
        'PicSt4_Sfs2_0_Val00
        '
        Me.PicSt4_Sfs2_0_Val00.Location = New System.Drawing.Point(642, 239)
        Me.PicSt4_Sfs2_0_Val00.Name = "PicSt4_Sfs2_0_Val00"
        Me.PicSt4_Sfs2_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_0_Val00.TabIndex = 523
        Me.PicSt4_Sfs2_0_Val00.TabStop = False
        Me.PicSt4_Sfs2_0_Val00.Visible = False
        '
        'PicSt4_Sfs2_1_Val00
        '
        Me.PicSt4_Sfs2_1_Val00.Location = New System.Drawing.Point(664, 239)
        Me.PicSt4_Sfs2_1_Val00.Name = "PicSt4_Sfs2_1_Val00"
        Me.PicSt4_Sfs2_1_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_1_Val00.TabIndex = 524
        Me.PicSt4_Sfs2_1_Val00.TabStop = False
        Me.PicSt4_Sfs2_1_Val00.Visible = False
        '
        'PicSt4_Sfs2_1_Val01
        '
        Me.PicSt4_Sfs2_1_Val01.Location = New System.Drawing.Point(686, 239)
        Me.PicSt4_Sfs2_1_Val01.Name = "PicSt4_Sfs2_1_Val01"
        Me.PicSt4_Sfs2_1_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_1_Val01.TabIndex = 525
        Me.PicSt4_Sfs2_1_Val01.TabStop = False
        Me.PicSt4_Sfs2_1_Val01.Visible = False
        '
        'PicSt4_Sfs2_8_Val00
        '
        Me.PicSt4_Sfs2_8_Val00.Location = New System.Drawing.Point(708, 239)
        Me.PicSt4_Sfs2_8_Val00.Name = "PicSt4_Sfs2_8_Val00"
        Me.PicSt4_Sfs2_8_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_8_Val00.TabIndex = 526
        Me.PicSt4_Sfs2_8_Val00.TabStop = False
        Me.PicSt4_Sfs2_8_Val00.Visible = False
        '
        'PicSt4_Sfs2_5_Val00
        '
        Me.PicSt4_Sfs2_5_Val00.Location = New System.Drawing.Point(730, 239)
        Me.PicSt4_Sfs2_5_Val00.Name = "PicSt4_Sfs2_5_Val00"
        Me.PicSt4_Sfs2_5_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_5_Val00.TabIndex = 527
        Me.PicSt4_Sfs2_5_Val00.TabStop = False
        Me.PicSt4_Sfs2_5_Val00.Visible = False
        '
        'PicSt4_Sfs2_4_Val00
        '
        Me.PicSt4_Sfs2_4_Val00.Location = New System.Drawing.Point(752, 239)
        Me.PicSt4_Sfs2_4_Val00.Name = "PicSt4_Sfs2_4_Val00"
        Me.PicSt4_Sfs2_4_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Sfs2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_4_Val00.TabIndex = 528
        Me.PicSt4_Sfs2_4_Val00.TabStop = False
        Me.PicSt4_Sfs2_4_Val00.Visible = False
        '
        'PicSt4_Sfs2_1_Val02
        '
        Me.PicSt4_Sfs2_1_Val02.Location = New System.Drawing.Point(773, 239)
        Me.PicSt4_Sfs2_1_Val02.Name = "PicSt4_Sfs2_1_Val02"
        Me.PicSt4_Sfs2_1_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_1_Val02.TabIndex = 529
        Me.PicSt4_Sfs2_1_Val02.TabStop = False
        Me.PicSt4_Sfs2_1_Val02.Visible = False
        '
        'PicSt4_Sfs2_4_Val01
        '
        Me.PicSt4_Sfs2_4_Val01.Location = New System.Drawing.Point(796, 239)
        Me.PicSt4_Sfs2_4_Val01.Name = "PicSt4_Sfs2_4_Val01"
        Me.PicSt4_Sfs2_4_Val01.Size = New System.Drawing.Size(14, 15)
        Me.PicSt4_Sfs2_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_4_Val01.TabIndex = 530
        Me.PicSt4_Sfs2_4_Val01.TabStop = False
        Me.PicSt4_Sfs2_4_Val01.Visible = False
        '
        'PicSt4_Sfs2_5_Val01
        '
        Me.PicSt4_Sfs2_5_Val01.Location = New System.Drawing.Point(816, 239)
        Me.PicSt4_Sfs2_5_Val01.Name = "PicSt4_Sfs2_5_Val01"
        Me.PicSt4_Sfs2_5_Val01.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Sfs2_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_5_Val01.TabIndex = 531
        Me.PicSt4_Sfs2_5_Val01.TabStop = False
        Me.PicSt4_Sfs2_5_Val01.Visible = False
        '
        'PicSt4_Sfs2_6_Val00
        '
        Me.PicSt4_Sfs2_6_Val00.Location = New System.Drawing.Point(837, 239)
        Me.PicSt4_Sfs2_6_Val00.Name = "PicSt4_Sfs2_6_Val00"
        Me.PicSt4_Sfs2_6_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_6_Val00.TabIndex = 532
        Me.PicSt4_Sfs2_6_Val00.TabStop = False
        Me.PicSt4_Sfs2_6_Val00.Visible = False
        '
        'PicSt4_Sfs2_9_Val00
        '
        Me.PicSt4_Sfs2_9_Val00.Location = New System.Drawing.Point(860, 239)
        Me.PicSt4_Sfs2_9_Val00.Name = "PicSt4_Sfs2_9_Val00"
        Me.PicSt4_Sfs2_9_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs2_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_9_Val00.TabIndex = 533
        Me.PicSt4_Sfs2_9_Val00.TabStop = False
        Me.PicSt4_Sfs2_9_Val00.Visible = False
        '
        'PicSt4_Sfs2_10_Val00
        '
        Me.PicSt4_Sfs2_10_Val00.Location = New System.Drawing.Point(882, 239)
        Me.PicSt4_Sfs2_10_Val00.Name = "PicSt4_Sfs2_10_Val00"
        Me.PicSt4_Sfs2_10_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_10_Val00.TabIndex = 534
        Me.PicSt4_Sfs2_10_Val00.TabStop = False
        Me.PicSt4_Sfs2_10_Val00.Visible = False
        '
        'PicSt4_Sfs2_5_Val02
        '
        Me.PicSt4_Sfs2_5_Val02.Location = New System.Drawing.Point(905, 239)
        Me.PicSt4_Sfs2_5_Val02.Name = "PicSt4_Sfs2_5_Val02"
        Me.PicSt4_Sfs2_5_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs2_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs2_5_Val02.TabIndex = 535
        Me.PicSt4_Sfs2_5_Val02.TabStop = False
        Me.PicSt4_Sfs2_5_Val02.Visible = False
        '
        'PicSt4_Sfs3_0
        '
        Me.PicSt4_Sfs3_0.Location = New System.Drawing.Point(928, 239)
        Me.PicSt4_Sfs3_0.Name = "PicSt4_Sfs3_0"
        Me.PicSt4_Sfs3_0.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_0.TabIndex = 536
        Me.PicSt4_Sfs3_0.TabStop = False
        Me.PicSt4_Sfs3_0.Visible = False
        '
        'PicSt4_Sfs3_1
        '
        Me.PicSt4_Sfs3_1.Location = New System.Drawing.Point(952, 239)
        Me.PicSt4_Sfs3_1.Name = "PicSt4_Sfs3_1"
        Me.PicSt4_Sfs3_1.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_1.TabIndex = 537
        Me.PicSt4_Sfs3_1.TabStop = False
        Me.PicSt4_Sfs3_1.Visible = False
        '
        'PicSt4_Sfs3_2
        '
        Me.PicSt4_Sfs3_2.Location = New System.Drawing.Point(976, 239)
        Me.PicSt4_Sfs3_2.Name = "PicSt4_Sfs3_2"
        Me.PicSt4_Sfs3_2.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_2.TabIndex = 538
        Me.PicSt4_Sfs3_2.TabStop = False
        Me.PicSt4_Sfs3_2.Visible = False
        '
        'PicSt4_Sfs3_3
        '
        Me.PicSt4_Sfs3_3.Location = New System.Drawing.Point(998, 239)
        Me.PicSt4_Sfs3_3.Name = "PicSt4_Sfs3_3"
        Me.PicSt4_Sfs3_3.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_3.TabIndex = 539
        Me.PicSt4_Sfs3_3.TabStop = False
        Me.PicSt4_Sfs3_3.Visible = False
        '
        'PicSt4_Sfs3_4
        '
        Me.PicSt4_Sfs3_4.Location = New System.Drawing.Point(1020, 239)
        Me.PicSt4_Sfs3_4.Name = "PicSt4_Sfs3_4"
        Me.PicSt4_Sfs3_4.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_4.TabIndex = 540
        Me.PicSt4_Sfs3_4.TabStop = False
        Me.PicSt4_Sfs3_4.Visible = False
        '
        'PicSt4_Sfs3_5
        '
        Me.PicSt4_Sfs3_5.Location = New System.Drawing.Point(1043, 239)
        Me.PicSt4_Sfs3_5.Name = "PicSt4_Sfs3_5"
        Me.PicSt4_Sfs3_5.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_5.TabIndex = 541
        Me.PicSt4_Sfs3_5.TabStop = False
        Me.PicSt4_Sfs3_5.Visible = False
        '
        'PicSt4_Sfs3_6
        '
        Me.PicSt4_Sfs3_6.Location = New System.Drawing.Point(1065, 239)
        Me.PicSt4_Sfs3_6.Name = "PicSt4_Sfs3_6"
        Me.PicSt4_Sfs3_6.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs3_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_6.TabIndex = 542
        Me.PicSt4_Sfs3_6.TabStop = False
        Me.PicSt4_Sfs3_6.Visible = False
        '
        'PicSt4_Sfs3_7_Bkf00
        '
        Me.PicSt4_Sfs3_7_Bkf00.Location = New System.Drawing.Point(1089, 239)
        Me.PicSt4_Sfs3_7_Bkf00.Name = "PicSt4_Sfs3_7_Bkf00"
        Me.PicSt4_Sfs3_7_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs3_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_7_Bkf00.TabIndex = 543
        Me.PicSt4_Sfs3_7_Bkf00.TabStop = False
        Me.PicSt4_Sfs3_7_Bkf00.Visible = False
        '
        'PicSt4_Sfs3_6_Bkf00
        '
        Me.PicSt4_Sfs3_6_Bkf00.Location = New System.Drawing.Point(1113, 239)
        Me.PicSt4_Sfs3_6_Bkf00.Name = "PicSt4_Sfs3_6_Bkf00"
        Me.PicSt4_Sfs3_6_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs3_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_6_Bkf00.TabIndex = 544
        Me.PicSt4_Sfs3_6_Bkf00.TabStop = False
        Me.PicSt4_Sfs3_6_Bkf00.Visible = False
        '
        'PicSt4_Sfs3_2_Bkf00
        '
        Me.PicSt4_Sfs3_2_Bkf00.Location = New System.Drawing.Point(1137, 239)
        Me.PicSt4_Sfs3_2_Bkf00.Name = "PicSt4_Sfs3_2_Bkf00"
        Me.PicSt4_Sfs3_2_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_2_Bkf00.TabIndex = 545
        Me.PicSt4_Sfs3_2_Bkf00.TabStop = False
        Me.PicSt4_Sfs3_2_Bkf00.Visible = False
        '
        'PicSt4_Sfs3_4_Bkf00
        '
        Me.PicSt4_Sfs3_4_Bkf00.Location = New System.Drawing.Point(1159, 239)
        Me.PicSt4_Sfs3_4_Bkf00.Name = "PicSt4_Sfs3_4_Bkf00"
        Me.PicSt4_Sfs3_4_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_4_Bkf00.TabIndex = 546
        Me.PicSt4_Sfs3_4_Bkf00.TabStop = False
        Me.PicSt4_Sfs3_4_Bkf00.Visible = False
        '
        'PicSt4_Sfs3_8_Val00
        '
        Me.PicSt4_Sfs3_8_Val00.Location = New System.Drawing.Point(1181, 239)
        Me.PicSt4_Sfs3_8_Val00.Name = "PicSt4_Sfs3_8_Val00"
        Me.PicSt4_Sfs3_8_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Sfs3_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_8_Val00.TabIndex = 547
        Me.PicSt4_Sfs3_8_Val00.TabStop = False
        Me.PicSt4_Sfs3_8_Val00.Visible = False
        '
        'PicSt4_Sfs3_0_Val00
        '
        Me.PicSt4_Sfs3_0_Val00.Location = New System.Drawing.Point(1205, 239)
        Me.PicSt4_Sfs3_0_Val00.Name = "PicSt4_Sfs3_0_Val00"
        Me.PicSt4_Sfs3_0_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Sfs3_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_0_Val00.TabIndex = 548
        Me.PicSt4_Sfs3_0_Val00.TabStop = False
        Me.PicSt4_Sfs3_0_Val00.Visible = False
        '
        'PicSt4_Sfs3_3_Val00
        '
        Me.PicSt4_Sfs3_3_Val00.Location = New System.Drawing.Point(1228, 239)
        Me.PicSt4_Sfs3_3_Val00.Name = "PicSt4_Sfs3_3_Val00"
        Me.PicSt4_Sfs3_3_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_3_Val00.TabIndex = 549
        Me.PicSt4_Sfs3_3_Val00.TabStop = False
        Me.PicSt4_Sfs3_3_Val00.Visible = False
        '
        'PicSt4_Sfs3_9_Val00
        '
        Me.PicSt4_Sfs3_9_Val00.Location = New System.Drawing.Point(1250, 239)
        Me.PicSt4_Sfs3_9_Val00.Name = "PicSt4_Sfs3_9_Val00"
        Me.PicSt4_Sfs3_9_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Sfs3_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_9_Val00.TabIndex = 550
        Me.PicSt4_Sfs3_9_Val00.TabStop = False
        Me.PicSt4_Sfs3_9_Val00.Visible = False
        '
        'PicSt4_Sfs3_4_Val00
        '
        Me.PicSt4_Sfs3_4_Val00.Location = New System.Drawing.Point(0, 260)
        Me.PicSt4_Sfs3_4_Val00.Name = "PicSt4_Sfs3_4_Val00"
        Me.PicSt4_Sfs3_4_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs3_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_4_Val00.TabIndex = 551
        Me.PicSt4_Sfs3_4_Val00.TabStop = False
        Me.PicSt4_Sfs3_4_Val00.Visible = False
        '
        'PicSt4_Sfs3_5_Val00
        '
        Me.PicSt4_Sfs3_5_Val00.Location = New System.Drawing.Point(23, 260)
        Me.PicSt4_Sfs3_5_Val00.Name = "PicSt4_Sfs3_5_Val00"
        Me.PicSt4_Sfs3_5_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs3_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_5_Val00.TabIndex = 552
        Me.PicSt4_Sfs3_5_Val00.TabStop = False
        Me.PicSt4_Sfs3_5_Val00.Visible = False
        '
        'PicSt4_Sfs3_10_Val00
        '
        Me.PicSt4_Sfs3_10_Val00.Location = New System.Drawing.Point(47, 260)
        Me.PicSt4_Sfs3_10_Val00.Name = "PicSt4_Sfs3_10_Val00"
        Me.PicSt4_Sfs3_10_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Sfs3_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_10_Val00.TabIndex = 553
        Me.PicSt4_Sfs3_10_Val00.TabStop = False
        Me.PicSt4_Sfs3_10_Val00.Visible = False
        '
        'PicSt4_Sfs3_2_Val00
        '
        Me.PicSt4_Sfs3_2_Val00.Location = New System.Drawing.Point(72, 260)
        Me.PicSt4_Sfs3_2_Val00.Name = "PicSt4_Sfs3_2_Val00"
        Me.PicSt4_Sfs3_2_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs3_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_2_Val00.TabIndex = 554
        Me.PicSt4_Sfs3_2_Val00.TabStop = False
        Me.PicSt4_Sfs3_2_Val00.Visible = False
        '
        'PicSt4_Sfs3_4_Val01
        '
        Me.PicSt4_Sfs3_4_Val01.Location = New System.Drawing.Point(95, 260)
        Me.PicSt4_Sfs3_4_Val01.Name = "PicSt4_Sfs3_4_Val01"
        Me.PicSt4_Sfs3_4_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs3_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_4_Val01.TabIndex = 555
        Me.PicSt4_Sfs3_4_Val01.TabStop = False
        Me.PicSt4_Sfs3_4_Val01.Visible = False
        '
        'PicSt4_Sfs3_2_Val01
        '
        Me.PicSt4_Sfs3_2_Val01.Location = New System.Drawing.Point(118, 260)
        Me.PicSt4_Sfs3_2_Val01.Name = "PicSt4_Sfs3_2_Val01"
        Me.PicSt4_Sfs3_2_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs3_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_2_Val01.TabIndex = 556
        Me.PicSt4_Sfs3_2_Val01.TabStop = False
        Me.PicSt4_Sfs3_2_Val01.Visible = False
        '
        'PicSt4_Sfs3_1_Val01
        '
        Me.PicSt4_Sfs3_1_Val01.Location = New System.Drawing.Point(141, 260)
        Me.PicSt4_Sfs3_1_Val01.Name = "PicSt4_Sfs3_1_Val01"
        Me.PicSt4_Sfs3_1_Val01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs3_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_1_Val01.TabIndex = 557
        Me.PicSt4_Sfs3_1_Val01.TabStop = False
        Me.PicSt4_Sfs3_1_Val01.Visible = False
        '
        'PicSt4_Sfs3_3_Val01
        '
        Me.PicSt4_Sfs3_3_Val01.Location = New System.Drawing.Point(165, 260)
        Me.PicSt4_Sfs3_3_Val01.Name = "PicSt4_Sfs3_3_Val01"
        Me.PicSt4_Sfs3_3_Val01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs3_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs3_3_Val01.TabIndex = 558
        Me.PicSt4_Sfs3_3_Val01.TabStop = False
        Me.PicSt4_Sfs3_3_Val01.Visible = False
        '
        'PicSt4_Sfs4_0
        '
        Me.PicSt4_Sfs4_0.Location = New System.Drawing.Point(189, 260)
        Me.PicSt4_Sfs4_0.Name = "PicSt4_Sfs4_0"
        Me.PicSt4_Sfs4_0.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Sfs4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_0.TabIndex = 559
        Me.PicSt4_Sfs4_0.TabStop = False
        Me.PicSt4_Sfs4_0.Visible = False
        '
        'PicSt4_Sfs4_1
        '
        Me.PicSt4_Sfs4_1.Location = New System.Drawing.Point(214, 260)
        Me.PicSt4_Sfs4_1.Name = "PicSt4_Sfs4_1"
        Me.PicSt4_Sfs4_1.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_1.TabIndex = 560
        Me.PicSt4_Sfs4_1.TabStop = False
        Me.PicSt4_Sfs4_1.Visible = False
        '
        'PicSt4_Sfs4_2
        '
        Me.PicSt4_Sfs4_2.Location = New System.Drawing.Point(237, 260)
        Me.PicSt4_Sfs4_2.Name = "PicSt4_Sfs4_2"
        Me.PicSt4_Sfs4_2.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs4_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_2.TabIndex = 561
        Me.PicSt4_Sfs4_2.TabStop = False
        Me.PicSt4_Sfs4_2.Visible = False
        '
        'PicSt4_Sfs4_3
        '
        Me.PicSt4_Sfs4_3.Location = New System.Drawing.Point(261, 260)
        Me.PicSt4_Sfs4_3.Name = "PicSt4_Sfs4_3"
        Me.PicSt4_Sfs4_3.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_3.TabIndex = 562
        Me.PicSt4_Sfs4_3.TabStop = False
        Me.PicSt4_Sfs4_3.Visible = False
        '
        'PicSt4_Sfs4_4
        '
        Me.PicSt4_Sfs4_4.Location = New System.Drawing.Point(284, 260)
        Me.PicSt4_Sfs4_4.Name = "PicSt4_Sfs4_4"
        Me.PicSt4_Sfs4_4.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_4.TabIndex = 563
        Me.PicSt4_Sfs4_4.TabStop = False
        Me.PicSt4_Sfs4_4.Visible = False
        '
        'PicSt4_Sfs4_5
        '
        Me.PicSt4_Sfs4_5.Location = New System.Drawing.Point(307, 260)
        Me.PicSt4_Sfs4_5.Name = "PicSt4_Sfs4_5"
        Me.PicSt4_Sfs4_5.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_5.TabIndex = 564
        Me.PicSt4_Sfs4_5.TabStop = False
        Me.PicSt4_Sfs4_5.Visible = False
        '
        'PicSt4_Sfs4_6
        '
        Me.PicSt4_Sfs4_6.Location = New System.Drawing.Point(330, 260)
        Me.PicSt4_Sfs4_6.Name = "PicSt4_Sfs4_6"
        Me.PicSt4_Sfs4_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Sfs4_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_6.TabIndex = 565
        Me.PicSt4_Sfs4_6.TabStop = False
        Me.PicSt4_Sfs4_6.Visible = False
        '
        'PicSt4_Sfs4_7_Bkf00
        '
        Me.PicSt4_Sfs4_7_Bkf00.Location = New System.Drawing.Point(355, 260)
        Me.PicSt4_Sfs4_7_Bkf00.Name = "PicSt4_Sfs4_7_Bkf00"
        Me.PicSt4_Sfs4_7_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Sfs4_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_7_Bkf00.TabIndex = 566
        Me.PicSt4_Sfs4_7_Bkf00.TabStop = False
        Me.PicSt4_Sfs4_7_Bkf00.Visible = False
        '
        'PicSt4_Sfs4_3_Bkf00
        '
        Me.PicSt4_Sfs4_3_Bkf00.Location = New System.Drawing.Point(380, 260)
        Me.PicSt4_Sfs4_3_Bkf00.Name = "PicSt4_Sfs4_3_Bkf00"
        Me.PicSt4_Sfs4_3_Bkf00.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Sfs4_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_3_Bkf00.TabIndex = 567
        Me.PicSt4_Sfs4_3_Bkf00.TabStop = False
        Me.PicSt4_Sfs4_3_Bkf00.Visible = False
        '
        'PicSt4_Sfs4_8_Val00
        '
        Me.PicSt4_Sfs4_8_Val00.Location = New System.Drawing.Point(406, 260)
        Me.PicSt4_Sfs4_8_Val00.Name = "PicSt4_Sfs4_8_Val00"
        Me.PicSt4_Sfs4_8_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Sfs4_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_8_Val00.TabIndex = 568
        Me.PicSt4_Sfs4_8_Val00.TabStop = False
        Me.PicSt4_Sfs4_8_Val00.Visible = False
        '
        'PicSt4_Sfs4_9_Val00
        '
        Me.PicSt4_Sfs4_9_Val00.Location = New System.Drawing.Point(431, 260)
        Me.PicSt4_Sfs4_9_Val00.Name = "PicSt4_Sfs4_9_Val00"
        Me.PicSt4_Sfs4_9_Val00.Size = New System.Drawing.Size(21, 16)
        Me.PicSt4_Sfs4_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_9_Val00.TabIndex = 569
        Me.PicSt4_Sfs4_9_Val00.TabStop = False
        Me.PicSt4_Sfs4_9_Val00.Visible = False
        '
        'PicSt4_Sfs4_1_Val00
        '
        Me.PicSt4_Sfs4_1_Val00.Location = New System.Drawing.Point(458, 260)
        Me.PicSt4_Sfs4_1_Val00.Name = "PicSt4_Sfs4_1_Val00"
        Me.PicSt4_Sfs4_1_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Sfs4_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_1_Val00.TabIndex = 570
        Me.PicSt4_Sfs4_1_Val00.TabStop = False
        Me.PicSt4_Sfs4_1_Val00.Visible = False
        '
        'PicSt4_Sfs4_2_Val00
        '
        Me.PicSt4_Sfs4_2_Val00.Location = New System.Drawing.Point(482, 260)
        Me.PicSt4_Sfs4_2_Val00.Name = "PicSt4_Sfs4_2_Val00"
        Me.PicSt4_Sfs4_2_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Sfs4_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_2_Val00.TabIndex = 571
        Me.PicSt4_Sfs4_2_Val00.TabStop = False
        Me.PicSt4_Sfs4_2_Val00.Visible = False
        '
        'PicSt4_Sfs4_10_Val00
        '
        Me.PicSt4_Sfs4_10_Val00.Location = New System.Drawing.Point(507, 260)
        Me.PicSt4_Sfs4_10_Val00.Name = "PicSt4_Sfs4_10_Val00"
        Me.PicSt4_Sfs4_10_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_10_Val00.TabIndex = 572
        Me.PicSt4_Sfs4_10_Val00.TabStop = False
        Me.PicSt4_Sfs4_10_Val00.Visible = False
        '
        'PicSt4_Sfs4_11_Val00
        '
        Me.PicSt4_Sfs4_11_Val00.Location = New System.Drawing.Point(530, 260)
        Me.PicSt4_Sfs4_11_Val00.Name = "PicSt4_Sfs4_11_Val00"
        Me.PicSt4_Sfs4_11_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs4_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_11_Val00.TabIndex = 573
        Me.PicSt4_Sfs4_11_Val00.TabStop = False
        Me.PicSt4_Sfs4_11_Val00.Visible = False
        '
        'PicSt4_Sfs4_3_Val00
        '
        Me.PicSt4_Sfs4_3_Val00.Location = New System.Drawing.Point(552, 260)
        Me.PicSt4_Sfs4_3_Val00.Name = "PicSt4_Sfs4_3_Val00"
        Me.PicSt4_Sfs4_3_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_3_Val00.TabIndex = 574
        Me.PicSt4_Sfs4_3_Val00.TabStop = False
        Me.PicSt4_Sfs4_3_Val00.Visible = False
        '
        'PicSt4_Sfs4_4_Val00
        '
        Me.PicSt4_Sfs4_4_Val00.Location = New System.Drawing.Point(575, 260)
        Me.PicSt4_Sfs4_4_Val00.Name = "PicSt4_Sfs4_4_Val00"
        Me.PicSt4_Sfs4_4_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Sfs4_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_4_Val00.TabIndex = 575
        Me.PicSt4_Sfs4_4_Val00.TabStop = False
        Me.PicSt4_Sfs4_4_Val00.Visible = False
        '
        'PicSt4_Sfs4_6_Val00
        '
        Me.PicSt4_Sfs4_6_Val00.Location = New System.Drawing.Point(598, 260)
        Me.PicSt4_Sfs4_6_Val00.Name = "PicSt4_Sfs4_6_Val00"
        Me.PicSt4_Sfs4_6_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs4_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_6_Val00.TabIndex = 576
        Me.PicSt4_Sfs4_6_Val00.TabStop = False
        Me.PicSt4_Sfs4_6_Val00.Visible = False
        '
        'PicSt4_Sfs4_2_Val01
        '
        Me.PicSt4_Sfs4_2_Val01.Location = New System.Drawing.Point(620, 260)
        Me.PicSt4_Sfs4_2_Val01.Name = "PicSt4_Sfs4_2_Val01"
        Me.PicSt4_Sfs4_2_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Sfs4_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Sfs4_2_Val01.TabIndex = 577
        Me.PicSt4_Sfs4_2_Val01.TabStop = False
        Me.PicSt4_Sfs4_2_Val01.Visible = False
        '
        'PicSt4_Fbs0_0
        '
        Me.PicSt4_Fbs0_0.Location = New System.Drawing.Point(642, 260)
        Me.PicSt4_Fbs0_0.Name = "PicSt4_Fbs0_0"
        Me.PicSt4_Fbs0_0.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_0.TabIndex = 578
        Me.PicSt4_Fbs0_0.TabStop = False
        Me.PicSt4_Fbs0_0.Visible = False
        '
        'PicSt4_Fbs0_1
        '
        Me.PicSt4_Fbs0_1.Location = New System.Drawing.Point(664, 260)
        Me.PicSt4_Fbs0_1.Name = "PicSt4_Fbs0_1"
        Me.PicSt4_Fbs0_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_1.TabIndex = 579
        Me.PicSt4_Fbs0_1.TabStop = False
        Me.PicSt4_Fbs0_1.Visible = False
        '
        'PicSt4_Fbs0_2
        '
        Me.PicSt4_Fbs0_2.Location = New System.Drawing.Point(686, 260)
        Me.PicSt4_Fbs0_2.Name = "PicSt4_Fbs0_2"
        Me.PicSt4_Fbs0_2.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_2.TabIndex = 580
        Me.PicSt4_Fbs0_2.TabStop = False
        Me.PicSt4_Fbs0_2.Visible = False
        '
        'PicSt4_Fbs0_3
        '
        Me.PicSt4_Fbs0_3.Location = New System.Drawing.Point(708, 260)
        Me.PicSt4_Fbs0_3.Name = "PicSt4_Fbs0_3"
        Me.PicSt4_Fbs0_3.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_3.TabIndex = 581
        Me.PicSt4_Fbs0_3.TabStop = False
        Me.PicSt4_Fbs0_3.Visible = False
        '
        'PicSt4_Fbs0_4
        '
        Me.PicSt4_Fbs0_4.Location = New System.Drawing.Point(730, 260)
        Me.PicSt4_Fbs0_4.Name = "PicSt4_Fbs0_4"
        Me.PicSt4_Fbs0_4.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_4.TabIndex = 582
        Me.PicSt4_Fbs0_4.TabStop = False
        Me.PicSt4_Fbs0_4.Visible = False
        '
        'PicSt4_Fbs0_5
        '
        Me.PicSt4_Fbs0_5.Location = New System.Drawing.Point(752, 260)
        Me.PicSt4_Fbs0_5.Name = "PicSt4_Fbs0_5"
        Me.PicSt4_Fbs0_5.Size = New System.Drawing.Size(15, 16)
        Me.PicSt4_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_5.TabIndex = 583
        Me.PicSt4_Fbs0_5.TabStop = False
        Me.PicSt4_Fbs0_5.Visible = False
        '
        'PicSt4_Fbs0_6
        '
        Me.PicSt4_Fbs0_6.Location = New System.Drawing.Point(773, 260)
        Me.PicSt4_Fbs0_6.Name = "PicSt4_Fbs0_6"
        Me.PicSt4_Fbs0_6.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_6.TabIndex = 584
        Me.PicSt4_Fbs0_6.TabStop = False
        Me.PicSt4_Fbs0_6.Visible = False
        '
        'PicSt4_Fbs0_7
        '
        Me.PicSt4_Fbs0_7.Location = New System.Drawing.Point(796, 260)
        Me.PicSt4_Fbs0_7.Name = "PicSt4_Fbs0_7"
        Me.PicSt4_Fbs0_7.Size = New System.Drawing.Size(14, 16)
        Me.PicSt4_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_7.TabIndex = 585
        Me.PicSt4_Fbs0_7.TabStop = False
        Me.PicSt4_Fbs0_7.Visible = False
        '
        'PicSt4_Fbs0_8
        '
        Me.PicSt4_Fbs0_8.Location = New System.Drawing.Point(816, 260)
        Me.PicSt4_Fbs0_8.Name = "PicSt4_Fbs0_8"
        Me.PicSt4_Fbs0_8.Size = New System.Drawing.Size(15, 16)
        Me.PicSt4_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_8.TabIndex = 586
        Me.PicSt4_Fbs0_8.TabStop = False
        Me.PicSt4_Fbs0_8.Visible = False
        '
        'PicSt4_Fbs0_9
        '
        Me.PicSt4_Fbs0_9.Location = New System.Drawing.Point(837, 260)
        Me.PicSt4_Fbs0_9.Name = "PicSt4_Fbs0_9"
        Me.PicSt4_Fbs0_9.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_9.TabIndex = 587
        Me.PicSt4_Fbs0_9.TabStop = False
        Me.PicSt4_Fbs0_9.Visible = False
        '
        'PicSt4_Fbs0_10
        '
        Me.PicSt4_Fbs0_10.Location = New System.Drawing.Point(860, 260)
        Me.PicSt4_Fbs0_10.Name = "PicSt4_Fbs0_10"
        Me.PicSt4_Fbs0_10.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_10.TabIndex = 588
        Me.PicSt4_Fbs0_10.TabStop = False
        Me.PicSt4_Fbs0_10.Visible = False
        '
        'PicSt4_Fbs0_11_Bkf00
        '
        Me.PicSt4_Fbs0_11_Bkf00.Location = New System.Drawing.Point(882, 260)
        Me.PicSt4_Fbs0_11_Bkf00.Name = "PicSt4_Fbs0_11_Bkf00"
        Me.PicSt4_Fbs0_11_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_11_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_11_Bkf00.TabIndex = 589
        Me.PicSt4_Fbs0_11_Bkf00.TabStop = False
        Me.PicSt4_Fbs0_11_Bkf00.Visible = False
        '
        'PicSt4_Fbs0_1_Bkf00
        '
        Me.PicSt4_Fbs0_1_Bkf00.Location = New System.Drawing.Point(905, 260)
        Me.PicSt4_Fbs0_1_Bkf00.Name = "PicSt4_Fbs0_1_Bkf00"
        Me.PicSt4_Fbs0_1_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_1_Bkf00.TabIndex = 590
        Me.PicSt4_Fbs0_1_Bkf00.TabStop = False
        Me.PicSt4_Fbs0_1_Bkf00.Visible = False
        '
        'PicSt4_Fbs0_12_Val00
        '
        Me.PicSt4_Fbs0_12_Val00.Location = New System.Drawing.Point(928, 260)
        Me.PicSt4_Fbs0_12_Val00.Name = "PicSt4_Fbs0_12_Val00"
        Me.PicSt4_Fbs0_12_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_12_Val00.TabIndex = 591
        Me.PicSt4_Fbs0_12_Val00.TabStop = False
        Me.PicSt4_Fbs0_12_Val00.Visible = False
        '
        'PicSt4_Fbs0_1_Val00
        '
        Me.PicSt4_Fbs0_1_Val00.Location = New System.Drawing.Point(952, 260)
        Me.PicSt4_Fbs0_1_Val00.Name = "PicSt4_Fbs0_1_Val00"
        Me.PicSt4_Fbs0_1_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_1_Val00.TabIndex = 592
        Me.PicSt4_Fbs0_1_Val00.TabStop = False
        Me.PicSt4_Fbs0_1_Val00.Visible = False
        '
        'PicSt4_Fbs0_0_Val00
        '
        Me.PicSt4_Fbs0_0_Val00.Location = New System.Drawing.Point(976, 260)
        Me.PicSt4_Fbs0_0_Val00.Name = "PicSt4_Fbs0_0_Val00"
        Me.PicSt4_Fbs0_0_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_0_Val00.TabIndex = 593
        Me.PicSt4_Fbs0_0_Val00.TabStop = False
        Me.PicSt4_Fbs0_0_Val00.Visible = False
        '
        'PicSt4_Fbs0_9_Val00
        '
        Me.PicSt4_Fbs0_9_Val00.Location = New System.Drawing.Point(998, 260)
        Me.PicSt4_Fbs0_9_Val00.Name = "PicSt4_Fbs0_9_Val00"

    End Sub

End Class
