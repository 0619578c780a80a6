Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Visual Basic runs every field initializer below after MyBase.New() and before the rest of
    ''' this body. So all counters, flags and arrays already hold their starting values when
    ''' InitializeComponent creates controls and they raise their first events.
    ''' </summary>
    Public Sub New()
        ' This call has to stay the first statement. The field initializers run only after it
        ' returns.
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#End Region

#Region "エレメント"

#Region "class クラス"
    'アニメーション関連と設定 Chara1_1関連-----------------------
    'キャラセットアップ
    Public m_Back_No As Integer = 0, m_Jiki_No As Integer = 1, m_Jiki_Suu As Integer = 5, m_Jiki_Suu_Gage_On As Integer = 1
    '----パターンアニメーション関連&概要----------------------------------------------
    Public m_Lock_On As Integer = 0 'ロックオン
    ''' <summary>
    ''' m_Lock_On_No starts at 1 while m_Lock_On starts at 0. The laser pair below follows the same
    ''' split, so if either start value changes, keep the two pairs in step.
    ''' </summary>
    Public m_Lock_On_No As Integer = 1 'ロックオン対象
    Public m_Laser_On As Integer = 0 'レーザー
    Public m_Laser_On_No As Integer = 1 'レーザー対象
    Public m_Lock_Panel_On As Integer = 0 'ロックオン パネル

    '制限数などの設定--------------------------------------------------
    'ステージ別
    Public m_GameTime As Integer = -1200 'ゲームの時間
    ''' <summary>
    ''' Integer tops out at 2,147,483,647. With Visual Basic's default overflow checking, adding
    ''' past that throws OverflowException rather than wrapping.
    ''' </summary>
    Public m_Score As Integer = 0 '得点
    ''' <summary>
    ''' m_Score_p1 to m_Score_p3 are three separate Integer fields, not an array, so code that
    ''' handles all three must name each one. Each has the same 2,147,483,647 ceiling as m_Score.
    ''' </summary>
    Public m_Score_p1 As Integer = 0
    Public m_Score_p2 As Integer = 0
    Public m_Score_p3 As Integer = 0
    ''' <summary>
    ''' m_Score_On starts at 1, while every counter around it starts at 0.
    ''' </summary>
    Public m_Score_On As Integer = 1 '得点加算
    ''' <summary>
    ''' m_Totalsuu is its own field and is not computed from m_Gekituisuu, m_Itemusuu or
    ''' m_CoinItemusuu. Keeping it equal to any sum of them is up to the code that assigns these
    ''' fields.
    ''' </summary>
    Public m_Gekituisuu As Integer = 0 '撃墜数
    Public m_Itemusuu As Integer = 0 'アイテム数
    Public m_CoinItemusuu As Integer = 0 'コインアイテム数
    Public m_Totalsuu As Integer = 0 '総数
    ''' <summary>
    ''' m_HiScore_p1 to m_HiScore_p3 pair with m_Score_p1 to m_Score_p3 by suffix and also start at
    ''' 0. A comparison against them made before any other assignment therefore sees 0.
    ''' </summary>
    Public m_HiScore_p1 As Integer = 0
    Public m_HiScore_p2 As Integer = 0
    Public m_HiScore_p3 As Integer = 0

    '----描画関連--------------------------------------------------------------
    '画面サイズ(基本の矩形のサイズとして使用)
    Public WG1366 As Integer = 1366
    ''' <summary>
    ''' The size fields are mutable Public Integers, not Const. Any code can change them at run
    ''' time, and the number in each name then stops matching its value.
    ''' </summary>
    Public HG768 As Integer = 768
    ''' <summary>
    ''' B1280 is exactly twice FieldWidth (2 × 640 = 1280) and is 86 less than WG1366.
    ''' </summary>
    Public B1280 As Integer = 1280
    ''' <summary>
    ''' FieldWidth is 640, which is 726 less than WG1366.
    ''' </summary>
    Public FieldWidth As Integer = 640
    ''' <summary>
    ''' FieldHeight is 720, which leaves 48 of HG768's 768 rows (768 − 720 = 48).
    ''' </summary>
    Public FieldHeight As Integer = 720
    ''' <summary>
    ''' The ch_Back Dx initializers below read WG. Initializers run in source order, so WG must stay
    ''' declared above them; one placed before WG would copy 0.
    ''' </summary>
    Public WG As Integer = 320
    ''' <summary>
    ''' HG starts at 0, unlike WG's 320. No initializer in this class reads HG, so changing its
    ''' start value affects no other field's starting state.
    ''' </summary>
    Public HG As Integer = 0

    '全体の描画間隔独立と間隔同期
    Public igs1_1 As Integer = -1
    ''' <summary>
    ''' igs1_1 starts at -1 while igs_max1_1 and iwfs1_1 start at 0. A test of igs1_1 against either
    ''' of them therefore finds it below both on the first check.
    ''' </summary>
    Public igs_max1_1 As Integer = 0
    Public iwfs1_1 As Integer = 0
    ''' <summary>
    ''' D2_1D starts at 1, not at Integer's default of 0.
    ''' </summary>
    Public D2_1D As Integer = 1
    '====マウス用=================
    Public Click_Jiki_No As Integer = 0
    ''' <summary>
    ''' Click_Jiki_No and Click_Shot_No start at 0, whereas m_Jiki_No and the two shot _No counters
    ''' start at 1.
    ''' </summary>
    Public Click_Shot_No As Integer = 0
    ''' <summary>
    ''' Tenmetu starts at 1 while m_Jiki_Tenmetu starts at 0. They are separate fields, so setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Public Tenmetu As Integer = 1 '点滅制御
    ''' <summary>
    ''' m_Muteki_Mode starts at 0, while m_SpeedUp_On and m_BackFire_On, declared just after it,
    ''' start at 1.
    ''' </summary>
    Public m_Muteki_Mode As Integer = 0 '無敵モード
    Public m_SpeedUp_On As Integer = 1 '加速
    Public m_BackFire_On As Integer = 1 'バックファイア

    'その他---------------------------------------------------------
    Public Er5550 As Integer = -5550
    ''' <summary>
    ''' Er5550 and Er6550 hold the negatives of the numbers in their names. As mutable fields, they
    ''' keep that match only while nothing assigns them.
    ''' </summary>
    Public Er6550 As Integer = -6550

    '汎用------------------------------------------------------------------------
    Public On_Cnt As Integer = 0
    ''' <summary>
    ''' On_Cnt, On_Px and On_Py all start at 0 and are shared by anything in the class that reads or
    ''' writes them. Two pieces of code using them at once would see each other's values.
    ''' </summary>
    Public On_Px As Integer = 0
    Public On_Py As Integer = 0

    '効果用設定-----------------------------------------------------
    'ブレンド(0ならなし)
    Public m_Di_Blend_On As Integer = 0
    ''' <summary>
    ''' m_Gage_On starts at 0, while m_Jiki_Suu_Gage_On near the top of the class starts at 1.
    ''' </summary>
    Public m_Gage_On As Integer = 0
    Public m_Gage_Y As Integer = 0

    'ゲーム設定など================================================
    Public m_Mouse_On As Integer = 1 'マウス駆動設定(0なし,1あり)
    ''' <summary>
    ''' m_Game_Level starts at 5. Nothing in its declaration limits the range, so code that reads it
    ''' must handle whatever value was last assigned.
    ''' </summary>
    Public m_Game_Level As Integer = 5 '難易度レベル
    'オートプレイ設定
    Public m_AutoPlay_On As Integer = 0
    ''' <summary>
    ''' m_AutoPlay_On, m_RePlay_Memo_On and m_RePlay_On all start at 0, so none of these three is
    ''' set when the form is built.
    ''' </summary>
    Public m_RePlay_Memo_On As Integer = 0
    Public m_RePlay_On As Integer = 0 'リプレイ
    Public m_Teki_Bakuen_On As Integer = 1 '敵機爆発設定

    '設定変更
    Public m_Blend_Level As Integer = 2
    ''' <summary>
    ''' The four level fields start at 2, 0, 4 and 0 in declaration order. Plain Integers enforce no
    ''' bounds, so code that reads them must cope with any value assigned later.
    ''' </summary>
    Public m_Back_Speed_Level As Integer = 0
    Public m_Back_Object_Level As Integer = 4
    Public m_Jiki_Speed_Level As Integer = 0

    '0なしルール========================================
    Public m_Itemu_On As Integer = 1
    ''' <summary>
    ''' Every field in this group starts at 1 except m_Jiki_Tenmetu, which starts at 0.
    ''' </summary>
    Public m_Jiki_BladeCircle As Integer = 1
    Public m_Kz_Stfr_On As Integer = 1
    Public m_CdCg_Lf_On As Integer = 1
    Public m_Jiki_Tenmetu As Integer = 0 '自機点滅
    Public m_Back_On As Integer = 1
    Public m_Kabegami00_On As Integer = 1
    ''' <summary>
    ''' m_Version_No starts at 1 and is an ordinary mutable field, so its value can change after
    ''' construction.
    ''' </summary>
    Public m_Version_No As Integer = 1 'バージョン確認

    '全体ループ'#############################################################
    Public Rnd As New Random()

    'キャラクター(Ch)パターン(Ps)アニメーション---------------------------------
    'START用-----------------------------------------------------------------
    'Chara0_0
    Public ch_Back0_0_0_Px As Integer = -2550
    ''' <summary>
    ''' Each of the four ch_Back groups starts at Px -2550, Py 3550, Dx 320 (copied from WG) and Dy
    ''' 0. They begin identical, and only later assignments can make them differ.
    ''' </summary>
    Public ch_Back0_0_0_Py As Integer = 3550
    ''' <summary>
    ''' This copies WG's value (320) once, at construction, as do the other three ch_Back Dx fields.
    ''' Later changes to WG do not reach them.
    ''' </summary>
    Public ch_Back0_0_0_Dx As Integer = WG
    ''' <summary>
    ''' Dy starts at 0 in all four groups, while Dx starts at 320, so before any other assignment
    ''' the groups have a nonzero value in Dx only.
    ''' </summary>
    Public ch_Back0_0_0_Dy As Integer = 0
    'Chara0_1
    Public ch_Back0_0_1_Px As Integer = -2550
    ''' <summary>
    ''' Chara0_1 repeats Chara0_0's start values field for field. Changing one group's initializers
    ''' does not change the others.
    ''' </summary>
    Public ch_Back0_0_1_Py As Integer = 3550
    Public ch_Back0_0_1_Dx As Integer = WG
    Public ch_Back0_0_1_Dy As Integer = 0
    'Chara0_2
    Public ch_Back0_0_2_Px As Integer = -2550
    Public ch_Back0_0_2_Py As Integer = 3550
    Public ch_Back0_0_2_Dx As Integer = WG
    Public ch_Back0_0_2_Dy As Integer = 0
    'WORLD0_0_2
    Public ch_Back0_0_0_W0_Px As Integer = -2550
    ''' <summary>
    ''' The W0 group starts from the same four values as the Chara groups but is stored separately,
    ''' so it can be moved without disturbing them.
    ''' </summary>
    Public ch_Back0_0_0_W0_Py As Integer = 3550
    Public ch_Back0_0_0_W0_Dx As Integer = WG
    Public ch_Back0_0_0_W0_Dy As Integer = 0

    'START-------------------------------------------------------------------
    Public ch_Jiki1_1_Op1_1_Px(3) As Integer
    ''' <summary>
    ''' The declared bound 3 is the upper index, so each of these four arrays has four slots, 0 to
    ''' 3, all starting at 0.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_Py(3) As Integer
    Public ch_Jiki1_1_Op1_1_Dx(3) As Integer
    Public ch_Jiki1_1_Op1_1_Dy(3) As Integer
    ''' <summary>
    ''' This gives 180 shot slots, 0 to 179. Position is Double while Dx and Dy are Integer. Storing
    ''' a Double into an Integer field rounds to nearest, with halves going to even, rather than
    ''' truncating.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Px(179) As Double
    ''' <summary>
    ''' Py is Double like Px, so a shot's position can hold fractions between steps even though Dx
    ''' and Dy cannot.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py(179) As Double
    Public ch_Jiki1_1_Shot1_1_Dx(179) As Integer
    Public ch_Jiki1_1_Shot1_1_Dy(179) As Integer
    ''' <summary>
    ''' Drt and Drt2 are Integer while Dr and Dr2 are Double. Each pair therefore keeps a
    ''' whole-number value and a fractional value in parallel arrays indexed by the same shot
    ''' number.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Drt(179) As Integer
    Public ch_Jiki1_1_Shot1_1_Dr(179) As Double
    Public ch_Jiki1_1_Shot1_1_Drt2(179) As Integer
    Public ch_Jiki1_1_Shot1_1_Dr2(179) As Double
    ''' <summary>
    ''' Active, Acnt and Stf start at 0 for all 180 slots, because new Integer arrays are
    ''' zero-filled.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Active(179) As Integer
    Public ch_Jiki1_1_Shot1_1_Acnt(179) As Integer
    Public ch_Jiki1_1_Shot1_1_Stf(179) As Integer
    ''' <summary>
    ''' Index order here is shot first, then 0 to 64. The Stb1_1 arrays below put the 0 to 64 index
    ''' first and the shot index second.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stb(179, 64) As Integer
    ''' <summary>
    ''' Both _No counters start at 1, not 0. Used directly as an index into the 0-to-179 shot
    ''' arrays, the largest value that stays in range is 179.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_No As Integer = 1
    Public ch_Jiki1_2_Shot1_1_No As Integer = 1
    'END--------------------------------------------------------------------
    'START2------------------------------------------------------------------
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Px(64, 179, 7) As Integer
    ''' <summary>
    ''' Each Stb1_1 array holds 65 × 180 × 8 = 93,600 Integers, or 374,400 bytes, so the six arrays
    ''' take about 2.25 MB. In .NET rectangular arrays the last index varies fastest, so the eight
    ''' entries for one (first, second) pair sit side by side in memory.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Py(64, 179, 7) As Integer
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Dx(64, 179, 7) As Integer
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Dy(64, 179, 7) As Integer
    ''' <summary>
    ''' The first bound here is 64, matching the second bound of ch_Jiki1_1_Shot1_1_Stb. The second
    ''' bound is 179, matching the shot arrays. A value that fits one of these dimensions fits the
    ''' matching dimension in the other.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Active(64, 179, 7) As Integer
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(64, 179, 7) As Integer
    'END2--------------------------------------------------------------------
    'START3------------------------------------------------------------------
    Public ch_Jiki1_1_Bakuhatuen1_1_0_x(128) As Integer
    ''' <summary>
    ''' The player Bakuhatuen arrays have 129 slots, 0 to 128, not the 65 used by the enemy arrays,
    ''' so a loop bound taken from one set does not fit the other.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_y(128) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dx(128) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dy(128) As Integer
    ''' <summary>
    ''' dr is Double while drt beside it is Integer, the same split as the shot Dr and Drt arrays.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dr(128) As Double
    Public ch_Jiki1_1_Bakuhatuen1_1_0_drt(128) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_acnt(128) As Integer
    ''' <summary>
    ''' bonbon and bonbon_cnt are parallel Integer arrays indexed by the same slot. An entry in one
    ''' matches the entry at the same index in the other.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(128) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(128) As Integer
    Public ch_Jiki1_1_Bakuhatuen1_1_0_active(128) As Integer
    'END3--------------------------------------------------------------------

    Public ch_Teki1_1_Px(64) As Integer
    ''' <summary>
    ''' Every ch_Teki1_1 per-enemy array has 65 entries, 0 to 64. This same 65 is the first
    ''' dimension of every enemy bullet set and of the item arrays, so one enemy index in 0 to 64 is
    ''' valid across all of them.
    ''' </summary>
    Public ch_Teki1_1_Py(64) As Integer
    Public ch_Teki1_1_Dx(64) As Integer
    Public ch_Teki1_1_Dy(64) As Integer
    Public ch_Teki1_1_BonBon(64) As Integer
    Public ch_Teki1_1_BonBon_Cnt(64) As Integer
    Public ch_Teki1_1_Active(64) As Integer '敵活動(0ならなし)
    ''' <summary>
    ''' Mrt and Mr come in three numbered pairs, _1 to _3, all Integer and one entry per enemy. Each
    ''' pair is kept in separate arrays that share only the index.
    ''' </summary>
    Public ch_Teki1_1_Mrt1_1(64) As Integer '移動角
    Public ch_Teki1_1_Mr1_1(64) As Integer '移動角
    Public ch_Teki1_1_Mrt1_2(64) As Integer '移動角
    Public ch_Teki1_1_Mr1_2(64) As Integer '移動角
    Public ch_Teki1_1_Mrt1_3(64) As Integer '移動角
    Public ch_Teki1_1_Mr1_3(64) As Integer '移動角
    ''' <summary>
    ''' Dr1_1 is Integer here, while the dr arrays of the enemy bullet sets are Double. A fractional
    ''' value stored here is rounded to a whole number.
    ''' </summary>
    Public ch_Teki1_1_Drt1_1(64) As Integer
    Public ch_Teki1_1_Dr1_1(64) As Integer
    ''' <summary>
    ''' There are ten Rt1_ arrays, _1 to _10, but only _1 to _3 have a matching Rot1_ array.
    ''' </summary>
    Public ch_Teki1_1_Rt1_1(64) As Integer
    Public ch_Teki1_1_Rot1_1(64) As Integer
    Public ch_Teki1_1_Rt1_2(64) As Integer
    Public ch_Teki1_1_Rot1_2(64) As Integer
    Public ch_Teki1_1_Rt1_3(64) As Integer
    Public ch_Teki1_1_Rot1_3(64) As Integer
    Public ch_Teki1_1_Rt1_4(64) As Integer
    Public ch_Teki1_1_Rt1_5(64) As Integer
    Public ch_Teki1_1_Rt1_6(64) As Integer
    Public ch_Teki1_1_Rt1_7(64) As Integer
    Public ch_Teki1_1_Rt1_8(64) As Integer
    Public ch_Teki1_1_Rt1_9(64) As Integer
    Public ch_Teki1_1_Rt1_10(64) As Integer
    ''' <summary>
    ''' Sx and Sy each come as a _1 and _2 pair, all Integer per enemy, alongside a single Sxyt1_1.
    ''' </summary>
    Public ch_Teki1_1_Sxyt1_1(64) As Integer 'ショット用攻撃SX,SY
    Public ch_Teki1_1_Sx1_1(64) As Integer
    Public ch_Teki1_1_Sx1_2(64) As Integer
    Public ch_Teki1_1_Sy1_1(64) As Integer
    Public ch_Teki1_1_Sy1_2(64) As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are two separate per-enemy Integer arrays with nearly matching names.
    ''' Writing one never updates the other.
    ''' </summary>
    Public ch_Teki1_1_BkfCt1_1(64) As Integer
    Public ch_Teki1_1_BkfCnt1_1(64) As Integer
    ''' <summary>
    ''' Acnt1_1 and Acn1_1 are likewise two distinct arrays, and both start at 0 for all 65 enemies.
    ''' </summary>
    Public ch_Teki1_1_Acnt1_1(64) As Integer
    Public ch_Teki1_1_Acn1_1(64) As Integer
    'START3------------------------------------------------------------------
    Public ch_Teki1_1_Bakuhatuen1_1_0_x(64, 64) As Integer
    ''' <summary>
    ''' Each enemy Bakuhatuen array is 65 × 65 = 4,225 entries: 65 slots for each of the 65 enemies.
    ''' Row-major layout keeps one enemy's 65 slots together in memory.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_y(64, 64) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_dx(64, 64) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_dy(64, 64) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_dr(64, 64) As Double
    Public ch_Teki1_1_Bakuhatuen1_1_0_drt(64, 64) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_acnt(64, 64) As Integer
    Public ch_Teki1_1_Bakuhatuen1_1_0_bonbon(64, 64) As Integer '拡大値
    Public ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(64, 64) As Integer '拡大回数
    Public ch_Teki1_1_Bakuhatuen1_1_0_active(64, 64) As Integer
    ''' <summary>
    ''' The one-dimensional _cnt array gives each enemy a single counter for its 65 Bakuhatuen
    ''' slots. It is indexed by enemy only.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_cnt(64) As Integer
    'END3--------------------------------------------------------------------

    'START2------------------------------------------------------------------
    Public ch_Teki1_1_C_V1_Val0_0_0_x(64, 19) As Double
    ''' <summary>
    ''' Each bullet set pairs (enemy, slot) arrays with one per-enemy _cnt, and sizes follow the V
    ''' number times 20: V1 gives 20 slots, 65 × 20 = 1,300 per array. A slot with stf uses 3
    ''' Doubles and 8 Integers, 56 bytes. Summed over every set from here to BW, that is 119,600
    ''' such slots, about 6.7 MB, all allocated when the form is constructed.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_y(64, 19) As Double
    Public ch_Teki1_1_C_V1_Val0_0_0_dx(64, 19) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_dy(64, 19) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_dr(64, 19) As Double
    Public ch_Teki1_1_C_V1_Val0_0_0_drt(64, 19) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_acnt(64, 19) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_stf(64, 19) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_bonbon(64, 19) As Integer
    Public ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(64, 19) As Integer
    ''' <summary>
    ''' All active entries of every bullet set start at 0, because new Integer arrays are
    ''' zero-filled.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_active(64, 19) As Integer
    ''' <summary>
    ''' This has one entry per enemy, not per bullet, so it must not be indexed with the second
    ''' index of the arrays above.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_cnt(64) As Integer

    '前方ループレーザー
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_x(64, 19) As Double
    ''' <summary>
    ''' The three Hou sets, C, L and R, each copy the C_V1 shape of 20 slots per enemy and have
    ''' their own _cnt. Each needs its own loop or its own set of array references.
    ''' </summary>
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_y(64, 19) As Double
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(64, 19) As Double
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_drt(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_stf(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_active(64, 19) As Integer
    Public ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' The L set mirrors the C set above in every dimension and type.
    ''' </summary>
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_x(64, 19) As Double
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_y(64, 19) As Double
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(64, 19) As Double
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_drt(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_stf(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_active(64, 19) As Integer
    Public ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' The R set completes the trio with the same 65 × 20 shape.
    ''' </summary>
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_x(64, 19) As Double
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_y(64, 19) As Double
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(64, 19) As Double
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_drt(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_stf(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_active(64, 19) As Integer
    Public ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(64) As Integer

    'START4------------------------------------------------------------------
    Public ch_Teki1_1_C_V2_Val0_0_0_x(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val0_0_0_y(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val0_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val0_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val0_0_0_active(64, 39) As Integer
    ''' <summary>
    ''' The _cnt array of each set has one entry per enemy, not per slot, the same rule as
    ''' ch_Teki1_1_C_V1_Val0_0_0_cnt.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' Val1 to Val4 repeat Val0's shape exactly but are distinct arrays, so writing one set never
    ''' changes another.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val1_0_0_x(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val1_0_0_y(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val1_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val1_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_V2_Val2_0_0_x(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val2_0_0_y(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val2_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val2_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val2_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_V2_Val3_0_0_x(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val3_0_0_y(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val3_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val3_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val3_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_V2_Val4_0_0_x(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val4_0_0_y(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val4_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_C_V2_Val4_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_C_V2_Val4_0_0_cnt(64) As Integer
    'END4--------------------------------------------------------------------

    Public ch_Teki1_1_C_V4_Val0_0_0_x(64, 79) As Double
    Public ch_Teki1_1_C_V4_Val0_0_0_y(64, 79) As Double
    Public ch_Teki1_1_C_V4_Val0_0_0_dx(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_dy(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_dr(64, 79) As Double
    Public ch_Teki1_1_C_V4_Val0_0_0_drt(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_acnt(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_stf(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_bonbon(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_bonbon_cnt(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_active(64, 79) As Integer
    Public ch_Teki1_1_C_V4_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' V5 gives 5 × 20 = 100 slots per enemy, so the second index runs 0 to 99, with 6,500 entries
    ''' per array.
    ''' </summary>
    Public ch_Teki1_1_C_V5_Val0_0_0_x(64, 99) As Double
    Public ch_Teki1_1_C_V5_Val0_0_0_y(64, 99) As Double
    Public ch_Teki1_1_C_V5_Val0_0_0_dx(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_dy(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_dr(64, 99) As Double
    Public ch_Teki1_1_C_V5_Val0_0_0_drt(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_acnt(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_stf(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_bonbon(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_active(64, 99) As Integer
    Public ch_Teki1_1_C_V5_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' CLR_V6 gives 6 × 20 = 120 slots per enemy, 65 × 120 = 7,800 entries per array, about 437 KB
    ''' per set at 56 bytes a slot.
    ''' </summary>
    Public ch_Teki1_1_CLR_V6_Val0_0_0_x(64, 119) As Double
    Public ch_Teki1_1_CLR_V6_Val0_0_0_y(64, 119) As Double
    Public ch_Teki1_1_CLR_V6_Val0_0_0_dx(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_dy(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_dr(64, 119) As Double
    Public ch_Teki1_1_CLR_V6_Val0_0_0_drt(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_acnt(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_stf(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_active(64, 119) As Integer
    Public ch_Teki1_1_CLR_V6_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' CLR_V10 gives 10 × 20 = 200 slots per enemy, 13,000 entries per array. Each of its Double
    ''' arrays alone is 104,000 bytes.
    ''' </summary>
    Public ch_Teki1_1_CLR_V10_Val0_0_0_x(64, 199) As Double
    Public ch_Teki1_1_CLR_V10_Val0_0_0_y(64, 199) As Double
    Public ch_Teki1_1_CLR_V10_Val0_0_0_dx(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_dy(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_dr(64, 199) As Double
    Public ch_Teki1_1_CLR_V10_Val0_0_0_drt(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_acnt(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_stf(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_active(64, 199) As Integer
    Public ch_Teki1_1_CLR_V10_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' This is the largest set, at 65 × 280 = 18,200 elements per array. x, y and dr are Double at
    ''' 8 bytes each, so those three alone take about 437 KB.
    ''' </summary>
    Public ch_Teki1_1_CLR_V14_Val0_0_0_x(64, 279) As Double
    ''' <summary>
    ''' The whole V14 set at 56 bytes a slot is 18,200 × 56 = 1,019,200 bytes, the largest single
    ''' set here.
    ''' </summary>
    Public ch_Teki1_1_CLR_V14_Val0_0_0_y(64, 279) As Double
    Public ch_Teki1_1_CLR_V14_Val0_0_0_dx(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_dy(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_dr(64, 279) As Double
    Public ch_Teki1_1_CLR_V14_Val0_0_0_drt(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_acnt(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_stf(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_bonbon(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_bonbon_cnt(64, 279) As Integer
    Public ch_Teki1_1_CLR_V14_Val0_0_0_active(64, 279) As Integer
    ''' <summary>
    ''' V14's _cnt still has only 65 entries, one per enemy, while the arrays above have 280 slots
    ''' per enemy.
    ''' </summary>
    Public ch_Teki1_1_CLR_V14_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The YW and BW sets use the same 40-per-enemy size as C_V2.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val0_0_0_x(64, 39) As Double
    ''' <summary>
    ''' The YW set Val0 is indexed and typed exactly like C_V2, so a routine written for one 40-slot
    ''' set fits the other's bounds.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val0_0_0_y(64, 39) As Double
    Public ch_Teki1_1_YW_V2_Val0_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_YW_V2_Val0_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' YW has two sets, Val0 and Val1, each with its own _cnt.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val1_0_0_x(64, 39) As Double
    Public ch_Teki1_1_YW_V2_Val1_0_0_y(64, 39) As Double
    Public ch_Teki1_1_YW_V2_Val1_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_YW_V2_Val1_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_YW_V2_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The V18_108 sets hold 108 entries per enemy, 0 to 107, and do not follow the 20-per-step
    ''' sizing of the C_ and CLR_ sets.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_x(64, 107) As Double
    ''' <summary>
    ''' Each V18_108 set is 65 × 108 = 7,020 slots, 393,120 bytes at 56 bytes a slot.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_y(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_active(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The En_L set shares the En_C shape of 108 slots per enemy.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_x(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_y(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_active(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The En_R set completes Val0's three sets, C, L and R.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_x(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_y(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_active(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' Val1 has En_L and En_R sets but no En_C set, unlike Val0, so code handling both Val0 and
    ''' Val1 cannot assume three sets in each.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_x(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_y(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_active(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(64) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_x(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_y(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(64, 107) As Double
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_active(64, 107) As Integer
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The V36 sets hold 36 entries per enemy and, unlike the other bullet sets, have no stf array.
    ''' Code that walks every set cannot assume one exists.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_x(64, 35) As Double
    ''' <summary>
    ''' Without stf, a V36 slot uses 3 Doubles and 7 Integers, 52 bytes. One V36 set is 65 × 36 =
    ''' 2,340 slots, 121,680 bytes.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_y(64, 35) As Double
    Public ch_Teki1_1_V36_Val0_0_0_dx(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_dy(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_dr(64, 35) As Double
    Public ch_Teki1_1_V36_Val0_0_0_drt(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_acnt(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_bonbon(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_active(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' Val0_0_1 differs from Val0_0_0 only in the last digit of its name, and it has its own arrays
    ''' and _cnt.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_1_x(64, 35) As Double
    Public ch_Teki1_1_V36_Val0_0_1_y(64, 35) As Double
    Public ch_Teki1_1_V36_Val0_0_1_dx(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_dy(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_dr(64, 35) As Double
    Public ch_Teki1_1_V36_Val0_0_1_drt(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_acnt(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_bonbon(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_active(64, 35) As Integer
    Public ch_Teki1_1_V36_Val0_0_1_cnt(64) As Integer

    ''' <summary>
    ''' BW has four sets, Val0 to Val3, each 40 slots per enemy like C_V2 and YW.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val0_0_0_x(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val0_0_0_y(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val0_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val0_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' Val1 repeats Val0's shape, and the same holds for Val2 and Val3 below.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val1_0_0_x(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val1_0_0_y(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val1_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val1_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val1_0_0_cnt(64) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_x(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val2_0_0_y(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val2_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val2_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val2_0_0_cnt(64) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_x(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val3_0_0_y(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val3_0_0_dx(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_dy(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_dr(64, 39) As Double
    Public ch_Teki1_1_BW_V2_Val3_0_0_drt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_acnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_stf(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_bonbon(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_active(64, 39) As Integer
    Public ch_Teki1_1_BW_V2_Val3_0_0_cnt(64) As Integer
    'END2--------------------------------------------------------------------
    'START3------------------------------------------------------------------
    Public ch_Item1_1_Jiki1_1_Speed As Integer = 0 'アイテム追尾スピード
    ''' <summary>
    ''' There are nine item slots, 0 to 8, for each of the 65 first-index entries.
    ''' </summary>
    Public ch_Item1_1_x(64, 8) As Integer
    ''' <summary>
    ''' The item arrays are indexed (first index, item slot), with the same 0-to-64 first index as
    ''' the enemy arrays. Row-major layout keeps an entry's nine item slots together in memory.
    ''' </summary>
    Public ch_Item1_1_y(64, 8) As Integer
    Public ch_Item1_1_dx(64, 8) As Integer
    Public ch_Item1_1_dy(64, 8) As Integer
    ''' <summary>
    ''' cnt1_1 and cn1_1 are separate Integer arrays with similar names, as are acnt and acn below.
    ''' </summary>
    Public ch_Item1_1_cnt1_1(64, 8) As Integer
    Public ch_Item1_1_cn1_1(64, 8) As Integer
    Public ch_Item1_1_drt1_1(64, 8) As Integer
    ''' <summary>
    ''' dr1_1 is Double while drt1_1 beside it is Integer, the same split the bullet sets use.
    ''' </summary>
    Public ch_Item1_1_dr1_1(64, 8) As Double
    Public ch_Item1_1_acnt(64, 8) As Integer
    Public ch_Item1_1_acn(64, 8) As Integer
    ''' <summary>
    ''' Active and Active2 are two independent Integer arrays, both zero at start for all 65 × 9 =
    ''' 585 entries.
    ''' </summary>
    Public ch_Item1_1_Active(64, 8) As Integer 'アイテム活動(0ならなし)
    Public ch_Item1_1_Active2(64, 8) As Integer

    ''' <summary>
    ''' ch_GameOver_Scnt starts at 0 and is a single Integer shared across the form, not a per-enemy
    ''' array.
    ''' </summary>
    Public ch_GameOver_Scnt As Integer = 0
    'END3--------------------------------------------------------------------

#End Region

#End Region
End Class
