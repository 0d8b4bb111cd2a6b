' Moves rows of TM_診療科グループマスタ in BT3DMAST.mdb into the SQL Server table MTM_DEPT_GRP through the
' DbAccess overrides. The properties name the source file, both tables, the single key column and
' the SELECT. The two create functions supply the SqlClient adapter and the typed
' MTM_DEPT_GRPDataSet. convertDataRow copies the three selected columns of one reader row into a
' typed row and then stamps the time and user.
Imports VELRAVEL.MTM_DEPT_GRPDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_診療科グループマスタ
    ''' </summary>
    Public Class MTM_DEPT_GRP
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_診療科グループマスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_診療科グループマスタ"
        Private Const TO_TABLE As String = "MTM_DEPT_GRP"

        ''' <summary>
        ''' convertDataRow reads each column by name, so the order here does not matter. Each of the
        ''' three names must still be present in the result, or the lookup throws.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "診療科グループコード, 診療科グループ名, 表示順 FROM TM_診療科グループマスタ"

        ''' <summary>
        ''' 診療科グループコード is also the column that MTM_DEPT selects and copies into DEPT_GRP_CD.
        ''' </summary>
        Private primaryKeys As String() = {"診療科グループコード"}

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            ' Each call builds a new MTM_DEPT_GRPTableAdapter and returns the SqlDataAdapter that
            ' its GetAdapter gives.
            Dim adapter As New MTM_DEPT_GRPTableAdapter
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            ' convertDataRow casts toRow to MTM_DEPT_GRPRow, so the rows it converts have to come
            ' from a table of this dataset type.
            Return New MTM_DEPT_GRPDataSet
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

            Dim toMTM_DEPT_GRPRow As MTM_DEPT_GRPDataSet.MTM_DEPT_GRPRow = toRow
            ' Row.Table is typed as a plain DataTable. Converting it back gives the typed column
            ' objects that setColumnData takes.
            Dim toTable As MTM_DEPT_GRPDataSet.MTM_DEPT_GRPDataTable = toMTM_DEPT_GRPRow.Table

            setColumnData(reader("診療科グループコード"), toMTM_DEPT_GRPRow, toTable.DEPT_GRP_CDColumn)
            setColumnData(reader("診療科グループ名"), toMTM_DEPT_GRPRow, toTable.DEPT_GRP_NMColumn)
            setColumnData(reader("表示順"), toMTM_DEPT_GRPRow, toTable.DSPORDERColumn)

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DEPT_GRPRow.LASTUPD_DT = Now()
            toMTM_DEPT_GRPRow.LASTUPDUSER_CD = UPDATE_ID

            ' Always True, so a bad row shows up only as an exception from the reads or casts
            ' above.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
