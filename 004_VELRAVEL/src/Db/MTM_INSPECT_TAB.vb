' Copies the 監査タブ master from BT3DMAST.mdb into the SQL Server table MTM_INSPECT_TAB through the
' DbAccess base overrides. SELECT_SQL reads a tab code and a tab name. convertDataRow copies both
' by name into a typed MTM_INSPECT_TABDataSet row and sets the update time and user.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_INSPECT_TABテーブル</summary>
    Public Class MTM_INSPECT_TAB
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_監査タブマスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_監査タブマスタ"

        Private Const TO_TABLE As String = "MTM_INSPECT_TAB"

        ''' <summary>
        ''' convertDataRow reads both columns by exactly these names.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT タブコード, タブ名" & _
            " FROM TM_監査タブマスタ"

        ''' <summary>
        ''' Single-column key on タブコード, returned as this same array instance on every call.
        ''' </summary>
        Private primaryKeys() As String = New String() {"タブコード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_INSPECT_TABDataSetTableAdapters.MTM_INSPECT_TABTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_INSPECT_TABDataSet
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
            ' MTM_INSPECT_TABDataSet table.
            Dim dr As MTM_INSPECT_TABDataSet.MTM_INSPECT_TABRow = DirectCast(toRow, MTM_INSPECT_TABDataSet.MTM_INSPECT_TABRow)
            Dim dt As MTM_INSPECT_TABDataSet.MTM_INSPECT_TABDataTable = DirectCast(dr.Table, MTM_INSPECT_TABDataSet.MTM_INSPECT_TABDataTable)
            ' タブコード goes to TAB_CD and タブ名 goes to TAB_NM, both copied as read.
            setColumnData(reader("タブコード"), dr, dt.TAB_CDColumn)
            setColumnData(reader("タブ名"), dr, dt.TAB_NMColumn)

            ' LASTUPD_DT is the conversion time, since the source query supplies no date.
            dr.LASTUPD_DT = Now
            dr.LASTUPDUSER_CD = UPDATE_ID

            ' Nothing here can reject a row, so the result is always True.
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
