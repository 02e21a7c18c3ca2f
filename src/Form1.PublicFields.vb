Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '描画先とするImageオブジェクトを作成する
    Public B1280 As Integer = 1280
    ''' <summary>
    ''' Holds 720. CanvasWork takes its height from this field.
    ''' </summary>
    Public B480 As Integer = 720
    ''' <summary>
    ''' Holds 540, which is three quarters of B480's 720. The digits in a B name do not give its
    ''' value, so read the initializer rather than the name. No field in this file takes its value
    ''' or size from B270.
    ''' </summary>
    Public B270 As Integer = 540
    ''' <summary>
    ''' Evaluates to 370 (550 - 180).
    ''' </summary>
    Public WG As Integer = 550 - 180
    ''' <summary>
    ''' Starts at 0, while WG above it is computed as 550 - 180. HG takes no value from any other
    ''' field at construction, so it stays 0 until some code assigns it.
    ''' </summary>
    Public HG As Integer = 0
    ''' <summary>
    ''' Holds 1366. With HG768 it gives a 1366 × 768 area of 1,049,088 pixels, which is more than
    ''' CanvasWork's 1280 × 720 = 921,600. Both are writable Integer fields rather than Const, so
    ''' their names match their values only while no code changes them.
    ''' </summary>
    Public WG1366 As Integer = 1366
    ''' <summary>
    ''' Independent of HG. HG768 starts at 768 while HG starts at 0, so the two cannot stand in for
    ''' each other despite the shared letters.
    ''' </summary>
    Public HG768 As Integer = 768

    ''' <summary>
    ''' CanvasWork is built once, when the form is constructed, from B1280 and B480, so it is 1280 ×
    ''' 720. VB runs field initializers in the order they are written. If this line moved above
    ''' B1280 or B480, it would read 0 for that size, and new Bitmap throws ArgumentException on a
    ''' zero width or height. Later changes to B1280 or B480 never resize this bitmap. At the
    ''' default 32bpp ARGB format it takes 1280 × 720 × 4 = 3,686,400 bytes.
    ''' </summary>
    Public CanvasWork As New Bitmap(B1280, B480)

    ''' <summary>
    ''' Starts at 0, while m_Jiki_No, m_Lock_On_No and m_Laser_On_No start at 1, so the _No fields
    ''' do not share a first value.
    ''' </summary>
    Public m_Back_No As Integer = 0
    ''' <summary>
    ''' Starts at 1. Like every field in this block, it is reset to its initializer each time a
    ''' Form1 is constructed.
    ''' </summary>
    Public m_Jiki_No As Integer = 1
    ''' <summary>
    ''' Starts at 5. An Integer that goes below zero raises no error and simply turns negative, so
    ''' any floor on this count has to be enforced by the code that lowers it.
    ''' </summary>
    Public m_Jiki_Suu As Integer = 5
    ''' <summary>
    ''' This and the other _On fields are Integer rather than Boolean, so the type allows any value.
    ''' 0 and 1 are only what the initializers write, and a test such as "= 1" treats 2 differently
    ''' from a test such as "&lt;&gt; 0".
    ''' </summary>
    Public m_Jiki_Suu_Gage_On As Integer = 1
    ''' <summary>
    ''' m_Lock_On starts at 0 while its neighbour m_Lock_On_No starts at 1. m_Laser_On and
    ''' m_Laser_On_No below repeat the same 0 and 1 split.
    ''' </summary>
    Public m_Lock_On As Integer = 0
    Public m_Lock_On_No As Integer = 1
    ''' <summary>
    ''' Starts at 0. m_Laser_On_No on the next line is a separate field and starts at 1.
    ''' </summary>
    Public m_Laser_On As Integer = 0
    Public m_Laser_On_No As Integer = 1
    ''' <summary>
    ''' Starts at 0. Unlike the lock and laser fields above it, it has no _No partner.
    ''' </summary>
    Public m_Lock_Panel_On As Integer = 0
    ''' <summary>
    ''' Starts at -1200 (-120 × 10), below zero rather than at it.
    ''' </summary>
    Public m_GameTime As Integer = -120 * 10
    ''' <summary>
    ''' The score and counters are 32-bit Integers, so the maximum is 2,147,483,647. Under VB's
    ''' default integer overflow checking, adding past that throws OverflowException instead of
    ''' wrapping.
    ''' </summary>
    Public m_Score As Integer = 0

    ''' <summary>
    ''' Each of the three m_Score_p fields is a separate Integer with the same 2,147,483,647 ceiling
    ''' as m_Score. No initializer links them to m_Score or to one another.
    ''' </summary>
    Public m_Score_p1 As Integer = 0
    Public m_Score_p2 As Integer = 0
    Public m_Score_p3 As Integer = 0
    ''' <summary>
    ''' Starts at 1, unlike m_Score and its three parts, which start at 0.
    ''' </summary>
    Public m_Score_On As Integer = 1
    ''' <summary>
    ''' This counter and the three below it start at 0 on each construction of Form1.
    ''' </summary>
    Public m_Gekituisuu As Integer = 0
    Public m_Itemusuu As Integer = 0
    Public m_CoinItemusuu As Integer = 0
    ''' <summary>
    ''' Starts at 0 and is not computed from m_Gekituisuu, m_Itemusuu or m_CoinItemusuu at
    ''' construction. Any relation among them depends entirely on the code that writes them.
    ''' </summary>
    Public m_Totalsuu As Integer = 0
    ''' <summary>
    ''' Each m_HiScore field is an instance field reset to 0 whenever a Form1 is constructed. It
    ''' carries nothing over from an earlier form unless other code loads a value into it.
    ''' </summary>
    Public m_HiScore_p1 As Integer = 0
    Public m_HiScore_p2 As Integer = 0
    Public m_HiScore_p3 As Integer = 0
    ''' <summary>
    ''' Starts at -1, the one negative start in this run of counters, so its first value can be told
    ''' apart from a freshly zeroed Integer.
    ''' </summary>
    Public igs1_1 As Integer = -1
    ''' <summary>
    ''' Starts at 0, one above igs1_1's starting -1.
    ''' </summary>
    Public igs_max1_1 As Integer = 0
    ''' <summary>
    ''' Starts at 0 and is independent of igs1_1 and igs_max1_1.
    ''' </summary>
    Public iwfs1_1 As Integer = 0
    ''' <summary>
    ''' Starts at 1, not 0.
    ''' </summary>
    Public D2_1D As Integer = 1
    ''' <summary>
    ''' Click_Boss_Game_On_No and the two Click fields after it start at 0. They are separate from
    ''' m_Boss_Game_On, m_Jiki_No and the shot _No fields further on, so setting one leaves the
    ''' others as they were.
    ''' </summary>
    Public Click_Boss_Game_On_No As Integer = 0
    Public Click_Jiki_No As Integer = 0
    Public Click_Shot_No As Integer = 0
    ''' <summary>
    ''' Starts at 1, while m_Jiki_Tenmetu further down starts at 0. They are two distinct fields.
    ''' </summary>
    Public Tenmetu As Integer = 1

    ''' <summary>
    ''' Starts at 0. As an Integer it is not restricted to two states by its type.
    ''' </summary>
    Public m_Muteki_Mode As Integer = 0

    ''' <summary>
    ''' m_SpeedUp_On and m_BackFire_On both start at 1.
    ''' </summary>
    Public m_SpeedUp_On As Integer = 1
    Public m_BackFire_On As Integer = 1

    ''' <summary>
    ''' Er5550 holds -5550 and Er6550 holds -6550, the numbers in their names negated. They are
    ''' writable fields, not Const, so these values hold only until some code assigns new ones.
    ''' </summary>
    Public Er5550 As Integer = -5550
    Public Er6550 As Integer = -6550

    ''' <summary>
    ''' On_Cnt, On_Px and On_Py start at 0 together. On_Px and On_Py are Integer, so a Double stored
    ''' into them loses its fraction. Under Option Strict On such a store also needs an explicit
    ''' conversion.
    ''' </summary>
    Public On_Cnt As Integer = 0
    Public On_Px As Integer = 0
    Public On_Py As Integer = 0

    ''' <summary>
    ''' Starts at 0, while m_Blend_Level below starts at 2. The two are separate fields with no
    ''' initializer linking them.
    ''' </summary>
    Public m_Di_Blend_On As Integer = 0
    ''' <summary>
    ''' m_Gage_On and m_Gage_Y both start at 0. m_Jiki_Suu_Gage_On above is a different field and
    ''' starts at 1.
    ''' </summary>
    Public m_Gage_On As Integer = 0
    Public m_Gage_Y As Integer = 0
    ''' <summary>
    ''' Starts at 1.
    ''' </summary>
    Public m_Mouse_On As Integer = 1
    ''' <summary>
    ''' Starts at 5, the same number as m_Jiki_Suu, but no initializer relates the two.
    ''' </summary>
    Public m_Game_Level As Integer = 5
    ''' <summary>
    ''' m_AutoPlay_On, m_RePlay_Memo_On and m_RePlay_On all start at 0 and are independent fields.
    ''' </summary>
    Public m_AutoPlay_On As Integer = 0
    Public m_RePlay_Memo_On As Integer = 0
    Public m_RePlay_On As Integer = 0
    ''' <summary>
    ''' Starts at 1.
    ''' </summary>
    Public m_Teki_Bakuen_On As Integer = 1
    ''' <summary>
    ''' Starts at 2. The _Level fields here begin at different values: 5, 2, 0, 4 and 0.
    ''' </summary>
    Public m_Blend_Level As Integer = 2

    ''' <summary>
    ''' m_Back_Speed_Level and m_Jiki_Speed_Level start at 0, while m_Back_Object_Level between them
    ''' starts at 4.
    ''' </summary>
    Public m_Back_Speed_Level As Integer = 0
    Public m_Back_Object_Level As Integer = 4
    Public m_Jiki_Speed_Level As Integer = 0
    ''' <summary>
    ''' m_Itemu_On, m_Jiki_BladeCircle, m_Kz_Stfr_On and m_CdCg_Lf_On all start at 1.
    ''' </summary>
    Public m_Itemu_On As Integer = 1
    Public m_Jiki_BladeCircle As Integer = 1
    Public m_Kz_Stfr_On As Integer = 1
    Public m_CdCg_Lf_On As Integer = 1
    ''' <summary>
    ''' Starts at 0, while Tenmetu above starts at 1.
    ''' </summary>
    Public m_Jiki_Tenmetu As Integer = 0
    ''' <summary>
    ''' m_Back_On and m_Kabegami00_On both start at 1.
    ''' </summary>
    Public m_Back_On As Integer = 1
    Public m_Kabegami00_On As Integer = 1
    ''' <summary>
    ''' Starts at 0. Click_Boss_Game_On_No is a separate field with its own value.
    ''' </summary>
    Public m_Boss_Game_On As Integer = 0
    ''' <summary>
    ''' Starts at 1. It is a writable field rather than Const, so code reading it sees whatever was
    ''' last assigned.
    ''' </summary>
    Public m_Version_No As Integer = 1
    ''' <summary>
    ''' Holds Math.PI, 3.141592653589793, as a writable Double. It equals Math.PI only until some
    ''' code assigns it a new value.
    ''' </summary>
    Public m_PAI As Double = Math.PI

    ''' <summary>
    ''' Inside this class the name Rnd binds to this field, not to the VB runtime's Rnd function, so
    ''' Rnd() here means this Random instance. The parameterless constructor seeds from the clock,
    ''' so each run gets a different sequence. Repeating a sequence needs a fixed seed.
    ''' </summary>
    Public Rnd As New System.Random


    ''' <summary>
    ''' Starts at -2550, and Py starts at 3550. Both lie far outside CanvasWork's pixel range of
    ''' 0..1279 across and 0..719 down.
    ''' </summary>
    Public ch_Back0_0_0_Px As Integer = -2550
    ''' <summary>
    ''' Positive, while Px above is negative. Both are Integer, so neither keeps a fraction.
    ''' </summary>
    Public ch_Back0_0_0_Py As Integer = 3550
    ''' <summary>
    ''' Copies WG (370) once, during construction. It must stay below WG, or it would read 0.
    ''' Changing WG later does not change Dx.
    ''' </summary>
    Public ch_Back0_0_0_Dx As Integer = WG
    ''' <summary>
    ''' Starts at 0, while Dx above starts at 370, copied from WG.
    ''' </summary>
    Public ch_Back0_0_0_Dy As Integer = 0

    'ショット 連射数180
    Public ch_Jiki1_1_Shot1_1_Px(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' All twelve ch_Jiki1_1_Shot1_1_ arrays run over 0..179, so one index names one shot across
    ''' all of them. Px, Py, Dr and Dr2 are Double; the rest are Integer.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' Dx and Dy are Integer while Px and Py are Double. Adding a step to a position therefore
    ''' widens without loss, but a fractional step survives only in a Double field. For example, 1.5
    ''' stored into Dx becomes 2, and 0.5 becomes 0.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Dx(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Public ch_Jiki1_1_Shot1_1_Dy(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Drt is Integer and its neighbour Dr is Double. Drt2 and Dr2 below repeat that Integer and
    ''' Double pairing.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Drt(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Public ch_Jiki1_1_Shot1_1_Dr(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' A second Integer and Double pair parallel to Drt and Dr. Writing one pair leaves the other
    ''' unchanged.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Drt2(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Public ch_Jiki1_1_Shot1_1_Dr2(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' Zero-filled at construction, so every shot slot begins with Active = 0.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Active(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Across the eleven one-dimensional shot arrays, one shot takes 4 Doubles and 7 Integers,
    ''' which is 60 bytes, besides its row in Stb.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Acnt(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Stf is Integer. If any one of these arrays were reassigned or ReDimmed alone, its length
    ''' would no longer match its partners, and a shot index valid for one could throw
    ''' IndexOutOfRangeException on another.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stf(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Holds 180 × 65 = 11,700 entries, indexed as (shot, 0..64). The second bound, 64, matches the
    ''' first dimension of the Stb1_1_Shot1_1 tables below, so the two must change together.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stb(ch_Jiki1_1_Shot1_1_MAX, ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Starts at 1. ch_Jiki1_2_Shot1_1_No on the next line also starts at 1, but it is a separate
    ''' field, so advancing one leaves the other unchanged.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' Starts at 1 and is independent of ch_Jiki1_1_Shot1_1_No.
    ''' </summary>
    Public ch_Jiki1_2_Shot1_1_No As Integer = 1


    ''' <summary>
    ''' Each of these six arrays holds 65 × 180 × 8 = 93,600 Integers, which is 374,400 bytes.
    ''' Together they take about 2.2 MB, allocated every time the form is constructed. The shot
    ''' index is the second dimension here, while ch_Jiki1_1_Shot1_1_Stb puts it first. Keep the two
    ''' orders straight when indexing across them.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Py, like Px, is Integer in these three-dimensional tables, whereas the one-dimensional shot
    ''' positions are Double. Copying a shot's Double position in here drops the fraction, so 10.5
    ''' becomes 10 and 11.5 becomes 12.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' A .NET multi-dimensional array stores its last index fastest. A loop that runs the third
    ''' index innermost therefore visits adjacent memory.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Dy shares the (t, s, k) indexing of Dx and Px. One triple names one entry in all six tables.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Zero-filled, so every (t, s, k) entry begins with Active = 0.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Sxyct is the sixth parallel table. One (t, s, k) entry across all six takes 6 × 4 = 24
    ''' bytes.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' This explosion table has 129 slots (0..128), unlike the 65-slot tables elsewhere. Its ten
    ''' arrays must keep this bound together.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' y, like x, is Integer in this table, while dr below is Double. One slot across the ten
    ''' arrays takes 9 Integers and 1 Double, which is 44 bytes.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' dx and dy are Integer, so a step stored here keeps no fraction.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dx(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dy(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' The one Double in this table. drt next to it is Integer.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dr(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Double
    ''' <summary>
    ''' Integer, parallel by slot to dr above.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_drt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' acnt is one Integer per slot and shares the slot index with x and y.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_acnt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' bonbon and bonbon_cnt are separate Integer arrays, so writing one leaves the other
    ''' unchanged.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' Zero-filled, so each slot starts with active = 0. This one-dimensional table has no _cnt
    ''' array, unlike the two-dimensional explosion table further down.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_active(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer


    ''' <summary>
    ''' There are 65 enemy slots, 0..64. Every table below whose first bound is 64 is sized to match
    ''' this. Changing the slot count means changing every such declaration, or indexing one with a
    ''' larger slot throws IndexOutOfRangeException. Enemy positions here are Integer, while the
    ''' bullet tables use Double for x and y. VB's CInt rounds halves to the nearest even number:
    ''' for example, 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public ch_Teki1_1_Px(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Py and every other one-dimensional Teki1_1 array here is Integer, with one value per first
    ''' index. ReDim on any one of them alone would leave it a different length from the rest.
    ''' </summary>
    Public ch_Teki1_1_Py(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Dx and Dy are Integer steps for Integer positions, so adding them loses nothing, but they
    ''' cannot hold a fraction.
    ''' </summary>
    Public ch_Teki1_1_Dx(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Dy(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' BonBon and BonBon_Cnt hold one value per first index. They are separate from the
    ''' two-dimensional bonbon tables further down, which carry a second index.
    ''' </summary>
    Public ch_Teki1_1_BonBon(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_BonBon_Cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Zero-filled, so every first index starts with Active = 0.
    ''' </summary>
    Public ch_Teki1_1_Active(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Mrt1_1 pairs by name with Mr1_1, as Mrt1_2 does with Mr1_2 and Mrt1_3 with Mr1_3. All six
    ''' are Integer, so none of them keeps a fraction.
    ''' </summary>
    Public ch_Teki1_1_Mrt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Mr1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Mrt1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Mr1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Mrt1_3(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Mr1_3(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Drt1_1 is followed by Dr1_1, which is Integer here. The dr arrays of the two-dimensional
    ''' tables are Double, so the same value keeps its fraction there but not here: 2.75 stored here
    ''' becomes 3.
    ''' </summary>
    Public ch_Teki1_1_Drt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Dr1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Rt1_1, Rt1_2 and Rt1_3 each have a Rot partner declared right after them. Rt1_4 through
    ''' Rt1_10 below have none.
    ''' </summary>
    Public ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Rot1_1 is Integer and indexed like Rt1_1.
    ''' </summary>
    Public ch_Teki1_1_Rot1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rot1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_3(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rot1_3(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Rt1_4 to Rt1_10 are seven more Integer arrays with the same bound as the rest.
    ''' </summary>
    Public ch_Teki1_1_Rt1_4(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_5(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_6(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_7(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_8(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_9(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_10(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Sxyt1_1 stands alone and is followed by two Sx and two Sy arrays, all Integer.
    ''' </summary>
    Public ch_Teki1_1_Sxyt1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Sx1_1 and Sx1_2 are separate arrays, and so are Sy1_1 and Sy1_2 below them.
    ''' </summary>
    Public ch_Teki1_1_Sx1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sx1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sy1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sy1_2(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are separate arrays despite their near-identical names, as are
    ''' Acnt1_1 and Acn1_1 below.
    ''' </summary>
    Public ch_Teki1_1_BkfCt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_BkfCnt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Acnt1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' This is the last of the 37 one-dimensional Teki1_1 arrays. Together they take 37 × 4 = 148
    ''' bytes per first index.
    ''' </summary>
    Public ch_Teki1_1_Acn1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Each of these holds 65 × 65 = 4,225 entries, indexed with the enemy slot first. The _cnt
    ''' array below keeps one value per enemy slot.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' y, like x, is Integer in this table, unlike the Double x and y of the bullet groups below.
    ''' One (i, j) entry across its ten arrays takes 9 Integers and 1 Double, which is 44 bytes.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' dx and dy are Integer. A position here advanced by them stays a whole number.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' The only Double array of this table.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Double

    ''' <summary>
    ''' drt is Integer and shares the (i, j) index with dr.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer


    ''' <summary>
    ''' acnt, bonbon and bonbon_cnt sit side by side with the same two bounds as x.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' Zero-filled, so every (i, j) entry begins with active = 0. This table has no stf array,
    ''' unlike most bullet groups.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer

    ''' <summary>
    ''' Holds one value per first index only. Nothing in its type ties it to how many entries of
    ''' that row are active.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Each bullet table is a group of parallel arrays with the same two bounds, plus one _cnt
    ''' array sized by the first bound alone. A single (i, j) pair describes one entry across x, y,
    ''' dx, dy, dr, drt, acnt, stf, bonbon, bonbon_cnt and active. All arrays start zero-filled, so
    ''' every entry begins with active = 0 and position 0.0. This group has 65 × 20 = 1,300 entries
    ''' per array.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' y is Double like x, while dx and dy below are Integer, so a step stored in dx loses its
    ''' fraction.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' Entry (i, j) of a two-dimensional array sits at flat position i × (second bound + 1) + j.
    ''' Rows for consecutive first indexes are therefore contiguous blocks.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' An (i, j) entry of a group with stf takes 3 Doubles (x, y, dr) and 8 Integers, which is 56
    ''' bytes. The whole group takes 56 × (ch_Teki1_1_MAX + 1) × (its own bound + 1) bytes.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' drt is the Integer partner of dr in every group that follows.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' This group has stf. The two V36 groups further down do not.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' bonbon_cnt is its own array and is not derived from bonbon.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' active is Integer rather than Boolean, so any value other than the starting 0 is possible.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' cnt(i) and the row x(i, 0..bound) share only the first index. Keeping cnt consistent with
    ''' the row is left to the code that writes them.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' Tables whose name carries V2 have 40 entries per row (bound 39). Across the file the second
    ''' bound follows the V number times twenty: V1 gives 20, V3 gives 60, V5 gives 100, V6 gives
    ''' 120, V7 gives 140 and V10 gives 200.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' Each group's second bound comes from its own constant. This Val0 group uses
    ''' ch_Teki1_1_C_V2_Val0_0_0_MAX, and Val1 and Val2 below use their own, so the three can differ
    ''' in length.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' ReDim Preserve can change only the last bound of a two-dimensional array. Growing the first
    ''' bound of any group therefore means reallocating without Preserve and losing its contents.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Zero-filled, so this group starts with no active entries.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' cnt for Val0 only. Val1 and Val2 keep their own cnt arrays.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' First array of the Val1 group, a separate set from Val0 with its own bound constant. Writing
    ''' x(i, j) here never touches Val0's x(i, j).
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    ''' <summary>
    ''' dr is Double here as in every other group with stf.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    ''' <summary>
    ''' active for Val1 starts at 0 for every (i, j).
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Val2 group has the same eleven per-entry arrays as Val0 and Val1, plus cnt, and is sized
    ''' by ch_Teki1_1_C_V2_Val2_0_0_MAX.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val2_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val2_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val2_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_C_V2_Val2_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    ''' <summary>
    ''' cnt for Val2. It has the same first bound as the Teki1_1 arrays, so one first index reaches
    ''' all of them.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val2_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The V3 group. Its second bound comes from ch_Teki1_1_C_V3_Val0_0_0_MAX, not from any V2
    ''' constant.
    ''' </summary>
    Public ch_Teki1_1_C_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V3_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for the V3 group alone.
    ''' </summary>
    Public ch_Teki1_1_C_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The V5 group, sized by its own constant and laid out like the groups above it.
    ''' </summary>
    Public ch_Teki1_1_C_V5_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V5_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V5_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V5_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V5_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for the V5 group.
    ''' </summary>
    Public ch_Teki1_1_C_V5_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The V7 group, with x and y Double and dx and dy Integer like the rest.
    ''' </summary>
    Public ch_Teki1_1_C_V7_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V7_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V7_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_C_V7_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_C_V7_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V7_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for the V7 group.
    ''' </summary>
    Public ch_Teki1_1_C_V7_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The CLR_V6 group. The CLR prefix and V6 give a separate set of eleven arrays plus cnt,
    ''' bounded by ch_Teki1_1_CLR_V6_Val0_0_0_MAX.
    ''' </summary>
    Public ch_Teki1_1_CLR_V6_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_CLR_V6_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_CLR_V6_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_CLR_V6_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Zero-filled active for the CLR_V6 group.
    ''' </summary>
    Public ch_Teki1_1_CLR_V6_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' This is the largest bullet table: 65 × 200 = 13,000 entries per array. Each Double array
    ''' here takes 104,000 bytes, and each Integer array 52,000 bytes.
    ''' </summary>
    Public ch_Teki1_1_CLR_V10_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' y of the CLR_V10 group. Each of this group's Integer arrays takes half the bytes of one of
    ''' its Double arrays.
    ''' </summary>
    Public ch_Teki1_1_CLR_V10_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_CLR_V10_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' dr is the third Double of this group, after x and y.
    ''' </summary>
    Public ch_Teki1_1_CLR_V10_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_CLR_V10_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V10_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for the CLR_V10 group.
    ''' </summary>
    Public ch_Teki1_1_CLR_V10_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The GZ_V2 Val0 group. It is distinct from the C_V2 groups above despite the shared V2, and
    ''' it has its own bound constant.
    ''' </summary>
    Public ch_Teki1_1_GZ_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for GZ_V2 Val0.
    ''' </summary>
    Public ch_Teki1_1_GZ_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The GZ_V2 Val1 group, a separate set from Val0 with its own bound.
    ''' </summary>
    Public ch_Teki1_1_GZ_V2_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The GZ_V2 Val2 group, sized by ch_Teki1_1_GZ_V2_Val2_0_0_MAX.
    ''' </summary>
    Public ch_Teki1_1_GZ_V2_Val2_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val2_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val2_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_V2_Val2_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_V2_Val2_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_GZ_V2_Val2_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for GZ_V2 Val2.
    ''' </summary>
    Public ch_Teki1_1_GZ_V2_Val2_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The GZ_B_V2 Val0 group. It is separate from the GZ_V2 groups, so writing one set never
    ''' changes the other.
    ''' </summary>
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for GZ_B_V2 Val0.
    ''' </summary>
    Public ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The GZ_B_V2 Val1 group, with its own bound constant.
    ''' </summary>
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The YW_V2 Val0 group, laid out like every group with stf: x, y and dr Double, and eight
    ''' Integer arrays.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_YW_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_YW_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_YW_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for YW_V2 Val0.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The YW_V2 Val1 group, separate from Val0.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_YW_V2_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_YW_V2_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_YW_V2_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The two V36 groups have 36 entries per row and no stf array. Code that walks every group the
    ''' same way cannot touch stf for these.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' y of the first V36 group. It is Double like x.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V36_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' drt is Integer, and acnt follows directly with no stf in between.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Without stf, one entry here takes 3 Doubles and 7 Integers, which is 52 bytes, four fewer
    ''' than a group with stf.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Zero-filled active for this V36 group.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for V36_Val0_0_0.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' V36_Val0_0_1 differs from the group above only in its last digit, yet it has its own arrays
    ''' and its own bound constant. Like that group, it has no stf.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Double
    Public ch_Teki1_1_V36_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Double
    Public ch_Teki1_1_V36_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Double
    Public ch_Teki1_1_V36_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    ''' <summary>
    ''' Per-row count for V36_Val0_0_1.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Hou_C_V1 group, which has stf again, with the usual eleven per-entry arrays.
    ''' </summary>
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for Hou_C_V1.
    ''' </summary>
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' Hou_L_V1 and Hou_R_V1 below are separate groups, so writing the L arrays never changes the R
    ''' arrays.
    ''' </summary>
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for Hou_L_V1.
    ''' </summary>
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Hou_R_V1 group, with its own bound constant independent of Hou_L's.
    ''' </summary>
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Arm_L_V1 group. Its partner Arm_R_V1 follows as a separate set.
    ''' </summary>
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Arm_R_V1 group, sized by ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX.
    ''' </summary>
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The Arm_L_V3 group, separate from Arm_L_V1 and with its own bound.
    ''' </summary>
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Arm_R_V3 group, the R partner of Arm_L_V3.
    ''' </summary>
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The Arm_L_V5 group, with its own bound constant.
    ''' </summary>
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Arm_R_V5 group, the last of the Arm sets.
    ''' </summary>
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for Arm_R_V5.
    ''' </summary>
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The Setuno_L_V1 group. Setuno_R_V1 follows as a separate set.
    ''' </summary>
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Setuno_R_V1 group, with its own bound.
    ''' </summary>
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Setuno_L_V6 group. The Setuno V6 sets are declared before the V3 sets, and each has its
    ''' own constant.
    ''' </summary>
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Setuno_R_V6 group, the R partner of Setuno_L_V6.
    ''' </summary>
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The Setuno_L_V3 group, declared after the V6 sets but independent of them.
    ''' </summary>
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Setuno_R_V3 group, the last of the Setuno sets.
    ''' </summary>
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for Setuno_R_V3.
    ''' </summary>
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The V18_108 groups have 108 entries per row (bound 107), which is 65 × 108 = 7,020 entries
    ''' per array.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' y of the V18_108 En_C group. It is Double like x, while dx and dy below are Integer.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for En_C.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The En_L Val0 group. En_L Val1 below is a separate set.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The En_L Val1 group, with its own bound constant.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for En_L Val1.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The En_R Val0 group, separate from both En_L groups.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for En_R Val0.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' This starts the En_R Val1 group. It shares its bounds with the En_R Val0 group above, but it
    ''' is a separate set of arrays.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Double
    ''' <summary>
    ''' y of the En_R Val1 group.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for En_R Val1.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' The BW_V2 Val0 group, the first of four BW sets numbered Val0 to Val3.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The BW_V2 Val1 group, with its own bound.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val1_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The BW_V2 Val2 group.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val2_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val2_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val2_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val2_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val2_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The BW_V2 Val3 group, the last group of bullet tables, each with stf and cnt.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val3_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val3_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val3_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Double
    Public ch_Teki1_1_BW_V2_Val3_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val3_0_0_MAX) As Integer
    ''' <summary>
    ''' Per-row count for BW_V2 Val3.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val3_0_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' A single Integer starting at 0, not an array, though it sits among the Item tables.
    ''' </summary>
    Public ch_Item1_1_Jiki1_1_Speed As Integer = 0
    ''' <summary>
    ''' There are 65 × 9 = 585 item entries, indexed (0..64, 0..8). dr1_1 is the only Double among
    ''' them.
    ''' </summary>
    Public ch_Item1_1_x(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' y is Integer like x here, unlike the Double positions of the bullet groups. One (i, j) item
    ''' entry across the twelve arrays takes 52 bytes.
    ''' </summary>
    Public ch_Item1_1_y(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' dx and dy are Integer steps for Integer positions.
    ''' </summary>
    Public ch_Item1_1_dx(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_dy(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' cnt1_1 and cn1_1 are separate arrays despite their similar names, as are acnt and acn below.
    ''' </summary>
    Public ch_Item1_1_cnt1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_cn1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' drt1_1 is Integer and pairs by name with the Double dr1_1 next to it.
    ''' </summary>
    Public ch_Item1_1_drt1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_dr1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Double
    ''' <summary>
    ''' acnt shares its (i, j) indexing with every other Item array.
    ''' </summary>
    Public ch_Item1_1_acnt(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_acn(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' Active and Active2 are two separate Integer arrays, both zero-filled, so each item entry
    ''' starts with both at 0.
    ''' </summary>
    Public ch_Item1_1_Active(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_Active2(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer

    ''' <summary>
    ''' Starts at 0 and, like the other scalars here, is reset to its initializer each time a Form1
    ''' is constructed.
    ''' </summary>
    Public ch_GameOver_Scnt As Integer = 0

    ''' <summary>
    ''' By the time this body runs, every field initializer above has already run, after the
    ''' implicit base constructor call. That includes CanvasWork and all the zero-filled tables, so
    ''' anything InitializeComponent sets up can use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
