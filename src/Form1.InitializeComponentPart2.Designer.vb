Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        CType(Me.PicCdCg15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CdCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndCd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGOA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGCA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_AllClear_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_ThankYou_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_GoodShooter_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EiroStage_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_SMSG_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_GreatCombat_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndEnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_FinalEnemy_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_StageNo_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PicSzak3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Val05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_0_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak0_2_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak1_2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_6_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_Hou0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Bzak2_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Op0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Op0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Op0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Op0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_11_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_8_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_8_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_8_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Robo0_8_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_3_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Op0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak1_Hou0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_4_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Tzak2_Sfs1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_4_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_4_BKf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_8_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_9_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Hou0_4_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_12_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_15_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_8_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_12_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt5_Szak2_Robo0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak5_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Hou0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_7_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_10_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak5_Robo0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou01_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou02_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_6_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou02_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7_Hou01_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_6_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Hou0_6_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_7_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_9_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_7_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_7_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak6_Robo0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_6_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_7_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_11_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_7_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Szak7_Robo0_7_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak6_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak6_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak6_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak6_Hou0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_10_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_13_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_5_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_4_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak4_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak4_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak4_Hou0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak4_Hou0_3_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak4_Hou0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Szak4_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Bzak1_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTzak1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Tzak1_Hou0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicKabegami00
        '
        Me.PicKabegami00.Location = New System.Drawing.Point(0, 34)
        Me.PicKabegami00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicKabegami00.Name = "PicKabegami00"
        Me.PicKabegami00.Size = New System.Drawing.Size(19, 18)
        Me.PicKabegami00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKabegami00.TabIndex = 0
        Me.PicKabegami00.TabStop = False
        Me.PicKabegami00.Visible = False
        '
        'PicTitle00
        '
        Me.PicTitle00.Location = New System.Drawing.Point(25, 34)
        Me.PicTitle00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicTitle00.Name = "PicTitle00"
        Me.PicTitle00.Size = New System.Drawing.Size(20, 18)
        Me.PicTitle00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle00.TabIndex = 1
        Me.PicTitle00.TabStop = False
        Me.PicTitle00.Visible = False
        '
        'PicTitle01
        '
        Me.PicTitle01.Location = New System.Drawing.Point(51, 34)
        Me.PicTitle01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicTitle01.Name = "PicTitle01"
        Me.PicTitle01.Size = New System.Drawing.Size(19, 18)
        Me.PicTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle01.TabIndex = 2
        Me.PicTitle01.TabStop = False
        Me.PicTitle01.Visible = False
        '
        'PicBack0_0
        '
        Me.PicBack0_0.Location = New System.Drawing.Point(76, 34)
        Me.PicBack0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack0_0.Name = "PicBack0_0"
        Me.PicBack0_0.Size = New System.Drawing.Size(19, 18)
        Me.PicBack0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0.TabIndex = 3
        Me.PicBack0_0.TabStop = False
        Me.PicBack0_0.Visible = False
        '
        'PicJiki1
        '
        Me.PicJiki1.Location = New System.Drawing.Point(101, 34)
        Me.PicJiki1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki1.Name = "PicJiki1"
        Me.PicJiki1.Size = New System.Drawing.Size(20, 18)
        Me.PicJiki1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1.TabIndex = 4
        Me.PicJiki1.TabStop = False
        Me.PicJiki1.Visible = False
        '
        'PicJiki2
        '
        Me.PicJiki2.Location = New System.Drawing.Point(127, 34)
        Me.PicJiki2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki2.Name = "PicJiki2"
        Me.PicJiki2.Size = New System.Drawing.Size(21, 18)
        Me.PicJiki2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2.TabIndex = 5
        Me.PicJiki2.TabStop = False
        Me.PicJiki2.Visible = False
        '
        'PicShot1_0
        '
        Me.PicShot1_0.Location = New System.Drawing.Point(155, 34)
        Me.PicShot1_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_0.Name = "PicShot1_0"
        Me.PicShot1_0.Size = New System.Drawing.Size(19, 18)
        Me.PicShot1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_0.TabIndex = 6
        Me.PicShot1_0.TabStop = False
        Me.PicShot1_0.Visible = False
        '
        'PicShot1_0_Stf00
        '
        Me.PicShot1_0_Stf00.Location = New System.Drawing.Point(179, 34)
        Me.PicShot1_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_0_Stf00.Name = "PicShot1_0_Stf00"
        Me.PicShot1_0_Stf00.Size = New System.Drawing.Size(19, 18)
        Me.PicShot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_0_Stf00.TabIndex = 7
        Me.PicShot1_0_Stf00.TabStop = False
        Me.PicShot1_0_Stf00.Visible = False
        '
        'PicShot2_0
        '
        Me.PicShot2_0.Location = New System.Drawing.Point(204, 34)
        Me.PicShot2_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot2_0.Name = "PicShot2_0"
        Me.PicShot2_0.Size = New System.Drawing.Size(19, 18)
        Me.PicShot2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_0.TabIndex = 8
        Me.PicShot2_0.TabStop = False
        Me.PicShot2_0.Visible = False
        '
        'PicShot2_1
        '
        Me.PicShot2_1.Location = New System.Drawing.Point(229, 34)
        Me.PicShot2_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot2_1.Name = "PicShot2_1"
        Me.PicShot2_1.Size = New System.Drawing.Size(20, 18)
        Me.PicShot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1.TabIndex = 9
        Me.PicShot2_1.TabStop = False
        Me.PicShot2_1.Visible = False
        '
        'PicShot2_0_Stf00
        '
        Me.PicShot2_0_Stf00.Location = New System.Drawing.Point(255, 34)
        Me.PicShot2_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot2_0_Stf00.Name = "PicShot2_0_Stf00"
        Me.PicShot2_0_Stf00.Size = New System.Drawing.Size(19, 18)
        Me.PicShot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_0_Stf00.TabIndex = 10
        Me.PicShot2_0_Stf00.TabStop = False
        Me.PicShot2_0_Stf00.Visible = False
        '
        'PicShot3_0
        '
        Me.PicShot3_0.Location = New System.Drawing.Point(280, 34)
        Me.PicShot3_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot3_0.Name = "PicShot3_0"
        Me.PicShot3_0.Size = New System.Drawing.Size(19, 18)
        Me.PicShot3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_0.TabIndex = 11
        Me.PicShot3_0.TabStop = False
        Me.PicShot3_0.Visible = False
        '
        'PicShot3_0_Stf00
        '
        Me.PicShot3_0_Stf00.Location = New System.Drawing.Point(305, 34)
        Me.PicShot3_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot3_0_Stf00.Name = "PicShot3_0_Stf00"
        Me.PicShot3_0_Stf00.Size = New System.Drawing.Size(19, 18)
        Me.PicShot3_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_0_Stf00.TabIndex = 12
        Me.PicShot3_0_Stf00.TabStop = False
        Me.PicShot3_0_Stf00.Visible = False
        '
        'PicBack1_0
        '
        Me.PicBack1_0.Location = New System.Drawing.Point(331, 34)
        Me.PicBack1_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack1_0.Name = "PicBack1_0"
        Me.PicBack1_0.Size = New System.Drawing.Size(20, 18)
        Me.PicBack1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0.TabIndex = 13
        Me.PicBack1_0.TabStop = False
        Me.PicBack1_0.Visible = False
        '
        'PicBack2_0
        '
        Me.PicBack2_0.Location = New System.Drawing.Point(356, 34)
        Me.PicBack2_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack2_0.Name = "PicBack2_0"
        Me.PicBack2_0.Size = New System.Drawing.Size(19, 18)
        Me.PicBack2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack2_0.TabIndex = 14
        Me.PicBack2_0.TabStop = False
        Me.PicBack2_0.Visible = False
        '
        'PicBack3_0
        '
        Me.PicBack3_0.Location = New System.Drawing.Point(381, 34)
        Me.PicBack3_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack3_0.Name = "PicBack3_0"
        Me.PicBack3_0.Size = New System.Drawing.Size(19, 18)
        Me.PicBack3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0.TabIndex = 15
        Me.PicBack3_0.TabStop = False
        Me.PicBack3_0.Visible = False
        '
        'PicBack4_0
        '
        Me.PicBack4_0.Location = New System.Drawing.Point(405, 34)
        Me.PicBack4_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack4_0.Name = "PicBack4_0"
        Me.PicBack4_0.Size = New System.Drawing.Size(19, 18)
        Me.PicBack4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack4_0.TabIndex = 16
        Me.PicBack4_0.TabStop = False
        Me.PicBack4_0.Visible = False
        '
        'PicBoss01
        '
        Me.PicBoss01.Location = New System.Drawing.Point(429, 34)
        Me.PicBoss01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBoss01.Name = "PicBoss01"
        Me.PicBoss01.Size = New System.Drawing.Size(17, 18)
        Me.PicBoss01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoss01.TabIndex = 17
        Me.PicBoss01.TabStop = False
        Me.PicBoss01.Visible = False
        '
        'PicBoss02
        '
        Me.PicBoss02.Location = New System.Drawing.Point(453, 34)
        Me.PicBoss02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBoss02.Name = "PicBoss02"
        Me.PicBoss02.Size = New System.Drawing.Size(17, 18)
        Me.PicBoss02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoss02.TabIndex = 18
        Me.PicBoss02.TabStop = False
        Me.PicBoss02.Visible = False
        '
        'PicBoss03
        '
        Me.PicBoss03.Location = New System.Drawing.Point(476, 34)
        Me.PicBoss03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBoss03.Name = "PicBoss03"
        Me.PicBoss03.Size = New System.Drawing.Size(16, 18)
        Me.PicBoss03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoss03.TabIndex = 19
        Me.PicBoss03.TabStop = False
        Me.PicBoss03.Visible = False
        '
        'PicBoss04
        '
        Me.PicBoss04.Location = New System.Drawing.Point(499, 34)
        Me.PicBoss04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBoss04.Name = "PicBoss04"
        Me.PicBoss04.Size = New System.Drawing.Size(16, 18)
        Me.PicBoss04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoss04.TabIndex = 20
        Me.PicBoss04.TabStop = False
        Me.PicBoss04.Visible = False
        '
        'PicBoss05
        '
        Me.PicBoss05.Location = New System.Drawing.Point(520, 34)
        Me.PicBoss05.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBoss05.Name = "PicBoss05"
        Me.PicBoss05.Size = New System.Drawing.Size(16, 18)
        Me.PicBoss05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoss05.TabIndex = 21
        Me.PicBoss05.TabStop = False
        Me.PicBoss05.Visible = False
        '
        'PicJiki1_Bkf00
        '
        Me.PicJiki1_Bkf00.Location = New System.Drawing.Point(541, 34)
        Me.PicJiki1_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki1_Bkf00.Name = "PicJiki1_Bkf00"
        Me.PicJiki1_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicJiki1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_Bkf00.TabIndex = 22
        Me.PicJiki1_Bkf00.TabStop = False
        Me.PicJiki1_Bkf00.Visible = False
        '
        'PicJiki2_Bkf00
        '
        Me.PicJiki2_Bkf00.Location = New System.Drawing.Point(565, 34)
        Me.PicJiki2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki2_Bkf00.Name = "PicJiki2_Bkf00"
        Me.PicJiki2_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicJiki2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Bkf00.TabIndex = 23
        Me.PicJiki2_Bkf00.TabStop = False
        Me.PicJiki2_Bkf00.Visible = False
        '
        'PicSzak1
        '
        Me.PicSzak1.Location = New System.Drawing.Point(589, 34)
        Me.PicSzak1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak1.Name = "PicSzak1"
        Me.PicSzak1.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1.TabIndex = 24
        Me.PicSzak1.TabStop = False
        Me.PicSzak1.Visible = False
        '
        'PicHahenen_0_7
        '
        Me.PicHahenen_0_7.Location = New System.Drawing.Point(615, 34)
        Me.PicHahenen_0_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicHahenen_0_7.Name = "PicHahenen_0_7"
        Me.PicHahenen_0_7.Size = New System.Drawing.Size(17, 18)
        Me.PicHahenen_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHahenen_0_7.TabIndex = 25
        Me.PicHahenen_0_7.TabStop = False
        Me.PicHahenen_0_7.Visible = False
        '
        'PicMyshot1ygy
        '
        Me.PicMyshot1ygy.Location = New System.Drawing.Point(637, 34)
        Me.PicMyshot1ygy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicMyshot1ygy.Name = "PicMyshot1ygy"
        Me.PicMyshot1ygy.Size = New System.Drawing.Size(19, 18)
        Me.PicMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMyshot1ygy.TabIndex = 26
        Me.PicMyshot1ygy.TabStop = False
        Me.PicMyshot1ygy.Visible = False
        '
        'PicZbak5b
        '
        Me.PicZbak5b.Location = New System.Drawing.Point(661, 34)
        Me.PicZbak5b.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicZbak5b.Name = "PicZbak5b"
        Me.PicZbak5b.Size = New System.Drawing.Size(20, 18)
        Me.PicZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b.TabIndex = 27
        Me.PicZbak5b.TabStop = False
        Me.PicZbak5b.Visible = False
        '
        'PicZbak5b_y
        '
        Me.PicZbak5b_y.Location = New System.Drawing.Point(688, 34)
        Me.PicZbak5b_y.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicZbak5b_y.Name = "PicZbak5b_y"
        Me.PicZbak5b_y.Size = New System.Drawing.Size(19, 18)
        Me.PicZbak5b_y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b_y.TabIndex = 28
        Me.PicZbak5b_y.TabStop = False
        Me.PicZbak5b_y.Visible = False
        '
        'PicZbak5bb
        '
        Me.PicZbak5bb.Location = New System.Drawing.Point(712, 34)
        Me.PicZbak5bb.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicZbak5bb.Name = "PicZbak5bb"
        Me.PicZbak5bb.Size = New System.Drawing.Size(19, 18)
        Me.PicZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5bb.TabIndex = 29
        Me.PicZbak5bb.TabStop = False
        Me.PicZbak5bb.Visible = False
        '
        'PicSzak1_Bkf00
        '
        Me.PicSzak1_Bkf00.Location = New System.Drawing.Point(737, 34)
        Me.PicSzak1_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak1_Bkf00.Name = "PicSzak1_Bkf00"
        Me.PicSzak1_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_Bkf00.TabIndex = 30
        Me.PicSzak1_Bkf00.TabStop = False
        Me.PicSzak1_Bkf00.Visible = False
        '
        'PicSzak1_Val00
        '
        Me.PicSzak1_Val00.Location = New System.Drawing.Point(761, 34)
        Me.PicSzak1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak1_Val00.Name = "PicSzak1_Val00"
        Me.PicSzak1_Val00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_Val00.TabIndex = 31
        Me.PicSzak1_Val00.TabStop = False
        Me.PicSzak1_Val00.Visible = False
        '
        'PicSzak2
        '
        Me.PicSzak2.Location = New System.Drawing.Point(787, 34)
        Me.PicSzak2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2.Name = "PicSzak2"
        Me.PicSzak2.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2.TabIndex = 32
        Me.PicSzak2.TabStop = False
        Me.PicSzak2.Visible = False
        '
        'PicSzak2_Bkf00
        '
        Me.PicSzak2_Bkf00.Location = New System.Drawing.Point(811, 34)
        Me.PicSzak2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Bkf00.Name = "PicSzak2_Bkf00"
        Me.PicSzak2_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Bkf00.TabIndex = 33
        Me.PicSzak2_Bkf00.TabStop = False
        Me.PicSzak2_Bkf00.Visible = False
        '
        'PicSzak2_Val00
        '
        Me.PicSzak2_Val00.Location = New System.Drawing.Point(835, 34)
        Me.PicSzak2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Val00.Name = "PicSzak2_Val00"
        Me.PicSzak2_Val00.Size = New System.Drawing.Size(17, 18)
        Me.PicSzak2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Val00.TabIndex = 34
        Me.PicSzak2_Val00.TabStop = False
        Me.PicSzak2_Val00.Visible = False
        '
        'PicSzak2_Val01
        '
        Me.PicSzak2_Val01.Location = New System.Drawing.Point(857, 34)
        Me.PicSzak2_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Val01.Name = "PicSzak2_Val01"
        Me.PicSzak2_Val01.Size = New System.Drawing.Size(17, 18)
        Me.PicSzak2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Val01.TabIndex = 35
        Me.PicSzak2_Val01.TabStop = False
        Me.PicSzak2_Val01.Visible = False
        '
        'PicSzak2_Hou0_0
        '
        Me.PicSzak2_Hou0_0.Location = New System.Drawing.Point(880, 34)
        Me.PicSzak2_Hou0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_0.Name = "PicSzak2_Hou0_0"
        Me.PicSzak2_Hou0_0.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_0.TabIndex = 36
        Me.PicSzak2_Hou0_0.TabStop = False
        Me.PicSzak2_Hou0_0.Visible = False
        '
        'PicSzak2_Hou0_1
        '
        Me.PicSzak2_Hou0_1.Location = New System.Drawing.Point(905, 34)
        Me.PicSzak2_Hou0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_1.Name = "PicSzak2_Hou0_1"
        Me.PicSzak2_Hou0_1.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_1.TabIndex = 37
        Me.PicSzak2_Hou0_1.TabStop = False
        Me.PicSzak2_Hou0_1.Visible = False
        '
        'PicSzak2_Hou0_2
        '
        Me.PicSzak2_Hou0_2.Location = New System.Drawing.Point(929, 34)
        Me.PicSzak2_Hou0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_2.Name = "PicSzak2_Hou0_2"
        Me.PicSzak2_Hou0_2.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_2.TabIndex = 38
        Me.PicSzak2_Hou0_2.TabStop = False
        Me.PicSzak2_Hou0_2.Visible = False
        '
        'PicSzak2_Hou0_3
        '
        Me.PicSzak2_Hou0_3.Location = New System.Drawing.Point(955, 34)
        Me.PicSzak2_Hou0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_3.Name = "PicSzak2_Hou0_3"
        Me.PicSzak2_Hou0_3.Size = New System.Drawing.Size(17, 18)
        Me.PicSzak2_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_3.TabIndex = 39
        Me.PicSzak2_Hou0_3.TabStop = False
        Me.PicSzak2_Hou0_3.Visible = False
        '
        'PicSzak2_Hou0_4
        '
        Me.PicSzak2_Hou0_4.Location = New System.Drawing.Point(977, 34)
        Me.PicSzak2_Hou0_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_4.Name = "PicSzak2_Hou0_4"
        Me.PicSzak2_Hou0_4.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_4.TabIndex = 40
        Me.PicSzak2_Hou0_4.TabStop = False
        Me.PicSzak2_Hou0_4.Visible = False
        '
        'PicSzak2_Hou0_5
        '
        Me.PicSzak2_Hou0_5.Location = New System.Drawing.Point(1001, 34)
        Me.PicSzak2_Hou0_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_5.Name = "PicSzak2_Hou0_5"
        Me.PicSzak2_Hou0_5.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_5.TabIndex = 41
        Me.PicSzak2_Hou0_5.TabStop = False
        Me.PicSzak2_Hou0_5.Visible = False
        '
        'PicSzak2_Hou0_6
        '
        Me.PicSzak2_Hou0_6.Location = New System.Drawing.Point(1025, 34)
        Me.PicSzak2_Hou0_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_6.Name = "PicSzak2_Hou0_6"
        Me.PicSzak2_Hou0_6.Size = New System.Drawing.Size(17, 18)
        Me.PicSzak2_Hou0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_6.TabIndex = 42
        Me.PicSzak2_Hou0_6.TabStop = False
        Me.PicSzak2_Hou0_6.Visible = False
        '
        'PicSzak2_Hou0_4_Bkf00
        '
        Me.PicSzak2_Hou0_4_Bkf00.Location = New System.Drawing.Point(1048, 34)
        Me.PicSzak2_Hou0_4_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_4_Bkf00.Name = "PicSzak2_Hou0_4_Bkf00"
        Me.PicSzak2_Hou0_4_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_4_Bkf00.TabIndex = 43
        Me.PicSzak2_Hou0_4_Bkf00.TabStop = False
        Me.PicSzak2_Hou0_4_Bkf00.Visible = False
        '
        'PicSzak2_Hou0_0_Bkf00
        '
        Me.PicSzak2_Hou0_0_Bkf00.Location = New System.Drawing.Point(1073, 34)
        Me.PicSzak2_Hou0_0_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_0_Bkf00.Name = "PicSzak2_Hou0_0_Bkf00"
        Me.PicSzak2_Hou0_0_Bkf00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_0_Bkf00.TabIndex = 44
        Me.PicSzak2_Hou0_0_Bkf00.TabStop = False
        Me.PicSzak2_Hou0_0_Bkf00.Visible = False
        '
        'PicSzak2_Hou0_2_Val00
        '
        Me.PicSzak2_Hou0_2_Val00.Location = New System.Drawing.Point(1099, 34)
        Me.PicSzak2_Hou0_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_2_Val00.Name = "PicSzak2_Hou0_2_Val00"
        Me.PicSzak2_Hou0_2_Val00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_2_Val00.TabIndex = 45
        Me.PicSzak2_Hou0_2_Val00.TabStop = False
        Me.PicSzak2_Hou0_2_Val00.Visible = False
        '
        'PicSzak2_Hou0_3_Val00
        '
        Me.PicSzak2_Hou0_3_Val00.Location = New System.Drawing.Point(1123, 34)
        Me.PicSzak2_Hou0_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_3_Val00.Name = "PicSzak2_Hou0_3_Val00"
        Me.PicSzak2_Hou0_3_Val00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_3_Val00.TabIndex = 46
        Me.PicSzak2_Hou0_3_Val00.TabStop = False
        Me.PicSzak2_Hou0_3_Val00.Visible = False
        '
        'PicSzak2_Hou0_1_Val00
        '
        Me.PicSzak2_Hou0_1_Val00.Location = New System.Drawing.Point(1147, 34)
        Me.PicSzak2_Hou0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_1_Val00.Name = "PicSzak2_Hou0_1_Val00"
        Me.PicSzak2_Hou0_1_Val00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_1_Val00.TabIndex = 47
        Me.PicSzak2_Hou0_1_Val00.TabStop = False
        Me.PicSzak2_Hou0_1_Val00.Visible = False
        '
        'PicSzak2_Hou0_4_Val00
        '
        Me.PicSzak2_Hou0_4_Val00.Location = New System.Drawing.Point(1172, 34)
        Me.PicSzak2_Hou0_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Hou0_4_Val00.Name = "PicSzak2_Hou0_4_Val00"
        Me.PicSzak2_Hou0_4_Val00.Size = New System.Drawing.Size(19, 18)
        Me.PicSzak2_Hou0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Hou0_4_Val00.TabIndex = 48
        Me.PicSzak2_Hou0_4_Val00.TabStop = False
        Me.PicSzak2_Hou0_4_Val00.Visible = False
        '
        'PicItem0_0
        '
        Me.PicItem0_0.Location = New System.Drawing.Point(1196, 34)
        Me.PicItem0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicItem0_0.Name = "PicItem0_0"
        Me.PicItem0_0.Size = New System.Drawing.Size(19, 18)
        Me.PicItem0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicItem0_0.TabIndex = 49
        Me.PicItem0_0.TabStop = False
        Me.PicItem0_0.Visible = False
        '
        'PicSzak2_Val02
        '
        Me.PicSzak2_Val02.Location = New System.Drawing.Point(0, 58)
        Me.PicSzak2_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Val02.Name = "PicSzak2_Val02"
        Me.PicSzak2_Val02.Size = New System.Drawing.Size(19, 16)
        Me.PicSzak2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Val02.TabIndex = 50
        Me.PicSzak2_Val02.TabStop = False
        Me.PicSzak2_Val02.Visible = False
        '
        'PicSzak2_Val03
        '
        Me.PicSzak2_Val03.Location = New System.Drawing.Point(25, 58)
        Me.PicSzak2_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSzak2_Val03.Name = "PicSzak2_Val03"
        Me.PicSzak2_Val03.Size = New System.Drawing.Size(20, 16)
        Me.PicSzak2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_Val03.TabIndex = 51
        Me.PicSzak2_Val03.TabStop = False
        Me.PicSzak2_Val03.Visible = False
        '
        'PicSt1_Bzak0_1
        '
        Me.PicSt1_Bzak0_1.Location = New System.Drawing.Point(51, 58)
        Me.PicSt1_Bzak0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Bzak0_1.Name = "PicSt1_Bzak0_1"
        Me.PicSt1_Bzak0_1.Size = New System.Drawing.Size(19, 16)
        Me.PicSt1_Bzak0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Bzak0_1.TabIndex = 52
        Me.PicSt1_Bzak0_1.TabStop = False
        Me.PicSt1_Bzak0_1.Visible = False
        '
        'PicSt1_Bzak0_2
        '
        Me.PicSt1_Bzak0_2.Location = New System.Drawing.Point(76, 58)
        Me.PicSt1_Bzak0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Bzak0_2.Name = "PicSt1_Bzak0_2"
        Me.PicSt1_Bzak0_2.Size = New System.Drawing.Size(19, 16)
        Me.PicSt1_Bzak0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Bzak0_2.TabIndex = 53
        Me.PicSt1_Bzak0_2.TabStop = False
        Me.PicSt1_Bzak0_2.Visible = False
        '
        'PicSt1_Bzak0_3
        '
        Me.PicSt1_Bzak0_3.Location = New System.Drawing.Point(101, 58)
        Me.PicSt1_Bzak0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Bzak0_3.Name = "PicSt1_Bzak0_3"
        Me.PicSt1_Bzak0_3.Size = New System.Drawing.Size(20, 16)
        Me.PicSt1_Bzak0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Bzak0_3.TabIndex = 54
        Me.PicSt1_Bzak0_3.TabStop = False
        Me.PicSt1_Bzak0_3.Visible = False
        '
        'PicSt1_Bzak0_4
        '
        Me.PicSt1_Bzak0_4.Location = New System.Drawing.Point(127, 58)
        Me.PicSt1_Bzak0_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    End Sub
End Class
