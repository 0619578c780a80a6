Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        CType(Me.PicJ3_Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot1_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot1_1_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot2_1_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_1_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_StageEnd_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGOA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_AllClear_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_GoodShooter_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_ThankYou_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_SRSG_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_FlightVulcan_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_FinalEnemy_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndEnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGCA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicKabegami00
        '
        Me.PicKabegami00.Location = New System.Drawing.Point(0, 39)
        Me.PicKabegami00.Name = "PicKabegami00"
        Me.PicKabegami00.Size = New System.Drawing.Size(17, 17)
        Me.PicKabegami00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKabegami00.TabIndex = 0
        Me.PicKabegami00.TabStop = False
        Me.PicKabegami00.Visible = False
        '
        'PicTitle00
        '
        Me.PicTitle00.Location = New System.Drawing.Point(23, 39)
        Me.PicTitle00.Name = "PicTitle00"
        Me.PicTitle00.Size = New System.Drawing.Size(18, 17)
        Me.PicTitle00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle00.TabIndex = 1
        Me.PicTitle00.TabStop = False
        Me.PicTitle00.Visible = False
        '
        'PicTitle01
        '
        Me.PicTitle01.Location = New System.Drawing.Point(47, 39)
        Me.PicTitle01.Name = "PicTitle01"
        Me.PicTitle01.Size = New System.Drawing.Size(19, 17)
        Me.PicTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle01.TabIndex = 2
        Me.PicTitle01.TabStop = False
        Me.PicTitle01.Visible = False
        '
        'PicJikiSelect00
        '
        Me.PicJikiSelect00.Location = New System.Drawing.Point(72, 39)
        Me.PicJikiSelect00.Name = "PicJikiSelect00"
        Me.PicJikiSelect00.Size = New System.Drawing.Size(17, 17)
        Me.PicJikiSelect00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect00.TabIndex = 3
        Me.PicJikiSelect00.TabStop = False
        Me.PicJikiSelect00.Visible = False
        '
        'PicJikiSelect01
        '
        Me.PicJikiSelect01.Location = New System.Drawing.Point(95, 39)
        Me.PicJikiSelect01.Name = "PicJikiSelect01"
        Me.PicJikiSelect01.Size = New System.Drawing.Size(17, 17)
        Me.PicJikiSelect01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect01.TabIndex = 4
        Me.PicJikiSelect01.TabStop = False
        Me.PicJikiSelect01.Visible = False
        '
        'PicJikiSelect02
        '
        Me.PicJikiSelect02.Location = New System.Drawing.Point(118, 39)
        Me.PicJikiSelect02.Name = "PicJikiSelect02"
        Me.PicJikiSelect02.Size = New System.Drawing.Size(17, 17)
        Me.PicJikiSelect02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect02.TabIndex = 5
        Me.PicJikiSelect02.TabStop = False
        Me.PicJikiSelect02.Visible = False
        '
        'PicBack0_0_0
        '
        Me.PicBack0_0_0.Location = New System.Drawing.Point(141, 39)
        Me.PicBack0_0_0.Name = "PicBack0_0_0"
        Me.PicBack0_0_0.Size = New System.Drawing.Size(18, 17)
        Me.PicBack0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0.TabIndex = 6
        Me.PicBack0_0_0.TabStop = False
        Me.PicBack0_0_0.Visible = False
        '
        'PicJiki1
        '
        Me.PicJiki1.Location = New System.Drawing.Point(165, 39)
        Me.PicJiki1.Name = "PicJiki1"
        Me.PicJiki1.Size = New System.Drawing.Size(18, 17)
        Me.PicJiki1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1.TabIndex = 7
        Me.PicJiki1.TabStop = False
        Me.PicJiki1.Visible = False
        '
        'PicJiki2
        '
        Me.PicJiki2.Location = New System.Drawing.Point(189, 39)
        Me.PicJiki2.Name = "PicJiki2"
        Me.PicJiki2.Size = New System.Drawing.Size(19, 17)
        Me.PicJiki2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2.TabIndex = 8
        Me.PicJiki2.TabStop = False
        Me.PicJiki2.Visible = False
        '
        'PicJiki3
        '
        Me.PicJiki3.Location = New System.Drawing.Point(214, 39)
        Me.PicJiki3.Name = "PicJiki3"
        Me.PicJiki3.Size = New System.Drawing.Size(17, 17)
        Me.PicJiki3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3.TabIndex = 9
        Me.PicJiki3.TabStop = False
        Me.PicJiki3.Visible = False
        '
        'PicJiki1_Bkf00
        '
        Me.PicJiki1_Bkf00.Location = New System.Drawing.Point(237, 39)
        Me.PicJiki1_Bkf00.Name = "PicJiki1_Bkf00"
        Me.PicJiki1_Bkf00.Size = New System.Drawing.Size(18, 17)
        Me.PicJiki1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_Bkf00.TabIndex = 10
        Me.PicJiki1_Bkf00.TabStop = False
        Me.PicJiki1_Bkf00.Visible = False
        '
        'PicJiki2_Op0
        '
        Me.PicJiki2_Op0.Location = New System.Drawing.Point(261, 39)
        Me.PicJiki2_Op0.Name = "PicJiki2_Op0"
        Me.PicJiki2_Op0.Size = New System.Drawing.Size(17, 17)
        Me.PicJiki2_Op0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Op0.TabIndex = 11
        Me.PicJiki2_Op0.TabStop = False
        Me.PicJiki2_Op0.Visible = False
        '
        'PicJiki3_Op0
        '
        Me.PicJiki3_Op0.Location = New System.Drawing.Point(284, 39)
        Me.PicJiki3_Op0.Name = "PicJiki3_Op0"
        Me.PicJiki3_Op0.Size = New System.Drawing.Size(17, 17)
        Me.PicJiki3_Op0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Op0.TabIndex = 12
        Me.PicJiki3_Op0.TabStop = False
        Me.PicJiki3_Op0.Visible = False
        '
        'PicJiki2_Bkf00
        '
        Me.PicJiki2_Bkf00.Location = New System.Drawing.Point(307, 39)
        Me.PicJiki2_Bkf00.Name = "PicJiki2_Bkf00"
        Me.PicJiki2_Bkf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJiki2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Bkf00.TabIndex = 13
        Me.PicJiki2_Bkf00.TabStop = False
        Me.PicJiki2_Bkf00.Visible = False
        '
        'PicJiki2_Op0_Bkf00
        '
        Me.PicJiki2_Op0_Bkf00.Location = New System.Drawing.Point(330, 39)
        Me.PicJiki2_Op0_Bkf00.Name = "PicJiki2_Op0_Bkf00"
        Me.PicJiki2_Op0_Bkf00.Size = New System.Drawing.Size(19, 17)
        Me.PicJiki2_Op0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Op0_Bkf00.TabIndex = 14
        Me.PicJiki2_Op0_Bkf00.TabStop = False
        Me.PicJiki2_Op0_Bkf00.Visible = False
        '
        'PicJiki3_Bkf00
        '
        Me.PicJiki3_Bkf00.Location = New System.Drawing.Point(355, 39)
        Me.PicJiki3_Bkf00.Name = "PicJiki3_Bkf00"
        Me.PicJiki3_Bkf00.Size = New System.Drawing.Size(19, 17)
        Me.PicJiki3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Bkf00.TabIndex = 15
        Me.PicJiki3_Bkf00.TabStop = False
        Me.PicJiki3_Bkf00.Visible = False
        '
        'PicJiki3_Op0_Bkf00
        '
        Me.PicJiki3_Op0_Bkf00.Location = New System.Drawing.Point(380, 39)
        Me.PicJiki3_Op0_Bkf00.Name = "PicJiki3_Op0_Bkf00"
        Me.PicJiki3_Op0_Bkf00.Size = New System.Drawing.Size(20, 17)
        Me.PicJiki3_Op0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Op0_Bkf00.TabIndex = 16
        Me.PicJiki3_Op0_Bkf00.TabStop = False
        Me.PicJiki3_Op0_Bkf00.Visible = False
        '
        'PicJ1_Shot0_0
        '
        Me.PicJ1_Shot0_0.Location = New System.Drawing.Point(406, 39)
        Me.PicJ1_Shot0_0.Name = "PicJ1_Shot0_0"
        Me.PicJ1_Shot0_0.Size = New System.Drawing.Size(19, 17)
        Me.PicJ1_Shot0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot0_0.TabIndex = 17
        Me.PicJ1_Shot0_0.TabStop = False
        Me.PicJ1_Shot0_0.Visible = False
        '
        'PicJ1_Shot0_1
        '
        Me.PicJ1_Shot0_1.Location = New System.Drawing.Point(431, 39)
        Me.PicJ1_Shot0_1.Name = "PicJ1_Shot0_1"
        Me.PicJ1_Shot0_1.Size = New System.Drawing.Size(21, 17)
        Me.PicJ1_Shot0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot0_1.TabIndex = 18
        Me.PicJ1_Shot0_1.TabStop = False
        Me.PicJ1_Shot0_1.Visible = False
        '
        'PicJ1_Shot0_2
        '
        Me.PicJ1_Shot0_2.Location = New System.Drawing.Point(458, 39)
        Me.PicJ1_Shot0_2.Name = "PicJ1_Shot0_2"
        Me.PicJ1_Shot0_2.Size = New System.Drawing.Size(18, 17)
        Me.PicJ1_Shot0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot0_2.TabIndex = 19
        Me.PicJ1_Shot0_2.TabStop = False
        Me.PicJ1_Shot0_2.Visible = False
        '
        'PicJ1_Shot0_0_Stf00
        '
        Me.PicJ1_Shot0_0_Stf00.Location = New System.Drawing.Point(482, 39)
        Me.PicJ1_Shot0_0_Stf00.Name = "PicJ1_Shot0_0_Stf00"
        Me.PicJ1_Shot0_0_Stf00.Size = New System.Drawing.Size(19, 17)
        Me.PicJ1_Shot0_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot0_0_Stf00.TabIndex = 20
        Me.PicJ1_Shot0_0_Stf00.TabStop = False
        Me.PicJ1_Shot0_0_Stf00.Visible = False
        '
        'PicJ2_Shot0_0
        '
        Me.PicJ2_Shot0_0.Location = New System.Drawing.Point(507, 39)
        Me.PicJ2_Shot0_0.Name = "PicJ2_Shot0_0"
        Me.PicJ2_Shot0_0.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Shot0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot0_0.TabIndex = 21
        Me.PicJ2_Shot0_0.TabStop = False
        Me.PicJ2_Shot0_0.Visible = False
        '
        'PicJ2_Shot0_1
        '
        Me.PicJ2_Shot0_1.Location = New System.Drawing.Point(530, 39)
        Me.PicJ2_Shot0_1.Name = "PicJ2_Shot0_1"
        Me.PicJ2_Shot0_1.Size = New System.Drawing.Size(16, 17)
        Me.PicJ2_Shot0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot0_1.TabIndex = 22
        Me.PicJ2_Shot0_1.TabStop = False
        Me.PicJ2_Shot0_1.Visible = False
        '
        'PicJ2_Shot0_0_Stf00
        '
        Me.PicJ2_Shot0_0_Stf00.Location = New System.Drawing.Point(552, 39)
        Me.PicJ2_Shot0_0_Stf00.Name = "PicJ2_Shot0_0_Stf00"
        Me.PicJ2_Shot0_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Shot0_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot0_0_Stf00.TabIndex = 23
        Me.PicJ2_Shot0_0_Stf00.TabStop = False
        Me.PicJ2_Shot0_0_Stf00.Visible = False
        '
        'PicJ2_Shot0_1_Stf00
        '
        Me.PicJ2_Shot0_1_Stf00.Location = New System.Drawing.Point(575, 39)
        Me.PicJ2_Shot0_1_Stf00.Name = "PicJ2_Shot0_1_Stf00"
        Me.PicJ2_Shot0_1_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Shot0_1_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot0_1_Stf00.TabIndex = 24
        Me.PicJ2_Shot0_1_Stf00.TabStop = False
        Me.PicJ2_Shot0_1_Stf00.Visible = False
        '
        'PicJ3_Shot0_1
        '
        Me.PicJ3_Shot0_1.Location = New System.Drawing.Point(598, 39)
        Me.PicJ3_Shot0_1.Name = "PicJ3_Shot0_1"
        Me.PicJ3_Shot0_1.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Shot0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot0_1.TabIndex = 25
        Me.PicJ3_Shot0_1.TabStop = False
        Me.PicJ3_Shot0_1.Visible = False
        '
        'PicJ3_Shot0_2
        '
        Me.PicJ3_Shot0_2.Location = New System.Drawing.Point(620, 39)
        Me.PicJ3_Shot0_2.Name = "PicJ3_Shot0_2"
        Me.PicJ3_Shot0_2.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Shot0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot0_2.TabIndex = 26
        Me.PicJ3_Shot0_2.TabStop = False
        Me.PicJ3_Shot0_2.Visible = False
        '
        'PicJ3_Shot0_0_Stf00
        '
        Me.PicJ3_Shot0_0_Stf00.Location = New System.Drawing.Point(642, 39)
        Me.PicJ3_Shot0_0_Stf00.Name = "PicJ3_Shot0_0_Stf00"
        Me.PicJ3_Shot0_0_Stf00.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Shot0_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot0_0_Stf00.TabIndex = 27
        Me.PicJ3_Shot0_0_Stf00.TabStop = False
        Me.PicJ3_Shot0_0_Stf00.Visible = False
        '
        'PicJ3_Shot0_1_Stf00
        '
        Me.PicJ3_Shot0_1_Stf00.Location = New System.Drawing.Point(664, 39)
        Me.PicJ3_Shot0_1_Stf00.Name = "PicJ3_Shot0_1_Stf00"
        Me.PicJ3_Shot0_1_Stf00.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Shot0_1_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot0_1_Stf00.TabIndex = 28
        Me.PicJ3_Shot0_1_Stf00.TabStop = False
        Me.PicJ3_Shot0_1_Stf00.Visible = False
        '
        'PicJikiSuu123
        '
        Me.PicJikiSuu123.Location = New System.Drawing.Point(686, 39)
        Me.PicJikiSuu123.Name = "PicJikiSuu123"
        Me.PicJikiSuu123.Size = New System.Drawing.Size(16, 17)
        Me.PicJikiSuu123.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSuu123.TabIndex = 29
        Me.PicJikiSuu123.TabStop = False
        Me.PicJikiSuu123.Visible = False
        '
        'PicSzak1_0
        '
        Me.PicSzak1_0.Location = New System.Drawing.Point(708, 39)
        Me.PicSzak1_0.Name = "PicSzak1_0"
        Me.PicSzak1_0.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0.TabIndex = 30
        Me.PicSzak1_0.TabStop = False
        Me.PicSzak1_0.Visible = False
        '
        'PicSzak1_0_Bkf00
        '
        Me.PicSzak1_0_Bkf00.Location = New System.Drawing.Point(730, 39)
        Me.PicSzak1_0_Bkf00.Name = "PicSzak1_0_Bkf00"
        Me.PicSzak1_0_Bkf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Bkf00.TabIndex = 31
        Me.PicSzak1_0_Bkf00.TabStop = False
        Me.PicSzak1_0_Bkf00.Visible = False
        '
        'PicZbak5b
        '
        Me.PicZbak5b.Location = New System.Drawing.Point(752, 39)
        Me.PicZbak5b.Name = "PicZbak5b"
        Me.PicZbak5b.Size = New System.Drawing.Size(15, 17)
        Me.PicZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b.TabIndex = 32
        Me.PicZbak5b.TabStop = False
        Me.PicZbak5b.Visible = False
        '
        'PicZbak5b_y
        '
        Me.PicZbak5b_y.Location = New System.Drawing.Point(773, 39)
        Me.PicZbak5b_y.Name = "PicZbak5b_y"
        Me.PicZbak5b_y.Size = New System.Drawing.Size(17, 17)
        Me.PicZbak5b_y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b_y.TabIndex = 33
        Me.PicZbak5b_y.TabStop = False
        Me.PicZbak5b_y.Visible = False
        '
        'PicZbak5bb
        '
        Me.PicZbak5bb.Location = New System.Drawing.Point(796, 39)
        Me.PicZbak5bb.Name = "PicZbak5bb"
        Me.PicZbak5bb.Size = New System.Drawing.Size(14, 17)
        Me.PicZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5bb.TabIndex = 34
        Me.PicZbak5bb.TabStop = False
        Me.PicZbak5bb.Visible = False
        '
        'PicHahenen_0_7
        '
        Me.PicHahenen_0_7.Location = New System.Drawing.Point(816, 39)
        Me.PicHahenen_0_7.Name = "PicHahenen_0_7"
        Me.PicHahenen_0_7.Size = New System.Drawing.Size(15, 17)
        Me.PicHahenen_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHahenen_0_7.TabIndex = 35
        Me.PicHahenen_0_7.TabStop = False
        Me.PicHahenen_0_7.Visible = False
        '
        'PicMyshot1ygy
        '
        Me.PicMyshot1ygy.Location = New System.Drawing.Point(837, 39)
        Me.PicMyshot1ygy.Name = "PicMyshot1ygy"
        Me.PicMyshot1ygy.Size = New System.Drawing.Size(17, 17)
        Me.PicMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMyshot1ygy.TabIndex = 36
        Me.PicMyshot1ygy.TabStop = False
        Me.PicMyshot1ygy.Visible = False
        '
        'PicSzak1_0_Val01
        '
        Me.PicSzak1_0_Val01.Location = New System.Drawing.Point(860, 39)
        Me.PicSzak1_0_Val01.Name = "PicSzak1_0_Val01"
        Me.PicSzak1_0_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Val01.TabIndex = 37
        Me.PicSzak1_0_Val01.TabStop = False
        Me.PicSzak1_0_Val01.Visible = False
        '
        'PicBo00
        '
        Me.PicBo00.Location = New System.Drawing.Point(882, 39)
        Me.PicBo00.Name = "PicBo00"
        Me.PicBo00.Size = New System.Drawing.Size(17, 17)
        Me.PicBo00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo00.TabIndex = 38
        Me.PicBo00.TabStop = False
        Me.PicBo00.Visible = False
        '
        'PicBo00_p00
        '
        Me.PicBo00_p00.Location = New System.Drawing.Point(905, 39)
        Me.PicBo00_p00.Name = "PicBo00_p00"
        Me.PicBo00_p00.Size = New System.Drawing.Size(17, 17)
        Me.PicBo00_p00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo00_p00.TabIndex = 39
        Me.PicBo00_p00.TabStop = False
        Me.PicBo00_p00.Visible = False
        '
        'PicBo00_p00_Val00
        '
        Me.PicBo00_p00_Val00.Location = New System.Drawing.Point(928, 39)
        Me.PicBo00_p00_Val00.Name = "PicBo00_p00_Val00"
        Me.PicBo00_p00_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicBo00_p00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo00_p00_Val00.TabIndex = 40
        Me.PicBo00_p00_Val00.TabStop = False
        Me.PicBo00_p00_Val00.Visible = False
        '
        'PicSzak1_0_Val02
        '
        Me.PicSzak1_0_Val02.Location = New System.Drawing.Point(952, 39)
        Me.PicSzak1_0_Val02.Name = "PicSzak1_0_Val02"
        Me.PicSzak1_0_Val02.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Val02.TabIndex = 41
        Me.PicSzak1_0_Val02.TabStop = False
        Me.PicSzak1_0_Val02.Visible = False
        '
        'PicSzak2_0
        '
        Me.PicSzak2_0.Location = New System.Drawing.Point(976, 39)
        Me.PicSzak2_0.Name = "PicSzak2_0"
        Me.PicSzak2_0.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0.TabIndex = 42
        Me.PicSzak2_0.TabStop = False
        Me.PicSzak2_0.Visible = False
        '
        'PicSzak2_0_Bkf00
        '
        Me.PicSzak2_0_Bkf00.Location = New System.Drawing.Point(998, 39)
        Me.PicSzak2_0_Bkf00.Name = "PicSzak2_0_Bkf00"
        Me.PicSzak2_0_Bkf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak2_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Bkf00.TabIndex = 43
        Me.PicSzak2_0_Bkf00.TabStop = False
        Me.PicSzak2_0_Bkf00.Visible = False
        '
        'PicSzak2_0_Val00
        '
        Me.PicSzak2_0_Val00.Location = New System.Drawing.Point(1020, 39)
        Me.PicSzak2_0_Val00.Name = "PicSzak2_0_Val00"
        Me.PicSzak2_0_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSzak2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val00.TabIndex = 45
        Me.PicSzak2_0_Val00.TabStop = False
        Me.PicSzak2_0_Val00.Visible = False
        '
        'PicSzak2_0_Val01
        '
        Me.PicSzak2_0_Val01.Location = New System.Drawing.Point(1043, 39)
        Me.PicSzak2_0_Val01.Name = "PicSzak2_0_Val01"
        Me.PicSzak2_0_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSzak2_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val01.TabIndex = 46
        Me.PicSzak2_0_Val01.TabStop = False
        Me.PicSzak2_0_Val01.Visible = False
        '
        'PicSzak2_0_Val02
        '
        Me.PicSzak2_0_Val02.Location = New System.Drawing.Point(1065, 39)
        Me.PicSzak2_0_Val02.Name = "PicSzak2_0_Val02"
        Me.PicSzak2_0_Val02.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak2_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val02.TabIndex = 47
        Me.PicSzak2_0_Val02.TabStop = False
        Me.PicSzak2_0_Val02.Visible = False
        '
        'PicSzak2_0_Val03
        '
        Me.PicSzak2_0_Val03.Location = New System.Drawing.Point(1089, 39)
        Me.PicSzak2_0_Val03.Name = "PicSzak2_0_Val03"
        Me.PicSzak2_0_Val03.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak2_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val03.TabIndex = 48
        Me.PicSzak2_0_Val03.TabStop = False
        Me.PicSzak2_0_Val03.Visible = False
        '
        'PicSzak2_0_Val04
        '
        Me.PicSzak2_0_Val04.Location = New System.Drawing.Point(1113, 39)
        Me.PicSzak2_0_Val04.Name = "PicSzak2_0_Val04"
        Me.PicSzak2_0_Val04.Size = New System.Drawing.Size(18, 17)
        Me.PicSzak2_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val04.TabIndex = 49
        Me.PicSzak2_0_Val04.TabStop = False
        Me.PicSzak2_0_Val04.Visible = False
        '
        'PicSt1_Sfs0_0_Val00
        '
        Me.PicSt1_Sfs0_0_Val00.Location = New System.Drawing.Point(1137, 39)
        Me.PicSt1_Sfs0_0_Val00.Name = "PicSt1_Sfs0_0_Val00"
        Me.PicSt1_Sfs0_0_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val00.TabIndex = 50
        Me.PicSt1_Sfs0_0_Val00.TabStop = False
        Me.PicSt1_Sfs0_0_Val00.Visible = False
        '
        'PicSt1_Sfs0_0_Val01
        '
        Me.PicSt1_Sfs0_0_Val01.Location = New System.Drawing.Point(1159, 39)
        Me.PicSt1_Sfs0_0_Val01.Name = "PicSt1_Sfs0_0_Val01"
        Me.PicSt1_Sfs0_0_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val01.TabIndex = 51
        Me.PicSt1_Sfs0_0_Val01.TabStop = False
        Me.PicSt1_Sfs0_0_Val01.Visible = False
        '
        'PicSt1_Sfs0_0_Val02
        '
        Me.PicSt1_Sfs0_0_Val02.Location = New System.Drawing.Point(1181, 39)
        Me.PicSt1_Sfs0_0_Val02.Name = "PicSt1_Sfs0_0_Val02"
        Me.PicSt1_Sfs0_0_Val02.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs0_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val02.TabIndex = 52
        Me.PicSt1_Sfs0_0_Val02.TabStop = False
        Me.PicSt1_Sfs0_0_Val02.Visible = False
        '
        'PicSt1_Sfs0_0_Val03
        '
        Me.PicSt1_Sfs0_0_Val03.Location = New System.Drawing.Point(1205, 39)
        Me.PicSt1_Sfs0_0_Val03.Name = "PicSt1_Sfs0_0_Val03"
        Me.PicSt1_Sfs0_0_Val03.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs0_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val03.TabIndex = 53
        Me.PicSt1_Sfs0_0_Val03.TabStop = False
        Me.PicSt1_Sfs0_0_Val03.Visible = False
        '
        'PicSt1_Sfs0_0_Val04
        '
        Me.PicSt1_Sfs0_0_Val04.Location = New System.Drawing.Point(1228, 39)
        Me.PicSt1_Sfs0_0_Val04.Name = "PicSt1_Sfs0_0_Val04"
        Me.PicSt1_Sfs0_0_Val04.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs0_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val04.TabIndex = 54
        Me.PicSt1_Sfs0_0_Val04.TabStop = False
        Me.PicSt1_Sfs0_0_Val04.Visible = False
        '
        'PicSt1_Sfs1_1
        '
        Me.PicSt1_Sfs1_1.Location = New System.Drawing.Point(1250, 39)
        Me.PicSt1_Sfs1_1.Name = "PicSt1_Sfs1_1"
        Me.PicSt1_Sfs1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_1.TabIndex = 55
        Me.PicSt1_Sfs1_1.TabStop = False
        Me.PicSt1_Sfs1_1.Visible = False
        '
        'PicSt1_Sfs1_0_Val00
        '
        Me.PicSt1_Sfs1_0_Val00.Location = New System.Drawing.Point(0, 62)
        Me.PicSt1_Sfs1_0_Val00.Name = "PicSt1_Sfs1_0_Val00"
        Me.PicSt1_Sfs1_0_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_0_Val00.TabIndex = 56
        Me.PicSt1_Sfs1_0_Val00.TabStop = False
        Me.PicSt1_Sfs1_0_Val00.Visible = False
        '
        'PicSt1_Sfs1_0_Val01
        '
        Me.PicSt1_Sfs1_0_Val01.Location = New System.Drawing.Point(23, 62)
        Me.PicSt1_Sfs1_0_Val01.Name = "PicSt1_Sfs1_0_Val01"
        Me.PicSt1_Sfs1_0_Val01.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_0_Val01.TabIndex = 57
        Me.PicSt1_Sfs1_0_Val01.TabStop = False
        Me.PicSt1_Sfs1_0_Val01.Visible = False
        '
        'PicSt1_Sfs1_1_Val00
        '
        Me.PicSt1_Sfs1_1_Val00.Location = New System.Drawing.Point(47, 62)
        Me.PicSt1_Sfs1_1_Val00.Name = "PicSt1_Sfs1_1_Val00"
        Me.PicSt1_Sfs1_1_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_1_Val00.TabIndex = 58
        Me.PicSt1_Sfs1_1_Val00.TabStop = False
        Me.PicSt1_Sfs1_1_Val00.Visible = False
        '
        'PicSt1_Sfs1_1_Val01
        '
        Me.PicSt1_Sfs1_1_Val01.Location = New System.Drawing.Point(72, 62)
        Me.PicSt1_Sfs1_1_Val01.Name = "PicSt1_Sfs1_1_Val01"
        Me.PicSt1_Sfs1_1_Val01.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_1_Val01.TabIndex = 59
        Me.PicSt1_Sfs1_1_Val01.TabStop = False
        Me.PicSt1_Sfs1_1_Val01.Visible = False
        '
        'PicSt1_Sfs1_0_Val02
        '
        Me.PicSt1_Sfs1_0_Val02.Location = New System.Drawing.Point(95, 62)
        Me.PicSt1_Sfs1_0_Val02.Name = "PicSt1_Sfs1_0_Val02"
        Me.PicSt1_Sfs1_0_Val02.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_0_Val02.TabIndex = 60
        Me.PicSt1_Sfs1_0_Val02.TabStop = False
        Me.PicSt1_Sfs1_0_Val02.Visible = False
        '
        'PicSt1_Sfs1_0_Val03
        '
        Me.PicSt1_Sfs1_0_Val03.Location = New System.Drawing.Point(118, 62)
        Me.PicSt1_Sfs1_0_Val03.Name = "PicSt1_Sfs1_0_Val03"
        Me.PicSt1_Sfs1_0_Val03.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs1_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_0_Val03.TabIndex = 61
        Me.PicSt1_Sfs1_0_Val03.TabStop = False
        Me.PicSt1_Sfs1_0_Val03.Visible = False
        '
        'PicSt1_Sfs1_1_Val02
        '
        Me.PicSt1_Sfs1_1_Val02.Location = New System.Drawing.Point(141, 62)
        Me.PicSt1_Sfs1_1_Val02.Name = "PicSt1_Sfs1_1_Val02"
        Me.PicSt1_Sfs1_1_Val02.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs1_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_1_Val02.TabIndex = 62
        Me.PicSt1_Sfs1_1_Val02.TabStop = False
        Me.PicSt1_Sfs1_1_Val02.Visible = False
        '
        'PicSt1_Sfs2_2
        '
        Me.PicSt1_Sfs2_2.Location = New System.Drawing.Point(165, 62)
        Me.PicSt1_Sfs2_2.Name = "PicSt1_Sfs2_2"
        Me.PicSt1_Sfs2_2.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_2.TabIndex = 63
        Me.PicSt1_Sfs2_2.TabStop = False
        Me.PicSt1_Sfs2_2.Visible = False
        '
        'PicSt1_Sfs2_1_Val00
        '
        Me.PicSt1_Sfs2_1_Val00.Location = New System.Drawing.Point(189, 62)
        Me.PicSt1_Sfs2_1_Val00.Name = "PicSt1_Sfs2_1_Val00"
        Me.PicSt1_Sfs2_1_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_1_Val00.TabIndex = 64
        Me.PicSt1_Sfs2_1_Val00.TabStop = False
        Me.PicSt1_Sfs2_1_Val00.Visible = False
        '
        'PicSt1_Sfs2_2_Val00
        '
        Me.PicSt1_Sfs2_2_Val00.Location = New System.Drawing.Point(214, 62)
        Me.PicSt1_Sfs2_2_Val00.Name = "PicSt1_Sfs2_2_Val00"
        Me.PicSt1_Sfs2_2_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs2_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_2_Val00.TabIndex = 65
        Me.PicSt1_Sfs2_2_Val00.TabStop = False
        Me.PicSt1_Sfs2_2_Val00.Visible = False
        '
        'PicSt1_Sfs2_1_Val02
        '
        Me.PicSt1_Sfs2_1_Val02.Location = New System.Drawing.Point(237, 62)
        Me.PicSt1_Sfs2_1_Val02.Name = "PicSt1_Sfs2_1_Val02"
        Me.PicSt1_Sfs2_1_Val02.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs2_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_1_Val02.TabIndex = 66
        Me.PicSt1_Sfs2_1_Val02.TabStop = False
        Me.PicSt1_Sfs2_1_Val02.Visible = False
        '
        'PicSt1_Sfs2_0_Val00
        '
        Me.PicSt1_Sfs2_0_Val00.Location = New System.Drawing.Point(261, 62)
        Me.PicSt1_Sfs2_0_Val00.Name = "PicSt1_Sfs2_0_Val00"
        Me.PicSt1_Sfs2_0_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_0_Val00.TabIndex = 67
        Me.PicSt1_Sfs2_0_Val00.TabStop = False
        Me.PicSt1_Sfs2_0_Val00.Visible = False
        '
        'PicSt1_Sfs2_0_Val01
        '
        Me.PicSt1_Sfs2_0_Val01.Location = New System.Drawing.Point(284, 62)
        Me.PicSt1_Sfs2_0_Val01.Name = "PicSt1_Sfs2_0_Val01"
        Me.PicSt1_Sfs2_0_Val01.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs2_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_0_Val01.TabIndex = 68
        Me.PicSt1_Sfs2_0_Val01.TabStop = False
        Me.PicSt1_Sfs2_0_Val01.Visible = False
        '
        'PicSt1_Sfs2_1_Val03
        '
        Me.PicSt1_Sfs2_1_Val03.Location = New System.Drawing.Point(307, 62)
        Me.PicSt1_Sfs2_1_Val03.Name = "PicSt1_Sfs2_1_Val03"
        Me.PicSt1_Sfs2_1_Val03.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs2_1_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_1_Val03.TabIndex = 69
        Me.PicSt1_Sfs2_1_Val03.TabStop = False
        Me.PicSt1_Sfs2_1_Val03.Visible = False
        '
        'PicSt1_Sfs2_1_Val01
        '
        Me.PicSt1_Sfs2_1_Val01.Location = New System.Drawing.Point(330, 62)
        Me.PicSt1_Sfs2_1_Val01.Name = "PicSt1_Sfs2_1_Val01"
        Me.PicSt1_Sfs2_1_Val01.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs2_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_1_Val01.TabIndex = 70
        Me.PicSt1_Sfs2_1_Val01.TabStop = False
        Me.PicSt1_Sfs2_1_Val01.Visible = False
        '
        'PicSt1_Sfs3_3
        '
        Me.PicSt1_Sfs3_3.Location = New System.Drawing.Point(355, 62)
        Me.PicSt1_Sfs3_3.Name = "PicSt1_Sfs3_3"
        Me.PicSt1_Sfs3_3.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3.TabIndex = 71
        Me.PicSt1_Sfs3_3.TabStop = False
        Me.PicSt1_Sfs3_3.Visible = False
        '
        'PicSt1_Sfs3_4
        '
        Me.PicSt1_Sfs3_4.Location = New System.Drawing.Point(380, 62)
        Me.PicSt1_Sfs3_4.Name = "PicSt1_Sfs3_4"
        Me.PicSt1_Sfs3_4.Size = New System.Drawing.Size(20, 17)
        Me.PicSt1_Sfs3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_4.TabIndex = 72
        Me.PicSt1_Sfs3_4.TabStop = False
        Me.PicSt1_Sfs3_4.Visible = False
        '
        'PicSt1_Sfs3_5
        '
        Me.PicSt1_Sfs3_5.Location = New System.Drawing.Point(406, 62)
        Me.PicSt1_Sfs3_5.Name = "PicSt1_Sfs3_5"
        Me.PicSt1_Sfs3_5.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_5.TabIndex = 73
        Me.PicSt1_Sfs3_5.TabStop = False
        Me.PicSt1_Sfs3_5.Visible = False
        '
        'PicSt1_Sfs3_3_Bkf00
        '
        Me.PicSt1_Sfs3_3_Bkf00.Location = New System.Drawing.Point(431, 62)
        Me.PicSt1_Sfs3_3_Bkf00.Name = "PicSt1_Sfs3_3_Bkf00"
        Me.PicSt1_Sfs3_3_Bkf00.Size = New System.Drawing.Size(21, 17)
        Me.PicSt1_Sfs3_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Bkf00.TabIndex = 74
        Me.PicSt1_Sfs3_3_Bkf00.TabStop = False
        Me.PicSt1_Sfs3_3_Bkf00.Visible = False
        '
        'PicSt1_Sfs3_1_Val00
        '
        Me.PicSt1_Sfs3_1_Val00.Location = New System.Drawing.Point(458, 62)
        Me.PicSt1_Sfs3_1_Val00.Name = "PicSt1_Sfs3_1_Val00"
        Me.PicSt1_Sfs3_1_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs3_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_1_Val00.TabIndex = 75
        Me.PicSt1_Sfs3_1_Val00.TabStop = False
        Me.PicSt1_Sfs3_1_Val00.Visible = False
        '
        'PicSt1_Sfs3_2_Val00
        '
        Me.PicSt1_Sfs3_2_Val00.Location = New System.Drawing.Point(482, 62)
        Me.PicSt1_Sfs3_2_Val00.Name = "PicSt1_Sfs3_2_Val00"
        Me.PicSt1_Sfs3_2_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs3_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_2_Val00.TabIndex = 76
        Me.PicSt1_Sfs3_2_Val00.TabStop = False
        Me.PicSt1_Sfs3_2_Val00.Visible = False
        '
        'PicSt1_Sfs3_4_Val00
        '
        Me.PicSt1_Sfs3_4_Val00.Location = New System.Drawing.Point(507, 62)
        Me.PicSt1_Sfs3_4_Val00.Name = "PicSt1_Sfs3_4_Val00"
        Me.PicSt1_Sfs3_4_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs3_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_4_Val00.TabIndex = 77
        Me.PicSt1_Sfs3_4_Val00.TabStop = False
        Me.PicSt1_Sfs3_4_Val00.Visible = False
        '
        'PicSt1_Sfs3_3_Val00
        '
        Me.PicSt1_Sfs3_3_Val00.Location = New System.Drawing.Point(530, 62)
        Me.PicSt1_Sfs3_3_Val00.Name = "PicSt1_Sfs3_3_Val00"
        Me.PicSt1_Sfs3_3_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs3_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Val00.TabIndex = 78
        Me.PicSt1_Sfs3_3_Val00.TabStop = False
        Me.PicSt1_Sfs3_3_Val00.Visible = False
        '
        'PicSt1_Sfs3_3_Val01
        '
        Me.PicSt1_Sfs3_3_Val01.Location = New System.Drawing.Point(552, 62)
        Me.PicSt1_Sfs3_3_Val01.Name = "PicSt1_Sfs3_3_Val01"
        Me.PicSt1_Sfs3_3_Val01.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs3_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Val01.TabIndex = 79
        Me.PicSt1_Sfs3_3_Val01.TabStop = False
        Me.PicSt1_Sfs3_3_Val01.Visible = False
        '
        'PicSt1_Sfs3_0_Val00
        '
        Me.PicSt1_Sfs3_0_Val00.Location = New System.Drawing.Point(575, 62)
        Me.PicSt1_Sfs3_0_Val00.Name = "PicSt1_Sfs3_0_Val00"
        Me.PicSt1_Sfs3_0_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs3_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_0_Val00.TabIndex = 80
        Me.PicSt1_Sfs3_0_Val00.TabStop = False
        Me.PicSt1_Sfs3_0_Val00.Visible = False
        '
        'PicSt1_Sfs3_3_Val02
        '
        Me.PicSt1_Sfs3_3_Val02.Location = New System.Drawing.Point(598, 62)
        Me.PicSt1_Sfs3_3_Val02.Name = "PicSt1_Sfs3_3_Val02"
        Me.PicSt1_Sfs3_3_Val02.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs3_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Val02.TabIndex = 81
        Me.PicSt1_Sfs3_3_Val02.TabStop = False
        Me.PicSt1_Sfs3_3_Val02.Visible = False
        '
        'PicSt1_Sfs3_1_Val01
        '
        Me.PicSt1_Sfs3_1_Val01.Location = New System.Drawing.Point(620, 62)
        Me.PicSt1_Sfs3_1_Val01.Name = "PicSt1_Sfs3_1_Val01"
        Me.PicSt1_Sfs3_1_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs3_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_1_Val01.TabIndex = 82
        Me.PicSt1_Sfs3_1_Val01.TabStop = False
        Me.PicSt1_Sfs3_1_Val01.Visible = False
        '
        'PicSt1_Sfs3_3_Val03
        '
        Me.PicSt1_Sfs3_3_Val03.Location = New System.Drawing.Point(642, 62)
        Me.PicSt1_Sfs3_3_Val03.Name = "PicSt1_Sfs3_3_Val03"
        Me.PicSt1_Sfs3_3_Val03.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs3_3_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Val03.TabIndex = 83
        Me.PicSt1_Sfs3_3_Val03.TabStop = False
        Me.PicSt1_Sfs3_3_Val03.Visible = False
        '
        'PicSt1_Sfs3_3_Bkf01
        '
        Me.PicSt1_Sfs3_3_Bkf01.Location = New System.Drawing.Point(664, 62)
        Me.PicSt1_Sfs3_3_Bkf01.Name = "PicSt1_Sfs3_3_Bkf01"
        Me.PicSt1_Sfs3_3_Bkf01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs3_3_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Bkf01.TabIndex = 84
        Me.PicSt1_Sfs3_3_Bkf01.TabStop = False
        Me.PicSt1_Sfs3_3_Bkf01.Visible = False
        '
        'PicSt1_Sfs4_6
        '
        Me.PicSt1_Sfs4_6.Location = New System.Drawing.Point(686, 62)
        Me.PicSt1_Sfs4_6.Name = "PicSt1_Sfs4_6"
        Me.PicSt1_Sfs4_6.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs4_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_6.TabIndex = 85
        Me.PicSt1_Sfs4_6.TabStop = False
        Me.PicSt1_Sfs4_6.Visible = False
        '
        'PicSt1_Sfs4_7
        '
        Me.PicSt1_Sfs4_7.Location = New System.Drawing.Point(708, 62)
        Me.PicSt1_Sfs4_7.Name = "PicSt1_Sfs4_7"
        Me.PicSt1_Sfs4_7.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs4_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_7.TabIndex = 86
        Me.PicSt1_Sfs4_7.TabStop = False
        Me.PicSt1_Sfs4_7.Visible = False
        '
        'PicSt1_Sfs4_8
        '
        Me.PicSt1_Sfs4_8.Location = New System.Drawing.Point(730, 62)
        Me.PicSt1_Sfs4_8.Name = "PicSt1_Sfs4_8"
        Me.PicSt1_Sfs4_8.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs4_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_8.TabIndex = 87
        Me.PicSt1_Sfs4_8.TabStop = False
        Me.PicSt1_Sfs4_8.Visible = False
        '
        'PicSt1_Sfs4_8_Bkf00
        '
        Me.PicSt1_Sfs4_8_Bkf00.Location = New System.Drawing.Point(752, 62)
        Me.PicSt1_Sfs4_8_Bkf00.Name = "PicSt1_Sfs4_8_Bkf00"
        Me.PicSt1_Sfs4_8_Bkf00.Size = New System.Drawing.Size(15, 17)
        Me.PicSt1_Sfs4_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_8_Bkf00.TabIndex = 88
        Me.PicSt1_Sfs4_8_Bkf00.TabStop = False
        Me.PicSt1_Sfs4_8_Bkf00.Visible = False
        '
        'PicSt1_Sfs4_3_Bkf00
        '
        Me.PicSt1_Sfs4_3_Bkf00.Location = New System.Drawing.Point(773, 62)
        Me.PicSt1_Sfs4_3_Bkf00.Name = "PicSt1_Sfs4_3_Bkf00"
        Me.PicSt1_Sfs4_3_Bkf00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs4_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_3_Bkf00.TabIndex = 89
        Me.PicSt1_Sfs4_3_Bkf00.TabStop = False
        Me.PicSt1_Sfs4_3_Bkf00.Visible = False
        '
        'PicSt1_Sfs4_1_Val00
        '
        Me.PicSt1_Sfs4_1_Val00.Location = New System.Drawing.Point(796, 62)
        Me.PicSt1_Sfs4_1_Val00.Name = "PicSt1_Sfs4_1_Val00"
        Me.PicSt1_Sfs4_1_Val00.Size = New System.Drawing.Size(14, 17)
        Me.PicSt1_Sfs4_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_1_Val00.TabIndex = 90
        Me.PicSt1_Sfs4_1_Val00.TabStop = False
        Me.PicSt1_Sfs4_1_Val00.Visible = False
        '
        'PicSt1_Sfs4_2_Val00
        '
        Me.PicSt1_Sfs4_2_Val00.Location = New System.Drawing.Point(816, 62)
        Me.PicSt1_Sfs4_2_Val00.Name = "PicSt1_Sfs4_2_Val00"
        Me.PicSt1_Sfs4_2_Val00.Size = New System.Drawing.Size(15, 17)
        Me.PicSt1_Sfs4_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_2_Val00.TabIndex = 91
        Me.PicSt1_Sfs4_2_Val00.TabStop = False
        Me.PicSt1_Sfs4_2_Val00.Visible = False
        '
        'PicSt1_Sfs4_4_Val00
        '
        Me.PicSt1_Sfs4_4_Val00.Location = New System.Drawing.Point(837, 62)
        Me.PicSt1_Sfs4_4_Val00.Name = "PicSt1_Sfs4_4_Val00"
        Me.PicSt1_Sfs4_4_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs4_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_4_Val00.TabIndex = 92
        Me.PicSt1_Sfs4_4_Val00.TabStop = False
        Me.PicSt1_Sfs4_4_Val00.Visible = False
        '
        'PicSt1_Sfs4_1_Val01
        '
        Me.PicSt1_Sfs4_1_Val01.Location = New System.Drawing.Point(860, 62)
        Me.PicSt1_Sfs4_1_Val01.Name = "PicSt1_Sfs4_1_Val01"
        Me.PicSt1_Sfs4_1_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs4_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_1_Val01.TabIndex = 93
        Me.PicSt1_Sfs4_1_Val01.TabStop = False
        Me.PicSt1_Sfs4_1_Val01.Visible = False
        '
        'PicSt1_Sfs4_6_Val00
        '
        Me.PicSt1_Sfs4_6_Val00.Location = New System.Drawing.Point(882, 62)
        Me.PicSt1_Sfs4_6_Val00.Name = "PicSt1_Sfs4_6_Val00"
        Me.PicSt1_Sfs4_6_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs4_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_6_Val00.TabIndex = 94
        Me.PicSt1_Sfs4_6_Val00.TabStop = False
        Me.PicSt1_Sfs4_6_Val00.Visible = False
        '
        'PicSt1_Sfs4_1_Val02
        '
        Me.PicSt1_Sfs4_1_Val02.Location = New System.Drawing.Point(905, 62)
        Me.PicSt1_Sfs4_1_Val02.Name = "PicSt1_Sfs4_1_Val02"
        Me.PicSt1_Sfs4_1_Val02.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs4_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_1_Val02.TabIndex = 95
        Me.PicSt1_Sfs4_1_Val02.TabStop = False
        Me.PicSt1_Sfs4_1_Val02.Visible = False
        '
        'PicSt1_Sfs4_0_Val00
        '
        Me.PicSt1_Sfs4_0_Val00.Location = New System.Drawing.Point(928, 62)
        Me.PicSt1_Sfs4_0_Val00.Name = "PicSt1_Sfs4_0_Val00"
        Me.PicSt1_Sfs4_0_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs4_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_0_Val00.TabIndex = 96
        Me.PicSt1_Sfs4_0_Val00.TabStop = False
        Me.PicSt1_Sfs4_0_Val00.Visible = False
        '
        'PicSt1_Sfs4_8_Val00
        '
        Me.PicSt1_Sfs4_8_Val00.Location = New System.Drawing.Point(952, 62)
        Me.PicSt1_Sfs4_8_Val00.Name = "PicSt1_Sfs4_8_Val00"
        Me.PicSt1_Sfs4_8_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs4_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_8_Val00.TabIndex = 97
        Me.PicSt1_Sfs4_8_Val00.TabStop = False
        Me.PicSt1_Sfs4_8_Val00.Visible = False
        '
        'PicSt1_Sfs4_8_Val01
        '
        Me.PicSt1_Sfs4_8_Val01.Location = New System.Drawing.Point(976, 62)
        Me.PicSt1_Sfs4_8_Val01.Name = "PicSt1_Sfs4_8_Val01"
        Me.PicSt1_Sfs4_8_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs4_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_8_Val01.TabIndex = 98
        Me.PicSt1_Sfs4_8_Val01.TabStop = False
        Me.PicSt1_Sfs4_8_Val01.Visible = False
        '
        'PicSt1_Sfs4_6_Val01
        '
        Me.PicSt1_Sfs4_6_Val01.Location = New System.Drawing.Point(998, 62)
        Me.PicSt1_Sfs4_6_Val01.Name = "PicSt1_Sfs4_6_Val01"
        Me.PicSt1_Sfs4_6_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs4_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_6_Val01.TabIndex = 99
        Me.PicSt1_Sfs4_6_Val01.TabStop = False
        Me.PicSt1_Sfs4_6_Val01.Visible = False
        '
        'PicSt1_Sfs4_6_Val02
        '
        Me.PicSt1_Sfs4_6_Val02.Location = New System.Drawing.Point(1020, 62)
        Me.PicSt1_Sfs4_6_Val02.Name = "PicSt1_Sfs4_6_Val02"
        Me.PicSt1_Sfs4_6_Val02.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs4_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs4_6_Val02.TabIndex = 100
        Me.PicSt1_Sfs4_6_Val02.TabStop = False
        Me.PicSt1_Sfs4_6_Val02.Visible = False
        '
        'PicSt1_Sfs5_9
        '
        Me.PicSt1_Sfs5_9.Location = New System.Drawing.Point(1043, 62)
        Me.PicSt1_Sfs5_9.Name = "PicSt1_Sfs5_9"
        Me.PicSt1_Sfs5_9.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs5_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_9.TabIndex = 101
        Me.PicSt1_Sfs5_9.TabStop = False
        Me.PicSt1_Sfs5_9.Visible = False
        '
        'PicSt1_Sfs5_10
        '
        Me.PicSt1_Sfs5_10.Location = New System.Drawing.Point(1065, 62)
        Me.PicSt1_Sfs5_10.Name = "PicSt1_Sfs5_10"
        Me.PicSt1_Sfs5_10.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs5_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_10.TabIndex = 102
        Me.PicSt1_Sfs5_10.TabStop = False
        Me.PicSt1_Sfs5_10.Visible = False
        '
        'PicSt1_Sfs5_11
        '
        Me.PicSt1_Sfs5_11.Location = New System.Drawing.Point(1089, 62)
        Me.PicSt1_Sfs5_11.Name = "PicSt1_Sfs5_11"
        Me.PicSt1_Sfs5_11.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs5_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_11.TabIndex = 103
        Me.PicSt1_Sfs5_11.TabStop = False
        Me.PicSt1_Sfs5_11.Visible = False
        '
        'PicSt1_Sfs5_12
        '
        Me.PicSt1_Sfs5_12.Location = New System.Drawing.Point(1113, 62)
        Me.PicSt1_Sfs5_12.Name = "PicSt1_Sfs5_12"
        Me.PicSt1_Sfs5_12.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs5_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_12.TabIndex = 104
        Me.PicSt1_Sfs5_12.TabStop = False
        Me.PicSt1_Sfs5_12.Visible = False
        '
        'PicSt1_Sfs5_0_Hou00
        '
        Me.PicSt1_Sfs5_0_Hou00.Location = New System.Drawing.Point(1137, 62)
        Me.PicSt1_Sfs5_0_Hou00.Name = "PicSt1_Sfs5_0_Hou00"
        Me.PicSt1_Sfs5_0_Hou00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs5_0_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_0_Hou00.TabIndex = 105
        Me.PicSt1_Sfs5_0_Hou00.TabStop = False
        Me.PicSt1_Sfs5_0_Hou00.Visible = False
        '
        'PicSt1_Sfs5_11_Bkf00
        '
        Me.PicSt1_Sfs5_11_Bkf00.Location = New System.Drawing.Point(1159, 62)
        Me.PicSt1_Sfs5_11_Bkf00.Name = "PicSt1_Sfs5_11_Bkf00"
        Me.PicSt1_Sfs5_11_Bkf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs5_11_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_11_Bkf00.TabIndex = 106
        Me.PicSt1_Sfs5_11_Bkf00.TabStop = False
        Me.PicSt1_Sfs5_11_Bkf00.Visible = False
        '
        'PicSt1_Sfs5_0_Hou00_Val00
        '
        Me.PicSt1_Sfs5_0_Hou00_Val00.Location = New System.Drawing.Point(1181, 62)
        Me.PicSt1_Sfs5_0_Hou00_Val00.Name = "PicSt1_Sfs5_0_Hou00_Val00"
        Me.PicSt1_Sfs5_0_Hou00_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs5_0_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_0_Hou00_Val00.TabIndex = 107
        Me.PicSt1_Sfs5_0_Hou00_Val00.TabStop = False
        Me.PicSt1_Sfs5_0_Hou00_Val00.Visible = False
        '
        'PicSt1_Sfs5_9_Val00
        '
        Me.PicSt1_Sfs5_9_Val00.Location = New System.Drawing.Point(1205, 62)
        Me.PicSt1_Sfs5_9_Val00.Name = "PicSt1_Sfs5_9_Val00"
        Me.PicSt1_Sfs5_9_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs5_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_9_Val00.TabIndex = 108
        Me.PicSt1_Sfs5_9_Val00.TabStop = False
        Me.PicSt1_Sfs5_9_Val00.Visible = False
        '
        'PicSt1_Sfs5_4_Val00
        '
        Me.PicSt1_Sfs5_4_Val00.Location = New System.Drawing.Point(1228, 62)
        Me.PicSt1_Sfs5_4_Val00.Name = "PicSt1_Sfs5_4_Val00"
        Me.PicSt1_Sfs5_4_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs5_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_4_Val00.TabIndex = 109
        Me.PicSt1_Sfs5_4_Val00.TabStop = False
        Me.PicSt1_Sfs5_4_Val00.Visible = False
        '
        'PicSt1_Sfs5_1_Val00
        '
        Me.PicSt1_Sfs5_1_Val00.Location = New System.Drawing.Point(1250, 62)
        Me.PicSt1_Sfs5_1_Val00.Name = "PicSt1_Sfs5_1_Val00"
        Me.PicSt1_Sfs5_1_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs5_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_1_Val00.TabIndex = 110
        Me.PicSt1_Sfs5_1_Val00.TabStop = False
        Me.PicSt1_Sfs5_1_Val00.Visible = False
        '
        'PicSt1_Sfs5_11_Val00
        '
        Me.PicSt1_Sfs5_11_Val00.Location = New System.Drawing.Point(0, 85)
        Me.PicSt1_Sfs5_11_Val00.Name = "PicSt1_Sfs5_11_Val00"
        Me.PicSt1_Sfs5_11_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs5_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_11_Val00.TabIndex = 111
        Me.PicSt1_Sfs5_11_Val00.TabStop = False
        Me.PicSt1_Sfs5_11_Val00.Visible = False
        '
        'PicSt1_Sfs5_8_Val00
        '
        Me.PicSt1_Sfs5_8_Val00.Location = New System.Drawing.Point(23, 85)
        Me.PicSt1_Sfs5_8_Val00.Name = "PicSt1_Sfs5_8_Val00"
        Me.PicSt1_Sfs5_8_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs5_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_8_Val00.TabIndex = 112
        Me.PicSt1_Sfs5_8_Val00.TabStop = False
        Me.PicSt1_Sfs5_8_Val00.Visible = False
        '
        'PicSt1_Sfs5_6_Val00
        '
        Me.PicSt1_Sfs5_6_Val00.Location = New System.Drawing.Point(47, 85)
        Me.PicSt1_Sfs5_6_Val00.Name = "PicSt1_Sfs5_6_Val00"
        Me.PicSt1_Sfs5_6_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs5_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_6_Val00.TabIndex = 113
        Me.PicSt1_Sfs5_6_Val00.TabStop = False
        Me.PicSt1_Sfs5_6_Val00.Visible = False
        '
        'PicSt1_Sfs5_12_Val00
        '
        Me.PicSt1_Sfs5_12_Val00.Location = New System.Drawing.Point(72, 85)
        Me.PicSt1_Sfs5_12_Val00.Name = "PicSt1_Sfs5_12_Val00"
        Me.PicSt1_Sfs5_12_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs5_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs5_12_Val00.TabIndex = 114
        Me.PicSt1_Sfs5_12_Val00.TabStop = False
        Me.PicSt1_Sfs5_12_Val00.Visible = False
        '
        'PicSt1_Sfs6_13
        '
        Me.PicSt1_Sfs6_13.Location = New System.Drawing.Point(95, 85)
        Me.PicSt1_Sfs6_13.Name = "PicSt1_Sfs6_13"
        Me.PicSt1_Sfs6_13.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs6_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_13.TabIndex = 115
        Me.PicSt1_Sfs6_13.TabStop = False
        Me.PicSt1_Sfs6_13.Visible = False
        '
        'PicSt1_Sfs6_14
        '
        Me.PicSt1_Sfs6_14.Location = New System.Drawing.Point(118, 85)
        Me.PicSt1_Sfs6_14.Name = "PicSt1_Sfs6_14"
        Me.PicSt1_Sfs6_14.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs6_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_14.TabIndex = 116
        Me.PicSt1_Sfs6_14.TabStop = False
        Me.PicSt1_Sfs6_14.Visible = False
        '
        'PicSt1_Sfs6_15
        '
        Me.PicSt1_Sfs6_15.Location = New System.Drawing.Point(141, 85)
        Me.PicSt1_Sfs6_15.Name = "PicSt1_Sfs6_15"
        Me.PicSt1_Sfs6_15.Size = New System.Drawing.Size(18, 17)
    End Sub
End Class
