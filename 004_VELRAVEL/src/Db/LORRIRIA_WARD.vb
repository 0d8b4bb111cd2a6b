' Copies ward rows from Access into SQL Server and provides the SQL that rebuilds an indexed view
' over the target table. The constants and overridden properties give Common.DbAccess the source
' file and table, the SELECT text, the four key columns and the target table. createDataSet and
' createDataAdapter supply a typed dataset and its SQL adapter, and convertDataRow fills one typed
' row from each reader row. dropViewSQL is guarded by IF EXISTS, so it runs whether or not the
' view is there. CREATE VIEW fails while the view exists, so the drop has to run first. While the
' schema-bound view exists, SQL Server will not let LORRIRIA_WARD be dropped or its referenced
' columns altered.
Option Explicit On
Imports System.Data.SqlClient

Imports VELRAVEL.Db


Namespace Db
''' <summary>
''' Moves ward rows from TI_病棟情報 in BT3DINF1.mdb into LORRIRIA_WARD. It also recreates view TI_病棟情報,
''' which shows LORRIRIA_WARD under the Access table and column names. SQL Server can index a view only
''' when it is schema-bound. The view's unique clustered index fails to build if two rows share all
''' four key values.
''' </summary>
Public Class LORRIRIA_WARD
    Inherits Common.DbAccess

#Region " コンストラクタ "

    Public Sub New()

    End Sub

#End Region

#Region " 定数 "

    '移送DB表示名
    Private Const TO_TABLE_JPN As String = "LORRIRIA_病棟情報"

    'MDBテーブル
    Private Const FROM_MDB As String = "BT3DINF1.mdb"

    'MDBテーブル
    Private Const FROM_TABLE As String = "TI_病棟情報"

    '移送DBテーブル
    Private Const TO_TABLE As String = "LORRIRIA_WARD"

    '抽出用SQL
    Private Const SELECT_SQL As String _
                    = " SELECT " _
                        & "患者番号," _
                       & "入退院歴番号," _
                       & "科歴番号," _
                       & "病棟連番, " _
                       & "主病棟フラグ," _
                       & "病棟コード," _
                       & "病棟開始日," _
                       & "病棟終了日," _
                       & "最終更新日," _
                       & "病棟日数 " _
                    & "FROM TI_病棟情報"

    '更新キーフィールド
    Private primaryKeys() As String = {"患者番号", "入退院歴番号", "科歴番号", "病棟連番"}

#End Region

#Region " プロパティ "

    '*ViewDeleteSQL
    Protected Overrides Property dropViewSQL() As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_病棟情報]'))DROP VIEW [dbo].[TI_病棟情報]"


    '*CreateViewSQL
    Protected Overrides Property createViewSQL() As String = "CREATE VIEW [dbo].[TI_病棟情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, WARD_SERIAL_NO AS 病棟連番, MAIN_WARD_FLG AS 主病棟フラグ, WARD_CD AS 病棟コード, WARD_START_DT AS 病棟開始日, WARD_END_DT AS 病棟終了日, WARD_DAYS AS 病棟日数, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.LORRIRIA_WARD"


    '*CreateIndexSQL
    Protected Overrides Property createIndexSQL() As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_病棟情報] ON [dbo].[TI_病棟情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[病棟連番] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    '*create数据适配器
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' Each call builds a new typed table adapter and returns the SqlDataAdapter from its
        ' GetAdapter, so no adapter is shared between calls.
        Dim ta As New VELRAVEL.LORRIRIA_WARDDataSetTableAdapters.LORRIRIA_WARDTableAdapter
        Return ta.GetAdapter()
    End Function

    '*请create DataSet对象
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts toRow to LORRIRIA_WARDRow, so rows passed to it must belong to this
        ' dataset's LORRIRIA_WARD table, or DirectCast throws InvalidCastException.
        Return New VELRAVEL.LORRIRIA_WARDDataSet
    End Function

    'MDBファイル名（拡張子を含む）、パス名は指定しないこと
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            ' This is BT3DINF1.mdb, not the BT3DMAST.mdb that the MTM_ classes in this folder
            ' read.
            Return FROM_MDB
        End Get
    End Property

    '移送先テーブル名（日本語）
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            ' The display name LORRIRIA_病棟情報 differs from both the target table name and the view
            ' name.
            Return TO_TABLE_JPN
        End Get
    End Property

    'MDBテーブル名
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            ' The Access table name is also the name of the view created on SQL Server, so the
            ' same name reads ward rows on either side.
            Return FROM_TABLE
        End Get
    End Property

    '更新キーとなるフィールド名を返すPublicプロパティ
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            ' Returns the array field itself, not a copy, so a caller that changes an element
            ' changes the keys for this instance. The four names match the view's clustered index
            ' columns, in the same order.
            Return Me.primaryKeys
        End Get
    End Property

    '抽出用SELECT文を返すPublicプロパティ
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' 更新者コード is not selected because convertDataRow writes LASTUPDUSER_CD from UPDATE_ID.
            ' Column order does not matter to the converter, since it reads by name.
            Return SELECT_SQL
        End Get
    End Property

    'Read-onlyデータ列からMS-SQLデータ列に移送する処理
    Protected Overrides Function convertDataRow( _
                                        ByVal reader As System.Data.OleDb.OleDbDataReader _
                                        , ByVal toRow As System.Data.DataRow _
                                        , ByRef errMsg As String _
                                        , ByVal conn As System.Data.OleDb.OleDbConnection _
                                    ) As Boolean

        ' Copies one Access row into the typed LORRIRIA_WARD row. It always returns True and never sets
        ' errMsg. Each reader.Item name must be selected in SELECT_SQL, or reading it throws.
        With DirectCast(toRow, VELRAVEL.LORRIRIA_WARDDataSet.LORRIRIA_WARDRow)
            '
            With DirectCast(.Table, VELRAVEL.LORRIRIA_WARDDataSet.LORRIRIA_WARDDataTable)
                ' 患者番号
                Me.setColumnData(reader.Item("患者番号"), toRow, .PATIENT_NOColumn)
                ' 入退院歴番号
                Me.setColumnData(reader.Item("入退院歴番号"), toRow, .HSP_HISTORY_NOColumn)
                ' 科歴番号
                Me.setColumnData(reader.Item("科歴番号"), toRow, .CH_NOColumn)
                ' 病棟連番
                Me.setColumnData(reader.Item("病棟連番"), toRow, .WARD_SERIAL_NOColumn)
                ' 主病棟フラグ
                Me.setColumnData(reader.Item("主病棟フラグ"), toRow, .MAIN_WARD_FLGColumn)
                ' 病棟コード
                Me.setColumnData(reader.Item("病棟コード"), toRow, .WARD_CDColumn)
                ' 病棟開始日
                Me.setColumnData(reader.Item("病棟開始日"), toRow, .WARD_START_DTColumn)
                ' 病棟終了日
                Me.setColumnData(reader.Item("病棟終了日"), toRow, .WARD_END_DTColumn)
                ' 最終更新日
                If String.IsNullOrEmpty(reader.Item("最終更新日").ToString) Then
                    ' For a null Access date, reader.Item gives DBNull, and DBNull.ToString is an
                    ' empty string, so a missing 最終更新日 is replaced by the local time of this call.
                    ' A stored date gives non-empty text and takes the Else branch. Unlike the
                    ' MTM_ classes, an existing source value is kept.
                    Me.setColumnData(Now, toRow, .LASTUPD_DTColumn)
                Else
                    ' The reader is still on the same row, so this second read returns the value
                    ' that was just tested.
                    Me.setColumnData(reader.Item("最終更新日"), toRow, .LASTUPD_DTColumn)
                End If
                ' 病棟日数
                Me.setColumnData(reader.Item("病棟日数"), toRow, .WARD_DAYSColumn)
            End With
            ' 更新者コード
            .LASTUPDUSER_CD = UPDATE_ID

            Return True
        End With
    End Function

    '移送先テーブル名
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Names the check 日付, lists the three date columns of SELECT_SQL on a CheckFunction, then
    ''' passes that object and the Access connection to the base CheckDataProcess.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDb.OleDbConnection)
        Try
            '※非数チェックカラム設定
            Check_ProcessName = New String() {"日付"}

            '※非数チェックマスタデータ設定 start
            Using cliCheckFunction As New VELRAVEL.Common.CheckFunction()
                ' The columns are assigned before the object goes to the base check, so they are
                ' in place when it runs. The Using block disposes the object after the base call
                ' returns or throws.
                cliCheckFunction.Check_DateTime = New String() {"病棟開始日", _
                                                                "病棟終了日", _
                                                                "最終更新日"}
                MyBase.CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using

        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its original stack trace, so
            ' callers see exactly what the check raised.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs Check_V4DateTime on the given reader and identifies the source by fromTableName.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, _
                              ByVal reader As OleDb.OleDbDataReader, _
                              ByVal toTableNameJpn As String)
        Try
            '非数チェック開始
            cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

End Class
End Namespace
