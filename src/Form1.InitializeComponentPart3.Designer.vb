Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        PicSt1_Bzak0_4.Name = "PicSt1_Bzak0_4"
        PicSt1_Bzak0_4.Size = New Size(21, 16)
        PicSt1_Bzak0_4.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_4.TabIndex = 55
        PicSt1_Bzak0_4.TabStop = False
        PicSt1_Bzak0_4.Visible = False
        ' 
        ' PicSt1_Bzak0_5
        ' 
        PicSt1_Bzak0_5.Location = New Point(155, 58)
        PicSt1_Bzak0_5.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_5.Name = "PicSt1_Bzak0_5"
        PicSt1_Bzak0_5.Size = New Size(19, 16)
        PicSt1_Bzak0_5.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_5.TabIndex = 56
        PicSt1_Bzak0_5.TabStop = False
        PicSt1_Bzak0_5.Visible = False
        ' 
        ' PicSt1_Bzak0_6
        ' 
        PicSt1_Bzak0_6.Location = New Point(179, 58)
        PicSt1_Bzak0_6.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_6.Name = "PicSt1_Bzak0_6"
        PicSt1_Bzak0_6.Size = New Size(19, 16)
        PicSt1_Bzak0_6.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_6.TabIndex = 57
        PicSt1_Bzak0_6.TabStop = False
        PicSt1_Bzak0_6.Visible = False
        ' 
        ' PicSt1_Bzak0_7
        ' 
        PicSt1_Bzak0_7.Location = New Point(204, 58)
        PicSt1_Bzak0_7.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_7.Name = "PicSt1_Bzak0_7"
        PicSt1_Bzak0_7.Size = New Size(19, 16)
        PicSt1_Bzak0_7.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_7.TabIndex = 58
        PicSt1_Bzak0_7.TabStop = False
        PicSt1_Bzak0_7.Visible = False
        ' 
        ' PicSt1_Bzak0_1_Bkf00
        ' 
        PicSt1_Bzak0_1_Bkf00.Location = New Point(229, 58)
        PicSt1_Bzak0_1_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_1_Bkf00.Name = "PicSt1_Bzak0_1_Bkf00"
        PicSt1_Bzak0_1_Bkf00.Size = New Size(20, 16)
        PicSt1_Bzak0_1_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_1_Bkf00.TabIndex = 59
        PicSt1_Bzak0_1_Bkf00.TabStop = False
        PicSt1_Bzak0_1_Bkf00.Visible = False
        ' 
        ' PicSt1_Bzak0_0_Val00
        ' 
        PicSt1_Bzak0_0_Val00.Location = New Point(255, 58)
        PicSt1_Bzak0_0_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_0_Val00.Name = "PicSt1_Bzak0_0_Val00"
        PicSt1_Bzak0_0_Val00.Size = New Size(19, 16)
        PicSt1_Bzak0_0_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_0_Val00.TabIndex = 60
        PicSt1_Bzak0_0_Val00.TabStop = False
        PicSt1_Bzak0_0_Val00.Visible = False
        ' 
        ' PicSt1_Bzak0_3_Val00
        ' 
        PicSt1_Bzak0_3_Val00.Location = New Point(280, 58)
        PicSt1_Bzak0_3_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_3_Val00.Name = "PicSt1_Bzak0_3_Val00"
        PicSt1_Bzak0_3_Val00.Size = New Size(19, 16)
        PicSt1_Bzak0_3_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_3_Val00.TabIndex = 61
        PicSt1_Bzak0_3_Val00.TabStop = False
        PicSt1_Bzak0_3_Val00.Visible = False
        ' 
        ' PicSt1_Bzak0_7_Val00
        ' 
        PicSt1_Bzak0_7_Val00.Location = New Point(305, 58)
        PicSt1_Bzak0_7_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_7_Val00.Name = "PicSt1_Bzak0_7_Val00"
        PicSt1_Bzak0_7_Val00.Size = New Size(19, 16)
        PicSt1_Bzak0_7_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_7_Val00.TabIndex = 62
        PicSt1_Bzak0_7_Val00.TabStop = False
        PicSt1_Bzak0_7_Val00.Visible = False
        ' 
        ' PicSt1_Bzak0_5_Val00
        ' 
        PicSt1_Bzak0_5_Val00.Location = New Point(331, 58)
        PicSt1_Bzak0_5_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_5_Val00.Name = "PicSt1_Bzak0_5_Val00"
        PicSt1_Bzak0_5_Val00.Size = New Size(20, 16)
        PicSt1_Bzak0_5_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_5_Val00.TabIndex = 63
        PicSt1_Bzak0_5_Val00.TabStop = False
        PicSt1_Bzak0_5_Val00.Visible = False
        ' 
        ' PicSt1_Bzak0_3_Val01
        ' 
        PicSt1_Bzak0_3_Val01.Location = New Point(356, 58)
        PicSt1_Bzak0_3_Val01.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_3_Val01.Name = "PicSt1_Bzak0_3_Val01"
        PicSt1_Bzak0_3_Val01.Size = New Size(19, 16)
        PicSt1_Bzak0_3_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_3_Val01.TabIndex = 64
        PicSt1_Bzak0_3_Val01.TabStop = False
        PicSt1_Bzak0_3_Val01.Visible = False
        ' 
        ' PicSt1_Bzak0_3_Val02
        ' 
        PicSt1_Bzak0_3_Val02.Location = New Point(381, 58)
        PicSt1_Bzak0_3_Val02.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak0_3_Val02.Name = "PicSt1_Bzak0_3_Val02"
        PicSt1_Bzak0_3_Val02.Size = New Size(19, 16)
        PicSt1_Bzak0_3_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak0_3_Val02.TabIndex = 65
        PicSt1_Bzak0_3_Val02.TabStop = False
        PicSt1_Bzak0_3_Val02.Visible = False
        ' 
        ' PicSt1_Bzak1_1
        ' 
        PicSt1_Bzak1_1.Location = New Point(405, 58)
        PicSt1_Bzak1_1.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_1.Name = "PicSt1_Bzak1_1"
        PicSt1_Bzak1_1.Size = New Size(19, 16)
        PicSt1_Bzak1_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_1.TabIndex = 66
        PicSt1_Bzak1_1.TabStop = False
        PicSt1_Bzak1_1.Visible = False
        ' 
        ' PicSt1_Bzak1_2
        ' 
        PicSt1_Bzak1_2.Location = New Point(429, 58)
        PicSt1_Bzak1_2.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_2.Name = "PicSt1_Bzak1_2"
        PicSt1_Bzak1_2.Size = New Size(17, 16)
        PicSt1_Bzak1_2.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_2.TabIndex = 67
        PicSt1_Bzak1_2.TabStop = False
        PicSt1_Bzak1_2.Visible = False
        ' 
        ' PicSt1_Bzak1_3
        ' 
        PicSt1_Bzak1_3.Location = New Point(453, 58)
        PicSt1_Bzak1_3.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_3.Name = "PicSt1_Bzak1_3"
        PicSt1_Bzak1_3.Size = New Size(17, 16)
        PicSt1_Bzak1_3.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_3.TabIndex = 68
        PicSt1_Bzak1_3.TabStop = False
        PicSt1_Bzak1_3.Visible = False
        ' 
        ' PicSt1_Bzak1_4
        ' 
        PicSt1_Bzak1_4.Location = New Point(476, 58)
        PicSt1_Bzak1_4.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_4.Name = "PicSt1_Bzak1_4"
        PicSt1_Bzak1_4.Size = New Size(16, 16)
        PicSt1_Bzak1_4.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_4.TabIndex = 69
        PicSt1_Bzak1_4.TabStop = False
        PicSt1_Bzak1_4.Visible = False
        ' 
        ' PicSt1_Bzak1_5
        ' 
        PicSt1_Bzak1_5.Location = New Point(499, 58)
        PicSt1_Bzak1_5.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_5.Name = "PicSt1_Bzak1_5"
        PicSt1_Bzak1_5.Size = New Size(16, 16)
        PicSt1_Bzak1_5.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_5.TabIndex = 70
        PicSt1_Bzak1_5.TabStop = False
        PicSt1_Bzak1_5.Visible = False
        ' 
        ' PicSt1_Bzak1_6
        ' 
        PicSt1_Bzak1_6.Location = New Point(520, 58)
        PicSt1_Bzak1_6.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_6.Name = "PicSt1_Bzak1_6"
        PicSt1_Bzak1_6.Size = New Size(16, 16)
        PicSt1_Bzak1_6.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_6.TabIndex = 71
        PicSt1_Bzak1_6.TabStop = False
        PicSt1_Bzak1_6.Visible = False
        ' 
        ' PicSt1_Bzak1_3_Bkf00
        ' 
        PicSt1_Bzak1_3_Bkf00.Location = New Point(541, 58)
        PicSt1_Bzak1_3_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_3_Bkf00.Name = "PicSt1_Bzak1_3_Bkf00"
        PicSt1_Bzak1_3_Bkf00.Size = New Size(19, 16)
        PicSt1_Bzak1_3_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_3_Bkf00.TabIndex = 72
        PicSt1_Bzak1_3_Bkf00.TabStop = False
        PicSt1_Bzak1_3_Bkf00.Visible = False
        ' 
        ' PicSt1_Bzak1_0_Bkf00
        ' 
        PicSt1_Bzak1_0_Bkf00.Location = New Point(565, 58)
        PicSt1_Bzak1_0_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_0_Bkf00.Name = "PicSt1_Bzak1_0_Bkf00"
        PicSt1_Bzak1_0_Bkf00.Size = New Size(19, 16)
        PicSt1_Bzak1_0_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_0_Bkf00.TabIndex = 73
        PicSt1_Bzak1_0_Bkf00.TabStop = False
        PicSt1_Bzak1_0_Bkf00.Visible = False
        ' 
        ' PicSt1_Bzak1_0_Bkf01
        ' 
        PicSt1_Bzak1_0_Bkf01.Location = New Point(589, 58)
        PicSt1_Bzak1_0_Bkf01.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_0_Bkf01.Name = "PicSt1_Bzak1_0_Bkf01"
        PicSt1_Bzak1_0_Bkf01.Size = New Size(19, 16)
        PicSt1_Bzak1_0_Bkf01.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_0_Bkf01.TabIndex = 74
        PicSt1_Bzak1_0_Bkf01.TabStop = False
        PicSt1_Bzak1_0_Bkf01.Visible = False
        ' 
        ' PicSt1_Bzak1_6_Val00
        ' 
        PicSt1_Bzak1_6_Val00.Location = New Point(615, 58)
        PicSt1_Bzak1_6_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_6_Val00.Name = "PicSt1_Bzak1_6_Val00"
        PicSt1_Bzak1_6_Val00.Size = New Size(17, 16)
        PicSt1_Bzak1_6_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_6_Val00.TabIndex = 75
        PicSt1_Bzak1_6_Val00.TabStop = False
        PicSt1_Bzak1_6_Val00.Visible = False
        ' 
        ' PicSt1_Bzak1_1_Val00
        ' 
        PicSt1_Bzak1_1_Val00.Location = New Point(637, 58)
        PicSt1_Bzak1_1_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_1_Val00.Name = "PicSt1_Bzak1_1_Val00"
        PicSt1_Bzak1_1_Val00.Size = New Size(19, 16)
        PicSt1_Bzak1_1_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_1_Val00.TabIndex = 76
        PicSt1_Bzak1_1_Val00.TabStop = False
        PicSt1_Bzak1_1_Val00.Visible = False
        ' 
        ' PicSt1_Bzak1_4_Val00
        ' 
        PicSt1_Bzak1_4_Val00.Location = New Point(661, 58)
        PicSt1_Bzak1_4_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_4_Val00.Name = "PicSt1_Bzak1_4_Val00"
        PicSt1_Bzak1_4_Val00.Size = New Size(20, 16)
        PicSt1_Bzak1_4_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_4_Val00.TabIndex = 77
        PicSt1_Bzak1_4_Val00.TabStop = False
        PicSt1_Bzak1_4_Val00.Visible = False
        ' 
        ' PicSt1_Bzak1_3_Val00
        ' 
        PicSt1_Bzak1_3_Val00.Location = New Point(688, 58)
        PicSt1_Bzak1_3_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_3_Val00.Name = "PicSt1_Bzak1_3_Val00"
        PicSt1_Bzak1_3_Val00.Size = New Size(19, 16)
        PicSt1_Bzak1_3_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_3_Val00.TabIndex = 78
        PicSt1_Bzak1_3_Val00.TabStop = False
        PicSt1_Bzak1_3_Val00.Visible = False
        ' 
        ' PicSt1_Bzak1_2_Val00
        ' 
        PicSt1_Bzak1_2_Val00.Location = New Point(712, 58)
        PicSt1_Bzak1_2_Val00.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_2_Val00.Name = "PicSt1_Bzak1_2_Val00"
        PicSt1_Bzak1_2_Val00.Size = New Size(19, 16)
        PicSt1_Bzak1_2_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_2_Val00.TabIndex = 79
        PicSt1_Bzak1_2_Val00.TabStop = False
        PicSt1_Bzak1_2_Val00.Visible = False
        ' 
        ' PicSt1_Bzak1_3_Val01
        ' 
        PicSt1_Bzak1_3_Val01.Location = New Point(737, 58)
        PicSt1_Bzak1_3_Val01.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_3_Val01.Name = "PicSt1_Bzak1_3_Val01"
        PicSt1_Bzak1_3_Val01.Size = New Size(19, 16)
        PicSt1_Bzak1_3_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_3_Val01.TabIndex = 80
        PicSt1_Bzak1_3_Val01.TabStop = False
        PicSt1_Bzak1_3_Val01.Visible = False
        ' 
        ' PicSt1_Bzak1_3_Val02
        ' 
        PicSt1_Bzak1_3_Val02.Location = New Point(761, 58)
        PicSt1_Bzak1_3_Val02.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_3_Val02.Name = "PicSt1_Bzak1_3_Val02"
        PicSt1_Bzak1_3_Val02.Size = New Size(19, 16)
        PicSt1_Bzak1_3_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_3_Val02.TabIndex = 81
        PicSt1_Bzak1_3_Val02.TabStop = False
        PicSt1_Bzak1_3_Val02.Visible = False
        ' 
        ' PicSt1_Bzak1_3_Val03
        ' 
        PicSt1_Bzak1_3_Val03.Location = New Point(787, 58)
        PicSt1_Bzak1_3_Val03.Margin = New Padding(3, 2, 3, 2)
        PicSt1_Bzak1_3_Val03.Name = "PicSt1_Bzak1_3_Val03"
        PicSt1_Bzak1_3_Val03.Size = New Size(19, 16)
        PicSt1_Bzak1_3_Val03.SizeMode = PictureBoxSizeMode.StretchImage
        PicSt1_Bzak1_3_Val03.TabIndex = 82
        PicSt1_Bzak1_3_Val03.TabStop = False
        PicSt1_Bzak1_3_Val03.Visible = False
        ' 
        ' PicBoss01_Bkf00
        ' 
        PicBoss01_Bkf00.Location = New Point(811, 58)
        PicBoss01_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Bkf00.Name = "PicBoss01_Bkf00"
        PicBoss01_Bkf00.Size = New Size(19, 16)
        PicBoss01_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Bkf00.TabIndex = 83
        PicBoss01_Bkf00.TabStop = False
        PicBoss01_Bkf00.Visible = False
        ' 
        ' PicBoss01_Val00
        ' 
        PicBoss01_Val00.Location = New Point(835, 58)
        PicBoss01_Val00.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val00.Name = "PicBoss01_Val00"
        PicBoss01_Val00.Size = New Size(17, 16)
        PicBoss01_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val00.TabIndex = 84
        PicBoss01_Val00.TabStop = False
        PicBoss01_Val00.Visible = False
        ' 
        ' PicBoss01_Val01
        ' 
        PicBoss01_Val01.Location = New Point(857, 58)
        PicBoss01_Val01.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val01.Name = "PicBoss01_Val01"
        PicBoss01_Val01.Size = New Size(17, 16)
        PicBoss01_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val01.TabIndex = 85
        PicBoss01_Val01.TabStop = False
        PicBoss01_Val01.Visible = False
        ' 
        ' PicBoss01_Val02
        ' 
        PicBoss01_Val02.Location = New Point(880, 58)
        PicBoss01_Val02.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val02.Name = "PicBoss01_Val02"
        PicBoss01_Val02.Size = New Size(19, 16)
        PicBoss01_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val02.TabIndex = 86
        PicBoss01_Val02.TabStop = False
        PicBoss01_Val02.Visible = False
        ' 
        ' PicBoss01_Val03
        ' 
        PicBoss01_Val03.Location = New Point(905, 58)
        PicBoss01_Val03.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val03.Name = "PicBoss01_Val03"
        PicBoss01_Val03.Size = New Size(19, 16)
        PicBoss01_Val03.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val03.TabIndex = 87
        PicBoss01_Val03.TabStop = False
        PicBoss01_Val03.Visible = False
        ' 
        ' PicBoss01_Val04
        ' 
        PicBoss01_Val04.Location = New Point(929, 58)
        PicBoss01_Val04.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val04.Name = "PicBoss01_Val04"
        PicBoss01_Val04.Size = New Size(19, 16)
        PicBoss01_Val04.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val04.TabIndex = 88
        PicBoss01_Val04.TabStop = False
        PicBoss01_Val04.Visible = False
        ' 
        ' PicBoss01_Val05
        ' 
        PicBoss01_Val05.Location = New Point(955, 58)
        PicBoss01_Val05.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val05.Name = "PicBoss01_Val05"
        PicBoss01_Val05.Size = New Size(17, 16)
        PicBoss01_Val05.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val05.TabIndex = 89
        PicBoss01_Val05.TabStop = False
        PicBoss01_Val05.Visible = False
        ' 
        ' PicBoss01_Val06
        ' 
        PicBoss01_Val06.Location = New Point(977, 58)
        PicBoss01_Val06.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val06.Name = "PicBoss01_Val06"
        PicBoss01_Val06.Size = New Size(19, 16)
        PicBoss01_Val06.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val06.TabIndex = 90
        PicBoss01_Val06.TabStop = False
        PicBoss01_Val06.Visible = False
        ' 
        ' PicBoss01_Val07
        ' 
        PicBoss01_Val07.Location = New Point(1001, 58)
        PicBoss01_Val07.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val07.Name = "PicBoss01_Val07"
        PicBoss01_Val07.Size = New Size(19, 16)
        PicBoss01_Val07.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val07.TabIndex = 91
        PicBoss01_Val07.TabStop = False
        PicBoss01_Val07.Visible = False
        ' 
        ' PicBoss01_Val08
        ' 
        PicBoss01_Val08.Location = New Point(1025, 58)
        PicBoss01_Val08.Margin = New Padding(3, 2, 3, 2)
        PicBoss01_Val08.Name = "PicBoss01_Val08"
        PicBoss01_Val08.Size = New Size(17, 16)
        PicBoss01_Val08.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss01_Val08.TabIndex = 92
        PicBoss01_Val08.TabStop = False
        PicBoss01_Val08.Visible = False
        ' 
        ' PicBoss02_Bkf00
        ' 
        PicBoss02_Bkf00.Location = New Point(1048, 58)
        PicBoss02_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Bkf00.Name = "PicBoss02_Bkf00"
        PicBoss02_Bkf00.Size = New Size(19, 16)
        PicBoss02_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Bkf00.TabIndex = 93
        PicBoss02_Bkf00.TabStop = False
        PicBoss02_Bkf00.Visible = False
        ' 
        ' PicBoss02_Val00
        ' 
        PicBoss02_Val00.Location = New Point(1073, 58)
        PicBoss02_Val00.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val00.Name = "PicBoss02_Val00"
        PicBoss02_Val00.Size = New Size(19, 16)
        PicBoss02_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val00.TabIndex = 94
        PicBoss02_Val00.TabStop = False
        PicBoss02_Val00.Visible = False
        ' 
        ' PicBoss02_Val01
        ' 
        PicBoss02_Val01.Location = New Point(1099, 58)
        PicBoss02_Val01.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val01.Name = "PicBoss02_Val01"
        PicBoss02_Val01.Size = New Size(19, 16)
        PicBoss02_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val01.TabIndex = 95
        PicBoss02_Val01.TabStop = False
        PicBoss02_Val01.Visible = False
        ' 
        ' PicBoss02_Val02
        ' 
        PicBoss02_Val02.Location = New Point(1123, 58)
        PicBoss02_Val02.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val02.Name = "PicBoss02_Val02"
        PicBoss02_Val02.Size = New Size(19, 16)
        PicBoss02_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val02.TabIndex = 96
        PicBoss02_Val02.TabStop = False
        PicBoss02_Val02.Visible = False
        ' 
        ' PicBoss02_Val03
        ' 
        PicBoss02_Val03.Location = New Point(1147, 58)
        PicBoss02_Val03.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val03.Name = "PicBoss02_Val03"
        PicBoss02_Val03.Size = New Size(19, 16)
        PicBoss02_Val03.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val03.TabIndex = 97
        PicBoss02_Val03.TabStop = False
        PicBoss02_Val03.Visible = False
        ' 
        ' PicBoss02_Val04
        ' 
        PicBoss02_Val04.Location = New Point(1172, 58)
        PicBoss02_Val04.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val04.Name = "PicBoss02_Val04"
        PicBoss02_Val04.Size = New Size(19, 16)
        PicBoss02_Val04.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val04.TabIndex = 98
        PicBoss02_Val04.TabStop = False
        PicBoss02_Val04.Visible = False
        ' 
        ' PicBoss02_Val05
        ' 
        PicBoss02_Val05.Location = New Point(1196, 58)
        PicBoss02_Val05.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val05.Name = "PicBoss02_Val05"
        PicBoss02_Val05.Size = New Size(19, 16)
        PicBoss02_Val05.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val05.TabIndex = 99
        PicBoss02_Val05.TabStop = False
        PicBoss02_Val05.Visible = False
        ' 
        ' PicBoss02_Val06
        ' 
        PicBoss02_Val06.Location = New Point(0, 80)
        PicBoss02_Val06.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val06.Name = "PicBoss02_Val06"
        PicBoss02_Val06.Size = New Size(19, 18)
        PicBoss02_Val06.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val06.TabIndex = 100
        PicBoss02_Val06.TabStop = False
        PicBoss02_Val06.Visible = False
        ' 
        ' PicBoss02_Val07
        ' 
        PicBoss02_Val07.Location = New Point(25, 80)
        PicBoss02_Val07.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val07.Name = "PicBoss02_Val07"
        PicBoss02_Val07.Size = New Size(20, 18)
        PicBoss02_Val07.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val07.TabIndex = 101
        PicBoss02_Val07.TabStop = False
        PicBoss02_Val07.Visible = False
        ' 
        ' PicBoss02_Val08
        ' 
        PicBoss02_Val08.Location = New Point(51, 80)
        PicBoss02_Val08.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val08.Name = "PicBoss02_Val08"
        PicBoss02_Val08.Size = New Size(19, 18)
        PicBoss02_Val08.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val08.TabIndex = 102
        PicBoss02_Val08.TabStop = False
        PicBoss02_Val08.Visible = False
        ' 
        ' PicBoss02_Val09
        ' 
        PicBoss02_Val09.Location = New Point(76, 80)
        PicBoss02_Val09.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val09.Name = "PicBoss02_Val09"
        PicBoss02_Val09.Size = New Size(19, 18)
        PicBoss02_Val09.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val09.TabIndex = 103
        PicBoss02_Val09.TabStop = False
        PicBoss02_Val09.Visible = False
        ' 
        ' PicBoss02_Val10
        ' 
        PicBoss02_Val10.Location = New Point(101, 80)
        PicBoss02_Val10.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val10.Name = "PicBoss02_Val10"
        PicBoss02_Val10.Size = New Size(20, 18)
        PicBoss02_Val10.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val10.TabIndex = 104
        PicBoss02_Val10.TabStop = False
        PicBoss02_Val10.Visible = False
        ' 
        ' PicBoss02_Val11
        ' 
        PicBoss02_Val11.Location = New Point(127, 80)
        PicBoss02_Val11.Margin = New Padding(3, 2, 3, 2)
        PicBoss02_Val11.Name = "PicBoss02_Val11"
        PicBoss02_Val11.Size = New Size(21, 18)
        PicBoss02_Val11.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss02_Val11.TabIndex = 105
        PicBoss02_Val11.TabStop = False
        PicBoss02_Val11.Visible = False
        ' 
        ' PicBoss03_Bkf00
        ' 
        PicBoss03_Bkf00.Location = New Point(155, 80)
        PicBoss03_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Bkf00.Name = "PicBoss03_Bkf00"
        PicBoss03_Bkf00.Size = New Size(19, 18)
        PicBoss03_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Bkf00.TabIndex = 106
        PicBoss03_Bkf00.TabStop = False
        PicBoss03_Bkf00.Visible = False
        ' 
        ' PicBoss03_Val00
        ' 
        PicBoss03_Val00.Location = New Point(179, 80)
        PicBoss03_Val00.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val00.Name = "PicBoss03_Val00"
        PicBoss03_Val00.Size = New Size(19, 18)
        PicBoss03_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val00.TabIndex = 107
        PicBoss03_Val00.TabStop = False
        PicBoss03_Val00.Visible = False
        ' 
        ' PicBoss03_Val01
        ' 
        PicBoss03_Val01.Location = New Point(204, 80)
        PicBoss03_Val01.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val01.Name = "PicBoss03_Val01"
        PicBoss03_Val01.Size = New Size(19, 18)
        PicBoss03_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val01.TabIndex = 108
        PicBoss03_Val01.TabStop = False
        PicBoss03_Val01.Visible = False
        ' 
        ' PicBoss03_Val02
        ' 
        PicBoss03_Val02.Location = New Point(229, 80)
        PicBoss03_Val02.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val02.Name = "PicBoss03_Val02"
        PicBoss03_Val02.Size = New Size(20, 18)
        PicBoss03_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val02.TabIndex = 109
        PicBoss03_Val02.TabStop = False
        PicBoss03_Val02.Visible = False
        ' 
        ' PicBoss03_Val03
        ' 
        PicBoss03_Val03.Location = New Point(255, 80)
        PicBoss03_Val03.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val03.Name = "PicBoss03_Val03"
        PicBoss03_Val03.Size = New Size(19, 18)
        PicBoss03_Val03.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val03.TabIndex = 110
        PicBoss03_Val03.TabStop = False
        PicBoss03_Val03.Visible = False
        ' 
        ' PicBoss03_Val04
        ' 
        PicBoss03_Val04.Location = New Point(280, 80)
        PicBoss03_Val04.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val04.Name = "PicBoss03_Val04"
        PicBoss03_Val04.Size = New Size(19, 18)
        PicBoss03_Val04.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val04.TabIndex = 111
        PicBoss03_Val04.TabStop = False
        PicBoss03_Val04.Visible = False
        ' 
        ' PicBoss03_Val05
        ' 
        PicBoss03_Val05.Location = New Point(305, 80)
        PicBoss03_Val05.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val05.Name = "PicBoss03_Val05"
        PicBoss03_Val05.Size = New Size(19, 18)
        PicBoss03_Val05.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val05.TabIndex = 112
        PicBoss03_Val05.TabStop = False
        PicBoss03_Val05.Visible = False
        ' 
        ' PicBoss03_Val06
        ' 
        PicBoss03_Val06.Location = New Point(331, 80)
        PicBoss03_Val06.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val06.Name = "PicBoss03_Val06"
        PicBoss03_Val06.Size = New Size(20, 18)
        PicBoss03_Val06.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val06.TabIndex = 113
        PicBoss03_Val06.TabStop = False
        PicBoss03_Val06.Visible = False
        ' 
        ' PicBoss03_Val07
        ' 
        PicBoss03_Val07.Location = New Point(356, 80)
        PicBoss03_Val07.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val07.Name = "PicBoss03_Val07"
        PicBoss03_Val07.Size = New Size(19, 18)
        PicBoss03_Val07.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val07.TabIndex = 114
        PicBoss03_Val07.TabStop = False
        PicBoss03_Val07.Visible = False
        ' 
        ' PicBoss03_Val08
        ' 
        PicBoss03_Val08.Location = New Point(381, 80)
        PicBoss03_Val08.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val08.Name = "PicBoss03_Val08"
        PicBoss03_Val08.Size = New Size(19, 18)
        PicBoss03_Val08.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val08.TabIndex = 115
        PicBoss03_Val08.TabStop = False
        PicBoss03_Val08.Visible = False
        ' 
        ' PicBoss03_Val09
        ' 
        PicBoss03_Val09.Location = New Point(405, 80)
        PicBoss03_Val09.Margin = New Padding(3, 2, 3, 2)
        PicBoss03_Val09.Name = "PicBoss03_Val09"
        PicBoss03_Val09.Size = New Size(19, 18)
        PicBoss03_Val09.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss03_Val09.TabIndex = 116
        PicBoss03_Val09.TabStop = False
        PicBoss03_Val09.Visible = False
        ' 
        ' PicBoss04_Bkf00
        ' 
        PicBoss04_Bkf00.Location = New Point(429, 80)
        PicBoss04_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Bkf00.Name = "PicBoss04_Bkf00"
        PicBoss04_Bkf00.Size = New Size(17, 18)
        PicBoss04_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Bkf00.TabIndex = 117
        PicBoss04_Bkf00.TabStop = False
        PicBoss04_Bkf00.Visible = False
        ' 
        ' PicBoss04_Val00
        ' 
        PicBoss04_Val00.Location = New Point(453, 80)
        PicBoss04_Val00.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val00.Name = "PicBoss04_Val00"
        PicBoss04_Val00.Size = New Size(17, 18)
        PicBoss04_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val00.TabIndex = 118
        PicBoss04_Val00.TabStop = False
        PicBoss04_Val00.Visible = False
        ' 
        ' PicBoss04_Val01
        ' 
        PicBoss04_Val01.Location = New Point(476, 80)
        PicBoss04_Val01.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val01.Name = "PicBoss04_Val01"
        PicBoss04_Val01.Size = New Size(16, 18)
        PicBoss04_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val01.TabIndex = 119
        PicBoss04_Val01.TabStop = False
        PicBoss04_Val01.Visible = False
        ' 
        ' PicBoss04_Val02
        ' 
        PicBoss04_Val02.Location = New Point(499, 80)
        PicBoss04_Val02.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val02.Name = "PicBoss04_Val02"
        PicBoss04_Val02.Size = New Size(16, 18)
        PicBoss04_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val02.TabIndex = 120
        PicBoss04_Val02.TabStop = False
        PicBoss04_Val02.Visible = False
        ' 
        ' PicBoss04_Val03
        ' 
        PicBoss04_Val03.Location = New Point(520, 80)
        PicBoss04_Val03.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val03.Name = "PicBoss04_Val03"
        PicBoss04_Val03.Size = New Size(16, 18)
        PicBoss04_Val03.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val03.TabIndex = 121
        PicBoss04_Val03.TabStop = False
        PicBoss04_Val03.Visible = False
        ' 
        ' PicBoss04_Val04
        ' 
        PicBoss04_Val04.Location = New Point(541, 80)
        PicBoss04_Val04.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val04.Name = "PicBoss04_Val04"
        PicBoss04_Val04.Size = New Size(19, 18)
        PicBoss04_Val04.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val04.TabIndex = 122
        PicBoss04_Val04.TabStop = False
        PicBoss04_Val04.Visible = False
        ' 
        ' PicBoss04_Val05
        ' 
        PicBoss04_Val05.Location = New Point(565, 80)
        PicBoss04_Val05.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val05.Name = "PicBoss04_Val05"
        PicBoss04_Val05.Size = New Size(19, 18)
        PicBoss04_Val05.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val05.TabIndex = 123
        PicBoss04_Val05.TabStop = False
        PicBoss04_Val05.Visible = False
        ' 
        ' PicBoss04_Val06
        ' 
        PicBoss04_Val06.Location = New Point(589, 80)
        PicBoss04_Val06.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val06.Name = "PicBoss04_Val06"
        PicBoss04_Val06.Size = New Size(19, 18)
        PicBoss04_Val06.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val06.TabIndex = 124
        PicBoss04_Val06.TabStop = False
        PicBoss04_Val06.Visible = False
        ' 
        ' PicBoss04_Val07
        ' 
        PicBoss04_Val07.Location = New Point(615, 80)
        PicBoss04_Val07.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val07.Name = "PicBoss04_Val07"
        PicBoss04_Val07.Size = New Size(17, 18)
        PicBoss04_Val07.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val07.TabIndex = 125
        PicBoss04_Val07.TabStop = False
        PicBoss04_Val07.Visible = False
        ' 
        ' PicBoss04_Val08
        ' 
        PicBoss04_Val08.Location = New Point(637, 80)
        PicBoss04_Val08.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val08.Name = "PicBoss04_Val08"
        PicBoss04_Val08.Size = New Size(19, 18)
        PicBoss04_Val08.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val08.TabIndex = 126
        PicBoss04_Val08.TabStop = False
        PicBoss04_Val08.Visible = False
        ' 
        ' PicBoss04_Val09
        ' 
        PicBoss04_Val09.Location = New Point(661, 80)
        PicBoss04_Val09.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val09.Name = "PicBoss04_Val09"
        PicBoss04_Val09.Size = New Size(20, 18)
        PicBoss04_Val09.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val09.TabIndex = 127
        PicBoss04_Val09.TabStop = False
        PicBoss04_Val09.Visible = False
        ' 
        ' PicBoss04_Val10
        ' 
        PicBoss04_Val10.Location = New Point(688, 80)
        PicBoss04_Val10.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val10.Name = "PicBoss04_Val10"
        PicBoss04_Val10.Size = New Size(19, 18)
        PicBoss04_Val10.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val10.TabIndex = 128
        PicBoss04_Val10.TabStop = False
        PicBoss04_Val10.Visible = False
        ' 
        ' PicBoss04_Val11
        ' 
        PicBoss04_Val11.Location = New Point(712, 80)
        PicBoss04_Val11.Margin = New Padding(3, 2, 3, 2)
        PicBoss04_Val11.Name = "PicBoss04_Val11"
        PicBoss04_Val11.Size = New Size(19, 18)
        PicBoss04_Val11.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss04_Val11.TabIndex = 129
        PicBoss04_Val11.TabStop = False
        PicBoss04_Val11.Visible = False
        ' 
        ' PicBoss05_Bkf00
        ' 
        PicBoss05_Bkf00.Location = New Point(737, 80)
        PicBoss05_Bkf00.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Bkf00.Name = "PicBoss05_Bkf00"
        PicBoss05_Bkf00.Size = New Size(19, 18)
        PicBoss05_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Bkf00.TabIndex = 130
        PicBoss05_Bkf00.TabStop = False
        PicBoss05_Bkf00.Visible = False
        ' 
        ' PicBoss05_Bkf01
        ' 
        PicBoss05_Bkf01.Location = New Point(761, 80)
        PicBoss05_Bkf01.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Bkf01.Name = "PicBoss05_Bkf01"
        PicBoss05_Bkf01.Size = New Size(19, 18)
        PicBoss05_Bkf01.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Bkf01.TabIndex = 131
        PicBoss05_Bkf01.TabStop = False
        PicBoss05_Bkf01.Visible = False
        ' 
        ' PicBoss05_Val00
        ' 
        PicBoss05_Val00.Location = New Point(787, 80)
        PicBoss05_Val00.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val00.Name = "PicBoss05_Val00"
        PicBoss05_Val00.Size = New Size(19, 18)
        PicBoss05_Val00.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val00.TabIndex = 132
        PicBoss05_Val00.TabStop = False
        PicBoss05_Val00.Visible = False
        ' 
        ' PicBoss05_Val01
        ' 
        PicBoss05_Val01.Location = New Point(811, 80)
        PicBoss05_Val01.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val01.Name = "PicBoss05_Val01"
        PicBoss05_Val01.Size = New Size(19, 18)
        PicBoss05_Val01.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val01.TabIndex = 133
        PicBoss05_Val01.TabStop = False
        PicBoss05_Val01.Visible = False
        ' 
        ' PicBoss05_Val02
        ' 
        PicBoss05_Val02.Location = New Point(835, 80)
        PicBoss05_Val02.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val02.Name = "PicBoss05_Val02"
        PicBoss05_Val02.Size = New Size(17, 18)
        PicBoss05_Val02.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val02.TabIndex = 134
        PicBoss05_Val02.TabStop = False
        PicBoss05_Val02.Visible = False
        ' 
        ' PicBoss05_Val03
        ' 
        PicBoss05_Val03.Location = New Point(857, 80)
        PicBoss05_Val03.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val03.Name = "PicBoss05_Val03"
        PicBoss05_Val03.Size = New Size(17, 18)
        PicBoss05_Val03.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val03.TabIndex = 135
        PicBoss05_Val03.TabStop = False
        PicBoss05_Val03.Visible = False
        ' 
        ' PicBoss05_Val04
        ' 
        PicBoss05_Val04.Location = New Point(880, 80)
        PicBoss05_Val04.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val04.Name = "PicBoss05_Val04"
        PicBoss05_Val04.Size = New Size(19, 18)
        PicBoss05_Val04.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val04.TabIndex = 136
        PicBoss05_Val04.TabStop = False
        PicBoss05_Val04.Visible = False
        ' 
        ' PicBoss05_Val05
        ' 
        PicBoss05_Val05.Location = New Point(905, 80)
        PicBoss05_Val05.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val05.Name = "PicBoss05_Val05"
        PicBoss05_Val05.Size = New Size(19, 18)
        PicBoss05_Val05.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val05.TabIndex = 137
        PicBoss05_Val05.TabStop = False
        PicBoss05_Val05.Visible = False
        ' 
        ' PicBoss05_Val06
        ' 
        PicBoss05_Val06.Location = New Point(929, 80)
        PicBoss05_Val06.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val06.Name = "PicBoss05_Val06"
        PicBoss05_Val06.Size = New Size(19, 18)
        PicBoss05_Val06.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val06.TabIndex = 138
        PicBoss05_Val06.TabStop = False
        PicBoss05_Val06.Visible = False
        ' 
        ' PicBoss05_Val07
        ' 
        PicBoss05_Val07.Location = New Point(955, 80)
        PicBoss05_Val07.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val07.Name = "PicBoss05_Val07"
        PicBoss05_Val07.Size = New Size(17, 18)
        PicBoss05_Val07.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val07.TabIndex = 139
        PicBoss05_Val07.TabStop = False
        PicBoss05_Val07.Visible = False
        ' 
        ' PicBoss05_Val08
        ' 
        PicBoss05_Val08.Location = New Point(977, 80)
        PicBoss05_Val08.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val08.Name = "PicBoss05_Val08"
        PicBoss05_Val08.Size = New Size(19, 18)
        PicBoss05_Val08.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val08.TabIndex = 140
        PicBoss05_Val08.TabStop = False
        PicBoss05_Val08.Visible = False
        ' 
        ' PicBoss05_Val09
        ' 
        PicBoss05_Val09.Location = New Point(1001, 80)
        PicBoss05_Val09.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val09.Name = "PicBoss05_Val09"
        PicBoss05_Val09.Size = New Size(19, 18)
        PicBoss05_Val09.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val09.TabIndex = 141
        PicBoss05_Val09.TabStop = False
        PicBoss05_Val09.Visible = False
        ' 
        ' PicBoss05_Val10
        ' 
        PicBoss05_Val10.Location = New Point(1025, 80)
        PicBoss05_Val10.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val10.Name = "PicBoss05_Val10"
        PicBoss05_Val10.Size = New Size(17, 18)
        PicBoss05_Val10.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val10.TabIndex = 142
        PicBoss05_Val10.TabStop = False
        PicBoss05_Val10.Visible = False
        ' 
        ' PicBoss05_Val11
        ' 
        PicBoss05_Val11.Location = New Point(1048, 80)
        PicBoss05_Val11.Margin = New Padding(3, 2, 3, 2)
        PicBoss05_Val11.Name = "PicBoss05_Val11"
        PicBoss05_Val11.Size = New Size(19, 18)
        PicBoss05_Val11.SizeMode = PictureBoxSizeMode.StretchImage
        PicBoss05_Val11.TabIndex = 143
        PicBoss05_Val11.TabStop = False
        PicBoss05_Val11.Visible = False
        ' 
        ' PicBack5_0
        ' 
        PicBack5_0.Location = New Point(1073, 80)
        PicBack5_0.Margin = New Padding(3, 2, 3, 2)
        PicBack5_0.Name = "PicBack5_0"
        PicBack5_0.Size = New Size(19, 18)
        PicBack5_0.SizeMode = PictureBoxSizeMode.StretchImage
        PicBack5_0.TabIndex = 144
        PicBack5_0.TabStop = False
        PicBack5_0.Visible = False
        ' 
        ' PicJikiSelect00
        ' 
        PicJikiSelect00.Location = New Point(1099, 80)
        PicJikiSelect00.Margin = New Padding(3, 2, 3, 2)
        PicJikiSelect00.Name = "PicJikiSelect00"
        PicJikiSelect00.Size = New Size(19, 18)
        PicJikiSelect00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJikiSelect00.TabIndex = 145
        PicJikiSelect00.TabStop = False
        PicJikiSelect00.Visible = False
        ' 
        ' PicJikiSelect01
        ' 
        PicJikiSelect01.Location = New Point(1123, 80)
        PicJikiSelect01.Margin = New Padding(3, 2, 3, 2)
        PicJikiSelect01.Name = "PicJikiSelect01"
        PicJikiSelect01.Size = New Size(19, 18)
        PicJikiSelect01.SizeMode = PictureBoxSizeMode.StretchImage
        PicJikiSelect01.TabIndex = 146
        PicJikiSelect01.TabStop = False
        PicJikiSelect01.Visible = False
        ' 
        ' PicJikiSuu123
        ' 
        PicJikiSuu123.Location = New Point(1147, 80)
        PicJikiSuu123.Margin = New Padding(3, 2, 3, 2)
        PicJikiSuu123.Name = "PicJikiSuu123"
        PicJikiSuu123.Size = New Size(19, 18)
        PicJikiSuu123.SizeMode = PictureBoxSizeMode.StretchImage
        PicJikiSuu123.TabIndex = 147
        PicJikiSuu123.TabStop = False
        PicJikiSuu123.Visible = False
        ' 
        ' PicGameSelect00
        ' 
        PicGameSelect00.Location = New Point(1172, 80)
        PicGameSelect00.Margin = New Padding(3, 2, 3, 2)
        PicGameSelect00.Name = "PicGameSelect00"
        PicGameSelect00.Size = New Size(19, 18)
        PicGameSelect00.SizeMode = PictureBoxSizeMode.StretchImage
        PicGameSelect00.TabIndex = 148
        PicGameSelect00.TabStop = False
        PicGameSelect00.Visible = False
        ' 
        ' PicGameSelect01
        ' 
        PicGameSelect01.Location = New Point(1196, 80)
        PicGameSelect01.Margin = New Padding(3, 2, 3, 2)
        PicGameSelect01.Name = "PicGameSelect01"
        PicGameSelect01.Size = New Size(19, 18)
        PicGameSelect01.SizeMode = PictureBoxSizeMode.StretchImage
        PicGameSelect01.TabIndex = 149
        PicGameSelect01.TabStop = False
        PicGameSelect01.Visible = False
        ' 
        ' PicText_GameStart_1_1
        ' 
        PicText_GameStart_1_1.Location = New Point(0, 102)
        PicText_GameStart_1_1.Margin = New Padding(3, 2, 3, 2)
        PicText_GameStart_1_1.Name = "PicText_GameStart_1_1"
        PicText_GameStart_1_1.Size = New Size(19, 18)
        PicText_GameStart_1_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicText_GameStart_1_1.TabIndex = 150
        PicText_GameStart_1_1.TabStop = False
        PicText_GameStart_1_1.Visible = False
        ' 
        ' PicText_Warning_1_1
        ' 
        PicText_Warning_1_1.Location = New Point(25, 102)
        PicText_Warning_1_1.Margin = New Padding(3, 2, 3, 2)
        PicText_Warning_1_1.Name = "PicText_Warning_1_1"
        PicText_Warning_1_1.Size = New Size(20, 18)
        PicText_Warning_1_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicText_Warning_1_1.TabIndex = 151
        PicText_Warning_1_1.TabStop = False
        PicText_Warning_1_1.Visible = False
        ' 
        ' PicText_GameClear_1_1
        ' 
        PicText_GameClear_1_1.Location = New Point(51, 102)
        PicText_GameClear_1_1.Margin = New Padding(3, 2, 3, 2)
        PicText_GameClear_1_1.Name = "PicText_GameClear_1_1"
        PicText_GameClear_1_1.Size = New Size(19, 18)
        PicText_GameClear_1_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicText_GameClear_1_1.TabIndex = 152
        PicText_GameClear_1_1.TabStop = False
        PicText_GameClear_1_1.Visible = False
        ' 
        ' PicText_NextStage_1_1
        ' 
        PicText_NextStage_1_1.Location = New Point(76, 102)
        PicText_NextStage_1_1.Margin = New Padding(3, 2, 3, 2)
        PicText_NextStage_1_1.Name = "PicText_NextStage_1_1"
        PicText_NextStage_1_1.Size = New Size(19, 18)
        PicText_NextStage_1_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicText_NextStage_1_1.TabIndex = 153
        PicText_NextStage_1_1.TabStop = False
        PicText_NextStage_1_1.Visible = False
        ' 
        ' PicText_GoodLuck_1_1
        ' 
        PicText_GoodLuck_1_1.Location = New Point(101, 102)
        PicText_GoodLuck_1_1.Margin = New Padding(3, 2, 3, 2)
        PicText_GoodLuck_1_1.Name = "PicText_GoodLuck_1_1"
        PicText_GoodLuck_1_1.Size = New Size(20, 18)
        PicText_GoodLuck_1_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicText_GoodLuck_1_1.TabIndex = 154
        PicText_GoodLuck_1_1.TabStop = False
        PicText_GoodLuck_1_1.Visible = False
        ' 
        ' PicCdCg00
        ' 
        PicCdCg00.Location = New Point(127, 102)
        PicCdCg00.Margin = New Padding(3, 2, 3, 2)
        PicCdCg00.Name = "PicCdCg00"
        PicCdCg00.Size = New Size(21, 18)
        PicCdCg00.SizeMode = PictureBoxSizeMode.StretchImage
        PicCdCg00.TabIndex = 155
        PicCdCg00.TabStop = False
        PicCdCg00.Visible = False
        ' 
        ' PicCdCg01
        ' 
        PicCdCg01.Location = New Point(155, 102)
        PicCdCg01.Margin = New Padding(3, 2, 3, 2)
        PicCdCg01.Name = "PicCdCg01"
        PicCdCg01.Size = New Size(19, 18)
        PicCdCg01.SizeMode = PictureBoxSizeMode.StretchImage
        PicCdCg01.TabIndex = 156
        PicCdCg01.TabStop = False
        PicCdCg01.Visible = False
        ' 
        ' PicCdCg02
        ' 
        PicCdCg02.Location = New Point(179, 102)
        PicCdCg02.Margin = New Padding(3, 2, 3, 2)
        PicCdCg02.Name = "PicCdCg02"
        PicCdCg02.Size = New Size(19, 18)
        PicCdCg02.SizeMode = PictureBoxSizeMode.StretchImage
        PicCdCg02.TabIndex = 157
        PicCdCg02.TabStop = False
        PicCdCg02.Visible = False
        ' 
        ' PicCdCg03
        ' 
        PicCdCg03.Location = New Point(204, 102)
        PicCdCg03.Margin = New Padding(3, 2, 3, 2)
        PicCdCg03.Name = "PicCdCg03"
        PicCdCg03.Size = New Size(19, 18)
        PicCdCg03.SizeMode = PictureBoxSizeMode.StretchImage
        PicCdCg03.TabIndex = 158
        PicCdCg03.TabStop = False
        PicCdCg03.Visible = False
        ' 
        ' PicCdCg04
        ' 
        PicCdCg04.Location = New Point(229, 102)
        PicCdCg04.Margin = New Padding(3, 2, 3, 2)
        PicCdCg04.Name = "PicCdCg04"
        PicCdCg04.Size = New Size(20, 18)
        PicCdCg04.SizeMode = PictureBoxSizeMode.StretchImage
        PicCdCg04.TabIndex = 159
        PicCdCg04.TabStop = False
        PicCdCg04.Visible = False
        ' 
        ' PicCdCg05
        ' 
        PicCdCg05.Location = New Point(255, 102)
        PicCdCg05.Margin = New Padding(3, 2, 3, 2)
        PicCdCg05.Name = "PicCdCg05"
        PicCdCg05.Size = New Size(19, 18)
        PicCdCg05.SizeMode = PictureBoxSizeMode.StretchImage
        PicCdCg05.TabIndex = 160
        PicCdCg05.TabStop = False
        PicCdCg05.Visible = False
        ' 
        ' PicCdCg06
        ' 
        PicCdCg06.Location = New Point(280, 102)
    End Sub
End Class
