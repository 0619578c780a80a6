Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()

        '
        'PicSt4_Fbs0_9_Val00
        '
        Me.PicSt4_Fbs0_9_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_9_Val00.TabIndex = 594
        Me.PicSt4_Fbs0_9_Val00.TabStop = False
        Me.PicSt4_Fbs0_9_Val00.Visible = False
        '
        'PicSt4_Fbs0_10_Val00
        '
        Me.PicSt4_Fbs0_10_Val00.Location = New System.Drawing.Point(1020, 260)
        Me.PicSt4_Fbs0_10_Val00.Name = "PicSt4_Fbs0_10_Val00"
        Me.PicSt4_Fbs0_10_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_10_Val00.TabIndex = 595
        Me.PicSt4_Fbs0_10_Val00.TabStop = False
        Me.PicSt4_Fbs0_10_Val00.Visible = False
        '
        'PicSt4_Fbs0_1_Val01
        '
        Me.PicSt4_Fbs0_1_Val01.Location = New System.Drawing.Point(1043, 260)
        Me.PicSt4_Fbs0_1_Val01.Name = "PicSt4_Fbs0_1_Val01"
        Me.PicSt4_Fbs0_1_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_1_Val01.TabIndex = 596
        Me.PicSt4_Fbs0_1_Val01.TabStop = False
        Me.PicSt4_Fbs0_1_Val01.Visible = False
        '
        'PicSt4_Fbs0_4_Val00
        '
        Me.PicSt4_Fbs0_4_Val00.Location = New System.Drawing.Point(1065, 260)
        Me.PicSt4_Fbs0_4_Val00.Name = "PicSt4_Fbs0_4_Val00"
        Me.PicSt4_Fbs0_4_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_4_Val00.TabIndex = 597
        Me.PicSt4_Fbs0_4_Val00.TabStop = False
        Me.PicSt4_Fbs0_4_Val00.Visible = False
        '
        'PicSt4_Fbs0_13_Val00
        '
        Me.PicSt4_Fbs0_13_Val00.Location = New System.Drawing.Point(1089, 260)
        Me.PicSt4_Fbs0_13_Val00.Name = "PicSt4_Fbs0_13_Val00"
        Me.PicSt4_Fbs0_13_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_13_Val00.TabIndex = 598
        Me.PicSt4_Fbs0_13_Val00.TabStop = False
        Me.PicSt4_Fbs0_13_Val00.Visible = False
        '
        'PicSt4_Fbs0_4_Val01
        '
        Me.PicSt4_Fbs0_4_Val01.Location = New System.Drawing.Point(1113, 260)
        Me.PicSt4_Fbs0_4_Val01.Name = "PicSt4_Fbs0_4_Val01"
        Me.PicSt4_Fbs0_4_Val01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_4_Val01.TabIndex = 599
        Me.PicSt4_Fbs0_4_Val01.TabStop = False
        Me.PicSt4_Fbs0_4_Val01.Visible = False
        '
        'PicSt4_Fbs0_8_Val00
        '
        Me.PicSt4_Fbs0_8_Val00.Location = New System.Drawing.Point(1137, 260)
        Me.PicSt4_Fbs0_8_Val00.Name = "PicSt4_Fbs0_8_Val00"
        Me.PicSt4_Fbs0_8_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_8_Val00.TabIndex = 600
        Me.PicSt4_Fbs0_8_Val00.TabStop = False
        Me.PicSt4_Fbs0_8_Val00.Visible = False
        '
        'PicSt4_Fbs0_14_Val00
        '
        Me.PicSt4_Fbs0_14_Val00.Location = New System.Drawing.Point(1159, 260)
        Me.PicSt4_Fbs0_14_Val00.Name = "PicSt4_Fbs0_14_Val00"
        Me.PicSt4_Fbs0_14_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_14_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_14_Val00.TabIndex = 601
        Me.PicSt4_Fbs0_14_Val00.TabStop = False
        Me.PicSt4_Fbs0_14_Val00.Visible = False
        '
        'PicSt4_Fbs0_1_Val02
        '
        Me.PicSt4_Fbs0_1_Val02.Location = New System.Drawing.Point(1181, 260)
        Me.PicSt4_Fbs0_1_Val02.Name = "PicSt4_Fbs0_1_Val02"
        Me.PicSt4_Fbs0_1_Val02.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_1_Val02.TabIndex = 602
        Me.PicSt4_Fbs0_1_Val02.TabStop = False
        Me.PicSt4_Fbs0_1_Val02.Visible = False
        '
        'PicSt4_Fbs0_2_Val00
        '
        Me.PicSt4_Fbs0_2_Val00.Location = New System.Drawing.Point(1205, 260)
        Me.PicSt4_Fbs0_2_Val00.Name = "PicSt4_Fbs0_2_Val00"
        Me.PicSt4_Fbs0_2_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_2_Val00.TabIndex = 603
        Me.PicSt4_Fbs0_2_Val00.TabStop = False
        Me.PicSt4_Fbs0_2_Val00.Visible = False
        '
        'PicLayerCg14
        '
        Me.PicLayerCg14.Location = New System.Drawing.Point(1228, 260)
        Me.PicLayerCg14.Name = "PicLayerCg14"
        Me.PicLayerCg14.Size = New System.Drawing.Size(16, 16)
        Me.PicLayerCg14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14.TabIndex = 604
        Me.PicLayerCg14.TabStop = False
        Me.PicLayerCg14.Visible = False
        '
        'PicLayerCg14_02
        '
        Me.PicLayerCg14_02.Location = New System.Drawing.Point(1250, 260)
        Me.PicLayerCg14_02.Name = "PicLayerCg14_02"
        Me.PicLayerCg14_02.Size = New System.Drawing.Size(16, 16)
        Me.PicLayerCg14_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_02.TabIndex = 605
        Me.PicLayerCg14_02.TabStop = False
        Me.PicLayerCg14_02.Visible = False
        '
        'PicLayerCg14_03
        '
        Me.PicLayerCg14_03.Location = New System.Drawing.Point(0, 282)
        Me.PicLayerCg14_03.Name = "PicLayerCg14_03"
        Me.PicLayerCg14_03.Size = New System.Drawing.Size(17, 14)
        Me.PicLayerCg14_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_03.TabIndex = 606
        Me.PicLayerCg14_03.TabStop = False
        Me.PicLayerCg14_03.Visible = False
        '
        'PicGameOver_J01
        '
        Me.PicGameOver_J01.Location = New System.Drawing.Point(23, 282)
        Me.PicGameOver_J01.Name = "PicGameOver_J01"
        Me.PicGameOver_J01.Size = New System.Drawing.Size(18, 14)
        Me.PicGameOver_J01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J01.TabIndex = 607
        Me.PicGameOver_J01.TabStop = False
        Me.PicGameOver_J01.Visible = False
        '
        'PicGameOver_J02
        '
        Me.PicGameOver_J02.Location = New System.Drawing.Point(47, 282)
        Me.PicGameOver_J02.Name = "PicGameOver_J02"
        Me.PicGameOver_J02.Size = New System.Drawing.Size(19, 14)
        Me.PicGameOver_J02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J02.TabIndex = 608
        Me.PicGameOver_J02.TabStop = False
        Me.PicGameOver_J02.Visible = False
        '
        'PicGameOver_J03
        '
        Me.PicGameOver_J03.Location = New System.Drawing.Point(72, 282)
        Me.PicGameOver_J03.Name = "PicGameOver_J03"
        Me.PicGameOver_J03.Size = New System.Drawing.Size(17, 14)
        Me.PicGameOver_J03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J03.TabIndex = 609
        Me.PicGameOver_J03.TabStop = False
        Me.PicGameOver_J03.Visible = False
        '
        'PicItem0_0
        '
        Me.PicItem0_0.Location = New System.Drawing.Point(95, 282)
        Me.PicItem0_0.Name = "PicItem0_0"
        Me.PicItem0_0.Size = New System.Drawing.Size(17, 14)
        Me.PicItem0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicItem0_0.TabIndex = 610
        Me.PicItem0_0.TabStop = False
        Me.PicItem0_0.Visible = False
        '
        'PicJ1_Shot1_0
        '
        Me.PicJ1_Shot1_0.Location = New System.Drawing.Point(118, 282)
        Me.PicJ1_Shot1_0.Name = "PicJ1_Shot1_0"
        Me.PicJ1_Shot1_0.Size = New System.Drawing.Size(17, 14)
        Me.PicJ1_Shot1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_0.TabIndex = 611
        Me.PicJ1_Shot1_0.TabStop = False
        Me.PicJ1_Shot1_0.Visible = False
        '
        'PicJ1_Shot1_1
        '
        Me.PicJ1_Shot1_1.Location = New System.Drawing.Point(141, 282)
        Me.PicJ1_Shot1_1.Name = "PicJ1_Shot1_1"
        Me.PicJ1_Shot1_1.Size = New System.Drawing.Size(18, 14)
        Me.PicJ1_Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_1.TabIndex = 612
        Me.PicJ1_Shot1_1.TabStop = False
        Me.PicJ1_Shot1_1.Visible = False
        '
        'PicJ1_Shot1_2
        '
        Me.PicJ1_Shot1_2.Location = New System.Drawing.Point(165, 282)
        Me.PicJ1_Shot1_2.Name = "PicJ1_Shot1_2"
        Me.PicJ1_Shot1_2.Size = New System.Drawing.Size(18, 14)
        Me.PicJ1_Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_2.TabIndex = 613
        Me.PicJ1_Shot1_2.TabStop = False
        Me.PicJ1_Shot1_2.Visible = False
        '
        'PicJ1_Shot1_0_Stf00
        '
        Me.PicJ1_Shot1_0_Stf00.Location = New System.Drawing.Point(189, 282)
        Me.PicJ1_Shot1_0_Stf00.Name = "PicJ1_Shot1_0_Stf00"
        Me.PicJ1_Shot1_0_Stf00.Size = New System.Drawing.Size(19, 14)
        Me.PicJ1_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_0_Stf00.TabIndex = 614
        Me.PicJ1_Shot1_0_Stf00.TabStop = False
        Me.PicJ1_Shot1_0_Stf00.Visible = False
        '
        'PicJ2_Shot1_0
        '
        Me.PicJ2_Shot1_0.Location = New System.Drawing.Point(214, 282)
        Me.PicJ2_Shot1_0.Name = "PicJ2_Shot1_0"
        Me.PicJ2_Shot1_0.Size = New System.Drawing.Size(17, 14)
        Me.PicJ2_Shot1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot1_0.TabIndex = 615
        Me.PicJ2_Shot1_0.TabStop = False
        Me.PicJ2_Shot1_0.Visible = False
        '
        'PicJ2_Shot1_1
        '
        Me.PicJ2_Shot1_1.Location = New System.Drawing.Point(237, 282)
        Me.PicJ2_Shot1_1.Name = "PicJ2_Shot1_1"
        Me.PicJ2_Shot1_1.Size = New System.Drawing.Size(18, 14)
        Me.PicJ2_Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot1_1.TabIndex = 616
        Me.PicJ2_Shot1_1.TabStop = False
        Me.PicJ2_Shot1_1.Visible = False
        '
        'PicJ2_Shot1_0_Stf00
        '
        Me.PicJ2_Shot1_0_Stf00.Location = New System.Drawing.Point(261, 282)
        Me.PicJ2_Shot1_0_Stf00.Name = "PicJ2_Shot1_0_Stf00"
        Me.PicJ2_Shot1_0_Stf00.Size = New System.Drawing.Size(17, 14)
        Me.PicJ2_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot1_0_Stf00.TabIndex = 617
        Me.PicJ2_Shot1_0_Stf00.TabStop = False
        Me.PicJ2_Shot1_0_Stf00.Visible = False
        '
        'PicJ2_Shot1_1_Stf00
        '
        Me.PicJ2_Shot1_1_Stf00.Location = New System.Drawing.Point(284, 282)
        Me.PicJ2_Shot1_1_Stf00.Name = "PicJ2_Shot1_1_Stf00"
        Me.PicJ2_Shot1_1_Stf00.Size = New System.Drawing.Size(17, 14)
        Me.PicJ2_Shot1_1_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot1_1_Stf00.TabIndex = 618
        Me.PicJ2_Shot1_1_Stf00.TabStop = False
        Me.PicJ2_Shot1_1_Stf00.Visible = False
        '
        'PicJ3_Shot1_1
        '
        Me.PicJ3_Shot1_1.Location = New System.Drawing.Point(307, 282)
        Me.PicJ3_Shot1_1.Name = "PicJ3_Shot1_1"
        Me.PicJ3_Shot1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicJ3_Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_1.TabIndex = 619
        Me.PicJ3_Shot1_1.TabStop = False
        Me.PicJ3_Shot1_1.Visible = False
        '
        'PicJ3_Shot1_2
        '
        Me.PicJ3_Shot1_2.Location = New System.Drawing.Point(330, 282)
        Me.PicJ3_Shot1_2.Name = "PicJ3_Shot1_2"
        Me.PicJ3_Shot1_2.Size = New System.Drawing.Size(19, 14)
        Me.PicJ3_Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_2.TabIndex = 620
        Me.PicJ3_Shot1_2.TabStop = False
        Me.PicJ3_Shot1_2.Visible = False
        '
        'PicJ3_Shot1_0_Stf00
        '
        Me.PicJ3_Shot1_0_Stf00.Location = New System.Drawing.Point(355, 282)
        Me.PicJ3_Shot1_0_Stf00.Name = "PicJ3_Shot1_0_Stf00"
        Me.PicJ3_Shot1_0_Stf00.Size = New System.Drawing.Size(19, 14)
        Me.PicJ3_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_0_Stf00.TabIndex = 621
        Me.PicJ3_Shot1_0_Stf00.TabStop = False
        Me.PicJ3_Shot1_0_Stf00.Visible = False
        '
        'PicJ3_Shot1_1_Stf00
        '
        Me.PicJ3_Shot1_1_Stf00.Location = New System.Drawing.Point(380, 282)
        Me.PicJ3_Shot1_1_Stf00.Name = "PicJ3_Shot1_1_Stf00"
        Me.PicJ3_Shot1_1_Stf00.Size = New System.Drawing.Size(20, 14)
        Me.PicJ3_Shot1_1_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_1_Stf00.TabIndex = 622
        Me.PicJ3_Shot1_1_Stf00.TabStop = False
        Me.PicJ3_Shot1_1_Stf00.Visible = False
        '
        'PicJ1_Shot2_0
        '
        Me.PicJ1_Shot2_0.Location = New System.Drawing.Point(406, 282)
        Me.PicJ1_Shot2_0.Name = "PicJ1_Shot2_0"
        Me.PicJ1_Shot2_0.Size = New System.Drawing.Size(19, 14)
        Me.PicJ1_Shot2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_0.TabIndex = 623
        Me.PicJ1_Shot2_0.TabStop = False
        Me.PicJ1_Shot2_0.Visible = False
        '
        'PicJ1_Shot2_1
        '
        Me.PicJ1_Shot2_1.Location = New System.Drawing.Point(431, 282)
        Me.PicJ1_Shot2_1.Name = "PicJ1_Shot2_1"
        Me.PicJ1_Shot2_1.Size = New System.Drawing.Size(21, 14)
        Me.PicJ1_Shot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_1.TabIndex = 624
        Me.PicJ1_Shot2_1.TabStop = False
        Me.PicJ1_Shot2_1.Visible = False
        '
        'PicJ1_Shot2_2
        '
        Me.PicJ1_Shot2_2.Location = New System.Drawing.Point(458, 282)
        Me.PicJ1_Shot2_2.Name = "PicJ1_Shot2_2"
        Me.PicJ1_Shot2_2.Size = New System.Drawing.Size(18, 14)
        Me.PicJ1_Shot2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_2.TabIndex = 625
        Me.PicJ1_Shot2_2.TabStop = False
        Me.PicJ1_Shot2_2.Visible = False
        '
        'PicJ1_Shot2_0_Stf00
        '
        Me.PicJ1_Shot2_0_Stf00.Location = New System.Drawing.Point(482, 282)
        Me.PicJ1_Shot2_0_Stf00.Name = "PicJ1_Shot2_0_Stf00"
        Me.PicJ1_Shot2_0_Stf00.Size = New System.Drawing.Size(19, 14)
        Me.PicJ1_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_0_Stf00.TabIndex = 626
        Me.PicJ1_Shot2_0_Stf00.TabStop = False
        Me.PicJ1_Shot2_0_Stf00.Visible = False
        '
        'PicJ2_Shot2_0
        '
        Me.PicJ2_Shot2_0.Location = New System.Drawing.Point(507, 282)
        Me.PicJ2_Shot2_0.Name = "PicJ2_Shot2_0"
        Me.PicJ2_Shot2_0.Size = New System.Drawing.Size(17, 14)
        Me.PicJ2_Shot2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot2_0.TabIndex = 627
        Me.PicJ2_Shot2_0.TabStop = False
        Me.PicJ2_Shot2_0.Visible = False
        '
        'PicJ2_Shot2_1
        '
        Me.PicJ2_Shot2_1.Location = New System.Drawing.Point(530, 282)
        Me.PicJ2_Shot2_1.Name = "PicJ2_Shot2_1"
        Me.PicJ2_Shot2_1.Size = New System.Drawing.Size(16, 14)
        Me.PicJ2_Shot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot2_1.TabIndex = 628
        Me.PicJ2_Shot2_1.TabStop = False
        Me.PicJ2_Shot2_1.Visible = False
        '
        'PicJ2_Shot2_0_Stf00
        '
        Me.PicJ2_Shot2_0_Stf00.Location = New System.Drawing.Point(552, 282)
        Me.PicJ2_Shot2_0_Stf00.Name = "PicJ2_Shot2_0_Stf00"
        Me.PicJ2_Shot2_0_Stf00.Size = New System.Drawing.Size(17, 14)
        Me.PicJ2_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot2_0_Stf00.TabIndex = 629
        Me.PicJ2_Shot2_0_Stf00.TabStop = False
        Me.PicJ2_Shot2_0_Stf00.Visible = False
        '
        'PicJ2_Shot2_1_Stf00
        '
        Me.PicJ2_Shot2_1_Stf00.Location = New System.Drawing.Point(575, 282)
        Me.PicJ2_Shot2_1_Stf00.Name = "PicJ2_Shot2_1_Stf00"
        Me.PicJ2_Shot2_1_Stf00.Size = New System.Drawing.Size(17, 14)
        Me.PicJ2_Shot2_1_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot2_1_Stf00.TabIndex = 630
        Me.PicJ2_Shot2_1_Stf00.TabStop = False
        Me.PicJ2_Shot2_1_Stf00.Visible = False
        '
        'PicJ3_Shot2_1
        '
        Me.PicJ3_Shot2_1.Location = New System.Drawing.Point(598, 282)
        Me.PicJ3_Shot2_1.Name = "PicJ3_Shot2_1"
        Me.PicJ3_Shot2_1.Size = New System.Drawing.Size(16, 14)
        Me.PicJ3_Shot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_1.TabIndex = 631
        Me.PicJ3_Shot2_1.TabStop = False
        Me.PicJ3_Shot2_1.Visible = False
        '
        'PicJ3_Shot2_2
        '
        Me.PicJ3_Shot2_2.Location = New System.Drawing.Point(620, 282)
        Me.PicJ3_Shot2_2.Name = "PicJ3_Shot2_2"
        Me.PicJ3_Shot2_2.Size = New System.Drawing.Size(16, 14)
        Me.PicJ3_Shot2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_2.TabIndex = 632
        Me.PicJ3_Shot2_2.TabStop = False
        Me.PicJ3_Shot2_2.Visible = False
        '
        'PicJ3_Shot2_0_Stf00
        '
        Me.PicJ3_Shot2_0_Stf00.Location = New System.Drawing.Point(642, 282)
        Me.PicJ3_Shot2_0_Stf00.Name = "PicJ3_Shot2_0_Stf00"
        Me.PicJ3_Shot2_0_Stf00.Size = New System.Drawing.Size(16, 14)
        Me.PicJ3_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_0_Stf00.TabIndex = 633
        Me.PicJ3_Shot2_0_Stf00.TabStop = False
        Me.PicJ3_Shot2_0_Stf00.Visible = False
        '
        'PicJ3_Shot2_1_Stf00
        '
        Me.PicJ3_Shot2_1_Stf00.Location = New System.Drawing.Point(664, 282)
        Me.PicJ3_Shot2_1_Stf00.Name = "PicJ3_Shot2_1_Stf00"
        Me.PicJ3_Shot2_1_Stf00.Size = New System.Drawing.Size(16, 14)
        Me.PicJ3_Shot2_1_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_1_Stf00.TabIndex = 634
        Me.PicJ3_Shot2_1_Stf00.TabStop = False
        Me.PicJ3_Shot2_1_Stf00.Visible = False
        '
        'PicText_StageEnd_1_1
        '
        Me.PicText_StageEnd_1_1.Location = New System.Drawing.Point(686, 282)
        Me.PicText_StageEnd_1_1.Name = "PicText_StageEnd_1_1"
        Me.PicText_StageEnd_1_1.Size = New System.Drawing.Size(16, 14)
        Me.PicText_StageEnd_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_StageEnd_1_1.TabIndex = 635
        Me.PicText_StageEnd_1_1.TabStop = False
        Me.PicText_StageEnd_1_1.Visible = False
        '
        'PicText_CGOA_1_1
        '
        Me.PicText_CGOA_1_1.Location = New System.Drawing.Point(708, 282)
        Me.PicText_CGOA_1_1.Name = "PicText_CGOA_1_1"
        Me.PicText_CGOA_1_1.Size = New System.Drawing.Size(16, 14)
        Me.PicText_CGOA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGOA_1_1.TabIndex = 636
        Me.PicText_CGOA_1_1.TabStop = False
        Me.PicText_CGOA_1_1.Visible = False
        '
        'PicText_AllClear_1_1
        '
        Me.PicText_AllClear_1_1.Location = New System.Drawing.Point(730, 282)
        Me.PicText_AllClear_1_1.Name = "PicText_AllClear_1_1"
        Me.PicText_AllClear_1_1.Size = New System.Drawing.Size(16, 14)
        Me.PicText_AllClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_AllClear_1_1.TabIndex = 637
        Me.PicText_AllClear_1_1.TabStop = False
        Me.PicText_AllClear_1_1.Visible = False
        '
        'PicText_GoodShooter_1_1
        '
        Me.PicText_GoodShooter_1_1.Location = New System.Drawing.Point(752, 282)
        Me.PicText_GoodShooter_1_1.Name = "PicText_GoodShooter_1_1"
        Me.PicText_GoodShooter_1_1.Size = New System.Drawing.Size(15, 14)
        Me.PicText_GoodShooter_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodShooter_1_1.TabIndex = 638
        Me.PicText_GoodShooter_1_1.TabStop = False
        Me.PicText_GoodShooter_1_1.Visible = False
        '
        'PicText_ThankYou_1_1
        '
        Me.PicText_ThankYou_1_1.Location = New System.Drawing.Point(773, 282)
        Me.PicText_ThankYou_1_1.Name = "PicText_ThankYou_1_1"
        Me.PicText_ThankYou_1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicText_ThankYou_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_ThankYou_1_1.TabIndex = 639
        Me.PicText_ThankYou_1_1.TabStop = False
        Me.PicText_ThankYou_1_1.Visible = False
        '
        'PicText_SRSG_1_1
        '
        Me.PicText_SRSG_1_1.Location = New System.Drawing.Point(796, 282)
        Me.PicText_SRSG_1_1.Name = "PicText_SRSG_1_1"
        Me.PicText_SRSG_1_1.Size = New System.Drawing.Size(14, 14)
        Me.PicText_SRSG_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_SRSG_1_1.TabIndex = 640
        Me.PicText_SRSG_1_1.TabStop = False
        Me.PicText_SRSG_1_1.Visible = False
        '
        'PicText_FlightVulcan_1_1
        '
        Me.PicText_FlightVulcan_1_1.Location = New System.Drawing.Point(816, 282)
        Me.PicText_FlightVulcan_1_1.Name = "PicText_FlightVulcan_1_1"
        Me.PicText_FlightVulcan_1_1.Size = New System.Drawing.Size(15, 14)
        Me.PicText_FlightVulcan_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_FlightVulcan_1_1.TabIndex = 641
        Me.PicText_FlightVulcan_1_1.TabStop = False
        Me.PicText_FlightVulcan_1_1.Visible = False
        '
        'PicText_EnemyRoll_1_1
        '
        Me.PicText_EnemyRoll_1_1.Location = New System.Drawing.Point(837, 282)
        Me.PicText_EnemyRoll_1_1.Name = "PicText_EnemyRoll_1_1"
        Me.PicText_EnemyRoll_1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicText_EnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EnemyRoll_1_1.TabIndex = 642
        Me.PicText_EnemyRoll_1_1.TabStop = False
        Me.PicText_EnemyRoll_1_1.Visible = False
        '
        'PicText_FinalEnemy_1_1
        '
        Me.PicText_FinalEnemy_1_1.Location = New System.Drawing.Point(860, 282)
        Me.PicText_FinalEnemy_1_1.Name = "PicText_FinalEnemy_1_1"
        Me.PicText_FinalEnemy_1_1.Size = New System.Drawing.Size(16, 14)
        Me.PicText_FinalEnemy_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_FinalEnemy_1_1.TabIndex = 643
        Me.PicText_FinalEnemy_1_1.TabStop = False
        Me.PicText_FinalEnemy_1_1.Visible = False
        '
        'PicText_EndEnemyRoll_1_1
        '
        Me.PicText_EndEnemyRoll_1_1.Location = New System.Drawing.Point(882, 282)
        Me.PicText_EndEnemyRoll_1_1.Name = "PicText_EndEnemyRoll_1_1"
        Me.PicText_EndEnemyRoll_1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicText_EndEnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndEnemyRoll_1_1.TabIndex = 644
        Me.PicText_EndEnemyRoll_1_1.TabStop = False
        Me.PicText_EndEnemyRoll_1_1.Visible = False
        '
        'PicText_CGCA_1_1
        '
        Me.PicText_CGCA_1_1.Location = New System.Drawing.Point(905, 282)
        Me.PicText_CGCA_1_1.Name = "PicText_CGCA_1_1"
        Me.PicText_CGCA_1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicText_CGCA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGCA_1_1.TabIndex = 645
        Me.PicText_CGCA_1_1.TabStop = False
        Me.PicText_CGCA_1_1.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FormToolStripMenuItem, Me.JikiToolStripMenuItem, Me.ShotToolStripMenuItem, Me.TimerToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.MouseToolStripMenuItem, Me.DisplayToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(211, 248)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.Stage4ToolStripMenuItem, Me.StageEndToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Stage1ToolStripMenuItem
        '
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        '
        'Stage2ToolStripMenuItem
        '
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        '
        'Stage3ToolStripMenuItem
        '
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        '
        'Stage4ToolStripMenuItem
        '
        Me.Stage4ToolStripMenuItem.CheckOnClick = True
        Me.Stage4ToolStripMenuItem.Name = "Stage4ToolStripMenuItem"
        Me.Stage4ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.Stage4ToolStripMenuItem.Text = "Stage 4"
        '
        'StageEndToolStripMenuItem
        '
        Me.StageEndToolStripMenuItem.CheckOnClick = True
        Me.StageEndToolStripMenuItem.Name = "StageEndToolStripMenuItem"
        Me.StageEndToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.StageEndToolStripMenuItem.Text = "Stage End"
        '
        'StageAllToolStripMenuItem
        '
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleBarOnToolStripMenuItem, Me.TitleBarOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'TitleBarOnToolStripMenuItem
        '
        Me.TitleBarOnToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOnToolStripMenuItem.Name = "TitleBarOnToolStripMenuItem"
        Me.TitleBarOnToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOnToolStripMenuItem.Text = "Tile Bar On"
        '
        'TitleBarOffToolStripMenuItem
        '
        Me.TitleBarOffToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOffToolStripMenuItem.Name = "TitleBarOffToolStripMenuItem"
        Me.TitleBarOffToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOffToolStripMenuItem.Text = "Title Bar Off"
        '
        'JikiToolStripMenuItem
        '
        Me.JikiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiType1ToolStripMenuItem, Me.JikiType2ToolStripMenuItem, Me.JikiType3ToolStripMenuItem})
        Me.JikiToolStripMenuItem.Name = "JikiToolStripMenuItem"
        Me.JikiToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.JikiToolStripMenuItem.Text = "Jiki"
        '
        'JikiType1ToolStripMenuItem
        '
        Me.JikiType1ToolStripMenuItem.CheckOnClick = True
        Me.JikiType1ToolStripMenuItem.Name = "JikiType1ToolStripMenuItem"
        Me.JikiType1ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.JikiType1ToolStripMenuItem.Text = "Jiki Type 1"
        '
        'JikiType2ToolStripMenuItem
        '
        Me.JikiType2ToolStripMenuItem.CheckOnClick = True
        Me.JikiType2ToolStripMenuItem.Name = "JikiType2ToolStripMenuItem"
        Me.JikiType2ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.JikiType2ToolStripMenuItem.Text = "Jiki Type 2"
        '
        'JikiType3ToolStripMenuItem
        '
        Me.JikiType3ToolStripMenuItem.CheckOnClick = True
        Me.JikiType3ToolStripMenuItem.Name = "JikiType3ToolStripMenuItem"
        Me.JikiType3ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.JikiType3ToolStripMenuItem.Text = "Jiki Type 3"
        '
        'ShotToolStripMenuItem
        '
        Me.ShotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShotNo1ToolStripMenuItem, Me.ShotNo2ToolStripMenuItem, Me.ShotNo3ToolStripMenuItem, Me.ShotNo4ToolStripMenuItem, Me.ShotNo5ToolStripMenuItem, Me.ShotNo6ToolStripMenuItem, Me.ShotNo7ToolStripMenuItem})
        Me.ShotToolStripMenuItem.Name = "ShotToolStripMenuItem"
        Me.ShotToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.ShotToolStripMenuItem.Text = "Shot"
        '
        'ShotNo1ToolStripMenuItem
        '
        Me.ShotNo1ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo1ToolStripMenuItem.Name = "ShotNo1ToolStripMenuItem"
        Me.ShotNo1ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo1ToolStripMenuItem.Text = "Shot No 1"
        '
        'ShotNo2ToolStripMenuItem
        '
        Me.ShotNo2ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo2ToolStripMenuItem.Name = "ShotNo2ToolStripMenuItem"
        Me.ShotNo2ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo2ToolStripMenuItem.Text = "Shot No 2"
        '
        'ShotNo3ToolStripMenuItem
        '
        Me.ShotNo3ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo3ToolStripMenuItem.Name = "ShotNo3ToolStripMenuItem"
        Me.ShotNo3ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo3ToolStripMenuItem.Text = "Shot No 3"
        '
        'ShotNo4ToolStripMenuItem
        '
        Me.ShotNo4ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo4ToolStripMenuItem.Name = "ShotNo4ToolStripMenuItem"
        Me.ShotNo4ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo4ToolStripMenuItem.Text = "Shot No 4"
        '
        'ShotNo5ToolStripMenuItem
        '
        Me.ShotNo5ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo5ToolStripMenuItem.Name = "ShotNo5ToolStripMenuItem"
        Me.ShotNo5ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo5ToolStripMenuItem.Text = "Shot No 5"
        '
        'ShotNo6ToolStripMenuItem
        '
        Me.ShotNo6ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo6ToolStripMenuItem.Name = "ShotNo6ToolStripMenuItem"
        Me.ShotNo6ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo6ToolStripMenuItem.Text = "Shot No 6"
        '
        'ShotNo7ToolStripMenuItem
        '
        Me.ShotNo7ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo7ToolStripMenuItem.Name = "ShotNo7ToolStripMenuItem"
        Me.ShotNo7ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.ShotNo7ToolStripMenuItem.Text = "Shot No 7"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem, Me.Timer45ToolStripMenuItem, Me.Timer50ToolStripMenuItem, Me.Timer60ToolStripMenuItem, Me.Timer70ToolStripMenuItem, Me.Timer80ToolStripMenuItem, Me.Timer90ToolStripMenuItem, Me.Timer100ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.TimerToolStripMenuItem.Text = "Timer"
        '
        'Timer5ToolStripMenuItem
        '
        Me.Timer5ToolStripMenuItem.CheckOnClick = True
        Me.Timer5ToolStripMenuItem.Name = "Timer5ToolStripMenuItem"
        Me.Timer5ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer5ToolStripMenuItem.Text = "Timer 5"
        '
        'Timer10ToolStripMenuItem
        '
        Me.Timer10ToolStripMenuItem.CheckOnClick = True
        Me.Timer10ToolStripMenuItem.Name = "Timer10ToolStripMenuItem"
        Me.Timer10ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer10ToolStripMenuItem.Text = "Timer 10"
        '
        'Timer15ToolStripMenuItem
        '
        Me.Timer15ToolStripMenuItem.CheckOnClick = True
        Me.Timer15ToolStripMenuItem.Name = "Timer15ToolStripMenuItem"
        Me.Timer15ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer15ToolStripMenuItem.Text = "Timer 15"
        '
        'Timer20ToolStripMenuItem
        '
        Me.Timer20ToolStripMenuItem.CheckOnClick = True
        Me.Timer20ToolStripMenuItem.Name = "Timer20ToolStripMenuItem"
        Me.Timer20ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer20ToolStripMenuItem.Text = "Timer 20"
        '
        'Timer25ToolStripMenuItem
        '
        Me.Timer25ToolStripMenuItem.CheckOnClick = True
        Me.Timer25ToolStripMenuItem.Name = "Timer25ToolStripMenuItem"
        Me.Timer25ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer25ToolStripMenuItem.Text = "Timer 25"
        '
        'Timer30ToolStripMenuItem
        '
        Me.Timer30ToolStripMenuItem.CheckOnClick = True
        Me.Timer30ToolStripMenuItem.Name = "Timer30ToolStripMenuItem"
        Me.Timer30ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer30ToolStripMenuItem.Text = "Timer 30"
        '
        'Timer35ToolStripMenuItem
        '
        Me.Timer35ToolStripMenuItem.CheckOnClick = True
        Me.Timer35ToolStripMenuItem.Name = "Timer35ToolStripMenuItem"
        Me.Timer35ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer35ToolStripMenuItem.Text = "Timer 35"
        '
        'Timer40ToolStripMenuItem
        '
        Me.Timer40ToolStripMenuItem.CheckOnClick = True
        Me.Timer40ToolStripMenuItem.Name = "Timer40ToolStripMenuItem"
        Me.Timer40ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer40ToolStripMenuItem.Text = "Timer 40"
        '
        'Timer45ToolStripMenuItem
        '
        Me.Timer45ToolStripMenuItem.CheckOnClick = True
        Me.Timer45ToolStripMenuItem.Name = "Timer45ToolStripMenuItem"
        Me.Timer45ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer45ToolStripMenuItem.Text = "Timer 45"
        '
        'Timer50ToolStripMenuItem
        '
        Me.Timer50ToolStripMenuItem.CheckOnClick = True
        Me.Timer50ToolStripMenuItem.Name = "Timer50ToolStripMenuItem"
        Me.Timer50ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer50ToolStripMenuItem.Text = "Timer 50"
        '
        'Timer60ToolStripMenuItem
        '
        Me.Timer60ToolStripMenuItem.CheckOnClick = True
        Me.Timer60ToolStripMenuItem.Name = "Timer60ToolStripMenuItem"
        Me.Timer60ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer60ToolStripMenuItem.Text = "Timer 60"
        '
        'Timer70ToolStripMenuItem
        '
        Me.Timer70ToolStripMenuItem.CheckOnClick = True
        Me.Timer70ToolStripMenuItem.Name = "Timer70ToolStripMenuItem"
        Me.Timer70ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer70ToolStripMenuItem.Text = "Timer 70"
        '
        'Timer80ToolStripMenuItem
        '
        Me.Timer80ToolStripMenuItem.CheckOnClick = True
        Me.Timer80ToolStripMenuItem.Name = "Timer80ToolStripMenuItem"
        Me.Timer80ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer80ToolStripMenuItem.Text = "Timer 80"
        '
        'Timer90ToolStripMenuItem
        '
        Me.Timer90ToolStripMenuItem.CheckOnClick = True
        Me.Timer90ToolStripMenuItem.Name = "Timer90ToolStripMenuItem"
        Me.Timer90ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer90ToolStripMenuItem.Text = "Timer 90"
        '
        'Timer100ToolStripMenuItem
        '
        Me.Timer100ToolStripMenuItem.CheckOnClick = True
        Me.Timer100ToolStripMenuItem.Name = "Timer100ToolStripMenuItem"
        Me.Timer100ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer100ToolStripMenuItem.Text = "Timer 100"
        '
        'PlayerToolStripMenuItem
        '
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu0ToolStripMenuItem, Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JikiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu6ToolStripMenuItem, Me.JikiSuu7ToolStripMenuItem, Me.JikiSuu8ToolStripMenuItem, Me.JikiSuu9ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu50ToolStripMenuItem, Me.JikiSuu100ToolStripMenuItem, Me.JikiSuu500ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.PlayerToolStripMenuItem.Text = "Player"
        '
        'JikiSuu0ToolStripMenuItem
        '
        Me.JikiSuu0ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu0ToolStripMenuItem.Name = "JikiSuu0ToolStripMenuItem"
        Me.JikiSuu0ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu0ToolStripMenuItem.Text = "Jiki Suu 0"
        '
        'JikiSuu1ToolStripMenuItem
        '
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        '
        'JikiSuu2ToolStripMenuItem
        '
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        '
        'JikiSuu3ToolStripMenuItem
        '
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        '
        'JikiSuu4ToolStripMenuItem
        '
        Me.JikiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu4ToolStripMenuItem.Name = "JikiSuu4ToolStripMenuItem"
        Me.JikiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu4ToolStripMenuItem.Text = "Jiki Suu 4"
        '
        'JikiSuu5ToolStripMenuItem
        '
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        '
        'JikiSuu6ToolStripMenuItem
        '
        Me.JikiSuu6ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu6ToolStripMenuItem.Name = "JikiSuu6ToolStripMenuItem"
        Me.JikiSuu6ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu6ToolStripMenuItem.Text = "Jiki Suu 6"
        '
        'JikiSuu7ToolStripMenuItem
        '
        Me.JikiSuu7ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu7ToolStripMenuItem.Name = "JikiSuu7ToolStripMenuItem"
        Me.JikiSuu7ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu7ToolStripMenuItem.Text = "Jiki Suu 7"
        '
        'JikiSuu8ToolStripMenuItem
        '
        Me.JikiSuu8ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu8ToolStripMenuItem.Name = "JikiSuu8ToolStripMenuItem"
        Me.JikiSuu8ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu8ToolStripMenuItem.Text = "Jiki Suu 8"
        '
        'JikiSuu9ToolStripMenuItem
        '
        Me.JikiSuu9ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu9ToolStripMenuItem.Name = "JikiSuu9ToolStripMenuItem"
        Me.JikiSuu9ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu9ToolStripMenuItem.Text = "Jiki Suu 9"
        '
        'JikiSuu10ToolStripMenuItem
        '
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        '
        'JikiSuu50ToolStripMenuItem
        '
        Me.JikiSuu50ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu50ToolStripMenuItem.Name = "JikiSuu50ToolStripMenuItem"
        Me.JikiSuu50ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu50ToolStripMenuItem.Text = "Jiki Suu 50"
        '
        'JikiSuu100ToolStripMenuItem
        '
        Me.JikiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu100ToolStripMenuItem.Name = "JikiSuu100ToolStripMenuItem"
        Me.JikiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu100ToolStripMenuItem.Text = "Jiki Suu 100"
        '
        'JikiSuu500ToolStripMenuItem
        '
        Me.JikiSuu500ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu500ToolStripMenuItem.Name = "JikiSuu500ToolStripMenuItem"
        Me.JikiSuu500ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu500ToolStripMenuItem.Text = "Jiki Suu 500"
        '
        'JikiSuu1000ToolStripMenuItem
        '
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionNoToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionNoToolStripMenuItem
        '
        Me.VersionNoToolStripMenuItem.Name = "VersionNoToolStripMenuItem"
        Me.VersionNoToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.VersionNoToolStripMenuItem.Text = "Version No"
        '
        'MouseToolStripMenuItem
        '
        Me.MouseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MousePlayOnToolStripMenuItem, Me.MousePlayOffToolStripMenuItem})
        Me.MouseToolStripMenuItem.Name = "MouseToolStripMenuItem"
        Me.MouseToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.MouseToolStripMenuItem.Text = "Mouse"
        '
        'MousePlayOnToolStripMenuItem
        '
        Me.MousePlayOnToolStripMenuItem.CheckOnClick = True
        Me.MousePlayOnToolStripMenuItem.Name = "MousePlayOnToolStripMenuItem"
        Me.MousePlayOnToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.MousePlayOnToolStripMenuItem.Text = "Mouse Play On"
        '
        'MousePlayOffToolStripMenuItem
        '
        Me.MousePlayOffToolStripMenuItem.CheckOnClick = True
        Me.MousePlayOffToolStripMenuItem.Name = "MousePlayOffToolStripMenuItem"
        Me.MousePlayOffToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.MousePlayOffToolStripMenuItem.Text = "Mouse Play Off"
        '
        'DisplayToolStripMenuItem
        '
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScoreToolStripMenuItem, Me.JikiSuuGageToolStripMenuItem, Me.CircleLineGageToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.DisplayToolStripMenuItem.Text = "Display"
        '
        'ScoreToolStripMenuItem
        '
        Me.ScoreToolStripMenuItem.CheckOnClick = True
        Me.ScoreToolStripMenuItem.Name = "ScoreToolStripMenuItem"
        Me.ScoreToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ScoreToolStripMenuItem.Text = "Score"
        '
        'JikiSuuGageToolStripMenuItem
        '
        Me.JikiSuuGageToolStripMenuItem.CheckOnClick = True
        Me.JikiSuuGageToolStripMenuItem.Name = "JikiSuuGageToolStripMenuItem"
        Me.JikiSuuGageToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.JikiSuuGageToolStripMenuItem.Text = "Jiki Suu Gage"
        '
        'CircleLineGageToolStripMenuItem
        '
        Me.CircleLineGageToolStripMenuItem.CheckOnClick = True
        Me.CircleLineGageToolStripMenuItem.Name = "CircleLineGageToolStripMenuItem"
        Me.CircleLineGageToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.CircleLineGageToolStripMenuItem.Text = "Circle + Line Gage"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.CheckOnClick = True
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1582, 853)
        Me.Controls.Add(Me.PicText_CGCA_1_1)
        Me.Controls.Add(Me.PicText_EndEnemyRoll_1_1)
        Me.Controls.Add(Me.PicText_FinalEnemy_1_1)
        Me.Controls.Add(Me.PicText_EnemyRoll_1_1)
        Me.Controls.Add(Me.PicText_FlightVulcan_1_1)
        Me.Controls.Add(Me.PicText_SRSG_1_1)
        Me.Controls.Add(Me.PicText_ThankYou_1_1)
        Me.Controls.Add(Me.PicText_GoodShooter_1_1)
        Me.Controls.Add(Me.PicText_AllClear_1_1)
        Me.Controls.Add(Me.PicText_CGOA_1_1)
        Me.Controls.Add(Me.PicText_StageEnd_1_1)
        Me.Controls.Add(Me.PicJ3_Shot2_1_Stf00)
        Me.Controls.Add(Me.PicJ3_Shot2_0_Stf00)
        Me.Controls.Add(Me.PicJ3_Shot2_2)
        Me.Controls.Add(Me.PicJ3_Shot2_1)
        Me.Controls.Add(Me.PicJ2_Shot2_1_Stf00)
        Me.Controls.Add(Me.PicJ2_Shot2_0_Stf00)
        Me.Controls.Add(Me.PicJ2_Shot2_1)
        Me.Controls.Add(Me.PicJ2_Shot2_0)
        Me.Controls.Add(Me.PicJ1_Shot2_0_Stf00)
        Me.Controls.Add(Me.PicJ1_Shot2_2)
        Me.Controls.Add(Me.PicJ1_Shot2_1)
        Me.Controls.Add(Me.PicJ1_Shot2_0)
        Me.Controls.Add(Me.PicJ3_Shot1_1_Stf00)
        Me.Controls.Add(Me.PicJ3_Shot1_0_Stf00)
        Me.Controls.Add(Me.PicJ3_Shot1_2)
        Me.Controls.Add(Me.PicJ3_Shot1_1)
        Me.Controls.Add(Me.PicJ2_Shot1_1_Stf00)
        Me.Controls.Add(Me.PicJ2_Shot1_0_Stf00)
        Me.Controls.Add(Me.PicJ2_Shot1_1)
        Me.Controls.Add(Me.PicJ2_Shot1_0)
        Me.Controls.Add(Me.PicJ1_Shot1_0_Stf00)
        Me.Controls.Add(Me.PicJ1_Shot1_2)
        Me.Controls.Add(Me.PicJ1_Shot1_1)
        Me.Controls.Add(Me.PicJ1_Shot1_0)
        Me.Controls.Add(Me.PicItem0_0)
        Me.Controls.Add(Me.PicGameOver_J03)
        Me.Controls.Add(Me.PicGameOver_J02)
        Me.Controls.Add(Me.PicGameOver_J01)
        Me.Controls.Add(Me.PicLayerCg14_03)
        Me.Controls.Add(Me.PicLayerCg14_02)
        Me.Controls.Add(Me.PicLayerCg14)
        Me.Controls.Add(Me.PicSt4_Fbs0_2_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_1_Val02)
        Me.Controls.Add(Me.PicSt4_Fbs0_14_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_8_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_4_Val01)
        Me.Controls.Add(Me.PicSt4_Fbs0_13_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_4_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_1_Val01)
        Me.Controls.Add(Me.PicSt4_Fbs0_10_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_9_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_0_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_1_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_12_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs0_1_Bkf00)
        Me.Controls.Add(Me.PicSt4_Fbs0_11_Bkf00)
        Me.Controls.Add(Me.PicSt4_Fbs0_10)
        Me.Controls.Add(Me.PicSt4_Fbs0_9)
        Me.Controls.Add(Me.PicSt4_Fbs0_8)
        Me.Controls.Add(Me.PicSt4_Fbs0_7)
        Me.Controls.Add(Me.PicSt4_Fbs0_6)
        Me.Controls.Add(Me.PicSt4_Fbs0_5)
        Me.Controls.Add(Me.PicSt4_Fbs0_4)
        Me.Controls.Add(Me.PicSt4_Fbs0_3)
        Me.Controls.Add(Me.PicSt4_Fbs0_2)
        Me.Controls.Add(Me.PicSt4_Fbs0_1)
        Me.Controls.Add(Me.PicSt4_Fbs0_0)
        Me.Controls.Add(Me.PicSt4_Sfs4_2_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs4_6_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_4_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_3_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_11_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_10_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_2_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_1_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_9_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_8_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs4_3_Bkf00)
        Me.Controls.Add(Me.PicSt4_Sfs4_7_Bkf00)
        Me.Controls.Add(Me.PicSt4_Sfs4_6)
        Me.Controls.Add(Me.PicSt4_Sfs4_5)
        Me.Controls.Add(Me.PicSt4_Sfs4_4)
        Me.Controls.Add(Me.PicSt4_Sfs4_3)
        Me.Controls.Add(Me.PicSt4_Sfs4_2)
        Me.Controls.Add(Me.PicSt4_Sfs4_1)
        Me.Controls.Add(Me.PicSt4_Sfs4_0)
        Me.Controls.Add(Me.PicSt4_Sfs3_3_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs3_1_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs3_2_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs3_4_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs3_2_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_10_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_5_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_4_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_9_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_3_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_0_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_8_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs3_4_Bkf00)
        Me.Controls.Add(Me.PicSt4_Sfs3_2_Bkf00)
        Me.Controls.Add(Me.PicSt4_Sfs3_6_Bkf00)
        Me.Controls.Add(Me.PicSt4_Sfs3_7_Bkf00)
        Me.Controls.Add(Me.PicSt4_Sfs3_6)
        Me.Controls.Add(Me.PicSt4_Sfs3_5)
        Me.Controls.Add(Me.PicSt4_Sfs3_4)
        Me.Controls.Add(Me.PicSt4_Sfs3_3)
        Me.Controls.Add(Me.PicSt4_Sfs3_2)
        Me.Controls.Add(Me.PicSt4_Sfs3_1)
        Me.Controls.Add(Me.PicSt4_Sfs3_0)
        Me.Controls.Add(Me.PicSt4_Sfs2_5_Val02)
        Me.Controls.Add(Me.PicSt4_Sfs2_10_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_9_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_6_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_5_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs2_4_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs2_1_Val02)
        Me.Controls.Add(Me.PicSt4_Sfs2_4_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_5_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_8_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_1_Val01)
        Me.Controls.Add(Me.PicSt4_Sfs2_1_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_0_Val00)
        Me.Controls.Add(Me.PicSt4_Sfs2_5_BKf00)
        Me.Controls.Add(Me.PicSt4_Sfs2_4_BKf00)
        Me.Controls.Add(Me.PicSt4_Sfs2_7_Bkf00)
    End Sub

End Class
