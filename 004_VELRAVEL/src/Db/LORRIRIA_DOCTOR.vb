' Defines one migration step that reads attending-doctor rows from an Access table over OleDb and
' fills rows of a typed DataSet whose SQL adapter comes from a generated table adapter. The
' overrides give the DbAccess base what it works with: the properties name the source file, table,
' key columns and query, createDataSet and createDataAdapter supply the target side, and
' convertDataRow maps one read row onto one target row. doCheckDataProcess configures a date check
' over the three date columns, and CheckDataSub runs that check against a reader.
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Copies the attending-doctor rows of TI_医師情報 in BT3DINF1.mdb into LORRIRIA_DOCTOR, one target row for
''' each source row.
''' </summary>
Public Class LORRIRIA_DOCTOR
    Inherits DbAccess

    Private Const TO_TABLE_JPN As String = "LORRIRIA_医師情報"
    Private Const FROM_MDB As String = "BT3DINF1.mdb"
    Private Const FROM_TABLE As String = "TI_医師情報"
    Private Const TO_TABLE As String = "LORRIRIA_DOCTOR"
    ''' <summary>
    ''' convertDataRow reads each of these columns by name through reader.Item, so a column dropped
    ''' from this list makes that lookup throw for every row.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT " _
           & "患者番号,入退院歴番号,科歴番号,医師連番, " _
           & "主治医フラグ,医師区分コード,医師コード, " _
           & "担当開始日,担当終了日, 最終更新日" _
           & " FROM TI_医師情報"


    ''' <summary>
    ''' fromPrimaryKeyNames hands out this same array instance, so a caller that writes into it
    ''' changes the keys seen by this object.
    ''' </summary>
    Private primaryKeys As String() = New String() {"患者番号", "入退院歴番号", _
                                                    "科歴番号", "医師連番"}

    Protected Overrides Function createDataAdapter( _
                                ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
        Dim sqlAdapter As New VELRAVEL.LORRIRIA_DOCTORDataSetTableAdapters.LORRIRIA_DOCTORTableAdapter
        Return sqlAdapter.GetAdapter

    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New LORRIRIA_DOCTORDataSet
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

    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
        ' The implicit narrowing cast needs toRow to belong to a LORRIRIA_DOCTORDataSet table like
        ' the one createDataSet builds; any other row type raises InvalidCastException here.
        Dim row As LORRIRIA_DOCTORDataSet.LORRIRIA_DOCTORRow = toRow
        Dim dataTable As LORRIRIA_DOCTORDataSet.LORRIRIA_DOCTORDataTable = row.Table
        With reader
            Me.setColumnData(.Item("患者番号"), row, dataTable.PATIENT_NOColumn)
            Me.setColumnData(.Item("入退院歴番号"), row, dataTable.HSP_HISTORY_NOColumn)
            Me.setColumnData(.Item("科歴番号"), row, dataTable.CH_NOColumn)
            Me.setColumnData(.Item("医師連番"), row, dataTable.DOCTOR_SERIAL_NOColumn)
            Me.setColumnData(.Item("主治医フラグ"), row, dataTable.MAIN_DOCTOR_FLGColumn)
            Me.setColumnData(.Item("医師区分コード"), row, dataTable.DOCTOR_DIVColumn)
            Me.setColumnData(.Item("医師コード"), row, dataTable.DOCTOR_CDColumn)
            Me.setColumnData(.Item("担当開始日"), row, dataTable.ATTEND_START_DTColumn)
            Me.setColumnData(.Item("担当終了日"), row, dataTable.ATTEND_END_DTColumn)
            ' A NULL source value arrives as DBNull, whose ToString is an empty string, so a row
            ' with no 最終更新日 gets the current time instead.
            If String.IsNullOrEmpty( _
                .Item("最終更新日").ToString()) = True Then
                Me.setColumnData(Now, row, dataTable.LASTUPD_DTColumn)
            Else
                Me.setColumnData( _
                    .Item("最終更新日"), row, dataTable.LASTUPD_DTColumn)
            End If
        End With
        ' The update-user code is always UPDATE_ID, whatever user the source row recorded.
        row.LASTUPDUSER_CD = UPDATE_ID
        ' True is returned on every path, so failures surface only as exceptions from the reader
        ' or setColumnData.
        Return True

    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    'チェック処理
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)
        'インスタンス生成
        Try
            Me.Check_ProcessName = New String() {"日付"}

            Using cliCheckFunction As New CheckFunction
                ' These are the three date columns of SELECT_SQL, the same ones convertDataRow
                ' copies into ATTEND_START_DT, ATTEND_END_DT and LASTUPD_DT.
                cliCheckFunction.Check_DateTime = New String() {"担当開始日", "担当終了日", "最終更新日"}
                Me.CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As VELRAVEL.Common.CheckFunction, ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)
        Try
            cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
End Namespace
