' Copies the 入院経路 master from the Access file BT3DMAST.mdb into the SQL Server table MTM_HSP_CNL
' by overriding the DbAccess base members. The name constants and key identify source and target,
' SELECT_SQL fixes the source columns, and convertDataRow maps one reader row onto one typed
' MTM_HSP_CNLDataSet row and stamps it. The class also holds SQL that drops and recreates an
' indexed view, which shows the target table again under the source table's name and Japanese
' column names. The view must be dropped before it is created, and its index can only be built
' once the view exists.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_HSP_CNLテーブル</summary>
    Public Class MTM_HSP_CNL
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_入院経路マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_入院経路マスタ"

        Private Const TO_TABLE As String = "MTM_HSP_CNL"

        ''' <summary>
        ''' Every name convertDataRow reads from the reader must appear in this column list, because
        ''' reading an absent name makes the reader's indexer throw.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 入院経路コード, 入院経路, 入院経路略称名, 固定コード, 固定コード２, 固定コード３, 表示順, 非表示フラグ" & _
            " FROM TM_入院経路マスタ"

        ''' <summary>
        ''' fromPrimaryKeyNames hands out this same array instance, so a caller that changes an
        ''' element changes the key for every later call on this object.
        ''' </summary>
        Private primaryKeys() As String = New String() {"入院経路コード"}

        ' ビューはスキーマにバインドする(WITH SCHEMABINDING)。
        ' WITH SCHEMABINDINGにする場合は、参照先のテーブルはDBOを明示しないとエラーが出る。
        Protected Overrides Property dropViewSQL As String = "IF  EXISTS (SELECT * FROM sys.views " & _
        "WHERE object_id = OBJECT_ID(N'[dbo].[TM_入院経路マスタ]'))" & _
        "DROP VIEW [dbo].[TM_入院経路マスタ]"
        ''' <summary>
        ''' Each target column is aliased back to its source name, so the view offers the eight
        ''' columns SELECT_SQL reads under the same names, plus the two update columns.
        ''' </summary>
        Protected Overrides Property createViewSQL As String = "CREATE VIEW [dbo].[TM_入院経路マスタ] WITH SCHEMABINDING " & _
        "AS SELECT HSP_CNL_CD AS 入院経路コード, HSP_CNL_NM AS 入院経路, HSP_CNL_RNM AS 入院経路略称名, " & _
        "FIXED_CD AS 固定コード, FIXED_CD2 AS 固定コード２, FIXED_CD3 AS 固定コード３, " & _
        "DSPORDER AS 表示順, NONDSP_FLG AS 非表示フラグ, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 " & _
        "FROM dbo.MTM_HSP_CNL"
        ''' <summary>
        ''' SQL Server allows this unique clustered index only on a schema-bound view. With
        ''' IGNORE_DUP_KEY OFF, duplicate 入院経路コード values in MTM_HSP_CNL make creating the index
        ''' fail.
        ''' </summary>
        Protected Overrides Property createIndexSQL As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_入院経路マスタ] " & _
        "ON [dbo].[TM_入院経路マスタ] ([入院経路コード] ASC)WITH (PAD_INDEX  = OFF, " & _
        "STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, " & _
        "ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter for this table.
            Dim adapter As New VELRAVEL.MTM_HSP_CNLDataSetTableAdapters.MTM_HSP_CNLTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            ' Each call yields a new, empty typed dataset.
            Return New MTM_HSP_CNLDataSet
        End Function

        ''' <summary>BTMINFO変換元mdbファイル名</summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>変換先日本語テーブル名</summary>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>データコピー元のテーブル名</summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>データコピー元のテーブルの主キー</summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                Return primaryKeys
            End Get
        End Property

        ''' <summary>データコピー用のSELECT SQL</summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                Return SELECT_SQL
            End Get
        End Property

        ''' <summary>１行変換</summary>
        Protected Overrides Function convertDataRow(reader As System.Data.OleDb.OleDbDataReader, _
                                            toRow As System.Data.DataRow, _
                                            ByRef errMsg As String, conn As OleDb.OleDbConnection) As Boolean

            ' DirectCast throws InvalidCastException unless toRow belongs to an MTM_HSP_CNLDataSet
            ' table, so the row must come from the dataset that createDataSet builds.
            Dim dr As MTM_HSP_CNLDataSet.MTM_HSP_CNLRow = DirectCast(toRow, MTM_HSP_CNLDataSet.MTM_HSP_CNLRow)
            ' The typed table is reached only for its column objects, which setColumnData uses as
            ' targets.
            Dim dt As MTM_HSP_CNLDataSet.MTM_HSP_CNLDataTable = DirectCast(dr.Table, MTM_HSP_CNLDataSet.MTM_HSP_CNLDataTable)
            ' Each source column is read by its Japanese name and written to its English
            ' counterpart. For example, 表示順 goes to DSPORDER and 非表示フラグ goes to NONDSP_FLG.
            setColumnData(reader("入院経路コード"), dr, dt.HSP_CNL_CDColumn)
            setColumnData(reader("入院経路"), dr, dt.HSP_CNL_NMColumn)
            setColumnData(reader("入院経路略称名"), dr, dt.HSP_CNL_RNMColumn)
            setColumnData(reader("固定コード"), dr, dt.FIXED_CDColumn)
            setColumnData(reader("固定コード２"), dr, dt.FIXED_CD2Column)
            setColumnData(reader("固定コード３"), dr, dt.FIXED_CD3Column)
            setColumnData(reader("表示順"), dr, dt.DSPORDERColumn)
            setColumnData(reader("非表示フラグ"), dr, dt.NONDSP_FLGColumn)

            ' The update time is the local time of conversion, not a value from the source.
            dr.LASTUPD_DT = Now
            dr.LASTUPDUSER_CD = UPDATE_ID

            Return True
        End Function

        ''' <summary>変換先テーブル名</summary>
        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property
    End Class
End Namespace
