' Moves rows of TM_病名形態マスタ in BT3DMAST.mdb into the SQL Server table MTM_DISEASE_FORM through the
' DbAccess overrides. The properties give the source file, the table names, a two-column key and
' the SELECT. The create functions supply the SqlClient adapter and the typed
' MTM_DISEASE_FORMDataSet. convertDataRow copies the seven selected columns into a typed row by
' name, then sets LASTUPD_DT from Now() and LASTUPDUSER_CD from UPDATE_ID.
Imports VELRAVEL.MTM_DISEASE_FORMDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_病名形態マスタ
    ''' </summary>
    Public Class MTM_DISEASE_FORM
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_病名形態マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_病名形態マスタ"
        Private Const TO_TABLE As String = "MTM_DISEASE_FORM"

        ''' <summary>
        ''' There are seven columns, all read back by name. The key columns 管理記号 and 管理番号 come
        ''' first, both here and in convertDataRow.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "管理記号, 管理番号, 形態コード, 形態名, 形態名英語, 形態分類コード, フラグ FROM TM_病名形態マスタ"

        ''' <summary>
        ''' This is a composite key. Pairs of (管理記号, 管理番号) such as A/1 and A/2 are distinct rows,
        ''' and the same two names are the key columns in MTM_DISEASE.
        ''' </summary>
        Private primaryKeys As String() = {"管理記号", "管理番号"}

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            Dim adapter As New MTM_DISEASE_FORMTableAdapter
            ' Builds a new MTM_DISEASE_FORMTableAdapter on each call and returns its GetAdapter
            ' result as it is.
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            ' convertDataRow converts toRow to MTM_DISEASE_FORMRow, so the rows it receives have
            ' to belong to this dataset type.
            Return New MTM_DISEASE_FORMDataSet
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

            ' This implicit narrowing relies on Option Strict Off. A row from any other table
            ' throws InvalidCastException.
            Dim toMTM_DISEASE_FORMRow As MTM_DISEASE_FORMDataSet.MTM_DISEASE_FORMRow = toRow
            ' Gives access to the typed column objects, such as MNG_DIVColumn, that setColumnData
            ' takes.
            Dim toTable As MTM_DISEASE_FORMDataSet.MTM_DISEASE_FORMDataTable = toMTM_DISEASE_FORMRow.Table

            setColumnData(reader("管理記号"), toMTM_DISEASE_FORMRow, toTable.MNG_DIVColumn)
            setColumnData(reader("管理番号"), toMTM_DISEASE_FORMRow, toTable.MNG_NOColumn)
            setColumnData(reader("形態コード"), toMTM_DISEASE_FORMRow, toTable.FORM_CDColumn)
            setColumnData(reader("形態名"), toMTM_DISEASE_FORMRow, toTable.FORM_NMColumn)
            setColumnData(reader("形態名英語"), toMTM_DISEASE_FORMRow, toTable.FORM_ENGLISHNMColumn)
            setColumnData(reader("形態分類コード"), toMTM_DISEASE_FORMRow, toTable.FORM_GRP_CDColumn)
            ' The source column is just フラグ, and its destination is DISEASE_FORM_FLG.
            setColumnData(reader("フラグ"), toMTM_DISEASE_FORMRow, toTable.DISEASE_FORM_FLGColumn)

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DISEASE_FORMRow.LASTUPD_DT = Now()
            ' MTM_DISEASE keeps the source 最終更新日 when it is present, but here LASTUPD_DT is always
            ' the conversion time from the line above.
            toMTM_DISEASE_FORMRow.LASTUPDUSER_CD = UPDATE_ID

            ' Every row is reported as converted, and errMsg is left as the caller passed it.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
