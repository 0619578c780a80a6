Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'PicSt1_Sfs6_15
        '
        Me.PicSt1_Sfs6_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_15.TabIndex = 117
        Me.PicSt1_Sfs6_15.TabStop = False
        Me.PicSt1_Sfs6_15.Visible = False
        '
        'PicSt1_Sfs6_16
        '
        Me.PicSt1_Sfs6_16.Location = New System.Drawing.Point(165, 85)
        Me.PicSt1_Sfs6_16.Name = "PicSt1_Sfs6_16"
        Me.PicSt1_Sfs6_16.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs6_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_16.TabIndex = 118
        Me.PicSt1_Sfs6_16.TabStop = False
        Me.PicSt1_Sfs6_16.Visible = False
        '
        'PicSt1_Sfs6_17
        '
        Me.PicSt1_Sfs6_17.Location = New System.Drawing.Point(189, 85)
        Me.PicSt1_Sfs6_17.Name = "PicSt1_Sfs6_17"
        Me.PicSt1_Sfs6_17.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs6_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_17.TabIndex = 119
        Me.PicSt1_Sfs6_17.TabStop = False
        Me.PicSt1_Sfs6_17.Visible = False
        '
        'PicSt1_Sfs6_18
        '
        Me.PicSt1_Sfs6_18.Location = New System.Drawing.Point(214, 85)
        Me.PicSt1_Sfs6_18.Name = "PicSt1_Sfs6_18"
        Me.PicSt1_Sfs6_18.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs6_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_18.TabIndex = 120
        Me.PicSt1_Sfs6_18.TabStop = False
        Me.PicSt1_Sfs6_18.Visible = False
        '
        'PicSt1_Sfs6_9_Val00
        '
        Me.PicSt1_Sfs6_9_Val00.Location = New System.Drawing.Point(237, 85)
        Me.PicSt1_Sfs6_9_Val00.Name = "PicSt1_Sfs6_9_Val00"
        Me.PicSt1_Sfs6_9_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs6_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_9_Val00.TabIndex = 121
        Me.PicSt1_Sfs6_9_Val00.TabStop = False
        Me.PicSt1_Sfs6_9_Val00.Visible = False
        '
        'PicSt1_Sfs6_1_Val00
        '
        Me.PicSt1_Sfs6_1_Val00.Location = New System.Drawing.Point(261, 85)
        Me.PicSt1_Sfs6_1_Val00.Name = "PicSt1_Sfs6_1_Val00"
        Me.PicSt1_Sfs6_1_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs6_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_1_Val00.TabIndex = 122
        Me.PicSt1_Sfs6_1_Val00.TabStop = False
        Me.PicSt1_Sfs6_1_Val00.Visible = False
        '
        'PicSt1_Sfs6_1_Val01
        '
        Me.PicSt1_Sfs6_1_Val01.Location = New System.Drawing.Point(284, 85)
        Me.PicSt1_Sfs6_1_Val01.Name = "PicSt1_Sfs6_1_Val01"
        Me.PicSt1_Sfs6_1_Val01.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs6_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_1_Val01.TabIndex = 123
        Me.PicSt1_Sfs6_1_Val01.TabStop = False
        Me.PicSt1_Sfs6_1_Val01.Visible = False
        '
        'PicSt1_Sfs6_0_Hou00_Val00
        '
        Me.PicSt1_Sfs6_0_Hou00_Val00.Location = New System.Drawing.Point(307, 85)
        Me.PicSt1_Sfs6_0_Hou00_Val00.Name = "PicSt1_Sfs6_0_Hou00_Val00"
        Me.PicSt1_Sfs6_0_Hou00_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs6_0_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_0_Hou00_Val00.TabIndex = 124
        Me.PicSt1_Sfs6_0_Hou00_Val00.TabStop = False
        Me.PicSt1_Sfs6_0_Hou00_Val00.Visible = False
        '
        'PicSt1_Sfs6_15_Val00
        '
        Me.PicSt1_Sfs6_15_Val00.Location = New System.Drawing.Point(330, 85)
        Me.PicSt1_Sfs6_15_Val00.Name = "PicSt1_Sfs6_15_Val00"
        Me.PicSt1_Sfs6_15_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs6_15_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_15_Val00.TabIndex = 125
        Me.PicSt1_Sfs6_15_Val00.TabStop = False
        Me.PicSt1_Sfs6_15_Val00.Visible = False
        '
        'PicSt1_Sfs6_8_Val00
        '
        Me.PicSt1_Sfs6_8_Val00.Location = New System.Drawing.Point(355, 85)
        Me.PicSt1_Sfs6_8_Val00.Name = "PicSt1_Sfs6_8_Val00"
        Me.PicSt1_Sfs6_8_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs6_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_8_Val00.TabIndex = 126
        Me.PicSt1_Sfs6_8_Val00.TabStop = False
        Me.PicSt1_Sfs6_8_Val00.Visible = False
        '
        'PicSt1_Sfs6_6_Val00
        '
        Me.PicSt1_Sfs6_6_Val00.Location = New System.Drawing.Point(380, 85)
        Me.PicSt1_Sfs6_6_Val00.Name = "PicSt1_Sfs6_6_Val00"
        Me.PicSt1_Sfs6_6_Val00.Size = New System.Drawing.Size(20, 17)
        Me.PicSt1_Sfs6_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_6_Val00.TabIndex = 127
        Me.PicSt1_Sfs6_6_Val00.TabStop = False
        Me.PicSt1_Sfs6_6_Val00.Visible = False
        '
        'PicSt1_Sfs6_12_Val00
        '
        Me.PicSt1_Sfs6_12_Val00.Location = New System.Drawing.Point(406, 85)
        Me.PicSt1_Sfs6_12_Val00.Name = "PicSt1_Sfs6_12_Val00"
        Me.PicSt1_Sfs6_12_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs6_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_12_Val00.TabIndex = 128
        Me.PicSt1_Sfs6_12_Val00.TabStop = False
        Me.PicSt1_Sfs6_12_Val00.Visible = False
        '
        'PicSt1_Sfs6_13_Val00
        '
        Me.PicSt1_Sfs6_13_Val00.Location = New System.Drawing.Point(431, 85)
        Me.PicSt1_Sfs6_13_Val00.Name = "PicSt1_Sfs6_13_Val00"
        Me.PicSt1_Sfs6_13_Val00.Size = New System.Drawing.Size(21, 17)
        Me.PicSt1_Sfs6_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs6_13_Val00.TabIndex = 129
        Me.PicSt1_Sfs6_13_Val00.TabStop = False
        Me.PicSt1_Sfs6_13_Val00.Visible = False
        '
        'PicSt1_Sfs7_19
        '
        Me.PicSt1_Sfs7_19.Location = New System.Drawing.Point(458, 85)
        Me.PicSt1_Sfs7_19.Name = "PicSt1_Sfs7_19"
        Me.PicSt1_Sfs7_19.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Sfs7_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_19.TabIndex = 130
        Me.PicSt1_Sfs7_19.TabStop = False
        Me.PicSt1_Sfs7_19.Visible = False
        '
        'PicSt1_Sfs7_20
        '
        Me.PicSt1_Sfs7_20.Location = New System.Drawing.Point(482, 85)
        Me.PicSt1_Sfs7_20.Name = "PicSt1_Sfs7_20"
        Me.PicSt1_Sfs7_20.Size = New System.Drawing.Size(19, 17)
        Me.PicSt1_Sfs7_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_20.TabIndex = 131
        Me.PicSt1_Sfs7_20.TabStop = False
        Me.PicSt1_Sfs7_20.Visible = False
        '
        'PicSt1_Sfs7_21
        '
        Me.PicSt1_Sfs7_21.Location = New System.Drawing.Point(507, 85)
        Me.PicSt1_Sfs7_21.Name = "PicSt1_Sfs7_21"
        Me.PicSt1_Sfs7_21.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs7_21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_21.TabIndex = 132
        Me.PicSt1_Sfs7_21.TabStop = False
        Me.PicSt1_Sfs7_21.Visible = False
        '
        'PicSt1_Sfs7_22
        '
        Me.PicSt1_Sfs7_22.Location = New System.Drawing.Point(530, 85)
        Me.PicSt1_Sfs7_22.Name = "PicSt1_Sfs7_22"
        Me.PicSt1_Sfs7_22.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_22.TabIndex = 133
        Me.PicSt1_Sfs7_22.TabStop = False
        Me.PicSt1_Sfs7_22.Visible = False
        '
        'PicSt1_Sfs7_23
        '
        Me.PicSt1_Sfs7_23.Location = New System.Drawing.Point(552, 85)
        Me.PicSt1_Sfs7_23.Name = "PicSt1_Sfs7_23"
        Me.PicSt1_Sfs7_23.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs7_23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_23.TabIndex = 134
        Me.PicSt1_Sfs7_23.TabStop = False
        Me.PicSt1_Sfs7_23.Visible = False
        '
        'PicSt1_Sfs7_24
        '
        Me.PicSt1_Sfs7_24.Location = New System.Drawing.Point(575, 85)
        Me.PicSt1_Sfs7_24.Name = "PicSt1_Sfs7_24"
        Me.PicSt1_Sfs7_24.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs7_24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_24.TabIndex = 135
        Me.PicSt1_Sfs7_24.TabStop = False
        Me.PicSt1_Sfs7_24.Visible = False
        '
        'PicSt1_Sfs7_25
        '
        Me.PicSt1_Sfs7_25.Location = New System.Drawing.Point(598, 85)
        Me.PicSt1_Sfs7_25.Name = "PicSt1_Sfs7_25"
        Me.PicSt1_Sfs7_25.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_25.TabIndex = 136
        Me.PicSt1_Sfs7_25.TabStop = False
        Me.PicSt1_Sfs7_25.Visible = False
        '
        'PicSt1_Sfs7_0_Hou00_Val00
        '
        Me.PicSt1_Sfs7_0_Hou00_Val00.Location = New System.Drawing.Point(620, 85)
        Me.PicSt1_Sfs7_0_Hou00_Val00.Name = "PicSt1_Sfs7_0_Hou00_Val00"
        Me.PicSt1_Sfs7_0_Hou00_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_0_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_0_Hou00_Val00.TabIndex = 137
        Me.PicSt1_Sfs7_0_Hou00_Val00.TabStop = False
        Me.PicSt1_Sfs7_0_Hou00_Val00.Visible = False
        '
        'PicSt1_Sfs7_9_Val00
        '
        Me.PicSt1_Sfs7_9_Val00.Location = New System.Drawing.Point(642, 85)
        Me.PicSt1_Sfs7_9_Val00.Name = "PicSt1_Sfs7_9_Val00"
        Me.PicSt1_Sfs7_9_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_9_Val00.TabIndex = 138
        Me.PicSt1_Sfs7_9_Val00.TabStop = False
        Me.PicSt1_Sfs7_9_Val00.Visible = False
        '
        'PicSt1_Sfs7_4_Val00
        '
        Me.PicSt1_Sfs7_4_Val00.Location = New System.Drawing.Point(664, 85)
        Me.PicSt1_Sfs7_4_Val00.Name = "PicSt1_Sfs7_4_Val00"
        Me.PicSt1_Sfs7_4_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_4_Val00.TabIndex = 139
        Me.PicSt1_Sfs7_4_Val00.TabStop = False
        Me.PicSt1_Sfs7_4_Val00.Visible = False
        '
        'PicSt1_Sfs7_19_Val00
        '
        Me.PicSt1_Sfs7_19_Val00.Location = New System.Drawing.Point(686, 85)
        Me.PicSt1_Sfs7_19_Val00.Name = "PicSt1_Sfs7_19_Val00"
        Me.PicSt1_Sfs7_19_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_19_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_19_Val00.TabIndex = 140
        Me.PicSt1_Sfs7_19_Val00.TabStop = False
        Me.PicSt1_Sfs7_19_Val00.Visible = False
        '
        'PicSt1_Sfs7_12_Val00
        '
        Me.PicSt1_Sfs7_12_Val00.Location = New System.Drawing.Point(708, 85)
        Me.PicSt1_Sfs7_12_Val00.Name = "PicSt1_Sfs7_12_Val00"
        Me.PicSt1_Sfs7_12_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_12_Val00.TabIndex = 141
        Me.PicSt1_Sfs7_12_Val00.TabStop = False
        Me.PicSt1_Sfs7_12_Val00.Visible = False
        '
        'PicSt1_Sfs7_21_Val00
        '
        Me.PicSt1_Sfs7_21_Val00.Location = New System.Drawing.Point(730, 85)
        Me.PicSt1_Sfs7_21_Val00.Name = "PicSt1_Sfs7_21_Val00"
        Me.PicSt1_Sfs7_21_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Sfs7_21_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_21_Val00.TabIndex = 142
        Me.PicSt1_Sfs7_21_Val00.TabStop = False
        Me.PicSt1_Sfs7_21_Val00.Visible = False
        '
        'PicSt1_Sfs7_15_Val00
        '
        Me.PicSt1_Sfs7_15_Val00.Location = New System.Drawing.Point(752, 85)
        Me.PicSt1_Sfs7_15_Val00.Name = "PicSt1_Sfs7_15_Val00"
        Me.PicSt1_Sfs7_15_Val00.Size = New System.Drawing.Size(15, 17)
        Me.PicSt1_Sfs7_15_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_15_Val00.TabIndex = 143
        Me.PicSt1_Sfs7_15_Val00.TabStop = False
        Me.PicSt1_Sfs7_15_Val00.Visible = False
        '
        'PicSt1_Sfs7_8_Val00
        '
        Me.PicSt1_Sfs7_8_Val00.Location = New System.Drawing.Point(773, 85)
        Me.PicSt1_Sfs7_8_Val00.Name = "PicSt1_Sfs7_8_Val00"
        Me.PicSt1_Sfs7_8_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Sfs7_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs7_8_Val00.TabIndex = 144
        Me.PicSt1_Sfs7_8_Val00.TabStop = False
        Me.PicSt1_Sfs7_8_Val00.Visible = False
        '
        'PicSt1_Fbs0_1
        '
        Me.PicSt1_Fbs0_1.Location = New System.Drawing.Point(796, 85)
        Me.PicSt1_Fbs0_1.Name = "PicSt1_Fbs0_1"
        Me.PicSt1_Fbs0_1.Size = New System.Drawing.Size(14, 17)
        Me.PicSt1_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1.TabIndex = 145
        Me.PicSt1_Fbs0_1.TabStop = False
        Me.PicSt1_Fbs0_1.Visible = False
        '
        'PicSt1_Fbs0_2
        '
        Me.PicSt1_Fbs0_2.Location = New System.Drawing.Point(816, 85)
        Me.PicSt1_Fbs0_2.Name = "PicSt1_Fbs0_2"
        Me.PicSt1_Fbs0_2.Size = New System.Drawing.Size(15, 17)
        Me.PicSt1_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_2.TabIndex = 146
        Me.PicSt1_Fbs0_2.TabStop = False
        Me.PicSt1_Fbs0_2.Visible = False
        '
        'PicSt1_Fbs0_3
        '
        Me.PicSt1_Fbs0_3.Location = New System.Drawing.Point(837, 85)
        Me.PicSt1_Fbs0_3.Name = "PicSt1_Fbs0_3"
        Me.PicSt1_Fbs0_3.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3.TabIndex = 147
        Me.PicSt1_Fbs0_3.TabStop = False
        Me.PicSt1_Fbs0_3.Visible = False
        '
        'PicSt1_Fbs0_4
        '
        Me.PicSt1_Fbs0_4.Location = New System.Drawing.Point(860, 85)
        Me.PicSt1_Fbs0_4.Name = "PicSt1_Fbs0_4"
        Me.PicSt1_Fbs0_4.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_4.TabIndex = 148
        Me.PicSt1_Fbs0_4.TabStop = False
        Me.PicSt1_Fbs0_4.Visible = False
        '
        'PicSt1_Fbs0_5
        '
        Me.PicSt1_Fbs0_5.Location = New System.Drawing.Point(882, 85)
        Me.PicSt1_Fbs0_5.Name = "PicSt1_Fbs0_5"
        Me.PicSt1_Fbs0_5.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5.TabIndex = 149
        Me.PicSt1_Fbs0_5.TabStop = False
        Me.PicSt1_Fbs0_5.Visible = False
        '
        'PicSt1_Fbs0_6
        '
        Me.PicSt1_Fbs0_6.Location = New System.Drawing.Point(905, 85)
        Me.PicSt1_Fbs0_6.Name = "PicSt1_Fbs0_6"
        Me.PicSt1_Fbs0_6.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_6.TabIndex = 150
        Me.PicSt1_Fbs0_6.TabStop = False
        Me.PicSt1_Fbs0_6.Visible = False
        '
        'PicSt1_Fbs0_7
        '
        Me.PicSt1_Fbs0_7.Location = New System.Drawing.Point(928, 85)
        Me.PicSt1_Fbs0_7.Name = "PicSt1_Fbs0_7"
        Me.PicSt1_Fbs0_7.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_7.TabIndex = 151
        Me.PicSt1_Fbs0_7.TabStop = False
        Me.PicSt1_Fbs0_7.Visible = False
        '
        'PicSt1_Fbs0_8
        '
        Me.PicSt1_Fbs0_8.Location = New System.Drawing.Point(952, 85)
        Me.PicSt1_Fbs0_8.Name = "PicSt1_Fbs0_8"
        Me.PicSt1_Fbs0_8.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_8.TabIndex = 152
        Me.PicSt1_Fbs0_8.TabStop = False
        Me.PicSt1_Fbs0_8.Visible = False
        '
        'PicSt1_Fbs0_9
        '
        Me.PicSt1_Fbs0_9.Location = New System.Drawing.Point(976, 85)
        Me.PicSt1_Fbs0_9.Name = "PicSt1_Fbs0_9"
        Me.PicSt1_Fbs0_9.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9.TabIndex = 153
        Me.PicSt1_Fbs0_9.TabStop = False
        Me.PicSt1_Fbs0_9.Visible = False
        '
        'PicSt1_Fbs0_10
        '
        Me.PicSt1_Fbs0_10.Location = New System.Drawing.Point(998, 85)
        Me.PicSt1_Fbs0_10.Name = "PicSt1_Fbs0_10"
        Me.PicSt1_Fbs0_10.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_10.TabIndex = 154
        Me.PicSt1_Fbs0_10.TabStop = False
        Me.PicSt1_Fbs0_10.Visible = False
        '
        'PicSt1_Fbs0_11
        '
        Me.PicSt1_Fbs0_11.Location = New System.Drawing.Point(1020, 85)
        Me.PicSt1_Fbs0_11.Name = "PicSt1_Fbs0_11"
        Me.PicSt1_Fbs0_11.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Fbs0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_11.TabIndex = 155
        Me.PicSt1_Fbs0_11.TabStop = False
        Me.PicSt1_Fbs0_11.Visible = False
        '
        'PicSt1_Fbs0_12
        '
        Me.PicSt1_Fbs0_12.Location = New System.Drawing.Point(1043, 85)
        Me.PicSt1_Fbs0_12.Name = "PicSt1_Fbs0_12"
        Me.PicSt1_Fbs0_12.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_12.TabIndex = 156
        Me.PicSt1_Fbs0_12.TabStop = False
        Me.PicSt1_Fbs0_12.Visible = False
        '
        'PicSt1_Fbs0_13
        '
        Me.PicSt1_Fbs0_13.Location = New System.Drawing.Point(1065, 85)
        Me.PicSt1_Fbs0_13.Name = "PicSt1_Fbs0_13"
        Me.PicSt1_Fbs0_13.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Fbs0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_13.TabIndex = 157
        Me.PicSt1_Fbs0_13.TabStop = False
        Me.PicSt1_Fbs0_13.Visible = False
        '
        'PicSt1_Fbs0_1_Bkf00
        '
        Me.PicSt1_Fbs0_1_Bkf00.Location = New System.Drawing.Point(1089, 85)
        Me.PicSt1_Fbs0_1_Bkf00.Name = "PicSt1_Fbs0_1_Bkf00"
        Me.PicSt1_Fbs0_1_Bkf00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Fbs0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Bkf00.TabIndex = 158
        Me.PicSt1_Fbs0_1_Bkf00.TabStop = False
        Me.PicSt1_Fbs0_1_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_1_Bkf01
        '
        Me.PicSt1_Fbs0_1_Bkf01.Location = New System.Drawing.Point(1113, 85)
        Me.PicSt1_Fbs0_1_Bkf01.Name = "PicSt1_Fbs0_1_Bkf01"
        Me.PicSt1_Fbs0_1_Bkf01.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Fbs0_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Bkf01.TabIndex = 159
        Me.PicSt1_Fbs0_1_Bkf01.TabStop = False
        Me.PicSt1_Fbs0_1_Bkf01.Visible = False
        '
        'PicSt1_Fbs0_6_Bkf00
        '
        Me.PicSt1_Fbs0_6_Bkf00.Location = New System.Drawing.Point(1137, 85)
        Me.PicSt1_Fbs0_6_Bkf00.Name = "PicSt1_Fbs0_6_Bkf00"
        Me.PicSt1_Fbs0_6_Bkf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_6_Bkf00.TabIndex = 160
        Me.PicSt1_Fbs0_6_Bkf00.TabStop = False
        Me.PicSt1_Fbs0_6_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_10_Bkf00
        '
        Me.PicSt1_Fbs0_10_Bkf00.Location = New System.Drawing.Point(1159, 85)
        Me.PicSt1_Fbs0_10_Bkf00.Name = "PicSt1_Fbs0_10_Bkf00"
        Me.PicSt1_Fbs0_10_Bkf00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_10_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_10_Bkf00.TabIndex = 161
        Me.PicSt1_Fbs0_10_Bkf00.TabStop = False
        Me.PicSt1_Fbs0_10_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_1_Val00
        '
        Me.PicSt1_Fbs0_1_Val00.Location = New System.Drawing.Point(1181, 85)
        Me.PicSt1_Fbs0_1_Val00.Name = "PicSt1_Fbs0_1_Val00"
        Me.PicSt1_Fbs0_1_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt1_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val00.TabIndex = 162
        Me.PicSt1_Fbs0_1_Val00.TabStop = False
        Me.PicSt1_Fbs0_1_Val00.Visible = False
        '
        'PicSt1_Fbs0_2_Val00
        '
        Me.PicSt1_Fbs0_2_Val00.Location = New System.Drawing.Point(1205, 85)
        Me.PicSt1_Fbs0_2_Val00.Name = "PicSt1_Fbs0_2_Val00"
        Me.PicSt1_Fbs0_2_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt1_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_2_Val00.TabIndex = 163
        Me.PicSt1_Fbs0_2_Val00.TabStop = False
        Me.PicSt1_Fbs0_2_Val00.Visible = False
        '
        'PicSt1_Fbs0_3_Val00
        '
        Me.PicSt1_Fbs0_3_Val00.Location = New System.Drawing.Point(1228, 85)
        Me.PicSt1_Fbs0_3_Val00.Name = "PicSt1_Fbs0_3_Val00"
        Me.PicSt1_Fbs0_3_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3_Val00.TabIndex = 164
        Me.PicSt1_Fbs0_3_Val00.TabStop = False
        Me.PicSt1_Fbs0_3_Val00.Visible = False
        '
        'PicSt1_Fbs0_9_Val00
        '
        Me.PicSt1_Fbs0_9_Val00.Location = New System.Drawing.Point(1250, 85)
        Me.PicSt1_Fbs0_9_Val00.Name = "PicSt1_Fbs0_9_Val00"
        Me.PicSt1_Fbs0_9_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt1_Fbs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Val00.TabIndex = 165
        Me.PicSt1_Fbs0_9_Val00.TabStop = False
        Me.PicSt1_Fbs0_9_Val00.Visible = False
        '
        'PicSt1_Fbs0_10_Val00
        '
        Me.PicSt1_Fbs0_10_Val00.Location = New System.Drawing.Point(0, 108)
        Me.PicSt1_Fbs0_10_Val00.Name = "PicSt1_Fbs0_10_Val00"
        Me.PicSt1_Fbs0_10_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_10_Val00.TabIndex = 166
        Me.PicSt1_Fbs0_10_Val00.TabStop = False
        Me.PicSt1_Fbs0_10_Val00.Visible = False
        '
        'PicSt1_Fbs0_1_Val01
        '
        Me.PicSt1_Fbs0_1_Val01.Location = New System.Drawing.Point(23, 108)
        Me.PicSt1_Fbs0_1_Val01.Name = "PicSt1_Fbs0_1_Val01"
        Me.PicSt1_Fbs0_1_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val01.TabIndex = 167
        Me.PicSt1_Fbs0_1_Val01.TabStop = False
        Me.PicSt1_Fbs0_1_Val01.Visible = False
        '
        'PicSt1_Fbs0_1_Val02
        '
        Me.PicSt1_Fbs0_1_Val02.Location = New System.Drawing.Point(47, 108)
        Me.PicSt1_Fbs0_1_Val02.Name = "PicSt1_Fbs0_1_Val02"
        Me.PicSt1_Fbs0_1_Val02.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Fbs0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val02.TabIndex = 168
        Me.PicSt1_Fbs0_1_Val02.TabStop = False
        Me.PicSt1_Fbs0_1_Val02.Visible = False
        '
        'PicSt1_Fbs0_6_Val00
        '
        Me.PicSt1_Fbs0_6_Val00.Location = New System.Drawing.Point(72, 108)
        Me.PicSt1_Fbs0_6_Val00.Name = "PicSt1_Fbs0_6_Val00"
        Me.PicSt1_Fbs0_6_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_6_Val00.TabIndex = 169
        Me.PicSt1_Fbs0_6_Val00.TabStop = False
        Me.PicSt1_Fbs0_6_Val00.Visible = False
        '
        'PicSt1_Fbs0_12_Val00
        '
        Me.PicSt1_Fbs0_12_Val00.Location = New System.Drawing.Point(95, 108)
        Me.PicSt1_Fbs0_12_Val00.Name = "PicSt1_Fbs0_12_Val00"
        Me.PicSt1_Fbs0_12_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_12_Val00.TabIndex = 170
        Me.PicSt1_Fbs0_12_Val00.TabStop = False
        Me.PicSt1_Fbs0_12_Val00.Visible = False
        '
        'PicBo1_0
        '
        Me.PicBo1_0.Location = New System.Drawing.Point(118, 108)
        Me.PicBo1_0.Name = "PicBo1_0"
        Me.PicBo1_0.Size = New System.Drawing.Size(17, 15)
        Me.PicBo1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo1_0.TabIndex = 171
        Me.PicBo1_0.TabStop = False
        Me.PicBo1_0.Visible = False
        '
        'PicBo1_1
        '
        Me.PicBo1_1.Location = New System.Drawing.Point(141, 108)
        Me.PicBo1_1.Name = "PicBo1_1"
        Me.PicBo1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicBo1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo1_1.TabIndex = 172
        Me.PicBo1_1.TabStop = False
        Me.PicBo1_1.Visible = False
        '
        'PicBo1_1_Val00
        '
        Me.PicBo1_1_Val00.Location = New System.Drawing.Point(165, 108)
        Me.PicBo1_1_Val00.Name = "PicBo1_1_Val00"
        Me.PicBo1_1_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicBo1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo1_1_Val00.TabIndex = 173
        Me.PicBo1_1_Val00.TabStop = False
        Me.PicBo1_1_Val00.Visible = False
        '
        'PicBo1_0_Val00
        '
        Me.PicBo1_0_Val00.Location = New System.Drawing.Point(189, 108)
        Me.PicBo1_0_Val00.Name = "PicBo1_0_Val00"
        Me.PicBo1_0_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicBo1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBo1_0_Val00.TabIndex = 174
        Me.PicBo1_0_Val00.TabStop = False
        Me.PicBo1_0_Val00.Visible = False
        '
        'PicText_GameStart_1_1
        '
        Me.PicText_GameStart_1_1.Location = New System.Drawing.Point(214, 108)
        Me.PicText_GameStart_1_1.Name = "PicText_GameStart_1_1"
        Me.PicText_GameStart_1_1.Size = New System.Drawing.Size(17, 15)
        Me.PicText_GameStart_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GameStart_1_1.TabIndex = 175
        Me.PicText_GameStart_1_1.TabStop = False
        Me.PicText_GameStart_1_1.Visible = False
        '
        'PicText_Warning_1_1
        '
        Me.PicText_Warning_1_1.Location = New System.Drawing.Point(237, 108)
        Me.PicText_Warning_1_1.Name = "PicText_Warning_1_1"
        Me.PicText_Warning_1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicText_Warning_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_Warning_1_1.TabIndex = 176
        Me.PicText_Warning_1_1.TabStop = False
        Me.PicText_Warning_1_1.Visible = False
        '
        'PicText_GameClear_1_1
        '
        Me.PicText_GameClear_1_1.Location = New System.Drawing.Point(261, 108)
        Me.PicText_GameClear_1_1.Name = "PicText_GameClear_1_1"
        Me.PicText_GameClear_1_1.Size = New System.Drawing.Size(17, 15)
        Me.PicText_GameClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GameClear_1_1.TabIndex = 177
        Me.PicText_GameClear_1_1.TabStop = False
        Me.PicText_GameClear_1_1.Visible = False
        '
        'PicText_NextStage_1_1
        '
        Me.PicText_NextStage_1_1.Location = New System.Drawing.Point(284, 108)
        Me.PicText_NextStage_1_1.Name = "PicText_NextStage_1_1"
        Me.PicText_NextStage_1_1.Size = New System.Drawing.Size(17, 15)
        Me.PicText_NextStage_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_NextStage_1_1.TabIndex = 178
        Me.PicText_NextStage_1_1.TabStop = False
        Me.PicText_NextStage_1_1.Visible = False
        '
        'PicText_StageNo_1_1
        '
        Me.PicText_StageNo_1_1.Location = New System.Drawing.Point(307, 108)
        Me.PicText_StageNo_1_1.Name = "PicText_StageNo_1_1"
        Me.PicText_StageNo_1_1.Size = New System.Drawing.Size(17, 15)
        Me.PicText_StageNo_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_StageNo_1_1.TabIndex = 179
        Me.PicText_StageNo_1_1.TabStop = False
        Me.PicText_StageNo_1_1.Visible = False
        '
        'PicText_GoodLuck_1_1
        '
        Me.PicText_GoodLuck_1_1.Location = New System.Drawing.Point(330, 108)
        Me.PicText_GoodLuck_1_1.Name = "PicText_GoodLuck_1_1"
        Me.PicText_GoodLuck_1_1.Size = New System.Drawing.Size(19, 15)
        Me.PicText_GoodLuck_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodLuck_1_1.TabIndex = 180
        Me.PicText_GoodLuck_1_1.TabStop = False
        Me.PicText_GoodLuck_1_1.Visible = False
        '
        'PicBack1_0_0
        '
        Me.PicBack1_0_0.Location = New System.Drawing.Point(355, 108)
        Me.PicBack1_0_0.Name = "PicBack1_0_0"
        Me.PicBack1_0_0.Size = New System.Drawing.Size(19, 15)
        Me.PicBack1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0.TabIndex = 181
        Me.PicBack1_0_0.TabStop = False
        Me.PicBack1_0_0.Visible = False
        '
        'PicBack1_0_0_Bou00
        '
        Me.PicBack1_0_0_Bou00.Location = New System.Drawing.Point(380, 108)
        Me.PicBack1_0_0_Bou00.Name = "PicBack1_0_0_Bou00"
        Me.PicBack1_0_0_Bou00.Size = New System.Drawing.Size(20, 15)
        Me.PicBack1_0_0_Bou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0_Bou00.TabIndex = 182
        Me.PicBack1_0_0_Bou00.TabStop = False
        Me.PicBack1_0_0_Bou00.Visible = False
        '
        'PicBack1_0_0_Bou01
        '
        Me.PicBack1_0_0_Bou01.Location = New System.Drawing.Point(406, 108)
        Me.PicBack1_0_0_Bou01.Name = "PicBack1_0_0_Bou01"
        Me.PicBack1_0_0_Bou01.Size = New System.Drawing.Size(19, 15)
        Me.PicBack1_0_0_Bou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0_Bou01.TabIndex = 183
        Me.PicBack1_0_0_Bou01.TabStop = False
        Me.PicBack1_0_0_Bou01.Visible = False
        '
        'PicBack1_0_0_Bou02
        '
        Me.PicBack1_0_0_Bou02.Location = New System.Drawing.Point(431, 108)
        Me.PicBack1_0_0_Bou02.Name = "PicBack1_0_0_Bou02"
        Me.PicBack1_0_0_Bou02.Size = New System.Drawing.Size(21, 15)
        Me.PicBack1_0_0_Bou02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0_Bou02.TabIndex = 184
        Me.PicBack1_0_0_Bou02.TabStop = False
        Me.PicBack1_0_0_Bou02.Visible = False
        '
        'PicSzak3_0
        '
        Me.PicSzak3_0.Location = New System.Drawing.Point(458, 108)
        Me.PicSzak3_0.Name = "PicSzak3_0"
        Me.PicSzak3_0.Size = New System.Drawing.Size(18, 15)
        Me.PicSzak3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0.TabIndex = 185
        Me.PicSzak3_0.TabStop = False
        Me.PicSzak3_0.Visible = False
        '
        'PicSzak3_0_Bkf00
        '
        Me.PicSzak3_0_Bkf00.Location = New System.Drawing.Point(482, 108)
        Me.PicSzak3_0_Bkf00.Name = "PicSzak3_0_Bkf00"
        Me.PicSzak3_0_Bkf00.Size = New System.Drawing.Size(19, 15)
        Me.PicSzak3_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Bkf00.TabIndex = 186
        Me.PicSzak3_0_Bkf00.TabStop = False
        Me.PicSzak3_0_Bkf00.Visible = False
        '
        'PicSzak3_0_Bkf01
        '
        Me.PicSzak3_0_Bkf01.Location = New System.Drawing.Point(507, 108)
        Me.PicSzak3_0_Bkf01.Name = "PicSzak3_0_Bkf01"
        Me.PicSzak3_0_Bkf01.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak3_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Bkf01.TabIndex = 187
        Me.PicSzak3_0_Bkf01.TabStop = False
        Me.PicSzak3_0_Bkf01.Visible = False
        '
        'PicSzak3_0_Val00
        '
        Me.PicSzak3_0_Val00.Location = New System.Drawing.Point(530, 108)
        Me.PicSzak3_0_Val00.Name = "PicSzak3_0_Val00"
        Me.PicSzak3_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSzak3_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val00.TabIndex = 188
        Me.PicSzak3_0_Val00.TabStop = False
        Me.PicSzak3_0_Val00.Visible = False
        '
        'PicSzak3_0_Val01
        '
        Me.PicSzak3_0_Val01.Location = New System.Drawing.Point(552, 108)
        Me.PicSzak3_0_Val01.Name = "PicSzak3_0_Val01"
        Me.PicSzak3_0_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak3_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val01.TabIndex = 189
        Me.PicSzak3_0_Val01.TabStop = False
        Me.PicSzak3_0_Val01.Visible = False
        '
        'PicSzak3_0_Val02
        '
        Me.PicSzak3_0_Val02.Location = New System.Drawing.Point(575, 108)
        Me.PicSzak3_0_Val02.Name = "PicSzak3_0_Val02"
        Me.PicSzak3_0_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak3_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val02.TabIndex = 190
        Me.PicSzak3_0_Val02.TabStop = False
        Me.PicSzak3_0_Val02.Visible = False
        '
        'PicSzak3_0_Val03
        '
        Me.PicSzak3_0_Val03.Location = New System.Drawing.Point(598, 108)
        Me.PicSzak3_0_Val03.Name = "PicSzak3_0_Val03"
        Me.PicSzak3_0_Val03.Size = New System.Drawing.Size(16, 15)
        Me.PicSzak3_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val03.TabIndex = 191
        Me.PicSzak3_0_Val03.TabStop = False
        Me.PicSzak3_0_Val03.Visible = False
        '
        'PicSzak3_0_Val04
        '
        Me.PicSzak3_0_Val04.Location = New System.Drawing.Point(620, 108)
        Me.PicSzak3_0_Val04.Name = "PicSzak3_0_Val04"
        Me.PicSzak3_0_Val04.Size = New System.Drawing.Size(16, 15)
        Me.PicSzak3_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val04.TabIndex = 192
        Me.PicSzak3_0_Val04.TabStop = False
        Me.PicSzak3_0_Val04.Visible = False
        '
        'PicSt2_Sfs0_0
        '
        Me.PicSt2_Sfs0_0.Location = New System.Drawing.Point(642, 108)
        Me.PicSt2_Sfs0_0.Name = "PicSt2_Sfs0_0"
        Me.PicSt2_Sfs0_0.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0.TabIndex = 193
        Me.PicSt2_Sfs0_0.TabStop = False
        Me.PicSt2_Sfs0_0.Visible = False
        '
        'PicSt2_Sfs0_1
        '
        Me.PicSt2_Sfs0_1.Location = New System.Drawing.Point(664, 108)
        Me.PicSt2_Sfs0_1.Name = "PicSt2_Sfs0_1"
        Me.PicSt2_Sfs0_1.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1.TabIndex = 194
        Me.PicSt2_Sfs0_1.TabStop = False
        Me.PicSt2_Sfs0_1.Visible = False
        '
        'PicSt2_Sfs0_2
        '
        Me.PicSt2_Sfs0_2.Location = New System.Drawing.Point(686, 108)
        Me.PicSt2_Sfs0_2.Name = "PicSt2_Sfs0_2"
        Me.PicSt2_Sfs0_2.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2.TabIndex = 195
        Me.PicSt2_Sfs0_2.TabStop = False
        Me.PicSt2_Sfs0_2.Visible = False
        '
        'PicSt2_Sfs0_3
        '
        Me.PicSt2_Sfs0_3.Location = New System.Drawing.Point(708, 108)
        Me.PicSt2_Sfs0_3.Name = "PicSt2_Sfs0_3"
        Me.PicSt2_Sfs0_3.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3.TabIndex = 196
        Me.PicSt2_Sfs0_3.TabStop = False
        Me.PicSt2_Sfs0_3.Visible = False
        '
        'PicSt2_Sfs0_4
        '
        Me.PicSt2_Sfs0_4.Location = New System.Drawing.Point(730, 108)
        Me.PicSt2_Sfs0_4.Name = "PicSt2_Sfs0_4"
        Me.PicSt2_Sfs0_4.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4.TabIndex = 197
        Me.PicSt2_Sfs0_4.TabStop = False
        Me.PicSt2_Sfs0_4.Visible = False
        '
        'PicSt2_Sfs0_0_Op0_0
        '
        Me.PicSt2_Sfs0_0_Op0_0.Location = New System.Drawing.Point(752, 108)
        Me.PicSt2_Sfs0_0_Op0_0.Name = "PicSt2_Sfs0_0_Op0_0"
        Me.PicSt2_Sfs0_0_Op0_0.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs0_0_Op0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Op0_0.TabIndex = 198
        Me.PicSt2_Sfs0_0_Op0_0.TabStop = False
        Me.PicSt2_Sfs0_0_Op0_0.Visible = False
        '
        'PicSt2_Sfs0_5_Bkf00
        '
        Me.PicSt2_Sfs0_5_Bkf00.Location = New System.Drawing.Point(773, 108)
        Me.PicSt2_Sfs0_5_Bkf00.Name = "PicSt2_Sfs0_5_Bkf00"
        Me.PicSt2_Sfs0_5_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_5_Bkf00.TabIndex = 199
        Me.PicSt2_Sfs0_5_Bkf00.TabStop = False
        Me.PicSt2_Sfs0_5_Bkf00.Visible = False
        '
        'PicSt2_Sfs0_6_Bkf00
        '
        Me.PicSt2_Sfs0_6_Bkf00.Location = New System.Drawing.Point(796, 108)
        Me.PicSt2_Sfs0_6_Bkf00.Name = "PicSt2_Sfs0_6_Bkf00"
        Me.PicSt2_Sfs0_6_Bkf00.Size = New System.Drawing.Size(14, 15)
        Me.PicSt2_Sfs0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_6_Bkf00.TabIndex = 200
        Me.PicSt2_Sfs0_6_Bkf00.TabStop = False
        Me.PicSt2_Sfs0_6_Bkf00.Visible = False
        '
        'PicSt2_Sfs0_1_Val00
        '
        Me.PicSt2_Sfs0_1_Val00.Location = New System.Drawing.Point(816, 108)
        Me.PicSt2_Sfs0_1_Val00.Name = "PicSt2_Sfs0_1_Val00"
        Me.PicSt2_Sfs0_1_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Val00.TabIndex = 201
        Me.PicSt2_Sfs0_1_Val00.TabStop = False
        Me.PicSt2_Sfs0_1_Val00.Visible = False
        '
        'PicSt2_Sfs0_0_Op0_0_Val00
        '
        Me.PicSt2_Sfs0_0_Op0_0_Val00.Location = New System.Drawing.Point(837, 108)
        Me.PicSt2_Sfs0_0_Op0_0_Val00.Name = "PicSt2_Sfs0_0_Op0_0_Val00"
        Me.PicSt2_Sfs0_0_Op0_0_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_0_Op0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Op0_0_Val00.TabIndex = 202
        Me.PicSt2_Sfs0_0_Op0_0_Val00.TabStop = False
        Me.PicSt2_Sfs0_0_Op0_0_Val00.Visible = False
        '
        'PicSt2_Sfs0_1_Val01
        '
        Me.PicSt2_Sfs0_1_Val01.Location = New System.Drawing.Point(860, 108)
        Me.PicSt2_Sfs0_1_Val01.Name = "PicSt2_Sfs0_1_Val01"
        Me.PicSt2_Sfs0_1_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Val01.TabIndex = 203
        Me.PicSt2_Sfs0_1_Val01.TabStop = False
        Me.PicSt2_Sfs0_1_Val01.Visible = False
        '
        'PicSt2_Sfs0_2_Val00
        '
        Me.PicSt2_Sfs0_2_Val00.Location = New System.Drawing.Point(882, 108)
        Me.PicSt2_Sfs0_2_Val00.Name = "PicSt2_Sfs0_2_Val00"
        Me.PicSt2_Sfs0_2_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2_Val00.TabIndex = 204
        Me.PicSt2_Sfs0_2_Val00.TabStop = False
        Me.PicSt2_Sfs0_2_Val00.Visible = False
        '
        'PicSt2_Sfs0_0_Op0_0_Val01
        '
        Me.PicSt2_Sfs0_0_Op0_0_Val01.Location = New System.Drawing.Point(905, 108)
        Me.PicSt2_Sfs0_0_Op0_0_Val01.Name = "PicSt2_Sfs0_0_Op0_0_Val01"
        Me.PicSt2_Sfs0_0_Op0_0_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_0_Op0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Op0_0_Val01.TabIndex = 205
        Me.PicSt2_Sfs0_0_Op0_0_Val01.TabStop = False
        Me.PicSt2_Sfs0_0_Op0_0_Val01.Visible = False
        '
        'PicSt2_Sfs0_6_Val00
        '
        Me.PicSt2_Sfs0_6_Val00.Location = New System.Drawing.Point(928, 108)
        Me.PicSt2_Sfs0_6_Val00.Name = "PicSt2_Sfs0_6_Val00"
        Me.PicSt2_Sfs0_6_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_6_Val00.TabIndex = 206
        Me.PicSt2_Sfs0_6_Val00.TabStop = False
        Me.PicSt2_Sfs0_6_Val00.Visible = False
        '
        'PicSt2_Sfs0_2_Val01
        '
        Me.PicSt2_Sfs0_2_Val01.Location = New System.Drawing.Point(952, 108)
        Me.PicSt2_Sfs0_2_Val01.Name = "PicSt2_Sfs0_2_Val01"
        Me.PicSt2_Sfs0_2_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2_Val01.TabIndex = 207
        Me.PicSt2_Sfs0_2_Val01.TabStop = False
        Me.PicSt2_Sfs0_2_Val01.Visible = False
        '
        'PicSt2_Sfs0_0_Op0_0_Val02
        '
        Me.PicSt2_Sfs0_0_Op0_0_Val02.Location = New System.Drawing.Point(976, 108)
        Me.PicSt2_Sfs0_0_Op0_0_Val02.Name = "PicSt2_Sfs0_0_Op0_0_Val02"
        Me.PicSt2_Sfs0_0_Op0_0_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_0_Op0_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Op0_0_Val02.TabIndex = 208
        Me.PicSt2_Sfs0_0_Op0_0_Val02.TabStop = False
        Me.PicSt2_Sfs0_0_Op0_0_Val02.Visible = False
        '
        'PicSt2_Sfs0_0_Op0_0_Val03
        '
        Me.PicSt2_Sfs0_0_Op0_0_Val03.Location = New System.Drawing.Point(998, 108)
        Me.PicSt2_Sfs0_0_Op0_0_Val03.Name = "PicSt2_Sfs0_0_Op0_0_Val03"
        Me.PicSt2_Sfs0_0_Op0_0_Val03.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_0_Op0_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Op0_0_Val03.TabIndex = 209
        Me.PicSt2_Sfs0_0_Op0_0_Val03.TabStop = False
        Me.PicSt2_Sfs0_0_Op0_0_Val03.Visible = False
        '
        'PicSt2_Sfs0_3_Val00
        '
        Me.PicSt2_Sfs0_3_Val00.Location = New System.Drawing.Point(1020, 108)
        Me.PicSt2_Sfs0_3_Val00.Name = "PicSt2_Sfs0_3_Val00"
        Me.PicSt2_Sfs0_3_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3_Val00.TabIndex = 210
        Me.PicSt2_Sfs0_3_Val00.TabStop = False
        Me.PicSt2_Sfs0_3_Val00.Visible = False
        '
        'PicSt2_Sfs0_3_Val01
        '
        Me.PicSt2_Sfs0_3_Val01.Location = New System.Drawing.Point(1043, 108)
        Me.PicSt2_Sfs0_3_Val01.Name = "PicSt2_Sfs0_3_Val01"
        Me.PicSt2_Sfs0_3_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3_Val01.TabIndex = 211
        Me.PicSt2_Sfs0_3_Val01.TabStop = False
        Me.PicSt2_Sfs0_3_Val01.Visible = False
        '
        'PicSt2_Sfs0_0_Op0_0_Val04
        '
        Me.PicSt2_Sfs0_0_Op0_0_Val04.Location = New System.Drawing.Point(1065, 108)
        Me.PicSt2_Sfs0_0_Op0_0_Val04.Name = "PicSt2_Sfs0_0_Op0_0_Val04"
        Me.PicSt2_Sfs0_0_Op0_0_Val04.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs0_0_Op0_0_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Op0_0_Val04.TabIndex = 212
        Me.PicSt2_Sfs0_0_Op0_0_Val04.TabStop = False
        Me.PicSt2_Sfs0_0_Op0_0_Val04.Visible = False
        '
        'PicSt2_Sfs0_2_Val02
        '
        Me.PicSt2_Sfs0_2_Val02.Location = New System.Drawing.Point(1089, 108)
        Me.PicSt2_Sfs0_2_Val02.Name = "PicSt2_Sfs0_2_Val02"
        Me.PicSt2_Sfs0_2_Val02.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2_Val02.TabIndex = 213
        Me.PicSt2_Sfs0_2_Val02.TabStop = False
        Me.PicSt2_Sfs0_2_Val02.Visible = False
        '
        'PicSt2_Sfs1_0
        '
        Me.PicSt2_Sfs1_0.Location = New System.Drawing.Point(1113, 108)
        Me.PicSt2_Sfs1_0.Name = "PicSt2_Sfs1_0"
        Me.PicSt2_Sfs1_0.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_0.TabIndex = 214
        Me.PicSt2_Sfs1_0.TabStop = False
        Me.PicSt2_Sfs1_0.Visible = False
        '
        'PicSt2_Sfs1_1
        '
        Me.PicSt2_Sfs1_1.Location = New System.Drawing.Point(1137, 108)
        Me.PicSt2_Sfs1_1.Name = "PicSt2_Sfs1_1"
        Me.PicSt2_Sfs1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1.TabIndex = 215
        Me.PicSt2_Sfs1_1.TabStop = False
        Me.PicSt2_Sfs1_1.Visible = False
        '
        'PicSt2_Sfs1_2
        '
        Me.PicSt2_Sfs1_2.Location = New System.Drawing.Point(1159, 108)
        Me.PicSt2_Sfs1_2.Name = "PicSt2_Sfs1_2"
        Me.PicSt2_Sfs1_2.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_2.TabIndex = 216
        Me.PicSt2_Sfs1_2.TabStop = False
        Me.PicSt2_Sfs1_2.Visible = False
        '
        'PicSt2_Sfs1_3
        '
        Me.PicSt2_Sfs1_3.Location = New System.Drawing.Point(1181, 108)
        Me.PicSt2_Sfs1_3.Name = "PicSt2_Sfs1_3"
        Me.PicSt2_Sfs1_3.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_3.TabIndex = 217
        Me.PicSt2_Sfs1_3.TabStop = False
        Me.PicSt2_Sfs1_3.Visible = False
        '
        'PicSt2_Sfs1_4
        '
        Me.PicSt2_Sfs1_4.Location = New System.Drawing.Point(1205, 108)
        Me.PicSt2_Sfs1_4.Name = "PicSt2_Sfs1_4"
        Me.PicSt2_Sfs1_4.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_4.TabIndex = 218
        Me.PicSt2_Sfs1_4.TabStop = False
        Me.PicSt2_Sfs1_4.Visible = False
        '
        'PicSt2_Sfs1_5
        '
        Me.PicSt2_Sfs1_5.Location = New System.Drawing.Point(1228, 108)
        Me.PicSt2_Sfs1_5.Name = "PicSt2_Sfs1_5"
        Me.PicSt2_Sfs1_5.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5.TabIndex = 219
        Me.PicSt2_Sfs1_5.TabStop = False
        Me.PicSt2_Sfs1_5.Visible = False
        '
        'PicSt2_Sfs1_6
        '
        Me.PicSt2_Sfs1_6.Location = New System.Drawing.Point(1250, 108)
        Me.PicSt2_Sfs1_6.Name = "PicSt2_Sfs1_6"
        Me.PicSt2_Sfs1_6.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_6.TabIndex = 220
        Me.PicSt2_Sfs1_6.TabStop = False
        Me.PicSt2_Sfs1_6.Visible = False
        '
        'PicSt2_Sfs1_7_Bkf00
        '
        Me.PicSt2_Sfs1_7_Bkf00.Location = New System.Drawing.Point(0, 129)
        Me.PicSt2_Sfs1_7_Bkf00.Name = "PicSt2_Sfs1_7_Bkf00"
        Me.PicSt2_Sfs1_7_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_7_Bkf00.TabIndex = 221
        Me.PicSt2_Sfs1_7_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_7_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_8_Bkf00
        '
        Me.PicSt2_Sfs1_8_Bkf00.Location = New System.Drawing.Point(23, 129)
        Me.PicSt2_Sfs1_8_Bkf00.Name = "PicSt2_Sfs1_8_Bkf00"
        Me.PicSt2_Sfs1_8_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_8_Bkf00.TabIndex = 222
        Me.PicSt2_Sfs1_8_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_8_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_9_Bkf00
        '
        Me.PicSt2_Sfs1_9_Bkf00.Location = New System.Drawing.Point(47, 129)
        Me.PicSt2_Sfs1_9_Bkf00.Name = "PicSt2_Sfs1_9_Bkf00"
        Me.PicSt2_Sfs1_9_Bkf00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt2_Sfs1_9_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_9_Bkf00.TabIndex = 223
        Me.PicSt2_Sfs1_9_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_9_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_7_Val00
        '
        Me.PicSt2_Sfs1_7_Val00.Location = New System.Drawing.Point(72, 129)
        Me.PicSt2_Sfs1_7_Val00.Name = "PicSt2_Sfs1_7_Val00"
        Me.PicSt2_Sfs1_7_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_7_Val00.TabIndex = 224
        Me.PicSt2_Sfs1_7_Val00.TabStop = False
        Me.PicSt2_Sfs1_7_Val00.Visible = False
        '
        'PicSt2_Sfs1_0_Val00
        '
        Me.PicSt2_Sfs1_0_Val00.Location = New System.Drawing.Point(95, 129)
        Me.PicSt2_Sfs1_0_Val00.Name = "PicSt2_Sfs1_0_Val00"
        Me.PicSt2_Sfs1_0_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_0_Val00.TabIndex = 225
        Me.PicSt2_Sfs1_0_Val00.TabStop = False
        Me.PicSt2_Sfs1_0_Val00.Visible = False
        '
        'PicSt2_Sfs1_6_Val00
        '
        Me.PicSt2_Sfs1_6_Val00.Location = New System.Drawing.Point(118, 129)
        Me.PicSt2_Sfs1_6_Val00.Name = "PicSt2_Sfs1_6_Val00"
        Me.PicSt2_Sfs1_6_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_6_Val00.TabIndex = 226
        Me.PicSt2_Sfs1_6_Val00.TabStop = False
        Me.PicSt2_Sfs1_6_Val00.Visible = False
        '
        'PicSt2_Sfs1_1_Val00
        '
        Me.PicSt2_Sfs1_1_Val00.Location = New System.Drawing.Point(141, 129)
        Me.PicSt2_Sfs1_1_Val00.Name = "PicSt2_Sfs1_1_Val00"
        Me.PicSt2_Sfs1_1_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1_Val00.TabIndex = 227
        Me.PicSt2_Sfs1_1_Val00.TabStop = False
        Me.PicSt2_Sfs1_1_Val00.Visible = False
        '
        'PicSt2_Sfs1_2_Val00
        '
        Me.PicSt2_Sfs1_2_Val00.Location = New System.Drawing.Point(165, 129)
        Me.PicSt2_Sfs1_2_Val00.Name = "PicSt2_Sfs1_2_Val00"
        Me.PicSt2_Sfs1_2_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_2_Val00.TabIndex = 228
        Me.PicSt2_Sfs1_2_Val00.TabStop = False
        Me.PicSt2_Sfs1_2_Val00.Visible = False
        '
        'PicSt2_Sfs1_1_Val01
        '
        Me.PicSt2_Sfs1_1_Val01.Location = New System.Drawing.Point(189, 129)
        Me.PicSt2_Sfs1_1_Val01.Name = "PicSt2_Sfs1_1_Val01"
        Me.PicSt2_Sfs1_1_Val01.Size = New System.Drawing.Size(19, 15)
        Me.PicSt2_Sfs1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1_Val01.TabIndex = 229
        Me.PicSt2_Sfs1_1_Val01.TabStop = False
        Me.PicSt2_Sfs1_1_Val01.Visible = False
        '
        'PicSt2_Sfs1_10_Val00
        '
        Me.PicSt2_Sfs1_10_Val00.Location = New System.Drawing.Point(214, 129)
        Me.PicSt2_Sfs1_10_Val00.Name = "PicSt2_Sfs1_10_Val00"
        Me.PicSt2_Sfs1_10_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_10_Val00.TabIndex = 230
        Me.PicSt2_Sfs1_10_Val00.TabStop = False
        Me.PicSt2_Sfs1_10_Val00.Visible = False
        '
        'PicSt2_Sfs1_3_Val00
        '
        Me.PicSt2_Sfs1_3_Val00.Location = New System.Drawing.Point(237, 129)
        Me.PicSt2_Sfs1_3_Val00.Name = "PicSt2_Sfs1_3_Val00"
        Me.PicSt2_Sfs1_3_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_3_Val00.TabIndex = 231
        Me.PicSt2_Sfs1_3_Val00.TabStop = False
        Me.PicSt2_Sfs1_3_Val00.Visible = False
        '
        'PicSt2_Sfs1_2_Val01
        '
        Me.PicSt2_Sfs1_2_Val01.Location = New System.Drawing.Point(261, 129)
        Me.PicSt2_Sfs1_2_Val01.Name = "PicSt2_Sfs1_2_Val01"
        Me.PicSt2_Sfs1_2_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_2_Val01.TabIndex = 232
        Me.PicSt2_Sfs1_2_Val01.TabStop = False
        Me.PicSt2_Sfs1_2_Val01.Visible = False
        '
        'PicSt2_Sfs1_1_Val02
        '
        Me.PicSt2_Sfs1_1_Val02.Location = New System.Drawing.Point(284, 130)
        Me.PicSt2_Sfs1_1_Val02.Name = "PicSt2_Sfs1_1_Val02"
        Me.PicSt2_Sfs1_1_Val02.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs1_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1_Val02.TabIndex = 233
        Me.PicSt2_Sfs1_1_Val02.TabStop = False
        Me.PicSt2_Sfs1_1_Val02.Visible = False
        '
        'PicSt2_Sfs1_10_Val01
        '
        Me.PicSt2_Sfs1_10_Val01.Location = New System.Drawing.Point(307, 130)
        Me.PicSt2_Sfs1_10_Val01.Name = "PicSt2_Sfs1_10_Val01"
        Me.PicSt2_Sfs1_10_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs1_10_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_10_Val01.TabIndex = 234
        Me.PicSt2_Sfs1_10_Val01.TabStop = False
        Me.PicSt2_Sfs1_10_Val01.Visible = False
        '
        'PicSt2_Sfs1_3_Val01
        '
        Me.PicSt2_Sfs1_3_Val01.Location = New System.Drawing.Point(330, 130)
        Me.PicSt2_Sfs1_3_Val01.Name = "PicSt2_Sfs1_3_Val01"
        Me.PicSt2_Sfs1_3_Val01.Size = New System.Drawing.Size(19, 14)
        Me.PicSt2_Sfs1_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_3_Val01.TabIndex = 235
        Me.PicSt2_Sfs1_3_Val01.TabStop = False
        Me.PicSt2_Sfs1_3_Val01.Visible = False
        '
        'PicSzak4_0
        '
        Me.PicSzak4_0.Location = New System.Drawing.Point(355, 130)
        Me.PicSzak4_0.Name = "PicSzak4_0"
        Me.PicSzak4_0.Size = New System.Drawing.Size(19, 14)
        Me.PicSzak4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4_0.TabIndex = 236
    End Sub

End Class
