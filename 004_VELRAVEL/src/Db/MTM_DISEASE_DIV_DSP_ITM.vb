' Moves rows of TM_病名分類表示項目マスタ in BT3DMAST.mdb into the SQL Server table MTM_DISEASE_DIV_DSP_ITM
' through the DbAccess overrides. The properties give the source file, both table names, the key
' column 項目コード and a two-column SELECT. The create functions give the SqlClient adapter and the
' typed dataset. convertDataRow copies 項目コード and 項目名 from one reader row into a typed row and adds
' the update time and user.
Imports VELRAVEL.MTM_DISEASE_DIV_DSP_ITMDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_病名分類表示項目マスタ
    ''' </summary>
    Public Class MTM_DISEASE_DIV_DSP_ITM
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_病名分類表示項目マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_病名分類表示項目マスタ"
        Private Const TO_TABLE As String = "MTM_DISEASE_DIV_DSP_ITM"

        ''' <summary>
        ''' convertDataRow reads both columns by name, so their order here is free. Removing either
        ''' one makes its read throw IndexOutOfRangeException.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "項目コード, 項目名 FROM TM_病名分類表示項目マスタ"

        ''' <summary>
        ''' The key is named by its source column. ITEM_CD is the destination column it is copied
        ''' into.
        ''' </summary>
        Private primaryKeys As String() = {"項目コード"}

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            Dim adapter As New MTM_DISEASE_DIV_DSP_ITMTableAdapter
            ' Returns the SqlDataAdapter that a newly built MTM_DISEASE_DIV_DSP_ITMTableAdapter
            ' exposes through GetAdapter.
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            ' Builds a fresh typed dataset on each call. convertDataRow requires rows from its
            ' MTM_DISEASE_DIV_DSP_ITM table.
            Return New MTM_DISEASE_DIV_DSP_ITMDataSet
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

            ' Throws InvalidCastException when toRow is not an MTM_DISEASE_DIV_DSP_ITMRow. The
            ' conversion is implicit, so it relies on Option Strict Off.
            Dim toMTM_DISEASE_DIV_DSP_ITMRow As MTM_DISEASE_DIV_DSP_ITMDataSet.MTM_DISEASE_DIV_DSP_ITMRow = toRow
            ' The typed table is needed only to reach ITEM_CDColumn and ITEM_NMColumn for
            ' setColumnData.
            Dim toTable As MTM_DISEASE_DIV_DSP_ITMDataSet.MTM_DISEASE_DIV_DSP_ITMDataTable = toMTM_DISEASE_DIV_DSP_ITMRow.Table

            setColumnData(reader("項目コード"), toMTM_DISEASE_DIV_DSP_ITMRow, toTable.ITEM_CDColumn)
            setColumnData(reader("項目名"), toMTM_DISEASE_DIV_DSP_ITMRow, toTable.ITEM_NMColumn)

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DISEASE_DIV_DSP_ITMRow.LASTUPD_DT = Now()
            ' The time stamp comes from this process, not from the source, so each rerun gives new
            ' LASTUPD_DT values.
            toMTM_DISEASE_DIV_DSP_ITMRow.LASTUPDUSER_CD = UPDATE_ID

            ' Always True, so failures appear only as exceptions.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
