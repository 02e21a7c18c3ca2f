Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents PicSt3_Szak4_Hou0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Szak4_Hou0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Szak4_Hou0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Szak4_Hou0_3_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Szak4_Hou0_4_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Szak4_Hou0_3_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_0_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_1_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_5_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Bzak1_1_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicTzak1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_0_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_1_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_1_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_1_Val02 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Tzak1_Hou0_2_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents Stage1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StageAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
