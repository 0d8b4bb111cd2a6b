' Copies TM_DPC2008補足対応マスタ from BT3DMAST.mdb into MTM_DPC2008_ASST, rewriting the field-name
' column through a lookup table. doPreProcess loads MTM_ASST_SPT from the SQL Server connection
' into haAsstSpt, with FIELD_JPNM as key and TABLE_FIELD_NM as value. convertDataRow copies both
' item codes, the update target and the input flag as they are. It swaps the source テーブルフィールド名 for
' the mapped TABLE_FIELD_NM, or writes null when the source is empty. Because haAsstSpt is the
' only link between the two methods, doPreProcess has to run on the same instance before
' convertDataRow for lookups to hit.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Namespace Db
''' <summary>
''' BT3DMAST.mdb（TM_DPC2008補足対応マスタ）をBT4VELRAVEL（MTM_DPC2008補足対応マスタ）へコピー
''' </summary>
Public Class MTM_DPC2008_ASST
    Inherits VELRAVEL.Common.DbAccess

#Region "定数"

    ''' <summary>コピー先テーブル名称（改善後・日本語）</summary>
    Private Const TO_TABLE_JPN As String = "MTM_DPC2008補足対応マスタ"
    ''' <summary>コピー元Mdbファイル名</summary>
    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    ''' <summary>コピー元テーブル名</summary>
    Private Const FROM_TABLE As String = "TM_DPC2008補足対応マスタ"
    ''' <summary>コピー先テーブル名</summary>
    Private Const TO_TABLE As String = "MTM_DPC2008_ASST"
    ''' <summary>コピー元検索用SQL</summary>
    Private Const SELECT_SQL As String = _
            " SELECT" + _
                " 大項目コード," + _
                " 小項目コード," + _
                " テーブルフィールド名," + _
                " 更新対象," + _
                " 入力フラグ" + _
             " FROM" + _
                " TM_DPC2008補足対応マスタ"

#End Region

#Region "プロパティ"

    ''' <summary>PrimaryKey格納配列</summary>
    Dim primaryKeys() As String = {"大項目コード", "小項目コード"}

    ''' <summary>
    ''' This maps FIELD_JPNM to TABLE_FIELD_NM from MTM_ASST_SPT. It starts empty, and
    ''' doPreProcess adds each row with a non-empty FIELD_JPNM.
    ''' </summary>
    Private haAsstSpt As System.Collections.Hashtable = New System.Collections.Hashtable()

#End Region

#Region "関数"

    ''' <summary>
    ''' アダプタ作成
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
                               As System.Data.SqlClient.SqlDataAdapter

        ' Returns the SqlDataAdapter of the generated MTM_DPC2008_ASST table adapter, which goes
        ' with the dataset from createDataSet.
        Dim daMain As New VELRAVEL.MTM_DPC2008_ASSTDataSetTableAdapters.MTM_DPC2008_ASSTTableAdapter
        Return daMain.GetAdapter()
    End Function

    ''' <summary>
    ''' コピー先データセット作成
    ''' </summary>
    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' Rows passed to convertDataRow are cast to MTM_DPC2008_ASSTRow and so must come from this
        ' dataset's table.
        Return New VELRAVEL.MTM_DPC2008_ASSTDataSet
    End Function

#End Region

#Region "処理区分ごとに変わるプロパティ"

    ''' <summary>コピー元Mdbファイル名</summary>
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    ''' <summary>コピー先テーブル日本語名</summary>
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    ''' <summary>コピー元テーブル名</summary>
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    ''' <summary>PrimaryKey格納変派列返却用プロパティ</summary>
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    ''' <summary>コピー元検索用SQL文</summary> 
    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Needs mssqlConn open, as ExecuteReader throws on a closed connection; the OleDb connection
    ''' is not read here.
    ''' </summary>
    Protected Overloads Overrides Sub doPreProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection, ByVal mssqlConn As System.Data.SqlClient.SqlConnection)

        ' 補足対応項目マスタをHashtable格納
        Using cmd As System.Data.SqlClient.SqlCommand = mssqlConn.CreateCommand()
            Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
            cmd.CommandText = "SELECT TABLE_FIELD_NM, FIELD_JPNM FROM MTM_ASST_SPT"
            reader = cmd.ExecuteReader()

            Do While reader.Read()
                ' Null and empty FIELD_JPNM values both become an empty string through ToString,
                ' so such rows are left out of the map.
                If Not String.IsNullOrEmpty(reader("FIELD_JPNM").ToString) Then

                    If haAsstSpt Is Nothing Then
                        haAsstSpt = New System.Collections.Hashtable()
                    End If

                    ' A FIELD_JPNM seen again is ignored, so the first row read keeps the key; for
                    ' rows (X, A) then (X, B), X maps to A. With no ORDER BY, row order is the
                    ' server's choice, and repeated calls on one instance only add new keys.
                    If Not haAsstSpt.ContainsKey(reader("FIELD_JPNM").ToString) Then
                        ' DBNull in TABLE_FIELD_NM is stored as an empty string.
                        haAsstSpt.Add(reader("FIELD_JPNM").ToString, reader("TABLE_FIELD_NM").ToString)
                    Else
                        'キーのName重複があった場合

                    End If
                End If
            Loop
            ' Closing here frees mssqlConn for later commands, since without multiple active
            ' result sets it allows only one open reader.
            reader.Close()
            reader = Nothing

        End Using

    End Sub

#Region "コピー元データをコピー先のデータセットに移し換えるメソッド"

    ''' <summary>
    '''　1行のデータを変換するメソッド
    ''' </summary>
    ''' <param name="reader">コピー元テーブルデータリーダ</param>
    ''' <param name="toRow">コピー先テーブルデータロウ</param>
    ''' <returns>変換成否（Boolean型 True:成功 False:失敗）</returns>
    ''' <remarks>コピー先データロウに以下の通り設定する</remarks>
    Protected Overrides Function convertDataRow( _
                                    ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                    ByVal toRow As System.Data.DataRow, _
                                    ByRef errMsg As String, _
                                    ByVal conn As System.Data.OleDb.OleDbConnection _
                                            ) _
                                                As Boolean
        Dim row As VELRAVEL.MTM_DPC2008_ASSTDataSet.MTM_DPC2008_ASSTRow = CType(toRow, VELRAVEL.MTM_DPC2008_ASSTDataSet.MTM_DPC2008_ASSTRow)
        ' Deriving the table from the row ties the column objects to the row's own table.
        Dim dtTo As VELRAVEL.MTM_DPC2008_ASSTDataSet.MTM_DPC2008_ASSTDataTable = CType(row.Table, VELRAVEL.MTM_DPC2008_ASSTDataSet.MTM_DPC2008_ASSTDataTable)

        setColumnData(reader("大項目コード"), row, dtTo.L_ITM_CDColumn)
        setColumnData(reader("小項目コード"), row, dtTo.S_ITM_CDColumn)

        'Null許容対応
        If String.IsNullOrEmpty(reader("テーブルフィールド名").ToString) = True Then

            ' Null or empty source names bypass the lookup and give a null target field.
            row.SetTABLE_FIELD_NMNull()
        Else

            ' The Japanese name from the source is matched exactly, case included, against
            ' haAsstSpt's keys and replaced by its TABLE_FIELD_NM. When no key matches,
            ' Hashtable.Item yields Nothing, which is passed on to setColumnData.
            setColumnData(haAsstSpt.Item(reader("テーブルフィールド名").ToString), row, dtTo.TABLE_FIELD_NMColumn)

        End If

        setColumnData(reader("更新対象"), row, dtTo.UPDATED_OBJECTColumn)
        setColumnData(reader("入力フラグ"), row, dtTo.INPUT_FLGColumn)

        ' No date or user comes from the source, so the time of conversion and UPDATE_ID fill the
        ' audit fields.
        row.LASTUPD_DT = Now
        row.LASTUPDUSER_CD = UPDATE_ID

        ' Returns True even when the lookup found no entry.
        Return True

    End Function

    ''' <summary>
    ''' コピー先テーブル名称（改善後・英字）
    ''' </summary>
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

#End Region


End Class
End Namespace
