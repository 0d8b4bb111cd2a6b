Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Migrates TI_分娩子流死産情報 into LORRIRIA_CB_SB. Unlike the two sibling classes, this class overrides no
''' view, drop or index SQL.
''' </summary>
Public Class LORRIRIA_CB_SB
    Inherits DbAccess

#Region "定数定義 Constant definitions"
    ''' <summary>
    ''' Japanese display name of the target table, handed out by toTableNameJpn; FROM_MDB and
    ''' FROM_TABLE name the Access file and the table read from it.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_分娩子流死産情報"
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    Private Const FROM_TABLE As String = "TI_分娩子流死産情報"
    Private Const TO_TABLE As String = "LORRIRIA_CB_SB"

    ''' <summary>
    ''' Selects the fifteen columns that convertDataRow reads by name. Each name here must match an
    ''' .Item lookup there, since the OleDbDataReader throws when asked for a column the query did
    ''' not return.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,分娩子連番, 流死産番号,流死産日,流死産時刻, 週数,流死産場所コード,剖検有無コード,剖検番号, 人工中絶有無コード,母体合併症有無コード,コメント, 最終更新日 FROM TI_分娩子流死産情報"
#End Region
    ''' <summary>
    ''' Keyed by the same four columns as LORRIRIA_CB_CHILD. 流死産番号 is selected but is not part of the
    ''' key.
    ''' </summary>
    Private primaryKeys As String() = New String() {"患者番号", "入退院歴番号", "科歴番号", "分娩子連番"}
    ''' <summary>
    ''' Builds the typed table adapter and returns its inner SqlDataAdapter; the connection passed
    ''' in is not referenced in this method.
    ''' </summary>
    Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New LORRIRIA_CB_SBDataSetTableAdapters.LORRIRIA_CB_SBTableAdapter
        Return adapter.GetAdapter
    End Function

    ''' <summary>
    ''' The typed dataset created here supplies the LORRIRIA_CB_SBRow type that convertDataRow casts
    ''' toRow to.
    ''' </summary>
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New LORRIRIA_CB_SBDataSet
    End Function


    Public Overrides ReadOnly Property fromMdbName As String
        Get
            Return FROM_MDB
        End Get
    End Property

    Public Overrides ReadOnly Property toTableNameJpn As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    Public Overrides ReadOnly Property fromTableName As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    Public Overrides ReadOnly Property fromPrimaryKeyNames As String()
        Get
            Return primaryKeys
        End Get
    End Property

    Public Overrides ReadOnly Property selectSQL As String
        Get
            Return SELECT_SQL
        End Get
    End Property

    ''' <summary>
    ''' Copies one source row into toRow, column by column, through setColumnData. It never writes
    ''' errMsg and always returns True, so a problem can only surface as an exception, for example
    ''' an InvalidCastException if toRow did not come from the LORRIRIA_CB_SB typed table.
    ''' </summary>
    Protected Overrides Function convertDataRow(reader As System.Data.OleDb.OleDbDataReader, toRow As System.Data.DataRow, ByRef errMsg As String, conn As System.Data.OleDb.OleDbConnection) As Boolean


        Dim dataRow As LORRIRIA_CB_SBDataSet.LORRIRIA_CB_SBRow = toRow
        Dim dt As LORRIRIA_CB_SBDataSet.LORRIRIA_CB_SBDataTable = dataRow.Table
        With reader
            setColumnData(.Item("患者番号"), dataRow, dt.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), dataRow, dt.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), dataRow, dt.CH_NOColumn)
            setColumnData(.Item("分娩子連番"), dataRow, dt.CB_SERIAL_NOColumn)
            setColumnData(.Item("流死産番号"), dataRow, dt.SB_NOColumn)
            setColumnData(.Item("流死産日"), dataRow, dt.SB_DTColumn)
            ' The stillbirth time goes through the same convDateToTime conversion as the child
            ' birth time.
            setColumnData(clsVELRAVELCom.convDateToTime(.Item("流死産時刻")), dataRow, dt.SB_TIMEColumn)
            setColumnData(.Item("週数"), dataRow, dt.WEEK_COUNTColumn)
            setColumnData(.Item("流死産場所コード"), dataRow, dt.SB_LCTColumn)
            setColumnData(.Item("剖検有無コード"), dataRow, dt.AUTOPSY_CHKColumn)
            setColumnData(.Item("剖検番号"), dataRow, dt.AUTOPSY_NOColumn)
            setColumnData(.Item("人工中絶有無コード"), dataRow, dt.INDUCED_ABORTION_CHKColumn)
            setColumnData(.Item("母体合併症有無コード"), dataRow, dt.MOTHER_CMPC_CHKColumn)
            ' The source column コメント is stored in REMARKS.
            setColumnData(.Item("コメント"), dataRow, dt.REMARKSColumn)
            ' Rows with no 最終更新日 are stamped with the local current time.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                ' DBNull.ToString returns an empty string, so a null 最終更新日 in the source takes
                ' this branch as well.
                setColumnData(Now, dataRow, dt.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), dataRow, dt.LASTUPD_DTColumn)
            End If

        End With

        ' 更新者コード
        dataRow.LASTUPDUSER_CD = UPDATE_ID

        ' No per-row rejection happens in this method; conversion always reports success.
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Runs one validation pass over the source data. It names a single check process, lists the
    ''' two date-time columns on a fresh CheckFunction, and calls CheckDataProcess with it. The
    ''' Using block disposes the checker once the pass ends, even when it throws.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(dbaseConn As System.Data.OleDb.OleDbConnection)
        Try


            With Me
                .Check_ProcessName = New String() {"日付"}
            End With

            Using clsChk As New CheckFunction
                With clsChk
                    ' Only 流死産日 and 最終更新日 are checked; 流死産時刻 and 週数 are not validated here.
                    .Check_DateTime = New String() {"流死産日", "最終更新日"}
                End With

                Call CheckDataProcess(dbaseConn, clsChk)
            End Using


        Catch ex As Exception
            ' A bare Throw passes the exception up with its original stack trace intact.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Row-level check callback. For each reader row it runs only Check_V4DateTime, passing the
    ''' source table name, which applies the date-time column list set in doCheckDataProcess.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(cliCheckFunction As CheckFunction, reader As System.Data.OleDb.OleDbDataReader, toTableNameJpn As String)

        Try
            With cliCheckFunction
                Call .Check_V4DateTime(reader, Me.fromTableName)

            End With

        Catch ex As Exception
            ' Rethrows unchanged, so any check failure reaches the caller of CheckDataSub.
            Throw
        End Try

    End Sub

End Class
End Namespace
