' Copies the lending-item arrangement-status master from the Access table TM_貸出物整理状況マスタ into the
' SQL Server table MTM_LENDITEM_ARG_STATUS through the DbAccess hooks. The constants give the
' source names, a two-column key and the SELECT. createDataSet and createDataAdapter supply the
' typed dataset and its generated adapter. convertDataRow copies six columns into one typed row
' per record and stamps the update columns.
Namespace Db
Public Class MTM_LENDITEM_ARG_STATUS : Inherits Common.DbAccess

#Region "定数定義（変更可）"
    Private Const TO_TABLE_JPN As String = "MTM_貸出物整理状況マスタ"        ' 変換先テーブル
    Private Const FROM_MDB As String = "BT3DMAST.mdb"                        ' 変換元DB名
    Private Const FROM_TABLE = "TM_貸出物整理状況マスタ"                     ' 変換元テーブル
    Private Const TO_TABLE As String = "MTM_LENDITEM_ARG_STATUS"             ' 変換先テーブル(SQL格納用)
    Private Const SELECT_SQL As String = _
           " SELECT 貸出物コード, 整理状況コード, 整理状況, 整理状況略称名, 固定コード, 表示順" _
         & " FROM TM_貸出物整理状況マスタ"

    ''' <summary>
    ''' The key is composite, so the same 整理状況コード may repeat under different 貸出物コード values. For
    ''' example, item A with status 1 and item B with status 1 are two separate rows, and only a
    ''' repeated pair is a duplicate.
    ''' </summary>
    Private primaryKeys() As String = {"貸出物コード", "整理状況コード"}
#End Region

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New VELRAVEL.MTM_LENDITEM_ARG_STATUSDataSetTableAdapters.MTM_LENDITEM_ARG_STATUSTableAdapter
        Return adapter.GetAdapter
    End Function
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New MTM_LENDITEM_ARG_STATUSDataSet
    End Function

#Region "定数返却関数"
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property
#End Region

    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        ' The cast throws InvalidCastException unless toRow is a row of the typed
        ' MTM_LENDITEM_ARG_STATUS table.
        Dim cRow As MTM_LENDITEM_ARG_STATUSDataSet.MTM_LENDITEM_ARG_STATUSRow = toRow
        Dim cTbl As MTM_LENDITEM_ARG_STATUSDataSet.MTM_LENDITEM_ARG_STATUSDataTable = cRow.Table

        ' Both key parts are copied first, and each reader key must match its SELECT column name
        ' exactly.
        setColumnData(reader("貸出物コード"), cRow, cTbl.LENDITEM_CDColumn)
        setColumnData(reader("整理状況コード"), cRow, cTbl.ARG_STATUS_CDColumn)
        setColumnData(reader("整理状況"), cRow, cTbl.ARG_STATUS_NMColumn)
        setColumnData(reader("整理状況略称名"), cRow, cTbl.ARG_STATUS_RNMColumn)
        setColumnData(reader("固定コード"), cRow, cTbl.FIXED_CDColumn)
        setColumnData(reader("表示順"), cRow, cTbl.DSPORDERColumn)

        ' Every converted row is stamped with the local conversion time and the inherited
        ' UPDATE_ID instead of source values.
        cRow.LASTUPD_DT = Now
        cRow.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property
End Class
End Namespace
