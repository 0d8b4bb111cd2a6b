' Copies allergy master rows from TM_アレルギーマスタ in BT3DMAST.mdb into MTM_ALLERGY, keyed on アレルギーコード
' alone. The overridden properties hand Common.DbAccess the names, SELECT text and key.
' createDataSet and createDataAdapter give it a typed dataset and SQL adapter. convertDataRow
' copies three columns per row and stamps the audit fields.
Option Explicit On
Imports System.Data.SqlClient

Imports VELRAVEL.Db


Namespace Db
Public Class MTM_ALLERGY
    Inherits Common.DbAccess

#Region " コンストラクタ "

    Public Sub New()

    End Sub

#End Region

#Region " 定数 "

    '移送DB表示名
    Private Const TO_TABLE_JPN As String = "MTM_アレルギーマスタ"

    'MDBテーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"

    'MDBテーブル
    Private Const FROM_TABLE As String = "TM_アレルギーマスタ"

    '移送DBテーブル
    Private Const TO_TABLE As String = "MTM_ALLERGY"

    '抽出用SQL
    Private Const SELECT_SQL As String _
                    = " SELECT " _
                        & "アレルギーコード, " _
                       & "アレルギー名, " _
                       & "表示順 " _
                    & "FROM TM_アレルギーマスタ"

    '更新キーフィールド
    Private primaryKeys() As String = {"アレルギーコード"}

#End Region

#Region " プロパティ "


    '*create数据适配器
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' Each call builds a new typed table adapter and returns the SqlDataAdapter from its
        ' GetAdapter.
        Dim ta As New VELRAVEL.MTM_ALLERGYDataSetTableAdapters.MTM_ALLERGYTableAdapter
        Return ta.GetAdapter()
    End Function

    '*请create DataSet对象
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts toRow to MTM_ALLERGYRow, so rows passed to it must come from this
        ' dataset's table, or DirectCast throws InvalidCastException.
        Return New VELRAVEL.MTM_ALLERGYDataSet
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
            ' Returns the field itself, so a caller changing an element changes this instance's
            ' key list.
            Return Me.primaryKeys
        End Get
    End Property

    '抽出用SELECT文を返すPublicプロパティ
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' The three selected columns are exactly those convertDataRow reads by name. The audit
            ' columns are not selected because they are set in code.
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

        ' Each reader.Item name must be in SELECT_SQL, or the read throws. LASTUPD_DT takes Now,
        ' evaluated again for every row, so rows copied in one run can carry different times.
        ' LASTUPDUSER_CD takes UPDATE_ID.
        With DirectCast(toRow, VELRAVEL.MTM_ALLERGYDataSet.MTM_ALLERGYRow)
            '
            With DirectCast(.Table, VELRAVEL.MTM_ALLERGYDataSet.MTM_ALLERGYDataTable)
                ' アレルギーコード
                Me.setColumnData(reader.Item("アレルギーコード"), toRow, .ALLERGY_CDColumn)
                ' アレルギー名
                Me.setColumnData(reader.Item("アレルギー名"), toRow, .ALLERGY_NMColumn)
                ' 表示順
                Me.setColumnData(reader.Item("表示順"), toRow, .DSPORDERColumn)
            End With
            ' 最終更新日
            .LASTUPD_DT = Now
            ' 更新者コード
            .LASTUPDUSER_CD = UPDATE_ID

            ' Always returns True and never sets errMsg.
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
