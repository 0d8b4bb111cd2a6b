' Supplies the inherited DbAccess machinery with what it needs to move delivery records from the
' TI_分娩情報 table of an Access database into LORRIRIA_CB. It provides source and target names, the
' key columns, the SELECT that reads the source, and SQL to drop, recreate and index a view.
' convertDataRow copies each row the reader yields onto a typed row column by column, stamps the
' last-update user, and fills a missing last-update date with the current time. doCheckDataProcess
' and CheckDataSub set up and run validation of the date columns. The index string only works once
' the schema-bound view from createViewSQL exists.
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Migrates TI_分娩情報 from BT3DINF3.mdb into LORRIRIA_CB, then rebuilds TI_分娩情報 as a view that puts the
''' old Japanese column names back over the new table.
''' </summary>
Public Class LORRIRIA_CB
    Inherits DbAccess

#Region "定数定義 Constant definitions"
    ''' <summary>
    ''' Returned through toTableNameJpn as a label that is separate from TO_TABLE, which is the SQL
    ''' Server table the view reads.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_分娩情報"
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    Private Const FROM_TABLE As String = "TI_分娩情報"
    Private Const TO_TABLE As String = "LORRIRIA_CB"

    ''' <summary>
    ''' Each column name here must match a reader.Item key in convertDataRow; an OleDbDataReader
    ''' lookup by a name it does not hold throws at run time. 更新者コード is not read, because
    ''' convertDataRow sets it from UPDATE_ID.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号, 分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数, 分娩区分コード１,分娩区分コード２,分娩区分コード３,分娩区分コード４, 早産,流産,出血量,帝王切開有無コード, 分娩チェック項目１,分娩チェック項目２,分娩チェック項目３,備考, データ取込日,新規登録日,最終更新日 FROM TI_分娩情報"
#End Region
    ''' <summary>
    ''' The triple that identifies one delivery; it is the same column set that the view's unique
    ''' clustered index covers.
    ''' </summary>
    Private primaryKeys As String() = New String() {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' Guarded by IF EXISTS so it also succeeds on a first run, when the view does not yet exist.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String =
"IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_分娩情報]'))" _
& "DROP VIEW [dbo].[TI_分娩情報]"

    ''' <summary>
    ''' The unique clustered index in createIndexSQL needs a SCHEMABINDING view with the two-part
    ''' name dbo.LORRIRIA_CB. While the view exists, the LORRIRIA_CB columns it uses cannot be altered or
    ''' dropped.
    ''' </summary>
    Protected Overrides Property createViewSQL As String =
"CREATE VIEW [dbo].[TI_分娩情報] WITH SCHEMABINDING " _
& "AS SELECT PATIENT_NO AS 患者番号, " _
& "HSP_HISTORY_NO AS 入退院歴番号, " _
& "CH_NO AS 科歴番号, " _
& "CB_DT AS 分娩日, " _
& "CB_AGE AS 分娩時年齢, " _
& "CB_MONTH_AGE AS 分娩時月齢, " _
& "GESTATIONAL_WEEK_COUNT AS 在胎週数, " _
& "GESTATIONAL_DAY_COUNT AS 在胎日数, " _
& "CHD_COUNT AS 児数, " _
& "CB_DIV1 AS 分娩区分コード１, " _
& "CB_DIV2 AS 分娩区分コード２, " _
& "CB_DIV3 AS 分娩区分コード３, " _
& "CB_DIV4 AS 分娩区分コード４, " _
& "PREMATURE_BIRTH AS 早産, " _
& "MISCARRIAGE AS 流産, " _
& "BLEEDING_VOLUME AS 出血量, " _
& "CAESAREAN_OPE_CD AS 帝王切開有無コード, " _
& "CB_CHK1 AS 分娩チェック項目１, " _
& "CB_CHK2 AS 分娩チェック項目２, " _
& "CB_CHK3 AS 分娩チェック項目３, " _
& "REMARKS AS 備考, " _
& "DATA_CAPTURE_DT AS データ取込日, " _
& "NEW_REG_DT AS 新規登録日, " _
& "LASTUPDUSER_CD AS 更新者コード, " _
& "LASTUPD_DT AS 最終更新日 " _
& "FROM dbo.LORRIRIA_CB"

    ''' <summary>
    ''' This index materialises the view. It must run after createViewSQL, and with IGNORE_DUP_KEY =
    ''' OFF it fails if LORRIRIA_CB holds two rows with the same key triple.
    ''' </summary>
    Protected Overrides Property createIndexSQL As String =
"CREATE UNIQUE CLUSTERED INDEX [IV_TI_分娩情報] ON [dbo].[TI_分娩情報] " _
& "([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC)" _
& "WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' The typed table adapter builds the SqlDataAdapter; mssqlConn is not handed to it here.
    ''' </summary>
    Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New LORRIRIA_CBDataSetTableAdapters.LORRIRIA_CBTableAdapter
        Return adapter.GetAdapter
    End Function

    ''' <summary>
    ''' convertDataRow casts toRow to a row of this typed set, so rows passed to it must come from a
    ''' set like this one.
    ''' </summary>
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New LORRIRIA_CBDataSet
    End Function

    Public Overrides ReadOnly Property fromMdbName As String
        Get
            Return FROM_MDB
        End Get
    End Property

    Public Overrides ReadOnly Property toTableNameJpn As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    Public Overrides ReadOnly Property fromTableName As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    Public Overrides ReadOnly Property fromPrimaryKeyNames As String()
        Get
            Return primaryKeys
        End Get
    End Property

    Public Overrides ReadOnly Property selectSQL As String
        Get
            Return SELECT_SQL
        End Get
    End Property



    ''' <summary>
    ''' Copies one source row into the typed LORRIRIA_CB row. It always returns True and leaves errMsg
    ''' untouched.
    ''' </summary>
    Protected Overrides Function convertDataRow(reader As System.Data.OleDb.OleDbDataReader, toRow As System.Data.DataRow, ByRef errMsg As String, conn As System.Data.OleDb.OleDbConnection) As Boolean


        ' Implicit narrowing casts: toRow must be a LORRIRIA_CBRow or an InvalidCastException is
        ' thrown, and its Table supplies the typed column objects used below.
        Dim dataRow As LORRIRIA_CBDataSet.LORRIRIA_CBRow = toRow
        Dim dt As LORRIRIA_CBDataSet.LORRIRIA_CBDataTable = dataRow.Table
        With reader
            ' Each call pairs a source column, looked up by its Japanese name, with a target
            ' column; nothing is converted in this method, so any DBNull or type handling belongs
            ' to setColumnData.
            setColumnData(.Item("患者番号"), dataRow, dt.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), dataRow, dt.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), dataRow, dt.CH_NOColumn)
            setColumnData(.Item("分娩日"), dataRow, dt.CB_DTColumn)
            setColumnData(.Item("分娩時年齢"), dataRow, dt.CB_AGEColumn)
            setColumnData(.Item("分娩時月齢"), dataRow, dt.CB_MONTH_AGEColumn)
            setColumnData(.Item("在胎週数"), dataRow, dt.GESTATIONAL_WEEK_COUNTColumn)
            setColumnData(.Item("在胎日数"), dataRow, dt.GESTATIONAL_DAY_COUNTColumn)
            setColumnData(.Item("児数"), dataRow, dt.CHD_COUNTColumn)
            setColumnData(.Item("分娩区分コード１"), dataRow, dt.CB_DIV1Column)
            setColumnData(.Item("分娩区分コード２"), dataRow, dt.CB_DIV2Column)
            setColumnData(.Item("分娩区分コード３"), dataRow, dt.CB_DIV3Column)
            setColumnData(.Item("分娩区分コード４"), dataRow, dt.CB_DIV4Column)
            setColumnData(.Item("早産"), dataRow, dt.PREMATURE_BIRTHColumn)
            setColumnData(.Item("流産"), dataRow, dt.MISCARRIAGEColumn)
            setColumnData(.Item("データ取込日"), dataRow, dt.DATA_CAPTURE_DTColumn)
            setColumnData(.Item("新規登録日"), dataRow, dt.NEW_REG_DTColumn)
            ' DBNull.ToString returns an empty string, so a null value and an empty value both
            ' take this branch. For example, a row with no 最終更新日 gets the current local time, and
            ' LASTUPD_DT is never left empty.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                setColumnData(Now, dataRow, dt.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), dataRow, dt.LASTUPD_DTColumn)
            End If
            ' These columns follow the dates; the order of calls does not matter, because each
            ' call writes a different target column.
            setColumnData(.Item("出血量"), dataRow, dt.BLEEDING_VOLUMEColumn)
            setColumnData(.Item("帝王切開有無コード"), dataRow, dt.CAESAREAN_OPE_CDColumn)
            setColumnData(.Item("分娩チェック項目１"), dataRow, dt.CB_CHK1Column)
            setColumnData(.Item("分娩チェック項目２"), dataRow, dt.CB_CHK2Column)
            setColumnData(.Item("分娩チェック項目３"), dataRow, dt.CB_CHK3Column)
            setColumnData(.Item("備考"), dataRow, dt.REMARKSColumn)
        End With

        ' 更新者コード
        dataRow.LASTUPDUSER_CD = UPDATE_ID

        Return True
    End Function

    Public Overrides ReadOnly Property toTableName As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Check_ProcessName is set on this instance before CheckDataProcess runs, with the single
    ''' entry 日付, the one kind of check CheckDataSub performs.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(dbaseConn As System.Data.OleDb.OleDbConnection)
        Try


            With Me
                .Check_ProcessName = New String() {"日付"}
            End With

            ' Using disposes the CheckFunction when CheckDataProcess returns or throws. Only these
            ' four date columns are listed for checking.
            Using clsChk As New CheckFunction
                With clsChk
                    .Check_DateTime = New String() {"分娩日", "データ取込日", "新規登録日", "最終更新日"}
                End With

                Call CheckDataProcess(dbaseConn, clsChk)
            End Using


        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its stack trace intact, so
            ' callers see the original failure.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Receives the CheckFunction configured in doCheckDataProcess together with the current
    ''' reader, and runs the date check on that row.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(cliCheckFunction As CheckFunction, reader As System.Data.OleDb.OleDbDataReader, toTableNameJpn As String)

        Try
            With cliCheckFunction
                Call .Check_V4DateTime(reader, Me.fromTableName)

            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
End Namespace
