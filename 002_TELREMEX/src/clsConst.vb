' Holds the shared constants, enumerations and display-name arrays used across the program, and
' builds small code/name DataTables from them for combo boxes and similar lists. Almost every
' getter walks an enum with Enum.GetValues, or walks a fixed array, and writes each value's
' integer into column 0. It writes the matching name into column 1, taken from a private string
' array by index, so the positions in each array must stay aligned with the enum's numeric values.
' The Fix-style getters start from the blank row that getEmptyDataTable supplies, and a few others
' add a blank row when nullRecordFlg is True. Some getters use InsertAt, which changes the row
' order from what Enum.GetValues returns. Every getter builds a new table per call, only reads the
' shared arrays, and rethrows any exception unchanged.
Option Explicit On
Option Strict On

''' <summary>
''' Has no instance members: every member is a Const, a Shared field, a Shared function or a nested
''' Enum, so callers reach everything through the class name.
''' </summary>
Public Class clsConst

#Region "共有定数"

    ''' <summary>
    ''' Column names for the tables built below. FIXED_CD and FIXED_NM are used by getEmptyDataTable
    ''' and so by every Fix-style getter; each other CD/NM pair names the code and name columns of
    ''' one or more getters. Each value equals its constant's name, and the getters fill the two
    ''' columns by position 0 and 1, not by these names.
    ''' </summary>
    Public Const FIXED_CD As String = "FIXED_CD"
    Public Const FIXED_NM As String = "FIXED_NM"
    Public Const DIVTYPE_CD As String = "DIVTYPE_CD"
    Public Const DIVTYPE_NM As String = "DIVTYPE_NM"
    ''' <summary>
    ''' CHK_CD and CHK_NM are shared by seven getters: getCheckBox, getExist, getYesNo, getOnExist,
    ''' getOnYseNo, getChkCmbName and getChkCmbPrint. Their tables therefore have the same column
    ''' names even though the codes and names in them differ.
    ''' </summary>
    Public Const CHK_CD As String = "CHK_CD"
    Public Const CHK_NM As String = "CHK_NM"
    Public Const LENDUNIT_CD As String = "LENDUNIT_CD"
    Public Const LENDUNIT_NM As String = "LENDUNIT_NM"
    Public Const NOT_CD As String = "NOT_CD"
    Public Const NOT_NM As String = "NOT_NM"
    Public Const MATCH_CD As String = "MATCH_CD"
    Public Const MATCH_NM As String = "MATCH_NM"
    Public Const ZERODISPUMU_CD As String = "ZERODISPUMU_CD"
    Public Const ZERODISPUMU_NM As String = "ZERODISPUMU_NM"
    Public Const IMPDSP_CD As String = "IMPDSP_CD"
    Public Const IMPDSP_NM As String = "IMPDSP_NM"
    Public Const OVERWRITE_CD As String = "OVERWRITE_CD"
    Public Const OVERWRITE_NM As String = "OVERWRITE_NM"
    Public Const DATATYPE_CD As String = "DATATYPE_CD"
    Public Const DATATYPE_NM As String = "DATATYPE_NM"
    Public Const MNGITEMCMB_CD As String = "MNGITEMCMB_CD"
    Public Const MNGITEMCMB_NM As String = "MNGITEMCMB_NM"
    ''' <summary>
    ''' DATE_CD and DATE_NM serve both getMngDefDate and getMngDefToday, so those two tables have
    ''' matching column names.
    ''' </summary>
    Public Const DATE_CD As String = "DATE_CD"
    Public Const DATE_NM As String = "DATE_NM"
    Public Const RECIPIENT_CD As String = "RECIPIENT_CD"
    Public Const RECIPIENT_NM As String = "RECIPIENT_NM"

#End Region

#Region "共通項目"
#End Region
#Region "システム定数"
#End Region

    Public Const LENDCMB_LEND As String = "XX"                 'DBレコード出力Where句値
    '---共通定数---

    Public Const CST_YYYYMMDD_FORMAT As String = "yyyy/MM/dd"
    Public Const CST_MMDD_FORMAT As String = "MM/dd"                'Excel変換時の「月/日」フォーマット(fitting用)
    ''' <summary>
    ''' "G" is the standard .NET general date/long time format, so the output follows the current
    ''' culture's short date and long time patterns rather than a fixed layout.
    ''' </summary>
    Public Const CST_YYYYMMDDHHMMSS_FORMAT As String = "G"          'Excel変換時の「年/月/日 0時:0分:0秒」フォーマット(fitting用)
    ''' <summary>
    ''' Custom numeric format with group separators and one forced digit: 1234567 formats as
    ''' "1,234,567", and 0 formats as "0" rather than an empty string.
    ''' </summary>
    Public Const CST_KENSU_FORMAT As String = "#,##0"  'Excel変換時の数値表示フォーマット

    ''' <summary>
    ''' DateTime.Parse cannot appear in a Const, so these bounds are Shared ReadOnly. They are
    ''' evaluated once, when the class's shared fields are first initialized, and the string is read
    ''' with the current culture's date rules.
    ''' </summary>
    Public Shared ReadOnly DATE_MIN As DateTime = DateTime.Parse("1900/01/01 00:00:00")
    Public Shared ReadOnly DATE_MAX As DateTime = DateTime.Parse("9999/12/31 23:59:59")
    Public Shared ReadOnly CST_LENDDAYS_MAX As Integer = 9999       '貸出日数最大値9999
    Public Shared ReadOnly CST_HOST_NM As String = "DRCM10"

    'SPREAD一覧画面共通処理用定数
    Public Shared ReadOnly CST_SEARCH_ACTIVE_COLOR As Color = Color.NavajoWhite

    ''' <summary>
    ''' Fragments meant to follow a column name in a WHERE clause: "COL " &amp; CST_NONEMPTY_WHERE
    ''' gives "COL &lt;&gt; ''", and "COL " &amp; CST_EMPTY_WHERE gives "COL = ''".
    ''' </summary>
    Public Const CST_NONEMPTY_WHERE As String = "<> ''"             'DBレコード読込時　Where句空白以外値
    Public Const CST_EMPTY_WHERE As String = "= ''"                 'DBレコード読込時　Where句空白値

    '---共通定数---

#Region "項目制御区分の格段付けの色"
    Public Shared ReadOnly CST_DEPT_COLOR As Color = Color.Fuchsia       'MSR020F010の「科歴」ラベル色
    Public Shared ReadOnly CST_HOSP_COLOR As Color = Color.Blue          'MSR020F010の「入退院」ラベル色
    Public Shared ReadOnly CST_PATIENT_COLOR As Color = Color.Purple     'MSR020F010の「患者」ラベル色
    Public Shared ReadOnly CST_TO_MAINDOCTOR_COLOR As Color = Color.Khaki
    Public Shared ReadOnly CST_FROM_MAINDOCTOR_COLOR As Color = Color.SpringGreen
    Public Shared ReadOnly CST_OPTIONAL_REQUIRED_COLOR As Color = Color.Red  'BRIVIVEL180F010のデザイナ初期色
#End Region

#Region "受理画面定数"
    Public Shared ReadOnly CST_BRIVIVEL110F010_ID As String = "BRIVIVEL110F010"
    Public Shared ReadOnly CST_BRIVIVEL140F010_ID As String = "BRIVIVEL140F010"
    Public Shared ReadOnly CST_BRIVIVEL190F010_ID As String = "BRIVIVEL190F010"
#End Region

    ''' <summary>
    ''' The same letters F and U also appear as Const values in CST_SIGN_F and CST_SIGN_U further
    ''' down. They are separate members, so changing one set does not change the other.
    ''' </summary>
    Public Shared ReadOnly CST_MNGSIGN_F As String = "F"
    Public Shared ReadOnly CST_MNGSIGN_U As String = "U"
    Public Shared ReadOnly CST_MNGSIGN_A As String = "A"
    ''' <summary>
    ''' Group flags kept as one-character strings "1" to "5", not integers, so comparisons against
    ''' them must be string comparisons.
    ''' </summary>
    Public Shared ReadOnly CST_DSP_GRP1_FLG As String = "1"
    Public Shared ReadOnly CST_DSP_GRP2_FLG As String = "2"
    Public Shared ReadOnly CST_DSP_GRP3_FLG As String = "3"
    Public Shared ReadOnly CST_DSP_GRP4_FLG As String = "4"
    Public Shared ReadOnly CST_DSP_GRP5_FLG As String = "5"

    ''' <summary>
    ''' Button keys M1 to M8 pair by number with the C1 to C8 keys below.
    ''' </summary>
    Public Shared ReadOnly CST_MDFR1_BTN As String = "M1"
    Public Shared ReadOnly CST_MDFR2_BTN As String = "M2"
    Public Shared ReadOnly CST_MDFR3_BTN As String = "M3"
    Public Shared ReadOnly CST_MDFR4_BTN As String = "M4"
    Public Shared ReadOnly CST_MDFR5_BTN As String = "M5"
    Public Shared ReadOnly CST_MDFR6_BTN As String = "M6"
    Public Shared ReadOnly CST_MDFR7_BTN As String = "M7"
    Public Shared ReadOnly CST_MDFR8_BTN As String = "M8"
    Public Shared ReadOnly CST_MDFR1_CONPOSIDIV As String = "C1"   '前回値のOBJECT_NMキー（他に用例なし）
    Public Shared ReadOnly CST_MDFR2_CONPOSIDIV As String = "C2"
    Public Shared ReadOnly CST_MDFR3_CONPOSIDIV As String = "C3"
    Public Shared ReadOnly CST_MDFR4_CONPOSIDIV As String = "C4"
    Public Shared ReadOnly CST_MDFR5_CONPOSIDIV As String = "C5"
    Public Shared ReadOnly CST_MDFR6_CONPOSIDIV As String = "C6"
    Public Shared ReadOnly CST_MDFR7_CONPOSIDIV As String = "C7"
    Public Shared ReadOnly CST_MDFR8_CONPOSIDIV As String = "C8"

    '要支援・要介護等の入力項目
    Public Shared ReadOnly CST_DAYAGE_MAX As Integer = 999    'clsCom.setCalcNenGetuNitiの日齢上限

    '----死亡の背景色----
    Public Shared ReadOnly CST_DEATH_INSIDE_BACKCOLOR As Color = Color.LightGray
    Public Shared ReadOnly CST_DEATH_OUTSIDE_BACKCOLOR As Color = Color.Gainsboro
    '----死亡の背景色----
#Region "文字列定数"
    Public Shared ReadOnly CST_MDB_PASSWORD As String = clsMDB.MDBPASSWORD
    Public Shared ReadOnly CST_MSS010_STAENDDIF As String = "10e_others"
    Public Shared ReadOnly CST_ADMIN_USER As String = "ZZZZ"

    Public Shared ReadOnly CST_L_PREPARE_TYPE As String = "種別"     '種別

#End Region

#Region "固定値マスタ定数"

#Region "固定表示文字列"
    ''' <summary>
    ''' Index 0 is blank and index 1 is the initial-display name. getMngItemFix1,
    ''' getMngItemKeepLctFix1, getDiv1Fix1 and getDiv2Fix1 all read index 1, because each of their
    ''' enums holds only the value 1.
    ''' </summary>
    Private Shared Default_Str As String() = {"", "初期表示"}
    ''' <summary>
    ''' Indexed directly by Enum_MngItemStat_Fix1 values, so the array needs a slot for every number
    ''' up to 9. Positions 4 to 8 are blank padding so that WhenDiscard = 9 lands on the discard
    ''' name at index 9.
    ''' </summary>
    Private Shared MngItemStat_Fix1_Str As String() = {"", "登録時", "貸出時", "返却時", "", "", "", "", "", "廃棄時"}         '管理項目状態区分１
    ''' <summary>
    ''' Indexed by Enum_MngItemStat_Fix2. Index 0 stays blank because the only member, NotLendable,
    ''' has the value 1.
    ''' </summary>
    Private Shared MngItemStat_Fix2_Str As String() = {"", "貸出不能"}         '管理項目状態区分２
    ''' <summary>
    ''' Indexed by Enum_MngItemStat_Fix3 values 1 to 3. Index 0 is a blank placeholder.
    ''' </summary>
    Private Shared MngItemStat_Fix3_Str As String() = {"", "受入", "取込", "未受入"}         '管理項目状態区分３
    ''' <summary>
    ''' Indexed by Enum_MngItemKeepLct_Fix2 values 1 and 2. Its names match indexes 1 and 2 of
    ''' MngItemStat_Fix3_Str.
    ''' </summary>
    Private Shared MngItemKeepLct_Fix2_Str As String() = {"", "受入", "取込"}      '管理項目保管場所名２
    ''' <summary>
    ''' Indexed by Enum_OPK_Fix1. Doctor = 1 reads index 1.
    ''' </summary>
    Private Shared Opk_Fix1_Str As String() = {"", "医師"}                 'OPK管理項目１
    ''' <summary>
    ''' Indexed by Enum_DivType_Flg, whose members take the implicit values 0, 1 and 2. Reordering
    ''' either the enum or this array changes which name each code shows.
    ''' </summary>
    Private Shared DivType_Str As String() = {"コンボ", "テキスト", "日付"}                  'デリミタ区分_表示文字列（フラグ名にも使用）
    ''' <summary>
    ''' Indexed by Enum_Chk values 0 and 1, never by Enum_CheckBox_Flg values. getCheckBox maps
    ''' CheckOn (-1) to index 1 first, because -1 is not a valid index.
    ''' </summary>
    Private Shared Chk_Str As String() = {"", "○"}                      'チェックボックス表示文字列
    ''' <summary>
    ''' Indexed by Enum_Chk in getExist: ChkOff (0) reads index 0 and ChkOn (1) reads index 1.
    ''' </summary>
    Private Shared Umu_Str As String() = {"無", "有"}                      '有無表示文字列
    ''' <summary>
    ''' Indexed by the implicit values 0 to 2 of Enum_LendUnit, in both getLendUnit and
    ''' getLendUnitName.
    ''' </summary>
    Private Shared LendUnit_Str As String() = {"科歴単位", "入院単位", "患者単位"}                 '貸出単位名表示文字列
    ''' <summary>
    ''' Indexed by Enum_NotMatch: Match = 0 reads index 0 and NotMatch = 1 reads index 1.
    ''' </summary>
    Private Shared Not_Str As String() = {"一致", "不一致"}                      '不一致表示文字列
    ''' <summary>
    ''' Read by getYesNo through Enum_Chk indexes. JpnYesNo_Str below has the same contents but is a
    ''' separate array used only by getOnYseNo.
    ''' </summary>
    Private Shared YesNo_Str As String() = {"いいえ", "はい"}                    'チェックボックスはい・いいえ
    ''' <summary>
    ''' Indexed by Enum_Chk in getOnExist.
    ''' </summary>
    Private Shared Exist_Str As String() = {"未使用", "有り"}                    'チェックボックス有り・未使用
    Private Shared JpnYesNo_Str As String() = {"いいえ", "はい"}                 'チェックボックスはい・いいえ表示文字列
    ''' <summary>
    ''' Both matching arrays hold exactly five names and are indexed by the integer of
    ''' BT_Like.Enum_MatchingCriteria. Only values 0 to 4 therefore find a name. getMatchingCriteria
    ''' picks this array when its almost argument is True and Match2_Str otherwise.
    ''' </summary>
    Private Shared Match1_Str As String() = {"未選択", "前方一致", "後方一致", "部分一致", "完全一致"}                   'マッチ_前方
    Private Shared Match2_Str As String() = {"未選択", "前方", "後方", "部分", "完全"}                   'マッチ_完全
    ''' <summary>
    ''' Indexed by Enum_DspZeroRow: NonDsp = 0 and Dsp = 1.
    ''' </summary>
    Private Shared ZeroDispUmu_Str As String() = {"表示しない", "表示する"}              'ゼロ表示する・しないフラグ
    ''' <summary>
    ''' Indexed by Enum_ImpDspOrder values 1 and 2. Index 0 is a blank placeholder that
    ''' getImpDsporder never reads.
    ''' </summary>
    Private Shared ImpDsp_Str As String() = {"", "表示順", "コード順"}                   'インポート表示順名称
    ''' <summary>
    ''' Values returned as text by getBarCodeInDt: HspDt (0) gives "0" and OutDt (1) gives "1".
    ''' </summary>
    Private Shared BarCodeInDt As String() = {"0", "1"}                  'バーコード_索引日に使用する値（XTM_ENVの設定値）
    ''' <summary>
    ''' Indexed by Enum_OverWrite values 1 and 2. Index 0 is a blank placeholder.
    ''' </summary>
    Private Shared OverWrite As String() = {"", "上書きする", "上書きしない"}                    'データ上書き有無
    ''' <summary>
    ''' Indexed by Enum_MngDefDate values 0 to 2.
    ''' </summary>
    Private Shared MngDefDate_Str As String() = {"入院日", "退院日", "最終来院日"}               '日付
    ''' <summary>
    ''' Parallel to Enum_MngDefDate by position. Entry n gives the priority class for the nth date:
    ''' Hsp for the first two and Patient for the third. getMngDefDate keeps only the dates whose
    ''' entry equals its argument, so adding a date member means adding to this array and
    ''' MngDefDate_Str together.
    ''' </summary>
    Private Shared MngDefPreCd_ENum As Enum_MngDefPreCd() = {Enum_MngDefPreCd.Hsp, Enum_MngDefPreCd.Hsp, Enum_MngDefPreCd.Patient}   '優先区分enum
    ''' <summary>
    ''' Indexed by Enum_MngDefDataTypeCd values 0 to 2.
    ''' </summary>
    Private Shared MngDefDataTypeCd_Str As String() = {"入院", "入退院", "入院・移動"}         '日付種別
    ''' <summary>
    ''' Single entry at index 0, matching Enum_MngDefToday.SystemToday = 0.
    ''' </summary>
    Private Shared MngDefToday_Str As String() = {"システム日付"}              '日付コンボボックス
    ''' <summary>
    ''' Single entry at index 0, matching Enum_MngDefRecipient.UserId = 0.
    ''' </summary>
    Private Shared MngDefRecipent_Str As String() = {"ログインユーザー"}           '取込者コンボボックス
    ''' <summary>
    ''' Indexed by loop position in getMngDefMstGetFrom, not by enum value.
    ''' Enum_MngDefMstGetFrom.LastDept is 2, which would fall outside this two-element array.
    ''' </summary>
    Private Shared MngDefMstGetFrom_Str As String() = {"診療科", "最終診療科"}      '取込み元コンボボックス表示名称
    ''' <summary>
    ''' Holds the numbers 0 and 2 of Dept and LastDept, cast to Enum_MngDefPreCd only so the array
    ''' has a single element type. getMngDefMstGetFrom compares these entries with its
    ''' Enum_MngDefMstGetFrom argument by underlying value, so only the numbers matter.
    ''' </summary>
    Private Shared MngDefMstGetFrom_ENum As Enum_MngDefPreCd() = {CType(Enum_MngDefMstGetFrom.Dept, Enum_MngDefPreCd), CType(Enum_MngDefMstGetFrom.LastDept, Enum_MngDefPreCd)}   '優先区分enum（getMngDefMstGetFromのePtnと比較）
    ''' <summary>
    ''' Positional rather than indexed by value: 0 is for eCheck, 1 for eNoCheck and 2 for eNoUpd.
    ''' getChkCmbName maps the enum values -1, 0 and 1 onto these slots explicitly.
    ''' </summary>
    Private Shared ChkCmb_Str As String() = {"チェックあり", "チェックなし", "更新しない"}       'CheckBox_Flgコンボボックス枠専用
    ''' <summary>
    ''' Same positions as ChkCmb_Str, for printed output. The no-check slot is an empty string, so
    ''' an unchecked value prints as blank.
    ''' </summary>
    Private Shared ChkCmbPrint_Str As String() = {"○", "", "更新しない"}       'CheckBox_Flgコンボボックス枠専用（印刷用）
#End Region

#Region "Enum定数"
    '******************************************************************
    ' 概要  : 管理項目固定１列挙
    '*******************************************************************
    Public Enum Enum_MngItem_Fix1
        ''' <summary>
        ''' The only value is 1, so getMngItemFix1 returns the blank row followed by one row, code
        ''' "1" with the initial-display name.
        ''' </summary>
        InitDisplay = 1    '初期表示
    End Enum
    '******************************************************************
    ' 概要  : 管理項目状態区分１列挙
    '*******************************************************************
    Public Enum Enum_MngItemStat_Fix1
        ''' <summary>
        ''' The values skip 4 to 8. Any value added in that gap needs its name placed at the same
        ''' index of MngItemStat_Fix1_Str, because that array is read by value.
        ''' </summary>
        WhenRegistring = 1
        WhenLending = 2
        WhenReturning = 3
        WhenDiscard = 9
    End Enum

    '******************************************************************
    ' 概要  : 管理項目状態区分２列挙
    '*******************************************************************
    Public Enum Enum_MngItemStat_Fix2
        NotLendable = 1         '貸出不能
    End Enum

    '******************************************************************
    ' 概要  : 管理項目状態区分３列挙
    '*******************************************************************
    Public Enum Enum_MngItemStat_Fix3
        Receiving = 1   '受入
        Imp = 2         '取込
        NotReciving = 3       '未受入
    End Enum

    '******************************************************************
    ' 概要  : 管理項目保管場所名１列挙
    '*******************************************************************
    Public Enum Enum_MngItemKeepLct_Fix1
        InitDisplay = 1    '初期表示
    End Enum

    '******************************************************************
    ' 概要  : 管理項目保管場所名２ 定数
    '*******************************************************************
    Public Enum Enum_MngItemKeepLct_Fix2
        Receiving = 1   '受入
        Imp = 2         '取込
    End Enum

    '******************************************************************
    ' 概要  : 区分1固定値１列挙
    '*******************************************************************
    Public Enum Enum_Div1_Fix1
        InitDisplay = 1    '初期表示
    End Enum
    '******************************************************************
    ' 概要  : 区分2固定値１列挙
    '*******************************************************************
    Public Enum Enum_Div2_Fix1
        InitDisplay = 1    '初期表示
    End Enum

    '******************************************************************
    ' 概要  : OPK管理項目１列挙
    '*******************************************************************
    Public Enum Enum_OPK_Fix1
        Doctor = 1          '医師
    End Enum

    '******************************************************************
    ' 概要  : デリミタ区分列挙（テキストボックス/コンボ/日付）
    '*******************************************************************
    Public Enum Enum_DivType_Flg
        ''' <summary>
        ''' Members with no explicit values take 0, 1 and 2 in declaration order. These numbers are
        ''' the codes getDivType writes and the indexes into DivType_Str.
        ''' </summary>
        [Cmb_Type]
        [Txt_Type]
        [Date_Type]
    End Enum

    '******************************************************************
    ' 概要  :　チェックボックス等フラグ
    '*******************************************************************
    Public Enum Enum_CheckBox_Flg
        ''' <summary>
        ''' CheckOn is -1, which equals CInt(True) in Visual Basic. Enum.GetValues sorts by unsigned
        ''' magnitude, and -1 is the largest unsigned value, so loops over this enum see CheckOff
        ''' first and CheckOn second.
        ''' </summary>
        CheckOff = 0
        CheckOn = -1
    End Enum

    '******************************************************************
    ' 概要  : 不一致列挙
    '*******************************************************************
    Public Enum Enum_NotMatch
        Match       '一致
        NotMatch    '不一致
    End Enum

    '******************************************************************
    ' 概要  : チェック用列挙
    '*******************************************************************
    Public Enum Enum_Chk
        ''' <summary>
        ''' Although ChkOn is declared first, Enum.GetValues returns ChkOff (0) before ChkOn (1).
        ''' getExist and getOnExist rely on that order when they insert rows.
        ''' </summary>
        [ChkOn] = 1
        [ChkOff] = 0

    End Enum

    ''' <summary>
    ''' 貸出単位名称
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendUnit
        ''' <summary>
        ''' Implicit values 0, 1 and 2, used as indexes into LendUnit_Str.
        ''' </summary>
        Each_Dept
        Each_Hosp
        Each_Patient
    End Enum

    'ゼロ行表示有無
    Public Enum Enum_DspZeroRow
        ''' <summary>
        ''' getDspZeroRow appends NonDsp first and then inserts Dsp at position 0, so the display
        ''' shows the Dsp name first.
        ''' </summary>
        NonDsp = 0      '表示しない
        Dsp = 1         '表示する
    End Enum

    ''' <summary>
    ''' Values start at 1, so ImpDsp_Str keeps a blank slot at index 0.
    ''' </summary>
    Public Enum Enum_ImpDspOrder
        Dsp = 1   'コンボで表示してる値
        Cd = 2  'コード値
    End Enum

    ''' <summary>
    ''' The integer of each member indexes BarCodeInDt in getBarCodeInDt.
    ''' </summary>
    Public Enum Enum_BarCodeInDt
        HspDt = 0 '索引の日付で使用するDB値
        OutDt = 1 '索引の日付で使用するDB値
    End Enum

    ''' <summary>
    ''' Values 1 and 2 index OverWrite directly. There is no member 0, so the blank at index 0 of
    ''' that array is never read.
    ''' </summary>
    Public Enum Enum_OverWrite
        OverWrite = 1       '上書き
        NonOverWrite = 2    '未上書き
    End Enum

    Public Enum Enum_HspDaysCalc
        StrEndEqual = 0     '入院期間＋0
        StrEndPlus = 1      '入院期間+1
        StrEndOutPlus = 2   '入院期間退院+1（入外施設間含む）
    End Enum

    Public Enum Enum_FreeCmb_Flg
        ItemFreeCmb1 = 1                '項目自由コンボボックス1(MDBのFreeCmb1)
        ItemFreeCmb2 = 2                '項目自由コンボボックス2(MDBのFreeCmb2)
        LendFreeCmb1 = 3                '薬自由コンボボックス1   (DBの貸出用1)
        LendFreeCmb2 = 4                '薬自由コンボボックス2   (DBの貸出用2)
    End Enum

    ''項目DB挿入オプション用列挙体
    Public Enum Enum_ImpSummaryReceiveUpd
        NoUpd = 0       '退院時サマリー退院時受取を更新しない
        Upd = 1         '退院時サマリー退院時受取を更新する
    End Enum

    Public Enum Enum_ImpSummaryApprovalUpd
        NoUpd = 0       '退院時サマリー承認を更新しない
        Upd = 1         '退院時サマリー承認を更新する
    End Enum

    Public Enum Enum_MedCostMngDivUpd
        NoUpd = 0       '医事管理区分を更新しない
        Upd = 1         '医事管理区分を更新する
    End Enum

    Public Enum Enum_LendItemReceiveUpd
        NoUpd = 0      '貸出受取を更新しない
        Upd = 1        '貸出受取を更新する

    End Enum
    ''' <summary>
    ''' Implicit values: Possible is 0 and ImPossible is 1. Enum_EndOutComeDupDeath below numbers
    ''' its members the same way.
    ''' </summary>
    Public Enum Enum_InHspChangeDiseaseDup
        Possible          '一般区分病名にて完全に一致するレコードが存在
        ImPossible        '一般区分病名にて完全に一致するレコードが存在しない
    End Enum
    Public Enum Enum_EndOutComeDupDeath
        Possible
        ImPossible
    End Enum
    Public Enum Enum_ImpMethod
        HspOut = 1      '（退院後変更許可）
        Out = 2         '（出常にデータ上書き）
        HspOutMove = 3  '（入常にデータ上書き移動）
    End Enum

    ''取込対象者重複チェック フラグ
    Public Enum Enum_ImpDuplicate
        ''' <summary>
        ''' Duplicate has no explicit value, so it takes 2, one more than NoDuplicate.
        ''' </summary>
        NoDuplicate = 1     '取込対象者重複チェックなし
        Duplicate           '取込対象者重複チェックあり
    End Enum


    '貸出受取
    Public Enum Enum_LendItemReturnDt
        LendItemRetDtOut = 1    '退院日（今まで通り）
        LendItemRetDtEnd = 2    '貸出終了日
    End Enum

    '■前処理外泊日数の設定の算出元プルダウンの内容
    Public Enum Enum_PreOpeCalcSel
        StartHsp = 0      '入院期間の最初から手術前外泊日数を算出する（期間を含めない）。
        StartHspPlus = 1  '入院期間の最初から手術前外泊日数を算出する（期間を含める）。
    End Enum

    '■後処理外泊日数の設定の算出元プルダウンの内容
    Public Enum Enum_AfterOpeCalcSel
        OutStart = 0      '退院後外泊日数を算出する（期間を含めない）。
        OutStartPlus = 1  '退院後外泊日数を算出する（期間を含める）。
    End Enum

    ''' <summary>
    ''' Fixed replacement strings for masking. The name mask uses full-width characters, and the
    ''' reading and remarks masks use half-width asterisks.
    ''' </summary>
    Public Const CST_MASK_NAME As String = "＊＊　＊＊＊"   '個人情報マスク処理 名前
    Public Const CST_MASK_KNAME As String = "** ***"        '個人情報マスク処理 ふりがな
    Public Const CST_MASK_PRIVACY As String = "*****"      '個人情報マスク処理 備考

    '病名の状態区分
    '状態1（区分1,2の固定値1(病名)）
    Public Const CST_ASST1_1TABCD As String = "11"   '入院時病名

    '状態2（区分1,2の固定値2(転科時病名)）
    Public Const CST_ASST1_2TABCD As String = "12"   '転科時病名

    '治療・薬剤テーブル状態区分
    Public Const CST_ASST2_1TABCD As String = "21"   '入院時治療
    Public Const CST_ASST2_2TABCD As String = "22"   '入院時薬剤

    '手術の状態区分
    Public Const CST_ASST2_3TABCD As String = "23"   '手術


    ''' <summary>
    ''' Const counterparts of CST_MNGSIGN_F and CST_MNGSIGN_U with the same letters. Being Const,
    ''' their values are compiled into callers, whereas the Shared ReadOnly versions are read at run
    ''' time.
    ''' </summary>
    Public Const CST_SIGN_F As String = "F"
    Public Const CST_SIGN_U As String = "U"


    ''' <summary>
    ''' This enum and the three that follow have no explicit values, so their first, second and
    ''' third members are 0, 1 and 2 in every case.
    ''' </summary>
    Public Enum Enum_EqualDeptIcd10DiseaseImp
        AddDisease                              '病名: 追加する
        RepDisease                              '病名: 置き換える
        NoRegDisease                            '病名: 登録しない
    End Enum

    Public Enum Enum_EqualDeptIcd9TestImp
        AddTest                                 '検査: 追加する
        RepTest                                 '検査: 置き換える
        NoRegTest                               '検査: 登録しない
    End Enum
    Public Enum Enum_EqualDeptIcd9OpeImp
        AppOpe                                  '手術: 追加する
        RepOpe                                  '手術: 置き換える
        NoRegOpe                                '手術: 登録しない
    End Enum
    Public Enum Enum_EqualDeptIcd9CareImp
        AddCare                                 '指導・管理: 追加する
        RepCare                                 '指導・管理: 置き換える
        NoRegCare                               '指導・管理: 登録しない
    End Enum

#Region "セキュリティパスワード無効 START V602"
    Public Const CST_PASS_LIMITDISABLE As String = "0"
#End Region

    Public Enum Enum_UseLendBarcode
        NonUse = 0
        Use = 1
    End Enum

    '更新類型固定値
    Public Enum Enum_NullUpd_CheckBox
        ''' <summary>
        ''' Three-state value: -1 and 0 match the checked and unchecked codes of Enum_CheckBox_Flg,
        ''' and 1 means leave unchanged. Enum.GetValues would return these as 0, 1, -1, which is why
        ''' getChkCmbName and getChkCmbPrint list them in an explicit array instead.
        ''' </summary>
        eNoUpd = 1
        eNoCheck = 0
        eCheck = -1
    End Enum

    Public Enum Enum_Asst2Type
        txt_type = 1
        nud_type = 2
        num_type = 3
        date_type = 4
        cmb_type = 5
    End Enum

    Public Enum Enum_BarCodeCan
        None = 0
        Exist = 1
    End Enum

    Public Enum Enum_BirthDtInput
        Ad = 0
        Jp = 1
    End Enum

    Public Enum Enum_Caesarean_Fix1
        CaesareanOn = 1
    End Enum

    Public Enum Enum_CareDisposal_Fix1
        InitDisplay = 1
    End Enum

    Public Enum Enum_CareDtRange
        StartEnd = 0
        HspOut = 1
        NoCheck = 2
    End Enum

    Public Enum Enum_CbDtRange
        StartEnd = 0
        HspOut = 1
    End Enum

    Public Enum Enum_CbInput
        CbInputNon = 0
        CbInput = 1
    End Enum

    Public Enum Enum_ChDoctorStrAndEndInput
        ChDocInputNon = 0
        ChDocInput = 1
    End Enum

    Public Enum Enum_ChangeDeptStrAndEndRelaShip
        ChangeDeptEqual = 0
        ChangeDeptShift = 1
    End Enum

    Public Enum Enum_ChangeDeptTime
        Setting = 0
        NoSetting = 1
    End Enum

    Public Enum Enum_ClrRegStatus_Fix1
        Plan = 1
        Finish = 2
        NotExtract = 9
    End Enum

    Public Enum Enum_Decease_Div_Fix1
        Arrival = 1
        WithIn24 = 2
        WithIn48 = 3
    End Enum

    Public Enum Enum_Decease_Lct_Fix1
        Hsp = 1
    End Enum

    Public Enum Enum_DiscchargeCannel_Fix1
        ChangeDept = 1
        Decease = 3
    End Enum

    Public Enum Enum_DiscchargeCannel_fix2
        Introduction = 5
    End Enum

    Public Enum Enum_DiscchargeOutcome_Fix1
        Decease = 3
    End Enum

    Public Enum Enum_DiseaseCnrRegSet
        AllDisease = 1
        MainDisease = 2
        NoDisease = 3
    End Enum

    Public Enum Enum_DiseaseDtRange
        StartEnd = 0
        HspOut = 1
    End Enum

    Public Enum Enum_Disease_Div_Fix1
        MainDisease = 1
        NextInitDisplay = 9
    End Enum

    Public Enum Enum_DpcInput
        NonInput = 0
        Input = 1
    End Enum

    Public Enum Enum_DspDpm
        NonDsp = 0
        Dsp = 1
    End Enum

    Public Enum Enum_DspLendBarcodePrint
        NonDsp = 0
        Dsp = 1
    End Enum

    Public Enum Enum_DupliCationChk
        NoCheck = 0
        SamePatientNo = 1
        SamePatientNo_Div1 = 2
        SamePatientNo_Div1_Div2 = 3
    End Enum

    Public Enum Enum_EmergencyInput
        EmergenInputNon = 0
        EmergenInput = 1
    End Enum

    Public Enum Enum_EmergencyInputRange
        StartEnd = 0
        HspOut = 1
    End Enum

    Public Enum Enum_Gender
        Man = 1
        Woman = 2
    End Enum

    Public Enum Enum_HspChannel_Fix1
        ChangeDept = 1
        Clinic = 2
        HoldDept = 9
    End Enum

    Public Enum Enum_HspChannel_Fix2
        StatisticsExcept = 9
    End Enum

    Public Enum Enum_HspChannel_Fix3
        Introduction = 5
    End Enum

    Public Enum Enum_HspHisGanEntDisInsNumDisp
        NonDisInsNumDisp = 0
        DisInsNumDisp = 1
    End Enum

    Public Enum Enum_HspReadMissionStdCh
        MainCh = 1
        Hsp = 2
    End Enum

    Public Enum Enum_HspStayDaysCalc
        Def = 0
        StayDaysSum = 1
    End Enum

    Public Enum Enum_ICD9Can
        NonUse = 0
        Use = 1
    End Enum

    Public Enum Enum_Insprect_Fix1
        InitDisplay = 1
    End Enum

    Public Enum Enum_LendAim_Fix1
        ReadMission = 1
        Unsorted = 3
    End Enum

    Public Enum Enum_LendITemArgStatus_Fix1
        Receiving = 3
    End Enum

    Public Enum Enum_LendItemKeepLct_Fix1
        Receiving = 3
    End Enum

    Public Enum Enum_LendPrepare_DelFlg
        NoDelFlg = 0
        DelFlg = 1
    End Enum

    Public Enum Enum_LendStat_Fix1
        Hsp = 1
        Disccharge = 2
        Receiving = 3
        Lending = 4
        Returning = 5
    End Enum

    Public Enum Enum_LendStat_Fix2
        NotLendable = 1
    End Enum

    Public Enum Enum_Lenditem
        MedicalRecord = 1
        Summary = 2
        LendItem3 = 3
        LendItem4 = 4
        LendItem5 = 5
    End Enum

    Public Enum Enum_MainDiseaseOutCome
        NonRequired = 0
        Required = 1
    End Enum

    Public Enum Enum_MdfrInsItemJudg
        Prefix = 0
        Suffix = 1
    End Enum

    Public Enum Enum_MedCostInput
        NoInput = 0
        HspNoDetail = 1
        HspDetail = 2
        HspDeptNoDetail = 3
        HspDeptDetail = 4
    End Enum

    Public Enum Enum_MngDefByoreki
        Byoreki = 0
    End Enum

    Public Enum Enum_MngDefDataTypeCd
        Hsp = 0
        HspOut = 1
        HspAndMove = 2
    End Enum

    Public Enum Enum_MngDefDate
        Hsp = 0
        HspOut = 1
        LastHspVst = 2
    End Enum

    Public Enum Enum_MngDefDoctor
        MainDoctor = 0
    End Enum

    Public Enum Enum_MngDefGetFrom
        Constant = 0
        Imp = 1
    End Enum

    Public Enum Enum_MngDefMstGetFrom
        ''' <summary>
        ''' The values skip 1, so getMngDefMstGetFrom cannot index MngDefMstGetFrom_Str by value and
        ''' uses its loop counter instead.
        ''' </summary>
        Dept = 0
        LastDept = 2
    End Enum

    Public Enum Enum_MngDefPreCd
        ''' <summary>
        ''' These two values are the possible arguments to getMngDefDate and the contents of
        ''' MngDefPreCd_ENum.
        ''' </summary>
        Hsp = 1
        Patient = 2
    End Enum

    Public Enum Enum_MngDefRecipient
        UserId = 0
    End Enum

    Public Enum Enum_MngDefText
        Byoreki = 0
    End Enum

    Public Enum Enum_MngDefToday
        SystemToday = 0
    End Enum

    Public Enum Enum_MngDef_DefDsp_Flg
        eCopy = 0
        eDefault = 1
    End Enum

    Public Enum Enum_MngItem_Com_Flg
        NonComMng = 0
        ''' <summary>
        ''' ComMng is -1, the Integer value of True in Visual Basic, in the same way as
        ''' Enum_CheckBox_Flg.CheckOn.
        ''' </summary>
        ComMng = -1
    End Enum

    Public Enum Enum_NonDsp_Flg
        Dsp = 0
        NonDsp = 1
    End Enum

    Public Enum Enum_NonPrt_Flg
        Prt = 0
        NonPrt = 1
    End Enum

    Public Enum Enum_OpeAnesthesia
        NonRequired = 0
        Required = 1
    End Enum

    Public Enum Enum_OpeScore
        NonRequired = 0
        Required = 1
    End Enum

    Public Enum Enum_Ope_Div_Fix1
        MainOpe = 1
        NextInitDislay = 9
    End Enum

    Public Enum Enum_Ope_Div_Fix2
        CalcRefrection = 1
        NonCalcREfrection = 2
    End Enum

    Public Enum Enum_Ope_Doctor_Fix1
        Surgeon = 1
    End Enum

    Public Enum Enum_PathIndication
        StartEnd = 0
        HspOut = 1
        NoCheck = 2
    End Enum

    Public Enum Enum_PatinetNoSetFlg
        NoSetting = 0
        Setting = 1
    End Enum

    Public Enum Enum_PostperativeDecease_Div_Fix1
        Hours48 = 1
        Days10 = 2
        Days30 = 3
    End Enum

    Public Enum Enum_RegPersonSet
        ChangeReg = 0
        UnCondition = 1
        CompleteReg = 2
        None = 3
    End Enum

    Public Enum Enum_RegStatus_Fix1
        Hsp = 1
        Disccharge = 2
        RegFinish = 9
    End Enum

    Public Enum Enum_RegStatus_Fix2
        ImpNonUpd = 9
    End Enum

    Public Enum Enum_Required_Flg
        NonRequired = 0
        Required = 1
    End Enum

    Public Enum Enum_SmokingChk
        Smoking = 1
        Smoked = 2
    End Enum

    Public Enum Enum_SortCare
        NoSort = 0
        Sort = 1
        SortDivDt = 2
    End Enum

    Public Enum Enum_SortDisease
        NoSort = 0
        Sort = 1
    End Enum

    Public Enum Enum_SortOpe
        NoSort = 0
        Sort = 1
        SortDivDt = 2
    End Enum

    Public Enum Enum_SortTest
        NoSort = 0
        Sort = 1
        SortDivDt = 2
    End Enum

    Public Enum Enum_SummaryMakeRetDt
        AllDpmOut = 1
        AllDpmEnd = 2
        MainDpmEnd = 3
    End Enum

    Public Enum Enum_TestDtRange
        StartEnd = 0
        HspOut = 1
        NoCheck = 2
    End Enum

    Public Enum Enum_UseInsCopy
        NonUse = 0
        Use = 1
    End Enum

    Public Enum Enum_UseLendPrepare
        NonUse = 0
        Use = 1
    End Enum

    Public Enum Enum_UseLendPrepare_Lend
        NonUse = 0
        Use = 1
    End Enum

    Public Enum Enum_UsePatientSubject
        NonUse = 0
        Use = 1
    End Enum

    Public Enum Enum_UseSubLetting
        NonUse = 0
        Use = 1
    End Enum

    Public Enum Enum_WardGrp_Fix1
        General = 1
        Spirit = 2
    End Enum

    Public Enum Enum_BRIVIVEL170F010_SetUpMode
        HspCh = 1
        Ch = 2
    End Enum

    'テストデータ設定区分
    Public Enum Enum_SetTestData
        NoData = 0      '空値
        RandomData = 1  'ランダム
        Min = 2         '最小値
        Max = 3         '最大値
    End Enum

    'スキャン使用区分
    Public Enum Enum_Scan
        NOT_USE = 0     '使用しない
        USE = 1         '使用する
    End Enum

#End Region

#Region "パス不要日数計算対象期間制御用定数"

    '定型帳票貼付 ファイル作成場所（FDR）
    Public Shared ReadOnly CST_TEMP_FDR_NM As String = "Temp"

    '定型帳票貼付 テンプレート置き場（FDR）
    Public Shared ReadOnly CST_TEMPLATE_FDR_NM As String = "Template"
    '定型帳票貼付 テンプレート置き場（FDR）
    Public Shared ReadOnly CST_CUSTOMIZE_TEMPLATE_FDR_NM As String = "CustomizeTemplate"
    '退院時サマリ貼付 手術記録選択
    Public Shared ReadOnly CST_CUSTOMIZEKJ_TEMPLATE_FDR_NM As String = "CustomizeKjTemplate"

    Public Shared ReadOnly CST_BK_FDR_NM As String = "Backup" 'バックアップ置き場(FDR)

    Public Shared ReadOnly CST_LOGFILE_NM As String = "QUAVOTEC_LOG_"     '年月と".log"が付く（他に用例なし）
    Public Shared ReadOnly CST_LOGZIP_NM As String = "QUAVOTEC_LOG.zip"   '呼び出し元なし
    Public Shared ReadOnly CST_DB_STARTSTATUS_NM As String = "StartStatus"
    Public Shared ReadOnly CST_STARTSTATUS_MANEGEMENT As String = "Management"
#End Region

#Region "固定<管理項目件数>"
    Public Const CST_SLIP_MAXDEITAL_NO As String = "Z999"
#End Region
    Public Const CST_MACRO As String = "Run_PageSet"

    Public Const CST_ENCORDING_UNICODE As String = "unicode"
    Public Const CST_ENCORDING_SHIFTJIS As String = "Shift_Jis"

    Public Const CST_BT3INI_FILENAME As String = "BT3.INI"
    Public Const CST_BTG_DBNAME As String = "BTGDB"
    Public Const CST_BG2_DBNAME As String = "BG2DB"
    Public Const CST_BG2_INST_FDR_NM As String = "BG2"

    '[共通] EXCEL出力件数
    Public Const CST_EXCEL_OUTROWS_MAXCNT As Long = 10000

    Public Shared ReadOnly CST_PASSWORD_CHAR As String = "@"

    Public Shared ReadOnly CST_AICON_COLOR As Color = Color.Fuchsia     'アイコンの透過色（MELTANIA/VELRAVELのBmpと同じ）

    Public Shared ReadOnly CST_REQUIRED_COLOR As Color = Color.Blue     'デザイナの必須ラベル色

    Public Shared ReadOnly CST_ACTIVE_BACK_COLOR As Color = Color.Fuchsia     'MELTANIA010F010と同じ
    Public Shared ReadOnly CST_INACTIVE_BACK_COLOR As Color = Color.LightGray  'MSS010F010のコメント

#Region "初期表示のコンボボックスに表示する文字列を取得する"
    ' *****************************************************************************
    ' * 管理項目固定１（初期表示）
    ' ****************************************************************************
    Public Shared Function getMngItemFix1() As DataTable
        ' Result is the blank row from getEmptyDataTable followed by one row per Enum_MngItem_Fix1
        ' value. With the single value 1 the rows are ("", "") and ("1", initial-display name).
        ' Column 0 is a String column, so each CInt code is stored as its text.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            ' Enum.GetValues returns the values sorted by unsigned magnitude, not in declaration
            ' order. For these positive values the two orders are the same.
            For Each e_Work As Enum_MngItem_Fix1 In [System].Enum.GetValues(GetType(Enum_MngItem_Fix1))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                ' The enum value doubles as the array index. An enum value with no matching slot
                ' in Default_Str would throw IndexOutOfRangeException, which the Catch rethrows
                ' unchanged.
                m_WorkRow.Item(1) = Default_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        ' Reached only when the loop finishes. Any exception leaves through the bare Throw with
        ' its original stack trace.
        Return m_WorkTable
    End Function

    ' *****************************************************************************
    ' * 管理項目状態区分１
    ' ****************************************************************************
    Public Shared Function getMngItemStatFix1() As DataTable
        ' Rows: the blank row first, then 1, 2, 3 and 9 with their names. Code 9 reads index 9 of
        ' MngItemStat_Fix1_Str, which is why that array carries blank slots 4 to 8.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_MngItemStat_Fix1 In [System].Enum.GetValues(GetType(Enum_MngItemStat_Fix1))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngItemStat_Fix1_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    ' *****************************************************************************
    ' * 管理項目状態区分２
    ' ****************************************************************************
    Public Shared Function getMngItemStatFix2() As DataTable
        ' Rows: the blank row, then code "1" with the not-lendable name.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_MngItemStat_Fix2 In [System].Enum.GetValues(GetType(Enum_MngItemStat_Fix2))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngItemStat_Fix2_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    ' *****************************************************************************
    ' * 管理項目状態区分３
    ' ****************************************************************************
    Public Shared Function getMngItemStatFix3() As DataTable
        ' Rows: the blank row, then codes 1, 2 and 3 with the three receive-status names in that
        ' order.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_MngItemStat_Fix3 In [System].Enum.GetValues(GetType(Enum_MngItemStat_Fix3))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngItemStat_Fix3_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    ' *****************************************************************************
    ' * 管理項目保管場所名１
    ' ****************************************************************************
    Public Shared Function getMngItemKeepLctFix1() As DataTable
        ' Same result as getMngItemFix1. Both read Default_Str because Enum_MngItemKeepLct_Fix1
        ' also holds only the value 1.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_MngItemKeepLct_Fix1 In [System].Enum.GetValues(GetType(Enum_MngItemKeepLct_Fix1))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Default_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    ' *****************************************************************************
    ' * 管理項目保管場所名２
    ' ****************************************************************************
    Public Shared Function getMngItemKeepLctFix2() As DataTable
        ' Rows: the blank row, then codes 1 and 2. Their names are read from
        ' MngItemKeepLct_Fix2_Str by enum value.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_MngItemKeepLct_Fix2 In [System].Enum.GetValues(GetType(Enum_MngItemKeepLct_Fix2))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngItemKeepLct_Fix2_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    '概要  : 区分1初期表示
    '*******************************************************************
    Public Shared Function getDiv1Fix1() As DataTable
        ' Same shape as getMngItemFix1: the blank row, then code "1" with the initial-display name
        ' from Default_Str.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow

        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_Div1_Fix1 In [System].Enum.GetValues(GetType(Enum_Div1_Fix1))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Default_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    '概要  : 区分2初期表示
    '*******************************************************************
    Public Shared Function getDiv2Fix1() As DataTable
        ' Identical in output to getDiv1Fix1. Only the enum walked differs, and it also holds just
        ' the value 1.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow

        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_Div2_Fix1 In [System].Enum.GetValues(GetType(Enum_Div2_Fix1))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Default_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    ' *****************************************************************************
    ' * OPK管理項目１
    ' ****************************************************************************
    Public Shared Function getOPKFix1() As DataTable
        ' Rows: the blank row, then code "1" with the name at index 1 of Opk_Fix1_Str.
        Dim m_WorkTable As DataTable
        Dim m_WorkRow As DataRow
        Try
            '戻り値のデータテーブル
            m_WorkTable = getEmptyDataTable()

            For Each e_Work As Enum_OPK_Fix1 In [System].Enum.GetValues(GetType(Enum_OPK_Fix1))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Opk_Fix1_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function


    ''' <summary>
    ''' Unlike the Fix-style getters, this builds its own table with DIVTYPE columns and no blank
    ''' row. The result is exactly three rows: 0, 1 and 2 with the combo, text and date names.
    ''' </summary>
    Public Shared Function getDivType() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(DIVTYPE_CD)
            m_WorkTable.Columns.Add(DIVTYPE_NM)

            For Each e_Work As Enum_DivType_Flg In [System].Enum.GetValues(GetType(Enum_DivType_Flg))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = DivType_Str(CInt(e_Work))

                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function

    ''' <summary>
    ''' Shared starting point for the Fix-style getters. Columns.Add with only a name creates String
    ''' columns. The single ("", "") row gives lists built on it an empty first choice. Each call
    ''' returns a new table, so callers can append rows without affecting one another.
    ''' </summary>
    Private Shared Function getEmptyDataTable() As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow
        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(FIXED_CD)
            m_WorkTable.Columns.Add(FIXED_NM)

            m_WorkRow = m_WorkTable.NewRow()
            m_WorkRow.Item(0) = ""
            m_WorkRow.Item(1) = ""

            m_WorkTable.Rows.Add(m_WorkRow)
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable
    End Function

    ''' <summary>
    ''' Enum.GetValues yields CheckOff (0) before CheckOn (-1), so the rows come out as ("0", blank
    ''' name) and then ("-1", the circle mark).
    ''' </summary>
    Public Shared Function getCheckBox() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            For Each e_Work As Enum_CheckBox_Flg In [System].Enum.GetValues(GetType(Enum_CheckBox_Flg))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow


                m_WorkRow.Item(0) = CInt(e_Work)
                ' Translates the check-box flag to an Enum_Chk index, since -1 cannot index
                ' Chk_Str. CheckOn reads index 1 and CheckOff reads index 0.
                Select Case CInt(e_Work)
                    Case CInt(Enum_CheckBox_Flg.CheckOn) : m_WorkRow.Item(1) = Chk_Str(CInt(Enum_Chk.ChkOn))  '1
                    Case CInt(Enum_CheckBox_Flg.CheckOff) : m_WorkRow.Item(1) = Chk_Str(CInt(Enum_Chk.ChkOff)) '0
                End Select

                m_WorkTable.Rows.Add(m_WorkRow)
            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function

    ''' <summary>
    ''' Enum.GetValues gives ChkOff (0) and then ChkOn (1). The first row is appended and the second
    ''' is inserted at position 0, so the final order is ("1", present) then ("0", absent).
    ''' </summary>
    Public Shared Function getExist() As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            For Each e_Work As Enum_Chk In [System].Enum.GetValues(GetType(Enum_Chk))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow


                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Umu_Str(CInt(e_Work))


                ' The first row is appended to the empty table, and every later row goes to the
                ' top. This reverses the order from Enum.GetValues.
                If m_WorkTable.Rows.Count = 0 Then
                    m_WorkTable.Rows.Add(m_WorkRow)

                Else
                    m_WorkTable.Rows.InsertAt(m_WorkRow, 0)
                End If

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable
    End Function
    ''' <summary>
    ''' Rows 0, 1 and 2 with the three lend-unit names, with no blank row. getLendUnitName builds an
    ''' identical table.
    ''' </summary>
    Public Shared Function getLendUnit() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(LENDUNIT_CD)
            m_WorkTable.Columns.Add(LENDUNIT_NM)
            For Each e_Work As Enum_LendUnit In [System].Enum.GetValues(GetType(Enum_LendUnit))
                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow
                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = LendUnit_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)
            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function

    ''' <summary>
    ''' Two rows with no blank row: ("0", match) and ("1", mismatch).
    ''' </summary>
    Public Shared Function getNotMatch() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow


        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(NOT_CD)
            m_WorkTable.Columns.Add(NOT_NM)

            For Each e_Work As Enum_NotMatch In [System].Enum.GetValues(GetType(Enum_NotMatch))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Not_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try


        Return m_WorkTable

    End Function

    ''' <summary>
    ''' The row order depends on the flag. With nullRecordFlg True: blank, then ("-1", yes), then
    ''' ("0", no). With False: ("0", no) and then ("-1", yes), because the first row is put at
    ''' position 1 of an empty table, which DataRowCollection.InsertAt treats as appending.
    ''' </summary>
    Public Shared Function getYesNo(Optional ByVal nullRecordFlg As Boolean = False) As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow


        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            If nullRecordFlg = True Then
                m_WorkRow = m_WorkTable.NewRow
                m_WorkRow.Item(0) = ""
                m_WorkRow.Item(1) = ""
                m_WorkTable.Rows.Add(m_WorkRow)
            End If

            For Each e_Work As Enum_CheckBox_Flg In [System].Enum.GetValues(GetType(Enum_CheckBox_Flg))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow


                m_WorkRow.Item(0) = CInt(e_Work)
                ' Maps CheckOn (-1) to index 1 and CheckOff (0) to index 0 of YesNo_Str, because
                ' the flag values cannot be used as indexes directly.
                Select Case CInt(e_Work)
                    Case CInt(Enum_CheckBox_Flg.CheckOn) : m_WorkRow.Item(1) = YesNo_Str(CInt(Enum_Chk.ChkOn))  '1
                    Case CInt(Enum_CheckBox_Flg.CheckOff) : m_WorkRow.Item(1) = YesNo_Str(CInt(Enum_Chk.ChkOff)) '0
                End Select

                ' When the row count is 1, the current row is appended. Otherwise it is inserted
                ' at position 1. With the leading blank row present, this puts the second enum
                ' value directly under the blank row.
                If m_WorkTable.Rows.Count = 1 Then
                    m_WorkTable.Rows.Add(m_WorkRow)

                Else
                    m_WorkTable.Rows.InsertAt(m_WorkRow, 1)
                End If

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try


        Return m_WorkTable

    End Function

    ''' <summary>
    ''' Same ordering logic as getExist but with the Exist_Str names. The result is ("1", in use)
    ''' followed by ("0", unused).
    ''' </summary>
    Public Shared Function getOnExist() As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            For Each e_Work As Enum_Chk In [System].Enum.GetValues(GetType(Enum_Chk))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = Exist_Str(CInt(e_Work))


                If m_WorkTable.Rows.Count = 0 Then
                    m_WorkTable.Rows.Add(m_WorkRow)

                Else
                    m_WorkTable.Rows.InsertAt(m_WorkRow, 0)
                End If

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable
    End Function
    ''' <summary>
    ''' Same row-order behaviour as getYesNo, traced there, but the names come from JpnYesNo_Str.
    ''' </summary>
    Public Shared Function getOnYseNo(Optional ByVal nullRecordFlg As Boolean = False) As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            If nullRecordFlg = True Then
                m_WorkRow = m_WorkTable.NewRow
                m_WorkRow.Item(0) = ""
                m_WorkRow.Item(1) = ""
                m_WorkTable.Rows.Add(m_WorkRow)
            End If

            For Each e_Work As Enum_CheckBox_Flg In [System].Enum.GetValues(GetType(Enum_CheckBox_Flg))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                Select Case CInt(e_Work)
                    Case CInt(Enum_CheckBox_Flg.CheckOn) : m_WorkRow.Item(1) = JpnYesNo_Str(CInt(Enum_Chk.ChkOn))  '1
                    Case CInt(Enum_CheckBox_Flg.CheckOff) : m_WorkRow.Item(1) = JpnYesNo_Str(CInt(Enum_Chk.ChkOff)) '0
                End Select


                If m_WorkTable.Rows.Count = 1 Then
                    m_WorkTable.Rows.Add(m_WorkRow)

                Else
                    m_WorkTable.Rows.InsertAt(m_WorkRow, 1)
                End If

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function
    ''' <summary>
    ''' One row per value of BT_Like.Enum_MatchingCriteria, with no blank row. The almost argument
    ''' only chooses between long and short names for the same codes.
    ''' </summary>
    Public Shared Function getMatchingCriteria(ByVal almost As Boolean) As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(MATCH_CD)
            m_WorkTable.Columns.Add(MATCH_NM)

            ' Each value's integer is used directly as an index into a five-element name array. A
            ' criteria value outside 0 to 4 would raise IndexOutOfRangeException, which the Catch
            ' rethrows.
            For Each e_Work As BT_Like.Enum_MatchingCriteria In [System].Enum.GetValues(GetType(BT_Like.Enum_MatchingCriteria))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                If almost Then
                    m_WorkRow.Item(1) = Match1_Str(CInt(e_Work))
                Else
                    m_WorkRow.Item(1) = Match2_Str(CInt(e_Work))

                End If


                m_WorkTable.Rows.Add(m_WorkRow)

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function


    ''' <summary>
    ''' Enum.GetValues yields NonDsp (0) and then Dsp (1). The insert-at-top logic reverses this, so
    ''' the table is ("1", show) followed by ("0", do not show).
    ''' </summary>
    Public Shared Function getDspZeroRow() As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow


        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(ZERODISPUMU_CD)
            m_WorkTable.Columns.Add(ZERODISPUMU_NM)

            For Each e_Work As Enum_DspZeroRow In [System].Enum.GetValues(GetType(Enum_DspZeroRow))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = ZeroDispUmu_Str(CInt(e_Work))

                If m_WorkTable.Rows.Count = 0 Then
                    m_WorkTable.Rows.Add(m_WorkRow)

                Else
                    m_WorkTable.Rows.InsertAt(m_WorkRow, 0)
                End If

            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function
    ''' <summary>
    ''' Rows ("1", display order) and ("2", code order), with no blank row. Index 0 of ImpDsp_Str is
    ''' skipped because the enum starts at 1.
    ''' </summary>
    Public Shared Function getImpDsporder() As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(IMPDSP_CD)
            m_WorkTable.Columns.Add(IMPDSP_NM)

            For Each e_Work As Enum_ImpDspOrder In [System].Enum.GetValues(GetType(Enum_ImpDspOrder))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = ImpDsp_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)
            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable
    End Function
    ''' <summary>
    ''' Converts the enum to its stored text: HspDt gives "0" and OutDt gives "1". A value cast from
    ''' any other integer would fall outside the array and throw.
    ''' </summary>
    Public Shared Function getBarCodeInDt(ByVal evalue As Enum_BarCodeInDt) As String

        Try

            Return BarCodeInDt(CInt(evalue))

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Rows ("1", overwrite) and ("2", do not overwrite), with no blank row.
    ''' </summary>
    Public Shared Function getOverWrite() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try

            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(OVERWRITE_CD)
            m_WorkTable.Columns.Add(OVERWRITE_NM)

            For Each e_Work As Enum_OverWrite In [System].Enum.GetValues(GetType(Enum_OverWrite))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = OverWrite(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)
            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
        Return m_WorkTable

    End Function

    ''' <summary>
    ''' Keeps only the dates whose priority class equals ePtn. Hsp yields rows 0 and 1 (admission
    ''' and discharge dates), and Patient yields row 2 (last visit date). Any other value yields a
    ''' table with columns but no rows.
    ''' </summary>
    Public Shared Function getMngDefDate(ByVal ePtn As Enum_MngDefPreCd) As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        'カウント用の変数
        Dim Cnt As Integer = -1

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(DATE_CD)
            m_WorkTable.Columns.Add(DATE_NM)

            For Each e_Work As Enum_MngDefDate In [System].Enum.GetValues(GetType(Enum_MngDefDate))

                ' Cnt starts at -1, so it is 0 on the first pass and advances with each enum
                ' value. This keeps it aligned with the positions in MngDefPreCd_ENum.
                Cnt = Cnt + 1

                '優先区分がパターンと一致する場合のみ行う
                If MngDefPreCd_ENum(Cnt) = ePtn Then

                    '戻り値データテーブル行インスタンス
                    m_WorkRow = m_WorkTable.NewRow

                    m_WorkRow.Item(0) = CInt(e_Work)
                    m_WorkRow.Item(1) = MngDefDate_Str(CInt(e_Work))
                    m_WorkTable.Rows.Add(m_WorkRow)

                End If

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable
    End Function

    ''' <summary>
    ''' 取込み元コンボボックスのデータテーブルを作成
    ''' </summary>
    ''' <param name="ePtn"></param>
    ''' <returns>取込み元コンボボックスのデータテーブル</returns>
    ''' <remarks></remarks>
    Public Shared Function getMngDefMstGetFrom(ByVal ePtn As Enum_MngDefMstGetFrom) As DataTable

        ' Returns a single row whose code is ePtn's value. Dept (0) gives ("0", department), and
        ' LastDept (2) gives ("2", last department). Any other value yields no rows.
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        'カウント用の変数
        Dim Cnt As Integer = -1

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(MNGITEMCMB_CD)
            m_WorkTable.Columns.Add(MNGITEMCMB_NM)

            For Each e_Work As Enum_MngDefMstGetFrom In [System].Enum.GetValues(GetType(Enum_MngDefMstGetFrom))

                ' Cnt follows the position in Enum.GetValues order, which is 0 for Dept and 1 for
                ' LastDept. It indexes both MngDefMstGetFrom_ENum and MngDefMstGetFrom_Str.
                Cnt = Cnt + 1

                '優先区分がパターンと一致する場合のみ行う
                If MngDefMstGetFrom_ENum(Cnt) = ePtn Then

                    '戻り値データテーブル行インスタンス
                    m_WorkRow = m_WorkTable.NewRow

                    m_WorkRow.Item(0) = CInt(e_Work)
                    ' The name comes from the loop position, not the enum value. LastDept's value
                    ' of 2 would be out of range for the two-element name array.
                    m_WorkRow.Item(1) = MngDefMstGetFrom_Str(Cnt)
                    m_WorkTable.Rows.Add(m_WorkRow)

                End If

            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable
    End Function

    ''' <summary>
    ''' Three rows, 0 to 2, with the data-type names and no blank row. Here the Return sits inside
    ''' the Try, but success and failure behave the same as in the other getters.
    ''' </summary>
    Public Shared Function getMngDefDataTypeCd() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(DATATYPE_CD)
            m_WorkTable.Columns.Add(DATATYPE_NM)

            For Each e_Work As Enum_MngDefDataTypeCd In [System].Enum.GetValues(GetType(Enum_MngDefDataTypeCd))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow

                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngDefDataTypeCd_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)

            Next
            Return m_WorkTable
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Produces the same columns and rows as getLendUnit.
    ''' </summary>
    Public Shared Function getLendUnitName() As DataTable

        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(LENDUNIT_CD)
            m_WorkTable.Columns.Add(LENDUNIT_NM)

            For Each e_Work As Enum_LendUnit In [System].Enum.GetValues(GetType(Enum_LendUnit))
                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow
                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = LendUnit_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)
            Next

        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function
    ''' <summary>
    ''' Optional blank row first, then ("0", system date) for the single Enum_MngDefToday value.
    ''' </summary>
    Public Shared Function getMngDefToday(ByVal nullRecordFlg As Boolean) As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow
        'カウント用の変数
        Dim Cnt As Integer = -1

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(DATE_CD)
            m_WorkTable.Columns.Add(DATE_NM)

            If nullRecordFlg = True Then
                m_WorkRow = m_WorkTable.NewRow
                m_WorkRow.Item(0) = ""
                m_WorkRow.Item(1) = ""
                m_WorkTable.Rows.Add(m_WorkRow)
            End If

            For Each e_Work As Enum_MngDefToday In [System].Enum.GetValues(GetType(Enum_MngDefToday))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow


                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngDefToday_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)

            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function

    ''' <summary>
    ''' Optional blank row first, then ("0", login user) for the single Enum_MngDefRecipient value.
    ''' </summary>
    Public Shared Function getMngDefRecipient(ByVal nullRecordFlg As Boolean) As DataTable
        Dim m_WorkTable As New DataTable
        Dim m_WorkRow As DataRow
        'カウント用の変数
        Dim Cnt As Integer = -1

        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(RECIPIENT_CD)
            m_WorkTable.Columns.Add(RECIPIENT_NM)

            If nullRecordFlg = True Then
                m_WorkRow = m_WorkTable.NewRow
                m_WorkRow.Item(0) = ""
                m_WorkRow.Item(1) = ""
                m_WorkTable.Rows.Add(m_WorkRow)
            End If


            For Each e_Work As Enum_MngDefRecipient In [System].Enum.GetValues(GetType(Enum_MngDefRecipient))

                '戻り値データテーブル行インスタンス
                m_WorkRow = m_WorkTable.NewRow


                m_WorkRow.Item(0) = CInt(e_Work)
                m_WorkRow.Item(1) = MngDefRecipent_Str(CInt(e_Work))
                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            ' 例外エラー
            Throw
        End Try

        Return m_WorkTable

    End Function

    ''' <summary>
    ''' CheckBox_Flgの表示名称を取得
    ''' </summary>
    ''' <returns>CheckBox_Flgの表示名称の入ったDataTable</returns>
    ''' <remarks></remarks>
    Public Shared Function getChkCmbName() As DataTable

        'CheckBox_Flgコンボボックス専用定数を使用
        Dim m_WorkTable As New DataTable

        Dim m_WorkRow As DataRow
        ' The explicit order fixes the rows as -1, 0, 1 (checked, unchecked, no update).
        ' Enum.GetValues would instead return 0, 1, -1, sorted by unsigned magnitude.
        Dim m_WorkCnfKbn() As Enum_NullUpd_CheckBox = {
                        Enum_NullUpd_CheckBox.eCheck,
                        Enum_NullUpd_CheckBox.eNoCheck,
                        Enum_NullUpd_CheckBox.eNoUpd}
        Dim m_kbn As Enum_NullUpd_CheckBox
        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            For Each m_kbn In m_WorkCnfKbn
                m_WorkRow = m_WorkTable.NewRow()
                m_WorkRow.Item(0) = CInt(m_kbn)
                ' Maps each value to a fixed slot in ChkCmb_Str. The values -1, 0 and 1 cannot be
                ' used as indexes in that order, so each case names its slot.
                Select Case CInt(m_kbn)
                    Case CInt(Enum_NullUpd_CheckBox.eCheck)
                        m_WorkRow.Item(1) = ChkCmb_Str(0)
                    Case CInt(Enum_NullUpd_CheckBox.eNoCheck)
                        m_WorkRow.Item(1) = ChkCmb_Str(1)
                    Case CInt(Enum_NullUpd_CheckBox.eNoUpd)
                        m_WorkRow.Item(1) = ChkCmb_Str(2)
                End Select
                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            'エラーの場合例外をthrow
            Throw
        End Try
        Return m_WorkTable
    End Function

    ''' <summary>
    ''' 印刷用CheckBox_Flgの表示名称を取得
    ''' </summary>
    ''' <returns>印刷用CheckBox_Flgの表示名称の入ったDataTable</returns>
    ''' <remarks></remarks>
    Public Shared Function getChkCmbPrint() As DataTable

        'CheckBox_Flgコンボボックス専用定数を使用
        Dim m_WorkTable As New DataTable

        Dim m_WorkRow As DataRow
        ' Same explicit order as getChkCmbName: checked, unchecked, no update. This version reads
        ' the print names.
        Dim m_WorkCnfKbn() As Enum_NullUpd_CheckBox = {
                        Enum_NullUpd_CheckBox.eCheck,
                        Enum_NullUpd_CheckBox.eNoCheck,
                        Enum_NullUpd_CheckBox.eNoUpd}
        Dim m_kbn As Enum_NullUpd_CheckBox
        Try
            '戻り値のデータテーブルにカラムを生成
            m_WorkTable.Columns.Add(CHK_CD)
            m_WorkTable.Columns.Add(CHK_NM)

            For Each m_kbn In m_WorkCnfKbn
                m_WorkRow = m_WorkTable.NewRow()
                m_WorkRow.Item(0) = CInt(m_kbn)
                ' Checked prints as the circle mark, unchecked as an empty string, and no update
                ' with its own label. These come from slots 0, 1 and 2 of ChkCmbPrint_Str.
                Select Case CInt(m_kbn)
                    Case CInt(Enum_NullUpd_CheckBox.eCheck)
                        m_WorkRow.Item(1) = ChkCmbPrint_Str(0)
                    Case CInt(Enum_NullUpd_CheckBox.eNoCheck)
                        m_WorkRow.Item(1) = ChkCmbPrint_Str(1)
                    Case CInt(Enum_NullUpd_CheckBox.eNoUpd)
                        m_WorkRow.Item(1) = ChkCmbPrint_Str(2)
                End Select
                m_WorkTable.Rows.Add(m_WorkRow)
            Next
        Catch ex As Exception
            'エラーの場合例外をthrow
            Throw
        End Try
        Return m_WorkTable
    End Function

#End Region


#End Region

End Class
