<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A class-level Dim declares a Private field, and the % suffix makes it an Integer, which
    ''' starts at 0 when the form is created. Because of the DesignerGenerated attribute, the
    ''' compiler supplies a constructor that calls InitializeComponent when none is written, and it
    ''' warns when a written constructor leaves that call out.
    ''' </summary>
    Dim B1280%
    Dim B480%
    Dim B270%
    Dim WG%
    Dim HG%

    Dim WG1366%
    Dim HG768%

    Dim m_Back_No%
    Dim m_Jiki_No%
    Dim m_Jiki_Suu%
    Dim m_Jiki_Suu_Gage_On%
    Dim m_Lock_On%
    Dim m_Lock_On_No%
    Dim m_Laser_On%
    Dim m_Laser_On_No%
    Dim m_Lock_Panel_On%
    Dim m_GameTime%
    ''' <summary>
    ''' The score and high-score fields are Integer, so each holds at most 2,147,483,647. Going past
    ''' that throws OverflowException unless integer overflow checks are turned off for the project.
    ''' </summary>
    Dim m_Score%
    Dim m_Score_p1%
    Dim m_Score_p2%
    Dim m_Score_p3%
    ''' <summary>
    ''' Flag-like Integers such as m_Score_On can hold any 32-bit value, and an If test on one
    ''' treats every non-zero value as True, not just 1.
    ''' </summary>
    Dim m_Score_On%
    Dim m_Gekituisuu%
    Dim m_Itemusuu%
    Dim m_CoinItemusuu%
    Dim m_Totalsuu%
    Dim m_HiScore_p1%
    Dim m_HiScore_p2%
    Dim m_HiScore_p3%
    Dim igs1_1%, igs_max1_1%, iwfs1_1%
    Dim D2_1D%
    Dim Click_Boss_Game_On_No%
    Dim Click_Jiki_No%
    Dim Click_Shot_No%
    Dim Tenmetu%
    Dim m_Muteki_Mode%
    Dim m_SpeedUp_On%
    Dim m_BackFire_On%
    Dim On_Cnt%
    Dim On_Px%
    Dim On_Py%
    Dim m_Di_Blend_On%
    Dim m_Gage_On%
    Dim m_Gage_Y%
    Dim m_Mouse_On%
    Dim m_Game_Level%
    Dim m_AutoPlay_On%
    Dim m_RePlay_Memo_On%
    Dim m_RePlay_On%
    Dim m_Teki_Bakuen_On%
    Dim m_Blend_Level%
    Dim m_Back_Speed_Level%
    Dim m_Back_Object_Level%
    Dim m_Jiki_Speed_Level%
    Dim m_Itemu_On%
    Dim m_Jiki_BladeCircle%
    Dim m_Kz_Stfr_On%
    Dim m_CdCg_Lf_On%
    Dim m_Jiki_Tenmetu%
    Dim m_Back_On%
    Dim m_Kabegami00_On%
    Dim m_Boss_Game_On%
    Dim m_Version_No%

    ''' <summary>
    ''' Each name in a multi-name Dim carries its own % suffix, so every one of these is a separate
    ''' Integer field. There is no shared As clause that could give some of them another type.
    ''' </summary>
    Dim ch_Back0_0_0_Px%, ch_Back0_0_0_Py%, ch_Back0_0_0_Dx%, ch_Back0_0_0_Dy%
    Dim ch_Jiki1_1_Px%, ch_Jiki1_1_Py%, ch_Jiki1_1_Dx%, ch_Jiki1_1_Dy%
    Dim ch_Jiki1_1_Sx1_1%, ch_Jiki1_1_Sx1_2%, ch_Jiki1_1_Sy1_1%, ch_Jiki1_1_Sy1_2%
    Dim ch_Jiki1_1_Acnt%, ch_Jiki1_1_Acn%
    Dim ch_Jiki1_1_BkfCt1_1%, ch_Jiki1_1_BkfCnt1_1%, ch_Jiki1_1_BonBon%, ch_Jiki1_1_BonBon_Cnt%, ch_Jiki1_1_Active%
    ''' <summary>
    ''' MAX constants are upper bounds, not counts. An array sized with ReDim
    ''' x(ch_Jiki1_1_Shot1_1_MAX) has 180 elements, indices 0 to 179, and For i = 0 To
    ''' ch_Jiki1_1_Shot1_1_MAX visits every one of them.
    ''' </summary>
    Const ch_Jiki1_1_Shot1_1_MAX% = 179
    ''' <summary>
    ''' Arrays declared with empty parentheses are Nothing until a ReDim sizes them, and indexing
    ''' one before that throws NullReferenceException. Px, Py, Dr and Dr2 are Double, while Dx, Dy,
    ''' Drt, Drt2 and Active are Integer.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px#(), ch_Jiki1_1_Shot1_1_Py#()
    Dim ch_Jiki1_1_Shot1_1_Dx%(), ch_Jiki1_1_Shot1_1_Dy%()
    Dim ch_Jiki1_1_Shot1_1_Drt%(), ch_Jiki1_1_Shot1_1_Dr#()
    Dim ch_Jiki1_1_Shot1_1_Drt2%(), ch_Jiki1_1_Shot1_1_Dr2#()
    Dim ch_Jiki1_1_Shot1_1_Active%()
    Dim ch_Jiki1_1_Shot1_1_Py_Ft%, ch_Jiki1_1_Shot1_1_Py_St%
    ''' <summary>
    ''' Stf is one-dimensional but Stb is two-dimensional. ReDim Preserve can change only the last
    ''' dimension of a multi-dimensional array, so changing the first bound of Stb has to be done
    ''' without Preserve, and that discards its contents.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Acnt%(), ch_Jiki1_1_Shot1_1_Stf%(), ch_Jiki1_1_Shot1_1_Stb%(,)
    Dim ch_Jiki1_1_Shot1_1_No%
    Dim ch_Jiki1_2_Shot1_1_No%
    Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX% = 7
    ''' <summary>
    ''' These Stb1_1 arrays have three dimensions, and each dimension gets one more element than its
    ''' bound. For example, ReDim x(7, 7, 7) holds 8 × 8 × 8 = 512 entries. The six arrays need
    ''' identical bounds for one index triple to be valid in all of them.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Px%(,,)
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Py%(,,)
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dx%(,,)
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dy%(,,)
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Active%(,,)
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct%(,,)

    ''' <summary>
    ''' The player's Bakuhatuen arrays are one-dimensional and keep a single scalar cnt. The enemy
    ''' version further down adds a dimension to every array and declares cnt as an array. Code
    ''' moved between the two has to change its indexing to match.
    ''' </summary>
    Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX% = 128
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_x%(), ch_Jiki1_1_Bakuhatuen1_1_0_y%(), ch_Jiki1_1_Bakuhatuen1_1_0_dx%(), ch_Jiki1_1_Bakuhatuen1_1_0_dy%(), ch_Jiki1_1_Bakuhatuen1_1_0_dr#(), ch_Jiki1_1_Bakuhatuen1_1_0_drt%()
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_acnt%(), ch_Jiki1_1_Bakuhatuen1_1_0_bonbon%(), ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt%(), ch_Jiki1_1_Bakuhatuen1_1_0_active%()
    ''' <summary>
    ''' The player's Bakuhatuen count is a plain Integer that starts at 0, unlike the enemy counts,
    ''' which are array elements and exist only after their array is sized.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_cnt%

    ''' <summary>
    ''' ch_Teki1_1_MAX and ch_Teki1_1_Bakuhatuen1_1_0_MAX are separate constants that both happen to
    ''' equal 64, so changing one leaves the other as it is. Used as a ReDim bound, 64 gives 65
    ''' elements, indices 0 to 64.
    ''' </summary>
    Const ch_Teki1_1_MAX% = 64
    ''' <summary>
    ''' All enemy arrays declared from here to the Bakuhatuen block are one-dimensional. Any of them
    ''' that is indexed alongside another must be sized with the same bound, or the shorter one
    ''' throws IndexOutOfRangeException first.
    ''' </summary>
    Dim ch_Teki1_1_Px%(), ch_Teki1_1_Py%(), ch_Teki1_1_Dx%(), ch_Teki1_1_Dy%(), ch_Teki1_1_BonBon%(), ch_Teki1_1_BonBon_Cnt%(), ch_Teki1_1_Active%()
    Dim ch_Teki1_1_Mrt1_1%(), ch_Teki1_1_Mr1_1%(), ch_Teki1_1_Mrt1_2%(), ch_Teki1_1_Mr1_2%(), ch_Teki1_1_Mrt1_3%(), ch_Teki1_1_Mr1_3%()
    Dim ch_Teki1_1_Drt1_1%(), ch_Teki1_1_Dr1_1%(), ch_Teki1_1_Rt1_1%(), ch_Teki1_1_Rot1_1%()
    Dim ch_Teki1_1_Rt1_2%(), ch_Teki1_1_Rot1_2%(), ch_Teki1_1_Rt1_3%(), ch_Teki1_1_Rot1_3%(), ch_Teki1_1_Rt1_4%(), ch_Teki1_1_Rt1_5%(), ch_Teki1_1_Rt1_6%(), ch_Teki1_1_Rt1_7%(), ch_Teki1_1_Rt1_8%(), ch_Teki1_1_Rt1_9%(), ch_Teki1_1_Rt1_10%()
    Dim ch_Teki1_1_Sxyt1_1%(), ch_Teki1_1_Sx1_1%(), ch_Teki1_1_Sx1_2%(), ch_Teki1_1_Sy1_1%(), ch_Teki1_1_Sy1_2%()
    Dim ch_Teki1_1_BkfCt1_1%(), ch_Teki1_1_BkfCnt1_1%(), ch_Teki1_1_Acnt1_1%(), ch_Teki1_1_Acn1_1%()

    Const ch_Teki1_1_Bakuhatuen1_1_0_MAX% = 64
    ''' <summary>
    ''' The enemy Bakuhatuen arrays are two-dimensional, with a one-dimensional cnt array. All
    ''' arrays in this set need the same pair of bounds so that one index pair is valid in each of
    ''' them.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_x%(,), ch_Teki1_1_Bakuhatuen1_1_0_y%(,), ch_Teki1_1_Bakuhatuen1_1_0_dx%(,), ch_Teki1_1_Bakuhatuen1_1_0_dy%(,), ch_Teki1_1_Bakuhatuen1_1_0_dr#(,), ch_Teki1_1_Bakuhatuen1_1_0_drt%(,)
    Dim ch_Teki1_1_Bakuhatuen1_1_0_acnt%(,), ch_Teki1_1_Bakuhatuen1_1_0_bonbon%(,), ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt%(,), ch_Teki1_1_Bakuhatuen1_1_0_active%(,)
    Dim ch_Teki1_1_Bakuhatuen1_1_0_cnt%()

    ''' <summary>
    ''' Each bullet group from here down repeats one pattern: a MAX constant, a set of
    ''' two-dimensional arrays with x, y and dr as Double and the rest as Integer, and a
    ''' one-dimensional cnt array. A group's arrays have to be ReDim'd with matching bounds for a
    ''' shared index pair to stay in range.
    ''' </summary>
    Const ch_Teki1_1_C_V1_Val0_0_0_MAX% = 19
    ''' <summary>
    ''' Positions x and y are Double, while steps dx and dy are Integer. With Option Strict Off,
    ''' storing a Double into an Integer rounds to the nearest whole number with ties to even; it
    ''' does not truncate. For example, 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_x#(,), ch_Teki1_1_C_V1_Val0_0_0_y#(,), ch_Teki1_1_C_V1_Val0_0_0_dx%(,), ch_Teki1_1_C_V1_Val0_0_0_dy%(,), ch_Teki1_1_C_V1_Val0_0_0_dr#(,), ch_Teki1_1_C_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_C_V1_Val0_0_0_acnt%(,), ch_Teki1_1_C_V1_Val0_0_0_stf%(,), ch_Teki1_1_C_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_C_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_C_V2_Val0_0_0_MAX% = 39
    Dim ch_Teki1_1_C_V2_Val0_0_0_x#(,), ch_Teki1_1_C_V2_Val0_0_0_y#(,), ch_Teki1_1_C_V2_Val0_0_0_dx%(,), ch_Teki1_1_C_V2_Val0_0_0_dy%(,), ch_Teki1_1_C_V2_Val0_0_0_dr#(,), ch_Teki1_1_C_V2_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_C_V2_Val0_0_0_acnt%(,), ch_Teki1_1_C_V2_Val0_0_0_stf%(,), ch_Teki1_1_C_V2_Val0_0_0_bonbon%(,), ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V2_Val0_0_0_active%(,)
    Dim ch_Teki1_1_C_V2_Val0_0_0_cnt%()

    Const ch_Teki1_1_C_V2_Val1_0_0_MAX% = 39
    Dim ch_Teki1_1_C_V2_Val1_0_0_x#(,), ch_Teki1_1_C_V2_Val1_0_0_y#(,), ch_Teki1_1_C_V2_Val1_0_0_dx%(,), ch_Teki1_1_C_V2_Val1_0_0_dy%(,), ch_Teki1_1_C_V2_Val1_0_0_dr#(,), ch_Teki1_1_C_V2_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_C_V2_Val1_0_0_acnt%(,), ch_Teki1_1_C_V2_Val1_0_0_stf%(,), ch_Teki1_1_C_V2_Val1_0_0_bonbon%(,), ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V2_Val1_0_0_active%(,)
    Dim ch_Teki1_1_C_V2_Val1_0_0_cnt%()

    Const ch_Teki1_1_C_V2_Val2_0_0_MAX% = 39
    Dim ch_Teki1_1_C_V2_Val2_0_0_x#(,), ch_Teki1_1_C_V2_Val2_0_0_y#(,), ch_Teki1_1_C_V2_Val2_0_0_dx%(,), ch_Teki1_1_C_V2_Val2_0_0_dy%(,), ch_Teki1_1_C_V2_Val2_0_0_dr#(,), ch_Teki1_1_C_V2_Val2_0_0_drt%(,)
    Dim ch_Teki1_1_C_V2_Val2_0_0_acnt%(,), ch_Teki1_1_C_V2_Val2_0_0_stf%(,), ch_Teki1_1_C_V2_Val2_0_0_bonbon%(,), ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V2_Val2_0_0_active%(,)
    Dim ch_Teki1_1_C_V2_Val2_0_0_cnt%()

    Const ch_Teki1_1_C_V3_Val0_0_0_MAX% = 59
    Dim ch_Teki1_1_C_V3_Val0_0_0_x#(,), ch_Teki1_1_C_V3_Val0_0_0_y#(,), ch_Teki1_1_C_V3_Val0_0_0_dx%(,), ch_Teki1_1_C_V3_Val0_0_0_dy%(,), ch_Teki1_1_C_V3_Val0_0_0_dr#(,), ch_Teki1_1_C_V3_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_C_V3_Val0_0_0_acnt%(,), ch_Teki1_1_C_V3_Val0_0_0_stf%(,), ch_Teki1_1_C_V3_Val0_0_0_bonbon%(,), ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V3_Val0_0_0_active%(,)
    Dim ch_Teki1_1_C_V3_Val0_0_0_cnt%()

    Const ch_Teki1_1_C_V5_Val0_0_0_MAX% = 99
    Dim ch_Teki1_1_C_V5_Val0_0_0_x#(,), ch_Teki1_1_C_V5_Val0_0_0_y#(,), ch_Teki1_1_C_V5_Val0_0_0_dx%(,), ch_Teki1_1_C_V5_Val0_0_0_dy%(,), ch_Teki1_1_C_V5_Val0_0_0_dr#(,), ch_Teki1_1_C_V5_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_C_V5_Val0_0_0_acnt%(,), ch_Teki1_1_C_V5_Val0_0_0_stf%(,), ch_Teki1_1_C_V5_Val0_0_0_bonbon%(,), ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V5_Val0_0_0_active%(,)
    Dim ch_Teki1_1_C_V5_Val0_0_0_cnt%()

    Const ch_Teki1_1_C_V7_Val0_0_0_MAX% = 139
    Dim ch_Teki1_1_C_V7_Val0_0_0_x#(,), ch_Teki1_1_C_V7_Val0_0_0_y#(,), ch_Teki1_1_C_V7_Val0_0_0_dx%(,), ch_Teki1_1_C_V7_Val0_0_0_dy%(,), ch_Teki1_1_C_V7_Val0_0_0_dr#(,), ch_Teki1_1_C_V7_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_C_V7_Val0_0_0_acnt%(,), ch_Teki1_1_C_V7_Val0_0_0_stf%(,), ch_Teki1_1_C_V7_Val0_0_0_bonbon%(,), ch_Teki1_1_C_V7_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_C_V7_Val0_0_0_active%(,)
    Dim ch_Teki1_1_C_V7_Val0_0_0_cnt%()

    Const ch_Teki1_1_CLR_V6_Val0_0_0_MAX% = 119
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_x#(,), ch_Teki1_1_CLR_V6_Val0_0_0_y#(,), ch_Teki1_1_CLR_V6_Val0_0_0_dx%(,), ch_Teki1_1_CLR_V6_Val0_0_0_dy%(,), ch_Teki1_1_CLR_V6_Val0_0_0_dr#(,), ch_Teki1_1_CLR_V6_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_acnt%(,), ch_Teki1_1_CLR_V6_Val0_0_0_stf%(,), ch_Teki1_1_CLR_V6_Val0_0_0_bonbon%(,), ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_CLR_V6_Val0_0_0_active%(,)
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_cnt%()

    ''' <summary>
    ''' At 199, this is the largest MAX among the groups. Used as a ReDim bound it gives 200
    ''' elements in that dimension, so the group's memory grows with it times the size of the other
    ''' dimension.
    ''' </summary>
    Const ch_Teki1_1_CLR_V10_Val0_0_0_MAX% = 199
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_x#(,), ch_Teki1_1_CLR_V10_Val0_0_0_y#(,), ch_Teki1_1_CLR_V10_Val0_0_0_dx%(,), ch_Teki1_1_CLR_V10_Val0_0_0_dy%(,), ch_Teki1_1_CLR_V10_Val0_0_0_dr#(,), ch_Teki1_1_CLR_V10_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_acnt%(,), ch_Teki1_1_CLR_V10_Val0_0_0_stf%(,), ch_Teki1_1_CLR_V10_Val0_0_0_bonbon%(,), ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_CLR_V10_Val0_0_0_active%(,)
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_cnt%()

    Const ch_Teki1_1_GZ_V2_Val0_0_0_MAX% = 39
    Dim ch_Teki1_1_GZ_V2_Val0_0_0_x#(,), ch_Teki1_1_GZ_V2_Val0_0_0_y#(,), ch_Teki1_1_GZ_V2_Val0_0_0_dx%(,), ch_Teki1_1_GZ_V2_Val0_0_0_dy%(,), ch_Teki1_1_GZ_V2_Val0_0_0_dr#(,), ch_Teki1_1_GZ_V2_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_GZ_V2_Val0_0_0_acnt%(,), ch_Teki1_1_GZ_V2_Val0_0_0_stf%(,), ch_Teki1_1_GZ_V2_Val0_0_0_bonbon%(,), ch_Teki1_1_GZ_V2_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_GZ_V2_Val0_0_0_active%(,)
    Dim ch_Teki1_1_GZ_V2_Val0_0_0_cnt%()

    Const ch_Teki1_1_GZ_V2_Val1_0_0_MAX% = 39
    Dim ch_Teki1_1_GZ_V2_Val1_0_0_x#(,), ch_Teki1_1_GZ_V2_Val1_0_0_y#(,), ch_Teki1_1_GZ_V2_Val1_0_0_dx%(,), ch_Teki1_1_GZ_V2_Val1_0_0_dy%(,), ch_Teki1_1_GZ_V2_Val1_0_0_dr#(,), ch_Teki1_1_GZ_V2_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_GZ_V2_Val1_0_0_acnt%(,), ch_Teki1_1_GZ_V2_Val1_0_0_stf%(,), ch_Teki1_1_GZ_V2_Val1_0_0_bonbon%(,), ch_Teki1_1_GZ_V2_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_GZ_V2_Val1_0_0_active%(,)
    Dim ch_Teki1_1_GZ_V2_Val1_0_0_cnt%()

    Const ch_Teki1_1_GZ_V2_Val2_0_0_MAX% = 39
    Dim ch_Teki1_1_GZ_V2_Val2_0_0_x#(,), ch_Teki1_1_GZ_V2_Val2_0_0_y#(,), ch_Teki1_1_GZ_V2_Val2_0_0_dx%(,), ch_Teki1_1_GZ_V2_Val2_0_0_dy%(,), ch_Teki1_1_GZ_V2_Val2_0_0_dr#(,), ch_Teki1_1_GZ_V2_Val2_0_0_drt%(,)
    Dim ch_Teki1_1_GZ_V2_Val2_0_0_acnt%(,), ch_Teki1_1_GZ_V2_Val2_0_0_stf%(,), ch_Teki1_1_GZ_V2_Val2_0_0_bonbon%(,), ch_Teki1_1_GZ_V2_Val2_0_0_bonbon_cnt%(,), ch_Teki1_1_GZ_V2_Val2_0_0_active%(,)
    Dim ch_Teki1_1_GZ_V2_Val2_0_0_cnt%()

    Const ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX% = 39
    Dim ch_Teki1_1_GZ_B_V2_Val0_0_0_x#(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_y#(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_dx%(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_dy%(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_dr#(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_GZ_B_V2_Val0_0_0_acnt%(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_stf%(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon%(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_GZ_B_V2_Val0_0_0_active%(,)
    Dim ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt%()

    Const ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX% = 39
    Dim ch_Teki1_1_GZ_B_V2_Val1_0_0_x#(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_y#(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_dx%(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_dy%(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_dr#(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_GZ_B_V2_Val1_0_0_acnt%(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_stf%(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon%(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_GZ_B_V2_Val1_0_0_active%(,)
    Dim ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt%()

    Const ch_Teki1_1_YW_V2_Val0_0_0_MAX% = 39
    Dim ch_Teki1_1_YW_V2_Val0_0_0_x#(,), ch_Teki1_1_YW_V2_Val0_0_0_y#(,), ch_Teki1_1_YW_V2_Val0_0_0_dx%(,), ch_Teki1_1_YW_V2_Val0_0_0_dy%(,), ch_Teki1_1_YW_V2_Val0_0_0_dr#(,), ch_Teki1_1_YW_V2_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_YW_V2_Val0_0_0_acnt%(,), ch_Teki1_1_YW_V2_Val0_0_0_stf%(,), ch_Teki1_1_YW_V2_Val0_0_0_bonbon%(,), ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_YW_V2_Val0_0_0_active%(,)
    Dim ch_Teki1_1_YW_V2_Val0_0_0_cnt%()

    Const ch_Teki1_1_YW_V2_Val1_0_0_MAX% = 39
    Dim ch_Teki1_1_YW_V2_Val1_0_0_x#(,), ch_Teki1_1_YW_V2_Val1_0_0_y#(,), ch_Teki1_1_YW_V2_Val1_0_0_dx%(,), ch_Teki1_1_YW_V2_Val1_0_0_dy%(,), ch_Teki1_1_YW_V2_Val1_0_0_dr#(,), ch_Teki1_1_YW_V2_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_YW_V2_Val1_0_0_acnt%(,), ch_Teki1_1_YW_V2_Val1_0_0_stf%(,), ch_Teki1_1_YW_V2_Val1_0_0_bonbon%(,), ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_YW_V2_Val1_0_0_active%(,)
    Dim ch_Teki1_1_YW_V2_Val1_0_0_cnt%()

    Const ch_Teki1_1_V36_Val0_0_0_MAX% = 35
    ''' <summary>
    ''' Unlike the other enemy groups, the two V36 groups declare no stf array. Code written for a
    ''' group that has stf cannot be pointed at these arrays unchanged.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_x#(,), ch_Teki1_1_V36_Val0_0_0_y#(,), ch_Teki1_1_V36_Val0_0_0_dx%(,), ch_Teki1_1_V36_Val0_0_0_dy%(,), ch_Teki1_1_V36_Val0_0_0_dr#(,), ch_Teki1_1_V36_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_V36_Val0_0_0_acnt%(,), ch_Teki1_1_V36_Val0_0_0_bonbon%(,), ch_Teki1_1_V36_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_V36_Val0_0_0_active%(,)
    Dim ch_Teki1_1_V36_Val0_0_0_cnt%()

    Const ch_Teki1_1_V36_Val0_0_1_MAX% = 35
    Dim ch_Teki1_1_V36_Val0_0_1_x#(,), ch_Teki1_1_V36_Val0_0_1_y#(,), ch_Teki1_1_V36_Val0_0_1_dx%(,), ch_Teki1_1_V36_Val0_0_1_dy%(,), ch_Teki1_1_V36_Val0_0_1_dr#(,), ch_Teki1_1_V36_Val0_0_1_drt%(,)
    Dim ch_Teki1_1_V36_Val0_0_1_acnt%(,), ch_Teki1_1_V36_Val0_0_1_bonbon%(,), ch_Teki1_1_V36_Val0_0_1_bonbon_cnt%(,), ch_Teki1_1_V36_Val0_0_1_active%(,)
    Dim ch_Teki1_1_V36_Val0_0_1_cnt%()

    Const ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Hou_C_V1_Val0_0_0_x#(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_y#(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_dx%(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_dy%(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_dr#(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_stf%(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Hou_C_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Hou_L_V1_Val0_0_0_x#(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_y#(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_dx%(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_dy%(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_dr#(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_stf%(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Hou_L_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Hou_R_V1_Val0_0_0_x#(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_y#(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_dx%(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_dy%(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_dr#(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_stf%(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Hou_R_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Arm_L_V1_Val0_0_0_x#(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_y#(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_dx%(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_dy%(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_dr#(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Arm_L_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_stf%(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Arm_L_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Arm_R_V1_Val0_0_0_x#(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_y#(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_dx%(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_dy%(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_dr#(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Arm_R_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_stf%(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Arm_R_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX% = 59
    Dim ch_Teki1_1_Arm_L_V3_Val0_0_0_x#(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_y#(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_dx%(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_dy%(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_dr#(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Arm_L_V3_Val0_0_0_acnt%(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_stf%(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon%(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Arm_L_V3_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt%()

    Const ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX% = 59
    Dim ch_Teki1_1_Arm_R_V3_Val0_0_0_x#(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_y#(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_dx%(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_dy%(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_dr#(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Arm_R_V3_Val0_0_0_acnt%(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_stf%(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon%(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Arm_R_V3_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt%()

    Const ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX% = 99
    Dim ch_Teki1_1_Arm_L_V5_Val0_0_0_x#(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_y#(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_dx%(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_dy%(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_dr#(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt%(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_stf%(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon%(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Arm_L_V5_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt%()

    Const ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX% = 99
    Dim ch_Teki1_1_Arm_R_V5_Val0_0_0_x#(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_y#(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_dx%(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_dy%(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_dr#(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt%(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_stf%(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon%(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Arm_R_V5_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt%()

    Const ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Setuno_L_V1_Val0_0_0_x#(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_y#(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_dx%(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_dy%(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr#(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Setuno_L_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_stf%(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Setuno_L_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX% = 19
    Dim ch_Teki1_1_Setuno_R_V1_Val0_0_0_x#(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_y#(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_dx%(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_dy%(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr#(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Setuno_R_V1_Val0_0_0_acnt%(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_stf%(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon%(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Setuno_R_V1_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt%()

    Const ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX% = 119
    Dim ch_Teki1_1_Setuno_L_V6_Val0_0_0_x#(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_y#(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_dx%(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_dy%(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr#(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Setuno_L_V6_Val0_0_0_acnt%(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_stf%(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon%(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Setuno_L_V6_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt%()

    Const ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX% = 119
    Dim ch_Teki1_1_Setuno_R_V6_Val0_0_0_x#(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_y#(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_dx%(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_dy%(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr#(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Setuno_R_V6_Val0_0_0_acnt%(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_stf%(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon%(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Setuno_R_V6_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt%()

    Const ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX% = 59
    Dim ch_Teki1_1_Setuno_L_V3_Val0_0_0_x#(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_y#(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx%(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy%(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr#(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt%(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf%(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon%(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Setuno_L_V3_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt%()

    Const ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX% = 59
    Dim ch_Teki1_1_Setuno_R_V3_Val0_0_0_x#(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_y#(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx%(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy%(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr#(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt%(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf%(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon%(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_Setuno_R_V3_Val0_0_0_active%(,)
    Dim ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt%()

    ''' <summary>
    ''' The five V18_108 groups all use 107 as their MAX, which gives 108 elements, indices 0 to
    ''' 107, when used as a ReDim bound.
    ''' </summary>
    Const ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX% = 107
    Dim ch_Teki1_1_V18_108_En_C_Val0_0_0_x#(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_y#(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_dx%(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_dy%(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_dr#(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt%(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_stf%(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon%(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_V18_108_En_C_Val0_0_0_active%(,)
    Dim ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt%()

    Const ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX% = 107
    Dim ch_Teki1_1_V18_108_En_L_Val0_0_0_x#(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_y#(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_dx%(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_dy%(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_dr#(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt%(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_stf%(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon%(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_V18_108_En_L_Val0_0_0_active%(,)
    Dim ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt%()

    Const ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX% = 107
    Dim ch_Teki1_1_V18_108_En_L_Val1_0_0_x#(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_y#(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_dx%(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_dy%(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_dr#(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt%(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_stf%(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon%(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_V18_108_En_L_Val1_0_0_active%(,)
    Dim ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt%()

    Const ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX% = 107
    Dim ch_Teki1_1_V18_108_En_R_Val0_0_0_x#(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_y#(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_dx%(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_dy%(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_dr#(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt%(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_stf%(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon%(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_V18_108_En_R_Val0_0_0_active%(,)
    Dim ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt%()

    Const ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX% = 107
    Dim ch_Teki1_1_V18_108_En_R_Val1_0_0_x#(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_y#(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_dx%(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_dy%(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_dr#(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt%(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_stf%(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon%(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_V18_108_En_R_Val1_0_0_active%(,)
    Dim ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt%()

    ''' <summary>
    ''' The BW groups Val0 to Val3 each have their own full set of arrays and their own MAX
    ''' constant. Changing the bound of one group does not resize the others.
    ''' </summary>
    Const ch_Teki1_1_BW_V2_Val0_0_0_MAX% = 39
    Dim ch_Teki1_1_BW_V2_Val0_0_0_x#(,), ch_Teki1_1_BW_V2_Val0_0_0_y#(,), ch_Teki1_1_BW_V2_Val0_0_0_dx%(,), ch_Teki1_1_BW_V2_Val0_0_0_dy%(,), ch_Teki1_1_BW_V2_Val0_0_0_dr#(,), ch_Teki1_1_BW_V2_Val0_0_0_drt%(,)
    Dim ch_Teki1_1_BW_V2_Val0_0_0_acnt%(,), ch_Teki1_1_BW_V2_Val0_0_0_stf%(,), ch_Teki1_1_BW_V2_Val0_0_0_bonbon%(,), ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt%(,), ch_Teki1_1_BW_V2_Val0_0_0_active%(,)
    Dim ch_Teki1_1_BW_V2_Val0_0_0_cnt%()

    Const ch_Teki1_1_BW_V2_Val1_0_0_MAX% = 39
    Dim ch_Teki1_1_BW_V2_Val1_0_0_x#(,), ch_Teki1_1_BW_V2_Val1_0_0_y#(,), ch_Teki1_1_BW_V2_Val1_0_0_dx%(,), ch_Teki1_1_BW_V2_Val1_0_0_dy%(,), ch_Teki1_1_BW_V2_Val1_0_0_dr#(,), ch_Teki1_1_BW_V2_Val1_0_0_drt%(,)
    Dim ch_Teki1_1_BW_V2_Val1_0_0_acnt%(,), ch_Teki1_1_BW_V2_Val1_0_0_stf%(,), ch_Teki1_1_BW_V2_Val1_0_0_bonbon%(,), ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt%(,), ch_Teki1_1_BW_V2_Val1_0_0_active%(,)
    Dim ch_Teki1_1_BW_V2_Val1_0_0_cnt%()

    Const ch_Teki1_1_BW_V2_Val2_0_0_MAX% = 39
    Dim ch_Teki1_1_BW_V2_Val2_0_0_x#(,), ch_Teki1_1_BW_V2_Val2_0_0_y#(,), ch_Teki1_1_BW_V2_Val2_0_0_dx%(,), ch_Teki1_1_BW_V2_Val2_0_0_dy%(,), ch_Teki1_1_BW_V2_Val2_0_0_dr#(,), ch_Teki1_1_BW_V2_Val2_0_0_drt%(,)
    Dim ch_Teki1_1_BW_V2_Val2_0_0_acnt%(,), ch_Teki1_1_BW_V2_Val2_0_0_stf%(,), ch_Teki1_1_BW_V2_Val2_0_0_bonbon%(,), ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt%(,), ch_Teki1_1_BW_V2_Val2_0_0_active%(,)
    Dim ch_Teki1_1_BW_V2_Val2_0_0_cnt%()

    Const ch_Teki1_1_BW_V2_Val3_0_0_MAX% = 39
    Dim ch_Teki1_1_BW_V2_Val3_0_0_x#(,), ch_Teki1_1_BW_V2_Val3_0_0_y#(,), ch_Teki1_1_BW_V2_Val3_0_0_dx%(,), ch_Teki1_1_BW_V2_Val3_0_0_dy%(,), ch_Teki1_1_BW_V2_Val3_0_0_dr#(,), ch_Teki1_1_BW_V2_Val3_0_0_drt%(,)
    Dim ch_Teki1_1_BW_V2_Val3_0_0_acnt%(,), ch_Teki1_1_BW_V2_Val3_0_0_stf%(,), ch_Teki1_1_BW_V2_Val3_0_0_bonbon%(,), ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt%(,), ch_Teki1_1_BW_V2_Val3_0_0_active%(,)
    Dim ch_Teki1_1_BW_V2_Val3_0_0_cnt%()

    ''' <summary>
    ''' ch_Item1_1_Jiki1_1_Speed is a single Integer, not part of the two-dimensional item arrays
    ''' declared after it.
    ''' </summary>
    Dim ch_Item1_1_Jiki1_1_Speed%
    ''' <summary>
    ''' ch_Item1_1_MAX is 8, which gives 9 elements, indices 0 to 8, when used as a ReDim bound. The
    ''' item arrays are two-dimensional, and dr1_1 is Double while the rest are Integer.
    ''' </summary>
    Const ch_Item1_1_MAX% = 8
    Dim ch_Item1_1_x%(,), ch_Item1_1_y%(,), ch_Item1_1_dx%(,), ch_Item1_1_dy%(,), ch_Item1_1_cnt1_1%(,), ch_Item1_1_cn1_1%(,), ch_Item1_1_drt1_1%(,), ch_Item1_1_dr1_1#(,)
    Dim ch_Item1_1_acnt%(,), ch_Item1_1_acn%(,)
    Dim ch_Item1_1_Active%(,), ch_Item1_1_Active2%(,)
    Dim ch_GameOver_Scnt%
    Dim ch_StaffRoll1_1_Px%, ch_StaffRoll1_1_Py%, ch_StaffRoll1_1_Dx%, ch_StaffRoll1_1_Dy%

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

End Class
