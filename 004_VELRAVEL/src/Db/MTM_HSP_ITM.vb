' Copies the 入退院項目 master from BT3DMAST.mdb into the SQL Server table MTM_HSP_ITM through the
' DbAccess base overrides. convertDataRow reads the four columns named in SELECT_SQL by name and
' writes them to a typed MTM_HSP_ITMDataSet row. The class sets that row's update time and user
' itself rather than copying them.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_HSP_ITMテーブル</summary>
    Public Class MTM_HSP_ITM
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_入退院項目マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_入退院項目マスタ"

        Private Const TO_TABLE As String = "MTM_HSP_ITM"

        ''' <summary>
        ''' convertDataRow reads the generic names 項目名 and 略称名 exactly as written here, so renaming
        ''' one here needs the same change there.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 項目コード, 項目名, 略称名, 表示順" & _
            " FROM TM_入退院項目マスタ"

        ''' <summary>
        ''' Single-column key on 項目コード, handed out as this same array instance on every call.
        ''' </summary>
        Private primaryKeys() As String = New String() {"項目コード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_HSP_ITMDataSetTableAdapters.MTM_HSP_ITMTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_HSP_ITMDataSet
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

            ' DirectCast throws InvalidCastException unless toRow comes from the typed
            ' MTM_HSP_ITMDataSet table that createDataSet provides.
            Dim dr As MTM_HSP_ITMDataSet.MTM_HSP_ITMRow = DirectCast(toRow, MTM_HSP_ITMDataSet.MTM_HSP_ITMRow)
            Dim dt As MTM_HSP_ITMDataSet.MTM_HSP_ITMDataTable = DirectCast(dr.Table, MTM_HSP_ITMDataSet.MTM_HSP_ITMDataTable)
            ' The reads follow the column order of SELECT_SQL. 項目名 lands in ITEM_NM and 略称名 in
            ' ITEM_RNM.
            setColumnData(reader("項目コード"), dr, dt.ITEM_CDColumn)
            setColumnData(reader("項目名"), dr, dt.ITEM_NMColumn)
            setColumnData(reader("略称名"), dr, dt.ITEM_RNMColumn)
            setColumnData(reader("表示順"), dr, dt.DSPORDERColumn)

            ' The update time is the moment of conversion, so rows converted in one run carry
            ' slightly different times.
            dr.LASTUPD_DT = Now
            dr.LASTUPDUSER_CD = UPDATE_ID

            ' No check here can reject a row, so the result is always True.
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
