' Copies the 感染症 master from BT3DMAST.mdb into the SQL Server table MTM_INFECTION through the
' DbAccess base overrides. SELECT_SQL reads just a code and a name. convertDataRow copies those
' into a typed MTM_INFECTIONDataSet row and adds the update time and user.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_INFECTIONテーブル</summary>
    Public Class MTM_INFECTION
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_感染症マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_感染症マスタ"

        Private Const TO_TABLE As String = "MTM_INFECTION"

        ''' <summary>
        ''' convertDataRow reads both columns by these exact names.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 感染症コード, 感染症名" & _
            " FROM TM_感染症マスタ"

        ''' <summary>
        ''' Single-column key on 感染症コード. fromPrimaryKeyNames returns this array itself, not a copy.
        ''' </summary>
        Private primaryKeys() As String = New String() {"感染症コード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_INFECTIONDataSetTableAdapters.MTM_INFECTIONTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_INFECTIONDataSet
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

            ' The cast throws unless toRow belongs to the typed MTM_INFECTIONDataSet table that
            ' createDataSet builds.
            Dim dr As MTM_INFECTIONDataSet.MTM_INFECTIONRow = DirectCast(toRow, MTM_INFECTIONDataSet.MTM_INFECTIONRow)
            Dim dt As MTM_INFECTIONDataSet.MTM_INFECTIONDataTable = DirectCast(dr.Table, MTM_INFECTIONDataSet.MTM_INFECTIONDataTable)
            ' 感染症コード goes to INFECTION_CD and 感染症名 goes to INFECTION_NM, both unchanged.
            setColumnData(reader("感染症コード"), dr, dt.INFECTION_CDColumn)
            setColumnData(reader("感染症名"), dr, dt.INFECTION_NMColumn)

            ' The update time is the conversion time, since the source query carries no date.
            dr.LASTUPD_DT = Now
            dr.LASTUPDUSER_CD = UPDATE_ID

            ' Every row is accepted, since nothing here returns False.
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
