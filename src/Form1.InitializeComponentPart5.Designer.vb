Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'PicSzak3_Hou0_0_Bkf00
        '
        Me.PicSzak3_Hou0_0_Bkf00.TabIndex = 227
        Me.PicSzak3_Hou0_0_Bkf00.TabStop = False
        Me.PicSzak3_Hou0_0_Bkf00.Visible = False
        '
        'PicSzak3_Hou0_9_Val00
        '
        Me.PicSzak3_Hou0_9_Val00.Location = New System.Drawing.Point(688, 126)
        Me.PicSzak3_Hou0_9_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_9_Val00.Name = "PicSzak3_Hou0_9_Val00"
        Me.PicSzak3_Hou0_9_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_9_Val00.TabIndex = 228
        Me.PicSzak3_Hou0_9_Val00.TabStop = False
        Me.PicSzak3_Hou0_9_Val00.Visible = False
        '
        'PicSzak3_Hou0_6_Bkf00
        '
        Me.PicSzak3_Hou0_6_Bkf00.Location = New System.Drawing.Point(712, 126)
        Me.PicSzak3_Hou0_6_Bkf00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_6_Bkf00.Name = "PicSzak3_Hou0_6_Bkf00"
        Me.PicSzak3_Hou0_6_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_6_Bkf00.TabIndex = 229
        Me.PicSzak3_Hou0_6_Bkf00.TabStop = False
        Me.PicSzak3_Hou0_6_Bkf00.Visible = False
        '
        'PicSzak3_Hou0_5_Val00
        '
        Me.PicSzak3_Hou0_5_Val00.Location = New System.Drawing.Point(737, 126)
        Me.PicSzak3_Hou0_5_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_5_Val00.Name = "PicSzak3_Hou0_5_Val00"
        Me.PicSzak3_Hou0_5_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_5_Val00.TabIndex = 230
        Me.PicSzak3_Hou0_5_Val00.TabStop = False
        Me.PicSzak3_Hou0_5_Val00.Visible = False
        '
        'PicSzak3_Hou0_6_Val00
        '
        Me.PicSzak3_Hou0_6_Val00.Location = New System.Drawing.Point(761, 126)
        Me.PicSzak3_Hou0_6_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_6_Val00.Name = "PicSzak3_Hou0_6_Val00"
        Me.PicSzak3_Hou0_6_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_6_Val00.TabIndex = 231
        Me.PicSzak3_Hou0_6_Val00.TabStop = False
        Me.PicSzak3_Hou0_6_Val00.Visible = False
        '
        'PicSt2_Bzak2_4
        '
        Me.PicSt2_Bzak2_4.Location = New System.Drawing.Point(787, 126)
        Me.PicSt2_Bzak2_4.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak2_4.Name = "PicSt2_Bzak2_4"
        Me.PicSt2_Bzak2_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_4.TabIndex = 232
        Me.PicSt2_Bzak2_4.TabStop = False
        Me.PicSt2_Bzak2_4.Visible = False
        '
        'PicSt2_Bzak2_5
        '
        Me.PicSt2_Bzak2_5.Location = New System.Drawing.Point(811, 126)
        Me.PicSt2_Bzak2_5.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak2_5.Name = "PicSt2_Bzak2_5"
        Me.PicSt2_Bzak2_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_5.TabIndex = 233
        Me.PicSt2_Bzak2_5.TabStop = False
        Me.PicSt2_Bzak2_5.Visible = False
        '
        'PicSt2_Bzak2_6
        '
        Me.PicSt2_Bzak2_6.Location = New System.Drawing.Point(835, 126)
        Me.PicSt2_Bzak2_6.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak2_6.Name = "PicSt2_Bzak2_6"
        Me.PicSt2_Bzak2_6.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Bzak2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_6.TabIndex = 234
        Me.PicSt2_Bzak2_6.TabStop = False
        Me.PicSt2_Bzak2_6.Visible = False
        '
        'PicSt2_Bzak2_6_Val00
        '
        Me.PicSt2_Bzak2_6_Val00.Location = New System.Drawing.Point(857, 126)
        Me.PicSt2_Bzak2_6_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak2_6_Val00.Name = "PicSt2_Bzak2_6_Val00"
        Me.PicSt2_Bzak2_6_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Bzak2_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_6_Val00.TabIndex = 235
        Me.PicSt2_Bzak2_6_Val00.TabStop = False
        Me.PicSt2_Bzak2_6_Val00.Visible = False
        '
        'PicSt2_Bzak2_3_Val00
        '
        Me.PicSt2_Bzak2_3_Val00.Location = New System.Drawing.Point(880, 126)
        Me.PicSt2_Bzak2_3_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak2_3_Val00.Name = "PicSt2_Bzak2_3_Val00"
        Me.PicSt2_Bzak2_3_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak2_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_3_Val00.TabIndex = 236
        Me.PicSt2_Bzak2_3_Val00.TabStop = False
        Me.PicSt2_Bzak2_3_Val00.Visible = False
        '
        'PicSt2_Bzak2_4_Val00
        '
        Me.PicSt2_Bzak2_4_Val00.Location = New System.Drawing.Point(905, 126)
        Me.PicSt2_Bzak2_4_Val00.Name = "PicSt2_Bzak2_4_Val00"
        Me.PicSt2_Bzak2_4_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_4_Val00.TabIndex = 237
        Me.PicSt2_Bzak2_4_Val00.TabStop = False
        Me.PicSt2_Bzak2_4_Val00.Visible = False
        '
        'PicSt2_Bzak2_1_Val00
        '
        Me.PicSt2_Bzak2_1_Val00.Location = New System.Drawing.Point(929, 125)
        Me.PicSt2_Bzak2_1_Val00.Name = "PicSt2_Bzak2_1_Val00"
        Me.PicSt2_Bzak2_1_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Bzak2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_1_Val00.TabIndex = 238
        Me.PicSt2_Bzak2_1_Val00.TabStop = False
        Me.PicSt2_Bzak2_1_Val00.Visible = False
        '
        'PicSt2_Bzak2_2_Val00
        '
        Me.PicSt2_Bzak2_2_Val00.Location = New System.Drawing.Point(955, 125)
        Me.PicSt2_Bzak2_2_Val00.Name = "PicSt2_Bzak2_2_Val00"
        Me.PicSt2_Bzak2_2_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt2_Bzak2_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_2_Val00.TabIndex = 239
        Me.PicSt2_Bzak2_2_Val00.TabStop = False
        Me.PicSt2_Bzak2_2_Val00.Visible = False
        '
        'PicSt2_Bzak2_3_Val01
        '
        Me.PicSt2_Bzak2_3_Val01.Location = New System.Drawing.Point(977, 125)
        Me.PicSt2_Bzak2_3_Val01.Name = "PicSt2_Bzak2_3_Val01"
        Me.PicSt2_Bzak2_3_Val01.Size = New System.Drawing.Size(19, 17)
        Me.PicSt2_Bzak2_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak2_3_Val01.TabIndex = 240
        Me.PicSt2_Bzak2_3_Val01.TabStop = False
        Me.PicSt2_Bzak2_3_Val01.Visible = False
        '
        'PicSt5_Szak1_Op0_2
        '
        Me.PicSt5_Szak1_Op0_2.Location = New System.Drawing.Point(1001, 126)
        Me.PicSt5_Szak1_Op0_2.Name = "PicSt5_Szak1_Op0_2"
        Me.PicSt5_Szak1_Op0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak1_Op0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Op0_2.TabIndex = 241
        Me.PicSt5_Szak1_Op0_2.TabStop = False
        Me.PicSt5_Szak1_Op0_2.Visible = False
        '
        'PicSt5_Szak1_Op0_3
        '
        Me.PicSt5_Szak1_Op0_3.Location = New System.Drawing.Point(1025, 126)
        Me.PicSt5_Szak1_Op0_3.Name = "PicSt5_Szak1_Op0_3"
        Me.PicSt5_Szak1_Op0_3.Size = New System.Drawing.Size(17, 16)
        Me.PicSt5_Szak1_Op0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Op0_3.TabIndex = 242
        Me.PicSt5_Szak1_Op0_3.TabStop = False
        Me.PicSt5_Szak1_Op0_3.Visible = False
        '
        'PicSt5_Szak1_Hou0_3
        '
        Me.PicSt5_Szak1_Hou0_3.Location = New System.Drawing.Point(1048, 126)
        Me.PicSt5_Szak1_Hou0_3.Name = "PicSt5_Szak1_Hou0_3"
        Me.PicSt5_Szak1_Hou0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak1_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_3.TabIndex = 243
        Me.PicSt5_Szak1_Hou0_3.TabStop = False
        Me.PicSt5_Szak1_Hou0_3.Visible = False
        '
        'PicSt5_Szak1_Op0_0_Bkf00
        '
        Me.PicSt5_Szak1_Op0_0_Bkf00.Location = New System.Drawing.Point(1073, 126)
        Me.PicSt5_Szak1_Op0_0_Bkf00.Name = "PicSt5_Szak1_Op0_0_Bkf00"
        Me.PicSt5_Szak1_Op0_0_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak1_Op0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Op0_0_Bkf00.TabIndex = 244
        Me.PicSt5_Szak1_Op0_0_Bkf00.TabStop = False
        Me.PicSt5_Szak1_Op0_0_Bkf00.Visible = False
        '
        'PicSt5_Szak1_Op0_1_Val00
        '
        Me.PicSt5_Szak1_Op0_1_Val00.Location = New System.Drawing.Point(1099, 125)
        Me.PicSt5_Szak1_Op0_1_Val00.Name = "PicSt5_Szak1_Op0_1_Val00"
        Me.PicSt5_Szak1_Op0_1_Val00.Size = New System.Drawing.Size(19, 17)
        Me.PicSt5_Szak1_Op0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Op0_1_Val00.TabIndex = 245
        Me.PicSt5_Szak1_Op0_1_Val00.TabStop = False
        Me.PicSt5_Szak1_Op0_1_Val00.Visible = False
        '
        'PicSt5_Szak1_Hou0_0
        '
        Me.PicSt5_Szak1_Hou0_0.Location = New System.Drawing.Point(1123, 125)
        Me.PicSt5_Szak1_Hou0_0.Name = "PicSt5_Szak1_Hou0_0"
        Me.PicSt5_Szak1_Hou0_0.Size = New System.Drawing.Size(19, 17)
        Me.PicSt5_Szak1_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_0.TabIndex = 246
        Me.PicSt5_Szak1_Hou0_0.TabStop = False
        Me.PicSt5_Szak1_Hou0_0.Visible = False
        '
        'PicSt5_Szak1_Hou0_1
        '
        Me.PicSt5_Szak1_Hou0_1.Location = New System.Drawing.Point(1147, 125)
        Me.PicSt5_Szak1_Hou0_1.Name = "PicSt5_Szak1_Hou0_1"
        Me.PicSt5_Szak1_Hou0_1.Size = New System.Drawing.Size(19, 17)
        Me.PicSt5_Szak1_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_1.TabIndex = 247
        Me.PicSt5_Szak1_Hou0_1.TabStop = False
        Me.PicSt5_Szak1_Hou0_1.Visible = False
        '
        'PicSt5_Szak1_Hou0_3_Val01
        '
        Me.PicSt5_Szak1_Hou0_3_Val01.Location = New System.Drawing.Point(1172, 125)
        Me.PicSt5_Szak1_Hou0_3_Val01.Name = "PicSt5_Szak1_Hou0_3_Val01"
        Me.PicSt5_Szak1_Hou0_3_Val01.Size = New System.Drawing.Size(19, 17)
        Me.PicSt5_Szak1_Hou0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_3_Val01.TabIndex = 248
        Me.PicSt5_Szak1_Hou0_3_Val01.TabStop = False
        Me.PicSt5_Szak1_Hou0_3_Val01.Visible = False
        '
        'PicSt5_Szak1_Hou0_3_Val00
        '
        Me.PicSt5_Szak1_Hou0_3_Val00.Location = New System.Drawing.Point(1196, 126)
        Me.PicSt5_Szak1_Hou0_3_Val00.Name = "PicSt5_Szak1_Hou0_3_Val00"
        Me.PicSt5_Szak1_Hou0_3_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak1_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_3_Val00.TabIndex = 249
        Me.PicSt5_Szak1_Hou0_3_Val00.TabStop = False
        Me.PicSt5_Szak1_Hou0_3_Val00.Visible = False
        '
        'PicSt5_Szak1_Robo0_1
        '
        Me.PicSt5_Szak1_Robo0_1.Location = New System.Drawing.Point(0, 149)
        Me.PicSt5_Szak1_Robo0_1.Name = "PicSt5_Szak1_Robo0_1"
        Me.PicSt5_Szak1_Robo0_1.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_1.TabIndex = 250
        Me.PicSt5_Szak1_Robo0_1.TabStop = False
        Me.PicSt5_Szak1_Robo0_1.Visible = False
        '
        'PicSt5_Szak1_Robo0_2
        '
        Me.PicSt5_Szak1_Robo0_2.Location = New System.Drawing.Point(27, 149)
        Me.PicSt5_Szak1_Robo0_2.Name = "PicSt5_Szak1_Robo0_2"
        Me.PicSt5_Szak1_Robo0_2.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_2.TabIndex = 251
        Me.PicSt5_Szak1_Robo0_2.TabStop = False
        Me.PicSt5_Szak1_Robo0_2.Visible = False
        '
        'PicSt5_Szak1_Robo0_3
        '
        Me.PicSt5_Szak1_Robo0_3.Location = New System.Drawing.Point(52, 149)
        Me.PicSt5_Szak1_Robo0_3.Name = "PicSt5_Szak1_Robo0_3"
        Me.PicSt5_Szak1_Robo0_3.Size = New System.Drawing.Size(18, 15)
        Me.PicSt5_Szak1_Robo0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_3.TabIndex = 252
        Me.PicSt5_Szak1_Robo0_3.TabStop = False
        Me.PicSt5_Szak1_Robo0_3.Visible = False
        '
        'PicSt5_Szak1_Robo0_4
        '
        Me.PicSt5_Szak1_Robo0_4.Location = New System.Drawing.Point(76, 149)
        Me.PicSt5_Szak1_Robo0_4.Name = "PicSt5_Szak1_Robo0_4"
        Me.PicSt5_Szak1_Robo0_4.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_4.TabIndex = 253
        Me.PicSt5_Szak1_Robo0_4.TabStop = False
        Me.PicSt5_Szak1_Robo0_4.Visible = False
        '
        'PicSt5_Szak1_Robo0_5
        '
        Me.PicSt5_Szak1_Robo0_5.Location = New System.Drawing.Point(101, 149)
        Me.PicSt5_Szak1_Robo0_5.Name = "PicSt5_Szak1_Robo0_5"
        Me.PicSt5_Szak1_Robo0_5.Size = New System.Drawing.Size(20, 15)
        Me.PicSt5_Szak1_Robo0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_5.TabIndex = 254
        Me.PicSt5_Szak1_Robo0_5.TabStop = False
        Me.PicSt5_Szak1_Robo0_5.Visible = False
        '
        'PicSt5_Szak1_Robo0_6
        '
        Me.PicSt5_Szak1_Robo0_6.Location = New System.Drawing.Point(127, 149)
        Me.PicSt5_Szak1_Robo0_6.Name = "PicSt5_Szak1_Robo0_6"
        Me.PicSt5_Szak1_Robo0_6.Size = New System.Drawing.Size(21, 15)
        Me.PicSt5_Szak1_Robo0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_6.TabIndex = 255
        Me.PicSt5_Szak1_Robo0_6.TabStop = False
        Me.PicSt5_Szak1_Robo0_6.Visible = False
        '
        'PicSt5_Szak1_Robo0_7
        '
        Me.PicSt5_Szak1_Robo0_7.Location = New System.Drawing.Point(155, 149)
        Me.PicSt5_Szak1_Robo0_7.Name = "PicSt5_Szak1_Robo0_7"
        Me.PicSt5_Szak1_Robo0_7.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_7.TabIndex = 256
        Me.PicSt5_Szak1_Robo0_7.TabStop = False
        Me.PicSt5_Szak1_Robo0_7.Visible = False
        '
        'PicSt5_Szak1_Robo0_8
        '
        Me.PicSt5_Szak1_Robo0_8.Location = New System.Drawing.Point(179, 149)
        Me.PicSt5_Szak1_Robo0_8.Name = "PicSt5_Szak1_Robo0_8"
        Me.PicSt5_Szak1_Robo0_8.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_8.TabIndex = 257
        Me.PicSt5_Szak1_Robo0_8.TabStop = False
        Me.PicSt5_Szak1_Robo0_8.Visible = False
        '
        'PicSt5_Szak1_Robo0_9
        '
        Me.PicSt5_Szak1_Robo0_9.Location = New System.Drawing.Point(204, 149)
        Me.PicSt5_Szak1_Robo0_9.Name = "PicSt5_Szak1_Robo0_9"
        Me.PicSt5_Szak1_Robo0_9.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_9.TabIndex = 258
        Me.PicSt5_Szak1_Robo0_9.TabStop = False
        Me.PicSt5_Szak1_Robo0_9.Visible = False
        '
        'PicSt5_Szak1_Robo0_10
        '
        Me.PicSt5_Szak1_Robo0_10.Location = New System.Drawing.Point(229, 149)
        Me.PicSt5_Szak1_Robo0_10.Name = "PicSt5_Szak1_Robo0_10"
        Me.PicSt5_Szak1_Robo0_10.Size = New System.Drawing.Size(20, 15)
        Me.PicSt5_Szak1_Robo0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_10.TabIndex = 259
        Me.PicSt5_Szak1_Robo0_10.TabStop = False
        Me.PicSt5_Szak1_Robo0_10.Visible = False
        '
        'PicSt5_Szak1_Robo0_11
        '
        Me.PicSt5_Szak1_Robo0_11.Location = New System.Drawing.Point(255, 149)
        Me.PicSt5_Szak1_Robo0_11.Name = "PicSt5_Szak1_Robo0_11"
        Me.PicSt5_Szak1_Robo0_11.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_11.TabIndex = 260
        Me.PicSt5_Szak1_Robo0_11.TabStop = False
        Me.PicSt5_Szak1_Robo0_11.Visible = False
        '
        'PicSt5_Szak1_Robo0_12
        '
        Me.PicSt5_Szak1_Robo0_12.Location = New System.Drawing.Point(280, 149)
        Me.PicSt5_Szak1_Robo0_12.Name = "PicSt5_Szak1_Robo0_12"
        Me.PicSt5_Szak1_Robo0_12.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_12.TabIndex = 261
        Me.PicSt5_Szak1_Robo0_12.TabStop = False
        Me.PicSt5_Szak1_Robo0_12.Visible = False
        '
        'PicSt5_Szak1_Robo0_5_Val00
        '
        Me.PicSt5_Szak1_Robo0_5_Val00.Location = New System.Drawing.Point(305, 149)
        Me.PicSt5_Szak1_Robo0_5_Val00.Name = "PicSt5_Szak1_Robo0_5_Val00"
        Me.PicSt5_Szak1_Robo0_5_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_5_Val00.TabIndex = 262
        Me.PicSt5_Szak1_Robo0_5_Val00.TabStop = False
        Me.PicSt5_Szak1_Robo0_5_Val00.Visible = False
        '
        'PicSt5_Szak1_Robo0_5_Val01
        '
        Me.PicSt5_Szak1_Robo0_5_Val01.Location = New System.Drawing.Point(331, 149)
        Me.PicSt5_Szak1_Robo0_5_Val01.Name = "PicSt5_Szak1_Robo0_5_Val01"
        Me.PicSt5_Szak1_Robo0_5_Val01.Size = New System.Drawing.Size(20, 15)
        Me.PicSt5_Szak1_Robo0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_5_Val01.TabIndex = 263
        Me.PicSt5_Szak1_Robo0_5_Val01.TabStop = False
        Me.PicSt5_Szak1_Robo0_5_Val01.Visible = False
        '
        'PicSt5_Szak1_Robo0_11_Val00
        '
        Me.PicSt5_Szak1_Robo0_11_Val00.Location = New System.Drawing.Point(356, 149)
        Me.PicSt5_Szak1_Robo0_11_Val00.Name = "PicSt5_Szak1_Robo0_11_Val00"
        Me.PicSt5_Szak1_Robo0_11_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_11_Val00.TabIndex = 264
        Me.PicSt5_Szak1_Robo0_11_Val00.TabStop = False
        Me.PicSt5_Szak1_Robo0_11_Val00.Visible = False
        '
        'PicSt5_Szak1_Robo0_11_Val01
        '
        Me.PicSt5_Szak1_Robo0_11_Val01.Location = New System.Drawing.Point(381, 149)
        Me.PicSt5_Szak1_Robo0_11_Val01.Name = "PicSt5_Szak1_Robo0_11_Val01"
        Me.PicSt5_Szak1_Robo0_11_Val01.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_11_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_11_Val01.TabIndex = 265
        Me.PicSt5_Szak1_Robo0_11_Val01.TabStop = False
        Me.PicSt5_Szak1_Robo0_11_Val01.Visible = False
        '
        'PicSt5_Szak1_Robo0_8_Val00
        '
        Me.PicSt5_Szak1_Robo0_8_Val00.Location = New System.Drawing.Point(405, 149)
        Me.PicSt5_Szak1_Robo0_8_Val00.Name = "PicSt5_Szak1_Robo0_8_Val00"
        Me.PicSt5_Szak1_Robo0_8_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Robo0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_8_Val00.TabIndex = 266
        Me.PicSt5_Szak1_Robo0_8_Val00.TabStop = False
        Me.PicSt5_Szak1_Robo0_8_Val00.Visible = False
        '
        'PicSt5_Szak1_Robo0_8_Val01
        '
        Me.PicSt5_Szak1_Robo0_8_Val01.Location = New System.Drawing.Point(429, 149)
        Me.PicSt5_Szak1_Robo0_8_Val01.Name = "PicSt5_Szak1_Robo0_8_Val01"
        Me.PicSt5_Szak1_Robo0_8_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Szak1_Robo0_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_8_Val01.TabIndex = 267
        Me.PicSt5_Szak1_Robo0_8_Val01.TabStop = False
        Me.PicSt5_Szak1_Robo0_8_Val01.Visible = False
        '
        'PicSt5_Szak1_Robo0_8_Val02
        '
        Me.PicSt5_Szak1_Robo0_8_Val02.Location = New System.Drawing.Point(453, 149)
        Me.PicSt5_Szak1_Robo0_8_Val02.Name = "PicSt5_Szak1_Robo0_8_Val02"
        Me.PicSt5_Szak1_Robo0_8_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Szak1_Robo0_8_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_8_Val02.TabIndex = 268
        Me.PicSt5_Szak1_Robo0_8_Val02.TabStop = False
        Me.PicSt5_Szak1_Robo0_8_Val02.Visible = False
        '
        'PicSt5_Szak1_Robo0_8_Val03
        '
        Me.PicSt5_Szak1_Robo0_8_Val03.Location = New System.Drawing.Point(476, 149)
        Me.PicSt5_Szak1_Robo0_8_Val03.Name = "PicSt5_Szak1_Robo0_8_Val03"
        Me.PicSt5_Szak1_Robo0_8_Val03.Size = New System.Drawing.Size(16, 15)
        Me.PicSt5_Szak1_Robo0_8_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_8_Val03.TabIndex = 269
        Me.PicSt5_Szak1_Robo0_8_Val03.TabStop = False
        Me.PicSt5_Szak1_Robo0_8_Val03.Visible = False
        '
        'PicSt5_Szak1_Robo0_8_Val04
        '
        Me.PicSt5_Szak1_Robo0_8_Val04.Location = New System.Drawing.Point(499, 149)
        Me.PicSt5_Szak1_Robo0_8_Val04.Name = "PicSt5_Szak1_Robo0_8_Val04"
        Me.PicSt5_Szak1_Robo0_8_Val04.Size = New System.Drawing.Size(16, 15)
        Me.PicSt5_Szak1_Robo0_8_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Robo0_8_Val04.TabIndex = 270
        Me.PicSt5_Szak1_Robo0_8_Val04.TabStop = False
        Me.PicSt5_Szak1_Robo0_8_Val04.Visible = False
        '
        'PicSt5_Szak1_Hou0_3_Val02
        '
        Me.PicSt5_Szak1_Hou0_3_Val02.Location = New System.Drawing.Point(520, 149)
        Me.PicSt5_Szak1_Hou0_3_Val02.Name = "PicSt5_Szak1_Hou0_3_Val02"
        Me.PicSt5_Szak1_Hou0_3_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt5_Szak1_Hou0_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_3_Val02.TabIndex = 271
        Me.PicSt5_Szak1_Hou0_3_Val02.TabStop = False
        Me.PicSt5_Szak1_Hou0_3_Val02.Visible = False
        '
        'PicSt5_Szak1_Op0_2_Val00
        '
        Me.PicSt5_Szak1_Op0_2_Val00.Location = New System.Drawing.Point(541, 149)
        Me.PicSt5_Szak1_Op0_2_Val00.Name = "PicSt5_Szak1_Op0_2_Val00"
        Me.PicSt5_Szak1_Op0_2_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Op0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Op0_2_Val00.TabIndex = 272
        Me.PicSt5_Szak1_Op0_2_Val00.TabStop = False
        Me.PicSt5_Szak1_Op0_2_Val00.Visible = False
        '
        'PicSt5_Szak1_Hou0_0_Val00
        '
        Me.PicSt5_Szak1_Hou0_0_Val00.Location = New System.Drawing.Point(565, 149)
        Me.PicSt5_Szak1_Hou0_0_Val00.Name = "PicSt5_Szak1_Hou0_0_Val00"
        Me.PicSt5_Szak1_Hou0_0_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Szak1_Hou0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak1_Hou0_0_Val00.TabIndex = 273
        Me.PicSt5_Szak1_Hou0_0_Val00.TabStop = False
        Me.PicSt5_Szak1_Hou0_0_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_0
        '
        Me.PicSt5_Tzak2_Sfs0_0.Location = New System.Drawing.Point(589, 149)
        Me.PicSt5_Tzak2_Sfs0_0.Name = "PicSt5_Tzak2_Sfs0_0"
        Me.PicSt5_Tzak2_Sfs0_0.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_0.TabIndex = 274
        Me.PicSt5_Tzak2_Sfs0_0.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_0.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_1
        '
        Me.PicSt5_Tzak2_Sfs0_1.Location = New System.Drawing.Point(615, 149)
        Me.PicSt5_Tzak2_Sfs0_1.Name = "PicSt5_Tzak2_Sfs0_1"
        Me.PicSt5_Tzak2_Sfs0_1.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Tzak2_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_1.TabIndex = 275
        Me.PicSt5_Tzak2_Sfs0_1.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_1.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_2
        '
        Me.PicSt5_Tzak2_Sfs0_2.Location = New System.Drawing.Point(637, 149)
        Me.PicSt5_Tzak2_Sfs0_2.Name = "PicSt5_Tzak2_Sfs0_2"
        Me.PicSt5_Tzak2_Sfs0_2.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_2.TabIndex = 276
        Me.PicSt5_Tzak2_Sfs0_2.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_2.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_3
        '
        Me.PicSt5_Tzak2_Sfs0_3.Location = New System.Drawing.Point(661, 149)
        Me.PicSt5_Tzak2_Sfs0_3.Name = "PicSt5_Tzak2_Sfs0_3"
        Me.PicSt5_Tzak2_Sfs0_3.Size = New System.Drawing.Size(20, 15)
        Me.PicSt5_Tzak2_Sfs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_3.TabIndex = 277
        Me.PicSt5_Tzak2_Sfs0_3.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_3.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_4
        '
        Me.PicSt5_Tzak2_Sfs0_4.Location = New System.Drawing.Point(688, 149)
        Me.PicSt5_Tzak2_Sfs0_4.Name = "PicSt5_Tzak2_Sfs0_4"
        Me.PicSt5_Tzak2_Sfs0_4.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_4.TabIndex = 278
        Me.PicSt5_Tzak2_Sfs0_4.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_4.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_0
        '
        Me.PicSt5_Tzak2_Sfs1_0.Location = New System.Drawing.Point(712, 149)
        Me.PicSt5_Tzak2_Sfs1_0.Name = "PicSt5_Tzak2_Sfs1_0"
        Me.PicSt5_Tzak2_Sfs1_0.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_0.TabIndex = 279
        Me.PicSt5_Tzak2_Sfs1_0.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_0.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_1
        '
        Me.PicSt5_Tzak2_Sfs1_1.Location = New System.Drawing.Point(737, 149)
        Me.PicSt5_Tzak2_Sfs1_1.Name = "PicSt5_Tzak2_Sfs1_1"
        Me.PicSt5_Tzak2_Sfs1_1.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_1.TabIndex = 280
        Me.PicSt5_Tzak2_Sfs1_1.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_1.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_2
        '
        Me.PicSt5_Tzak2_Sfs1_2.Location = New System.Drawing.Point(761, 149)
        Me.PicSt5_Tzak2_Sfs1_2.Name = "PicSt5_Tzak2_Sfs1_2"
        Me.PicSt5_Tzak2_Sfs1_2.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_2.TabIndex = 281
        Me.PicSt5_Tzak2_Sfs1_2.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_2.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_1_Val00
        '
        Me.PicSt5_Tzak2_Sfs0_1_Val00.Location = New System.Drawing.Point(787, 149)
        Me.PicSt5_Tzak2_Sfs0_1_Val00.Name = "PicSt5_Tzak2_Sfs0_1_Val00"
        Me.PicSt5_Tzak2_Sfs0_1_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_1_Val00.TabIndex = 282
        Me.PicSt5_Tzak2_Sfs0_1_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_1_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_3_Val00
        '
        Me.PicSt5_Tzak2_Sfs0_3_Val00.Location = New System.Drawing.Point(811, 149)
        Me.PicSt5_Tzak2_Sfs0_3_Val00.Name = "PicSt5_Tzak2_Sfs0_3_Val00"
        Me.PicSt5_Tzak2_Sfs0_3_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_3_Val00.TabIndex = 283
        Me.PicSt5_Tzak2_Sfs0_3_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_3_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_4_Val00
        '
        Me.PicSt5_Tzak2_Sfs0_4_Val00.Location = New System.Drawing.Point(835, 149)
        Me.PicSt5_Tzak2_Sfs0_4_Val00.Name = "PicSt5_Tzak2_Sfs0_4_Val00"
        Me.PicSt5_Tzak2_Sfs0_4_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Tzak2_Sfs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_4_Val00.TabIndex = 284
        Me.PicSt5_Tzak2_Sfs0_4_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_4_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_4_Val01
        '
        Me.PicSt5_Tzak2_Sfs0_4_Val01.Location = New System.Drawing.Point(857, 149)
        Me.PicSt5_Tzak2_Sfs0_4_Val01.Name = "PicSt5_Tzak2_Sfs0_4_Val01"
        Me.PicSt5_Tzak2_Sfs0_4_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Tzak2_Sfs0_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_4_Val01.TabIndex = 285
        Me.PicSt5_Tzak2_Sfs0_4_Val01.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_4_Val01.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_3_Val01
        '
        Me.PicSt5_Tzak2_Sfs0_3_Val01.Location = New System.Drawing.Point(880, 149)
        Me.PicSt5_Tzak2_Sfs0_3_Val01.Name = "PicSt5_Tzak2_Sfs0_3_Val01"
        Me.PicSt5_Tzak2_Sfs0_3_Val01.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_3_Val01.TabIndex = 286
        Me.PicSt5_Tzak2_Sfs0_3_Val01.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_3_Val01.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_2_Val00
        '
        Me.PicSt5_Tzak2_Sfs1_2_Val00.Location = New System.Drawing.Point(905, 149)
        Me.PicSt5_Tzak2_Sfs1_2_Val00.Name = "PicSt5_Tzak2_Sfs1_2_Val00"
        Me.PicSt5_Tzak2_Sfs1_2_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_2_Val00.TabIndex = 287
        Me.PicSt5_Tzak2_Sfs1_2_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_2_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_1_Val00
        '
        Me.PicSt5_Tzak2_Sfs1_1_Val00.Location = New System.Drawing.Point(929, 149)
        Me.PicSt5_Tzak2_Sfs1_1_Val00.Name = "PicSt5_Tzak2_Sfs1_1_Val00"
        Me.PicSt5_Tzak2_Sfs1_1_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_1_Val00.TabIndex = 288
        Me.PicSt5_Tzak2_Sfs1_1_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_1_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_0_Val00
        '
        Me.PicSt5_Tzak2_Sfs0_0_Val00.Location = New System.Drawing.Point(955, 149)
        Me.PicSt5_Tzak2_Sfs0_0_Val00.Name = "PicSt5_Tzak2_Sfs0_0_Val00"
        Me.PicSt5_Tzak2_Sfs0_0_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Tzak2_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_0_Val00.TabIndex = 289
        Me.PicSt5_Tzak2_Sfs0_0_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_0_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs0_0_Val01
        '
        Me.PicSt5_Tzak2_Sfs0_0_Val01.Location = New System.Drawing.Point(977, 149)
        Me.PicSt5_Tzak2_Sfs0_0_Val01.Name = "PicSt5_Tzak2_Sfs0_0_Val01"
        Me.PicSt5_Tzak2_Sfs0_0_Val01.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs0_0_Val01.TabIndex = 290
        Me.PicSt5_Tzak2_Sfs0_0_Val01.TabStop = False
        Me.PicSt5_Tzak2_Sfs0_0_Val01.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_0_Val00
        '
        Me.PicSt5_Tzak2_Sfs1_0_Val00.Location = New System.Drawing.Point(1001, 149)
        Me.PicSt5_Tzak2_Sfs1_0_Val00.Name = "PicSt5_Tzak2_Sfs1_0_Val00"
        Me.PicSt5_Tzak2_Sfs1_0_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt5_Tzak2_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_0_Val00.TabIndex = 291
        Me.PicSt5_Tzak2_Sfs1_0_Val00.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_0_Val00.Visible = False
        '
        'PicSt5_Tzak2_Sfs1_0_Val01
        '
        Me.PicSt5_Tzak2_Sfs1_0_Val01.Location = New System.Drawing.Point(1025, 149)
        Me.PicSt5_Tzak2_Sfs1_0_Val01.Name = "PicSt5_Tzak2_Sfs1_0_Val01"
        Me.PicSt5_Tzak2_Sfs1_0_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt5_Tzak2_Sfs1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Tzak2_Sfs1_0_Val01.TabIndex = 292
        Me.PicSt5_Tzak2_Sfs1_0_Val01.TabStop = False
        Me.PicSt5_Tzak2_Sfs1_0_Val01.Visible = False
        '
        'PicSt5_Szak2_Hou0_0
        '
        Me.PicSt5_Szak2_Hou0_0.Location = New System.Drawing.Point(1048, 148)
        Me.PicSt5_Szak2_Hou0_0.Name = "PicSt5_Szak2_Hou0_0"
        Me.PicSt5_Szak2_Hou0_0.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_0.TabIndex = 293
        Me.PicSt5_Szak2_Hou0_0.TabStop = False
        Me.PicSt5_Szak2_Hou0_0.Visible = False
        '
        'PicSt5_Szak2_Hou0_1
        '
        Me.PicSt5_Szak2_Hou0_1.Location = New System.Drawing.Point(1073, 148)
        Me.PicSt5_Szak2_Hou0_1.Name = "PicSt5_Szak2_Hou0_1"
        Me.PicSt5_Szak2_Hou0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_1.TabIndex = 294
        Me.PicSt5_Szak2_Hou0_1.TabStop = False
        Me.PicSt5_Szak2_Hou0_1.Visible = False
        '
        'PicSt5_Szak2_Hou0_2
        '
        Me.PicSt5_Szak2_Hou0_2.Location = New System.Drawing.Point(1099, 148)
        Me.PicSt5_Szak2_Hou0_2.Name = "PicSt5_Szak2_Hou0_2"
        Me.PicSt5_Szak2_Hou0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_2.TabIndex = 295
        Me.PicSt5_Szak2_Hou0_2.TabStop = False
        Me.PicSt5_Szak2_Hou0_2.Visible = False
        '
        'PicSt5_Szak2_Hou0_3
        '
        Me.PicSt5_Szak2_Hou0_3.Location = New System.Drawing.Point(1123, 148)
        Me.PicSt5_Szak2_Hou0_3.Name = "PicSt5_Szak2_Hou0_3"
        Me.PicSt5_Szak2_Hou0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_3.TabIndex = 296
        Me.PicSt5_Szak2_Hou0_3.TabStop = False
        Me.PicSt5_Szak2_Hou0_3.Visible = False
        '
        'PicSt5_Szak2_Hou0_4
        '
        Me.PicSt5_Szak2_Hou0_4.Location = New System.Drawing.Point(1147, 148)
        Me.PicSt5_Szak2_Hou0_4.Name = "PicSt5_Szak2_Hou0_4"
        Me.PicSt5_Szak2_Hou0_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_4.TabIndex = 297
        Me.PicSt5_Szak2_Hou0_4.TabStop = False
        Me.PicSt5_Szak2_Hou0_4.Visible = False
        '
        'PicSt5_Szak2_Hou0_5
        '
        Me.PicSt5_Szak2_Hou0_5.Location = New System.Drawing.Point(1172, 148)
        Me.PicSt5_Szak2_Hou0_5.Name = "PicSt5_Szak2_Hou0_5"
        Me.PicSt5_Szak2_Hou0_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_5.TabIndex = 298
        Me.PicSt5_Szak2_Hou0_5.TabStop = False
        Me.PicSt5_Szak2_Hou0_5.Visible = False
        '
        'PicSt5_Szak2_Hou0_6
        '
        Me.PicSt5_Szak2_Hou0_6.Location = New System.Drawing.Point(1196, 148)
        Me.PicSt5_Szak2_Hou0_6.Name = "PicSt5_Szak2_Hou0_6"
        Me.PicSt5_Szak2_Hou0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_6.TabIndex = 299
        Me.PicSt5_Szak2_Hou0_6.TabStop = False
        Me.PicSt5_Szak2_Hou0_6.Visible = False
        '
        'PicSt5_Szak2_Hou0_4_BKf00
        '
        Me.PicSt5_Szak2_Hou0_4_BKf00.Location = New System.Drawing.Point(0, 170)
        Me.PicSt5_Szak2_Hou0_4_BKf00.Name = "PicSt5_Szak2_Hou0_4_BKf00"
        Me.PicSt5_Szak2_Hou0_4_BKf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_4_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_4_BKf00.TabIndex = 300
        Me.PicSt5_Szak2_Hou0_4_BKf00.TabStop = False
        Me.PicSt5_Szak2_Hou0_4_BKf00.Visible = False
        '
        'PicSt5_Szak2_Hou0_4_BKf01
        '
        Me.PicSt5_Szak2_Hou0_4_BKf01.Location = New System.Drawing.Point(27, 170)
        Me.PicSt5_Szak2_Hou0_4_BKf01.Name = "PicSt5_Szak2_Hou0_4_BKf01"
        Me.PicSt5_Szak2_Hou0_4_BKf01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_4_BKf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_4_BKf01.TabIndex = 301
        Me.PicSt5_Szak2_Hou0_4_BKf01.TabStop = False
        Me.PicSt5_Szak2_Hou0_4_BKf01.Visible = False
        '
        'PicSt5_Szak2_Robo0_1
        '
        Me.PicSt5_Szak2_Robo0_1.Location = New System.Drawing.Point(52, 170)
        Me.PicSt5_Szak2_Robo0_1.Name = "PicSt5_Szak2_Robo0_1"
        Me.PicSt5_Szak2_Robo0_1.Size = New System.Drawing.Size(18, 16)
        Me.PicSt5_Szak2_Robo0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_1.TabIndex = 302
        Me.PicSt5_Szak2_Robo0_1.TabStop = False
        Me.PicSt5_Szak2_Robo0_1.Visible = False
        '
        'PicSt5_Szak2_Robo0_2
        '
        Me.PicSt5_Szak2_Robo0_2.Location = New System.Drawing.Point(76, 170)
        Me.PicSt5_Szak2_Robo0_2.Name = "PicSt5_Szak2_Robo0_2"
        Me.PicSt5_Szak2_Robo0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_2.TabIndex = 303
        Me.PicSt5_Szak2_Robo0_2.TabStop = False
        Me.PicSt5_Szak2_Robo0_2.Visible = False
        '
        'PicSt5_Szak2_Robo0_3
        '
        Me.PicSt5_Szak2_Robo0_3.Location = New System.Drawing.Point(101, 170)
        Me.PicSt5_Szak2_Robo0_3.Name = "PicSt5_Szak2_Robo0_3"
        Me.PicSt5_Szak2_Robo0_3.Size = New System.Drawing.Size(20, 16)
        Me.PicSt5_Szak2_Robo0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_3.TabIndex = 304
        Me.PicSt5_Szak2_Robo0_3.TabStop = False
        Me.PicSt5_Szak2_Robo0_3.Visible = False
        '
        'PicSt5_Szak2_Robo0_4
        '
        Me.PicSt5_Szak2_Robo0_4.Location = New System.Drawing.Point(127, 170)
        Me.PicSt5_Szak2_Robo0_4.Name = "PicSt5_Szak2_Robo0_4"
        Me.PicSt5_Szak2_Robo0_4.Size = New System.Drawing.Size(21, 16)
        Me.PicSt5_Szak2_Robo0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_4.TabIndex = 305
        Me.PicSt5_Szak2_Robo0_4.TabStop = False
        Me.PicSt5_Szak2_Robo0_4.Visible = False
        '
        'PicSt5_Szak2_Robo0_5
        '
        Me.PicSt5_Szak2_Robo0_5.Location = New System.Drawing.Point(155, 170)
        Me.PicSt5_Szak2_Robo0_5.Name = "PicSt5_Szak2_Robo0_5"
        Me.PicSt5_Szak2_Robo0_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_5.TabIndex = 306
        Me.PicSt5_Szak2_Robo0_5.TabStop = False
        Me.PicSt5_Szak2_Robo0_5.Visible = False
        '
        'PicSt5_Szak2_Robo0_6
        '
        Me.PicSt5_Szak2_Robo0_6.Location = New System.Drawing.Point(179, 170)
        Me.PicSt5_Szak2_Robo0_6.Name = "PicSt5_Szak2_Robo0_6"
        Me.PicSt5_Szak2_Robo0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_6.TabIndex = 307
        Me.PicSt5_Szak2_Robo0_6.TabStop = False
        Me.PicSt5_Szak2_Robo0_6.Visible = False
        '
        'PicSt5_Szak2_Robo0_7
        '
        Me.PicSt5_Szak2_Robo0_7.Location = New System.Drawing.Point(204, 170)
        Me.PicSt5_Szak2_Robo0_7.Name = "PicSt5_Szak2_Robo0_7"
        Me.PicSt5_Szak2_Robo0_7.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_7.TabIndex = 308
        Me.PicSt5_Szak2_Robo0_7.TabStop = False
        Me.PicSt5_Szak2_Robo0_7.Visible = False
        '
        'PicSt5_Szak2_Robo0_8
        '
        Me.PicSt5_Szak2_Robo0_8.Location = New System.Drawing.Point(229, 170)
        Me.PicSt5_Szak2_Robo0_8.Name = "PicSt5_Szak2_Robo0_8"
        Me.PicSt5_Szak2_Robo0_8.Size = New System.Drawing.Size(20, 16)
        Me.PicSt5_Szak2_Robo0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_8.TabIndex = 309
        Me.PicSt5_Szak2_Robo0_8.TabStop = False
        Me.PicSt5_Szak2_Robo0_8.Visible = False
        '
        'PicSt5_Szak2_Robo0_9
        '
        Me.PicSt5_Szak2_Robo0_9.Location = New System.Drawing.Point(255, 170)
        Me.PicSt5_Szak2_Robo0_9.Name = "PicSt5_Szak2_Robo0_9"
        Me.PicSt5_Szak2_Robo0_9.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_9.TabIndex = 310
        Me.PicSt5_Szak2_Robo0_9.TabStop = False
        Me.PicSt5_Szak2_Robo0_9.Visible = False
        '
        'PicSt5_Szak2_Robo0_10
        '
        Me.PicSt5_Szak2_Robo0_10.Location = New System.Drawing.Point(280, 170)
        Me.PicSt5_Szak2_Robo0_10.Name = "PicSt5_Szak2_Robo0_10"
        Me.PicSt5_Szak2_Robo0_10.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_10.TabIndex = 311
        Me.PicSt5_Szak2_Robo0_10.TabStop = False
        Me.PicSt5_Szak2_Robo0_10.Visible = False
        '
        'PicSt5_Szak2_Robo0_11
        '
        Me.PicSt5_Szak2_Robo0_11.Location = New System.Drawing.Point(305, 170)
        Me.PicSt5_Szak2_Robo0_11.Name = "PicSt5_Szak2_Robo0_11"
        Me.PicSt5_Szak2_Robo0_11.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_11.TabIndex = 312
        Me.PicSt5_Szak2_Robo0_11.TabStop = False
        Me.PicSt5_Szak2_Robo0_11.Visible = False
        '
        'PicSt5_Szak2_Robo0_12
        '
        Me.PicSt5_Szak2_Robo0_12.Location = New System.Drawing.Point(331, 170)
        Me.PicSt5_Szak2_Robo0_12.Name = "PicSt5_Szak2_Robo0_12"
        Me.PicSt5_Szak2_Robo0_12.Size = New System.Drawing.Size(20, 16)
        Me.PicSt5_Szak2_Robo0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_12.TabIndex = 313
        Me.PicSt5_Szak2_Robo0_12.TabStop = False
        Me.PicSt5_Szak2_Robo0_12.Visible = False
        '
        'PicSt5_Szak2_Robo0_13
        '
        Me.PicSt5_Szak2_Robo0_13.Location = New System.Drawing.Point(356, 170)
        Me.PicSt5_Szak2_Robo0_13.Name = "PicSt5_Szak2_Robo0_13"
        Me.PicSt5_Szak2_Robo0_13.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_13.TabIndex = 314
        Me.PicSt5_Szak2_Robo0_13.TabStop = False
        Me.PicSt5_Szak2_Robo0_13.Visible = False
        '
        'PicSt5_Szak2_Robo0_14
        '
        Me.PicSt5_Szak2_Robo0_14.Location = New System.Drawing.Point(381, 170)
        Me.PicSt5_Szak2_Robo0_14.Name = "PicSt5_Szak2_Robo0_14"
        Me.PicSt5_Szak2_Robo0_14.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_14.TabIndex = 315
        Me.PicSt5_Szak2_Robo0_14.TabStop = False
        Me.PicSt5_Szak2_Robo0_14.Visible = False
        '
        'PicSt5_Szak2_Robo0_15
        '
        Me.PicSt5_Szak2_Robo0_15.Location = New System.Drawing.Point(405, 170)
        Me.PicSt5_Szak2_Robo0_15.Name = "PicSt5_Szak2_Robo0_15"
        Me.PicSt5_Szak2_Robo0_15.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_15.TabIndex = 316
        Me.PicSt5_Szak2_Robo0_15.TabStop = False
        Me.PicSt5_Szak2_Robo0_15.Visible = False
        '
        'PicSt5_Szak2_Robo0_8_Bkf00
        '
        Me.PicSt5_Szak2_Robo0_8_Bkf00.Location = New System.Drawing.Point(429, 170)
        Me.PicSt5_Szak2_Robo0_8_Bkf00.Name = "PicSt5_Szak2_Robo0_8_Bkf00"
        Me.PicSt5_Szak2_Robo0_8_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt5_Szak2_Robo0_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_8_Bkf00.TabIndex = 317
        Me.PicSt5_Szak2_Robo0_8_Bkf00.TabStop = False
        Me.PicSt5_Szak2_Robo0_8_Bkf00.Visible = False
        '
        'PicSt5_Szak2_Robo0_9_Bkf00
        '
        Me.PicSt5_Szak2_Robo0_9_Bkf00.Location = New System.Drawing.Point(453, 170)
        Me.PicSt5_Szak2_Robo0_9_Bkf00.Name = "PicSt5_Szak2_Robo0_9_Bkf00"
        Me.PicSt5_Szak2_Robo0_9_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt5_Szak2_Robo0_9_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_9_Bkf00.TabIndex = 318
        Me.PicSt5_Szak2_Robo0_9_Bkf00.TabStop = False
        Me.PicSt5_Szak2_Robo0_9_Bkf00.Visible = False
        '
        'PicSt5_Szak2_Robo0_8_Val00
        '
        Me.PicSt5_Szak2_Robo0_8_Val00.Location = New System.Drawing.Point(476, 170)
        Me.PicSt5_Szak2_Robo0_8_Val00.Name = "PicSt5_Szak2_Robo0_8_Val00"
        Me.PicSt5_Szak2_Robo0_8_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt5_Szak2_Robo0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_8_Val00.TabIndex = 319
        Me.PicSt5_Szak2_Robo0_8_Val00.TabStop = False
        Me.PicSt5_Szak2_Robo0_8_Val00.Visible = False
        '
        'PicSt5_Szak2_Hou0_4_Val00
        '
        Me.PicSt5_Szak2_Hou0_4_Val00.Location = New System.Drawing.Point(499, 170)
        Me.PicSt5_Szak2_Hou0_4_Val00.Name = "PicSt5_Szak2_Hou0_4_Val00"
        Me.PicSt5_Szak2_Hou0_4_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt5_Szak2_Hou0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_4_Val00.TabIndex = 320
        Me.PicSt5_Szak2_Hou0_4_Val00.TabStop = False
        Me.PicSt5_Szak2_Hou0_4_Val00.Visible = False
        '
        'PicSt5_Szak2_Hou0_5_Val00
        '
        Me.PicSt5_Szak2_Hou0_5_Val00.Location = New System.Drawing.Point(520, 170)
        Me.PicSt5_Szak2_Hou0_5_Val00.Name = "PicSt5_Szak2_Hou0_5_Val00"
        Me.PicSt5_Szak2_Hou0_5_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt5_Szak2_Hou0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_5_Val00.TabIndex = 321
        Me.PicSt5_Szak2_Hou0_5_Val00.TabStop = False
        Me.PicSt5_Szak2_Hou0_5_Val00.Visible = False
        '
        'PicSt5_Szak2_Hou0_5_Val01
        '
        Me.PicSt5_Szak2_Hou0_5_Val01.Location = New System.Drawing.Point(541, 170)
        Me.PicSt5_Szak2_Hou0_5_Val01.Name = "PicSt5_Szak2_Hou0_5_Val01"
        Me.PicSt5_Szak2_Hou0_5_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_5_Val01.TabIndex = 322
        Me.PicSt5_Szak2_Hou0_5_Val01.TabStop = False
        Me.PicSt5_Szak2_Hou0_5_Val01.Visible = False
        '
        'PicSt5_Szak2_Hou0_5_Val02
        '
        Me.PicSt5_Szak2_Hou0_5_Val02.Location = New System.Drawing.Point(565, 170)
        Me.PicSt5_Szak2_Hou0_5_Val02.Name = "PicSt5_Szak2_Hou0_5_Val02"
        Me.PicSt5_Szak2_Hou0_5_Val02.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_5_Val02.TabIndex = 323
        Me.PicSt5_Szak2_Hou0_5_Val02.TabStop = False
        Me.PicSt5_Szak2_Hou0_5_Val02.Visible = False
        '
        'PicSt5_Szak2_Hou0_4_Val01
        '
        Me.PicSt5_Szak2_Hou0_4_Val01.Location = New System.Drawing.Point(589, 170)
        Me.PicSt5_Szak2_Hou0_4_Val01.Name = "PicSt5_Szak2_Hou0_4_Val01"
        Me.PicSt5_Szak2_Hou0_4_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Hou0_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Hou0_4_Val01.TabIndex = 324
        Me.PicSt5_Szak2_Hou0_4_Val01.TabStop = False
        Me.PicSt5_Szak2_Hou0_4_Val01.Visible = False
        '
        'PicSt5_Szak2_Robo0_12_Val00
        '
        Me.PicSt5_Szak2_Robo0_12_Val00.Location = New System.Drawing.Point(615, 170)
        Me.PicSt5_Szak2_Robo0_12_Val00.Name = "PicSt5_Szak2_Robo0_12_Val00"
        Me.PicSt5_Szak2_Robo0_12_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt5_Szak2_Robo0_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_12_Val00.TabIndex = 325
        Me.PicSt5_Szak2_Robo0_12_Val00.TabStop = False
        Me.PicSt5_Szak2_Robo0_12_Val00.Visible = False
        '
        'PicSt5_Szak2_Robo0_15_Val00
        '
        Me.PicSt5_Szak2_Robo0_15_Val00.Location = New System.Drawing.Point(637, 170)
        Me.PicSt5_Szak2_Robo0_15_Val00.Name = "PicSt5_Szak2_Robo0_15_Val00"
        Me.PicSt5_Szak2_Robo0_15_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_15_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_15_Val00.TabIndex = 326
        Me.PicSt5_Szak2_Robo0_15_Val00.TabStop = False
        Me.PicSt5_Szak2_Robo0_15_Val00.Visible = False
        '
        'PicSt5_Szak2_Robo0_8_Val01
        '
        Me.PicSt5_Szak2_Robo0_8_Val01.Location = New System.Drawing.Point(661, 170)
        Me.PicSt5_Szak2_Robo0_8_Val01.Name = "PicSt5_Szak2_Robo0_8_Val01"
        Me.PicSt5_Szak2_Robo0_8_Val01.Size = New System.Drawing.Size(20, 16)
        Me.PicSt5_Szak2_Robo0_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_8_Val01.TabIndex = 327
        Me.PicSt5_Szak2_Robo0_8_Val01.TabStop = False
        Me.PicSt5_Szak2_Robo0_8_Val01.Visible = False
        '
        'PicSt5_Szak2_Robo0_12_Val01
        '
        Me.PicSt5_Szak2_Robo0_12_Val01.Location = New System.Drawing.Point(688, 170)
        Me.PicSt5_Szak2_Robo0_12_Val01.Name = "PicSt5_Szak2_Robo0_12_Val01"
        Me.PicSt5_Szak2_Robo0_12_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_12_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_12_Val01.TabIndex = 328
        Me.PicSt5_Szak2_Robo0_12_Val01.TabStop = False
        Me.PicSt5_Szak2_Robo0_12_Val01.Visible = False
        '
        'PicSt5_Szak2_Robo0_5_Val00
        '
        Me.PicSt5_Szak2_Robo0_5_Val00.Location = New System.Drawing.Point(712, 170)
        Me.PicSt5_Szak2_Robo0_5_Val00.Name = "PicSt5_Szak2_Robo0_5_Val00"
        Me.PicSt5_Szak2_Robo0_5_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_5_Val00.TabIndex = 329
        Me.PicSt5_Szak2_Robo0_5_Val00.TabStop = False
        Me.PicSt5_Szak2_Robo0_5_Val00.Visible = False
        '
        'PicSt5_Szak2_Robo0_5_Val01
        '
        Me.PicSt5_Szak2_Robo0_5_Val01.Location = New System.Drawing.Point(737, 170)
        Me.PicSt5_Szak2_Robo0_5_Val01.Name = "PicSt5_Szak2_Robo0_5_Val01"
        Me.PicSt5_Szak2_Robo0_5_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt5_Szak2_Robo0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt5_Szak2_Robo0_5_Val01.TabIndex = 330
        Me.PicSt5_Szak2_Robo0_5_Val01.TabStop = False
        Me.PicSt5_Szak2_Robo0_5_Val01.Visible = False
        '
        'PicSzak5
        '
        Me.PicSzak5.Location = New System.Drawing.Point(761, 170)
        Me.PicSzak5.Name = "PicSzak5"
        Me.PicSzak5.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5.TabIndex = 331
        Me.PicSzak5.TabStop = False
        Me.PicSzak5.Visible = False
        '
        'PicSzak5_Bkf00
        '
        Me.PicSzak5_Bkf00.Location = New System.Drawing.Point(787, 170)
        Me.PicSzak5_Bkf00.Name = "PicSzak5_Bkf00"
        Me.PicSzak5_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_Bkf00.TabIndex = 332
        Me.PicSzak5_Bkf00.TabStop = False
        Me.PicSzak5_Bkf00.Visible = False
        '
        'PicSzak5_Val00
        '
        Me.PicSzak5_Val00.Location = New System.Drawing.Point(811, 170)
        Me.PicSzak5_Val00.Name = "PicSzak5_Val00"
        Me.PicSzak5_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_Val00.TabIndex = 333
        Me.PicSzak5_Val00.TabStop = False
        Me.PicSzak5_Val00.Visible = False
        '
        'PicSzak5_Val01
        '
        Me.PicSzak5_Val01.Location = New System.Drawing.Point(835, 170)
        Me.PicSzak5_Val01.Name = "PicSzak5_Val01"
        Me.PicSzak5_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_Val01.TabIndex = 334
        Me.PicSzak5_Val01.TabStop = False
        Me.PicSzak5_Val01.Visible = False
        '
        'PicSzak5_Val02
        '
        Me.PicSzak5_Val02.Location = New System.Drawing.Point(857, 170)
        Me.PicSzak5_Val02.Name = "PicSzak5_Val02"
        Me.PicSzak5_Val02.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak5_Val02.TabIndex = 335
        Me.PicSzak5_Val02.TabStop = False
        Me.PicSzak5_Val02.Visible = False
        '
        'PicSt4_Szak5_Hou0_0
        '
        Me.PicSt4_Szak5_Hou0_0.Location = New System.Drawing.Point(880, 170)
        Me.PicSt4_Szak5_Hou0_0.Name = "PicSt4_Szak5_Hou0_0"
        Me.PicSt4_Szak5_Hou0_0.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Hou0_0.TabIndex = 336
        Me.PicSt4_Szak5_Hou0_0.TabStop = False
        Me.PicSt4_Szak5_Hou0_0.Visible = False
        '
        'PicSt4_Szak5_Hou0_1
        '
        Me.PicSt4_Szak5_Hou0_1.Location = New System.Drawing.Point(905, 170)
        Me.PicSt4_Szak5_Hou0_1.Name = "PicSt4_Szak5_Hou0_1"
        Me.PicSt4_Szak5_Hou0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Hou0_1.TabIndex = 337
        Me.PicSt4_Szak5_Hou0_1.TabStop = False
        Me.PicSt4_Szak5_Hou0_1.Visible = False
        '
        'PicSt4_Szak5_Hou0_2
        '
        Me.PicSt4_Szak5_Hou0_2.Location = New System.Drawing.Point(929, 170)
        Me.PicSt4_Szak5_Hou0_2.Name = "PicSt4_Szak5_Hou0_2"
        Me.PicSt4_Szak5_Hou0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Hou0_2.TabIndex = 338
        Me.PicSt4_Szak5_Hou0_2.TabStop = False
        Me.PicSt4_Szak5_Hou0_2.Visible = False
        '
        'PicSt4_Szak5_Hou0_3
        '
        Me.PicSt4_Szak5_Hou0_3.Location = New System.Drawing.Point(955, 170)
        Me.PicSt4_Szak5_Hou0_3.Name = "PicSt4_Szak5_Hou0_3"
        Me.PicSt4_Szak5_Hou0_3.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak5_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Hou0_3.TabIndex = 339
        Me.PicSt4_Szak5_Hou0_3.TabStop = False
        Me.PicSt4_Szak5_Hou0_3.Visible = False

    End Sub

End Class
