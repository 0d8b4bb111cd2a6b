' Moves rows of TM_病名区分マスタ in BT3DMAST.mdb into the SQL Server table MTM_DISEASE_DIV through the
' DbAccess overrides. The properties give the source file, both table names, the key column and
' the SELECT. The two create functions give the SqlClient adapter and the typed
' MTM_DISEASE_DIVDataSet. convertDataRow copies the five selected columns of one reader row into a
' typed row by name, then stamps the time and user.
Imports VELRAVEL.MTM_DISEASE_DIVDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_病名区分マスタ
    ''' </summary>
    Public Class MTM_DISEASE_DIV
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_病名区分マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_病名区分マスタ"
        Private Const TO_TABLE As String = "MTM_DISEASE_DIV"

        ''' <summary>
        ''' There are five columns, and convertDataRow reads each once by name. The FROM clause
        ''' repeats the literal table name rather than using FROM_TABLE, so the two have to change
        ''' together.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "病名区分コード, 病名区分名, 病名区分略称名, 固定コード, 表示順 FROM TM_病名区分マスタ"

        ''' <summary>
        ''' There is one source key column. The property returns this array instance itself, not a
        ''' copy.
        ''' </summary>
        Private primaryKeys As String() = {"病名区分コード"}

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            ' Each call creates a new MTM_DISEASE_DIVTableAdapter and returns the SqlDataAdapter
            ' from its GetAdapter.
            Dim adapter As New MTM_DISEASE_DIVTableAdapter
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            ' The typed rows that convertDataRow casts toRow to come from this dataset's
            ' MTM_DISEASE_DIV table.
            Return New MTM_DISEASE_DIVDataSet
        End Function

        '****************************************
        ' 変換元ＭＤＢファイル名
        '****************************************
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        '****************************************
        ' 変換先テーブル名（日本語）
        '****************************************
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        '****************************************
        ' 変換元テーブル名
        '****************************************
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property

        '****************************************
        ' 変換元の主キー名のリスト
        '****************************************
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                Return primaryKeys
            End Get
        End Property

        '****************************************
        ' 変換元のＳＥＬＥＣＴ文
        '****************************************
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                Return SELECT_SQL
            End Get
        End Property

        '****************************************
        ' １行分のデータを変換する
        '****************************************
        Protected Overrides Function convertDataRow( _
                        ByVal reader As OleDbDataReader, _
                        ByVal toRow As DataRow, _
                        ByRef errMsg As String, _
                        ByVal conn As OleDbConnection _
                                ) As Boolean

            ' This implicit narrowing needs Option Strict Off. A DataRow from another table throws
            ' InvalidCastException here.
            Dim toMTM_DISEASE_DIVRow As MTM_DISEASE_DIVDataSet.MTM_DISEASE_DIVRow = toRow
            Dim toTable As MTM_DISEASE_DIVDataSet.MTM_DISEASE_DIVDataTable = toMTM_DISEASE_DIVRow.Table

            setColumnData(reader("病名区分コード"), toMTM_DISEASE_DIVRow, toTable.DISEASE_DIV_CDColumn)
            setColumnData(reader("病名区分名"), toMTM_DISEASE_DIVRow, toTable.DISEASE_DIV_NMColumn)
            setColumnData(reader("病名区分略称名"), toMTM_DISEASE_DIVRow, toTable.DISEASE_DIV_RNMColumn)
            ' 固定コード goes to FIXED_CD like the other columns, with no special handling in this
            ' method.
            setColumnData(reader("固定コード"), toMTM_DISEASE_DIVRow, toTable.FIXED_CDColumn)
            setColumnData(reader("表示順"), toMTM_DISEASE_DIVRow, toTable.DSPORDERColumn)

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DISEASE_DIVRow.LASTUPD_DT = Now()
            ' LASTUPD_DT above is Now() at conversion time, not a source value, so it records when
            ' this run wrote the row.
            toMTM_DISEASE_DIVRow.LASTUPDUSER_CD = UPDATE_ID

            ' This method rejects no row.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
