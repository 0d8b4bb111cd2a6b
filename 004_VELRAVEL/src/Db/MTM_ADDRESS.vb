' Copies address master rows from TM_住所マスタ in BT3DMAST.mdb into MTM_ADDRESS. The constants and
' overridden properties give Common.DbAccess the source file and table, the SELECT text, the three
' key columns and the target table. createDataSet and createDataAdapter supply a typed dataset and
' its SQL adapter, and convertDataRow fills one typed row from each reader row. This class
' overrides no view or index SQL.
Option Explicit On
Imports System.Data.SqlClient

Imports VELRAVEL.Db

Namespace Db
Public Class MTM_ADDRESS
    Inherits Common.DbAccess

#Region " コンストラクタ "

    Public Sub New()

    End Sub

#End Region

#Region " 定数 "

    '移送DB表示名
    Private Const TO_TABLE_JPN As String = "MTM_住所マスタ"

    'MDBテーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"

    'MDBテーブル
    Private Const FROM_TABLE As String = "TM_住所マスタ"

    '移送DBテーブル
    Private Const TO_TABLE As String = "MTM_ADDRESS"

    '抽出用SQL
    Private Const SELECT_SQL As String _
                    = " SELECT " _
                        & "都道府県コード," _
                       & "市区町村コード," _
                       & "地区コード, " _
                       & "都道府県名," _
                       & "市区町村名," _
                       & "地区名, " _
                       & "郵便番号," _
                       & "診療圏コード," _
                       & "表示順 " _
                    & "FROM TM_住所マスタ"

    '更新キーフィールド
    Private primaryKeys() As String = {"都道府県コード", "市区町村コード", "地区コード"}

#End Region

#Region " プロパティ "


    '*create数据适配器
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' Each call builds a new typed table adapter and returns the SqlDataAdapter from its
        ' GetAdapter.
        Dim ta As New VELRAVEL.MTM_ADDRESSDataSetTableAdapters.MTM_ADDRESSTableAdapter
        Return ta.GetAdapter()
    End Function

    '*请create DataSet对象
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts toRow to MTM_ADDRESSRow, so rows handed to it must belong to this
        ' dataset's MTM_ADDRESS table, or DirectCast throws InvalidCastException.
        Return New VELRAVEL.MTM_ADDRESSDataSet
    End Function

    'MDBファイル名（拡張子を含む）、パス名は指定しないこと
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    '移送先テーブル名（日本語）
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    'MDBテーブル名
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    '更新キーとなるフィールド名を返すPublicプロパティ
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            ' Returns the field itself, so a change made by a caller persists on this instance.
            ' 都道府県コード, 市区町村コード and 地区コード together form the key, so any one of them may repeat
            ' across rows.
            Return Me.primaryKeys
        End Get
    End Property

    '抽出用SELECT文を返すPublicプロパティ
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' All nine selected columns are read by name in convertDataRow. 最終更新日 and 更新者コード are
            ' not selected because the converter sets them itself.
            Return SELECT_SQL
        End Get
    End Property

    'Read-onlyデータ列からMS-SQLデータ列に移送する処理
    Protected Overrides Function convertDataRow( _
                                        ByVal reader As System.Data.OleDb.OleDbDataReader _
                                        , ByVal toRow As System.Data.DataRow _
                                        , ByRef errMsg As String _
                                        , ByVal conn As System.Data.OleDb.OleDbConnection _
                                    ) As Boolean

        ' Every reader.Item name must appear in SELECT_SQL, or the read throws. After the nine
        ' values are copied through setColumnData, LASTUPD_DT gets Now, evaluated separately for
        ' each row, and LASTUPDUSER_CD gets UPDATE_ID.
        With DirectCast(toRow, VELRAVEL.MTM_ADDRESSDataSet.MTM_ADDRESSRow)
            '
            With DirectCast(.Table, VELRAVEL.MTM_ADDRESSDataSet.MTM_ADDRESSDataTable)
                ' 都道府県コード
                Me.setColumnData(reader.Item("都道府県コード"), toRow, .PREFECTURE_CDColumn)
                ' 市区町村コード
                Me.setColumnData(reader.Item("市区町村コード"), toRow, .MUNICIPALITY_CDColumn)
                ' 地区コード
                Me.setColumnData(reader.Item("地区コード"), toRow, .DISTRICT_CDColumn)
                ' 都道府県名
                Me.setColumnData(reader.Item("都道府県名"), toRow, .PREFECTURE_NMColumn)
                ' 市区町村名
                Me.setColumnData(reader.Item("市区町村名"), toRow, .MUNICIPALITY_NMColumn)
                ' 地区名
                Me.setColumnData(reader.Item("地区名"), toRow, .DISTRICT_NMColumn)
                ' 郵便番号
                Me.setColumnData(reader.Item("郵便番号"), toRow, .ZIP_CDColumn)
                ' 診療圏コード
                Me.setColumnData(reader.Item("診療圏コード"), toRow, .AREA_CDColumn)
                ' 表示順
                Me.setColumnData(reader.Item("表示順"), toRow, .DSPORDERColumn)
            End With
            ' 最終更新日
            .LASTUPD_DT = Now
            ' 更新者コード
            .LASTUPDUSER_CD = UPDATE_ID

            ' Always returns True and never sets errMsg, so this converter itself never reports a
            ' row as failed.
            Return True
        End With
    End Function

    '移送先テーブル名
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

#End Region

End Class
End Namespace
