Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        '
        'PicCdCg06
        '
        Me.PicCdCg06.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg06.Name = "PicCdCg06"
        Me.PicCdCg06.Size = New System.Drawing.Size(19, 18)
        Me.PicCdCg06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg06.TabIndex = 161
        Me.PicCdCg06.TabStop = False
        Me.PicCdCg06.Visible = False
        '
        'PicCdCg07
        '
        Me.PicCdCg07.Location = New System.Drawing.Point(305, 102)
        Me.PicCdCg07.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg07.Name = "PicCdCg07"
        Me.PicCdCg07.Size = New System.Drawing.Size(19, 18)
        Me.PicCdCg07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg07.TabIndex = 162
        Me.PicCdCg07.TabStop = False
        Me.PicCdCg07.Visible = False
        '
        'PicCdCg08
        '
        Me.PicCdCg08.Location = New System.Drawing.Point(331, 102)
        Me.PicCdCg08.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg08.Name = "PicCdCg08"
        Me.PicCdCg08.Size = New System.Drawing.Size(20, 18)
        Me.PicCdCg08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg08.TabIndex = 163
        Me.PicCdCg08.TabStop = False
        Me.PicCdCg08.Visible = False
        '
        'PicCdCg09
        '
        Me.PicCdCg09.Location = New System.Drawing.Point(356, 102)
        Me.PicCdCg09.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg09.Name = "PicCdCg09"
        Me.PicCdCg09.Size = New System.Drawing.Size(19, 18)
        Me.PicCdCg09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg09.TabIndex = 164
        Me.PicCdCg09.TabStop = False
        Me.PicCdCg09.Visible = False
        '
        'PicCdCg10
        '
        Me.PicCdCg10.Location = New System.Drawing.Point(381, 102)
        Me.PicCdCg10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg10.Name = "PicCdCg10"
        Me.PicCdCg10.Size = New System.Drawing.Size(19, 18)
        Me.PicCdCg10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg10.TabIndex = 165
        Me.PicCdCg10.TabStop = False
        Me.PicCdCg10.Visible = False
        '
        'PicCdCg11
        '
        Me.PicCdCg11.Location = New System.Drawing.Point(405, 102)
        Me.PicCdCg11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg11.Name = "PicCdCg11"
        Me.PicCdCg11.Size = New System.Drawing.Size(19, 18)
        Me.PicCdCg11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg11.TabIndex = 166
        Me.PicCdCg11.TabStop = False
        Me.PicCdCg11.Visible = False
        '
        'PicCdCg12
        '
        Me.PicCdCg12.Location = New System.Drawing.Point(429, 102)
        Me.PicCdCg12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg12.Name = "PicCdCg12"
        Me.PicCdCg12.Size = New System.Drawing.Size(17, 18)
        Me.PicCdCg12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg12.TabIndex = 167
        Me.PicCdCg12.TabStop = False
        Me.PicCdCg12.Visible = False
        '
        'PicCdCg13
        '
        Me.PicCdCg13.Location = New System.Drawing.Point(453, 102)
        Me.PicCdCg13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg13.Name = "PicCdCg13"
        Me.PicCdCg13.Size = New System.Drawing.Size(17, 18)
        Me.PicCdCg13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg13.TabIndex = 168
        Me.PicCdCg13.TabStop = False
        Me.PicCdCg13.Visible = False
        '
        'PicCdCg14
        '
        Me.PicCdCg14.Location = New System.Drawing.Point(476, 102)
        Me.PicCdCg14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg14.Name = "PicCdCg14"
        Me.PicCdCg14.Size = New System.Drawing.Size(16, 18)
        Me.PicCdCg14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg14.TabIndex = 169
        Me.PicCdCg14.TabStop = False
        Me.PicCdCg14.Visible = False
        '
        'PicCdCg15
        '
        Me.PicCdCg15.Location = New System.Drawing.Point(499, 102)
        Me.PicCdCg15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg15.Name = "PicCdCg15"
        Me.PicCdCg15.Size = New System.Drawing.Size(16, 18)
        Me.PicCdCg15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg15.TabIndex = 170
        Me.PicCdCg15.TabStop = False
        Me.PicCdCg15.Visible = False
        '
        'PicLayerCg14
        '
        Me.PicLayerCg14.Location = New System.Drawing.Point(520, 102)
        Me.PicLayerCg14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLayerCg14.Name = "PicLayerCg14"
        Me.PicLayerCg14.Size = New System.Drawing.Size(16, 18)
        Me.PicLayerCg14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14.TabIndex = 171
        Me.PicLayerCg14.TabStop = False
        Me.PicLayerCg14.Visible = False
        '
        'PicLayerCg14_03
        '
        Me.PicLayerCg14_03.Location = New System.Drawing.Point(541, 102)
        Me.PicLayerCg14_03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLayerCg14_03.Name = "PicLayerCg14_03"
        Me.PicLayerCg14_03.Size = New System.Drawing.Size(19, 18)
        Me.PicLayerCg14_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_03.TabIndex = 172
        Me.PicLayerCg14_03.TabStop = False
        Me.PicLayerCg14_03.Visible = False
        '
        'PicText_CdCg00
        '
        Me.PicText_CdCg00.Location = New System.Drawing.Point(565, 102)
        Me.PicText_CdCg00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_CdCg00.Name = "PicText_CdCg00"
        Me.PicText_CdCg00.Size = New System.Drawing.Size(19, 18)
        Me.PicText_CdCg00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CdCg00.TabIndex = 173
        Me.PicText_CdCg00.TabStop = False
        Me.PicText_CdCg00.Visible = False
        '
        'PicText_EndCd00
        '
        Me.PicText_EndCd00.Location = New System.Drawing.Point(589, 102)
        Me.PicText_EndCd00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EndCd00.Name = "PicText_EndCd00"
        Me.PicText_EndCd00.Size = New System.Drawing.Size(19, 18)
        Me.PicText_EndCd00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndCd00.TabIndex = 174
        Me.PicText_EndCd00.TabStop = False
        Me.PicText_EndCd00.Visible = False
        '
        'PicGameOver_J01
        '
        Me.PicGameOver_J01.Location = New System.Drawing.Point(615, 102)
        Me.PicGameOver_J01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicGameOver_J01.Name = "PicGameOver_J01"
        Me.PicGameOver_J01.Size = New System.Drawing.Size(17, 18)
        Me.PicGameOver_J01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J01.TabIndex = 175
        Me.PicGameOver_J01.TabStop = False
        Me.PicGameOver_J01.Visible = False
        '
        'PicGameOver_J02
        '
        Me.PicGameOver_J02.Location = New System.Drawing.Point(637, 102)
        Me.PicGameOver_J02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicGameOver_J02.Name = "PicGameOver_J02"
        Me.PicGameOver_J02.Size = New System.Drawing.Size(19, 18)
        Me.PicGameOver_J02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J02.TabIndex = 176
        Me.PicGameOver_J02.TabStop = False
        Me.PicGameOver_J02.Visible = False
        '
        'PicText_CGOA_1_1
        '
        Me.PicText_CGOA_1_1.Location = New System.Drawing.Point(661, 102)
        Me.PicText_CGOA_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_CGOA_1_1.Name = "PicText_CGOA_1_1"
        Me.PicText_CGOA_1_1.Size = New System.Drawing.Size(20, 18)
        Me.PicText_CGOA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGOA_1_1.TabIndex = 177
        Me.PicText_CGOA_1_1.TabStop = False
        Me.PicText_CGOA_1_1.Visible = False
        '
        'PicText_CGCA_1_1
        '
        Me.PicText_CGCA_1_1.Location = New System.Drawing.Point(688, 102)
        Me.PicText_CGCA_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_CGCA_1_1.Name = "PicText_CGCA_1_1"
        Me.PicText_CGCA_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_CGCA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGCA_1_1.TabIndex = 178
        Me.PicText_CGCA_1_1.TabStop = False
        Me.PicText_CGCA_1_1.Visible = False
        '
        'PicText_AllClear_1_1
        '
        Me.PicText_AllClear_1_1.Location = New System.Drawing.Point(712, 102)
        Me.PicText_AllClear_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_AllClear_1_1.Name = "PicText_AllClear_1_1"
        Me.PicText_AllClear_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_AllClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_AllClear_1_1.TabIndex = 179
        Me.PicText_AllClear_1_1.TabStop = False
        Me.PicText_AllClear_1_1.Visible = False
        '
        'PicText_ThankYou_1_1
        '
        Me.PicText_ThankYou_1_1.Location = New System.Drawing.Point(737, 102)
        Me.PicText_ThankYou_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_ThankYou_1_1.Name = "PicText_ThankYou_1_1"
        Me.PicText_ThankYou_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_ThankYou_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_ThankYou_1_1.TabIndex = 180
        Me.PicText_ThankYou_1_1.TabStop = False
        Me.PicText_ThankYou_1_1.Visible = False
        '
        'PicText_GoodShooter_1_1
        '
        Me.PicText_GoodShooter_1_1.Location = New System.Drawing.Point(761, 102)
        Me.PicText_GoodShooter_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_GoodShooter_1_1.Name = "PicText_GoodShooter_1_1"
        Me.PicText_GoodShooter_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_GoodShooter_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodShooter_1_1.TabIndex = 181
        Me.PicText_GoodShooter_1_1.TabStop = False
        Me.PicText_GoodShooter_1_1.Visible = False
        '
        'PicText_EiroStage_1_1
        '
        Me.PicText_EiroStage_1_1.Location = New System.Drawing.Point(787, 102)
        Me.PicText_EiroStage_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EiroStage_1_1.Name = "PicText_EiroStage_1_1"
        Me.PicText_EiroStage_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_EiroStage_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EiroStage_1_1.TabIndex = 182
        Me.PicText_EiroStage_1_1.TabStop = False
        Me.PicText_EiroStage_1_1.Visible = False
        '
        'PicText_SMSG_1_1
        '
        Me.PicText_SMSG_1_1.Location = New System.Drawing.Point(811, 102)
        Me.PicText_SMSG_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_SMSG_1_1.Name = "PicText_SMSG_1_1"
        Me.PicText_SMSG_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_SMSG_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_SMSG_1_1.TabIndex = 183
        Me.PicText_SMSG_1_1.TabStop = False
        Me.PicText_SMSG_1_1.Visible = False
        '
        'PicText_GreatCombat_1_1
        '
        Me.PicText_GreatCombat_1_1.Location = New System.Drawing.Point(835, 102)
        Me.PicText_GreatCombat_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_GreatCombat_1_1.Name = "PicText_GreatCombat_1_1"
        Me.PicText_GreatCombat_1_1.Size = New System.Drawing.Size(17, 18)
        Me.PicText_GreatCombat_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GreatCombat_1_1.TabIndex = 184
        Me.PicText_GreatCombat_1_1.TabStop = False
        Me.PicText_GreatCombat_1_1.Visible = False
        '
        'PicText_EnemyRoll_1_1
        '
        Me.PicText_EnemyRoll_1_1.Location = New System.Drawing.Point(857, 102)
        Me.PicText_EnemyRoll_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EnemyRoll_1_1.Name = "PicText_EnemyRoll_1_1"
        Me.PicText_EnemyRoll_1_1.Size = New System.Drawing.Size(17, 18)
        Me.PicText_EnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EnemyRoll_1_1.TabIndex = 185
        Me.PicText_EnemyRoll_1_1.TabStop = False
        Me.PicText_EnemyRoll_1_1.Visible = False
        '
        'PicText_EndEnemyRoll_1_1
        '
        Me.PicText_EndEnemyRoll_1_1.Location = New System.Drawing.Point(880, 102)
        Me.PicText_EndEnemyRoll_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EndEnemyRoll_1_1.Name = "PicText_EndEnemyRoll_1_1"
        Me.PicText_EndEnemyRoll_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_EndEnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndEnemyRoll_1_1.TabIndex = 186
        Me.PicText_EndEnemyRoll_1_1.TabStop = False
        Me.PicText_EndEnemyRoll_1_1.Visible = False
        '
        'PicText_FinalEnemy_1_1
        '
        Me.PicText_FinalEnemy_1_1.Location = New System.Drawing.Point(905, 102)
        Me.PicText_FinalEnemy_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_FinalEnemy_1_1.Name = "PicText_FinalEnemy_1_1"
        Me.PicText_FinalEnemy_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_FinalEnemy_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_FinalEnemy_1_1.TabIndex = 187
        Me.PicText_FinalEnemy_1_1.TabStop = False
        Me.PicText_FinalEnemy_1_1.Visible = False
        '
        'PicText_StageNo_1_1
        '
        Me.PicText_StageNo_1_1.Location = New System.Drawing.Point(929, 102)
        Me.PicText_StageNo_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_StageNo_1_1.Name = "PicText_StageNo_1_1"
        Me.PicText_StageNo_1_1.Size = New System.Drawing.Size(19, 18)
        Me.PicText_StageNo_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_StageNo_1_1.TabIndex = 188
        Me.PicText_StageNo_1_1.TabStop = False
        Me.PicText_StageNo_1_1.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FormToolStripMenuItem, Me.TimerToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.JikiToolStripMenuItem, Me.ShotToolStripMenuItem, Me.MouseToolStripMenuItem, Me.DisplayToolStripMenuItem, Me.OptionToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(128, 244)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.Stage4ToolStripMenuItem, Me.Stage5ToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.Stage1BossBattleToolStripMenuItem, Me.EiroStageToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Stage1ToolStripMenuItem
        '
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        '
        'Stage2ToolStripMenuItem
        '
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        '
        'Stage3ToolStripMenuItem
        '
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        '
        'Stage4ToolStripMenuItem
        '
        Me.Stage4ToolStripMenuItem.CheckOnClick = True
        Me.Stage4ToolStripMenuItem.Name = "Stage4ToolStripMenuItem"
        Me.Stage4ToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.Stage4ToolStripMenuItem.Text = "Stage 4"
        '
        'Stage5ToolStripMenuItem
        '
        Me.Stage5ToolStripMenuItem.CheckOnClick = True
        Me.Stage5ToolStripMenuItem.Name = "Stage5ToolStripMenuItem"
        Me.Stage5ToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.Stage5ToolStripMenuItem.Text = "Stage 5"
        '
        'StageAllToolStripMenuItem
        '
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        '
        'Stage1BossBattleToolStripMenuItem
        '
        Me.Stage1BossBattleToolStripMenuItem.CheckOnClick = True
        Me.Stage1BossBattleToolStripMenuItem.Name = "Stage1BossBattleToolStripMenuItem"
        Me.Stage1BossBattleToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.Stage1BossBattleToolStripMenuItem.Text = "Stage 1 + Boss Battle"
        '
        'EiroStageToolStripMenuItem
        '
        Me.EiroStageToolStripMenuItem.CheckOnClick = True
        Me.EiroStageToolStripMenuItem.Name = "EiroStageToolStripMenuItem"
        Me.EiroStageToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.EiroStageToolStripMenuItem.Text = "Eiro Stage"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleBarOnToolStripMenuItem, Me.TitleBarOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'TitleBarOnToolStripMenuItem
        '
        Me.TitleBarOnToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOnToolStripMenuItem.Name = "TitleBarOnToolStripMenuItem"
        Me.TitleBarOnToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOnToolStripMenuItem.Text = "Title Bar On"
        '
        'TitleBarOffToolStripMenuItem
        '
        Me.TitleBarOffToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOffToolStripMenuItem.Name = "TitleBarOffToolStripMenuItem"
        Me.TitleBarOffToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOffToolStripMenuItem.Text = "Title Bar Off"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem, Me.Timer45ToolStripMenuItem, Me.Timer50ToolStripMenuItem, Me.Timer60ToolStripMenuItem, Me.Timer70ToolStripMenuItem, Me.Timer80ToolStripMenuItem, Me.Timer90ToolStripMenuItem, Me.Timer100ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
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
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu0ToolStripMenuItem, Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JikiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu6ToolStripMenuItem, Me.JikiSuu7ToolStripMenuItem, Me.JikiSuu8ToolStripMenuItem, Me.JikiSuu9ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu100ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem, Me.JikiSuu10000ToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.PlayerToolStripMenuItem.Text = "Player"
        '
        'JikiSuu0ToolStripMenuItem
        '
        Me.JikiSuu0ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu0ToolStripMenuItem.Name = "JikiSuu0ToolStripMenuItem"
        Me.JikiSuu0ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu0ToolStripMenuItem.Text = "Jiki Suu 0"
        '
        'JikiSuu1ToolStripMenuItem
        '
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        '
        'JikiSuu2ToolStripMenuItem
        '
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        '
        'JikiSuu3ToolStripMenuItem
        '
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        '
        'JikiSuu4ToolStripMenuItem
        '
        Me.JikiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu4ToolStripMenuItem.Name = "JikiSuu4ToolStripMenuItem"
        Me.JikiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu4ToolStripMenuItem.Text = "Jiki Suu 4"
        '
        'JikiSuu5ToolStripMenuItem
        '
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        '
        'JikiSuu6ToolStripMenuItem
        '
        Me.JikiSuu6ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu6ToolStripMenuItem.Name = "JikiSuu6ToolStripMenuItem"
        Me.JikiSuu6ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu6ToolStripMenuItem.Text = "Jiki Suu 6"
        '
        'JikiSuu7ToolStripMenuItem
        '
        Me.JikiSuu7ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu7ToolStripMenuItem.Name = "JikiSuu7ToolStripMenuItem"
        Me.JikiSuu7ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu7ToolStripMenuItem.Text = "Jiki Suu 7"
        '
        'JikiSuu8ToolStripMenuItem
        '
        Me.JikiSuu8ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu8ToolStripMenuItem.Name = "JikiSuu8ToolStripMenuItem"
        Me.JikiSuu8ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu8ToolStripMenuItem.Text = "Jiki Suu 8"
        '
        'JikiSuu9ToolStripMenuItem
        '
        Me.JikiSuu9ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu9ToolStripMenuItem.Name = "JikiSuu9ToolStripMenuItem"
        Me.JikiSuu9ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu9ToolStripMenuItem.Text = "Jiki Suu 9"
        '
        'JikiSuu10ToolStripMenuItem
        '
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        '
        'JikiSuu100ToolStripMenuItem
        '
        Me.JikiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu100ToolStripMenuItem.Name = "JikiSuu100ToolStripMenuItem"
        Me.JikiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu100ToolStripMenuItem.Text = "Jiki Suu 100"
        '
        'JikiSuu1000ToolStripMenuItem
        '
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        '
        'JikiSuu10000ToolStripMenuItem
        '
        Me.JikiSuu10000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10000ToolStripMenuItem.Name = "JikiSuu10000ToolStripMenuItem"
        Me.JikiSuu10000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10000ToolStripMenuItem.Text = "Jiki Suu 10000"
        '
        'JikiToolStripMenuItem
        '
        Me.JikiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiType1ToolStripMenuItem, Me.JikiType2ToolStripMenuItem})
        Me.JikiToolStripMenuItem.Name = "JikiToolStripMenuItem"
        Me.JikiToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.JikiToolStripMenuItem.Text = "Jiki"
        '
        'JikiType1ToolStripMenuItem
        '
        Me.JikiType1ToolStripMenuItem.CheckOnClick = True
        Me.JikiType1ToolStripMenuItem.Name = "JikiType1ToolStripMenuItem"
        Me.JikiType1ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType1ToolStripMenuItem.Text = "Jiki Type-1"
        '
        'JikiType2ToolStripMenuItem
        '
        Me.JikiType2ToolStripMenuItem.CheckOnClick = True
        Me.JikiType2ToolStripMenuItem.Name = "JikiType2ToolStripMenuItem"
        Me.JikiType2ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType2ToolStripMenuItem.Text = "Jiki Type-2"
        '
        'ShotToolStripMenuItem
        '
        Me.ShotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShotNo1ToolStripMenuItem, Me.ShotNo2ToolStripMenuItem, Me.ShotNo3ToolStripMenuItem, Me.ShotNo4ToolStripMenuItem, Me.ShotNo5ToolStripMenuItem, Me.ShotNo6ToolStripMenuItem, Me.ShotNo7ToolStripMenuItem})
        Me.ShotToolStripMenuItem.Name = "ShotToolStripMenuItem"
        Me.ShotToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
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
        'MouseToolStripMenuItem
        '
        Me.MouseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MousePlayOnToolStripMenuItem, Me.MousePlayOffToolStripMenuItem})
        Me.MouseToolStripMenuItem.Name = "MouseToolStripMenuItem"
        Me.MouseToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.MouseToolStripMenuItem.Text = "Mouse"
        '
        'MousePlayOnToolStripMenuItem
        '
        Me.MousePlayOnToolStripMenuItem.CheckOnClick = True
        Me.MousePlayOnToolStripMenuItem.Name = "MousePlayOnToolStripMenuItem"
        Me.MousePlayOnToolStripMenuItem.Size = New System.Drawing.Size(191, 26)
        Me.MousePlayOnToolStripMenuItem.Text = "Mouse Play On"
        '
        'MousePlayOffToolStripMenuItem
        '
        Me.MousePlayOffToolStripMenuItem.CheckOnClick = True
        Me.MousePlayOffToolStripMenuItem.Name = "MousePlayOffToolStripMenuItem"
        Me.MousePlayOffToolStripMenuItem.Size = New System.Drawing.Size(191, 26)
        Me.MousePlayOffToolStripMenuItem.Text = "Mouse Play Off"
        '
        'DisplayToolStripMenuItem
        '
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScoreHiScoreToolStripMenuItem, Me.JikiSuuGageToolStripMenuItem, Me.CircleLineGageToolStripMenuItem})
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.DisplayToolStripMenuItem.Text = "Display"
        '
        'ScoreHiScoreToolStripMenuItem
        '
        Me.ScoreHiScoreToolStripMenuItem.CheckOnClick = True
        Me.ScoreHiScoreToolStripMenuItem.Name = "ScoreHiScoreToolStripMenuItem"
        Me.ScoreHiScoreToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.ScoreHiScoreToolStripMenuItem.Text = "Score + HiScore"
        '
        'JikiSuuGageToolStripMenuItem
        '
        Me.JikiSuuGageToolStripMenuItem.CheckOnClick = True
        Me.JikiSuuGageToolStripMenuItem.Name = "JikiSuuGageToolStripMenuItem"
        Me.JikiSuuGageToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.JikiSuuGageToolStripMenuItem.Text = "Jiki Suu Gage"
        '
        'CircleLineGageToolStripMenuItem
        '
        Me.CircleLineGageToolStripMenuItem.CheckOnClick = True
        Me.CircleLineGageToolStripMenuItem.Name = "CircleLineGageToolStripMenuItem"
        Me.CircleLineGageToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.CircleLineGageToolStripMenuItem.Text = "Circle Line Gage"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StopToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.CheckOnClick = True
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(123, 26)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionNoToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(127, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionNoToolStripMenuItem
        '
        Me.VersionNoToolStripMenuItem.Name = "VersionNoToolStripMenuItem"
        Me.VersionNoToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.VersionNoToolStripMenuItem.Text = "Version No"
        '
        'PicSzak3
        '
        Me.PicSzak3.Location = New System.Drawing.Point(955, 102)
        Me.PicSzak3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3.Name = "PicSzak3"
        Me.PicSzak3.Size = New System.Drawing.Size(17, 18)
        Me.PicSzak3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3.TabIndex = 189
        Me.PicSzak3.TabStop = False
        Me.PicSzak3.Visible = False
        '
        'PicSzak3_Bkf00
        '
        Me.PicSzak3_Bkf00.Location = New System.Drawing.Point(977, 102)
        Me.PicSzak3_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Bkf00.Name = "PicSzak3_Bkf00"
        Me.PicSzak3_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Bkf00.TabIndex = 190
        Me.PicSzak3_Bkf00.TabStop = False
        Me.PicSzak3_Bkf00.Visible = False
        '
        'PicSzak3_Bkf01
        '
        Me.PicSzak3_Bkf01.Location = New System.Drawing.Point(1001, 102)
        Me.PicSzak3_Bkf01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Bkf01.Name = "PicSzak3_Bkf01"
        Me.PicSzak3_Bkf01.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Bkf01.TabIndex = 191
        Me.PicSzak3_Bkf01.TabStop = False
        Me.PicSzak3_Bkf01.Visible = False
        '
        'PicSzak3_Val00
        '
        Me.PicSzak3_Val00.Location = New System.Drawing.Point(1025, 102)
        Me.PicSzak3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Val00.Name = "PicSzak3_Val00"
        Me.PicSzak3_Val00.Size = New System.Drawing.Size(17, 18)
        Me.PicSzak3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Val00.TabIndex = 192
        Me.PicSzak3_Val00.TabStop = False
        Me.PicSzak3_Val00.Visible = False
        '
        'PicSzak3_Val01
        '
        Me.PicSzak3_Val01.Location = New System.Drawing.Point(1048, 102)
        Me.PicSzak3_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Val01.Name = "PicSzak3_Val01"
        Me.PicSzak3_Val01.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Val01.TabIndex = 193
        Me.PicSzak3_Val01.TabStop = False
        Me.PicSzak3_Val01.Visible = False
        '
        'PicSzak3_Val02
        '
        Me.PicSzak3_Val02.Location = New System.Drawing.Point(1073, 102)
        Me.PicSzak3_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Val02.Name = "PicSzak3_Val02"
        Me.PicSzak3_Val02.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Val02.TabIndex = 194
        Me.PicSzak3_Val02.TabStop = False
        Me.PicSzak3_Val02.Visible = False
        '
        'PicSzak3_Val03
        '
        Me.PicSzak3_Val03.Location = New System.Drawing.Point(1099, 102)
        Me.PicSzak3_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Val03.Name = "PicSzak3_Val03"
        Me.PicSzak3_Val03.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Val03.TabIndex = 195
        Me.PicSzak3_Val03.TabStop = False
        Me.PicSzak3_Val03.Visible = False
        '
        'PicSzak3_Val04
        '
        Me.PicSzak3_Val04.Location = New System.Drawing.Point(1123, 102)
        Me.PicSzak3_Val04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Val04.Name = "PicSzak3_Val04"
        Me.PicSzak3_Val04.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Val04.TabIndex = 196
        Me.PicSzak3_Val04.TabStop = False
        Me.PicSzak3_Val04.Visible = False
        '
        'PicSzak3_Val05
        '
        Me.PicSzak3_Val05.Location = New System.Drawing.Point(1147, 102)
        Me.PicSzak3_Val05.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak3_Val05.Name = "PicSzak3_Val05"
        Me.PicSzak3_Val05.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak3_Val05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Val05.TabIndex = 197
        Me.PicSzak3_Val05.TabStop = False
        Me.PicSzak3_Val05.Visible = False
        '
        'PicSt2_Bzak0_1
        '
        Me.PicSt2_Bzak0_1.Location = New System.Drawing.Point(1172, 104)
        Me.PicSt2_Bzak0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_1.Name = "PicSt2_Bzak0_1"
        Me.PicSt2_Bzak0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_1.TabIndex = 198
        Me.PicSt2_Bzak0_1.TabStop = False
        Me.PicSt2_Bzak0_1.Visible = False
        '
        'PicSt2_Bzak0_2
        '
        Me.PicSt2_Bzak0_2.Location = New System.Drawing.Point(1196, 102)
        Me.PicSt2_Bzak0_2.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_2.Name = "PicSt2_Bzak0_2"
        Me.PicSt2_Bzak0_2.Size = New System.Drawing.Size(19, 18)
        Me.PicSt2_Bzak0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_2.TabIndex = 199
        Me.PicSt2_Bzak0_2.TabStop = False
        Me.PicSt2_Bzak0_2.Visible = False
        '
        'PicSzak4
        '
        Me.PicSzak4.Location = New System.Drawing.Point(0, 126)
        Me.PicSzak4.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak4.Name = "PicSzak4"
        Me.PicSzak4.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak4.TabIndex = 200
        Me.PicSzak4.TabStop = False
        Me.PicSzak4.Visible = False
        '
        'PicSt2_Bzak0_0_Bkf00
        '
        Me.PicSt2_Bzak0_0_Bkf00.Location = New System.Drawing.Point(27, 126)
        Me.PicSt2_Bzak0_0_Bkf00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_0_Bkf00.Name = "PicSt2_Bzak0_0_Bkf00"
        Me.PicSt2_Bzak0_0_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_0_Bkf00.TabIndex = 201
        Me.PicSt2_Bzak0_0_Bkf00.TabStop = False
        Me.PicSt2_Bzak0_0_Bkf00.Visible = False
        '
        'PicSt2_Bzak0_0_Bkf01
        '
        Me.PicSt2_Bzak0_0_Bkf01.Location = New System.Drawing.Point(51, 126)
        Me.PicSt2_Bzak0_0_Bkf01.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_0_Bkf01.Name = "PicSt2_Bzak0_0_Bkf01"
        Me.PicSt2_Bzak0_0_Bkf01.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_0_Bkf01.TabIndex = 202
        Me.PicSt2_Bzak0_0_Bkf01.TabStop = False
        Me.PicSt2_Bzak0_0_Bkf01.Visible = False
        '
        'PicSt2_Bzak0_2_Bkf00
        '
        Me.PicSt2_Bzak0_2_Bkf00.Location = New System.Drawing.Point(76, 126)
        Me.PicSt2_Bzak0_2_Bkf00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_2_Bkf00.Name = "PicSt2_Bzak0_2_Bkf00"
        Me.PicSt2_Bzak0_2_Bkf00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_2_Bkf00.TabIndex = 203
        Me.PicSt2_Bzak0_2_Bkf00.TabStop = False
        Me.PicSt2_Bzak0_2_Bkf00.Visible = False
        '
        'PicSt2_Bzak0_2_Val00
        '
        Me.PicSt2_Bzak0_2_Val00.Location = New System.Drawing.Point(101, 126)
        Me.PicSt2_Bzak0_2_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_2_Val00.Name = "PicSt2_Bzak0_2_Val00"
        Me.PicSt2_Bzak0_2_Val00.Size = New System.Drawing.Size(20, 16)
        Me.PicSt2_Bzak0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_2_Val00.TabIndex = 204
        Me.PicSt2_Bzak0_2_Val00.TabStop = False
        Me.PicSt2_Bzak0_2_Val00.Visible = False
        '
        'PicSt2_Bzak0_2_Val01
        '
        Me.PicSt2_Bzak0_2_Val01.Location = New System.Drawing.Point(127, 126)
        Me.PicSt2_Bzak0_2_Val01.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_2_Val01.Name = "PicSt2_Bzak0_2_Val01"
        Me.PicSt2_Bzak0_2_Val01.Size = New System.Drawing.Size(21, 16)
        Me.PicSt2_Bzak0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_2_Val01.TabIndex = 205
        Me.PicSt2_Bzak0_2_Val01.TabStop = False
        Me.PicSt2_Bzak0_2_Val01.Visible = False
        '
        'PicSt2_Bzak0_1_Val00
        '
        Me.PicSt2_Bzak0_1_Val00.Location = New System.Drawing.Point(155, 126)
        Me.PicSt2_Bzak0_1_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_1_Val00.Name = "PicSt2_Bzak0_1_Val00"
        Me.PicSt2_Bzak0_1_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_1_Val00.TabIndex = 206
        Me.PicSt2_Bzak0_1_Val00.TabStop = False
        Me.PicSt2_Bzak0_1_Val00.Visible = False
        '
        'PicSt2_Bzak0_2_Val02
        '
        Me.PicSt2_Bzak0_2_Val02.Location = New System.Drawing.Point(179, 126)
        Me.PicSt2_Bzak0_2_Val02.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_2_Val02.Name = "PicSt2_Bzak0_2_Val02"
        Me.PicSt2_Bzak0_2_Val02.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_2_Val02.TabIndex = 207
        Me.PicSt2_Bzak0_2_Val02.TabStop = False
        Me.PicSt2_Bzak0_2_Val02.Visible = False
        '
        'PicSt2_Bzak0_2_Val03
        '
        Me.PicSt2_Bzak0_2_Val03.Location = New System.Drawing.Point(204, 126)
        Me.PicSt2_Bzak0_2_Val03.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak0_2_Val03.Name = "PicSt2_Bzak0_2_Val03"
        Me.PicSt2_Bzak0_2_Val03.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak0_2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak0_2_Val03.TabIndex = 208
        Me.PicSt2_Bzak0_2_Val03.TabStop = False
        Me.PicSt2_Bzak0_2_Val03.Visible = False
        '
        'PicSzak3_Hou0_0
        '
        Me.PicSzak3_Hou0_0.Location = New System.Drawing.Point(229, 126)
        Me.PicSzak3_Hou0_0.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_0.Name = "PicSzak3_Hou0_0"
        Me.PicSzak3_Hou0_0.Size = New System.Drawing.Size(20, 16)
        Me.PicSzak3_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_0.TabIndex = 209
        Me.PicSzak3_Hou0_0.TabStop = False
        Me.PicSzak3_Hou0_0.Visible = False
        '
        'PicSzak3_Hou0_1
        '
        Me.PicSzak3_Hou0_1.Location = New System.Drawing.Point(255, 126)
        Me.PicSzak3_Hou0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_1.Name = "PicSzak3_Hou0_1"
        Me.PicSzak3_Hou0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_1.TabIndex = 210
        Me.PicSzak3_Hou0_1.TabStop = False
        Me.PicSzak3_Hou0_1.Visible = False
        '
        'PicSzak3_Hou0_2
        '
        Me.PicSzak3_Hou0_2.Location = New System.Drawing.Point(280, 126)
        Me.PicSzak3_Hou0_2.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_2.Name = "PicSzak3_Hou0_2"
        Me.PicSzak3_Hou0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_2.TabIndex = 211
        Me.PicSzak3_Hou0_2.TabStop = False
        Me.PicSzak3_Hou0_2.Visible = False
        '
        'PicSzak3_Hou0_2_Val00
        '
        Me.PicSzak3_Hou0_2_Val00.Location = New System.Drawing.Point(305, 126)
        Me.PicSzak3_Hou0_2_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_2_Val00.Name = "PicSzak3_Hou0_2_Val00"
        Me.PicSzak3_Hou0_2_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_2_Val00.TabIndex = 212
        Me.PicSzak3_Hou0_2_Val00.TabStop = False
        Me.PicSzak3_Hou0_2_Val00.Visible = False
        '
        'PicSt2_Bzak1_3
        '
        Me.PicSt2_Bzak1_3.Location = New System.Drawing.Point(331, 126)
        Me.PicSt2_Bzak1_3.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_3.Name = "PicSt2_Bzak1_3"
        Me.PicSt2_Bzak1_3.Size = New System.Drawing.Size(20, 16)
        Me.PicSt2_Bzak1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_3.TabIndex = 213
        Me.PicSt2_Bzak1_3.TabStop = False
        Me.PicSt2_Bzak1_3.Visible = False
        '
        'PicSt2_Bzak1_1_Val00
        '
        Me.PicSt2_Bzak1_1_Val00.Location = New System.Drawing.Point(356, 126)
        Me.PicSt2_Bzak1_1_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_1_Val00.Name = "PicSt2_Bzak1_1_Val00"
        Me.PicSt2_Bzak1_1_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_1_Val00.TabIndex = 214
        Me.PicSt2_Bzak1_1_Val00.TabStop = False
        Me.PicSt2_Bzak1_1_Val00.Visible = False
        '
        'PicSt2_Bzak1_2_Val00
        '
        Me.PicSt2_Bzak1_2_Val00.Location = New System.Drawing.Point(381, 126)
        Me.PicSt2_Bzak1_2_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_2_Val00.Name = "PicSt2_Bzak1_2_Val00"
        Me.PicSt2_Bzak1_2_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_2_Val00.TabIndex = 215
        Me.PicSt2_Bzak1_2_Val00.TabStop = False
        Me.PicSt2_Bzak1_2_Val00.Visible = False
        '
        'PicSt2_Bzak1_3_Val00
        '
        Me.PicSt2_Bzak1_3_Val00.Location = New System.Drawing.Point(405, 126)
        Me.PicSt2_Bzak1_3_Val00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_3_Val00.Name = "PicSt2_Bzak1_3_Val00"
        Me.PicSt2_Bzak1_3_Val00.Size = New System.Drawing.Size(19, 16)
        Me.PicSt2_Bzak1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_3_Val00.TabIndex = 216
        Me.PicSt2_Bzak1_3_Val00.TabStop = False
        Me.PicSt2_Bzak1_3_Val00.Visible = False
        '
        'PicSt2_Bzak1_3_Val01
        '
        Me.PicSt2_Bzak1_3_Val01.Location = New System.Drawing.Point(429, 126)
        Me.PicSt2_Bzak1_3_Val01.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_3_Val01.Name = "PicSt2_Bzak1_3_Val01"
        Me.PicSt2_Bzak1_3_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Bzak1_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_3_Val01.TabIndex = 217
        Me.PicSt2_Bzak1_3_Val01.TabStop = False
        Me.PicSt2_Bzak1_3_Val01.Visible = False
        '
        'PicSt2_Bzak1_2_Val01
        '
        Me.PicSt2_Bzak1_2_Val01.Location = New System.Drawing.Point(453, 126)
        Me.PicSt2_Bzak1_2_Val01.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_2_Val01.Name = "PicSt2_Bzak1_2_Val01"
        Me.PicSt2_Bzak1_2_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Bzak1_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_2_Val01.TabIndex = 218
        Me.PicSt2_Bzak1_2_Val01.TabStop = False
        Me.PicSt2_Bzak1_2_Val01.Visible = False
        '
        'PicSt2_Bzak1_2_Val02
        '
        Me.PicSt2_Bzak1_2_Val02.Location = New System.Drawing.Point(476, 126)
        Me.PicSt2_Bzak1_2_Val02.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSt2_Bzak1_2_Val02.Name = "PicSt2_Bzak1_2_Val02"
        Me.PicSt2_Bzak1_2_Val02.Size = New System.Drawing.Size(16, 16)
        Me.PicSt2_Bzak1_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Bzak1_2_Val02.TabIndex = 219
        Me.PicSt2_Bzak1_2_Val02.TabStop = False
        Me.PicSt2_Bzak1_2_Val02.Visible = False
        '
        'PicSzak3_Hou0_3
        '
        Me.PicSzak3_Hou0_3.Location = New System.Drawing.Point(499, 126)
        Me.PicSzak3_Hou0_3.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_3.Name = "PicSzak3_Hou0_3"
        Me.PicSzak3_Hou0_3.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak3_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_3.TabIndex = 220
        Me.PicSzak3_Hou0_3.TabStop = False
        Me.PicSzak3_Hou0_3.Visible = False
        '
        'PicSzak3_Hou0_4
        '
        Me.PicSzak3_Hou0_4.Location = New System.Drawing.Point(520, 126)
        Me.PicSzak3_Hou0_4.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_4.Name = "PicSzak3_Hou0_4"
        Me.PicSzak3_Hou0_4.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak3_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_4.TabIndex = 221
        Me.PicSzak3_Hou0_4.TabStop = False
        Me.PicSzak3_Hou0_4.Visible = False
        '
        'PicSzak3_Hou0_5
        '
        Me.PicSzak3_Hou0_5.Location = New System.Drawing.Point(541, 126)
        Me.PicSzak3_Hou0_5.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_5.Name = "PicSzak3_Hou0_5"
        Me.PicSzak3_Hou0_5.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_5.TabIndex = 222
        Me.PicSzak3_Hou0_5.TabStop = False
        Me.PicSzak3_Hou0_5.Visible = False
        '
        'PicSzak3_Hou0_6
        '
        Me.PicSzak3_Hou0_6.Location = New System.Drawing.Point(565, 126)
        Me.PicSzak3_Hou0_6.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_6.Name = "PicSzak3_Hou0_6"
        Me.PicSzak3_Hou0_6.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_6.TabIndex = 223
        Me.PicSzak3_Hou0_6.TabStop = False
        Me.PicSzak3_Hou0_6.Visible = False
        '
        'PicSzak3_Hou0_7
        '
        Me.PicSzak3_Hou0_7.Location = New System.Drawing.Point(589, 126)
        Me.PicSzak3_Hou0_7.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_7.Name = "PicSzak3_Hou0_7"
        Me.PicSzak3_Hou0_7.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_7.TabIndex = 224
        Me.PicSzak3_Hou0_7.TabStop = False
        Me.PicSzak3_Hou0_7.Visible = False
        '
        'PicSzak3_Hou0_8
        '
        Me.PicSzak3_Hou0_8.Location = New System.Drawing.Point(615, 126)
        Me.PicSzak3_Hou0_8.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_8.Name = "PicSzak3_Hou0_8"
        Me.PicSzak3_Hou0_8.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak3_Hou0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_8.TabIndex = 225
        Me.PicSzak3_Hou0_8.TabStop = False
        Me.PicSzak3_Hou0_8.Visible = False
        '
        'PicSzak3_Hou0_9
        '
        Me.PicSzak3_Hou0_9.Location = New System.Drawing.Point(637, 126)
        Me.PicSzak3_Hou0_9.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_9.Name = "PicSzak3_Hou0_9"
        Me.PicSzak3_Hou0_9.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak3_Hou0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_Hou0_9.TabIndex = 226
        Me.PicSzak3_Hou0_9.TabStop = False
        Me.PicSzak3_Hou0_9.Visible = False
        '
        'PicSzak3_Hou0_0_Bkf00
        '
        Me.PicSzak3_Hou0_0_Bkf00.Location = New System.Drawing.Point(661, 126)
        Me.PicSzak3_Hou0_0_Bkf00.Margin = New System.Windows.Forms.Padding(4)
        Me.PicSzak3_Hou0_0_Bkf00.Name = "PicSzak3_Hou0_0_Bkf00"
        Me.PicSzak3_Hou0_0_Bkf00.Size = New System.Drawing.Size(20, 16)
        Me.PicSzak3_Hou0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage

    End Sub

End Class
