Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'PicSt3_Bzak1_2
        '
        PicSt3_Bzak1_2.Visible = False
        '
        'PicSt3_Bzak1_3
        '
        PicSt3_Bzak1_3.Location = New System.Drawing.Point(155, 236)
        PicSt3_Bzak1_3.Name = "PicSt3_Bzak1_3"
        PicSt3_Bzak1_3.Size = New System.Drawing.Size(19, 15)
        PicSt3_Bzak1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_3.TabIndex = 456
        PicSt3_Bzak1_3.TabStop = False
        PicSt3_Bzak1_3.Visible = False
        '
        'PicSt3_Bzak1_4
        '
        PicSt3_Bzak1_4.Location = New System.Drawing.Point(180, 236)
        PicSt3_Bzak1_4.Name = "PicSt3_Bzak1_4"
        PicSt3_Bzak1_4.Size = New System.Drawing.Size(18, 15)
        PicSt3_Bzak1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_4.TabIndex = 457
        PicSt3_Bzak1_4.TabStop = False
        PicSt3_Bzak1_4.Visible = False
        '
        'PicSt3_Bzak1_5
        '
        PicSt3_Bzak1_5.Location = New System.Drawing.Point(204, 236)
        PicSt3_Bzak1_5.Name = "PicSt3_Bzak1_5"
        PicSt3_Bzak1_5.Size = New System.Drawing.Size(19, 15)
        PicSt3_Bzak1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_5.TabIndex = 458
        PicSt3_Bzak1_5.TabStop = False
        PicSt3_Bzak1_5.Visible = False
        '
        'PicSt3_Bzak1_0_Val00
        '
        PicSt3_Bzak1_0_Val00.Location = New System.Drawing.Point(229, 236)
        PicSt3_Bzak1_0_Val00.Name = "PicSt3_Bzak1_0_Val00"
        PicSt3_Bzak1_0_Val00.Size = New System.Drawing.Size(20, 15)
        PicSt3_Bzak1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_0_Val00.TabIndex = 459
        PicSt3_Bzak1_0_Val00.TabStop = False
        PicSt3_Bzak1_0_Val00.Visible = False
        '
        'PicSt3_Bzak1_1_Val00
        '
        PicSt3_Bzak1_1_Val00.Location = New System.Drawing.Point(255, 236)
        PicSt3_Bzak1_1_Val00.Name = "PicSt3_Bzak1_1_Val00"
        PicSt3_Bzak1_1_Val00.Size = New System.Drawing.Size(19, 15)
        PicSt3_Bzak1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_1_Val00.TabIndex = 460
        PicSt3_Bzak1_1_Val00.TabStop = False
        PicSt3_Bzak1_1_Val00.Visible = False
        '
        'PicSt3_Bzak1_5_Val00
        '
        PicSt3_Bzak1_5_Val00.Location = New System.Drawing.Point(280, 236)
        PicSt3_Bzak1_5_Val00.Name = "PicSt3_Bzak1_5_Val00"
        PicSt3_Bzak1_5_Val00.Size = New System.Drawing.Size(19, 15)
        PicSt3_Bzak1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_5_Val00.TabIndex = 461
        PicSt3_Bzak1_5_Val00.TabStop = False
        PicSt3_Bzak1_5_Val00.Visible = False
        '
        'PicSt3_Bzak1_1_Val01
        '
        PicSt3_Bzak1_1_Val01.Location = New System.Drawing.Point(305, 236)
        PicSt3_Bzak1_1_Val01.Name = "PicSt3_Bzak1_1_Val01"
        PicSt3_Bzak1_1_Val01.Size = New System.Drawing.Size(19, 15)
        PicSt3_Bzak1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Bzak1_1_Val01.TabIndex = 462
        PicSt3_Bzak1_1_Val01.TabStop = False
        PicSt3_Bzak1_1_Val01.Visible = False
        '
        'PicTzak1
        '
        PicTzak1.Location = New System.Drawing.Point(331, 236)
        PicTzak1.Name = "PicTzak1"
        PicTzak1.Size = New System.Drawing.Size(20, 15)
        PicTzak1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicTzak1.TabIndex = 463
        PicTzak1.TabStop = False
        PicTzak1.Visible = False
        '
        'PicSt3_Tzak1_Hou0_0
        '
        PicSt3_Tzak1_Hou0_0.Location = New System.Drawing.Point(356, 236)
        PicSt3_Tzak1_Hou0_0.Name = "PicSt3_Tzak1_Hou0_0"
        PicSt3_Tzak1_Hou0_0.Size = New System.Drawing.Size(19, 15)
        PicSt3_Tzak1_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_0.TabIndex = 464
        PicSt3_Tzak1_Hou0_0.TabStop = False
        PicSt3_Tzak1_Hou0_0.Visible = False
        '
        'PicSt3_Tzak1_Hou0_1
        '
        PicSt3_Tzak1_Hou0_1.Location = New System.Drawing.Point(381, 236)
        PicSt3_Tzak1_Hou0_1.Name = "PicSt3_Tzak1_Hou0_1"
        PicSt3_Tzak1_Hou0_1.Size = New System.Drawing.Size(19, 15)
        PicSt3_Tzak1_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_1.TabIndex = 465
        PicSt3_Tzak1_Hou0_1.TabStop = False
        PicSt3_Tzak1_Hou0_1.Visible = False
        '
        'PicSt3_Tzak1_Hou0_2
        '
        PicSt3_Tzak1_Hou0_2.Location = New System.Drawing.Point(405, 236)
        PicSt3_Tzak1_Hou0_2.Name = "PicSt3_Tzak1_Hou0_2"
        PicSt3_Tzak1_Hou0_2.Size = New System.Drawing.Size(19, 15)
        PicSt3_Tzak1_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_2.TabIndex = 466
        PicSt3_Tzak1_Hou0_2.TabStop = False
        PicSt3_Tzak1_Hou0_2.Visible = False
        '
        'PicSt3_Tzak1_Hou0_0_Bkf00
        '
        PicSt3_Tzak1_Hou0_0_Bkf00.Location = New System.Drawing.Point(429, 236)
        PicSt3_Tzak1_Hou0_0_Bkf00.Name = "PicSt3_Tzak1_Hou0_0_Bkf00"
        PicSt3_Tzak1_Hou0_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        PicSt3_Tzak1_Hou0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_0_Bkf00.TabIndex = 467
        PicSt3_Tzak1_Hou0_0_Bkf00.TabStop = False
        PicSt3_Tzak1_Hou0_0_Bkf00.Visible = False
        '
        'PicSt3_Tzak1_Hou0_1_Val00
        '
        PicSt3_Tzak1_Hou0_1_Val00.Location = New System.Drawing.Point(453, 236)
        PicSt3_Tzak1_Hou0_1_Val00.Name = "PicSt3_Tzak1_Hou0_1_Val00"
        PicSt3_Tzak1_Hou0_1_Val00.Size = New System.Drawing.Size(17, 15)
        PicSt3_Tzak1_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_1_Val00.TabIndex = 468
        PicSt3_Tzak1_Hou0_1_Val00.TabStop = False
        PicSt3_Tzak1_Hou0_1_Val00.Visible = False
        '
        'PicSt3_Tzak1_Hou0_1_Val01
        '
        PicSt3_Tzak1_Hou0_1_Val01.Location = New System.Drawing.Point(476, 236)
        PicSt3_Tzak1_Hou0_1_Val01.Name = "PicSt3_Tzak1_Hou0_1_Val01"
        PicSt3_Tzak1_Hou0_1_Val01.Size = New System.Drawing.Size(16, 15)
        PicSt3_Tzak1_Hou0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_1_Val01.TabIndex = 469
        PicSt3_Tzak1_Hou0_1_Val01.TabStop = False
        PicSt3_Tzak1_Hou0_1_Val01.Visible = False
        '
        'PicSt3_Tzak1_Hou0_1_Val02
        '
        PicSt3_Tzak1_Hou0_1_Val02.Location = New System.Drawing.Point(499, 236)
        PicSt3_Tzak1_Hou0_1_Val02.Name = "PicSt3_Tzak1_Hou0_1_Val02"
        PicSt3_Tzak1_Hou0_1_Val02.Size = New System.Drawing.Size(16, 15)
        PicSt3_Tzak1_Hou0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_1_Val02.TabIndex = 470
        PicSt3_Tzak1_Hou0_1_Val02.TabStop = False
        PicSt3_Tzak1_Hou0_1_Val02.Visible = False
        '
        'PicSt3_Tzak1_Hou0_2_Val00
        '
        PicSt3_Tzak1_Hou0_2_Val00.Location = New System.Drawing.Point(520, 236)
        PicSt3_Tzak1_Hou0_2_Val00.Name = "PicSt3_Tzak1_Hou0_2_Val00"
        PicSt3_Tzak1_Hou0_2_Val00.Size = New System.Drawing.Size(16, 15)
        PicSt3_Tzak1_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PicSt3_Tzak1_Hou0_2_Val00.TabIndex = 471
        PicSt3_Tzak1_Hou0_2_Val00.TabStop = False
        PicSt3_Tzak1_Hou0_2_Val00.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1261, 672)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_2_Val00)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_1_Val02)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_1_Val01)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_1_Val00)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_0_Bkf00)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_2)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_1)
        Me.Controls.Add(Me.PicSt3_Tzak1_Hou0_0)
        Me.Controls.Add(Me.PicTzak1)
        Me.Controls.Add(Me.PicSt3_Bzak1_1_Val01)
        Me.Controls.Add(Me.PicSt3_Bzak1_5_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak1_1_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak1_0_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak1_5)
        Me.Controls.Add(Me.PicSt3_Bzak1_4)
        Me.Controls.Add(Me.PicSt3_Bzak1_3)
        Me.Controls.Add(Me.PicSt3_Bzak1_2)
        Me.Controls.Add(Me.PicSt3_Bzak1_1)
        Me.Controls.Add(Me.PicSt3_Szak4_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSt3_Szak4_Hou0_4_Val00)
        Me.Controls.Add(Me.PicSt3_Szak4_Hou0_3_Bkf00)
        Me.Controls.Add(Me.PicSt3_Szak4_Hou0_4)
        Me.Controls.Add(Me.PicSt3_Szak4_Hou0_2)
        Me.Controls.Add(Me.PicSt3_Szak4_Hou0_1)
        Me.Controls.Add(Me.PicSt3_Bzak0_0_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_4_Val01)
        Me.Controls.Add(Me.PicSt3_Bzak0_8_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_6_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_5_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_5_Bkf00)
        Me.Controls.Add(Me.PicSt3_Bzak0_3_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_0_0_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_4_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_11_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_13_Val00)
        Me.Controls.Add(Me.PicSt3_Bzak0_4_Bkf00)
        Me.Controls.Add(Me.PicSt3_Bzak0_0_0_Bkf00)
        Me.Controls.Add(Me.PicSt3_Bzak0_10_Bkf00)
        Me.Controls.Add(Me.PicSt3_Bzak0_13)
        Me.Controls.Add(Me.PicSt3_Bzak0_12)
        Me.Controls.Add(Me.PicSt3_Bzak0_11)
        Me.Controls.Add(Me.PicSt3_Bzak0_10)
        Me.Controls.Add(Me.PicSt3_Bzak0_9)
        Me.Controls.Add(Me.PicSt3_Bzak0_8)
        Me.Controls.Add(Me.PicSt3_Bzak0_7)
        Me.Controls.Add(Me.PicSt3_Bzak0_6)
        Me.Controls.Add(Me.PicSt3_Bzak0_5)
        Me.Controls.Add(Me.PicSt3_Bzak0_4)
        Me.Controls.Add(Me.PicSt3_Bzak0_3)
        Me.Controls.Add(Me.PicSt3_Bzak0_2)
        Me.Controls.Add(Me.PicSt3_Bzak0_1)
        Me.Controls.Add(Me.PicSt3_Bzak0_0)
        Me.Controls.Add(Me.PicSt3_Szak6_Hou0_2_Val00)
        Me.Controls.Add(Me.PicSt3_Szak6_Hou0_2)
        Me.Controls.Add(Me.PicSt3_Szak6_Hou0_1)
        Me.Controls.Add(Me.PicSt3_Szak6_Hou0_0)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_7_Val02)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_7_Val01)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_11_Val01)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_7_Val00)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_11_Val00)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_7_Bkf00)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_6_Bkf00)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_4_Bkf00)
        Me.Controls.Add(Me.PicSzak7)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_12)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_11)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_10)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_9)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_8)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_7)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_6)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_5)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_4)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_3)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_2)
        Me.Controls.Add(Me.PicSt4_Szak7_Robo0_1)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_5_Val01)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_7_Val02)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_7_Val01)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_9_Val01)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_5_Val00)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_9_Val00)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_7_Val00)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_0_Bkf00)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_7_Bkf00)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_10)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_9)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_8)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_7)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_6)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_5)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_4)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_3)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_2)
        Me.Controls.Add(Me.PicSt4_Szak6_Robo0_1)
        Me.Controls.Add(Me.PicSzak6)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_6_Val03)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_6_Val02)
        Me.Controls.Add(Me.PicSzak7_Hou01_Val00)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_6_Val01)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_6_Val00)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_8_Val00)
        Me.Controls.Add(Me.PicSzak7_Hou02_Val01)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_6_Bkf00)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_8)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_7)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_6)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_5)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_4)
        Me.Controls.Add(Me.PicSt4_Szak7_Hou0_3)
        Me.Controls.Add(Me.PicSzak7_Hou02)
        Me.Controls.Add(Me.PicSzak7_Hou02_Val00)
        Me.Controls.Add(Me.PicSzak7_Hou01_Bkf00)
        Me.Controls.Add(Me.PicSzak7_Hou01)
        Me.Controls.Add(Me.PicSzak7_Hou00)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_4_Val00)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_7_Val00)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_10_Val00)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_7_Bkf00)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_10)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_9)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_8)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_6)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_7)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_5)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_4)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_3)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_2)
        Me.Controls.Add(Me.PicSt4_Szak5_Robo0_1)
        Me.Controls.Add(Me.PicSt4_Szak5_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSt4_Szak5_Hou0_2_Val00)
        Me.Controls.Add(Me.PicSt4_Szak5_Hou0_3)
        Me.Controls.Add(Me.PicSt4_Szak5_Hou0_2)
        Me.Controls.Add(Me.PicSt4_Szak5_Hou0_1)
        Me.Controls.Add(Me.PicSt4_Szak5_Hou0_0)
        Me.Controls.Add(Me.PicSzak5_Val02)
        Me.Controls.Add(Me.PicSzak5_Val01)
        Me.Controls.Add(Me.PicSzak5_Val00)
        Me.Controls.Add(Me.PicSzak5_Bkf00)
        Me.Controls.Add(Me.PicSzak5)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_5_Val01)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_5_Val00)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_12_Val01)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_8_Val01)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_15_Val00)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_12_Val00)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_4_Val01)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_5_Val02)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_5_Val01)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_5_Val00)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_4_Val00)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_8_Val00)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_9_Bkf00)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_8_Bkf00)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_15)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_14)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_13)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_12)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_11)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_10)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_9)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_8)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_7)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_6)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_5)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_4)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_3)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_2)
        Me.Controls.Add(Me.PicSt5_Szak2_Robo0_1)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_4_BKf01)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_4_BKf00)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_6)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_5)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_4)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_3)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_2)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_1)
        Me.Controls.Add(Me.PicSt5_Szak2_Hou0_0)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_0_Val01)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_0_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_0_Val01)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_0_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_1_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_2_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_3_Val01)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_4_Val01)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_4_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_3_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_1_Val00)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_2)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_1)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs1_0)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_4)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_3)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_2)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_1)
        Me.Controls.Add(Me.PicSt5_Tzak2_Sfs0_0)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_0_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Op0_2_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_3_Val02)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_8_Val04)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_8_Val03)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_8_Val02)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_8_Val01)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_8_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_11_Val01)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_11_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_5_Val01)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_5_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_12)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_11)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_10)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_9)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_8)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_7)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_6)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_5)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_4)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_3)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_2)
        Me.Controls.Add(Me.PicSt5_Szak1_Robo0_1)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_3_Val01)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_1)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_0)
        Me.Controls.Add(Me.PicSt5_Szak1_Op0_1_Val00)
        Me.Controls.Add(Me.PicSt5_Szak1_Op0_0_Bkf00)
        Me.Controls.Add(Me.PicSt5_Szak1_Hou0_3)
        Me.Controls.Add(Me.PicSt5_Szak1_Op0_3)
        Me.Controls.Add(Me.PicSt5_Szak1_Op0_2)
        Me.Controls.Add(Me.PicSt2_Bzak2_3_Val01)
        Me.Controls.Add(Me.PicSt2_Bzak2_2_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak2_1_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak2_4_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak2_3_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak2_6_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak2_6)
        Me.Controls.Add(Me.PicSt2_Bzak2_5)
        Me.Controls.Add(Me.PicSt2_Bzak2_4)
        Me.Controls.Add(Me.PicSzak3_Hou0_6_Val00)
        Me.Controls.Add(Me.PicSzak3_Hou0_5_Val00)
        Me.Controls.Add(Me.PicSzak3_Hou0_6_Bkf00)
        Me.Controls.Add(Me.PicSzak3_Hou0_9_Val00)
        Me.Controls.Add(Me.PicSzak3_Hou0_0_Bkf00)
        Me.Controls.Add(Me.PicSzak3_Hou0_9)
        Me.Controls.Add(Me.PicSzak3_Hou0_8)
        Me.Controls.Add(Me.PicSzak3_Hou0_7)
        Me.Controls.Add(Me.PicSzak3_Hou0_6)
        Me.Controls.Add(Me.PicSzak3_Hou0_5)
        Me.Controls.Add(Me.PicSzak3_Hou0_4)
        Me.Controls.Add(Me.PicSzak3_Hou0_3)
        Me.Controls.Add(Me.PicSt2_Bzak1_2_Val02)
        Me.Controls.Add(Me.PicSt2_Bzak1_2_Val01)
        Me.Controls.Add(Me.PicSt2_Bzak1_3_Val01)
        Me.Controls.Add(Me.PicSt2_Bzak1_3_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak1_2_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak1_1_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak1_3)
        Me.Controls.Add(Me.PicSzak3_Hou0_2_Val00)
        Me.Controls.Add(Me.PicSzak3_Hou0_2)
        Me.Controls.Add(Me.PicSzak3_Hou0_1)
        Me.Controls.Add(Me.PicSzak3_Hou0_0)
        Me.Controls.Add(Me.PicSt2_Bzak0_2_Val03)
        Me.Controls.Add(Me.PicSt2_Bzak0_2_Val02)
        Me.Controls.Add(Me.PicSt2_Bzak0_1_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak0_2_Val01)
        Me.Controls.Add(Me.PicSt2_Bzak0_2_Val00)
        Me.Controls.Add(Me.PicSt2_Bzak0_2_Bkf00)
        Me.Controls.Add(Me.PicSt2_Bzak0_0_Bkf01)
        Me.Controls.Add(Me.PicSt2_Bzak0_0_Bkf00)
        Me.Controls.Add(Me.PicSzak4)
        Me.Controls.Add(Me.PicSt2_Bzak0_2)
        Me.Controls.Add(Me.PicSt2_Bzak0_1)
        Me.Controls.Add(Me.PicSzak3_Val05)
        Me.Controls.Add(Me.PicSzak3_Val04)
        Me.Controls.Add(Me.PicSzak3_Val03)
        Me.Controls.Add(Me.PicSzak3_Val02)
        Me.Controls.Add(Me.PicSzak3_Val01)
        Me.Controls.Add(Me.PicSzak3_Val00)
        Me.Controls.Add(Me.PicSzak3_Bkf01)
        Me.Controls.Add(Me.PicSzak3_Bkf00)
        Me.Controls.Add(Me.PicSzak3)
        Me.Controls.Add(Me.PicText_StageNo_1_1)
        Me.Controls.Add(Me.PicText_FinalEnemy_1_1)
        Me.Controls.Add(Me.PicText_EndEnemyRoll_1_1)
        Me.Controls.Add(Me.PicText_EnemyRoll_1_1)
        Me.Controls.Add(Me.PicText_GreatCombat_1_1)
        Me.Controls.Add(Me.PicText_SMSG_1_1)
        Me.Controls.Add(Me.PicText_EiroStage_1_1)
        Me.Controls.Add(Me.PicText_GoodShooter_1_1)
        Me.Controls.Add(Me.PicText_ThankYou_1_1)
        Me.Controls.Add(Me.PicText_AllClear_1_1)
        Me.Controls.Add(Me.PicText_CGCA_1_1)
        Me.Controls.Add(Me.PicText_CGOA_1_1)
        Me.Controls.Add(Me.PicGameOver_J02)
        Me.Controls.Add(Me.PicGameOver_J01)
        Me.Controls.Add(Me.PicText_EndCd00)
        Me.Controls.Add(Me.PicText_CdCg00)
        Me.Controls.Add(Me.PicLayerCg14_03)
        Me.Controls.Add(Me.PicLayerCg14)
        Me.Controls.Add(Me.PicCdCg15)
        Me.Controls.Add(Me.PicCdCg14)
        Me.Controls.Add(Me.PicCdCg13)
        Me.Controls.Add(Me.PicCdCg12)
        Me.Controls.Add(Me.PicCdCg11)
        Me.Controls.Add(Me.PicCdCg10)
        Me.Controls.Add(Me.PicCdCg09)
        Me.Controls.Add(Me.PicCdCg08)
        Me.Controls.Add(Me.PicCdCg07)
        Me.Controls.Add(Me.PicCdCg06)
        Me.Controls.Add(Me.PicCdCg05)
        Me.Controls.Add(Me.PicCdCg04)
        Me.Controls.Add(Me.PicCdCg03)
        Me.Controls.Add(Me.PicCdCg02)
        Me.Controls.Add(Me.PicCdCg01)
        Me.Controls.Add(Me.PicCdCg00)
        Me.Controls.Add(Me.PicText_GoodLuck_1_1)
        Me.Controls.Add(Me.PicText_NextStage_1_1)
        Me.Controls.Add(Me.PicText_GameClear_1_1)
        Me.Controls.Add(Me.PicText_Warning_1_1)
        Me.Controls.Add(Me.PicText_GameStart_1_1)
        Me.Controls.Add(Me.PicGameSelect01)
        Me.Controls.Add(Me.PicGameSelect00)
        Me.Controls.Add(Me.PicJikiSuu123)
        Me.Controls.Add(Me.PicJikiSelect01)
        Me.Controls.Add(Me.PicJikiSelect00)
        Me.Controls.Add(Me.PicBack5_0)
        Me.Controls.Add(Me.PicBoss05_Val11)
        Me.Controls.Add(Me.PicBoss05_Val10)
        Me.Controls.Add(Me.PicBoss05_Val09)
        Me.Controls.Add(Me.PicBoss05_Val08)
        Me.Controls.Add(Me.PicBoss05_Val07)
        Me.Controls.Add(Me.PicBoss05_Val06)
        Me.Controls.Add(Me.PicBoss05_Val05)
        Me.Controls.Add(Me.PicBoss05_Val04)
        Me.Controls.Add(Me.PicBoss05_Val03)
        Me.Controls.Add(Me.PicBoss05_Val02)
        Me.Controls.Add(Me.PicBoss05_Val01)
        Me.Controls.Add(Me.PicBoss05_Val00)
        Me.Controls.Add(Me.PicBoss05_Bkf01)
        Me.Controls.Add(Me.PicBoss05_Bkf00)
        Me.Controls.Add(Me.PicBoss04_Val11)
        Me.Controls.Add(Me.PicBoss04_Val10)
        Me.Controls.Add(Me.PicBoss04_Val09)
        Me.Controls.Add(Me.PicBoss04_Val08)
        Me.Controls.Add(Me.PicBoss04_Val07)
        Me.Controls.Add(Me.PicBoss04_Val06)
        Me.Controls.Add(Me.PicBoss04_Val05)
        Me.Controls.Add(Me.PicBoss04_Val04)
        Me.Controls.Add(Me.PicBoss04_Val03)
        Me.Controls.Add(Me.PicBoss04_Val02)
        Me.Controls.Add(Me.PicBoss04_Val01)
        Me.Controls.Add(Me.PicBoss04_Val00)
        Me.Controls.Add(Me.PicBoss04_Bkf00)
        Me.Controls.Add(Me.PicBoss03_Val09)
        Me.Controls.Add(Me.PicBoss03_Val08)
        Me.Controls.Add(Me.PicBoss03_Val07)
        Me.Controls.Add(Me.PicBoss03_Val06)
        Me.Controls.Add(Me.PicBoss03_Val05)
        Me.Controls.Add(Me.PicBoss03_Val04)
        Me.Controls.Add(Me.PicBoss03_Val03)
        Me.Controls.Add(Me.PicBoss03_Val02)
        Me.Controls.Add(Me.PicBoss03_Val01)
        Me.Controls.Add(Me.PicBoss03_Val00)
        Me.Controls.Add(Me.PicBoss03_Bkf00)
        Me.Controls.Add(Me.PicBoss02_Val11)
        Me.Controls.Add(Me.PicBoss02_Val10)
        Me.Controls.Add(Me.PicBoss02_Val09)
        Me.Controls.Add(Me.PicBoss02_Val08)
        Me.Controls.Add(Me.PicBoss02_Val07)
        Me.Controls.Add(Me.PicBoss02_Val06)
        Me.Controls.Add(Me.PicBoss02_Val05)
        Me.Controls.Add(Me.PicBoss02_Val04)
        Me.Controls.Add(Me.PicBoss02_Val03)
        Me.Controls.Add(Me.PicBoss02_Val02)
        Me.Controls.Add(Me.PicBoss02_Val01)
        Me.Controls.Add(Me.PicBoss02_Val00)
        Me.Controls.Add(Me.PicBoss02_Bkf00)
        Me.Controls.Add(Me.PicBoss01_Val08)
        Me.Controls.Add(Me.PicBoss01_Val07)
        Me.Controls.Add(Me.PicBoss01_Val06)
        Me.Controls.Add(Me.PicBoss01_Val05)
        Me.Controls.Add(Me.PicBoss01_Val04)
        Me.Controls.Add(Me.PicBoss01_Val03)
        Me.Controls.Add(Me.PicBoss01_Val02)
        Me.Controls.Add(Me.PicBoss01_Val01)
        Me.Controls.Add(Me.PicBoss01_Val00)
        Me.Controls.Add(Me.PicBoss01_Bkf00)
        Me.Controls.Add(Me.PicSt1_Bzak1_3_Val03)
        Me.Controls.Add(Me.PicSt1_Bzak1_3_Val02)
        Me.Controls.Add(Me.PicSt1_Bzak1_3_Val01)
        Me.Controls.Add(Me.PicSt1_Bzak1_2_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak1_3_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak1_4_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak1_1_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak1_6_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak1_0_Bkf01)
        Me.Controls.Add(Me.PicSt1_Bzak1_0_Bkf00)
        Me.Controls.Add(Me.PicSt1_Bzak1_3_Bkf00)
        Me.Controls.Add(Me.PicSt1_Bzak1_6)
        Me.Controls.Add(Me.PicSt1_Bzak1_5)
        Me.Controls.Add(Me.PicSt1_Bzak1_4)
        Me.Controls.Add(Me.PicSt1_Bzak1_3)
        Me.Controls.Add(Me.PicSt1_Bzak1_2)
        Me.Controls.Add(Me.PicSt1_Bzak1_1)
        Me.Controls.Add(Me.PicSt1_Bzak0_3_Val02)
        Me.Controls.Add(Me.PicSt1_Bzak0_3_Val01)
        Me.Controls.Add(Me.PicSt1_Bzak0_5_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak0_7_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak0_3_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak0_0_Val00)
        Me.Controls.Add(Me.PicSt1_Bzak0_1_Bkf00)
        Me.Controls.Add(Me.PicSt1_Bzak0_7)
        Me.Controls.Add(Me.PicSt1_Bzak0_6)
        Me.Controls.Add(Me.PicSt1_Bzak0_5)
        Me.Controls.Add(Me.PicSt1_Bzak0_4)
        Me.Controls.Add(Me.PicSt1_Bzak0_3)
        Me.Controls.Add(Me.PicSt1_Bzak0_2)
        Me.Controls.Add(Me.PicSt1_Bzak0_1)
        Me.Controls.Add(Me.PicSzak2_Val03)
        Me.Controls.Add(Me.PicSzak2_Val02)
        Me.Controls.Add(Me.PicItem0_0)
        Me.Controls.Add(Me.PicSzak2_Hou0_4_Val00)
        Me.Controls.Add(Me.PicSzak2_Hou0_1_Val00)
        Me.Controls.Add(Me.PicSzak2_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSzak2_Hou0_2_Val00)
        Me.Controls.Add(Me.PicSzak2_Hou0_0_Bkf00)
        Me.Controls.Add(Me.PicSzak2_Hou0_4_Bkf00)
        Me.Controls.Add(Me.PicSzak2_Hou0_6)
        Me.Controls.Add(Me.PicSzak2_Hou0_5)
        Me.Controls.Add(Me.PicSzak2_Hou0_4)
        Me.Controls.Add(Me.PicSzak2_Hou0_3)
        Me.Controls.Add(Me.PicSzak2_Hou0_2)
        Me.Controls.Add(Me.PicSzak2_Hou0_1)
        Me.Controls.Add(Me.PicSzak2_Hou0_0)
        Me.Controls.Add(Me.PicSzak2_Val01)
        Me.Controls.Add(Me.PicSzak2_Val00)
        Me.Controls.Add(Me.PicSzak2_Bkf00)
        Me.Controls.Add(Me.PicSzak2)
        Me.Controls.Add(Me.PicSzak1_Val00)
        Me.Controls.Add(Me.PicSzak1_Bkf00)
        Me.Controls.Add(Me.PicZbak5bb)
        Me.Controls.Add(Me.PicZbak5b_y)
        Me.Controls.Add(Me.PicZbak5b)
        Me.Controls.Add(Me.PicMyshot1ygy)
        Me.Controls.Add(Me.PicHahenen_0_7)
        Me.Controls.Add(Me.PicSzak1)
        Me.Controls.Add(Me.PicJiki2_Bkf00)
        Me.Controls.Add(Me.PicJiki1_Bkf00)
        Me.Controls.Add(Me.PicBoss05)
        Me.Controls.Add(Me.PicBoss04)
        Me.Controls.Add(Me.PicBoss03)
        Me.Controls.Add(Me.PicBoss02)
        Me.Controls.Add(Me.PicBoss01)
        Me.Controls.Add(Me.PicBack4_0)
        Me.Controls.Add(Me.PicBack3_0)
        Me.Controls.Add(Me.PicBack2_0)
        Me.Controls.Add(Me.PicBack1_0)
        Me.Controls.Add(Me.PicShot3_0_Stf00)
        Me.Controls.Add(Me.PicShot3_0)
        Me.Controls.Add(Me.PicShot2_0_Stf00)
        Me.Controls.Add(Me.PicShot2_1)
        Me.Controls.Add(Me.PicShot2_0)
        Me.Controls.Add(Me.PicShot1_0_Stf00)
        Me.Controls.Add(Me.PicShot1_0)
        Me.Controls.Add(Me.PicJiki2)
        Me.Controls.Add(Me.PicJiki1)
        Me.Controls.Add(Me.PicBack0_0)
        Me.Controls.Add(Me.PicTitle01)
        Me.Controls.Add(Me.PicTitle00)
        Me.Controls.Add(Me.PicKabegami00)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GREAT COMBAT SF MECHANIC SHOOTING GAME VB2026 FENNEFEN GAME WORLD"
        CType(Me.PicKabegami00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitle00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot2_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot3_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack4_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki1_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki2_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHahenen_0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5bb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak1_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak1_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_4_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_0_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_2_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_1_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Hou0_4_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicItem0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Val02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSzak2_Val03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_1_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_0_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_3_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_7_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_5_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_3_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak0_3_Val02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_3_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_0_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_0_Bkf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_6_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_1_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_4_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_3_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_2_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_3_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_3_Val02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Bzak1_3_Val03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss01_Val08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss02_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss02_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoss02_Val01, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
