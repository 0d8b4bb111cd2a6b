' Maps the emergency-care table of one Access source onto its SQL Server target by overriding
' DbAccess members. Constant properties name the source file, source table, target table and key
' columns, SELECT_SQL fixes the columns read, and createDataSet and createDataAdapter supply the
' typed target DataSet and adapter. convertDataRow copies one reader row into one typed target
' row, while doCheckDataProcess and CheckDataSub configure and run the date and elapsed-time
' checks on the source. The SELECT list, the reader names in convertDataRow and the check column
' names all use the source spellings, so a renamed source column must be changed in all three
' places.
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Copies TI_救命救急情報 from BT3DINF3.mdb into LORRIRIA_EMERGENCY. One source row becomes one target row,
''' identified by the four columns in primaryKeys.
''' </summary>
Public Class LORRIRIA_EMERGENCY

    Inherits VELRAVEL.Common.DbAccess

    ''' <summary>
    ''' Returned by toTableNameJpn, while toTableName returns TO_TABLE; the two name the same target
    ''' in two spellings.
    ''' </summary>
    Private Const TO_TABLE_JPN = "LORRIRIA_救命救急情報"
    Private Const FROM_MDB = "BT3DINF3.mdb"
    Private Const FROM_TABLE = "TI_救命救急情報"
    Private Const TO_TABLE = "LORRIRIA_EMERGENCY"

    ''' <summary>
    ''' Source column names, so they must match the spelling in SELECT_SQL, where they are also the
    ''' first four columns; fromPrimaryKeyNames hands out this array itself, not a copy.
    ''' </summary>
    Dim primaryKeys() As String = {"患者番号", "入退院歴番号", "科歴番号", "救命救急連番"}

#Region "overrideして使用"

    ''' <summary>
    ''' Lists exactly the 20 columns that convertDataRow reads by name. OleDbDataReader.Item throws
    ''' IndexOutOfRangeException for a name missing here, so any column added to the mapping must be
    ''' added to this list too.
    ''' </summary>
    Private Const SELECT_SQL = " SELECT 患者番号,入退院歴番号,科歴番号,救命救急連番, " _
                & "入法コード,出法コード,入室日,退室日, " _
                & "入室時年齢,入室時月齢,入室時日齢,退室時年齢,退室時月齢,退室時日齢,在室日数, " _
                & "重症コード,最終更新日,入室時刻,退室時刻,救命所要時間 " _
                & "FROM TI_救命救急情報"

    ''' <summary>
    ''' The mssqlConn argument is not used; the adapter comes from a new typed table adapter and has
    ''' to match the LORRIRIA_EMERGENCYDataSet built by createDataSet.
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
        Dim lorririaEmergencyTa As New LORRIRIA_EMERGENCYDataSetTableAdapters.LORRIRIA_EMERGENCYTableAdapter
        Return lorririaEmergencyTa.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New LORRIRIA_EMERGENCYDataSet()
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

    ''' <summary>
    ''' Fills toRow from the reader's current row with one setColumnData call per target column.
    ''' errMsg and conn are never touched and the result is always True, so a conversion problem
    ''' shows only as an exception thrown from here.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

        ' createDataSet must return LORRIRIA_EMERGENCYDataSet, or this implicit cast throws
        ' InvalidCastException.
        Dim lorririaEmergencyRow As LORRIRIA_EMERGENCYDataSet.LORRIRIA_EMERGENCYRow = toRow
        ' The typed table is needed only for its column objects, which tell setColumnData where
        ' each source value goes.
        Dim lorririaEmergencyDt As LORRIRIA_EMERGENCYDataSet.LORRIRIA_EMERGENCYDataTable = lorririaEmergencyRow.Table
        '↓ver2.10.0 GK0.100_TI_救命救急情報の変更対応 2011/05/20
        With reader

            Call setColumnData(.Item("患者番号"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.PATIENT_NOColumn)

            Call setColumnData(.Item("入退院歴番号"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.HSP_HISTORY_NOColumn)

            Call setColumnData(.Item("科歴番号"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.CH_NOColumn)

            Call setColumnData(.Item("救命救急連番"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.EMERGENCY_SERIAL_NOColumn)

            Call setColumnData(.Item("入法コード"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.IN_METHOD_CDColumn)

            Call setColumnData(.Item("出法コード"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.OUT_METHOD_CDColumn)

            ' Dates and most other values go to setColumnData as read. Only the two clock times,
            ' 入室時刻 and 退室時刻, pass through clsVELRAVELCom.convDateToTime first, while 救命所要時間 goes
            ' in unconverted.
            Call setColumnData(.Item("入室日"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.ENTERING_DTColumn)

            '2011/12/19 システム РNo.73,See.185 start
            Call setColumnData(clsVELRAVELCom.convDateToTime(.Item("入室時刻")), _
                              lorririaEmergencyRow, lorririaEmergencyDt.ENTERING_TIMEColumn)
            '2011/12/19 システム РNo.73,See.185 end

            Call setColumnData(.Item("入室時年齢"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.ENTERING_AGEColumn)

            Call setColumnData(.Item("入室時月齢"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.ENTERING_MONTH_AGEColumn)

            Call setColumnData(.Item("入室時日齢"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.ENTERING_DAY_AGEColumn)

            Call setColumnData(.Item("退室日"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.LEAVING_DTColumn)

            '2011/12/19 システム РNo.73,See.185 start
            Call setColumnData(clsVELRAVELCom.convDateToTime(.Item("退室時刻")), _
                              lorririaEmergencyRow, lorririaEmergencyDt.LEAVING_TIMEColumn)
            '2011/12/19 システム РNo.73,See.185 end


            Call setColumnData(.Item("退室時年齢"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.LEAVING_AGEColumn)

            Call setColumnData(.Item("退室時月齢"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.LEAVING_MONTH_AGEColumn)

            Call setColumnData(.Item("退室時日齢"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.LEAVING_DAY_AGEColumn)

            Call setColumnData(.Item("在室日数"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.IN_ROOM_DAYSColumn)
            '2011/12/19 システム РNo.73,See.185 start
            Call setColumnData(.Item("救命所要時間"), _
                             lorririaEmergencyRow, lorririaEmergencyDt.MED_REQUIRED_TIMEColumn)
            '2011/12/19 システム РNo.73,See.185 end

            Call setColumnData(.Item("重症コード"), _
                               lorririaEmergencyRow, lorririaEmergencyDt.SEVERE_CDColumn)

            ' DBNull.ToString() returns an empty string, so a NULL 最終更新日 takes this branch and
            ' gets the import moment from Now. For example, a source row with no update date that
            ' is loaded at 10:15 gets 10:15 of that day.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                Call setColumnData(Now, _
                                   lorririaEmergencyRow, lorririaEmergencyDt.LASTUPD_DTColumn)
            Else
                Call setColumnData(.Item("最終更新日"), _
                                   lorririaEmergencyRow, lorririaEmergencyDt.LASTUPD_DTColumn)
            End If

        End With
        '↑ver2.10.0 GK0.100_TI_救命救急情報の変更対応 2011/05/20

        ' 更新者コード
        lorririaEmergencyRow.LASTUPDUSER_CD = UPDATE_ID

        Return True

    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Sets Check_ProcessName first, then lists the date columns on a CheckFunction, which Using
    ''' disposes once CheckDataProcess returns or throws.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

        Try
            '↓ver2.15.0 2011/06/28 GK0.100_TI_救命救急情報の残対応 GK07T225-1
            Check_ProcessName = New String() {"日付"}
            '↑ver2.15.0 2011/06/28 GK0.100_TI_救命救急情報の残対応 GK07T225-1

            Using cliCheckFunction As New CheckFunction

                ' Source column names checked as date-times; the time columns 入室時刻 and 退室時刻 are
                ' not in this list.
                cliCheckFunction.Check_DateTime = New String() {"入室日", "退室日", "最終更新日"}

                CheckDataProcess(dbaseConn, cliCheckFunction)

            End Using

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace, so the Try adds no
            ' handling of its own.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs Check_LongTime and then Check_V4DateTime on the same current reader row, both tagged
    ''' with fromTableName; the toTableNameJpn argument is not used. LORRIRIA_HSP.CheckDataSub runs
    ''' only the second of these.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As CheckFunction, ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)

        Try
            ' 経過時間
            cliCheckFunction.Check_LongTime(reader, Me.fromTableName)
            cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

End Class
End Namespace
