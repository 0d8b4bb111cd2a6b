' Imports medical-cost records from the TI_医療費情報 table of an Access file into LORRIRIA_MED_COST by
' overriding members of DbAccess. The constant-backed properties give the base class the source
' file, source table, key columns, SELECT text and destination names. createDataAdapter and
' createDataSet supply the typed SQL Server adapter and dataset. convertDataRow copies each reader
' row into a typed row and spreads the 30 source cost columns over 45 destination columns, leaving
' zero-filled gaps. doCheckDataProcess sets up a CheckFunction with the date columns to check, and
' CheckDataSub runs the V4 date check against the reader.
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' TI_医療費情報取込クラス
''' </summary>
Public Class LORRIRIA_MED_COST
    Inherits DbAccess
    ''' <summary>
    ''' Japanese destination name returned by toTableNameJpn for screen display; the other three
    ''' constants feed fromMdbName, fromTableName and toTableName.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_医療費情報" '画面表示用テーブル名称
    Private Const FROM_MDB As String = "BT3DINF1.mdb"
    Private Const FROM_TABLE As String = "TI_医療費情報"
    Private Const TO_TABLE As String = "LORRIRIA_MED_COST"

    '取込元データ取得用SQL
    Private Const SELECT_SQL As String = _
    " SELECT 患者番号,入退院歴番号,科歴番号," & _
    " 医療費０１,医療費０２,医療費０３,医療費０４,医療費０５," & _
    " 医療費０６,医療費０７,医療費０８,医療費０９,医療費１０," & _
    " 医療費１１,医療費１２,医療費１３,医療費１４,医療費１５," & _
    " 医療費１６,医療費１７,医療費１８,医療費１９,医療費２０," & _
    " 医療費２１,医療費２２,医療費２３,医療費２４,医療費２５," & _
    " 医療費２６,医療費２７,医療費２８,医療費２９,医療費３０," & _
    " データ取込日,新規登録日,最終更新日" & _
    " FROM TI_医療費情報"

    '主キー項目一覧
    Private primaryKeys() As String = {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' データアダプタ作成処理
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As SqlDataAdapter
        ' Builds a new generated table adapter on each call and hands back only its underlying
        ' SqlDataAdapter.
        Dim adapter As New VELRAVEL.LORRIRIA_MED_COSTDataSetTableAdapters.LORRIRIA_MED_COSTTableAdapter()
        Return adapter.GetAdapter
    End Function

    ''' <summary>
    ''' データセット作成処理
    ''' </summary>
    Protected Overrides Function createDataSet() As DataSet
        ' Each call gives a fresh typed dataset; convertDataRow casts toRow to this dataset's
        ' LORRIRIA_MED_COST row type.
        Return New VELRAVEL.LORRIRIA_MED_COSTDataSet
    End Function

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

    ''' <summary>
    ''' Returns the field array itself, not a copy, so a caller that changes an element changes the
    ''' key list for this instance.
    ''' </summary>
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


    'データテーブルのレコード変換
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                                ByVal toRow As DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

        ' toRow must be a row of the typed LORRIRIA_MED_COST table, or this conversion throws
        ' InvalidCastException; the typed table is then used only to name the destination columns.
        Dim convRow As VELRAVEL.LORRIRIA_MED_COSTDataSet.LORRIRIA_MED_COSTRow = toRow
        Dim convTable As VELRAVEL.LORRIRIA_MED_COSTDataSet.LORRIRIA_MED_COSTDataTable = convRow.Table

        ' Every column name read here must appear in SELECT_SQL, because reader.Item throws
        ' IndexOutOfRangeException for a name the query did not return.
        With reader
            setColumnData(.Item("患者番号"), convRow, convTable.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), convRow, convTable.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), convRow, convTable.CH_NOColumn)
            setColumnData(.Item("医療費０１"), convRow, convTable.MED_COST01Column)
            setColumnData(.Item("医療費０２"), convRow, convTable.MED_COST02Column)
            setColumnData(.Item("医療費０３"), convRow, convTable.MED_COST03Column)
            setColumnData(.Item("医療費０４"), convRow, convTable.MED_COST04Column)
            setColumnData(.Item("医療費０５"), convRow, convTable.MED_COST05Column)
            setColumnData(.Item("医療費０６"), convRow, convTable.MED_COST06Column)
            setColumnData(.Item("医療費０７"), convRow, convTable.MED_COST07Column)
            setColumnData(.Item("医療費０８"), convRow, convTable.MED_COST08Column)
            setColumnData(.Item("医療費０９"), convRow, convTable.MED_COST09Column)
            setColumnData(.Item("医療費１０"), convRow, convTable.MED_COST10Column)
            ' The destination has 45 cost columns but the source only 30, so the source is copied
            ' in three blocks of ten and the five columns after each block are set to 0: 11–15
            ' here, 26–30 and 41–45 below.
            convRow.MED_COST11 = 0
            convRow.MED_COST12 = 0
            convRow.MED_COST13 = 0
            convRow.MED_COST14 = 0
            convRow.MED_COST15 = 0
            ' From here the mapping shifts by five: source cost 11 lands in MED_COST16 and cost 20
            ' lands in MED_COST25.
            setColumnData(.Item("医療費１１"), convRow, convTable.MED_COST16Column)
            setColumnData(.Item("医療費１２"), convRow, convTable.MED_COST17Column)
            setColumnData(.Item("医療費１３"), convRow, convTable.MED_COST18Column)
            setColumnData(.Item("医療費１４"), convRow, convTable.MED_COST19Column)
            setColumnData(.Item("医療費１５"), convRow, convTable.MED_COST20Column)
            setColumnData(.Item("医療費１６"), convRow, convTable.MED_COST21Column)
            setColumnData(.Item("医療費１７"), convRow, convTable.MED_COST22Column)
            setColumnData(.Item("医療費１８"), convRow, convTable.MED_COST23Column)
            setColumnData(.Item("医療費１９"), convRow, convTable.MED_COST24Column)
            setColumnData(.Item("医療費２０"), convRow, convTable.MED_COST25Column)
            convRow.MED_COST26 = 0
            convRow.MED_COST27 = 0
            convRow.MED_COST28 = 0
            convRow.MED_COST29 = 0
            convRow.MED_COST30 = 0
            ' The third block shifts by ten: source cost 21 lands in MED_COST31 and cost 30 lands
            ' in MED_COST40.
            setColumnData(.Item("医療費２１"), convRow, convTable.MED_COST31Column)
            setColumnData(.Item("医療費２２"), convRow, convTable.MED_COST32Column)
            setColumnData(.Item("医療費２３"), convRow, convTable.MED_COST33Column)
            setColumnData(.Item("医療費２４"), convRow, convTable.MED_COST34Column)
            setColumnData(.Item("医療費２５"), convRow, convTable.MED_COST35Column)
            setColumnData(.Item("医療費２６"), convRow, convTable.MED_COST36Column)
            setColumnData(.Item("医療費２７"), convRow, convTable.MED_COST37Column)
            setColumnData(.Item("医療費２８"), convRow, convTable.MED_COST38Column)
            setColumnData(.Item("医療費２９"), convRow, convTable.MED_COST39Column)
            setColumnData(.Item("医療費３０"), convRow, convTable.MED_COST40Column)
            convRow.MED_COST41 = 0
            convRow.MED_COST42 = 0
            convRow.MED_COST43 = 0
            convRow.MED_COST44 = 0
            convRow.MED_COST45 = 0
            setColumnData(.Item("データ取込日"), convRow, convTable.DATA_CAPTURE_DTColumn)
            setColumnData(.Item("新規登録日"), convRow, convTable.NEW_REG_DTColumn)
            '▼データなしの場合は、現在日を設定
            If String.IsNullOrEmpty(.Item("最終更新日").ToString) Then
                ' A DBNull value also takes this branch, since its ToString is an empty string;
                ' Now() stores the current date and time, not just the date.
                setColumnData(Now(), convRow, convTable.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), convRow, convTable.LASTUPD_DTColumn)
            End If
        End With
        ' Every imported row gets UPDATE_ID as its last-updating user; the source query has no
        ' such column.
        convRow.LASTUPDUSER_CD = UPDATE_ID

        ' Always reports success and leaves errMsg untouched, so a row fails here only through an
        ' exception from the calls above.
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

#Region "チェック処理"
    ''' <summary>
    ''' チェック処理
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

        Try
            ' Only one process name, 日付, is registered, matching the single kind of check
            ' configured below.
            Me.Check_ProcessName = New String() {"日付"}
            ' Using disposes the CheckFunction once CheckDataProcess returns or throws.
            Using cliCheckFunction As New CheckFunction
                ' Only the three timestamp columns of SELECT_SQL are listed; key and cost columns
                ' get no date check.
                cliCheckFunction.Check_DateTime = New String() {"データ取込日", "新規登録日", "最終更新日"}
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, so the caller sees the failure
            ' unchanged.
            Throw
        End Try

    End Sub

    '取込元データのチェック処理
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)

        ' Runs the V4 date check on the current reader, identifying the source by fromTableName
        ' (the Access table name).
        Try
            'V4日付チェック
            cliCheckFunction.Check_V4DateTime(reader, fromTableName)

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
End Namespace
