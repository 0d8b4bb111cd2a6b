Option Explicit On
Option Strict On

Imports System.Drawing
Imports VELRAVEL.Common

''' <summary>
''' 定数クラス
''' </summary>
''' <remarks></remarks>
Public Class clsVELRAVELConst

    ''' <summary>
    ''' 貸出コンボの貸出コード
    ''' </summary>
    Public Const LENDCMB_LEND As String = "XX"

    ''' <summary>
    ''' 日付書式
    ''' </summary>
    Public Const CST_YYYYMMDD_FORMAT As String = "yyyy/MM/dd"

    ''' <summary>
    ''' 日時書式
    ''' </summary>
    Public Const CST_YYYYMMDDHHMMSS_FORMAT As String = "G"

    ''' <summary>
    ''' 件数書式
    ''' </summary>
    Public Const CST_KENSU_FORMAT As String = "#,##0"

    ''' <summary>
    ''' テンポラリフォルダ名
    ''' </summary>
    Public Shared ReadOnly CST_TEMP_FDR_NM As Object =
        My.Computer.FileSystem.CombinePath(Application.StartupPath, "Temp")

    ''' <summary>
    ''' テンプレートフォルダ名
    ''' </summary>
    Public Shared ReadOnly CST_TEMPLATE_FDR_NM As Object =
        My.Computer.FileSystem.CombinePath(Application.StartupPath, "Template")

    ''' <summary>
    ''' カスタマイズされたテンプレートフォルダ名
    ''' </summary>
    Public Shared ReadOnly CST_CUSTOMIZE_TEMPLATE_FDR_NM As Object =
           My.Computer.FileSystem.CombinePath(CStr(CST_TEMPLATE_FDR_NM), "CustomizeTemplate")

    ''' <summary>
    ''' バックアップフォルダ名
    ''' </summary>
    Public Shared ReadOnly CST_BK_FDR_NM As String =
        My.Computer.FileSystem.CombinePath(Application.StartupPath, "Backup")

    ''' <summary>
    ''' ログファイル名
    ''' </summary>
    Public Shared ReadOnly CST_LOGFILE_NM As String = My.Application.Info.AssemblyName & ".log"

    ''' <summary>
    ''' zip化されたログファイル名
    ''' </summary>
    Public Shared ReadOnly CST_LOGZIP_NM As String = My.Application.Info.AssemblyName & ".zip"

    ''' <summary>
    ''' 起動ステータスのパラメーター名
    ''' </summary>
    Public Shared ReadOnly CST_DB_STARTSTATUS_NM As String = "StartStatus"

    ''' <summary>
    ''' 在院患者一覧の起動ステータス
    ''' </summary>
    Public Shared ReadOnly CST_STARTSTATUS_MANEGEMENT As String = "Management"

    ''' <summary>
    ''' パスワード検索用文字
    ''' </summary>
    Public Shared ReadOnly CST_PASSWORD_CHAR As String = "パスワード"

    ''' <summary>
    ''' 必須項目アイコンの色
    ''' </summary>
    Public Shared ReadOnly CST_AICON_COLOR As Color = Color.Red

    ''' <summary>
    ''' 必須項目の色
    ''' </summary>
    Public Shared ReadOnly CST_REQUIRED_COLOR As Color = Color.Salmon

    ''' <summary>
    ''' アクティブ項目の背景色
    ''' </summary>
    Public Shared ReadOnly CST_ACTIVE_BACK_COLOR As Color = Color.FromName("Window")

    ''' <summary>
    ''' 非アクティブ項目の背景色
    ''' </summary>
    Public Shared ReadOnly CST_INACTIVE_BACK_COLOR As Color = Color.FromName("Control")

    ''' <summary>
    ''' 最小日付
    ''' </summary>
    Public Shared ReadOnly DATE_MIN As Date = New Date(1900, 01, 01)

    ''' <summary>
    ''' 最大日付
    ''' </summary>
    Public Shared ReadOnly DATE_MAX As Date = New Date(9998, 12, 31)

    ''' <summary>
    ''' 最大貸出日数
    ''' </summary>
    Public Shared ReadOnly CST_LENDDAYS_MAX As Integer = 99

    ''' <summary>
    ''' 病室状況画面ホスト名
    ''' </summary>
    Public Shared ReadOnly CST_HOST_NM As String = "BRIVIVEL140S010"

    ''' <summary>
    ''' 患者属性選択画面転科あり時のボタンの背景色
    ''' </summary>
    Public Shared ReadOnly CST_DEPT_COLOR As Color = Color.Khaki

    ''' <summary>
    ''' 患者属性選択画面他院ありのボタンの背景色
    ''' </summary>
    Public Shared ReadOnly CST_HOSP_COLOR As Color = Color.SteelBlue

    ''' <summary>
    ''' 患者属性選択画面空床ありのボタンの背景色
    ''' </summary>
    Public Shared ReadOnly CST_PATIENT_COLOR As Color = Color.SpringGreen

    ''' <summary>
    ''' 主治医移行時の背景色
    ''' </summary>
    Public Shared ReadOnly CST_TO_MAINDOCTOR_COLOR As Color = Color.Khaki

    ''' <summary>
    ''' 主治医移行元の背景色
    ''' </summary>
    Public Shared ReadOnly CST_FROM_MAINDOCTOR_COLOR As Color = Color.SpringGreen

    ''' <summary>
    ''' 検索項目のアクティブ色
    ''' </summary>
    Public Shared ReadOnly CST_SEARCH_ACTIVE_COLOR As Color = Color.NavajoWhite

    ''' <summary>
    ''' 選択入力項目の色
    ''' </summary>
    Public Shared ReadOnly CST_OPTIONAL_REQUIRED_COLOR As Color

    ''' <summary>
    ''' BRIVIVEL110F010の画面ID
    ''' </summary>
    Public Shared ReadOnly CST_BRIVIVEL110F010_ID As String = "BRIVIVEL110F010"

    ''' <summary>
    ''' BRIVIVEL140F010の画面ID
    ''' </summary>
    Public Shared ReadOnly CST_BRIVIVEL140F010_ID As String = "BRIVIVEL140F010"

    ''' <summary>
    ''' 患者管理連携状況フラグ（F)
    ''' </summary>
    Public Shared ReadOnly CST_MNGSIGN_F As String = "F"

    ''' <summary>
    ''' 患者管理連携状況フラグ（U)
    ''' </summary>
    Public Shared ReadOnly CST_MNGSIGN_U As String = "U"

    ''' <summary>
    ''' 患者管理連携状況フラグ（A)
    ''' </summary>
    Public Shared ReadOnly CST_MNGSIGN_A As String = "A"


    ''' <summary>
    ''' 参照用ボタン1が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_DSP_GRP1_FLG As String = "1"

    ''' <summary>
    ''' 参照用ボタン2が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_DSP_GRP2_FLG As String = "2"

    ''' <summary>
    ''' 参照用ボタン3が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_DSP_GRP3_FLG As String = "3"

    ''' <summary>
    ''' 参照用ボタン4が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_DSP_GRP4_FLG As String = "4"

    ''' <summary>
    ''' 参照用ボタン5が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_DSP_GRP5_FLG As String = "5"

    ''' <summary>
    ''' 日付改変ボタン1が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR1_BTN As String = "M1"

    ''' <summary>
    ''' 日付改変ボタン2が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR2_BTN As String = "M2"

    ''' <summary>
    ''' 日付改変ボタン3が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR3_BTN As String = "M3"

    ''' <summary>
    ''' 日付改変ボタン4が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR4_BTN As String = "M4"

    ''' <summary>
    ''' 日付改変ボタン5が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR5_BTN As String = "M5"

    ''' <summary>
    ''' 日付改変ボタン6が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR6_BTN As String = "M6"

    ''' <summary>
    ''' 日付改変ボタン7が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR7_BTN As String = "M7"

    ''' <summary>
    ''' 日付改変ボタン8が押された場合
    ''' </summary>
    Public Shared ReadOnly CST_MDFR8_BTN As String = "M8"

    ''' <summary>
    ''' 日齢最大値
    ''' </summary>
    Public Shared ReadOnly CST_DAYAGE_MAX As Integer = 27

    ''' <summary>
    ''' 死亡の背景色（院内）
    ''' </summary>
    Public Shared ReadOnly CST_DEATH_INSIDE_BACKCOLOR As Color = Color.LightGray

    ''' <summary>
    ''' 死亡の背景色（院外）
    ''' </summary>
    Public Shared ReadOnly CST_DEATH_OUTSIDE_BACKCOLOR As Color = Color.Gainsboro

    ''' <summary>
    ''' Mdbパスワード
    ''' </summary>
    Public Shared ReadOnly CST_MDB_PASSWORD As String = "<MDB_PASSWORD>"

    ''' <summary>
    ''' Mdbからのデータコピーで削除するテーブル名
    ''' </summary>
    Public Shared ReadOnly CST_MDB_DPCMDLNAME As String = "MSS022"

    ''' <summary>
    ''' DPC請求用規定値
    ''' </summary>
    Public Shared ReadOnly CST_MSS010_STAENDDIF As String = "10e_others"

#Region "Enum"

    ''' <summary>
    ''' 選択区分（空白あり）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Chk
        ''' <summary>
        ''' 空白以外
        ''' </summary>
        ChkOn = 1
        ''' <summary>
        ''' 空白
        ''' </summary>
        ChkOff = 0
    End Enum

    ''' <summary>
    ''' 項目の入力種別
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DivType_Flg
        ''' <summary>
        ''' Cmb_Type is 0, the value of an unassigned Enum_DivType_Flg, so an item whose type
        ''' was never set is treated as a combo.
        ''' </summary>
        Cmb_Type = 0
        Txt_Type = 1
        Date_Type = 2
    End Enum

    ''' <summary>
    ''' フリーコンボ種別
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_FreeCmb_Flg
        ''' <summary>
        ''' Numbering starts at 1, so an unassigned variable holds 0 and matches no member.
        ''' </summary>
        ItemFreeCmb1 = 1
        ItemFreeCmb2 = 2
        LendFreeCmb1 = 3
        LendFreeCmb2 = 4
    End Enum

    ''' <summary>
    ''' マスタ制御書き込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_OverWrite
        ''' <summary>
        ''' Neither member is 0, so a flag that was never set equals neither OverWrite nor
        ''' NonOverWrite.
        ''' </summary>
        OverWrite = 1
        NonOverWrite = 2
    End Enum

    ''' <summary>
    ''' 移行方式
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ImpMethod
        ''' <summary>
        ''' These are explicit codes, not positions. A new member needs its own unused number.
        ''' </summary>
        HspOut = 1
        Out = 2
        HspOutMove = 3
    End Enum

    ''' <summary>
    ''' 移行データ重複区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ImpDuplicate
        ''' <summary>
        ''' 0 is not a member, so an unset duplicate flag is neither NoDuplicate nor Duplicate.
        ''' </summary>
        NoDuplicate = 1
        Duplicate = 2
    End Enum

    ''' <summary>
    ''' 患者属性選択画面転科あり時処理方式設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Enum Enum_ChangeDeptStrAndEndRelaShip
        ''' <summary>
        ''' ChangeDeptEqual is 0, so it is what an unset setting means.
        ''' </summary>
        ChangeDeptEqual = 0
        ChangeDeptShift = 1
    End Enum

    ''' <summary>
    ''' 0件行の表示区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DspZeroRow
        ''' <summary>
        ''' Here 0 hides zero-count rows. Enum_NonDsp_Flg uses the opposite sense, where 0
        ''' shows, so the two must not be swapped.
        ''' </summary>
        NonDsp = 0
        Dsp = 1
    End Enum

    ''' <summary>
    ''' 移行データ表示順
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ImpDspOrder
        ''' <summary>
        ''' Starts at 1, so an unset order matches neither Dsp nor Cd.
        ''' </summary>
        Dsp = 1
        Cd = 2
    End Enum

    ''' <summary>
    ''' 在院記録表示要素：医療費負担者番号
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspHisGanEntDisInsNumDisp
        ''' <summary>
        ''' NonDisInsNumDisp is 0, so the number stays hidden unless this is set to 1.
        ''' </summary>
        NonDisInsNumDisp = 0
        DisInsNumDisp = 1
    End Enum

    ''' <summary>
    ''' 退院サマリ作成禁止日付
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_SummaryMakeRetDt
        ''' <summary>
        ''' 0 is not defined, so an unset date rule matches none of the three.
        ''' </summary>
        AllDpmOut = 1
        AllDpmEnd = 2
        MainDpmEnd = 3
    End Enum

    ''' <summary>
    ''' 貸出物品返却日
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendItemReturnDt
        ''' <summary>
        ''' Starts at 1, and 0 is not a member.
        ''' </summary>
        LendItemRetDtOut = 1
        LendItemRetDtEnd = 2
    End Enum

    ''' <summary>
    ''' BRIVIVEL170F010の設定モード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_BRIVIVEL170F010_SetUpMode
        ''' <summary>
        ''' HspCh and Ch are 1 and 2, and 0 selects neither mode.
        ''' </summary>
        HspCh = 1
        Ch = 2
    End Enum

    ''' <summary>
    ''' 退院サマリ起算日更新区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ImpSummaryReceiveUpd
        ''' <summary>
        ''' NoUpd is 0, so the date is left alone unless Upd is set explicitly.
        ''' </summary>
        NoUpd = 0
        Upd = 1
    End Enum

    ''' <summary>
    ''' 退院サマリ承認日更新区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ImpSummaryApprovalUpd
        ''' <summary>
        ''' This has the same 0/1 shape as Enum_ImpSummaryReceiveUpd, but it is a separate type.
        ''' Option Strict requires an explicit conversion between the two.
        ''' </summary>
        NoUpd = 0
        Upd = 1
    End Enum

    ''' <summary>
    ''' チェックボックスの値
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_CheckBox_Flg
        ''' <summary>
        ''' CheckOn is -1 because CInt(True) is -1 in Visual Basic, so a converted Boolean
        ''' compares equal. It is not interchangeable with Enum_Chk.ChkOn, which is 1.
        ''' </summary>
        CheckOff = 0 '空白
        CheckOn = -1 '空白以外
    End Enum

    ''' <summary>
    ''' 一致区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_NotMatch
        ''' <summary>
        ''' Match is 0, so an unset result reads as a match.
        ''' </summary>
        Match = 0
        NotMatch = 1
    End Enum

    ''' <summary>
    ''' 貸出状態区分（1：入院、2：退院、3：受付、4：貸出、5：返却）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendStat_Fix1
        ''' <summary>
        ''' The five states run from 1 to 5. Hsp and Disccharge share their numbers with
        ''' Enum_RegStatus_Fix1, but the types are distinct, and a value moves between them only
        ''' through an explicit conversion.
        ''' </summary>
        Hsp = 1
        Disccharge = 2
        Receiving = 3
        Lending = 4
        Returning = 5
    End Enum

    ''' <summary>
    ''' 貸出状態区分（1:貸出対象外）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendStat_Fix2
        ''' <summary>
        ''' The value 1 is also Enum_LendStat_Fix1.Hsp. Which meaning applies depends on the
        ''' enum the value is compared with.
        ''' </summary>
        NotLendable = 1
    End Enum

    ''' <summary>
    ''' 貸出目的区分（1：再入院、3：未分類）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendAim_Fix1
        ''' <summary>
        ''' 2 is not a member. Converting 2 to this enum raises no error, but it then equals
        ''' neither ReadMission nor Unsorted.
        ''' </summary>
        ReadMission = 1
        Unsorted = 3
    End Enum

    ''' <summary>
    ''' 貸出物品状態区分(3:受付)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendITemArgStatus_Fix1
        ''' <summary>
        ''' This single-member enum holds the one code compared against. 3 is the same number as
        ''' Enum_LendStat_Fix1.Receiving.
        ''' </summary>
        Receiving = 3
    End Enum

    ''' <summary>
    ''' 貸出物品保管場所区分（3:受付）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendItemKeepLct_Fix1
        ''' <summary>
        ''' 3 matches Receiving in Enum_LendITemArgStatus_Fix1 and Enum_LendStat_Fix1.
        ''' </summary>
        Receiving = 3
    End Enum

    ''' <summary>
    ''' 貸出物品
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Lenditem
        '診療録
        MedicalRecord = 1
        'サマリー
        Summary = 2
        '貸出物品三
        LendItem3 = 3
        '貸出物品四
        LendItem4 = 4
        '貸出物品五
        LendItem5 = 5
    End Enum

    ''' <summary>
    ''' バーコード有無区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_BarCodeCan
        ''' <summary>
        ''' None is 0, so an unset value means no barcode.
        ''' </summary>
        None = 0
        Exist = 1
    End Enum

    ''' <summary>
    ''' バーコードGET時対象期間内判定外要素（0:入院年月日 1:外泊開始日）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_BarCodeInDt
        ''' <summary>
        ''' HspDt is 0 and so is the default.
        ''' </summary>
        HspDt = 0
        OutDt = 1
    End Enum

    ''' <summary>
    ''' 生年月日入力方式（0:西暦、1:和暦）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_BirthDtInput
        ''' <summary>
        ''' Ad is 0, so an unset input mode is the Western calendar.
        ''' </summary>
        Ad = 0
        Jp = 1
    End Enum

    ''' <summary>
    ''' 性別（1：男、2：女）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Gender
        ''' <summary>
        ''' 0 is not a member, so an unset gender is neither Man nor Woman.
        ''' </summary>
        Man = 1
        Woman = 2
    End Enum

    ''' <summary>
    ''' 病棟群区分（1：一般、2：精神）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_WardGrp_Fix1
        ''' <summary>
        ''' Starts at 1, and 0 names no ward group.
        ''' </summary>
        General = 1
        Spirit = 2
    End Enum

    ''' <summary>
    ''' 診療科区分（1:転科、2：診療科、9：保留）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspChannel_Fix1
        ''' <summary>
        ''' HoldDept is 9, the same number as Enum_HspChannel_Fix2.StatisticsExcept. The two
        ''' names describe the one code in different contexts.
        ''' </summary>
        ChangeDept = 1
        Clinic = 2
        HoldDept = 9
    End Enum

    ''' <summary>
    ''' 診療科区分9:統計対象外
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspChannel_Fix2
        ''' <summary>
        ''' This shares 9 with Enum_HspChannel_Fix1.HoldDept.
        ''' </summary>
        StatisticsExcept = 9
    End Enum


    ''' <summary>
    ''' 診療科区分（5：紹介）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspChannel_Fix3
        ''' <summary>
        ''' 5 is also Enum_DiscchargeCannel_fix2.Introduction. Both sides use the same code
        ''' number.
        ''' </summary>
        Introduction = 5
    End Enum

    ''' <summary>
    ''' 手術区分(1：主手術、9：初期表示)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Ope_Div_Fix1
        ''' <summary>
        ''' 9 marks the initial-display entry, not a ninth kind of operation. Values 2 to 8 are
        ''' unused here.
        ''' </summary>
        MainOpe = 1
        NextInitDislay = 9
    End Enum

    ''' <summary>
    ''' 手術種別区分(1:計算対象手術、2：計算非対象手術)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Ope_Div_Fix2
        ''' <summary>
        ''' Starts at 1, so an unset type is neither calculated nor excluded.
        ''' </summary>
        CalcRefrection = 1
        NonCalcREfrection = 2
    End Enum

    ''' <summary>
    ''' 手術医師区分（1：術者）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Ope_Doctor_Fix1
        ''' <summary>
        ''' This holds a single code, 1, for the surgeon.
        ''' </summary>
        Surgeon = 1
    End Enum

    ''' <summary>
    ''' 病名区分(1:主傷病、9:初期表示)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Disease_Div_Fix1
        ''' <summary>
        ''' Same layout as Enum_Ope_Div_Fix1: 1 is the main entry and 9 is the initial display.
        ''' </summary>
        MainDisease = 1
        NextInitDisplay = 9
    End Enum


    ''' <summary>
    ''' 死亡時期区分(1:来院時、2:24時間以内、3:48時間以内)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Decease_Div_Fix1
        ''' <summary>
        ''' The numbers rise with the time window: arrival, then 24 hours, then 48 hours.
        ''' </summary>
        Arrival = 1
        WithIn24 = 2
        WithIn48 = 3
    End Enum

    ''' <summary>
    ''' 手術後死亡区分(1:48時間以内、2:10日以内、3:30日以内)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_PostperativeDecease_Div_Fix1
        ''' <summary>
        ''' The numbers rise with the time window: 48 hours, 10 days, 30 days.
        ''' </summary>
        Hours48 = 1
        Days10 = 2
        Days30 = 3
    End Enum

    ''' <summary>
    ''' 死亡場所区分(1:院内)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Decease_Lct_Fix1
        ''' <summary>
        ''' This holds a single code, 1, for inside the hospital.
        ''' </summary>
        Hsp = 1
    End Enum

    ''' <summary>
    ''' 必須区分(0:任意、1:必須)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Required_Flg
        ''' <summary>
        ''' NonRequired is 0, so an item is optional unless marked 1.
        ''' </summary>
        NonRequired = 0
        Required = 1
    End Enum

    ''' <summary>
    ''' 主傷病転帰有無(無：区分=0、有：区分=1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_MainDiseaseOutCome
        ''' <summary>
        ''' Same 0/1 values as Enum_Required_Flg, but a separate type.
        ''' </summary>
        NonRequired = 0
        Required = 1
    End Enum

    ''' <summary>
    ''' 手術麻酔有無(無：区分=0、有：区分=1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_OpeAnesthesia
        ''' <summary>
        ''' Same 0/1 values as Enum_Required_Flg, but a separate type.
        ''' </summary>
        NonRequired = 0
        Required = 1
    End Enum

    ''' <summary>
    ''' 手術スコア有無(無：区分=0、有：区分=1)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_OpeScore
        ''' <summary>
        ''' Same 0/1 values as Enum_Required_Flg, but a separate type.
        ''' </summary>
        NonRequired = 0
        Required = 1
    End Enum

    ''' <summary>
    ''' 喫煙区分(1:喫煙している、2: 過去に喫煙していた)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_SmokingChk
        ''' <summary>
        ''' 0 is not a member, so a value of 0 matches neither Smoking nor Smoked.
        ''' </summary>
        Smoking = 1
        Smoked = 2
    End Enum

    ''' <summary>
    ''' 帝王切開区分(1:帝王切開あり)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Caesarean_Fix1
        ''' <summary>
        ''' This holds a single code, 1. Any other value is not CaesareanOn.
        ''' </summary>
        CaesareanOn = 1
    End Enum

    ''' <summary>
    ''' 術前日数の計算区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_PreOpeCalcSel
        ''' <summary>
        ''' StartHsp is 0 and is the default calculation.
        ''' </summary>
        StartHsp = 0
        StartHspPlus = 1
    End Enum

    ''' <summary>
    ''' 術後日数の計算区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_AfterOpeCalcSel
        ''' <summary>
        ''' OutStart is 0 and is the default calculation.
        ''' </summary>
        OutStart = 0
        OutStartPlus = 1
    End Enum


    ''' <summary>
    ''' 診療期間判定区分(0:開始期間=終了期間、1:開始期間 &lt; 終了期間　2:開始期間 &lt; 終了期間+1
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspDaysCalc
        ''' <summary>
        ''' The three values follow the rule in the summary. 0 requires start to equal end, 1
        ''' requires start before end, and 2 compares start with end plus one.
        ''' </summary>
        StrEndEqual = 0
        StrEndPlus = 1
        StrEndOutPlus = 2
    End Enum

    ''' <summary>
    ''' 在院期間判定区分(0:在院期間集計区分を判定、1:在院期間合計を強制使用)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspStayDaysCalc
        ''' <summary>
        ''' The brackets only escape the identifier. The member is still referred to as Def,
        ''' with value 0.
        ''' </summary>
        [Def] = 0
        StayDaysSum = 1
    End Enum

    ''' <summary>
    ''' 再入院判定基準（1：主診療科、2：入院）
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_HspReadMissionStdCh
        ''' <summary>
        ''' Starts at 1, so 0 selects neither basis.
        ''' </summary>
        MainCh = 1
        Hsp = 2
    End Enum

    ''' <summary>
    ''' ケア日範囲指定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_CareDtRange
        ''<value>移動期間</value>
        StartEnd = 0
        ''<value>入院外泊期間</value>
        HspOut = 1
        ''<value>期間チェックなし</value>
        NoCheck = 2
    End Enum

    ''' <summary>
    ''' 病名日範囲指定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DiseaseDtRange
        ''<value>移動期間</value>
        StartEnd = 0
        ''<value>入院外泊期間</value>
        HspOut = 1
    End Enum

    ''' <summary>
    ''' Cb日範囲指定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_CbDtRange
        ''<value>移動期間</value>
        StartEnd = 0
        ''<value>入院外泊期間</value>
        HspOut = 1
    End Enum

    ''' <summary>
    ''' 検査日範囲指定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_TestDtRange
        ''<value>移動期間</value>
        StartEnd = 0
        ''<value>入院外泊期間</value>
        HspOut = 1
        ''<value>期間チェックなし</value>
        NoCheck = 2
    End Enum

    ''' <summary>
    ''' 病理日範囲指定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_PathIndication
        ''<value>移動期間</value>
        StartEnd = 0
        ''<value>入院外泊期間</value>
        HspOut = 1
        ''<value>期間チェックなし</value>
        NoCheck = 2
    End Enum

    ''' <summary>
    ''' 登録状態区分(1：入院、2：退院、9：登録完了)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_RegStatus_Fix1
        ''' <summary>
        ''' RegFinish is 9, which leaves 3 to 8 unused. The same 9 appears as
        ''' Enum_RegStatus_Fix2.ImpNonUpd.
        ''' </summary>
        Hsp = 1
        Disccharge = 2
        RegFinish = 9
    End Enum

    ''' <summary>
    ''' 登録状態区分(9：導入移行時は更新しない)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_RegStatus_Fix2
        ''' <summary>
        ''' This shares 9 with Enum_RegStatus_Fix1.RegFinish.
        ''' </summary>
        ImpNonUpd = 9
    End Enum

    ''' <summary>
    ''' Cb入力区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_CbInput
        ''' <summary>
        ''' CbInputNon is 0 and is the default.
        ''' </summary>
        CbInputNon = 0
        CbInput = 1
    End Enum

    ''' <summary>
    ''' ICD9使用区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ICD9Can
        ''' <summary>
        ''' NonUse is 0, so ICD9 is off unless set to 1.
        ''' </summary>
        NonUse = 0
        Use = 1
    End Enum

    ''' <summary>
    ''' 登録状態区分(1：予定、2：完了、9：抽出対象外)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ClrRegStatus_Fix1
        ''' <summary>
        ''' NotExtract is 9, apart from the 1 and 2 used for plan and finish.
        ''' </summary>
        Plan = 1
        Finish = 2
        NotExtract = 9
    End Enum

    ''' <summary>
    ''' 救急入外区分指定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_EmergencyInputRange
        ''<value>移動期間</value>
        StartEnd = 0
        ''<value>入院外泊期間</value>
        HspOut = 1
    End Enum

    ''' <summary>
    ''' 病名登録区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DiseaseCnrRegSet
        ''' <summary>
        ''' Starts at 1, so an unset value registers under none of the three.
        ''' </summary>
        AllDisease = 1
        MainDisease = 2
        NoDisease = 3
    End Enum

    ''' <summary>
    ''' 救急区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_EmergencyInput
        ''' <summary>
        ''' EmergenInputNon is 0 and is the default.
        ''' </summary>
        EmergenInputNon = 0
        EmergenInput = 1
    End Enum

    ''' <summary>
    ''' 検査区分(1：初期表示)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_Insprect_Fix1
        InitDisplay = 1
    End Enum

    ''' <summary>
    ''' 診療科変更時判定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ChDoctorStrAndEndInput
        ''' <summary>
        ''' ChDocInputNon is 0 and is the default.
        ''' </summary>
        ChDocInputNon = 0
        ChDocInput = 1
    End Enum

    ''' <summary>
    ''' ケア処置区分(1：初期表示)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_CareDisposal_Fix1
        InitDisplay = 1
    End Enum

    ''' <summary>
    ''' 退院転帰区分(3：死亡)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DiscchargeOutcome_Fix1
        Decease = 3
    End Enum

    ''' <summary>
    ''' 退院経路区分(1：転科、3：死亡)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DiscchargeCannel_Fix1
        ''' <summary>
        ''' 3 is also Enum_DiscchargeOutcome_Fix1.Decease. The route and the outcome use the
        ''' same number for death.
        ''' </summary>
        ChangeDept = 1
        Decease = 3
    End Enum

    ''' <summary>
    ''' 退院経路区分(5：紹介)
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DiscchargeCannel_fix2
        Introduction = 5
    End Enum

    ''' <summary>
    ''' 貸出単位区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendUnit
        ''' <summary>
        ''' Each_Dept is 0, so an unset lending unit is per department.
        ''' </summary>
        Each_Dept = 0
        Each_Hosp = 1
        Each_Patient = 2
    End Enum

    ''' <summary>
    ''' 患者情報移行時の更新判定
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_LendItemReceiveUpd
        NoUpd = 0
        Upd = 1
    End Enum

    ''' <summary>
    ''' 医療費入力区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_MedCostInput
        ''' <summary>
        ''' The values run from 0 to 4. NoInput is 0 and so is the default.
        ''' </summary>
        NoInput = 0
        HspNoDetail = 1
        HspDetail = 2
        HspDeptNoDetail = 3
        HspDeptDetail = 4
    End Enum

    ''' <summary>
    ''' 患者情報移行時の更新判定
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_MedCostMngDivUpd
        NoUpd = 0
        Upd = 1

    End Enum


    ''' <summary>
    ''' 表示区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_NonDsp_Flg
        ''' <summary>
        ''' Here 0 shows the item. This is the reverse of Enum_DspZeroRow, where 0 hides.
        ''' </summary>
        Dsp = 0
        NonDsp = 1
    End Enum

    ''' <summary>
    ''' 出力区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_NonPrt_Flg
        ''' <summary>
        ''' Prt is 0, so output happens unless NonPrt is set.
        ''' </summary>
        Prt = 0
        NonPrt = 1
    End Enum

    ''' <summary>
    ''' 診療科、手術等取り込み時のダイアログ制御
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_EqualDeptIcd9OpeImp
        ''' <summary>
        ''' The four import-dialog enums below share one layout: 0 adds, 1 replaces, 2 does not
        ''' register.
        ''' </summary>
        AppOpe = 0
        RepOpe = 1
        NoRegOpe = 2
    End Enum

    ''' <summary>
    ''' 診療科、ケア、措置等取り込み時のダイアログ制御
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_EqualDeptIcd9CareImp
        AddCare = 0
        RepCare = 1
        NoRegCare = 2
    End Enum

    ''' <summary>
    ''' 診療科、病名等取り込み時のダイアログ制御
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_EqualDeptIcd10DiseaseImp
        AddDisease = 0
        RepDisease = 1
        NoRegDisease = 2
    End Enum

    ''' <summary>
    ''' 診療科、検査等取り込み時のダイアログ制御
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_EqualDeptIcd9TestImp
        AddTest = 0
        RepTest = 1
        NoRegTest = 2
    End Enum

    ''' <summary>
    ''' 診療報酬算定点数選択区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_DpcInput
        ''' <summary>
        ''' NonInput is 0 and is the default.
        ''' </summary>
        NonInput = 0
        Input = 1
    End Enum

#End Region

#Region "表示系"

    ''' <summary>
    ''' 手術ソートタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_SortOpe
        ''' <summary>
        ''' The four sort enums share one layout: 0 leaves the order unchanged and is the
        ''' default.
        ''' </summary>
        NoSort = 0
        Sort = 1
    End Enum

    ''' <summary>
    ''' ケアソートタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_SortCare
        NoSort = 0
        Sort = 1
    End Enum

    ''' <summary>
    ''' 病名ソートタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_SortDisease
        NoSort = 0
        Sort = 1
    End Enum

    ''' <summary>
    ''' 検査ソートタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_SortTest
        NoSort = 0
        Sort = 1
    End Enum

#End Region

End Class
