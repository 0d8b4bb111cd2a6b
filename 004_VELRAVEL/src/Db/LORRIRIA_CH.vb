' Supplies the settings and per-row logic that DbAccess uses to copy the Access table TI_科歴情報 into
' the SQL Server table LORRIRIA_CH. The read-only properties hand over the source file, the source
' and target table names, the key columns and the SELECT text. createDataSet and createDataAdapter
' provide the typed LORRIRIA_CH dataset and its adapter. convertDataRow copies each reader row
' into a typed row, reading Japanese column names and writing English ones. doCheckDataProcess
' registers nine date columns with a CheckFunction, and CheckDataSub runs a date-time check on the
' reader. The three SQL properties drop the view, recreate it over LORRIRIA_CH with the old
' Japanese names, and index it on the same three key columns that primaryKeys lists.
Option Strict Off
Option Explicit On
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' This class moves TI_科歴情報 in BT3DINF1.mdb into LORRIRIA_CH, then rebuilds the view TI_科歴情報 so old
''' column names still resolve against the new table.
''' </summary>
Public Class LORRIRIA_CH
    Inherits VELRAVEL.Common.DbAccess

    ''' <summary>
    ''' Japanese display name of the destination, returned by toTableNameJpn; it is separate from
    ''' the physical name held in TO_TABLE.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_科歴情報"              '取り込み先の日本語テーブル名
    Private Const FROM_MDB As String = "BT3DINF1.mdb"                '元(Access)データファイル名
    ''' <summary>
    ''' Used both in the FROM clause of SELECT_SQL and, through fromTableName, as the table name
    ''' passed to Check_V4DateTime.
    ''' </summary>
    Private Const FROM_TABLE As String = "TI_科歴情報"                '元(Access)テーブル名
    ''' <summary>
    ''' The view text in createViewSQL writes dbo.LORRIRIA_CH literally instead of using this
    ''' constant, so renaming the table means changing both places.
    ''' </summary>
    Private Const TO_TABLE As String = "LORRIRIA_CH"
    ''' <summary>
    ''' Every name read through reader.Item in convertDataRow must appear in this list, because
    ''' OleDbDataReader.Item(name) throws IndexOutOfRangeException for a column the query did not
    ''' return. The list has no 紹介元備考, 紹介先備考 or 更新者コード; those target columns are filled in code
    ''' instead. There is no WHERE or ORDER BY, so every row of the Access table is read, in no
    ''' guaranteed order.
    ''' </summary>
    Private Const SELECT_SQL As String = _
                " SELECT 患者番号,入退院歴番号,科歴番号,病歴番号, " & _
               "診療科コード,病棟コード,医師コード, " & _
               "入院フラグ,退院フラグ,主科フラグ, " & _
               "郵便番号,診療圏コード,住所,電話番号, " & _
               "再入院フラグ,入院目的コード,入院形態コード, " & _
               "紹介元コード,紹介元名,紹介元医師名,紹介先コード,紹介先名,紹介先医師名, " & _
               "開始経路コード,開始日,開始時刻,開始時年齢,開始時月齢,開始時日齢, " & _
               "終了日,終了時刻,終了時年齢,終了時月齢,終了時日齢,在院日数,終了経路コード,終了転帰コード, " & _
               "身長,体重,保険コード１,保険コード２,保険コード３,職業コード, " & _
               "初診日,対診有無コード,輸血有無コード,手術有無コード,ＤＰＣコード,医療費合計, " & _
               "感染症１,感染症２,感染症３,感染症４,感染症５,感染症６,感染症その他, " & _
               "アレルギー１,アレルギー２,アレルギー３,アレルギー４,アレルギー５,アレルギー６,アレルギーその他, " & _
               "前回退院日,前回自他院区分,コメント,統計対象外フラグ, " & _
               "登録状況コード,登録完了日,登録者コード,データ取込日,新規登録日,最終更新日, " & _
               "病名数,手術数,治療処置数,検査数,補足項目１数,補足項目２数,分娩数,救命救急数,対診科数,医療費数, " & _
               "世帯主名,続柄コード, " & _
               "救急車搬送有無コード,予定緊急コード,治験実施有無コード, " & _
               "がん登録数,がん登録予定数, " & _
               "同一疾病前回退院日,備考,院内感染症有無コード,疾病再入院フラグ, " & _
               "パス数,既職コード,同居状況コード,紹介状有無コード,休診フラグ" & _
               " FROM " & FROM_TABLE

    ''' <summary>
    ''' Holds the same three columns, in the same order, as the unique clustered index on the view.
    ''' fromPrimaryKeyNames returns this array instance itself, so a caller that changes its
    ''' elements changes what later calls see.
    ''' </summary>
    Private primaryKeys() As String = {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' The view is schema-bound, so LORRIRIA_CH cannot be altered or dropped while the view exists. The
    ''' view must be dropped before the table is rebuilt and recreated afterwards.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String = _
      "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_科歴情報]'))" & _
      "DROP VIEW [dbo].[TI_科歴情報]"

    ''' <summary>
    ''' SCHEMABINDING needs the two-part name dbo.LORRIRIA_CH and an explicit column list; without it the
    ''' index below cannot be built. Blank or NULL times come out as NULL, and other times as text
    ''' in style 108, which is hh:mi:ss.
    ''' </summary>
    Protected Overrides Property createViewSQL As String = _
      "CREATE VIEW [dbo].[TI_科歴情報] WITH SCHEMABINDING AS " & _
      "SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, BYOREKI_NO AS 病歴番号, DEPT_CD AS 診療科コード, WARD_CD AS 病棟コード, DOCTOR_CD AS 医師コード, HSP_FLG AS 入院フラグ, OUT_HSP_FLG AS 退院フラグ, MAIN_DPM_FLG AS 主科フラグ, ZIP_CD AS 郵便番号, AREA_CD AS 診療圏コード, ADDRESS_NM AS 住所, TELNUMBER AS 電話番号, READMISSION_FLG AS 再入院フラグ, HSP_AIM_CD AS 入院目的コード, HSP_FORM_CD AS 入院形態コード, INTRODUCED_CD AS 紹介元コード, INTRODUCED_NM AS 紹介元名, INTRODUCED_DOCTOR_NM AS 紹介元医師名, INTRODUCED_REMARKS AS 紹介元備考, REFERENCE_CD AS 紹介先コード, REFERENCE_NM AS 紹介先名, REFERENCE_DOCTOR_NM AS 紹介先医師名, REFERENCE_REMARKS AS 紹介先備考, START_CNL_CD AS 開始経路コード, START_DT AS 開始日, CASE WHEN RTrim(ISNULL(START_TIME, '')) <> '' THEN CONVERT(VARCHAR, START_TIME, 108) ELSE NULL END AS 開始時刻, START_AGE AS 開始時年齢, START_MONTH_AGE AS 開始時月齢, START_DAY_AGE AS 開始時日齢, END_DT AS 終了日, CASE WHEN RTrim(ISNULL(END_TIME, '')) <> '' THEN CONVERT(VARCHAR, END_TIME, 108) ELSE NULL END AS 終了時刻, END_AGE AS 終了時年齢, END_MONTH_AGE AS 終了時月齢, END_DAY_AGE AS 終了時日齢, HSP_DAYS AS 在院日数, END_CNL_CD AS 終了経路コード, END_OUTCOME_CD AS 終了転帰コード, STATURE AS 身長, WEIGHT AS 体重, INSURANCE_CD1 AS 保険コード１, INSURANCE_CD2 AS 保険コード２, INSURANCE_CD3 AS 保険コード３, CURRENT_JOB_CD AS 職業コード, FIRST_DIAGNOSIS_DT AS 初診日, OTHER_DEPT_CHK AS 対診有無コード, BLOOD_TRAN_CHK AS 輸血有無コード, OPE_CHK AS 手術有無コード, DPC_CD AS ＤＰＣコード, TOTAL_MED_COST AS 医療費合計, INFECTION1 AS 感染症１, INFECTION2 AS 感染症２, INFECTION3 AS 感染症３, INFECTION4 AS 感染症４, INFECTION5 AS 感染症５, INFECTION6 AS 感染症６, OTHER_INFECTION AS 感染症その他, ALLERGY1 AS アレルギー１, ALLERGY2 AS アレルギー２, ALLERGY3 AS アレルギー３, ALLERGY4 AS アレルギー４, ALLERGY5 AS アレルギー５, ALLERGY6 AS アレルギー６, OTHER_ALLERGY AS アレルギーその他, LAST_OUT_HSP_DT AS 前回退院日, LAST_SELF_OTHER_HSP_DIV AS 前回自他院区分, COMMENT AS コメント, EXCLUDE_STATISTICS_FLG AS 統計対象外フラグ, REG_STATUS_CD AS 登録状況コード, REG_FINISHED_DT AS 登録完了日, REG_PERSON_CD AS 登録者コード, DISEASE_COUNT AS 病名数, OPE_COUNT AS 手術数, CARE_COUNT AS 治療処置数, TEST_COUNT AS 検査数, ASST_ITM1_COUNT AS 補足項目１数, ASST_ITM2_COUNT AS 補足項目２数, CB_COUNT AS 分娩数, EMERGENCY_COUNT AS 救命救急数, OTHER_DEPT_COUNT AS 対診科数, MED_COST_COUNT AS 医療費数, HOUSEHOLDER_NM AS 世帯主名, RELATION_CD AS 続柄コード, TAKE_AMBULANCE_CHK AS 救急車搬送有無コード, PLAN_EMERGENCY_CD AS 予定緊急コード, CLINICAL_TRIAL_CHK AS 治験実施有無コード, CNR_REG_COUNT AS がん登録数, CNR_REG_EXPECTED_COUNT AS がん登録予定数, SAME_DISEASE_LAST_HSP_DT AS 同一疾病前回退院日, REMARKS AS 備考, HSP_INFECTION_CHK AS 院内感染症有無コード, DISEASE_READMISSION_FLG AS 疾病再入院フラグ, PATH_COUNT AS パス数, PAST_JOB_CD AS 既職コード, LIVE_TOGETHER_STATE_CD AS 同居状況コード, INTRODUCTION_CHK AS 紹介状有無コード, TIME_OUT_FLG AS 時間外フラグ, DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.LORRIRIA_CH"

    ''' <summary>
    ''' A unique clustered index makes this an indexed view. Creation fails if LORRIRIA_CH holds
    ''' duplicate (患者番号, 入退院歴番号, 科歴番号) triples, because IGNORE_DUP_KEY is OFF.
    ''' </summary>
    Protected Overrides Property createIndexSQL As String = _
      "CREATE UNIQUE CLUSTERED INDEX [IV_TI_科歴情報] ON [dbo].[TI_科歴情報] " & _
      "([患者番号] ASC," & _
      "[入退院歴番号] ASC," & _
      "[科歴番号] ASC)" & _
      "WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' データアダプタを生成する関数
    ''' </summary>
    ''' <param name="mssqlConn">SqlConnection(テーブルなどへのアクセスを行うため)</param>
    ''' <returns>SqlDataAdapter</returns>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        ' The adapter comes from the typed TableAdapter, so its commands match the LORRIRIA_CHDataSet
        ' schema returned by createDataSet.
        Dim ta As VELRAVEL.LORRIRIA_CHDataSetTableAdapters.LORRIRIA_CHTableAdapter = New VELRAVEL.LORRIRIA_CHDataSetTableAdapters.LORRIRIA_CHTableAdapter()
        Return ta.GetAdapter()
    End Function

    ''' <summary>
    ''' データセットを生成する関数
    ''' </summary>
    ''' <returns>データセット</returns>
    Protected Overrides Function createDataSet() As DataSet
        ' Each call builds a new typed dataset; convertDataRow casts the rows it receives to this
        ' dataset's LORRIRIA_CH row type.
        Return New LORRIRIA_CHDataSet()
    End Function

    ''' <summary>
    ''' 元(Access)データファイル名
    ''' </summary>
    ''' <value>ファイル名</value>
    ''' <returns>ファイル名</returns>
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    ''' <summary>
    ''' 取込先日本語テーブル名
    ''' </summary>
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    ''' <summary>
    ''' 元(Access)テーブル名
    ''' </summary>
    ''' <value>テーブル名</value>
    ''' <returns>テーブル名</returns>
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    ''' <summary>
    ''' 取込元キー項目名配列
    ''' </summary>
    ''' <value>キー項目名配列</value>
    ''' <returns>キー項目名配列</returns>
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    ''' <summary>
    ''' 元(Access)のデータをSELECTするSQLを設定します。
    ''' </summary>
    ''' <value>SELECT文</value>
    ''' <returns>SELECT文</returns>
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' Returns the fixed query text; nothing is added at run time, so a column change means
            ' editing SELECT_SQL and convertDataRow together.
            Return SELECT_SQL
        End Get
    End Property

    ''' <summary>
    ''' OleDbからSqlClient で Insert するためのデータの変換を行います。
    ''' </summary>
    ''' <param name="reader">OleDbDataReader</param>
    ''' <param name="toRow">出力先データテーブルの行</param>
    ''' <param name="errMsg">エラーメッセージを格納します</param>
    ''' <returns>true:成功 false:失敗</returns>
    Protected Overrides Function convertDataRow(ByVal reader As OleDb.OleDbDataReader, _
                                                ByVal toRow As DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean

        ' Option Strict Off allows this implicit narrowing. toRow must belong to LORRIRIA_CHDataSet's
        ' LORRIRIA_CH table, or the cast throws InvalidCastException.
        Dim row As LORRIRIA_CHDataSet.LORRIRIA_CHRow = toRow
        ' The typed row's Table property gives the typed table, whose Column properties tell
        ' setColumnData which destination column to fill.
        Dim table As LORRIRIA_CHDataSet.LORRIRIA_CHDataTable = row.Table
        With reader
            ' The three key columns come first; their combination must be unique across the
            ' imported rows, or building IV_TI_科歴情報 on the view fails.
            setColumnData(.Item("患者番号"), row, table.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), row, table.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), row, table.CH_NOColumn)
            setColumnData(.Item("病歴番号"), row, table.BYOREKI_NOColumn)
            setColumnData(.Item("診療科コード"), row, table.DEPT_CDColumn)
            setColumnData(.Item("病棟コード"), row, table.WARD_CDColumn)
            setColumnData(.Item("医師コード"), row, table.DOCTOR_CDColumn)
            setColumnData(.Item("入院フラグ"), row, table.HSP_FLGColumn)
            setColumnData(.Item("退院フラグ"), row, table.OUT_HSP_FLGColumn)
            setColumnData(.Item("主科フラグ"), row, table.MAIN_DPM_FLGColumn)
            setColumnData(.Item("郵便番号"), row, table.ZIP_CDColumn)
            setColumnData(.Item("診療圏コード"), row, table.AREA_CDColumn)
            setColumnData(.Item("住所"), row, table.ADDRESS_NMColumn)
            setColumnData(.Item("電話番号"), row, table.TELNUMBERColumn)
            setColumnData(.Item("再入院フラグ"), row, table.READMISSION_FLGColumn)
            setColumnData(.Item("入院目的コード"), row, table.HSP_AIM_CDColumn)
            setColumnData(.Item("入院形態コード"), row, table.HSP_FORM_CDColumn)
            setColumnData(.Item("紹介元コード"), row, table.INTRODUCED_CDColumn)
            setColumnData(.Item("紹介元名"), row, table.INTRODUCED_NMColumn)
            setColumnData(.Item("紹介元医師名"), row, table.INTRODUCED_DOCTOR_NMColumn)
            ' The Access query returns no referral-source remarks, so the value is cleared here
            ' instead of read; the view still exposes the column as 紹介元備考.
            row.INTRODUCED_REMARKS = Nothing
            setColumnData(.Item("紹介先コード"), row, table.REFERENCE_CDColumn)
            setColumnData(.Item("紹介先名"), row, table.REFERENCE_NMColumn)
            setColumnData(.Item("紹介先医師名"), row, table.REFERENCE_DOCTOR_NMColumn)
            ' The same applies to the referral-destination remarks, which the view exposes as
            ' 紹介先備考.
            row.REFERENCE_REMARKS = Nothing
            setColumnData(.Item("開始経路コード"), row, table.START_CNL_CDColumn)
            ' Dates go to setColumnData as read; only the two time columns pass through a
            ' conversion first.
            setColumnData(.Item("開始日"), row, table.START_DTColumn)
            ' The Access time value passes through clsVELRAVELCom.convDateToTime before it is stored in
            ' START_TIME. The view converts it back to text.
            setColumnData(clsVELRAVELCom.convDateToTime(.Item("開始時刻")), row, table.START_TIMEColumn)
            setColumnData(.Item("開始時年齢"), row, table.START_AGEColumn)
            setColumnData(.Item("開始時月齢"), row, table.START_MONTH_AGEColumn)
            setColumnData(.Item("開始時日齢"), row, table.START_DAY_AGEColumn)
            setColumnData(.Item("終了日"), row, table.END_DTColumn)
            ' The end time gets the same conversion as the start time, and the view formats
            ' END_TIME with the same CASE expression.
            setColumnData(clsVELRAVELCom.convDateToTime(.Item("終了時刻")), row, table.END_TIMEColumn)
            setColumnData(.Item("終了時年齢"), row, table.END_AGEColumn)
            setColumnData(.Item("終了時月齢"), row, table.END_MONTH_AGEColumn)
            setColumnData(.Item("終了時日齢"), row, table.END_DAY_AGEColumn)
            setColumnData(.Item("在院日数"), row, table.HSP_DAYSColumn)
            setColumnData(.Item("終了経路コード"), row, table.END_CNL_CDColumn)
            setColumnData(.Item("終了転帰コード"), row, table.END_OUTCOME_CDColumn)
            setColumnData(.Item("身長"), row, table.STATUREColumn)
            setColumnData(.Item("体重"), row, table.WEIGHTColumn)
            setColumnData(.Item("保険コード１"), row, table.INSURANCE_CD1Column)
            setColumnData(.Item("保険コード２"), row, table.INSURANCE_CD2Column)
            setColumnData(.Item("保険コード３"), row, table.INSURANCE_CD3Column)
            setColumnData(.Item("職業コード"), row, table.CURRENT_JOB_CDColumn)
            setColumnData(.Item("初診日"), row, table.FIRST_DIAGNOSIS_DTColumn)
            setColumnData(.Item("対診有無コード"), row, table.OTHER_DEPT_CHKColumn)
            setColumnData(.Item("輸血有無コード"), row, table.BLOOD_TRAN_CHKColumn)
            setColumnData(.Item("手術有無コード"), row, table.OPE_CHKColumn)
            setColumnData(.Item("ＤＰＣコード"), row, table.DPC_CDColumn)
            setColumnData(.Item("医療費合計"), row, table.TOTAL_MED_COSTColumn)
            setColumnData(.Item("感染症１"), row, table.INFECTION1Column)
            setColumnData(.Item("感染症２"), row, table.INFECTION2Column)
            setColumnData(.Item("感染症３"), row, table.INFECTION3Column)
            setColumnData(.Item("感染症４"), row, table.INFECTION4Column)
            setColumnData(.Item("感染症５"), row, table.INFECTION5Column)
            setColumnData(.Item("感染症６"), row, table.INFECTION6Column)
            setColumnData(.Item("感染症その他"), row, table.OTHER_INFECTIONColumn)
            setColumnData(.Item("アレルギー１"), row, table.ALLERGY1Column)
            setColumnData(.Item("アレルギー２"), row, table.ALLERGY2Column)
            setColumnData(.Item("アレルギー３"), row, table.ALLERGY3Column)
            setColumnData(.Item("アレルギー４"), row, table.ALLERGY4Column)
            setColumnData(.Item("アレルギー５"), row, table.ALLERGY5Column)
            setColumnData(.Item("アレルギー６"), row, table.ALLERGY6Column)
            setColumnData(.Item("アレルギーその他"), row, table.OTHER_ALLERGYColumn)
            setColumnData(.Item("前回退院日"), row, table.LAST_OUT_HSP_DTColumn)
            setColumnData(.Item("前回自他院区分"), row, table.LAST_SELF_OTHER_HSP_DIVColumn)
            setColumnData(.Item("コメント"), row, table.COMMENTColumn)
            setColumnData(.Item("統計対象外フラグ"), row, table.EXCLUDE_STATISTICS_FLGColumn)
            setColumnData(.Item("登録状況コード"), row, table.REG_STATUS_CDColumn)
            setColumnData(.Item("登録完了日"), row, table.REG_FINISHED_DTColumn)
            setColumnData(.Item("登録者コード"), row, table.REG_PERSON_CDColumn)
            ' The import and registration dates are copied as they stand; only 最終更新日 gets a
            ' fallback below.
            setColumnData(.Item("データ取込日"), row, table.DATA_CAPTURE_DTColumn)
            setColumnData(.Item("新規登録日"), row, table.NEW_REG_DTColumn)
            ' DBNull.Value.ToString() returns an empty string, so a NULL 最終更新日 takes this branch.
            ' A row with no update date is stamped with the local time at which this row is
            ' converted, while a row that has a value keeps it.
            If (String.IsNullOrEmpty(.Item("最終更新日").ToString())) Then
                setColumnData(Now, row, table.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), row, table.LASTUPD_DTColumn)
            End If
            setColumnData(.Item("病名数"), row, table.DISEASE_COUNTColumn)
            setColumnData(.Item("手術数"), row, table.OPE_COUNTColumn)
            setColumnData(.Item("治療処置数"), row, table.CARE_COUNTColumn)
            setColumnData(.Item("検査数"), row, table.TEST_COUNTColumn)
            setColumnData(.Item("補足項目１数"), row, table.ASST_ITM1_COUNTColumn)
            setColumnData(.Item("補足項目２数"), row, table.ASST_ITM2_COUNTColumn)
            setColumnData(.Item("分娩数"), row, table.CB_COUNTColumn)
            setColumnData(.Item("救命救急数"), row, table.EMERGENCY_COUNTColumn)
            setColumnData(.Item("対診科数"), row, table.OTHER_DEPT_COUNTColumn)
            setColumnData(.Item("医療費数"), row, table.MED_COST_COUNTColumn)
            setColumnData(.Item("世帯主名"), row, table.HOUSEHOLDER_NMColumn)
            setColumnData(.Item("続柄コード"), row, table.RELATION_CDColumn)
            '以降ＲＥ６新項目
            setColumnData(.Item("救急車搬送有無コード"), row, table.TAKE_AMBULANCE_CHKColumn)
            setColumnData(.Item("予定緊急コード"), row, table.PLAN_EMERGENCY_CDColumn)
            setColumnData(.Item("治験実施有無コード"), row, table.CLINICAL_TRIAL_CHKColumn)
            setColumnData(.Item("がん登録数"), row, table.CNR_REG_COUNTColumn)
            setColumnData(.Item("がん登録予定数"), row, table.CNR_REG_EXPECTED_COUNTColumn)
            setColumnData(.Item("同一疾病前回退院日"), row, table.SAME_DISEASE_LAST_HSP_DTColumn)
            setColumnData(.Item("備考"), row, table.REMARKSColumn)
            setColumnData(.Item("院内感染症有無コード"), row, table.HSP_INFECTION_CHKColumn)
            setColumnData(.Item("疾病再入院フラグ"), row, table.DISEASE_READMISSION_FLGColumn)
            setColumnData(.Item("パス数"), row, table.PATH_COUNTColumn)
            setColumnData(.Item("既職コード"), row, table.PAST_JOB_CDColumn)
            setColumnData(.Item("同居状況コード"), row, table.LIVE_TOGETHER_STATE_CDColumn)
            setColumnData(.Item("紹介状有無コード"), row, table.INTRODUCTION_CHKColumn)
            ' The source column 休診フラグ goes to TIME_OUT_FLG, and the view reads TIME_OUT_FLG back
            ' under the name 時間外フラグ.
            setColumnData(.Item("休診フラグ"), row, table.TIME_OUT_FLGColumn)

        End With

        '更新者
        row.LASTUPDUSER_CD = UPDATE_ID

        ' Just before this, LASTUPDUSER_CD is set from UPDATE_ID for every row, whatever the
        ' source held. Each row that gets this far yields True. A failing setColumnData call or
        ' cast ends the method with an exception rather than a False result, and errMsg keeps the
        ' value it came in with.
        Return True
    End Function

    ''' <summary>
    ''' 取込先テーブル名
    ''' </summary>
    ''' <value>テーブル名</value>
    ''' <returns>テーブル名</returns>
    Public Overrides ReadOnly Property toTableName() As String
        Get
            ' Returns the physical target name, as opposed to the Japanese name from
            ' toTableNameJpn.
            Return TO_TABLE
        End Get
    End Property
    ''' <summary>
    ''' データのチェックを行います。
    ''' </summary>
    ''' <param name="dbaseConn">Access(元データ)への接続</param>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDb.OleDbConnection)
        ' The Catch only rethrows with a bare Throw, which keeps the original stack trace, so any
        ' error reaches the caller unchanged.
        Try
            ' New String(0) sets an upper bound of 0, so this is a one-element array holding the
            ' single process label.
            Me.Check_ProcessName = New String(0) {"日付"}
            ' Using disposes the checker when the block ends, including when CheckDataProcess
            ' throws, so all checking must finish inside this call.
            Using cliCheckFunction As CheckFunction = New CheckFunction
                ' DB時間型不正データチェック
                With cliCheckFunction
                    ' New String(8) sets an upper bound of 8, giving nine slots for the nine names
                    ' listed. Adding a date column means raising the bound, or VB rejects the
                    ' initializer at compile time. Each name is a column of SELECT_SQL; the time
                    ' columns 開始時刻 and 終了時刻 are not in this list.
                    .Check_DateTime = New String(
                        8) {"開始日", "終了日", "初診日", "前回退院日", "登録完了日", "同一疾病前回退院日", _
                            "データ取込日", "新規登録日", "最終更新日"}
                End With
                ' The checker is passed in only after its date columns are set, so
                ' CheckDataProcess sees the full list of nine names.
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 変換前データチェック
    ''' </summary>
    ''' <param name="cliCheckFunction">チェッククラス</param>
    ''' <param name="reader">データリーダー</param>
    ''' <param name="toTableNameJpn">変換後日本語名テーブル</param>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As VELRAVEL.Common.CheckFunction, _
                                         ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                         ByVal toTableNameJpn As System.String)

        ' 基本型不正データ検出
        Try
            ' Passes the source table name from fromTableName, not the toTableNameJpn argument
            ' that this method receives.
            cliCheckFunction.Check_V4DateTime(reader, fromTableName)
        Catch ex As Exception
            ' The exception is rethrown unchanged, as in doCheckDataProcess, so a failed check
            ' stops the caller.
            Throw
        End Try

    End Sub

End Class
End Namespace
