' Copies the 入退院項目内容 master from BT3DMAST.mdb into the SQL Server table MTM_HSP_ITM_CNT through
' the DbAccess base overrides. Its rows are identified by the pair of 項目コード and 内容コード.
' convertDataRow copies the five selected columns by name into a typed MTM_HSP_ITM_CNTDataSet row
' and sets the update time and user itself.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_HSP_ITM_CNTテーブル</summary>
    Public Class MTM_HSP_ITM_CNT
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_入退院項目内容マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_入退院項目内容マスタ"

        Private Const TO_TABLE As String = "MTM_HSP_ITM_CNT"

        ''' <summary>
        ''' convertDataRow reads all five columns listed here by name, so the two lists must stay in
        ''' step.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 項目コード, 内容コード, 内容, 内容略称名, 表示順" & _
            " FROM TM_入退院項目内容マスタ"

        ''' <summary>
        ''' The key has two parts, so a 内容コード may repeat under different 項目コード values. For example,
        ''' item 1 / content 1 and item 2 / content 1 are distinct keys, while a second item 1 /
        ''' content 1 repeats a key.
        ''' </summary>
        Private primaryKeys() As String = New String() {"項目コード", "内容コード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_HSP_ITM_CNTDataSetTableAdapters.MTM_HSP_ITM_CNTTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_HSP_ITM_CNTDataSet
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

            ' The cast throws unless toRow belongs to the typed MTM_HSP_ITM_CNTDataSet table built
            ' by createDataSet.
            Dim dr As MTM_HSP_ITM_CNTDataSet.MTM_HSP_ITM_CNTRow = DirectCast(toRow, MTM_HSP_ITM_CNTDataSet.MTM_HSP_ITM_CNTRow)
            Dim dt As MTM_HSP_ITM_CNTDataSet.MTM_HSP_ITM_CNTDataTable = DirectCast(dr.Table, MTM_HSP_ITM_CNTDataSet.MTM_HSP_ITM_CNTDataTable)
            ' Both key parts are copied first, into ITEM_CD and CNT_CD. 内容 and 内容略称名 then go to
            ' CNT_NM and CNT_RNM.
            setColumnData(reader("項目コード"), dr, dt.ITEM_CDColumn)
            setColumnData(reader("内容コード"), dr, dt.CNT_CDColumn)
            setColumnData(reader("内容"), dr, dt.CNT_NMColumn)
            setColumnData(reader("内容略称名"), dr, dt.CNT_RNMColumn)
            setColumnData(reader("表示順"), dr, dt.DSPORDERColumn)

            ' LASTUPD_DT records when this conversion wrote the row, not any date from the source.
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
