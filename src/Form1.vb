' Holds integer state and integer constants as class-level members of a partial Windows Forms
' class marked as designer-generated, so every part of Form1 shares them. None of the fields has
' an initializer, so each starts at zero when the form is created. Nothing in this part runs; it
' only declares storage and fixed values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The % suffix makes each field an Integer, and Dim at class level makes it Private, so it is
    ''' visible only inside Form1.
    ''' </summary>
    Dim ch_Jiki1_1_Px%
    Dim ch_Jiki1_1_Sx1_1%
    ''' <summary>
    ''' Two fields share this one Dim statement, but each is a separate Integer that starts at zero.
    ''' </summary>
    Dim ch_Jiki1_1_Acnt%, ch_Jiki1_1_Acn%
    Dim ch_Jiki1_1_BkfCt1_1%, ch_Jiki1_1_BkfCnt1_1%
    Dim ch_Jiki1_1_Shot1_1_Py_Ft%
    ''' <summary>
    ''' Const members are fixed at compile time and are implicitly Shared, so every Form1 instance
    ''' sees the same value.
    ''' </summary>
    Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX% = 7

    Dim ch_Jiki1_1_Bakuhatuen1_1_0_cnt%

    Const ch_Teki1_1_MAX% = 64

    Const ch_Teki1_1_Bakuhatuen1_1_0_MAX% = 64

    Const ch_Teki1_1_C_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_C_V2_Val0_0_0_MAX% = 39

    Const ch_Teki1_1_C_V2_Val1_0_0_MAX% = 39

    Const ch_Teki1_1_C_V2_Val2_0_0_MAX% = 39

    Const ch_Teki1_1_C_V3_Val0_0_0_MAX% = 59

    Const ch_Teki1_1_C_V5_Val0_0_0_MAX% = 99

    Const ch_Teki1_1_CLR_V6_Val0_0_0_MAX% = 119

    Const ch_Teki1_1_GZ_V2_Val0_0_0_MAX% = 39

    Const ch_Teki1_1_GZ_V2_Val1_0_0_MAX% = 39

    Const ch_Teki1_1_GZ_V2_Val2_0_0_MAX% = 39

    Const ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX% = 39

    Const ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX% = 39

    Const ch_Teki1_1_YW_V2_Val0_0_0_MAX% = 39

    Const ch_Teki1_1_YW_V2_Val1_0_0_MAX% = 39

    Const ch_Teki1_1_V36_Val0_0_0_MAX% = 35

    Const ch_Teki1_1_V36_Val0_0_1_MAX% = 35

    Const ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX% = 59

    Const ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX% = 59

    Const ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX% = 99

    Const ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX% = 99

    Const ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX% = 19

    Const ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX% = 119

    Const ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX% = 119

    Const ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX% = 59

    Const ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX% = 59

    Const ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX% = 107

    Const ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX% = 107

    Const ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX% = 107

    Const ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX% = 107

    Const ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX% = 107

    Const ch_Teki1_1_BW_V2_Val0_0_0_MAX% = 39

    Const ch_Teki1_1_BW_V2_Val1_0_0_MAX% = 39

    Const ch_Teki1_1_BW_V2_Val2_0_0_MAX% = 39

    Const ch_Teki1_1_BW_V2_Val3_0_0_MAX% = 39

    ''' <summary>
    ''' Like the other Const members, this value is substituted wherever it is used and cannot
    ''' change at run time.
    ''' </summary>
    Const ch_Item1_1_MAX% = 8
    ''' <summary>
    ''' These four Integer fields are declared together, and each stays zero until it is assigned.
    ''' </summary>
    Dim ch_StaffRoll1_1_Px%, ch_StaffRoll1_1_Py%, ch_StaffRoll1_1_Dx%, ch_StaffRoll1_1_Dy%

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

End Class
