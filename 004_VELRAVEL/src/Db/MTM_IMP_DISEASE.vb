' Copies the 連携病名コード master from BT3DMAST.mdb into the SQL Server table MTM_IMP_DISEASE through
' the DbAccess base overrides. Unlike a plain copy, it also selects the source's own 最終更新日 and
' keeps it when present. It uses the conversion time only when that date is missing, and it always
' sets the update user here.
Option Strict On

Imports System.Data.OleDb

Namespace Db
    ''' <summary>MTM_IMP_DISEASEテーブル</summary>
    Public Class MTM_IMP_DISEASE
        Inherits VELRAVEL.Common.DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_連携病名コードマスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        Private Const FROM_TABLE As String = "TM_連携病名コードマスタ"

        Private Const TO_TABLE As String = "MTM_IMP_DISEASE"

        ''' <summary>
        ''' 最終更新日 is part of this list because convertDataRow reads it, and without it the reader's
        ''' indexer would throw.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 連携病名区分コード, 開始ＩＣＤ１０コード, 終了ＩＣＤ１０コード, 最終更新日" & _
            " FROM TM_連携病名コードマスタ"

        ''' <summary>
        ''' Single-column key on 連携病名区分コード, returned as this same array instance.
        ''' </summary>
        Private primaryKeys() As String = New String() {"連携病名区分コード"}

        ''' <summary>Dataset用のデータアダプタを作る</summary>
        Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            ' Returns the SqlDataAdapter that GetAdapter exposes from a newly created generated
            ' table adapter.
            Dim adapter As New VELRAVEL.MTM_IMP_DISEASEDataSetTableAdapters.MTM_IMP_DISEASETableAdapter
            Return adapter.GetAdapter()
        End Function

        ''' <summary>image用データセットを作る</summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_IMP_DISEASEDataSet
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

            ' DirectCast throws InvalidCastException unless toRow comes from the typed
            ' MTM_IMP_DISEASEDataSet table.
            Dim dr As MTM_IMP_DISEASEDataSet.MTM_IMP_DISEASERow = DirectCast(toRow, MTM_IMP_DISEASEDataSet.MTM_IMP_DISEASERow)
            Dim dt As MTM_IMP_DISEASEDataSet.MTM_IMP_DISEASEDataTable = DirectCast(dr.Table, MTM_IMP_DISEASEDataSet.MTM_IMP_DISEASEDataTable)
            ' The division code and both ICD10 codes are copied as read into IMP_DISEASE_DIV_CD,
            ' START_ICD10_CD and END_ICD10_CD.
            setColumnData(reader("連携病名区分コード"), dr, dt.IMP_DISEASE_DIV_CDColumn)
            setColumnData(reader("開始ＩＣＤ１０コード"), dr, dt.START_ICD10_CDColumn)
            setColumnData(reader("終了ＩＣＤ１０コード"), dr, dt.END_ICD10_CDColumn)
            ' DBNull.Value.ToString() gives an empty string, so a null source date takes this
            ' branch. A row with no 最終更新日 gets the conversion time, while a row with a date keeps
            ' that date.
            If String.IsNullOrEmpty(reader("最終更新日").ToString()) Then
                setColumnData(Now, dr, dt.LASTUPD_DTColumn)
            Else
                ' The source date is passed to setColumnData as the reader returned it.
                setColumnData(reader("最終更新日"), dr, dt.LASTUPD_DTColumn)
            End If

            ' Only the update user is forced. The update date may come from the source.
            dr.LASTUPDUSER_CD = UPDATE_ID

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
