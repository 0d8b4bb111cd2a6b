' Copies the 入院形態 master from BT3DMAST.mdb into the SQL Server table MTM_HSP_FORM through the
' DbAccess base overrides. SELECT_SQL reads five source columns. convertDataRow copies them by
' name into a typed MTM_HSP_FORMDataSet row and then sets the update time and user itself.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_HSP_FORMテーブル</summary>
    Public Class MTM_HSP_FORM
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_入院形態マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_入院形態マスタ"

        Private Const TO_TABLE As String = "MTM_HSP_FORM"

        ''' <summary>
        ''' A column added here reaches the target only if convertDataRow also reads it, and every
        ''' name read there must be listed here.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 入院形態コード, 入院形態, 入院形態略称名, 固定コード, 表示順" & _
            " FROM TM_入院形態マスタ"

        ''' <summary>
        ''' Single-column key on 入院形態コード. fromPrimaryKeyNames returns this array itself rather than
        ''' a copy.
        ''' </summary>
        Private primaryKeys() As String = New String() {"入院形態コード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_HSP_FORMDataSetTableAdapters.MTM_HSP_FORMTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_HSP_FORMDataSet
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

            ' The cast throws unless toRow is a row of MTM_HSP_FORMDataSet's typed table, so the
            ' row must come from the dataset that createDataSet returns.
            Dim dr As MTM_HSP_FORMDataSet.MTM_HSP_FORMRow = DirectCast(toRow, MTM_HSP_FORMDataSet.MTM_HSP_FORMRow)
            Dim dt As MTM_HSP_FORMDataSet.MTM_HSP_FORMDataTable = DirectCast(dr.Table, MTM_HSP_FORMDataSet.MTM_HSP_FORMDataTable)
            ' Values are copied as read. 入院形態 goes to HSP_FORM_NM, 入院形態略称名 goes to HSP_FORM_RNM,
            ' and 固定コード goes to FIXED_CD.
            setColumnData(reader("入院形態コード"), dr, dt.HSP_FORM_CDColumn)
            setColumnData(reader("入院形態"), dr, dt.HSP_FORM_NMColumn)
            setColumnData(reader("入院形態略称名"), dr, dt.HSP_FORM_RNMColumn)
            setColumnData(reader("固定コード"), dr, dt.FIXED_CDColumn)
            setColumnData(reader("表示順"), dr, dt.DSPORDERColumn)

            ' LASTUPD_DT is stamped with the time of conversion rather than taken from the source.
            dr.LASTUPD_DT = Now
            dr.LASTUPDUSER_CD = UPDATE_ID

            ' Every row is accepted, since no path in this method returns False.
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
