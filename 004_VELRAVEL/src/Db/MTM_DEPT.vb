' Moves rows of TM_診療科マスタ in the Access file BT3DMAST.mdb into the SQL Server table MTM_DEPT, as a
' DbAccess subclass that only fills in the pieces specific to this table. The read-only properties
' give the source file, the source and destination table names, the source key column and the
' SELECT text. createDataAdapter and createDataSet give the SqlClient adapter and the typed
' MTM_DEPTDataSet on the destination side. convertDataRow takes an OleDbDataReader sitting on one
' row of that SELECT, copies seven columns into a typed destination row, then stamps the update
' time and user.
Imports VELRAVEL.MTM_DEPTDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_診療科マスタ
    ''' </summary>
    Public Class MTM_DEPT
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_診療科マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_診療科マスタ"
        Private Const TO_TABLE As String = "MTM_DEPT"

        ''' <summary>
        ''' The FROM clause spells out the table name instead of using FROM_TABLE, so renaming the
        ''' table means changing both. Every name listed must also be in the result that
        ''' convertDataRow reads, because OleDbDataReader throws IndexOutOfRangeException when asked
        ''' for a column name it does not have. The space before 科責任者名 makes no difference to the
        ''' SQL.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "診療科コード" +
        ",診療科名" +
        ",診療科略称名" +
        ", 科責任者名" +
        ",診療科グループコード" +
        ",非表示フラグ" +
        ",表示順" +
        " FROM TM_診療科マスタ"

        ''' <summary>
        ''' Names source columns, not destination ones. The property hands out this same array
        ''' instance, so changing one of its elements changes it for later reads too.
        ''' </summary>
        Private primaryKeys As String() = {"診療科コード"}

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            Dim adapter As New MTM_DEPTTableAdapter
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            Return New MTM_DEPTDataSet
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

            ' toRow must be an MTM_DEPTRow of the typed table. This implicit narrowing needs
            ' Option Strict Off and throws InvalidCastException for any other DataRow.
            Dim toMTM_DEPTRow As MTM_DEPTDataSet.MTM_DEPTRow = toRow
            Dim toTable As MTM_DEPTDataSet.MTM_DEPTDataTable = toMTM_DEPTRow.Table

            setColumnData(reader("診療科コード"), toMTM_DEPTRow, toTable.DEPT_CDColumn)
            setColumnData(reader("診療科名"), toMTM_DEPTRow, toTable.DEPT_NMColumn)
            setColumnData(reader("診療科略称名"), toMTM_DEPTRow, toTable.DEPT_RNMColumn)
            setColumnData(reader("科責任者名"), toMTM_DEPTRow, toTable.DEPT_RESPONSIBLE_PERSONColumn)
            setColumnData(reader("診療科グループコード"), toMTM_DEPTRow, toTable.DEPT_GRP_CDColumn)
            setColumnData(reader("非表示フラグ"), toMTM_DEPTRow, toTable.NONDSP_FLGColumn)
            setColumnData(reader("表示順"), toMTM_DEPTRow, toTable.DSPORDERColumn)

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DEPTRow.LASTUPD_DT = Now()
            ' LASTUPD_DT above takes local time from Now() separately for each row, so rows from
            ' one run can carry slightly different stamps, while every row gets the same
            ' UPDATE_ID.
            toMTM_DEPTRow.LASTUPDUSER_CD = UPDATE_ID

            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
