' Copies the 監査 master from BT3DMAST.mdb into the SQL Server table MTM_INSPECT through the
' DbAccess base overrides. SELECT_SQL reads eight columns, and convertDataRow copies each by name
' into a typed MTM_INSPECTDataSet row. The update time and user are set here rather than copied
' from the source.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_INSPECTテーブル</summary>
    Public Class MTM_INSPECT
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_監査マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_監査マスタ"

        Private Const TO_TABLE As String = "MTM_INSPECT"

        ''' <summary>
        ''' Each of the eight names is read in convertDataRow. A name dropped from this list makes
        ''' the reader's indexer throw there.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 監査コード, 分類名, 項目名, 略称名, 医師名, 必須フラグ, チェック回数, 表示順" & _
            " FROM TM_監査マスタ"

        ''' <summary>
        ''' Single-column key on 監査コード. fromPrimaryKeyNames returns this array itself.
        ''' </summary>
        Private primaryKeys() As String = New String() {"監査コード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_INSPECTDataSetTableAdapters.MTM_INSPECTTableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_INSPECTDataSet
        End Function

        ''' <summary>BTMINFO変換元mdbファイル名</summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>変換先日本語テーブル名</summary>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>データコピー元のテーブル名</summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>データコピー元のテーブルの主キー</summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                Return primaryKeys
            End Get
        End Property

        ''' <summary>データコピー用のSELECT SQL</summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                Return SELECT_SQL
            End Get
        End Property

        ''' <summary>１行変換</summary>
        Protected Overrides Function convertDataRow(reader As System.Data.OleDb.OleDbDataReader, _
                                            toRow As System.Data.DataRow, _
                                            ByRef errMsg As String, conn As OleDb.OleDbConnection) As Boolean

            ' The cast throws unless toRow belongs to the typed MTM_INSPECTDataSet table built by
            ' createDataSet.
            Dim dr As MTM_INSPECTDataSet.MTM_INSPECTRow = DirectCast(toRow, MTM_INSPECTDataSet.MTM_INSPECTRow)
            Dim dt As MTM_INSPECTDataSet.MTM_INSPECTDataTable = DirectCast(dr.Table, MTM_INSPECTDataSet.MTM_INSPECTDataTable)
            ' The values are copied unchanged. 分類名 goes to GRP_NM, 必須フラグ to NEED_FLG, チェック回数 to
            ' CHKCOUNT and 表示順 to DSPORDER.
            setColumnData(reader("監査コード"), dr, dt.INSPECT_CDColumn)
            setColumnData(reader("分類名"), dr, dt.GRP_NMColumn)
            setColumnData(reader("項目名"), dr, dt.ITEM_NMColumn)
            setColumnData(reader("略称名"), dr, dt.ITEM_RNMColumn)
            setColumnData(reader("医師名"), dr, dt.DOCTOR_NMColumn)
            setColumnData(reader("必須フラグ"), dr, dt.NEED_FLGColumn)
            setColumnData(reader("チェック回数"), dr, dt.CHKCOUNTColumn)
            setColumnData(reader("表示順"), dr, dt.DSPORDERColumn)

            ' The update time is the moment of conversion, not a date from the source.
            dr.LASTUPD_DT = Now
            dr.LASTUPDUSER_CD = UPDATE_ID

            ' Every row is reported as converted, since no path returns False.
            Return True
        End Function

        ''' <summary>変換先テーブル名</summary>
        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property
    End Class
End Namespace
