''' <summary>
''' Defines shared constants for the program: sheet key names, the data folder and database file
''' names, unit-system labels, and the column and item names for power-line data and line-tensioning
''' (緊線) data. It also holds the colour used for read-only grid columns. The constructor is private,
''' so the class is never instantiated and every member is reached through the class name. Several
''' constants share one value, such as KEY, PL_DT_CN_KEY and KINSEN_KEY, but they are separate
''' declarations, so editing one leaves the others unchanged.
''' </summary>
Public Class ClsCH
    Private Sub New()

    End Sub

    ''' <summary>
    ''' A compile-time constant, so code that tests it is fixed at build time and changing it needs
    ''' a rebuild.
    ''' </summary>
    Public Const TRIAL_PERIOD As Boolean = False

    'シートキー情報
    Public Const LINENAME As String = "LineName"

    ''' <summary>
    ''' Holds the same text as KINSEN_CONTROLCODE, and LINENAME matches KINSEN_LINENAME.
    ''' </summary>
    Public Const CONTROLCODE As String = "ControlCode"

    Public Const KEY As String = "Key"

    '****************************************
    '               電力線データ
    '****************************************


    Public Const PLCDATA_DIR As String = "C:/PLCData/"
    ''' <summary>
    ''' The folder constant above ends with a slash, so either file name can be appended to it
    ''' directly to form a path.
    ''' </summary>
    Public Const KINSEN_MDBNAME As String = "KinsenSekou.mdb"
    Public Const POWERLINE_MDBNAME As String = "PowerLine.mdb"

    ''' <summary>
    ''' Labels for the two unit systems, kN for SI and kgf for CGS; elastic modulus and tension
    ''' below likewise have one _SI and one _CGS column each.
    ''' </summary>
    Public Const TANI_SI As String = "SI単位系 [ kN ]"
    Public Const TANI_CGS As String = "CGS単位系 [ kgf ]"

    'キー
    Public Const PL_DT_CN_KEY As String = "Key"
    '通し番号
    Public Const PL_DT_CN_NO As String = "No"

    Public Const PL_DT_CN_SYUBETSU As String = "種別"

    '電線サイズ
    Public Const PL_DT_CN_SIZE As String = "サイズ"
    '弾性係数
    Public Const PL_DT_CN_DANSEIKEISUU_SI As String = "弾性係数_SI"
    ''' <summary>
    ''' Elastic modulus is kept once per unit system, while expansion coefficient, area, diameter
    ''' and weight each have a single column.
    ''' </summary>
    Public Const PL_DT_CN_DANSEIKEISUU_CGS As String = "弾性係数_CGS"

    '線膨張係数
    Public Const PL_DT_CN_SENBOUTYOUKEISUU As String = "線膨張係数"

    '合計断面積
    Public Const PL_DT_CN_GOUKEIDANMENSEKI As String = "合計断面積"

    '直径
    Public Const PL_DT_CN_TYOKKEI As String = "直径"

    '重量
    Public Const PL_DT_CN_JYUURYOU As String = "重量"

    '張力_SI
    Public Const PL_DT_CN_TYORYOKU_SI As String = "張力_SI"

    '張力_CGS
    Public Const PL_DT_CN_TYORYOKU_CGS As String = "張力_CGS"

    '合成種別
    Public Const PL_DT_CN_SYUBETSU_FULL As String = "合成種別名"

    '****************************************
    '               緊線データ
    '****************************************

    'キー
    Public Const KINSEN_LINENAME As String = "LineName"

    Public Const KINSEN_CONTROLCODE As String = "ControlCode"

    ''' <summary>
    ''' Tensioning data has its own key-name constants with the same values as the sheet keys at the
    ''' top of the class.
    ''' </summary>
    Public Const KINSEN_KEY As String = "Key"

    '通し番号
    Public Const KINSEN_CN_NO As String = "No"

    '緊線1データ名
    '========================================
    '鉄塔番号
    Public Const KINSEN1_CN_TNO As String = "鉄塔番号"

    'L1
    Public Const KINSEN1_CN_L1 As String = "L1(ｍ)"

    'L2
    Public Const KINSEN1_CN_L2 As String = "L2(ｍ)"

    'L3
    Public Const KINSEN1_CN_L3 As String = "L3(ｍ)"

    'L4
    Public Const KINSEN1_CN_L4 As String = "L4(ｍ)"

    'L5
    Public Const KINSEN1_CN_L5 As String = "L5(ｍ)"

    'L6
    Public Const KINSEN1_CN_L6 As String = "L6(ｍ)"

    'L7
    Public Const KINSEN1_CN_L7 As String = "L7(ｍ)"

    '偏心量
    Public Const KINSEN1_CN_HENSHIN As String = "e(ｍ)"

    'B1
    Public Const KINSEN1_CN_B1 As String = "B1(ｍ)"

    'B2
    Public Const KINSEN1_CN_B2 As String = "B2(ｍ)"

    'B3
    Public Const KINSEN1_CN_B3 As String = "B3(ｍ)"

    '碍子0K 1T
    Public Const KINSEN1_CN_GAISHI As String = "碍子0K_1T"

    'カーブ
    Public Const KINSEN1_CN_CURVE As String = "カーブ"

    'Θ(°)
    Public Const KINSEN1_CN_SHITA1 As String = "θ(°)"

    'Θ(’)
    Public Const KINSEN1_CN_SHITA2 As String = "θ(’)"

    'I1
    Public Const KINSEN1_CN_I1 As String = "I1(kg)"

    'I2
    Public Const KINSEN1_CN_I2 As String = "I2(kg)"


    '緊線2データ名
    '========================================
    '鉄塔～鉄塔
    Public Const KINSEN2_CN_NONO As String = "鉄塔～鉄塔"

    'H
    Public Const KINSEN2_CN_H As String = "H(ｍ)"

    'S
    Public Const KINSEN2_CN_S As String = "S(ｍ)"

    ''' <summary>
    ''' K01 items describe the conductors: power-line and overhead ground-wire kinds, conductor
    ''' count and spacing, and double-yoke tilt.
    ''' </summary>
    Public Const K01_PL As String = "電力線種類"
    Public Const K01_KCL As String = "架空地線種類"
    Public Const K01_DOUTAI As String = "導体数"
    Public Const K01_DOUTAI_SPACE As String = "導体間隔"
    Public Const K01_2YORK As String = "2連ヨーク傾き量"

    ''' <summary>
    ''' K02 items give the observed span number and the tower numbers on the winch, observer and
    ''' sag-gauge sides.
    ''' </summary>
    Public Const K02_KNO As String = "観測径間番号"
    Public Const K02_WINCH_TNO As String = "ウインチ側鉄塔番号"
    Public Const K02_KANSOKU_TNO As String = "観測器側鉄塔番号"
    Public Const K02_CHIDO_TNO As String = "弛度定規側鉄塔番号"


    ''' <summary>
    ''' K03 items pair tension, sag and temperature for power line and ground wire, then give
    ''' offset, insulator-string length and upper-wire position per observer-side and sag-gauge-side
    ''' tower.
    ''' </summary>
    Public Const K03_PL_T As String = "電力線緊線張力"
    Public Const K03_PL_CHIDO As String = "電力線弛度"
    Public Const K03_PL_TEMP As String = "電力線温度"
    Public Const K03_CL_T As String = "地線緊線張力"
    Public Const K03_CL_CHIDO As String = "地線弛度"
    Public Const K03_CL_TEMP As String = "地線温度"
    Public Const K03_S_KENSUI_GAISHIREN As String = "設計時懸垂碍子連長"
    Public Const K03_KT_HENSHIN As String = "観測器側鉄塔の偏心量"
    Public Const K03_KT_GAISHIREN As String = "観測器側鉄塔の碍子連長"
    Public Const K03_KT_UWASENICHI As String = "観測器側鉄塔の上線位置"
    Public Const K03_CT_HENSHIN As String = "弛度定規側鉄塔の偏心量"
    Public Const K03_CT_GAISHIREN As String = "弛度定規側鉄塔の碍子連長"
    Public Const K03_CT_UWASENICHI As String = "弛度定規側鉄塔の上線位置"

    ''' <summary>
    ''' The 若番 and 老番 groups hold the same six arm items (structure, length and tip width, each for
    ''' 1L and 2L), one group per tension tower.
    ''' </summary>
    Public Const K03_TY_UK1L As String = "若番耐張鉄塔の腕金構造1L"
    Public Const K03_TY_UK2L As String = "若番耐張鉄塔の腕金構造2L"
    Public Const K03_TY_UL1L As String = "若番耐張鉄塔の腕金長さ1L"
    Public Const K03_TY_UL2L As String = "若番耐張鉄塔の腕金長さ2L"
    Public Const K03_TY_UH1L As String = "若番耐張鉄塔の腕金先幅1L"
    Public Const K03_TY_UH2L As String = "若番耐張鉄塔の腕金先幅2L"

    Public Const K03_TO_UK1L As String = "老番耐張鉄塔の腕金構造1L"
    Public Const K03_TO_UK2L As String = "老番耐張鉄塔の腕金構造2L"
    Public Const K03_TO_UL1L As String = "老番耐張鉄塔の腕金長さ1L"
    Public Const K03_TO_UL2L As String = "老番耐張鉄塔の腕金長さ2L"
    Public Const K03_TO_UH1L As String = "老番耐張鉄塔の腕金先幅1L"
    Public Const K03_TO_UH2L As String = "老番耐張鉄塔の腕金先幅2L"

    ''' <summary>
    ''' Tower items with the same three quantities as the side-specific ones above, but with no side
    ''' named.
    ''' </summary>
    Public Const K03_HENSHIN As String = "鉄塔の偏心量"
    Public Const K03_GAISHIREN As String = "鉄塔の碍子連長"
    Public Const K03_UWASENICHI As String = "鉄塔の上線位置"

    Public Const K03_T_KEIKAN1_PLCHIDO As String = "耐張径間1の電力線弛度"
    Public Const K03_K_MAXKEIKAN_PLCHIDO As String = "最大懸垂径間の電力線弛度"
    Public Const K03_T_KEIKAN2_PLCHIDO As String = "耐張径間2の電力線弛度"

    ''' <summary>
    ''' Background colour of read-only grid columns (pale yellow).
    ''' </summary>
    Public Shared ReadOnly readOnlyColor As Color = Color.FromArgb(255, 251, 223)

End Class
