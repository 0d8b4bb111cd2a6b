' Migrates staff rows from TM_職員マスタ in BT3DMAST.mdb into XTM_STAFF, refusing any row whose
' department or job-type code is empty. It also carries SQL that drops and recreates TM_職員マスタ as a
' schema-bound view over XTM_STAFF exposing the old Japanese column names. A unique clustered
' index then makes that view indexed, so drop, create and index depend on each other in that
' order. The data-check step is overridden to report three categories, and CheckDataSub passes the
' reader it receives to CheckFunction.Check_Staff.
Namespace Db
Public Class XTM_STAFF
    Inherits VELRAVEL.Common.DbAccess

    '更新先SQLテーブル名（日本語）
    Private Const TO_TABLE_JPN As String = "MTM_職員マスタ"

    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_職員マスタ"
    Private Const TO_TABLE As String = "XTM_STAFF"

    ''' <summary>
    ''' Every column listed here is read by name in convertDataRow.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 職員コード, 職員名, 職員名カナ, 職員部門コード, 職員職種コード, 非表示フラグ, 非印刷フラグ, 表示順 FROM TM_職員マスタ"

    ''' <summary>
    ''' Same column the view's unique clustered index is built on.
    ''' </summary>
    Private primaryKeys() As String = New String() {"職員コード"}

    ''' <summary>
    ''' Guarded with IF EXISTS so it runs whether or not the view is present; the view must be gone
    ''' before createViewSQL, since CREATE VIEW fails on an existing name.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String = "IF  EXISTS (SELECT * FROM sys.views " & _
                                                    "WHERE object_id = OBJECT_ID(N'[dbo].[TM_職員マスタ]'))" & _
                                                    "DROP VIEW [dbo].[TM_職員マスタ]"

    ''' <summary>
    ''' WITH SCHEMABINDING and the two-part name dbo.XTM_STAFF are both required before SQL Server
    ''' allows an index on the view; while the view exists, the XTM_STAFF columns it references
    ''' cannot be altered or dropped.
    ''' </summary>
    Protected Overrides Property createViewSQL As String = _
            "CREATE VIEW [dbo].[TM_職員マスタ] " & _
            "WITH SCHEMABINDING " & _
            "AS " & _
            "SELECT STAFF_CD AS 職員コード, STAFF_NM AS 職員名, STAFF_KNM AS 職員名カナ, " & _
            "STAFFDIV_CD AS 職員部門コード, STAFFOPK_CD AS 職員職種コード, NONDSP_FLG AS 非表示フラグ, " & _
            "NONPRINT_FLG AS 非印刷フラグ, DSPORDER AS 表示順, LASTUPDUSER_CD AS 更新者コード, " & _
            "LASTUPD_DT AS 更新日 FROM dbo.XTM_STAFF"

    ''' <summary>
    ''' Can run only after createViewSQL has succeeded; the unique clustered index materializes the
    ''' view and fails if XTM_STAFF holds duplicate STAFF_CD values.
    ''' </summary>
    Protected Overrides Property createIndexSQL As String = _
            "CREATE UNIQUE CLUSTERED INDEX [IV_TM_職員マスタ] " & _
            "ON [dbo].[TM_職員マスタ] " & _
            "(" & _
            "[職員コード] ASC" & _
            ")" & _
            "WITH " & _
            "(" & _
            "PAD_INDEX  = OFF" & _
            ", STATISTICS_NORECOMPUTE  = OFF" & _
            ", SORT_IN_TEMPDB = OFF" & _
            ", IGNORE_DUP_KEY = OFF" & _
            ", DROP_EXISTING = OFF" & _
            ", ONLINE = OFF" & _
            ", ALLOW_ROW_LOCKS  = ON" & _
            ", ALLOW_PAGE_LOCKS  = ON" & _
            ")" & _
            " ON [PRIMARY]"


    '------------------------------------------------------------
    'DataAdapter生成
    ' mssqlConn As SqlClient.SqlConnection
    ' 戻り値 SqlDataAdapter
    '------------------------------------------------------------
    Protected Overrides Function createDataAdapter(mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.XTM_STAFFDataSetTableAdapters.XTM_STAFFTableAdapter
        ' Generated TableAdapter supplies the adapter; mssqlConn is not used.
        Return adapter.GetAdapter
    End Function

    ' 新テーブルのデータを格納する器の初期化
    ' 戻り値 DataSet
    Protected Overrides Function createDataSet() As DataSet
        ' Returns a new, empty typed dataset for XTM_STAFF.
        Return New VELRAVEL.XTM_STAFFDataSet()
    End Function

    '------------------------------------------------------------
    ' 旧mdb名称
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    '------------------------------------------------------------
    ' 更新先SQLテーブル名（日本語）
    ' 戻り値：　テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    '------------------------------------------------------------
    ' 更新元テーブル名
    ' 戻り値：　テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    '------------------------------------------------------------
    ' 旧プライマリキーフィールド配列
    ' 戻り値：　primaryKeys 
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    '------------------------------------------------------------
    ' SELECT文
    ' 戻り値：　selectSQL 
    '------------------------------------------------------------

    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property

    '------------------------------------------------------------
    ' 新旧データ編集処理
    ' 引数：　reader　旧データリーダー
    ' 引数：　toRow　新データ行
    ' 戻り値＝True(処理正常)、False(設定NG＝エラーのため書込み中止)
    '------------------------------------------------------------
    Protected Overrides Function convertDataRow(
                                           ByVal reader As System.Data.OleDb.OleDbDataReader,
                                           ByVal toRow As DataRow,
                                           ByRef errMsg As String,
                                           ByVal conn As OleDb.OleDbConnection
                                          ) As Boolean
        ' 新テーブル行セット
        Dim rowData As VELRAVEL.XTM_STAFFDataSet.XTM_STAFFRow = toRow
        ' 新テーブルセット
        Dim dataTable As VELRAVEL.XTM_STAFFDataSet.XTM_STAFFDataTable = rowData.Table

        ' 新テーブル：職員部門コード
        ' NOT NULL項目であり、更新元は登録されている、医事側に未登録は起こりえないため障害とする（P8009）
        If String.IsNullOrEmpty(reader.Item("職員部門コード").ToString) Then
            ' ToString turns DBNull into an empty string, so NULL and empty both land here; the
            ' row is rejected before any column is written.
            errMsg = "職員部門コードがNULLのため、移行できません"
            Return False
        End If

        ' 新テーブル：職員職種コード
        ' NOT NULL項目であり、更新元は登録されている、医事側に未登録は起こりえないため障害とする（P8009）
        If String.IsNullOrEmpty(reader.Item("職員職種コード").ToString) Then
            ' Checked after the department code, so a row missing both reports only the department
            ' message.
            errMsg = "職員職種コードがNULLのため、移行できません"
            Return False
        End If

        '=====項目をマッピング=====
        ' 新テーブル：職員コード
        setColumnData(reader.Item("職員コード"), rowData, dataTable.STAFF_CDColumn)
        ' 新テーブル：職員名
        setColumnData(reader.Item("職員名"), rowData, dataTable.STAFF_NMColumn)
        ' 新テーブル：職員名カナ
        setColumnData(reader.Item("職員名カナ"), rowData, dataTable.STAFF_KNMColumn)
        ' 新テーブル：職員部門コード
        setColumnData(reader.Item("職員部門コード"), rowData, dataTable.STAFFDIV_CDColumn)
        ' 新テーブル：職員職種コード
        setColumnData(reader.Item("職員職種コード"), rowData, dataTable.STAFFOPK_CDColumn)
        ' 新テーブル：非表示フラグ
        setColumnData(reader.Item("非表示フラグ"), rowData, dataTable.NONDSP_FLGColumn)
        ' 新テーブル：非印刷フラグ
        setColumnData(reader.Item("非印刷フラグ"), rowData, dataTable.NONPRINT_FLGColumn)
        ' 新テーブル：表示順
        setColumnData(reader.Item("表示順"), rowData, dataTable.DSPORDERColumn)

        ' 更新者、更新日
        rowData.LASTUPD_DT = Now
        ' Audit stamp is applied only to rows that passed both checks.
        rowData.LASTUPDUSER_CD = UPDATE_ID

        ' Reached only when both required codes are present.
        Return True
    End Function

    '------------------------------------------------------------
    '新テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ' doCheckDataProcessオーバーライド　カナが未登録のデータも不当データとする必要がある
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)
        ' Check_ProcessName is set before CheckDataProcess runs so the error list uses these three
        ' labels, the last of which adds rows with no kana name.
        Try
            ' --------------------------------------------------
            '　Check_ProcessName
            ' 　エラーリスト表示名称配列数は可変
            ' 　変わるのは０番目の不当データ種別
            ' --------------------------------------------------
            Check_ProcessName() = New String() _
                                    {"部門コード未登録", _
                                     "職種コード未登録", _
                                     "カナ未登録"}

            ' クラスの生成
            Using clsVELRAVELCheck As New VELRAVEL.Common.CheckFunction
                ' チェック機能クラスのプロパティをセット

                ' 患者番号（ヘッダ部分表示だけに使用します）
                clsVELRAVELCheck.Check_PatientNo = "職員コード"

                ' 病院履歴番号(設定しない場合
                clsVELRAVELCheck.Check_HspHistoryNo = String.Empty

                ' ＣＨ番号(設定しない場合)
                clsVELRAVELCheck.Check_ChNo = String.Empty

                ' Runs the inherited check with the configured object; Using disposes it
                ' afterwards, even when the check throws.
                CheckDataProcess(dbaseConn, clsVELRAVELCheck)
            End Using
        Catch ex As Exception
            ' Rethrows with the original stack trace.
            Throw
        End Try
    End Sub

    ' CheckDataSubオーバーライド
    '（マスタの漢字・カナチェックを以下のようにデータベース単位から出力する）
    Protected Overrides Sub CheckDataSub(
                            ByVal cliCheckFunction As Common.CheckFunction,
                            ByVal reader As System.Data.OleDb.OleDbDataReader,
                            ByVal toTableNameJpn As String)
        ' Inside this method toTableNameJpn is the unused parameter, not the property;
        ' fromTableName is the class property, so Check_Staff receives TM_職員マスタ.
        Try
            ' チェック処理呼び出し
            cliCheckFunction.Check_Staff(reader, fromTableName)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
End Namespace
