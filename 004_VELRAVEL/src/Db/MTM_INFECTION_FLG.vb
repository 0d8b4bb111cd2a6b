' Copies the 感染フラグ master from BT3DMAST.mdb into the SQL Server table MTM_INFECTION_FLG through
' the DbAccess base overrides. SELECT_SQL reads a code and a name. convertDataRow copies them by
' name into a typed MTM_INFECTION_FLGDataSet row and stamps the update time and user.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_INFECTION_FLGテーブル</summary>
    Public Class MTM_INFECTION_FLG
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_感染フラグマスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_感染フラグマスタ"

        Private Const TO_TABLE As String = "MTM_INFECTION_FLG"

        ''' <summary>
        ''' The two column names here are the ones convertDataRow reads, so changing one needs the
        ''' matching change there.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 感染フラグコード, 感染フラグ名" & _
            " FROM TM_感染フラグマスタ"

        ''' <summary>
        ''' Single-column key on 感染フラグコード, handed out as this same array instance on every call.
        ''' </summary>
        Private primaryKeys() As String = New String() {"感染フラグコード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_INFECTION_FLGDataSetTableAdapters.MTM_INFECTION_FLGTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_INFECTION_FLGDataSet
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
            ' MTM_INFECTION_FLGDataSet table.
            Dim dr As MTM_INFECTION_FLGDataSet.MTM_INFECTION_FLGRow = DirectCast(toRow, MTM_INFECTION_FLGDataSet.MTM_INFECTION_FLGRow)
            Dim dt As MTM_INFECTION_FLGDataSet.MTM_INFECTION_FLGDataTable = DirectCast(dr.Table, MTM_INFECTION_FLGDataSet.MTM_INFECTION_FLGDataTable)
            ' 感染フラグコード goes to INFECTION_FLG_CD and 感染フラグ名 goes to INFECTION_FLG_NM, copied as
            ' read.
            setColumnData(reader("感染フラグコード"), dr, dt.INFECTION_FLG_CDColumn)
            setColumnData(reader("感染フラグ名"), dr, dt.INFECTION_FLG_NMColumn)

            ' LASTUPD_DT records when this run converted the row, not a value from the source.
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
