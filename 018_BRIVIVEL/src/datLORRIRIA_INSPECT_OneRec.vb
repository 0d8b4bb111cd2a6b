Imports System
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports BRIVIVEL.cComFunc
Imports BRIVIVEL.cDBSQLControl	'ADD 2015/02/18
''' <summary>
''' One flat monthly checkup record. Every member is a public String, Integer or Date field, so
''' the record holds no mutable reference state and any caller can change any field. The class
''' does not check the key named beside it or the widths in the PIC notes. It is NotInheritable,
''' so Copy always returns exactly this type.
''' </summary>
Public NotInheritable Class datLORRIRIA_INSPECT_OneRec   '主キー　：　PATIENT_NO & HSP_HISTORY_NO & CH_NO & INSPECT1_DT

    ''' <summary>
    ''' Stays Nothing until assigned, and calling a String member such as Length on it before
    ''' then throws NullReferenceException.
    ''' </summary>
    Public PATIENT_NO As String                      'PIC X(12)	被験者コード
    ''' <summary>
    ''' Integer, so an unset value reads as 0 and cannot be told apart from a stored 0.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer                 'PIC 9(2)	受診歴通番
    ''' <summary>
    ''' Same as HSP_HISTORY_NO: a value of 0 means either unset or a real 0.
    ''' </summary>
    Public CH_NO As Integer                          'PIC 9(02)	      CH番号
    ''' <summary>
    ''' Date is a value type, so an unset date is Date.MinValue rather than null. In VB the test
    ''' INSPECT1_DT = Nothing is True for exactly that value. The same holds for INSPECT2_DT,
    ''' INSPECT3_DT, INSPECT_FINISHING_DT and LASTUPD_DT.
    ''' </summary>
    Public INSPECT1_DT As Date                       'PIC 9(08)	検査日i（月に１回14日前後）
    Public INSPECT2_DT As Date                       'PIC 9(08)	検査日j（月に１回18日前後）
    Public INSPECT3_DT As Date                       'PIC 9(08)	検査日k（月に１回24日前後）

    ''' <summary>
    ''' Forty assessments follow, numbered 001 to 040. Each has three reading fields with the
    ''' suffixes _1, _2 and _3, plus one DOCTOR###_CD. Every reading is a String, and the
    ''' one-character width in the notes is not checked here, so a longer value is kept as
    ''' given. A field added to or removed from this block needs a matching line in Copy.
    ''' </summary>
    Public INSPECT001_1 As String                    'PIC X(01)	 FSC測定値１
    Public INSPECT001_2 As String                    'PIC X(01)	 FSC測定値２
    Public INSPECT001_3 As String                    'PIC X(01)	 FSC測定値３
    ''' <summary>
    ''' The note gives six characters, but this field stores any String unchecked. One string
    ''' holds the whole code, even where the note lists more than one.
    ''' </summary>
    Public DOCTOR001_CD As String                    'PIC X(06)	 DR.検診D01＆D04
    Public INSPECT002_1 As String                    'PIC X(01)	 前方視野測定値１
    Public INSPECT002_2 As String                    'PIC X(01)	 前方視野測定値２
    Public INSPECT002_3 As String                    'PIC X(01)	 前方視野測定値３
    Public DOCTOR002_CD As String                    'PIC X(06)	 DR.検診D02＆D05
    Public INSPECT003_1 As String                    'PIC X(01)	 聴力検査測定値１
    Public INSPECT003_2 As String                    'PIC X(01)	 聴力検査測定値２
    Public INSPECT003_3 As String                    'PIC X(01)	 聴力検査測定値３
    Public DOCTOR003_CD As String                    'PIC X(06)	 DR.検診D03＆D06
    Public INSPECT004_1 As String                    'PIC X(01)	 じょくそう調査測定値１
    Public INSPECT004_2 As String                    'PIC X(01)	 じょくそう調査測定値２
    Public INSPECT004_3 As String                    'PIC X(01)	 じょくそう調査測定値３
    Public DOCTOR004_CD As String                    'PIC X(06)	 DR.検診D04
    Public INSPECT005_1 As String                    'PIC X(01)	 離床訓練測定値１
    Public INSPECT005_2 As String                    'PIC X(01)	 離床訓練測定値２
    Public INSPECT005_3 As String                    'PIC X(01)	 離床訓練測定値３
    Public DOCTOR005_CD As String                    'PIC X(06)	 DR.検診D05
    Public INSPECT006_1 As String                    'PIC X(01)	 歩行訓練測定値１
    Public INSPECT006_2 As String                    'PIC X(01)	 歩行訓練測定値２
    Public INSPECT006_3 As String                    'PIC X(01)	 歩行訓練測定値３
    Public DOCTOR006_CD As String                    'PIC X(06)	 DR.検診D06
    Public INSPECT007_1 As String                    'PIC X(01)	 上肢拳上測定値１
    Public INSPECT007_2 As String                    'PIC X(01)	 上肢拳上測定値２
    Public INSPECT007_3 As String                    'PIC X(01)	 上肢拳上測定値３
    Public DOCTOR007_CD As String                    'PIC X(06)	 DR.検診D07＆D11
    Public INSPECT008_1 As String                    'PIC X(01)	 BORG運動中測定値１
    Public INSPECT008_2 As String                    'PIC X(01)	 BORG運動中測定値２
    Public INSPECT008_3 As String                    'PIC X(01)	 BORG運動中測定値３
    Public DOCTOR008_CD As String                    'PIC X(06)	 DR.検診D08＆D12
    Public INSPECT009_1 As String                    'PIC X(01)	 血圧・脈拍測定値１
    Public INSPECT009_2 As String                    'PIC X(01)	 血圧・脈拍測定値２
    Public INSPECT009_3 As String                    'PIC X(01)	 血圧・脈拍測定値３
    Public DOCTOR009_CD As String                    'PIC X(06)	 DR.検診D09＆D13
    Public INSPECT010_1 As String                    'PIC X(01)	 起立測定値１
    Public INSPECT010_2 As String                    'PIC X(01)	 起立測定値２
    Public INSPECT010_3 As String                    'PIC X(01)	 起立測定値３
    Public DOCTOR010_CD As String                    'PIC X(06)	 DR.検診D10
    Public INSPECT011_1 As String                    'PIC X(01)	 FSC前方視野測定値１
    Public INSPECT011_2 As String                    'PIC X(01)	 FSC前方視野測定値２
    Public INSPECT011_3 As String                    'PIC X(01)	 FSC前方視野測定値３
    Public DOCTOR011_CD As String                    'PIC X(06)	 DR.検診D02
    Public INSPECT012_1 As String                    'PIC X(01)	 FSC起立測定値１
    Public INSPECT012_2 As String                    'PIC X(01)	 FSC起立測定値２
    Public INSPECT012_3 As String                    'PIC X(01)	 FSC起立測定値３
    Public DOCTOR012_CD As String                    'PIC X(06)	 DR.検診D03
    Public INSPECT013_1 As String                    'PIC X(01)	 FSCじょくそう調査測定値１
    Public INSPECT013_2 As String                    'PIC X(01)	 FSCじょくそう調査測定値２
    Public INSPECT013_3 As String                    'PIC X(01)	 FSCじょくそう調査測定値３
    Public DOCTOR013_CD As String                    'PIC X(06)	 DR.検診D04
    Public INSPECT014_1 As String                    'PIC X(01)	 FSC離床訓練測定値１
    Public INSPECT014_2 As String                    'PIC X(01)	 FSC離床訓練測定値２
    Public INSPECT014_3 As String                    'PIC X(01)	 FSC離床訓練測定値３
    Public DOCTOR014_CD As String                    'PIC X(06)	 DR.検診D05
    Public INSPECT015_1 As String                    'PIC X(01)	 FSC上肢拳上測定値１
    Public INSPECT015_2 As String                    'PIC X(01)	 FSC上肢拳上測定値２
    Public INSPECT015_3 As String                    'PIC X(01)	 FSC上肢拳上測定値３
    Public DOCTOR015_CD As String                    'PIC X(06)	 DR.検診D07
    Public INSPECT016_1 As String                    'PIC X(01)	 FSCBORG測定値１
    Public INSPECT016_2 As String                    'PIC X(01)	 FSCBORG測定値２
    Public INSPECT016_3 As String                    'PIC X(01)	 FSCBORG測定値３
    Public DOCTOR016_CD As String                    'PIC X(06)	 DR.検診D08
    Public INSPECT017_1 As String                    'PIC X(01)	 FSC血圧脈拍測定値１
    Public INSPECT017_2 As String                    'PIC X(01)	 FSC血圧脈拍測定値２
    Public INSPECT017_3 As String                    'PIC X(01)	 FSC血圧脈拍測定値３
    Public DOCTOR017_CD As String                    'PIC X(06)	 DR.検診D09
    Public INSPECT018_1 As String                    'PIC X(01)	 教育入院時測定値１
    Public INSPECT018_2 As String                    'PIC X(01)	 教育入院時測定値２
    Public INSPECT018_3 As String                    'PIC X(01)	 教育入院時測定値３
    Public DOCTOR018_CD As String                    'PIC X(06)	 DR.検診D02＆D05
    Public INSPECT019_1 As String                    'PIC X(01)	 教育退院時測定値１
    Public INSPECT019_2 As String                    'PIC X(01)	 教育退院時測定値２
    Public INSPECT019_3 As String                    'PIC X(01)	 教育退院時測定値３
    Public DOCTOR019_CD As String                    'PIC X(06)	 DR.検診D02＆D05
    Public INSPECT020_1 As String                    'PIC X(01)	 教育退院時No1.0ma以上測定値１
    Public INSPECT020_2 As String                    'PIC X(01)	 教育退院時No1.0ma以上測定値２
    Public INSPECT020_3 As String                    'PIC X(01)	 教育退院時No1.0ma以上測定値３
    Public DOCTOR020_CD As String                    'PIC X(06)	 DR.検診D02＆D05
    Public INSPECT021_1 As String                    'PIC X(01)	 教退時項目No2～13中一つでも２３４　測定値１
    Public INSPECT021_2 As String                    'PIC X(01)	 教退時項目No2～13中一つでも２３４　測定値２
    Public INSPECT021_3 As String                    'PIC X(01)	 教退時項目No2～13中一つでも２３４　測定値３
    Public DOCTOR021_CD As String                    'PIC X(06)	 DR.検診D02＆D05
    Public INSPECT022_1 As String                    'PIC X(01)	 移乗動作測定値１
    Public INSPECT022_2 As String                    'PIC X(01)	 移乗動作測定値２
    Public INSPECT022_3 As String                    'PIC X(01)	 移乗動作測定値３
    Public DOCTOR022_CD As String                    'PIC X(06)	 DR.検診D21
    Public INSPECT023_1 As String                    'PIC X(01)	 洗面動作（歯磨き）測定値１
    Public INSPECT023_2 As String                    'PIC X(01)	 洗面動作（歯磨き）測定値２
    Public INSPECT023_3 As String                    'PIC X(01)	 洗面動作（歯磨き）測定値３
    Public DOCTOR023_CD As String                    'PIC X(06)	 DR.検診D22
    Public INSPECT024_1 As String                    'PIC X(01)	 整髪動作（化粧・整髪）測定値１
    Public INSPECT024_2 As String                    'PIC X(01)	 整髪動作（化粧・整髪）測定値２
    Public INSPECT024_3 As String                    'PIC X(01)	 整髪動作（化粧・整髪）測定値３
    Public DOCTOR024_CD As String                    'PIC X(06)	 DR.検診D23
    Public INSPECT025_1 As String                    'PIC X(01)	 寝返り測定値１
    Public INSPECT025_2 As String                    'PIC X(01)	 寝返り測定値２
    Public INSPECT025_3 As String                    'PIC X(01)	 寝返り測定値３
    Public DOCTOR025_CD As String                    'PIC X(06)	 DR.検診D24
    Public INSPECT026_1 As String                    'PIC X(01)	 起き上がり測定値１
    Public INSPECT026_2 As String                    'PIC X(01)	 起き上がり測定値２
    Public INSPECT026_3 As String                    'PIC X(01)	 起き上がり測定値３
    Public DOCTOR026_CD As String                    'PIC X(06)	 DR.検診D25
    Public INSPECT027_1 As String                    'PIC X(01)	 座位バランス測定値１
    Public INSPECT027_2 As String                    'PIC X(01)	 座位バランス測定値２
    Public INSPECT027_3 As String                    'PIC X(01)	 座位バランス測定値３
    Public DOCTOR027_CD As String                    'PIC X(06)	 DR.検診D26
    Public INSPECT028_1 As String                    'PIC X(01)	 車椅子への移乗測定値１
    Public INSPECT028_2 As String                    'PIC X(01)	 車椅子への移乗測定値２
    Public INSPECT028_3 As String                    'PIC X(01)	 車椅子への移乗測定値３
    Public DOCTOR028_CD As String                    'PIC X(06)	 DR.検診D27・D32
    Public INSPECT029_1 As String                    'PIC X(01)	 食事測定値１
    Public INSPECT029_2 As String                    'PIC X(01)	 食事測定値２
    Public INSPECT029_3 As String                    'PIC X(01)	 食事測定値３
    Public DOCTOR029_CD As String                    'PIC X(06)	 DR.検診D28
    Public INSPECT030_1 As String                    'PIC X(01)	 食事動作測定値１
    Public INSPECT030_2 As String                    'PIC X(01)	 食事動作測定値２
    Public INSPECT030_3 As String                    'PIC X(01)	 食事動作測定値３
    Public DOCTOR030_CD As String                    'PIC X(06)	 DR.検診D29
    Public INSPECT031_1 As String                    'PIC X(01)	 着脱（下衣）動作測定値１
    Public INSPECT031_2 As String                    'PIC X(01)	 着脱（下衣）動作測定値２
    Public INSPECT031_3 As String                    'PIC X(01)	 着脱（下衣）動作測定値３
    Public DOCTOR031_CD As String                    'PIC X(06)	 DR.検診D30
    Public INSPECT032_1 As String                    'PIC X(01)	 着脱（上衣）動作測定値１
    Public INSPECT032_2 As String                    'PIC X(01)	 着脱（上衣）動作測定値２
    Public INSPECT032_3 As String                    'PIC X(01)	 着脱（上衣）動作測定値３
    Public DOCTOR032_CD As String                    'PIC X(06)	 DR.検診D31
    Public INSPECT033_1 As String                    'PIC X(01)	 入浴動作測定値１
    Public INSPECT033_2 As String                    'PIC X(01)	 入浴動作測定値２
    Public INSPECT033_3 As String                    'PIC X(01)	 入浴動作測定値３
    Public DOCTOR033_CD As String                    'PIC X(06)	 DR.検診D33
    Public INSPECT034_1 As String                    'PIC X(01)	 トイレ動作測定値１
    Public INSPECT034_2 As String                    'PIC X(01)	 トイレ動作測定値２
    Public INSPECT034_3 As String                    'PIC X(01)	 トイレ動作測定値３
    Public DOCTOR034_CD As String                    'PIC X(06)	 DR.検診D34
    Public INSPECT035_1 As String                    'PIC X(01)	 スロープ歩行測定値１
    Public INSPECT035_2 As String                    'PIC X(01)	 スロープ歩行測定値２
    Public INSPECT035_3 As String                    'PIC X(01)	 スロープ歩行測定値３
    Public DOCTOR035_CD As String                    'PIC X(06)	 DR.検診D35・D44
    Public INSPECT036_1 As String                    'PIC X(01)	 不整地歩行測定値１
    Public INSPECT036_2 As String                    'PIC X(01)	 不整地歩行測定値２
    Public INSPECT036_3 As String                    'PIC X(01)	 不整地歩行測定値３
    Public DOCTOR036_CD As String                    'PIC X(06)	 DR.検診D36・D45
    Public INSPECT037_1 As String                    'PIC X(01)	 階段①測定値１
    Public INSPECT037_2 As String                    'PIC X(01)	 階段①測定値２
    Public INSPECT037_3 As String                    'PIC X(01)	 階段①測定値３
    Public DOCTOR037_CD As String                    'PIC X(06)	 DR.検診D37・D40・D41
    Public INSPECT038_1 As String                    'PIC X(01)	 階段②測定値１
    Public INSPECT038_2 As String                    'PIC X(01)	 階段②測定値２
    Public INSPECT038_3 As String                    'PIC X(01)	 階段②測定値３
    Public DOCTOR038_CD As String                    'PIC X(06)	 DR.検診D37・D40・D41
    Public INSPECT039_1 As String                    'PIC X(01)	 安静時測定測定値１
    Public INSPECT039_2 As String                    'PIC X(01)	 安静時測定測定値２
    Public INSPECT039_3 As String                    'PIC X(01)	 安静時測定測定値３
    Public DOCTOR039_CD As String                    'PIC X(06)	 DR.検診D49
    Public INSPECT040_1 As String                    'PIC X(01)	 運動機能値測定値１
    Public INSPECT040_2 As String                    'PIC X(01)	 運動機能値測定値２
    Public INSPECT040_3 As String                    'PIC X(01)	 運動機能値測定値３
    Public DOCTOR040_CD As String                    'PIC X(06)	 DR.検診D51

    ''' <summary>
    ''' The audit, completion and update fields are plain fields like the rest. Nothing in this
    ''' class sets LASTUPD_DT or LASTUPDUSER_CD when a field changes, so they hold whatever the
    ''' last caller assigned.
    ''' </summary>
    Public AUDITOR_CD As String                      'PIC X(06)	監査者コード
    ''' <summary>
    ''' Integer, so a new record starts at 0. The class accepts any Integer here, not only a
    ''' single digit.
    ''' </summary>
    Public FINISHING_FLG As Integer                  'PIC 9(01)	検診の終了フラグ
    Public INSPECT_FINISHING_DT As Date              'PIC 9(08)	検診の終了日
    Public LASTUPDUSER_CD As String                  'PIC X(06)	更新者コード
    Public LASTUPD_DT As Date                        'PIC 9(08)	最終更新日

    '初期化
    Public Sub New()
        ' Each assignment below gives a field the default it would already have without the
        ' line: Nothing for String, 0 for Integer and Date.MinValue for Date. A field missing
        ' from this list still starts at that default.
        PATIENT_NO = Nothing
        ' Assigning Nothing to an Integer stores 0, so HSP_HISTORY_NO reads 0 after New.
        HSP_HISTORY_NO = Nothing
        CH_NO = Nothing
        ' Assigning Nothing to a Date stores Date.MinValue, so no date field can ever be null.
        INSPECT1_DT = Nothing
        INSPECT2_DT = Nothing
        INSPECT3_DT = Nothing
        ' The reading and doctor fields stay Nothing, not an empty string, until a caller
        ' assigns them.
        INSPECT001_1 = Nothing
        INSPECT001_2 = Nothing
        INSPECT001_3 = Nothing
        DOCTOR001_CD = Nothing
        INSPECT002_1 = Nothing
        INSPECT002_2 = Nothing
        INSPECT002_3 = Nothing
        DOCTOR002_CD = Nothing
        INSPECT003_1 = Nothing
        INSPECT003_2 = Nothing
        INSPECT003_3 = Nothing
        DOCTOR003_CD = Nothing
        INSPECT004_1 = Nothing
        INSPECT004_2 = Nothing
        INSPECT004_3 = Nothing
        DOCTOR004_CD = Nothing
        INSPECT005_1 = Nothing
        INSPECT005_2 = Nothing
        INSPECT005_3 = Nothing
        DOCTOR005_CD = Nothing
        INSPECT006_1 = Nothing
        INSPECT006_2 = Nothing
        INSPECT006_3 = Nothing
        DOCTOR006_CD = Nothing
        INSPECT007_1 = Nothing
        INSPECT007_2 = Nothing
        INSPECT007_3 = Nothing
        DOCTOR007_CD = Nothing
        INSPECT008_1 = Nothing
        INSPECT008_2 = Nothing
        INSPECT008_3 = Nothing
        DOCTOR008_CD = Nothing
        INSPECT009_1 = Nothing
        INSPECT009_2 = Nothing
        INSPECT009_3 = Nothing
        DOCTOR009_CD = Nothing
        INSPECT010_1 = Nothing
        INSPECT010_2 = Nothing
        INSPECT010_3 = Nothing
        DOCTOR010_CD = Nothing
        INSPECT011_1 = Nothing
        INSPECT011_2 = Nothing
        INSPECT011_3 = Nothing
        DOCTOR011_CD = Nothing
        INSPECT012_1 = Nothing
        INSPECT012_2 = Nothing
        INSPECT012_3 = Nothing
        DOCTOR012_CD = Nothing
        INSPECT013_1 = Nothing
        INSPECT013_2 = Nothing
        INSPECT013_3 = Nothing
        DOCTOR013_CD = Nothing
        INSPECT014_1 = Nothing
        INSPECT014_2 = Nothing
        INSPECT014_3 = Nothing
        DOCTOR014_CD = Nothing
        INSPECT015_1 = Nothing
        INSPECT015_2 = Nothing
        INSPECT015_3 = Nothing
        DOCTOR015_CD = Nothing
        INSPECT016_1 = Nothing
        INSPECT016_2 = Nothing
        INSPECT016_3 = Nothing
        DOCTOR016_CD = Nothing
        INSPECT017_1 = Nothing
        INSPECT017_2 = Nothing
        INSPECT017_3 = Nothing
        DOCTOR017_CD = Nothing
        INSPECT018_1 = Nothing
        INSPECT018_2 = Nothing
        INSPECT018_3 = Nothing
        DOCTOR018_CD = Nothing
        INSPECT019_1 = Nothing
        INSPECT019_2 = Nothing
        INSPECT019_3 = Nothing
        DOCTOR019_CD = Nothing
        INSPECT020_1 = Nothing
        INSPECT020_2 = Nothing
        INSPECT020_3 = Nothing
        DOCTOR020_CD = Nothing
        INSPECT021_1 = Nothing
        INSPECT021_2 = Nothing
        INSPECT021_3 = Nothing
        DOCTOR021_CD = Nothing
        INSPECT022_1 = Nothing
        INSPECT022_2 = Nothing
        INSPECT022_3 = Nothing
        DOCTOR022_CD = Nothing
        INSPECT023_1 = Nothing
        INSPECT023_2 = Nothing
        INSPECT023_3 = Nothing
        DOCTOR023_CD = Nothing
        INSPECT024_1 = Nothing
        INSPECT024_2 = Nothing
        INSPECT024_3 = Nothing
        DOCTOR024_CD = Nothing
        INSPECT025_1 = Nothing
        INSPECT025_2 = Nothing
        INSPECT025_3 = Nothing
        DOCTOR025_CD = Nothing
        INSPECT026_1 = Nothing
        INSPECT026_2 = Nothing
        INSPECT026_3 = Nothing
        DOCTOR026_CD = Nothing
        INSPECT027_1 = Nothing
        INSPECT027_2 = Nothing
        INSPECT027_3 = Nothing
        DOCTOR027_CD = Nothing
        INSPECT028_1 = Nothing
        INSPECT028_2 = Nothing
        INSPECT028_3 = Nothing
        DOCTOR028_CD = Nothing
        INSPECT029_1 = Nothing
        INSPECT029_2 = Nothing
        INSPECT029_3 = Nothing
        DOCTOR029_CD = Nothing
        INSPECT030_1 = Nothing
        INSPECT030_2 = Nothing
        INSPECT030_3 = Nothing
        DOCTOR030_CD = Nothing
        INSPECT031_1 = Nothing
        INSPECT031_2 = Nothing
        INSPECT031_3 = Nothing
        DOCTOR031_CD = Nothing
        INSPECT032_1 = Nothing
        INSPECT032_2 = Nothing
        INSPECT032_3 = Nothing
        DOCTOR032_CD = Nothing
        INSPECT033_1 = Nothing
        INSPECT033_2 = Nothing
        INSPECT033_3 = Nothing
        DOCTOR033_CD = Nothing
        INSPECT034_1 = Nothing
        INSPECT034_2 = Nothing
        INSPECT034_3 = Nothing
        DOCTOR034_CD = Nothing
        INSPECT035_1 = Nothing
        INSPECT035_2 = Nothing
        INSPECT035_3 = Nothing
        DOCTOR035_CD = Nothing
        INSPECT036_1 = Nothing
        INSPECT036_2 = Nothing
        INSPECT036_3 = Nothing
        DOCTOR036_CD = Nothing
        INSPECT037_1 = Nothing
        INSPECT037_2 = Nothing
        INSPECT037_3 = Nothing
        DOCTOR037_CD = Nothing
        INSPECT038_1 = Nothing
        INSPECT038_2 = Nothing
        INSPECT038_3 = Nothing
        DOCTOR038_CD = Nothing
        INSPECT039_1 = Nothing
        INSPECT039_2 = Nothing
        INSPECT039_3 = Nothing
        DOCTOR039_CD = Nothing
        INSPECT040_1 = Nothing
        INSPECT040_2 = Nothing
        INSPECT040_3 = Nothing
        DOCTOR040_CD = Nothing

        AUDITOR_CD = Nothing
        ' FINISHING_FLG starts at 0, the same value an explicit 0 would give.
        FINISHING_FLG = Nothing
        INSPECT_FINISHING_DT = Nothing
        LASTUPDUSER_CD = Nothing
        LASTUPD_DT = Nothing
    End Sub

    '複写をおこないます。
    Public Function Copy() As datLORRIRIA_INSPECT_OneRec
        ' The copy starts as a fresh instance with the defaults from New. Any field not
        ' assigned below keeps its default rather than the source value.
        Dim res As New datLORRIRIA_INSPECT_OneRec()

        ' Each field is assigned once. The order does not matter, because no assignment reads
        ' a field of res. A field added to the class needs a line here, or the copy silently
        ' gets Nothing, 0 or Date.MinValue for it.
        With res
            ' .NET strings are immutable, so sharing the reference is enough. Assigning a new
            ' value to PATIENT_NO on either record later replaces only that record's
            ' reference.
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            ' Date and Integer are value types and are copied by value.
            .INSPECT1_DT = Me.INSPECT1_DT
            .INSPECT2_DT = Me.INSPECT2_DT
            .INSPECT3_DT = Me.INSPECT3_DT
            ' A reading that is Nothing stays Nothing in the copy; it is not turned into an
            ' empty string.
            .INSPECT001_1 = Me.INSPECT001_1
            .INSPECT001_2 = Me.INSPECT001_2
            .INSPECT001_3 = Me.INSPECT001_3
            .DOCTOR001_CD = Me.DOCTOR001_CD
            .INSPECT002_1 = Me.INSPECT002_1
            .INSPECT002_2 = Me.INSPECT002_2
            .INSPECT002_3 = Me.INSPECT002_3
            .DOCTOR002_CD = Me.DOCTOR002_CD
            .INSPECT003_1 = Me.INSPECT003_1
            .INSPECT003_2 = Me.INSPECT003_2
            .INSPECT003_3 = Me.INSPECT003_3
            .DOCTOR003_CD = Me.DOCTOR003_CD
            .INSPECT004_1 = Me.INSPECT004_1
            .INSPECT004_2 = Me.INSPECT004_2
            .INSPECT004_3 = Me.INSPECT004_3
            .DOCTOR004_CD = Me.DOCTOR004_CD
            .INSPECT005_1 = Me.INSPECT005_1
            .INSPECT005_2 = Me.INSPECT005_2
            .INSPECT005_3 = Me.INSPECT005_3
            .DOCTOR005_CD = Me.DOCTOR005_CD
            .INSPECT006_1 = Me.INSPECT006_1
            .INSPECT006_2 = Me.INSPECT006_2
            .INSPECT006_3 = Me.INSPECT006_3
            .DOCTOR006_CD = Me.DOCTOR006_CD
            .INSPECT007_1 = Me.INSPECT007_1
            .INSPECT007_2 = Me.INSPECT007_2
            .INSPECT007_3 = Me.INSPECT007_3
            .DOCTOR007_CD = Me.DOCTOR007_CD
            .INSPECT008_1 = Me.INSPECT008_1
            .INSPECT008_2 = Me.INSPECT008_2
            .INSPECT008_3 = Me.INSPECT008_3
            .DOCTOR008_CD = Me.DOCTOR008_CD
            .INSPECT009_1 = Me.INSPECT009_1
            .INSPECT009_2 = Me.INSPECT009_2
            .INSPECT009_3 = Me.INSPECT009_3
            .DOCTOR009_CD = Me.DOCTOR009_CD
            .INSPECT010_1 = Me.INSPECT010_1
            .INSPECT010_2 = Me.INSPECT010_2
            .INSPECT010_3 = Me.INSPECT010_3
            .DOCTOR010_CD = Me.DOCTOR010_CD
            .INSPECT011_1 = Me.INSPECT011_1
            .INSPECT011_2 = Me.INSPECT011_2
            .INSPECT011_3 = Me.INSPECT011_3
            .DOCTOR011_CD = Me.DOCTOR011_CD
            .INSPECT012_1 = Me.INSPECT012_1
            .INSPECT012_2 = Me.INSPECT012_2
            .INSPECT012_3 = Me.INSPECT012_3
            .DOCTOR012_CD = Me.DOCTOR012_CD
            .INSPECT013_1 = Me.INSPECT013_1
            .INSPECT013_2 = Me.INSPECT013_2
            .INSPECT013_3 = Me.INSPECT013_3
            .DOCTOR013_CD = Me.DOCTOR013_CD
            .INSPECT014_1 = Me.INSPECT014_1
            .INSPECT014_2 = Me.INSPECT014_2
            .INSPECT014_3 = Me.INSPECT014_3
            .DOCTOR014_CD = Me.DOCTOR014_CD
            .INSPECT015_1 = Me.INSPECT015_1
            .INSPECT015_2 = Me.INSPECT015_2
            .INSPECT015_3 = Me.INSPECT015_3
            .DOCTOR015_CD = Me.DOCTOR015_CD
            .INSPECT016_1 = Me.INSPECT016_1
            .INSPECT016_2 = Me.INSPECT016_2
            .INSPECT016_3 = Me.INSPECT016_3
            .DOCTOR016_CD = Me.DOCTOR016_CD
            .INSPECT017_1 = Me.INSPECT017_1
            .INSPECT017_2 = Me.INSPECT017_2
            .INSPECT017_3 = Me.INSPECT017_3
            .DOCTOR017_CD = Me.DOCTOR017_CD
            .INSPECT018_1 = Me.INSPECT018_1
            .INSPECT018_2 = Me.INSPECT018_2
            .INSPECT018_3 = Me.INSPECT018_3
            .DOCTOR018_CD = Me.DOCTOR018_CD
            .INSPECT019_1 = Me.INSPECT019_1
            .INSPECT019_2 = Me.INSPECT019_2
            .INSPECT019_3 = Me.INSPECT019_3
            .DOCTOR019_CD = Me.DOCTOR019_CD
            .INSPECT020_1 = Me.INSPECT020_1
            .INSPECT020_2 = Me.INSPECT020_2
            .INSPECT020_3 = Me.INSPECT020_3
            .DOCTOR020_CD = Me.DOCTOR020_CD
            .INSPECT021_1 = Me.INSPECT021_1
            .INSPECT021_2 = Me.INSPECT021_2
            .INSPECT021_3 = Me.INSPECT021_3
            .DOCTOR021_CD = Me.DOCTOR021_CD
            .INSPECT022_1 = Me.INSPECT022_1
            .INSPECT022_2 = Me.INSPECT022_2
            .INSPECT022_3 = Me.INSPECT022_3
            .DOCTOR022_CD = Me.DOCTOR022_CD
            .INSPECT023_1 = Me.INSPECT023_1
            .INSPECT023_2 = Me.INSPECT023_2
            .INSPECT023_3 = Me.INSPECT023_3
            .DOCTOR023_CD = Me.DOCTOR023_CD
            .INSPECT024_1 = Me.INSPECT024_1
            .INSPECT024_2 = Me.INSPECT024_2
            .INSPECT024_3 = Me.INSPECT024_3
            .DOCTOR024_CD = Me.DOCTOR024_CD
            .INSPECT025_1 = Me.INSPECT025_1
            .INSPECT025_2 = Me.INSPECT025_2
            .INSPECT025_3 = Me.INSPECT025_3
            .DOCTOR025_CD = Me.DOCTOR025_CD
            .INSPECT026_1 = Me.INSPECT026_1
            .INSPECT026_2 = Me.INSPECT026_2
            .INSPECT026_3 = Me.INSPECT026_3
            .DOCTOR026_CD = Me.DOCTOR026_CD
            .INSPECT027_1 = Me.INSPECT027_1
            .INSPECT027_2 = Me.INSPECT027_2
            .INSPECT027_3 = Me.INSPECT027_3
            .DOCTOR027_CD = Me.DOCTOR027_CD
            .INSPECT028_1 = Me.INSPECT028_1
            .INSPECT028_2 = Me.INSPECT028_2
            .INSPECT028_3 = Me.INSPECT028_3
            .DOCTOR028_CD = Me.DOCTOR028_CD
            .INSPECT029_1 = Me.INSPECT029_1
            .INSPECT029_2 = Me.INSPECT029_2
            .INSPECT029_3 = Me.INSPECT029_3
            .DOCTOR029_CD = Me.DOCTOR029_CD
            .INSPECT030_1 = Me.INSPECT030_1
            .INSPECT030_2 = Me.INSPECT030_2
            .INSPECT030_3 = Me.INSPECT030_3
            .DOCTOR030_CD = Me.DOCTOR030_CD
            .INSPECT031_1 = Me.INSPECT031_1
            .INSPECT031_2 = Me.INSPECT031_2
            .INSPECT031_3 = Me.INSPECT031_3
            .DOCTOR031_CD = Me.DOCTOR031_CD
            .INSPECT032_1 = Me.INSPECT032_1
            .INSPECT032_2 = Me.INSPECT032_2
            .INSPECT032_3 = Me.INSPECT032_3
            .DOCTOR032_CD = Me.DOCTOR032_CD
            .INSPECT033_1 = Me.INSPECT033_1
            .INSPECT033_2 = Me.INSPECT033_2
            .INSPECT033_3 = Me.INSPECT033_3
            .DOCTOR033_CD = Me.DOCTOR033_CD
            .INSPECT034_1 = Me.INSPECT034_1
            .INSPECT034_2 = Me.INSPECT034_2
            .INSPECT034_3 = Me.INSPECT034_3
            .DOCTOR034_CD = Me.DOCTOR034_CD
            .INSPECT035_1 = Me.INSPECT035_1
            .INSPECT035_2 = Me.INSPECT035_2
            .INSPECT035_3 = Me.INSPECT035_3
            .DOCTOR035_CD = Me.DOCTOR035_CD
            .INSPECT036_1 = Me.INSPECT036_1
            .INSPECT036_2 = Me.INSPECT036_2
            .INSPECT036_3 = Me.INSPECT036_3
            .DOCTOR036_CD = Me.DOCTOR036_CD
            .INSPECT037_1 = Me.INSPECT037_1
            .INSPECT037_2 = Me.INSPECT037_2
            .INSPECT037_3 = Me.INSPECT037_3
            .DOCTOR037_CD = Me.DOCTOR037_CD
            .INSPECT038_1 = Me.INSPECT038_1
            .INSPECT038_2 = Me.INSPECT038_2
            .INSPECT038_3 = Me.INSPECT038_3
            .DOCTOR038_CD = Me.DOCTOR038_CD
            .INSPECT039_1 = Me.INSPECT039_1
            .INSPECT039_2 = Me.INSPECT039_2
            .INSPECT039_3 = Me.INSPECT039_3
            .DOCTOR039_CD = Me.DOCTOR039_CD
            .INSPECT040_1 = Me.INSPECT040_1
            .INSPECT040_2 = Me.INSPECT040_2
            .INSPECT040_3 = Me.INSPECT040_3
            .DOCTOR040_CD = Me.DOCTOR040_CD

            ' The audit and update fields are copied as they are. Copy does not stamp a new
            ' LASTUPD_DT or LASTUPDUSER_CD, so the copy shows the same last update as its
            ' source.
            .AUDITOR_CD = Me.AUDITOR_CD
            .FINISHING_FLG = Me.FINISHING_FLG
            .INSPECT_FINISHING_DT = Me.INSPECT_FINISHING_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT

        End With

        ' The result is a separate object. Assigning to its fields never changes Me, and
        ' assigning to Me never changes the copy.
        Return res

    End Function

End Class
