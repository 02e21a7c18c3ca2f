Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ:以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'PicSt4_Szak5_Hou0_2_Val00
        '
        Me.PicSt4_Szak5_Hou0_2_Val00.Location = New System.Drawing.Point(977, 170)
        Me.PicSt4_Szak5_Hou0_2_Val00.Name = "PicSt4_Szak5_Hou0_2_Val00"
        Me.PicSt4_Szak5_Hou0_2_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Hou0_2_Val00.TabIndex = 340
        Me.PicSt4_Szak5_Hou0_2_Val00.TabStop = False
        Me.PicSt4_Szak5_Hou0_2_Val00.Visible = False
        '
        'PicSt4_Szak5_Hou0_3_Val00
        '
        Me.PicSt4_Szak5_Hou0_3_Val00.Location = New System.Drawing.Point(1001, 170)
        Me.PicSt4_Szak5_Hou0_3_Val00.Name = "PicSt4_Szak5_Hou0_3_Val00"
        Me.PicSt4_Szak5_Hou0_3_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Hou0_3_Val00.TabIndex = 341
        Me.PicSt4_Szak5_Hou0_3_Val00.TabStop = False
        Me.PicSt4_Szak5_Hou0_3_Val00.Visible = False
        '
        'PicSt4_Szak5_Robo0_1
        '
        Me.PicSt4_Szak5_Robo0_1.Location = New System.Drawing.Point(1025, 170)
        Me.PicSt4_Szak5_Robo0_1.Name = "PicSt4_Szak5_Robo0_1"
        Me.PicSt4_Szak5_Robo0_1.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak5_Robo0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_1.TabIndex = 342
        Me.PicSt4_Szak5_Robo0_1.TabStop = False
        Me.PicSt4_Szak5_Robo0_1.Visible = False
        '
        'PicSt4_Szak5_Robo0_2
        '
        Me.PicSt4_Szak5_Robo0_2.Location = New System.Drawing.Point(1048, 170)
        Me.PicSt4_Szak5_Robo0_2.Name = "PicSt4_Szak5_Robo0_2"
        Me.PicSt4_Szak5_Robo0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_2.TabIndex = 343
        Me.PicSt4_Szak5_Robo0_2.TabStop = False
        Me.PicSt4_Szak5_Robo0_2.Visible = False
        '
        'PicSt4_Szak5_Robo0_3
        '
        Me.PicSt4_Szak5_Robo0_3.Location = New System.Drawing.Point(1073, 170)
        Me.PicSt4_Szak5_Robo0_3.Name = "PicSt4_Szak5_Robo0_3"
        Me.PicSt4_Szak5_Robo0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_3.TabIndex = 344
        Me.PicSt4_Szak5_Robo0_3.TabStop = False
        Me.PicSt4_Szak5_Robo0_3.Visible = False
        '
        'PicSt4_Szak5_Robo0_4
        '
        Me.PicSt4_Szak5_Robo0_4.Location = New System.Drawing.Point(1099, 170)
        Me.PicSt4_Szak5_Robo0_4.Name = "PicSt4_Szak5_Robo0_4"
        Me.PicSt4_Szak5_Robo0_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_4.TabIndex = 345
        Me.PicSt4_Szak5_Robo0_4.TabStop = False
        Me.PicSt4_Szak5_Robo0_4.Visible = False
        '
        'PicSt4_Szak5_Robo0_5
        '
        Me.PicSt4_Szak5_Robo0_5.Location = New System.Drawing.Point(1123, 170)
        Me.PicSt4_Szak5_Robo0_5.Name = "PicSt4_Szak5_Robo0_5"
        Me.PicSt4_Szak5_Robo0_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_5.TabIndex = 346
        Me.PicSt4_Szak5_Robo0_5.TabStop = False
        Me.PicSt4_Szak5_Robo0_5.Visible = False
        '
        'PicSt4_Szak5_Robo0_7
        '
        Me.PicSt4_Szak5_Robo0_7.Location = New System.Drawing.Point(1147, 170)
        Me.PicSt4_Szak5_Robo0_7.Name = "PicSt4_Szak5_Robo0_7"
        Me.PicSt4_Szak5_Robo0_7.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_7.TabIndex = 347
        Me.PicSt4_Szak5_Robo0_7.TabStop = False
        Me.PicSt4_Szak5_Robo0_7.Visible = False
        '
        'PicSt4_Szak5_Robo0_6
        '
        Me.PicSt4_Szak5_Robo0_6.Location = New System.Drawing.Point(1172, 170)
        Me.PicSt4_Szak5_Robo0_6.Name = "PicSt4_Szak5_Robo0_6"
        Me.PicSt4_Szak5_Robo0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_6.TabIndex = 348
        Me.PicSt4_Szak5_Robo0_6.TabStop = False
        Me.PicSt4_Szak5_Robo0_6.Visible = False
        '
        'PicSt4_Szak5_Robo0_8
        '
        Me.PicSt4_Szak5_Robo0_8.Location = New System.Drawing.Point(1196, 170)
        Me.PicSt4_Szak5_Robo0_8.Name = "PicSt4_Szak5_Robo0_8"
        Me.PicSt4_Szak5_Robo0_8.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_8.TabIndex = 349
        Me.PicSt4_Szak5_Robo0_8.TabStop = False
        Me.PicSt4_Szak5_Robo0_8.Visible = False
        '
        'PicSt4_Szak5_Robo0_9
        '
        Me.PicSt4_Szak5_Robo0_9.Location = New System.Drawing.Point(0, 192)
        Me.PicSt4_Szak5_Robo0_9.Name = "PicSt4_Szak5_Robo0_9"
        Me.PicSt4_Szak5_Robo0_9.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_9.TabIndex = 350
        Me.PicSt4_Szak5_Robo0_9.TabStop = False
        Me.PicSt4_Szak5_Robo0_9.Visible = False
        '
        'PicSt4_Szak5_Robo0_10
        '
        Me.PicSt4_Szak5_Robo0_10.Location = New System.Drawing.Point(27, 192)
        Me.PicSt4_Szak5_Robo0_10.Name = "PicSt4_Szak5_Robo0_10"
        Me.PicSt4_Szak5_Robo0_10.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_10.TabIndex = 351
        Me.PicSt4_Szak5_Robo0_10.TabStop = False
        Me.PicSt4_Szak5_Robo0_10.Visible = False
        '
        'PicSt4_Szak5_Robo0_7_Bkf00
        '
        Me.PicSt4_Szak5_Robo0_7_Bkf00.Location = New System.Drawing.Point(52, 192)
        Me.PicSt4_Szak5_Robo0_7_Bkf00.Name = "PicSt4_Szak5_Robo0_7_Bkf00"
        Me.PicSt4_Szak5_Robo0_7_Bkf00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Szak5_Robo0_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_7_Bkf00.TabIndex = 352
        Me.PicSt4_Szak5_Robo0_7_Bkf00.TabStop = False
        Me.PicSt4_Szak5_Robo0_7_Bkf00.Visible = False
        '
        'PicSt4_Szak5_Robo0_10_Val00
        '
        Me.PicSt4_Szak5_Robo0_10_Val00.Location = New System.Drawing.Point(76, 192)
        Me.PicSt4_Szak5_Robo0_10_Val00.Name = "PicSt4_Szak5_Robo0_10_Val00"
        Me.PicSt4_Szak5_Robo0_10_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak5_Robo0_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_10_Val00.TabIndex = 353
        Me.PicSt4_Szak5_Robo0_10_Val00.TabStop = False
        Me.PicSt4_Szak5_Robo0_10_Val00.Visible = False
        '
        'PicSt4_Szak5_Robo0_7_Val00
        '
        Me.PicSt4_Szak5_Robo0_7_Val00.Location = New System.Drawing.Point(101, 192)
        Me.PicSt4_Szak5_Robo0_7_Val00.Name = "PicSt4_Szak5_Robo0_7_Val00"
        Me.PicSt4_Szak5_Robo0_7_Val00.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Szak5_Robo0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_7_Val00.TabIndex = 354
        Me.PicSt4_Szak5_Robo0_7_Val00.TabStop = False
        Me.PicSt4_Szak5_Robo0_7_Val00.Visible = False
        '
        'PicSt4_Szak5_Robo0_4_Val00
        '
        Me.PicSt4_Szak5_Robo0_4_Val00.Location = New System.Drawing.Point(127, 192)
        Me.PicSt4_Szak5_Robo0_4_Val00.Name = "PicSt4_Szak5_Robo0_4_Val00"
        Me.PicSt4_Szak5_Robo0_4_Val00.Size = New System.Drawing.Size(21, 16)
        Me.PicSt4_Szak5_Robo0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak5_Robo0_4_Val00.TabIndex = 355
        Me.PicSt4_Szak5_Robo0_4_Val00.TabStop = False
        Me.PicSt4_Szak5_Robo0_4_Val00.Visible = False
        '
        'PicSzak7_Hou00
        '
        Me.PicSzak7_Hou00.Location = New System.Drawing.Point(155, 192)
        Me.PicSzak7_Hou00.Name = "PicSzak7_Hou00"
        Me.PicSzak7_Hou00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou00.TabIndex = 356
        Me.PicSzak7_Hou00.TabStop = False
        Me.PicSzak7_Hou00.Visible = False
        '
        'PicSzak7_Hou01
        '
        Me.PicSzak7_Hou01.Location = New System.Drawing.Point(179, 192)
        Me.PicSzak7_Hou01.Name = "PicSzak7_Hou01"
        Me.PicSzak7_Hou01.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_Hou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou01.TabIndex = 357
        Me.PicSzak7_Hou01.TabStop = False
        Me.PicSzak7_Hou01.Visible = False
        '
        'PicSzak7_Hou01_Bkf00
        '
        Me.PicSzak7_Hou01_Bkf00.Location = New System.Drawing.Point(204, 192)
        Me.PicSzak7_Hou01_Bkf00.Name = "PicSzak7_Hou01_Bkf00"
        Me.PicSzak7_Hou01_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_Hou01_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou01_Bkf00.TabIndex = 358
        Me.PicSzak7_Hou01_Bkf00.TabStop = False
        Me.PicSzak7_Hou01_Bkf00.Visible = False
        '
        'PicSzak7_Hou02_Val00
        '
        Me.PicSzak7_Hou02_Val00.Location = New System.Drawing.Point(229, 192)
        Me.PicSzak7_Hou02_Val00.Name = "PicSzak7_Hou02_Val00"
        Me.PicSzak7_Hou02_Val00.Size = New System.Drawing.Size(20, 16)
        Me.PicSzak7_Hou02_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou02_Val00.TabIndex = 359
        Me.PicSzak7_Hou02_Val00.TabStop = False
        Me.PicSzak7_Hou02_Val00.Visible = False
        '
        'PicSzak7_Hou02
        '
        Me.PicSzak7_Hou02.Location = New System.Drawing.Point(255, 192)
        Me.PicSzak7_Hou02.Name = "PicSzak7_Hou02"
        Me.PicSzak7_Hou02.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_Hou02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou02.TabIndex = 360
        Me.PicSzak7_Hou02.TabStop = False
        Me.PicSzak7_Hou02.Visible = False
        '
        'PicSt4_Szak7_Hou0_3
        '
        Me.PicSt4_Szak7_Hou0_3.Location = New System.Drawing.Point(280, 192)
        Me.PicSt4_Szak7_Hou0_3.Name = "PicSt4_Szak7_Hou0_3"
        Me.PicSt4_Szak7_Hou0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_3.TabIndex = 361
        Me.PicSt4_Szak7_Hou0_3.TabStop = False
        Me.PicSt4_Szak7_Hou0_3.Visible = False
        '
        'PicSt4_Szak7_Hou0_4
        '
        Me.PicSt4_Szak7_Hou0_4.Location = New System.Drawing.Point(305, 192)
        Me.PicSt4_Szak7_Hou0_4.Name = "PicSt4_Szak7_Hou0_4"
        Me.PicSt4_Szak7_Hou0_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_4.TabIndex = 362
        Me.PicSt4_Szak7_Hou0_4.TabStop = False
        Me.PicSt4_Szak7_Hou0_4.Visible = False
        '
        'PicSt4_Szak7_Hou0_5
        '
        Me.PicSt4_Szak7_Hou0_5.Location = New System.Drawing.Point(331, 192)
        Me.PicSt4_Szak7_Hou0_5.Name = "PicSt4_Szak7_Hou0_5"
        Me.PicSt4_Szak7_Hou0_5.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Szak7_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_5.TabIndex = 363
        Me.PicSt4_Szak7_Hou0_5.TabStop = False
        Me.PicSt4_Szak7_Hou0_5.Visible = False
        '
        'PicSt4_Szak7_Hou0_6
        '
        Me.PicSt4_Szak7_Hou0_6.Location = New System.Drawing.Point(356, 192)
        Me.PicSt4_Szak7_Hou0_6.Name = "PicSt4_Szak7_Hou0_6"
        Me.PicSt4_Szak7_Hou0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_6.TabIndex = 364
        Me.PicSt4_Szak7_Hou0_6.TabStop = False
        Me.PicSt4_Szak7_Hou0_6.Visible = False
        '
        'PicSt4_Szak7_Hou0_7
        '
        Me.PicSt4_Szak7_Hou0_7.Location = New System.Drawing.Point(381, 192)
        Me.PicSt4_Szak7_Hou0_7.Name = "PicSt4_Szak7_Hou0_7"
        Me.PicSt4_Szak7_Hou0_7.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_7.TabIndex = 365
        Me.PicSt4_Szak7_Hou0_7.TabStop = False
        Me.PicSt4_Szak7_Hou0_7.Visible = False
        '
        'PicSt4_Szak7_Hou0_8
        '
        Me.PicSt4_Szak7_Hou0_8.Location = New System.Drawing.Point(405, 192)
        Me.PicSt4_Szak7_Hou0_8.Name = "PicSt4_Szak7_Hou0_8"
        Me.PicSt4_Szak7_Hou0_8.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_8.TabIndex = 366
        Me.PicSt4_Szak7_Hou0_8.TabStop = False
        Me.PicSt4_Szak7_Hou0_8.Visible = False
        '
        'PicSt4_Szak7_Hou0_6_Bkf00
        '
        Me.PicSt4_Szak7_Hou0_6_Bkf00.Location = New System.Drawing.Point(429, 192)
        Me.PicSt4_Szak7_Hou0_6_Bkf00.Name = "PicSt4_Szak7_Hou0_6_Bkf00"
        Me.PicSt4_Szak7_Hou0_6_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak7_Hou0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_6_Bkf00.TabIndex = 367
        Me.PicSt4_Szak7_Hou0_6_Bkf00.TabStop = False
        Me.PicSt4_Szak7_Hou0_6_Bkf00.Visible = False
        '
        'PicSzak7_Hou02_Val01
        '
        Me.PicSzak7_Hou02_Val01.Location = New System.Drawing.Point(453, 192)
        Me.PicSzak7_Hou02_Val01.Name = "PicSzak7_Hou02_Val01"
        Me.PicSzak7_Hou02_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak7_Hou02_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou02_Val01.TabIndex = 368
        Me.PicSzak7_Hou02_Val01.TabStop = False
        Me.PicSzak7_Hou02_Val01.Visible = False
        '
        'PicSt4_Szak7_Hou0_8_Val00
        '
        Me.PicSt4_Szak7_Hou0_8_Val00.Location = New System.Drawing.Point(476, 192)
        Me.PicSt4_Szak7_Hou0_8_Val00.Name = "PicSt4_Szak7_Hou0_8_Val00"
        Me.PicSt4_Szak7_Hou0_8_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Szak7_Hou0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_8_Val00.TabIndex = 369
        Me.PicSt4_Szak7_Hou0_8_Val00.TabStop = False
        Me.PicSt4_Szak7_Hou0_8_Val00.Visible = False
        '
        'PicSt4_Szak7_Hou0_6_Val00
        '
        Me.PicSt4_Szak7_Hou0_6_Val00.Location = New System.Drawing.Point(499, 192)
        Me.PicSt4_Szak7_Hou0_6_Val00.Name = "PicSt4_Szak7_Hou0_6_Val00"
        Me.PicSt4_Szak7_Hou0_6_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Szak7_Hou0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_6_Val00.TabIndex = 370
        Me.PicSt4_Szak7_Hou0_6_Val00.TabStop = False
        Me.PicSt4_Szak7_Hou0_6_Val00.Visible = False
        '
        'PicSt4_Szak7_Hou0_6_Val01
        '
        Me.PicSt4_Szak7_Hou0_6_Val01.Location = New System.Drawing.Point(520, 192)
        Me.PicSt4_Szak7_Hou0_6_Val01.Name = "PicSt4_Szak7_Hou0_6_Val01"
        Me.PicSt4_Szak7_Hou0_6_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Szak7_Hou0_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_6_Val01.TabIndex = 371
        Me.PicSt4_Szak7_Hou0_6_Val01.TabStop = False
        Me.PicSt4_Szak7_Hou0_6_Val01.Visible = False
        '
        'PicSzak7_Hou01_Val00
        '
        Me.PicSzak7_Hou01_Val00.Location = New System.Drawing.Point(541, 192)
        Me.PicSzak7_Hou01_Val00.Name = "PicSzak7_Hou01_Val00"
        Me.PicSzak7_Hou01_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7_Hou01_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7_Hou01_Val00.TabIndex = 372
        Me.PicSzak7_Hou01_Val00.TabStop = False
        Me.PicSzak7_Hou01_Val00.Visible = False
        '
        'PicSt4_Szak7_Hou0_6_Val02
        '
        Me.PicSt4_Szak7_Hou0_6_Val02.Location = New System.Drawing.Point(565, 192)
        Me.PicSt4_Szak7_Hou0_6_Val02.Name = "PicSt4_Szak7_Hou0_6_Val02"
        Me.PicSt4_Szak7_Hou0_6_Val02.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_6_Val02.TabIndex = 373
        Me.PicSt4_Szak7_Hou0_6_Val02.TabStop = False
        Me.PicSt4_Szak7_Hou0_6_Val02.Visible = False
        '
        'PicSt4_Szak7_Hou0_6_Val03
        '
        Me.PicSt4_Szak7_Hou0_6_Val03.Location = New System.Drawing.Point(589, 192)
        Me.PicSt4_Szak7_Hou0_6_Val03.Name = "PicSt4_Szak7_Hou0_6_Val03"
        Me.PicSt4_Szak7_Hou0_6_Val03.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Hou0_6_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Hou0_6_Val03.TabIndex = 374
        Me.PicSt4_Szak7_Hou0_6_Val03.TabStop = False
        Me.PicSt4_Szak7_Hou0_6_Val03.Visible = False
        '
        'PicSzak6
        '
        Me.PicSzak6.Location = New System.Drawing.Point(615, 192)
        Me.PicSzak6.Name = "PicSzak6"
        Me.PicSzak6.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak6.TabIndex = 375
        Me.PicSzak6.TabStop = False
        Me.PicSzak6.Visible = False
        '
        'PicSt4_Szak6_Robo0_1
        '
        Me.PicSt4_Szak6_Robo0_1.Location = New System.Drawing.Point(637, 192)
        Me.PicSt4_Szak6_Robo0_1.Name = "PicSt4_Szak6_Robo0_1"
        Me.PicSt4_Szak6_Robo0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_1.TabIndex = 376
        Me.PicSt4_Szak6_Robo0_1.TabStop = False
        Me.PicSt4_Szak6_Robo0_1.Visible = False
        '
        'PicSt4_Szak6_Robo0_2
        '
        Me.PicSt4_Szak6_Robo0_2.Location = New System.Drawing.Point(661, 192)
        Me.PicSt4_Szak6_Robo0_2.Name = "PicSt4_Szak6_Robo0_2"
        Me.PicSt4_Szak6_Robo0_2.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Szak6_Robo0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_2.TabIndex = 377
        Me.PicSt4_Szak6_Robo0_2.TabStop = False
        Me.PicSt4_Szak6_Robo0_2.Visible = False
        '
        'PicSt4_Szak6_Robo0_3
        '
        Me.PicSt4_Szak6_Robo0_3.Location = New System.Drawing.Point(688, 192)
        Me.PicSt4_Szak6_Robo0_3.Name = "PicSt4_Szak6_Robo0_3"
        Me.PicSt4_Szak6_Robo0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_3.TabIndex = 378
        Me.PicSt4_Szak6_Robo0_3.TabStop = False
        Me.PicSt4_Szak6_Robo0_3.Visible = False
        '
        'PicSt4_Szak6_Robo0_4
        '
        Me.PicSt4_Szak6_Robo0_4.Location = New System.Drawing.Point(712, 192)
        Me.PicSt4_Szak6_Robo0_4.Name = "PicSt4_Szak6_Robo0_4"
        Me.PicSt4_Szak6_Robo0_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_4.TabIndex = 379
        Me.PicSt4_Szak6_Robo0_4.TabStop = False
        Me.PicSt4_Szak6_Robo0_4.Visible = False
        '
        'PicSt4_Szak6_Robo0_5
        '
        Me.PicSt4_Szak6_Robo0_5.Location = New System.Drawing.Point(737, 192)
        Me.PicSt4_Szak6_Robo0_5.Name = "PicSt4_Szak6_Robo0_5"
        Me.PicSt4_Szak6_Robo0_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_5.TabIndex = 380
        Me.PicSt4_Szak6_Robo0_5.TabStop = False
        Me.PicSt4_Szak6_Robo0_5.Visible = False
        '
        'PicSt4_Szak6_Robo0_6
        '
        Me.PicSt4_Szak6_Robo0_6.Location = New System.Drawing.Point(761, 192)
        Me.PicSt4_Szak6_Robo0_6.Name = "PicSt4_Szak6_Robo0_6"
        Me.PicSt4_Szak6_Robo0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_6.TabIndex = 381
        Me.PicSt4_Szak6_Robo0_6.TabStop = False
        Me.PicSt4_Szak6_Robo0_6.Visible = False
        '
        'PicSt4_Szak6_Robo0_7
        '
        Me.PicSt4_Szak6_Robo0_7.Location = New System.Drawing.Point(787, 192)
        Me.PicSt4_Szak6_Robo0_7.Name = "PicSt4_Szak6_Robo0_7"
        Me.PicSt4_Szak6_Robo0_7.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_7.TabIndex = 382
        Me.PicSt4_Szak6_Robo0_7.TabStop = False
        Me.PicSt4_Szak6_Robo0_7.Visible = False
        '
        'PicSt4_Szak6_Robo0_8
        '
        Me.PicSt4_Szak6_Robo0_8.Location = New System.Drawing.Point(811, 192)
        Me.PicSt4_Szak6_Robo0_8.Name = "PicSt4_Szak6_Robo0_8"
        Me.PicSt4_Szak6_Robo0_8.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_8.TabIndex = 383
        Me.PicSt4_Szak6_Robo0_8.TabStop = False
        Me.PicSt4_Szak6_Robo0_8.Visible = False
        '
        'PicSt4_Szak6_Robo0_9
        '
        Me.PicSt4_Szak6_Robo0_9.Location = New System.Drawing.Point(835, 192)
        Me.PicSt4_Szak6_Robo0_9.Name = "PicSt4_Szak6_Robo0_9"
        Me.PicSt4_Szak6_Robo0_9.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak6_Robo0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_9.TabIndex = 384
        Me.PicSt4_Szak6_Robo0_9.TabStop = False
        Me.PicSt4_Szak6_Robo0_9.Visible = False
        '
        'PicSt4_Szak6_Robo0_10
        '
        Me.PicSt4_Szak6_Robo0_10.Location = New System.Drawing.Point(857, 192)
        Me.PicSt4_Szak6_Robo0_10.Name = "PicSt4_Szak6_Robo0_10"
        Me.PicSt4_Szak6_Robo0_10.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak6_Robo0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_10.TabIndex = 385
        Me.PicSt4_Szak6_Robo0_10.TabStop = False
        Me.PicSt4_Szak6_Robo0_10.Visible = False
        '
        'PicSt4_Szak6_Robo0_7_Bkf00
        '
        Me.PicSt4_Szak6_Robo0_7_Bkf00.Location = New System.Drawing.Point(880, 192)
        Me.PicSt4_Szak6_Robo0_7_Bkf00.Name = "PicSt4_Szak6_Robo0_7_Bkf00"
        Me.PicSt4_Szak6_Robo0_7_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_7_Bkf00.TabIndex = 386
        Me.PicSt4_Szak6_Robo0_7_Bkf00.TabStop = False
        Me.PicSt4_Szak6_Robo0_7_Bkf00.Visible = False
        '
        'PicSt4_Szak6_Robo0_0_Bkf00
        '
        Me.PicSt4_Szak6_Robo0_0_Bkf00.Location = New System.Drawing.Point(905, 192)
        Me.PicSt4_Szak6_Robo0_0_Bkf00.Name = "PicSt4_Szak6_Robo0_0_Bkf00"
        Me.PicSt4_Szak6_Robo0_0_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_0_Bkf00.TabIndex = 387
        Me.PicSt4_Szak6_Robo0_0_Bkf00.TabStop = False
        Me.PicSt4_Szak6_Robo0_0_Bkf00.Visible = False
        '
        'PicSt4_Szak6_Robo0_7_Val00
        '
        Me.PicSt4_Szak6_Robo0_7_Val00.Location = New System.Drawing.Point(929, 192)
        Me.PicSt4_Szak6_Robo0_7_Val00.Name = "PicSt4_Szak6_Robo0_7_Val00"
        Me.PicSt4_Szak6_Robo0_7_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_7_Val00.TabIndex = 388
        Me.PicSt4_Szak6_Robo0_7_Val00.TabStop = False
        Me.PicSt4_Szak6_Robo0_7_Val00.Visible = False
        '
        'PicSt4_Szak6_Robo0_9_Val00
        '
        Me.PicSt4_Szak6_Robo0_9_Val00.Location = New System.Drawing.Point(955, 192)
        Me.PicSt4_Szak6_Robo0_9_Val00.Name = "PicSt4_Szak6_Robo0_9_Val00"
        Me.PicSt4_Szak6_Robo0_9_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak6_Robo0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_9_Val00.TabIndex = 389
        Me.PicSt4_Szak6_Robo0_9_Val00.TabStop = False
        Me.PicSt4_Szak6_Robo0_9_Val00.Visible = False
        '
        'PicSt4_Szak6_Robo0_5_Val00
        '
        Me.PicSt4_Szak6_Robo0_5_Val00.Location = New System.Drawing.Point(977, 192)
        Me.PicSt4_Szak6_Robo0_5_Val00.Name = "PicSt4_Szak6_Robo0_5_Val00"
        Me.PicSt4_Szak6_Robo0_5_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_5_Val00.TabIndex = 390
        Me.PicSt4_Szak6_Robo0_5_Val00.TabStop = False
        Me.PicSt4_Szak6_Robo0_5_Val00.Visible = False
        '
        'PicSt4_Szak6_Robo0_9_Val01
        '
        Me.PicSt4_Szak6_Robo0_9_Val01.Location = New System.Drawing.Point(1001, 192)
        Me.PicSt4_Szak6_Robo0_9_Val01.Name = "PicSt4_Szak6_Robo0_9_Val01"
        Me.PicSt4_Szak6_Robo0_9_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_9_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_9_Val01.TabIndex = 391
        Me.PicSt4_Szak6_Robo0_9_Val01.TabStop = False
        Me.PicSt4_Szak6_Robo0_9_Val01.Visible = False
        '
        'PicSt4_Szak6_Robo0_7_Val01
        '
        Me.PicSt4_Szak6_Robo0_7_Val01.Location = New System.Drawing.Point(1025, 192)
        Me.PicSt4_Szak6_Robo0_7_Val01.Name = "PicSt4_Szak6_Robo0_7_Val01"
        Me.PicSt4_Szak6_Robo0_7_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Szak6_Robo0_7_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_7_Val01.TabIndex = 392
        Me.PicSt4_Szak6_Robo0_7_Val01.TabStop = False
        Me.PicSt4_Szak6_Robo0_7_Val01.Visible = False
        '
        'PicSt4_Szak6_Robo0_7_Val02
        '
        Me.PicSt4_Szak6_Robo0_7_Val02.Location = New System.Drawing.Point(1048, 192)
        Me.PicSt4_Szak6_Robo0_7_Val02.Name = "PicSt4_Szak6_Robo0_7_Val02"
        Me.PicSt4_Szak6_Robo0_7_Val02.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_7_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_7_Val02.TabIndex = 393
        Me.PicSt4_Szak6_Robo0_7_Val02.TabStop = False
        Me.PicSt4_Szak6_Robo0_7_Val02.Visible = False
        '
        'PicSt4_Szak6_Robo0_5_Val01
        '
        Me.PicSt4_Szak6_Robo0_5_Val01.Location = New System.Drawing.Point(1073, 192)
        Me.PicSt4_Szak6_Robo0_5_Val01.Name = "PicSt4_Szak6_Robo0_5_Val01"
        Me.PicSt4_Szak6_Robo0_5_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak6_Robo0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak6_Robo0_5_Val01.TabIndex = 394
        Me.PicSt4_Szak6_Robo0_5_Val01.TabStop = False
        Me.PicSt4_Szak6_Robo0_5_Val01.Visible = False
        '
        'PicSt4_Szak7_Robo0_1
        '
        Me.PicSt4_Szak7_Robo0_1.Location = New System.Drawing.Point(1099, 192)
        Me.PicSt4_Szak7_Robo0_1.Name = "PicSt4_Szak7_Robo0_1"
        Me.PicSt4_Szak7_Robo0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_1.TabIndex = 395
        Me.PicSt4_Szak7_Robo0_1.TabStop = False
        Me.PicSt4_Szak7_Robo0_1.Visible = False
        '
        'PicSt4_Szak7_Robo0_2
        '
        Me.PicSt4_Szak7_Robo0_2.Location = New System.Drawing.Point(1123, 192)
        Me.PicSt4_Szak7_Robo0_2.Name = "PicSt4_Szak7_Robo0_2"
        Me.PicSt4_Szak7_Robo0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_2.TabIndex = 396
        Me.PicSt4_Szak7_Robo0_2.TabStop = False
        Me.PicSt4_Szak7_Robo0_2.Visible = False
        '
        'PicSt4_Szak7_Robo0_3
        '
        Me.PicSt4_Szak7_Robo0_3.Location = New System.Drawing.Point(1147, 192)
        Me.PicSt4_Szak7_Robo0_3.Name = "PicSt4_Szak7_Robo0_3"
        Me.PicSt4_Szak7_Robo0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_3.TabIndex = 397
        Me.PicSt4_Szak7_Robo0_3.TabStop = False
        Me.PicSt4_Szak7_Robo0_3.Visible = False
        '
        'PicSt4_Szak7_Robo0_4
        '
        Me.PicSt4_Szak7_Robo0_4.Location = New System.Drawing.Point(1172, 192)
        Me.PicSt4_Szak7_Robo0_4.Name = "PicSt4_Szak7_Robo0_4"
        Me.PicSt4_Szak7_Robo0_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_4.TabIndex = 398
        Me.PicSt4_Szak7_Robo0_4.TabStop = False
        Me.PicSt4_Szak7_Robo0_4.Visible = False
        '
        'PicSt4_Szak7_Robo0_5
        '
        Me.PicSt4_Szak7_Robo0_5.Location = New System.Drawing.Point(1196, 192)
        Me.PicSt4_Szak7_Robo0_5.Name = "PicSt4_Szak7_Robo0_5"
        Me.PicSt4_Szak7_Robo0_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_5.TabIndex = 399
        Me.PicSt4_Szak7_Robo0_5.TabStop = False
        Me.PicSt4_Szak7_Robo0_5.Visible = False
        '
        'PicSt4_Szak7_Robo0_6
        '
        Me.PicSt4_Szak7_Robo0_6.Location = New System.Drawing.Point(0, 214)
        Me.PicSt4_Szak7_Robo0_6.Name = "PicSt4_Szak7_Robo0_6"
        Me.PicSt4_Szak7_Robo0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_6.TabIndex = 400
        Me.PicSt4_Szak7_Robo0_6.TabStop = False
        Me.PicSt4_Szak7_Robo0_6.Visible = False
        '
        'PicSt4_Szak7_Robo0_7
        '
        Me.PicSt4_Szak7_Robo0_7.Location = New System.Drawing.Point(27, 214)
        Me.PicSt4_Szak7_Robo0_7.Name = "PicSt4_Szak7_Robo0_7"
        Me.PicSt4_Szak7_Robo0_7.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_7.TabIndex = 401
        Me.PicSt4_Szak7_Robo0_7.TabStop = False
        Me.PicSt4_Szak7_Robo0_7.Visible = False
        '
        'PicSt4_Szak7_Robo0_8
        '
        Me.PicSt4_Szak7_Robo0_8.Location = New System.Drawing.Point(52, 214)
        Me.PicSt4_Szak7_Robo0_8.Name = "PicSt4_Szak7_Robo0_8"
        Me.PicSt4_Szak7_Robo0_8.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Szak7_Robo0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_8.TabIndex = 402
        Me.PicSt4_Szak7_Robo0_8.TabStop = False
        Me.PicSt4_Szak7_Robo0_8.Visible = False
        '
        'PicSt4_Szak7_Robo0_9
        '
        Me.PicSt4_Szak7_Robo0_9.Location = New System.Drawing.Point(76, 214)
        Me.PicSt4_Szak7_Robo0_9.Name = "PicSt4_Szak7_Robo0_9"
        Me.PicSt4_Szak7_Robo0_9.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_9.TabIndex = 403
        Me.PicSt4_Szak7_Robo0_9.TabStop = False
        Me.PicSt4_Szak7_Robo0_9.Visible = False
        '
        'PicSt4_Szak7_Robo0_10
        '
        Me.PicSt4_Szak7_Robo0_10.Location = New System.Drawing.Point(101, 214)
        Me.PicSt4_Szak7_Robo0_10.Name = "PicSt4_Szak7_Robo0_10"
        Me.PicSt4_Szak7_Robo0_10.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Szak7_Robo0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_10.TabIndex = 404
        Me.PicSt4_Szak7_Robo0_10.TabStop = False
        Me.PicSt4_Szak7_Robo0_10.Visible = False
        '
        'PicSt4_Szak7_Robo0_11
        '
        Me.PicSt4_Szak7_Robo0_11.Location = New System.Drawing.Point(127, 214)
        Me.PicSt4_Szak7_Robo0_11.Name = "PicSt4_Szak7_Robo0_11"
        Me.PicSt4_Szak7_Robo0_11.Size = New System.Drawing.Size(21, 16)
        Me.PicSt4_Szak7_Robo0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_11.TabIndex = 405
        Me.PicSt4_Szak7_Robo0_11.TabStop = False
        Me.PicSt4_Szak7_Robo0_11.Visible = False
        '
        'PicSt4_Szak7_Robo0_12
        '
        Me.PicSt4_Szak7_Robo0_12.Location = New System.Drawing.Point(155, 214)
        Me.PicSt4_Szak7_Robo0_12.Name = "PicSt4_Szak7_Robo0_12"
        Me.PicSt4_Szak7_Robo0_12.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_12.TabIndex = 406
        Me.PicSt4_Szak7_Robo0_12.TabStop = False
        Me.PicSt4_Szak7_Robo0_12.Visible = False
        '
        'PicSzak7
        '
        Me.PicSzak7.Location = New System.Drawing.Point(179, 214)
        Me.PicSzak7.Name = "PicSzak7"
        Me.PicSzak7.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak7.TabIndex = 407
        Me.PicSzak7.TabStop = False
        Me.PicSzak7.Visible = False
        '
        'PicSt4_Szak7_Robo0_4_Bkf00
        '
        Me.PicSt4_Szak7_Robo0_4_Bkf00.Location = New System.Drawing.Point(204, 214)
        Me.PicSt4_Szak7_Robo0_4_Bkf00.Name = "PicSt4_Szak7_Robo0_4_Bkf00"
        Me.PicSt4_Szak7_Robo0_4_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_4_Bkf00.TabIndex = 408
        Me.PicSt4_Szak7_Robo0_4_Bkf00.TabStop = False
        Me.PicSt4_Szak7_Robo0_4_Bkf00.Visible = False
        '
        'PicSt4_Szak7_Robo0_6_Bkf00
        '
        Me.PicSt4_Szak7_Robo0_6_Bkf00.Location = New System.Drawing.Point(229, 214)
        Me.PicSt4_Szak7_Robo0_6_Bkf00.Name = "PicSt4_Szak7_Robo0_6_Bkf00"
        Me.PicSt4_Szak7_Robo0_6_Bkf00.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Szak7_Robo0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_6_Bkf00.TabIndex = 409
        Me.PicSt4_Szak7_Robo0_6_Bkf00.TabStop = False
        Me.PicSt4_Szak7_Robo0_6_Bkf00.Visible = False
        '
        'PicSt4_Szak7_Robo0_7_Bkf00
        '
        Me.PicSt4_Szak7_Robo0_7_Bkf00.Location = New System.Drawing.Point(255, 214)
        Me.PicSt4_Szak7_Robo0_7_Bkf00.Name = "PicSt4_Szak7_Robo0_7_Bkf00"
        Me.PicSt4_Szak7_Robo0_7_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_7_Bkf00.TabIndex = 410
        Me.PicSt4_Szak7_Robo0_7_Bkf00.TabStop = False
        Me.PicSt4_Szak7_Robo0_7_Bkf00.Visible = False
        '
        'PicSt4_Szak7_Robo0_11_Val00
        '
        Me.PicSt4_Szak7_Robo0_11_Val00.Location = New System.Drawing.Point(280, 214)
        Me.PicSt4_Szak7_Robo0_11_Val00.Name = "PicSt4_Szak7_Robo0_11_Val00"
        Me.PicSt4_Szak7_Robo0_11_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_11_Val00.TabIndex = 411
        Me.PicSt4_Szak7_Robo0_11_Val00.TabStop = False
        Me.PicSt4_Szak7_Robo0_11_Val00.Visible = False
        '
        'PicSt4_Szak7_Robo0_7_Val00
        '
        Me.PicSt4_Szak7_Robo0_7_Val00.Location = New System.Drawing.Point(305, 214)
        Me.PicSt4_Szak7_Robo0_7_Val00.Name = "PicSt4_Szak7_Robo0_7_Val00"
        Me.PicSt4_Szak7_Robo0_7_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_7_Val00.TabIndex = 412
        Me.PicSt4_Szak7_Robo0_7_Val00.TabStop = False
        Me.PicSt4_Szak7_Robo0_7_Val00.Visible = False
        '
        'PicSt4_Szak7_Robo0_11_Val01
        '
        Me.PicSt4_Szak7_Robo0_11_Val01.Location = New System.Drawing.Point(331, 214)
        Me.PicSt4_Szak7_Robo0_11_Val01.Name = "PicSt4_Szak7_Robo0_11_Val01"
        Me.PicSt4_Szak7_Robo0_11_Val01.Size = New System.Drawing.Size(20, 16)
        Me.PicSt4_Szak7_Robo0_11_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_11_Val01.TabIndex = 413
        Me.PicSt4_Szak7_Robo0_11_Val01.TabStop = False
        Me.PicSt4_Szak7_Robo0_11_Val01.Visible = False
        '
        'PicSt4_Szak7_Robo0_7_Val01
        '
        Me.PicSt4_Szak7_Robo0_7_Val01.Location = New System.Drawing.Point(356, 214)
        Me.PicSt4_Szak7_Robo0_7_Val01.Name = "PicSt4_Szak7_Robo0_7_Val01"
        Me.PicSt4_Szak7_Robo0_7_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_7_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_7_Val01.TabIndex = 414
        Me.PicSt4_Szak7_Robo0_7_Val01.TabStop = False
        Me.PicSt4_Szak7_Robo0_7_Val01.Visible = False
        '
        'PicSt4_Szak7_Robo0_7_Val02
        '
        Me.PicSt4_Szak7_Robo0_7_Val02.Location = New System.Drawing.Point(381, 214)
        Me.PicSt4_Szak7_Robo0_7_Val02.Name = "PicSt4_Szak7_Robo0_7_Val02"
        Me.PicSt4_Szak7_Robo0_7_Val02.Size = New System.Drawing.Size(19, 16)
        Me.PicSt4_Szak7_Robo0_7_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Szak7_Robo0_7_Val02.TabIndex = 415
        Me.PicSt4_Szak7_Robo0_7_Val02.TabStop = False
        Me.PicSt4_Szak7_Robo0_7_Val02.Visible = False
        '
        'PicSt3_Szak6_Hou0_0
        '
        Me.PicSt3_Szak6_Hou0_0.Location = New System.Drawing.Point(405, 214)
        Me.PicSt3_Szak6_Hou0_0.Name = "PicSt3_Szak6_Hou0_0"
        Me.PicSt3_Szak6_Hou0_0.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Szak6_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak6_Hou0_0.TabIndex = 416
        Me.PicSt3_Szak6_Hou0_0.TabStop = False
        Me.PicSt3_Szak6_Hou0_0.Visible = False
        '
        'PicSt3_Szak6_Hou0_1
        '
        Me.PicSt3_Szak6_Hou0_1.Location = New System.Drawing.Point(429, 214)
        Me.PicSt3_Szak6_Hou0_1.Name = "PicSt3_Szak6_Hou0_1"
        Me.PicSt3_Szak6_Hou0_1.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Szak6_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak6_Hou0_1.TabIndex = 417
        Me.PicSt3_Szak6_Hou0_1.TabStop = False
        Me.PicSt3_Szak6_Hou0_1.Visible = False
        '
        'PicSt3_Szak6_Hou0_2
        '
        Me.PicSt3_Szak6_Hou0_2.Location = New System.Drawing.Point(453, 214)
        Me.PicSt3_Szak6_Hou0_2.Name = "PicSt3_Szak6_Hou0_2"
        Me.PicSt3_Szak6_Hou0_2.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Szak6_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak6_Hou0_2.TabIndex = 418
        Me.PicSt3_Szak6_Hou0_2.TabStop = False
        Me.PicSt3_Szak6_Hou0_2.Visible = False
        '
        'PicSt3_Szak6_Hou0_2_Val00
        '
        Me.PicSt3_Szak6_Hou0_2_Val00.Location = New System.Drawing.Point(476, 214)
        Me.PicSt3_Szak6_Hou0_2_Val00.Name = "PicSt3_Szak6_Hou0_2_Val00"
        Me.PicSt3_Szak6_Hou0_2_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Szak6_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak6_Hou0_2_Val00.TabIndex = 419
        Me.PicSt3_Szak6_Hou0_2_Val00.TabStop = False
        Me.PicSt3_Szak6_Hou0_2_Val00.Visible = False
        '
        'PicSt3_Bzak0_0
        '
        Me.PicSt3_Bzak0_0.Location = New System.Drawing.Point(499, 214)
        Me.PicSt3_Bzak0_0.Name = "PicSt3_Bzak0_0"
        Me.PicSt3_Bzak0_0.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Bzak0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_0.TabIndex = 420
        Me.PicSt3_Bzak0_0.TabStop = False
        Me.PicSt3_Bzak0_0.Visible = False
        '
        'PicSt3_Bzak0_1
        '
        Me.PicSt3_Bzak0_1.Location = New System.Drawing.Point(520, 214)
        Me.PicSt3_Bzak0_1.Name = "PicSt3_Bzak0_1"
        Me.PicSt3_Bzak0_1.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Bzak0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_1.TabIndex = 421
        Me.PicSt3_Bzak0_1.TabStop = False
        Me.PicSt3_Bzak0_1.Visible = False
        '
        'PicSt3_Bzak0_2
        '
        Me.PicSt3_Bzak0_2.Location = New System.Drawing.Point(541, 214)
        Me.PicSt3_Bzak0_2.Name = "PicSt3_Bzak0_2"
        Me.PicSt3_Bzak0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_2.TabIndex = 422
        Me.PicSt3_Bzak0_2.TabStop = False
        Me.PicSt3_Bzak0_2.Visible = False
        '
        'PicSt3_Bzak0_3
        '
        Me.PicSt3_Bzak0_3.Location = New System.Drawing.Point(565, 214)
        Me.PicSt3_Bzak0_3.Name = "PicSt3_Bzak0_3"
        Me.PicSt3_Bzak0_3.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_3.TabIndex = 423
        Me.PicSt3_Bzak0_3.TabStop = False
        Me.PicSt3_Bzak0_3.Visible = False
        '
        'PicSt3_Bzak0_4
        '
        Me.PicSt3_Bzak0_4.Location = New System.Drawing.Point(589, 214)
        Me.PicSt3_Bzak0_4.Name = "PicSt3_Bzak0_4"
        Me.PicSt3_Bzak0_4.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_4.TabIndex = 424
        Me.PicSt3_Bzak0_4.TabStop = False
        Me.PicSt3_Bzak0_4.Visible = False
        '
        'PicSt3_Bzak0_5
        '
        Me.PicSt3_Bzak0_5.Location = New System.Drawing.Point(615, 214)
        Me.PicSt3_Bzak0_5.Name = "PicSt3_Bzak0_5"
        Me.PicSt3_Bzak0_5.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Bzak0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_5.TabIndex = 425
        Me.PicSt3_Bzak0_5.TabStop = False
        Me.PicSt3_Bzak0_5.Visible = False
        '
        'PicSt3_Bzak0_6
        '
        Me.PicSt3_Bzak0_6.Location = New System.Drawing.Point(637, 214)
        Me.PicSt3_Bzak0_6.Name = "PicSt3_Bzak0_6"
        Me.PicSt3_Bzak0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_6.TabIndex = 426
        Me.PicSt3_Bzak0_6.TabStop = False
        Me.PicSt3_Bzak0_6.Visible = False
        '
        'PicSt3_Bzak0_7
        '
        Me.PicSt3_Bzak0_7.Location = New System.Drawing.Point(661, 214)
        Me.PicSt3_Bzak0_7.Name = "PicSt3_Bzak0_7"
        Me.PicSt3_Bzak0_7.Size = New System.Drawing.Size(20, 16)
        Me.PicSt3_Bzak0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_7.TabIndex = 427
        Me.PicSt3_Bzak0_7.TabStop = False
        Me.PicSt3_Bzak0_7.Visible = False
        '
        'PicSt3_Bzak0_8
        '
        Me.PicSt3_Bzak0_8.Location = New System.Drawing.Point(688, 214)
        Me.PicSt3_Bzak0_8.Name = "PicSt3_Bzak0_8"
        Me.PicSt3_Bzak0_8.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_8.TabIndex = 428
        Me.PicSt3_Bzak0_8.TabStop = False
        Me.PicSt3_Bzak0_8.Visible = False
        '
        'PicSt3_Bzak0_9
        '
        Me.PicSt3_Bzak0_9.Location = New System.Drawing.Point(712, 214)
        Me.PicSt3_Bzak0_9.Name = "PicSt3_Bzak0_9"
        Me.PicSt3_Bzak0_9.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_9.TabIndex = 429
        Me.PicSt3_Bzak0_9.TabStop = False
        Me.PicSt3_Bzak0_9.Visible = False
        '
        'PicSt3_Bzak0_10
        '
        Me.PicSt3_Bzak0_10.Location = New System.Drawing.Point(737, 214)
        Me.PicSt3_Bzak0_10.Name = "PicSt3_Bzak0_10"
        Me.PicSt3_Bzak0_10.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_10.TabIndex = 430
        Me.PicSt3_Bzak0_10.TabStop = False
        Me.PicSt3_Bzak0_10.Visible = False
        '
        'PicSt3_Bzak0_11
        '
        Me.PicSt3_Bzak0_11.Location = New System.Drawing.Point(761, 214)
        Me.PicSt3_Bzak0_11.Name = "PicSt3_Bzak0_11"
        Me.PicSt3_Bzak0_11.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_11.TabIndex = 431
        Me.PicSt3_Bzak0_11.TabStop = False
        Me.PicSt3_Bzak0_11.Visible = False
        '
        'PicSt3_Bzak0_12
        '
        Me.PicSt3_Bzak0_12.Location = New System.Drawing.Point(787, 214)
        Me.PicSt3_Bzak0_12.Name = "PicSt3_Bzak0_12"
        Me.PicSt3_Bzak0_12.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_12.TabIndex = 432
        Me.PicSt3_Bzak0_12.TabStop = False
        Me.PicSt3_Bzak0_12.Visible = False
        '
        'PicSt3_Bzak0_13
        '
        Me.PicSt3_Bzak0_13.Location = New System.Drawing.Point(811, 214)
        Me.PicSt3_Bzak0_13.Name = "PicSt3_Bzak0_13"
        Me.PicSt3_Bzak0_13.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_13.TabIndex = 433
        Me.PicSt3_Bzak0_13.TabStop = False
        Me.PicSt3_Bzak0_13.Visible = False
        '
        'PicSt3_Bzak0_10_Bkf00
        '
        Me.PicSt3_Bzak0_10_Bkf00.Location = New System.Drawing.Point(835, 214)
        Me.PicSt3_Bzak0_10_Bkf00.Name = "PicSt3_Bzak0_10_Bkf00"
        Me.PicSt3_Bzak0_10_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Bzak0_10_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_10_Bkf00.TabIndex = 434
        Me.PicSt3_Bzak0_10_Bkf00.TabStop = False
        Me.PicSt3_Bzak0_10_Bkf00.Visible = False
        '
        'PicSt3_Bzak0_0_0_Bkf00
        '
        Me.PicSt3_Bzak0_0_0_Bkf00.Location = New System.Drawing.Point(857, 214)
        Me.PicSt3_Bzak0_0_0_Bkf00.Name = "PicSt3_Bzak0_0_0_Bkf00"
        Me.PicSt3_Bzak0_0_0_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Bzak0_0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_0_0_Bkf00.TabIndex = 435
        Me.PicSt3_Bzak0_0_0_Bkf00.TabStop = False
        Me.PicSt3_Bzak0_0_0_Bkf00.Visible = False
        '
        'PicSt3_Bzak0_4_Bkf00
        '
        Me.PicSt3_Bzak0_4_Bkf00.Location = New System.Drawing.Point(880, 214)
        Me.PicSt3_Bzak0_4_Bkf00.Name = "PicSt3_Bzak0_4_Bkf00"
        Me.PicSt3_Bzak0_4_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_4_Bkf00.TabIndex = 436
        Me.PicSt3_Bzak0_4_Bkf00.TabStop = False
        Me.PicSt3_Bzak0_4_Bkf00.Visible = False
        '
        'PicSt3_Bzak0_13_Val00
        '
        Me.PicSt3_Bzak0_13_Val00.Location = New System.Drawing.Point(905, 214)
        Me.PicSt3_Bzak0_13_Val00.Name = "PicSt3_Bzak0_13_Val00"
        Me.PicSt3_Bzak0_13_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_13_Val00.TabIndex = 437
        Me.PicSt3_Bzak0_13_Val00.TabStop = False
        Me.PicSt3_Bzak0_13_Val00.Visible = False
        '
        'PicSt3_Bzak0_11_Val00
        '
        Me.PicSt3_Bzak0_11_Val00.Location = New System.Drawing.Point(929, 214)
        Me.PicSt3_Bzak0_11_Val00.Name = "PicSt3_Bzak0_11_Val00"
        Me.PicSt3_Bzak0_11_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_11_Val00.TabIndex = 438
        Me.PicSt3_Bzak0_11_Val00.TabStop = False
        Me.PicSt3_Bzak0_11_Val00.Visible = False
        '
        'PicSt3_Bzak0_4_Val00
        '
        Me.PicSt3_Bzak0_4_Val00.Location = New System.Drawing.Point(955, 214)
        Me.PicSt3_Bzak0_4_Val00.Name = "PicSt3_Bzak0_4_Val00"
        Me.PicSt3_Bzak0_4_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Bzak0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_4_Val00.TabIndex = 439
        Me.PicSt3_Bzak0_4_Val00.TabStop = False
        Me.PicSt3_Bzak0_4_Val00.Visible = False
        '
        'PicSt3_Bzak0_0_0_Val00
        '
        Me.PicSt3_Bzak0_0_0_Val00.Location = New System.Drawing.Point(977, 214)
        Me.PicSt3_Bzak0_0_0_Val00.Name = "PicSt3_Bzak0_0_0_Val00"
        Me.PicSt3_Bzak0_0_0_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_0_0_Val00.TabIndex = 440
        Me.PicSt3_Bzak0_0_0_Val00.TabStop = False
        Me.PicSt3_Bzak0_0_0_Val00.Visible = False
        '
        'PicSt3_Bzak0_3_Val00
        '
        Me.PicSt3_Bzak0_3_Val00.Location = New System.Drawing.Point(1001, 214)
        Me.PicSt3_Bzak0_3_Val00.Name = "PicSt3_Bzak0_3_Val00"
        Me.PicSt3_Bzak0_3_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_3_Val00.TabIndex = 441
        Me.PicSt3_Bzak0_3_Val00.TabStop = False
        Me.PicSt3_Bzak0_3_Val00.Visible = False
        '
        'PicSt3_Bzak0_5_Bkf00
        '
        Me.PicSt3_Bzak0_5_Bkf00.Location = New System.Drawing.Point(1025, 214)
        Me.PicSt3_Bzak0_5_Bkf00.Name = "PicSt3_Bzak0_5_Bkf00"
        Me.PicSt3_Bzak0_5_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Bzak0_5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_5_Bkf00.TabIndex = 442
        Me.PicSt3_Bzak0_5_Bkf00.TabStop = False
        Me.PicSt3_Bzak0_5_Bkf00.Visible = False
        '
        'PicSt3_Bzak0_5_Val00
        '
        Me.PicSt3_Bzak0_5_Val00.Location = New System.Drawing.Point(1048, 214)
        Me.PicSt3_Bzak0_5_Val00.Name = "PicSt3_Bzak0_5_Val00"
        Me.PicSt3_Bzak0_5_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_5_Val00.TabIndex = 443
        Me.PicSt3_Bzak0_5_Val00.TabStop = False
        Me.PicSt3_Bzak0_5_Val00.Visible = False
        '
        'PicSt3_Bzak0_6_Val00
        '
        Me.PicSt3_Bzak0_6_Val00.Location = New System.Drawing.Point(1073, 214)
        Me.PicSt3_Bzak0_6_Val00.Name = "PicSt3_Bzak0_6_Val00"
        Me.PicSt3_Bzak0_6_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_6_Val00.TabIndex = 444
        Me.PicSt3_Bzak0_6_Val00.TabStop = False
        Me.PicSt3_Bzak0_6_Val00.Visible = False
        '
        'PicSt3_Bzak0_8_Val00
        '
        Me.PicSt3_Bzak0_8_Val00.Location = New System.Drawing.Point(1099, 214)
        Me.PicSt3_Bzak0_8_Val00.Name = "PicSt3_Bzak0_8_Val00"
        Me.PicSt3_Bzak0_8_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_8_Val00.TabIndex = 445
        Me.PicSt3_Bzak0_8_Val00.TabStop = False
        Me.PicSt3_Bzak0_8_Val00.Visible = False
        '
        'PicSt3_Bzak0_4_Val01
        '
        Me.PicSt3_Bzak0_4_Val01.Location = New System.Drawing.Point(1123, 214)
        Me.PicSt3_Bzak0_4_Val01.Name = "PicSt3_Bzak0_4_Val01"
        Me.PicSt3_Bzak0_4_Val01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_4_Val01.TabIndex = 446
        Me.PicSt3_Bzak0_4_Val01.TabStop = False
        Me.PicSt3_Bzak0_4_Val01.Visible = False
        '
        'PicSt3_Bzak0_0_Val00
        '
        Me.PicSt3_Bzak0_0_Val00.Location = New System.Drawing.Point(1147, 214)
        Me.PicSt3_Bzak0_0_Val00.Name = "PicSt3_Bzak0_0_Val00"
        Me.PicSt3_Bzak0_0_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Bzak0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak0_0_Val00.TabIndex = 447
        Me.PicSt3_Bzak0_0_Val00.TabStop = False
        Me.PicSt3_Bzak0_0_Val00.Visible = False
        '
        'PicSt3_Szak4_Hou0_1
        '
        Me.PicSt3_Szak4_Hou0_1.Location = New System.Drawing.Point(1172, 214)
        Me.PicSt3_Szak4_Hou0_1.Name = "PicSt3_Szak4_Hou0_1"
        Me.PicSt3_Szak4_Hou0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Szak4_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak4_Hou0_1.TabIndex = 448
        Me.PicSt3_Szak4_Hou0_1.TabStop = False
        Me.PicSt3_Szak4_Hou0_1.Visible = False
        '
        'PicSt3_Szak4_Hou0_2
        '
        Me.PicSt3_Szak4_Hou0_2.Location = New System.Drawing.Point(1196, 214)
        Me.PicSt3_Szak4_Hou0_2.Name = "PicSt3_Szak4_Hou0_2"
        Me.PicSt3_Szak4_Hou0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt3_Szak4_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak4_Hou0_2.TabIndex = 449
        Me.PicSt3_Szak4_Hou0_2.TabStop = False
        Me.PicSt3_Szak4_Hou0_2.Visible = False
        '
        'PicSt3_Szak4_Hou0_4
        '
        Me.PicSt3_Szak4_Hou0_4.Location = New System.Drawing.Point(0, 236)
        Me.PicSt3_Szak4_Hou0_4.Name = "PicSt3_Szak4_Hou0_4"
        Me.PicSt3_Szak4_Hou0_4.Size = New System.Drawing.Size(19, 15)
        Me.PicSt3_Szak4_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak4_Hou0_4.TabIndex = 450
        Me.PicSt3_Szak4_Hou0_4.TabStop = False
        Me.PicSt3_Szak4_Hou0_4.Visible = False
        '
        'PicSt3_Szak4_Hou0_3_Bkf00
        '
        Me.PicSt3_Szak4_Hou0_3_Bkf00.Location = New System.Drawing.Point(27, 236)
        Me.PicSt3_Szak4_Hou0_3_Bkf00.Name = "PicSt3_Szak4_Hou0_3_Bkf00"
        Me.PicSt3_Szak4_Hou0_3_Bkf00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt3_Szak4_Hou0_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak4_Hou0_3_Bkf00.TabIndex = 451
        Me.PicSt3_Szak4_Hou0_3_Bkf00.TabStop = False
        Me.PicSt3_Szak4_Hou0_3_Bkf00.Visible = False
        '
        'PicSt3_Szak4_Hou0_4_Val00
        '
        Me.PicSt3_Szak4_Hou0_4_Val00.Location = New System.Drawing.Point(52, 236)
        Me.PicSt3_Szak4_Hou0_4_Val00.Name = "PicSt3_Szak4_Hou0_4_Val00"
        Me.PicSt3_Szak4_Hou0_4_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt3_Szak4_Hou0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak4_Hou0_4_Val00.TabIndex = 452
        Me.PicSt3_Szak4_Hou0_4_Val00.TabStop = False
        Me.PicSt3_Szak4_Hou0_4_Val00.Visible = False
        '
        'PicSt3_Szak4_Hou0_3_Val00
        '
        Me.PicSt3_Szak4_Hou0_3_Val00.Location = New System.Drawing.Point(76, 236)
        Me.PicSt3_Szak4_Hou0_3_Val00.Name = "PicSt3_Szak4_Hou0_3_Val00"
        Me.PicSt3_Szak4_Hou0_3_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt3_Szak4_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Szak4_Hou0_3_Val00.TabIndex = 453
        Me.PicSt3_Szak4_Hou0_3_Val00.TabStop = False
        Me.PicSt3_Szak4_Hou0_3_Val00.Visible = False
        '
        'PicSt3_Bzak1_1
        '
        Me.PicSt3_Bzak1_1.Location = New System.Drawing.Point(101, 236)
        Me.PicSt3_Bzak1_1.Name = "PicSt3_Bzak1_1"
        Me.PicSt3_Bzak1_1.Size = New System.Drawing.Size(20, 15)
        Me.PicSt3_Bzak1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak1_1.TabIndex = 454
        Me.PicSt3_Bzak1_1.TabStop = False
        Me.PicSt3_Bzak1_1.Visible = False
        '
        'PicSt3_Bzak1_2
        '
        Me.PicSt3_Bzak1_2.Location = New System.Drawing.Point(127, 236)
        Me.PicSt3_Bzak1_2.Name = "PicSt3_Bzak1_2"
        Me.PicSt3_Bzak1_2.Size = New System.Drawing.Size(21, 15)
        Me.PicSt3_Bzak1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Bzak1_2.TabIndex = 455
        Me.PicSt3_Bzak1_2.TabStop = False

    End Sub

End Class
