' Copies rows from TM_麻酔分類マスタ in BT3DMAST.mdb into MTM_ASA_PS_GRP, keyed on 麻酔分類コード. The
' overridden properties give Common.DbAccess the file and table names, the SELECT text and the
' key. createDataSet and createDataAdapter supply a typed dataset and SQL adapter. convertDataRow
' copies four columns per reader row and writes LASTUPD_DT and LASTUPDUSER_CD itself.
Option Explicit On
Imports System.Data.SqlClient

Imports VELRAVEL.Db


Namespace Db
Public Class MTM_ASA_PS_GRP
    Inherits Common.DbAccess

#Region " コンストラクタ "

    Public Sub New()

    End Sub

#End Region

#Region " 定数 "

    '移送DB表示名
    Private Const TO_TABLE_JPN As String = "MTM_麻酔分類マスタ"

    'MDBテーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"

    'MDBテーブル
    Private Const FROM_TABLE As String = "TM_麻酔分類マスタ"

    '移送DBテーブル
    Private Const TO_TABLE As String = "MTM_ASA_PS_GRP"

    '抽出用SQL
    Private Const SELECT_SQL As String _
                    = " SELECT " _
                        & "麻酔分類コード, " _
                       & "麻酔分類名, " _
                       & "麻酔分類略称名, " _
                       & "表示順 " _
                    & "FROM TM_麻酔分類マスタ"

    '更新キーフィールド
    Private primaryKeys() As String = {"麻酔分類コード"}

#End Region

#Region " プロパティ "


    '*create数据适配器
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' Each call builds a new typed table adapter and returns the SqlDataAdapter from its
        ' GetAdapter.
        Dim ta As New VELRAVEL.MTM_ASA_PS_GRPDataSetTableAdapters.MTM_ASA_PS_GRPTableAdapter
        Return ta.GetAdapter()
    End Function

    '*请create DataSet对象
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' convertDataRow casts toRow to MTM_ASA_PS_GRPRow, so rows handed to it must belong to
        ' this dataset's table, or DirectCast throws InvalidCastException.
        Return New VELRAVEL.MTM_ASA_PS_GRPDataSet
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
            ' Returns the field itself, not a copy, so any change a caller makes stays on this
            ' instance.
            Return Me.primaryKeys
        End Get
    End Property

    '抽出用SELECT文を返すPublicプロパティ
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            ' All four columns are read by name in convertDataRow. The update time and user
            ' columns are not selected because the converter sets them.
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

        ' A reader.Item name missing from SELECT_SQL makes the read throw. Once the four values
        ' are copied, LASTUPD_DT is set to Now for each row separately and LASTUPDUSER_CD to
        ' UPDATE_ID, regardless of the Access data.
        With DirectCast(toRow, VELRAVEL.MTM_ASA_PS_GRPDataSet.MTM_ASA_PS_GRPRow)
            '
            With DirectCast(.Table, VELRAVEL.MTM_ASA_PS_GRPDataSet.MTM_ASA_PS_GRPDataTable)
                ' 麻酔分類コード
                Me.setColumnData(reader.Item("麻酔分類コード"), toRow, .ASA_PS_GRP_CDColumn)
                ' 麻酔分類名
                Me.setColumnData(reader.Item("麻酔分類名"), toRow, .ASA_PS_GRP_NMColumn)
                ' 麻酔分類略称名
                Me.setColumnData(reader.Item("麻酔分類略称名"), toRow, .ASA_PS_GRP_RNMColumn)
                ' 表示順
                Me.setColumnData(reader.Item("表示順"), toRow, .DSPORDERColumn)
            End With
            ' 最終更新日
            .LASTUPD_DT = Now
            ' 更新者コード
            .LASTUPDUSER_CD = UPDATE_ID

            ' Always returns True and leaves errMsg unset, so this method never rejects a row.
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
