' Maps the admission-and-discharge table of one Access source onto its SQL Server target. It also
' carries SQL that rebuilds a schema-bound, indexed view over the target under the source table
' name. The constructor fills dropViewSQL, createViewSQL and createIndexSQL once per instance, and
' the constant properties, SELECT_SQL, createDataSet and createDataAdapter describe the source and
' the target. For each reader row, convertDataRow copies the columns and then calls
' getHspFlgOnChData, which runs a second query against TI_科歴情報 on the same OleDb connection to get
' three more values. doCheckDataProcess and CheckDataSub configure the date checks on the source.
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Copies TI_入退院情報 from BT3DINF1.mdb into LORRIRIA_HSP. It adds 身長, 体重 and 時間外フラグ from TI_科歴情報 through
''' the same OleDb connection, and exposes LORRIRIA_HSP again under the old table name through an indexed
''' view.
''' </summary>
Public Class LORRIRIA_HSP
    Inherits VELRAVEL.Common.DbAccess

    ''' <summary>
    ''' Returned by toTableNameJpn, while toTableName returns TO_TABLE for the same target.
    ''' </summary>
    Private Const TO_TABLE_JPN = "LORRIRIA_入退院情報"
    Private Const FROM_MDB = "BT3DINF1.mdb"
    Private Const FROM_TABLE = "TI_入退院情報"
    Private Const TO_TABLE = "LORRIRIA_HSP"


#Region "overrideして使用"
    ''' <summary>
    ''' The unique clustered index on the view uses the same two columns, so this pair must stay
    ''' unique in LORRIRIA_HSP.
    ''' </summary>
    Dim primaryKeys() As String = {"患者番号", "入退院歴番号"}

    ''' <summary>
    ''' Does not select 身長, 体重 or 時間外フラグ, which come from TI_科歴情報 through getHspFlgOnChData, nor
    ''' 更新者コード, which convertDataRow sets from UPDATE_ID. Every column that convertDataRow reads
    ''' from the reader by name must appear in this list, or OleDbDataReader.Item throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Const SELECT_SQL = " SELECT 患者番号,入退院歴番号,病歴番号, " _
                & "診療科コード,病棟コード,医師コード,入院経路コード,再入院フラグ,入院目的コード,入院形態コード, " _
                & "入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢, " _
                & "退院経路コード,退院転帰コード,在院日数, " _
                & "転科有無コード,兼科有無コード,データ取込日,新規登録日,最終更新日, " _
                & "救急車搬送有無コード,予定緊急コード,治験実施有無コード,前回自他院区分,前回退院日, " _
                & "一般病棟以外からの移動有無コード,一般病棟以外への移動有無コード, " _
                & "ＤＰＣ番号,医療費合計,医療費数,統計対象外フラグ,同一疾病前回退院日,備考, " _
                & "院内感染症有無コード,入退院有無コード3,入退院有無コード4,入退院有無コード5,入退院有無コード6, " _
                & "疾病再入院フラグ " _
                & "FROM TI_入退院情報"

    '削除対象VIEWを作成（ver2.3.1） 2011.3.1
    '削除SQL

    Protected Overrides Property dropViewSQL As String

    '作成対象VIEWを作成（ver2.3.1） 2011.3.1
    '作成SQL

    Protected Overrides Property createViewSQL As String

    '作成対象索引を作成（ver2.3.1） 2011.3.1
    '作成SQL

    Protected Overrides Property createIndexSQL As String

    ''' <summary>
    ''' Only builds the three statements as strings. They have to run as drop, create view, create
    ''' index, because CREATE VIEW fails while a view of that name exists and the index needs the
    ''' view. The view aliases the LORRIRIA_HSP columns back to the source names, adding 身長, 体重,
    ''' 時間外フラグ and 更新者コード. A blank or NULL HSP_TIME or OUT_HSP_TIME becomes NULL; any other value
    ''' goes through CONVERT style 108, which gives hh:mi:ss text such as 09:05:00 for a date-time
    ''' holding 9:05 a.m.
    ''' </summary>
    Sub New()
        Dim sql As String

        ' The IF EXISTS test turns the drop into a no-op when the view is absent, as on a first
        ' run. The closing parentheses alone separate the test from DROP, so no space is needed
        ' there.
        sql = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_入退院情報]'))" _
            & "DROP VIEW [dbo].[TI_入退院情報]"
        dropViewSQL = sql

        '190327 元号対応対応 upd(start)
        sql = "CREATE VIEW [dbo].[TI_入退院情報] WITH SCHEMABINDING " _
            & "AS " _
            & "SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, " _
            & "BYOREKI_NO AS 病歴番号, DEPT_CD AS 診療科コード, WARD_CD AS 病棟コード, " _
            & "DOCTOR_CD AS 医師コード, HSP_CNL_CD AS 入院経路コード, READMISSION_FLG " _
            & "AS 再入院フラグ, HSP_AIM_CD AS 入院目的コード, HSP_FORM_CD AS 入院形態コード, " _
            & "HSP_DT AS 入院日, " _
            & "CASE WHEN RTrim(ISNULL(HSP_TIME, '')) <> '' THEN " _
            & "CONVERT(VARCHAR, HSP_TIME, 108) ELSE NULL END AS 入院時刻, " _
            & "HSP_AGE AS 入院時年齢, " _
            & "HSP_MONTH_AGE AS 入院時月齢, " _
            & "HSP_DAY_AGE AS 入院時日齢, " _
            & "OUT_HSP_DT AS 退院日, " _
            & "CASE WHEN RTrim(ISNULL(OUT_HSP_TIME, '')) <> '' THEN " _
            & "CONVERT(VARCHAR, OUT_HSP_TIME, 108) ELSE NULL END AS 退院時刻, " _
            & "OUT_HSP_AGE AS 退院時年齢, OUT_HSP_MONTH_AGE AS 退院時月齢, " _
            & "OUT_HSP_DAY_AGE AS 退院時日齢, OUT_HSP_CNL_CD AS 退院経路コード, " _
            & "OUT_HSP_OUTCOME_CD AS 退院転帰コード, HSP_DAYS AS 在院日数, " _
            & "CHANGE_DEPT_CHK AS 転科有無コード, HOLD_DEPT_CHK AS 兼科有無コード, " _
            & "TAKE_AMBULANCE_CHK AS 救急車搬送有無コード, PLAN_EMERGENCY_CD AS 予定緊急コード, " _
            & "CLINICAL_TRIAL_CHK AS 治験実施有無コード, LAST_SELF_OTHER_HSP_DIV AS 前回自他院区分, " _
            & "LAST_OUT_HSP_DT AS 前回退院日, DPC_NO AS ＤＰＣ番号, TOTAL_MED_COST AS 医療費合計, " _
            & "MED_COST_COUNT AS 医療費数, EXCLUDE_STATISTICS_FLG AS 統計対象外フラグ, " _
            & "SAME_DISEASE_LAST_HSP_DT AS 同一疾病前回退院日, REMARKS AS 備考, " _
            & "HSP_INFECTION_CHK AS 院内感染症有無コード, HSP_FREEITEM1 AS 一般病棟以外からの移動有無コード, " _
            & "HSP_FREEITEM2 AS 一般病棟以外への移動有無コード, HSP_FREEITEM3 AS 入退院有無コード3, " _
            & "HSP_FREEITEM4 AS 入退院有無コード4, HSP_FREEITEM5 AS 入退院有無コード5, " _
            & "HSP_FREEITEM6 AS 入退院有無コード6, DISEASE_READMISSION_FLG AS 疾病再入院フラグ, " _
            & "STATURE AS 身長, WEIGHT AS 体重, TIME_OUT_FLG AS 時間外フラグ, " _
            & "DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, LASTUPDUSER_CD AS 更新者コード, " _
            & "LASTUPD_DT AS 最終更新日 " _
            & "FROM dbo.LORRIRIA_HSP"
        ' SCHEMABINDING and the two-part name dbo.LORRIRIA_HSP are both required before SQL Server
        ' allows an index on a view. While this view exists, the LORRIRIA_HSP columns it names cannot
        ' be dropped or altered.
        createViewSQL = sql
        '190327 元号対応対応 upd(end)

        sql = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_入退院情報] ON [dbo].[TI_入退院情報] ([患者番号] ASC,[入退院歴番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
        ' A view's first index must be unique and clustered. With IGNORE_DUP_KEY OFF, a repeated
        ' 患者番号 and 入退院歴番号 pair in LORRIRIA_HSP makes this CREATE fail rather than skip the row.
        createIndexSQL = sql
    End Sub

    ''' <summary>
    ''' createDataSet must return the matching LORRIRIA_HSPDataSet. Otherwise the implicit cast of toRow
    ''' to LORRIRIA_HSPRow in convertDataRow throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        ' The mssqlConn argument is not used; the adapter is taken from a new typed LORRIRIA_HSP
        ' table adapter.
        Dim lorririaHspTa As New LORRIRIA_HSPDataSetTableAdapters.LORRIRIA_HSPTableAdapter
        Return lorririaHspTa.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New LORRIRIA_HSPDataSet()
    End Function

    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property


    ''' <summary>
    ''' Copies the current reader row column by column, then looks up 身長, 体重 and 休診フラグ for the same
    ''' patient and admission through conn, which is one extra query per imported row. errMsg is
    ''' never set and the method always returns True, so only an exception stops a row.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
        Dim lorririaHspRow As LORRIRIA_HSPDataSet.LORRIRIA_HSPRow = toRow
        Dim lorririaHspDt As LORRIRIA_HSPDataSet.LORRIRIA_HSPDataTable = lorririaHspRow.Table

        '------------------------------------------
        '2009/04/27 身長/体重追加 ver3.8.1
        '------------------------------------------
        Dim strStature As String
        Dim strWeight As String
        Dim strClosed_hsp_flg As String


        With reader

            Call setColumnData(.Item("患者番号"), _
                               lorririaHspRow, lorririaHspDt.PATIENT_NOColumn)

            Call setColumnData(.Item("入退院歴番号"), _
                               lorririaHspRow, lorririaHspDt.HSP_HISTORY_NOColumn)

            Call setColumnData(.Item("病歴番号"), _
                               lorririaHspRow, lorririaHspDt.BYOREKI_NOColumn)

            Call setColumnData(.Item("診療科コード"), _
                               lorririaHspRow, lorririaHspDt.DEPT_CDColumn)

            Call setColumnData(.Item("病棟コード"), _
                               lorririaHspRow, lorririaHspDt.WARD_CDColumn)

            Call setColumnData(.Item("医師コード"), _
                               lorririaHspRow, lorririaHspDt.DOCTOR_CDColumn)

            Call setColumnData(.Item("入院経路コード"), _
                               lorririaHspRow, lorririaHspDt.HSP_CNL_CDColumn)

            Call setColumnData(.Item("再入院フラグ"), _
                               lorririaHspRow, lorririaHspDt.READMISSION_FLGColumn)

            Call setColumnData(.Item("入院目的コード"), _
                               lorririaHspRow, lorririaHspDt.HSP_AIM_CDColumn)

            Call setColumnData(.Item("入院形態コード"), _
                               lorririaHspRow, lorririaHspDt.HSP_FORM_CDColumn)

            ' 入院日 and 退院日 go to setColumnData unchanged; only 入院時刻 and 退院時刻 pass through
            ' clsVELRAVELCom.convDateToTime first.
            Call setColumnData(.Item("入院日"), _
                               lorririaHspRow, lorririaHspDt.HSP_DTColumn)

            '2011/12/19 システム РNo.73,See.185 start
            Call setColumnData(clsVELRAVELCom.convDateToTime(.Item("入院時刻")), _
                               lorririaHspRow, lorririaHspDt.HSP_TIMEColumn)
            '2011/12/19 システム РNo.73,See.185 end

            Call setColumnData(.Item("入院時年齢"), _
                               lorririaHspRow, lorririaHspDt.HSP_AGEColumn)

            Call setColumnData(.Item("入院時月齢"), _
                               lorririaHspRow, lorririaHspDt.HSP_MONTH_AGEColumn)

            Call setColumnData(.Item("入院時日齢"), _
                               lorririaHspRow, lorririaHspDt.HSP_DAY_AGEColumn)

            Call setColumnData(.Item("退院日"), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_DTColumn)

            '2011/12/19 システム РNo.73,See.185 start
            Call setColumnData(clsVELRAVELCom.convDateToTime(.Item("退院時刻")), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_TIMEColumn)
            '2011/12/19 システム РNo.73,See.185 end

            Call setColumnData(.Item("退院時年齢"), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_AGEColumn)

            Call setColumnData(.Item("退院時月齢"), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_MONTH_AGEColumn)

            Call setColumnData(.Item("退院時日齢"), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_DAY_AGEColumn)

            Call setColumnData(.Item("退院経路コード"), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_CNL_CDColumn)

            Call setColumnData(.Item("退院転帰コード"), _
                               lorririaHspRow, lorririaHspDt.OUT_HSP_OUTCOME_CDColumn)

            Call setColumnData(.Item("在院日数"), _
                               lorririaHspRow, lorririaHspDt.HSP_DAYSColumn)

            Call setColumnData(.Item("転科有無コード"), _
                               lorririaHspRow, lorririaHspDt.CHANGE_DEPT_CHKColumn)

            Call setColumnData(.Item("兼科有無コード"), _
                               lorririaHspRow, lorririaHspDt.HOLD_DEPT_CHKColumn)

            Call setColumnData(.Item("データ取込日"), _
                               lorririaHspRow, lorririaHspDt.DATA_CAPTURE_DTColumn)

            Call setColumnData(.Item("新規登録日"), _
                               lorririaHspRow, lorririaHspDt.NEW_REG_DTColumn)

            ' DBNull.ToString() is an empty string, so a NULL 最終更新日 is replaced by the current
            ' time from Now. The other date columns, such as データ取込日 and 新規登録日, get no such
            ' fallback.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                Call setColumnData(Now, _
                                   lorririaHspRow, lorririaHspDt.LASTUPD_DTColumn)
            Else
                Call setColumnData(.Item("最終更新日"), _
                                   lorririaHspRow, lorririaHspDt.LASTUPD_DTColumn)
            End If
            '2009.11.24 ver4.0.0
            Call setColumnData(.Item("救急車搬送有無コード"), _
                               lorririaHspRow, lorririaHspDt.TAKE_AMBULANCE_CHKColumn)

            Call setColumnData(.Item("予定緊急コード"), _
                               lorririaHspRow, lorririaHspDt.PLAN_EMERGENCY_CDColumn)

            Call setColumnData(.Item("治験実施有無コード"), _
                               lorririaHspRow, lorririaHspDt.CLINICAL_TRIAL_CHKColumn)

            Call setColumnData(.Item("前回自他院区分"), _
                               lorririaHspRow, lorririaHspDt.LAST_SELF_OTHER_HSP_DIVColumn)

            Call setColumnData(.Item("前回退院日"), _
                               lorririaHspRow, lorririaHspDt.LAST_OUT_HSP_DTColumn)

            Call setColumnData(.Item("ＤＰＣ番号"), _
                               lorririaHspRow, lorririaHspDt.DPC_NOColumn)

            Call setColumnData(.Item("医療費合計"), _
                               lorririaHspRow, lorririaHspDt.TOTAL_MED_COSTColumn)

            Call setColumnData(.Item("医療費数"), _
                               lorririaHspRow, lorririaHspDt.MED_COST_COUNTColumn)

            Call setColumnData(.Item("統計対象外フラグ"), _
                               lorririaHspRow, lorririaHspDt.EXCLUDE_STATISTICS_FLGColumn)

            Call setColumnData(.Item("同一疾病前回退院日"), _
                               lorririaHspRow, lorririaHspDt.SAME_DISEASE_LAST_HSP_DTColumn)

            Call setColumnData(.Item("備考"), _
                               lorririaHspRow, lorririaHspDt.REMARKSColumn)

            Call setColumnData(.Item("院内感染症有無コード"), _
                               lorririaHspRow, lorririaHspDt.HSP_INFECTION_CHKColumn)

            Call setColumnData(.Item("一般病棟以外からの移動有無コード"), _
                               lorririaHspRow, lorririaHspDt.HSP_FREEITEM1Column)

            Call setColumnData(.Item("一般病棟以外への移動有無コード"), _
                               lorririaHspRow, lorririaHspDt.HSP_FREEITEM2Column)

            Call setColumnData(.Item("入退院有無コード3"), _
                               lorririaHspRow, lorririaHspDt.HSP_FREEITEM3Column)

            Call setColumnData(.Item("入退院有無コード4"), _
                               lorririaHspRow, lorririaHspDt.HSP_FREEITEM4Column)

            Call setColumnData(.Item("入退院有無コード5"), _
                               lorririaHspRow, lorririaHspDt.HSP_FREEITEM5Column)

            Call setColumnData(.Item("入退院有無コード6"), _
                               lorririaHspRow, lorririaHspDt.HSP_FREEITEM6Column)

            Call setColumnData(.Item("疾病再入院フラグ"), _
                               lorririaHspRow, lorririaHspDt.DISEASE_READMISSION_FLGColumn)

            '------------------------------------------
            '2009/04/27 身長/体重追加 ver3.8.1
            '------------------------------------------
            strStature = Nothing
            strWeight = Nothing
            strClosed_hsp_flg = Nothing

            ' The three outputs start as Nothing, and getHspFlgOnChData assigns each one only when
            ' it finds a non-empty value, so any of them can stay Nothing. IIf then turns Nothing
            ' or empty into DBNull.Value, so the target column gets NULL rather than an empty
            ' string. CInt on the text of 入退院歴番号 throws InvalidCastException when that column is
            ' NULL, because its text is then empty, and nothing here catches it.
            Call getHspFlgOnChData(.Item("患者番号").ToString(), CInt(.Item("入退院歴番号").ToString()), conn, strStature, strWeight, strClosed_hsp_flg)

            ' 身長
            Call setColumnData(IIf(String.IsNullOrEmpty(strStature), DBNull.Value, strStature), lorririaHspRow, lorririaHspDt.STATUREColumn)
            '---------------------------
            '2009/04/27 count対応 ver3.4.3
            '---------------------------
            ' 体重
            Call setColumnData(IIf(String.IsNullOrEmpty(strWeight), DBNull.Value, strWeight), lorririaHspRow, lorririaHspDt.WEIGHTColumn)

            ' 時間外フラグ
            Call setColumnData(IIf(String.IsNullOrEmpty(strClosed_hsp_flg), DBNull.Value, strClosed_hsp_flg), lorririaHspRow, lorririaHspDt.TIME_OUT_FLGColumn)
        End With

        ' 更新者コード
        lorririaHspRow.LASTUPDUSER_CD = UPDATE_ID

        ' No path returns False.
        Return True

    End Function

    '------------------------------------------
    '2009/04/27 身長/体重追加 ver3.8.1
    '------------------------------------------
    ''' <summary>
    '''  TI_入退院情報取得処理
    ''' </summary>
    ''' <param name="patientno"></param>
    ''' <param name="Hsp_history_no"></param>
    ''' <param name="conn"></param>
    ''' <param name="stature"></param>
    ''' <param name="weight"></param>
    ''' <param name="closed_hsp_flg"></param>
    ''' <remarks></remarks>
    Private Sub getHspFlgOnChData(ByVal patientno As String, _
                                  ByVal Hsp_history_no As Integer, _
                                  ByVal conn As OleDb.OleDbConnection, _
                                  ByRef stature As String, _
                                  ByRef weight As String, _
                                  ByRef closed_hsp_flg As String)

        '身長/体重取得
        Dim Check_Stature As String = "身長"
        Dim Check_Weight As String = "体重"
        ' 休診フラグ from TI_科歴情報 comes back as closed_hsp_flg and is stored in the target's
        ' TIME_OUT_FLG column, which the view shows as 時間外フラグ.
        Dim Check_Closed_hsp As String = "休診フラグ"

        ' The OleDb provider binds parameters by position, not by name, so the three Add calls
        ' below must stay in the order in which these names appear in strSelectSql.
        Dim PARAM_PATIENT_NO As String = "@患者番号"
        Dim PARAM_HSP_HISTORY_NO As String = "@入退院歴番号"
        Dim PARAM_HSP_CHK As String = "@入院フラグ"
        Dim strSelectSql As String
        ' Restricts the query to TI_科歴情報 rows of this patient and admission whose 入院フラグ equals
        ' Enum_CheckBox_Flg.CheckOn. There is no ORDER BY, so when several rows match, the
        ' provider decides which one comes first.
        strSelectSql = " SELECT 身長,体重,休診フラグ FROM TI_科歴情報 WHERE 患者番号=" _
                        & PARAM_PATIENT_NO _
                        & " AND 入退院歴番号=" _
                        & PARAM_HSP_HISTORY_NO _
                        & " AND 入院フラグ=" _
                        & PARAM_HSP_CHK

        ' Any failure, such as a missing column or a lost connection, is caught and ignored.
        ' Outputs not yet assigned stay as the caller set them, so the row is still imported with
        ' NULL height, weight and flag.
        Try
            ' 診療情報テーブルからのデータ取得
            Using sda As New OleDb.OleDbDataAdapter(strSelectSql, conn)

                With sda.SelectCommand
                    'パラメータの設定
                    .Parameters.Add(PARAM_PATIENT_NO, OleDb.OleDbType.Char)
                    .Parameters.Add(PARAM_HSP_HISTORY_NO, OleDb.OleDbType.Integer)
                    .Parameters.Add(PARAM_HSP_CHK, OleDb.OleDbType.Integer)

                    .Parameters(PARAM_PATIENT_NO).Value = patientno
                    .Parameters(PARAM_HSP_HISTORY_NO).Value = Hsp_history_no
                    ' The enum goes through the Integer parameter declared for it above.
                    .Parameters(PARAM_HSP_CHK).Value = clsVELRAVELConst.Enum_CheckBox_Flg.CheckOn

                End With

                Dim dt As New DataTable
                sda.Fill(dt)

                ' Only the first matching row is read, and each of its three values is copied only
                ' when its text is non-empty. For example, a row with 身長 filled and 体重 NULL
                ' returns a stature and leaves weight Nothing.
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    '身長を取得
                    If Not String.IsNullOrEmpty(dt.Rows(0).Item(Check_Stature).ToString()) Then
                        stature = dt.Rows(0).Item(Check_Stature).ToString()
                    End If

                    '体重を取得
                    If Not String.IsNullOrEmpty(dt.Rows(0).Item(Check_Weight).ToString()) Then
                        weight = dt.Rows(0).Item(Check_Weight).ToString()
                    End If

                    '休診フラグを取得
                    If Not String.IsNullOrEmpty(dt.Rows(0).Item(Check_Closed_hsp).ToString()) Then
                        closed_hsp_flg = dt.Rows(0).Item(Check_Closed_hsp).ToString()
                    End If
                End If
            End Using
        Catch ex As Exception
            '何もしない。
        End Try

    End Sub
    '------------------------------------------
    '2009/04/27 終了
    '------------------------------------------

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property


    ''' <summary>
    ''' Sets Check_ProcessName, then hands CheckDataProcess a CheckFunction that names the seven
    ''' source date columns; Using disposes it after the call returns or throws.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

        Try
            ' doCheckDataProcess試験用(ver2.3.3)
            Check_ProcessName = New String() {"日付"}

            Using cliCheckFunction As New CheckFunction

                ' These are source column names in TI_入退院情報 and must match its spelling, not the
                ' LORRIRIA_HSP column names.
                cliCheckFunction.Check_DateTime = New String() {"入院日", "退院日", _
                                                                "前回退院日", "同一疾病前回退院日", _
                                                                "データ取込日", "新規登録日", _
                                                                "最終更新日"}

                ' Set to an empty string here, while LORRIRIA_EMERGENCY leaves Check_ChNo
                ' untouched.
                cliCheckFunction.Check_ChNo = String.Empty

                CheckDataProcess(dbaseConn, cliCheckFunction)

            End Using

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, so the Try adds no handling of
            ' its own.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs only Check_V4DateTime on the current reader row, tagged with fromTableName, whereas
    ''' LORRIRIA_EMERGENCY also runs Check_LongTime; the toTableNameJpn argument is unused in both.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As CheckFunction, ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)

        Try
            ' バージョン4項目のチェック
            cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

End Class
End Namespace
