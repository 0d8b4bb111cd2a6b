' Moves rows of TM_病名索引用語マスタ in BT3DMAST.mdb into the SQL Server table MTM_DISEASE_INDEX_WORD
' through the DbAccess overrides. The properties give the source file, both table names and the
' SELECT. Unlike the other masters here, this table has no key columns at all. createDataAdapter
' and createDataSet supply the SqlClient adapter and the typed dataset. convertDataRow copies nine
' columns from one reader row into a typed row by name and stamps the row with Now() and
' UPDATE_ID.
Imports VELRAVEL.MTM_DISEASE_INDEX_WORDDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_病名索引用語マスタ
    ''' </summary>
    Public Class MTM_DISEASE_INDEX_WORD
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_病名索引用語マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_病名索引用語マスタ"
        Private Const TO_TABLE As String = "MTM_DISEASE_INDEX_WORD"

        ''' <summary>
        ''' There are nine columns, and the reads in convertDataRow use these names. Their order is
        ''' free, but each name must stay in the result, or that read throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "索引用語, 対応用語コード, 病名修飾語区分, カナ漢字区分, 同義語区分, 異字体区分, 第１版採用表記区分, 言語区分, 省略区分 FROM TM_病名索引用語マスタ"

        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Table中に重複データあり
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        Private primaryKeys As String() = Nothing

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            Dim adapter As New MTM_DISEASE_INDEX_WORDTableAdapter
            ' Each call builds a new MTM_DISEASE_INDEX_WORDTableAdapter and returns what its
            ' GetAdapter gives.
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            ' Rows passed to convertDataRow must come from this dataset's typed table, since they
            ' are converted to MTM_DISEASE_INDEX_WORDRow.
            Return New MTM_DISEASE_INDEX_WORDDataSet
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
                ' Returns Nothing, not an empty array. Reading Length or looping over it without
                ' first testing for Nothing throws NullReferenceException.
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

            ' This implicit narrowing relies on Option Strict Off. Any other DataRow throws
            ' InvalidCastException.
            Dim toMTM_DISEASE_INDEX_WORDRow As MTM_DISEASE_INDEX_WORDDataSet.MTM_DISEASE_INDEX_WORDRow = toRow
            Dim toTable As MTM_DISEASE_INDEX_WORDDataSet.MTM_DISEASE_INDEX_WORDDataTable = toMTM_DISEASE_INDEX_WORDRow.Table

            ' With no key, two source rows that have identical values in all nine columns each
            ' produce a row here, because this method does not check for repeats.
            setColumnData(reader("索引用語"), toMTM_DISEASE_INDEX_WORDRow, toTable.INDEX_WORDColumn)
            setColumnData(reader("対応用語コード"), toMTM_DISEASE_INDEX_WORDRow, toTable.SPT_WORD_CDColumn)
            setColumnData(reader("病名修飾語区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.DISEASE_MDFR_DIVColumn)
            setColumnData(reader("カナ漢字区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.KNM_KANJI_DIVColumn)
            setColumnData(reader("同義語区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.SYNONYM_DIVColumn)
            setColumnData(reader("異字体区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.DIFFERENT_LETTER_DIVColumn)
            setColumnData(reader("第１版採用表記区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.VERSION1_ADOPTION_DEP_DIVColumn)
            setColumnData(reader("言語区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.WORD_DIVColumn)
            setColumnData(reader("省略区分"), toMTM_DISEASE_INDEX_WORDRow, toTable.ABBREVIATION_DIVColumn)

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DISEASE_INDEX_WORDRow.LASTUPD_DT = Now()
            ' LASTUPD_DT above is Now() for each row and LASTUPDUSER_CD is UPDATE_ID for all rows,
            ' so repeated entries differ at most in their timestamps.
            toMTM_DISEASE_INDEX_WORDRow.LASTUPDUSER_CD = UPDATE_ID

            ' Always True, so a bad row shows up only as an exception from the reads or the cast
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
