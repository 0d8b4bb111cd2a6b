' Copies rows from TM_術後死亡区分マスタ in BT3DMAST.mdb into MTM_AFTER_OPE_DEATH_DIV. It also provides SQL
' to rebuild a schema-bound view, named after the Access table, that shows the new table under the
' Access column names. A unique clustered index on 術後死亡区分コード is built on that view. dropViewSQL is
' guarded by IF EXISTS, and CREATE VIEW fails if the view still exists, so the drop must run
' first. The index cannot be built while two rows share a code. With IGNORE_DUP_KEY OFF, a later
' insert that repeats a code fails.
Option Explicit On
Imports System.Data.SqlClient

Imports VELRAVEL.Db


Namespace Db
Public Class MTM_AFTER_OPE_DEATH_DIV
    Inherits Common.DbAccess

#Region " コンストラクタ "

    Public Sub New()

    End Sub

#End Region

#Region " 定数 "

    '移送DB表示名
    Private Const TO_TABLE_JPN As String = "MTM_術後死亡区分マスタ"

    'MDBテーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"

    'MDBテーブル
    Private Const FROM_TABLE As String = "TM_術後死亡区分マスタ"

    '移送DBテーブル
    Private Const TO_TABLE As String = "MTM_AFTER_OPE_DEATH_DIV"

    '抽出用SQL
    Private Const SELECT_SQL As String _
                    = " SELECT " _
                        & "術後死亡区分コード, " _
                       & "術後死亡区分名, " _
                       & "術後死亡区分略称名, " _
                       & "固定コード " _
                    & "FROM TM_術後死亡区分マスタ"

    '更新キーフィールド
    Private primaryKeys() As String = {"術後死亡区分コード"}

#End Region

#Region " プロパティ "

    '*ViewDeleteSQL
    Protected Overrides Property dropViewSQL() As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TM_術後死亡区分マスタ]'))DROP VIEW [dbo].[TM_術後死亡区分マスタ]"


    '*CreateViewSQL
    Protected Overrides Property createViewSQL() As String = "CREATE VIEW [dbo].[TM_術後死亡区分マスタ] WITH SCHEMABINDING AS SELECT AFTER_OPE_DEATH_DIV_CD AS 術後死亡区分コード, AFTER_OPE_DEATH_DIV_NM AS 術後死亡区分名, AFTER_OPE_DEATH_DIV_RNM AS 術後死亡区分略称名, FIXED_CD AS 固定コード, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.MTM_AFTER_OPE_DEATH_DIV"


    '*CreateIndexSQL
    Protected Overrides Property createIndexSQL() As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TM_術後死亡区分マスタ] ON [dbo].[TM_術後死亡区分マスタ] ([術後死亡区分コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    '*create数据适配器
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' Each call builds a new typed table adapter and returns the SqlDataAdapter from its
        ' GetAdapter.
        Dim ta As New VELRAVEL.MTM_AFTER_OPE_DEATH_DIVDataSetTableAdapters.MTM_AFTER_OPE_DEATH_DIVTableAdapter
        Return ta.GetAdapter()
    End Function

    '*请create DataSet对象
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts toRow to this dataset's typed row, so rows must come from its
        ' MTM_AFTER_OPE_DEATH_DIV table, or DirectCast throws.
        Return New VELRAVEL.MTM_AFTER_OPE_DEATH_DIVDataSet
    End Function

    'MDBファイル名（拡張子を含む）、パス名は指定しないこと
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    '移送先テーブル名（日本語）
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    'MDBテーブル名
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            ' This Access table name is also the name of the view on SQL Server.
            Return FROM_TABLE
        End Get
    End Property

    '更新キーとなるフィールド名を返すPublicプロパティ
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            ' Returns the field itself, not a copy, so caller changes persist on this instance.
            ' The single key column is also the view's only index column.
            Return Me.primaryKeys
        End Get
    End Property

    '抽出用SELECT文を返すPublicプロパティ
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' Four columns, each read by name in convertDataRow. 更新者コード and 最終更新日 appear in the
            ' view but not here, because the converter writes them.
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

        ' Copies the four selected values, then sets LASTUPD_DT to Now for each row and
        ' LASTUPDUSER_CD to UPDATE_ID. The view exposes these two as 最終更新日 and 更新者コード. A
        ' reader.Item name missing from SELECT_SQL makes the read throw.
        With DirectCast(toRow, VELRAVEL.MTM_AFTER_OPE_DEATH_DIVDataSet.MTM_AFTER_OPE_DEATH_DIVRow)
            '
            With DirectCast(.Table, VELRAVEL.MTM_AFTER_OPE_DEATH_DIVDataSet.MTM_AFTER_OPE_DEATH_DIVDataTable)
                ' 術後死亡区分コード
                Me.setColumnData(reader.Item("術後死亡区分コード"), toRow, .AFTER_OPE_DEATH_DIV_CDColumn)
                ' 術後死亡区分名
                Me.setColumnData(reader.Item("術後死亡区分名"), toRow, .AFTER_OPE_DEATH_DIV_NMColumn)
                ' 術後死亡区分略称名
                Me.setColumnData(reader.Item("術後死亡区分略称名"), toRow, .AFTER_OPE_DEATH_DIV_RNMColumn)
                ' 固定コード
                Me.setColumnData(reader.Item("固定コード"), toRow, .FIXED_CDColumn)
            End With
            ' 最終更新日
            .LASTUPD_DT = Now
            ' 更新者コード
            .LASTUPDUSER_CD = UPDATE_ID

            ' Always returns True and leaves errMsg unset, so no row is rejected here.
            Return True
        End With
    End Function

    '移送先テーブル名
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

#End Region

End Class
End Namespace
