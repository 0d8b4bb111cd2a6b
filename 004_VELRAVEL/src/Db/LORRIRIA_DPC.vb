' Defines the migration step for the diagnosis-group coding table, following the same pattern as
' the other DbAccess subclasses: constant names and a SELECT feed the base, createDataSet and
' createDataAdapter supply the typed SQL Server side, and convertDataRow copies six header
' columns, the numbered coding columns and two dates onto each target row. Unlike a step with no
' pre-check, chkConPreCheck first looks for the Access file and, when it is absent, logs the table
' as skipped and completed and returns False. The date check covers four columns instead of three.
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Copies the diagnosis-group coding rows of TI_ＤＰＣ情報 in BT3DDPC.mdb into LORRIRIA_DPC. Each target row
''' gets one source row with its 100 coding columns.
''' </summary>
Public Class LORRIRIA_DPC
    Inherits DbAccess

    Private Const TO_TABLE_JPN As String = "LORRIRIA_DPC情報"
    Private Const FROM_MDB As String = "BT3DDPC.mdb"
    Private Const FROM_TABLE As String = "TI_ＤＰＣ情報"
    Private Const TO_TABLE As String = "LORRIRIA_DPC"
    ''' <summary>
    ''' The numbered columns DPC001 to DPC100 are fetched by name, and convertDataRow reads every
    ''' one of them with reader.Item, so renaming or removing one here breaks that row's conversion
    ''' with an exception.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT " _
           & "患者番号,入退院歴番号,入院日,退院日,診療科コード,年度," _
           & " DPC001,DPC002,DPC003,DPC004,DPC005,DPC006,DPC006,DPC007,DPC008,DPC009,DPC010," _
           & " DPC011,DPC012,DPC013,DPC014,DPC015,DPC016,DPC017,DPC018,DPC019,DPC020," _
           & " DPC021,DPC022,DPC023,DPC024,DPC025,DPC026,DPC027,DPC028,DPC029,DPC030," _
           & " DPC031,DPC032,DPC033,DPC034,DPC035,DPC036,DPC037,DPC038,DPC039,DPC040," _
           & " DPC041,DPC042,DPC043,DPC044,DPC045,DPC046,DPC047,DPC048,DPC049,DPC050," _
           & " DPC051,DPC052,DPC053,DPC054,DPC055,DPC056,DPC057,DPC058,DPC059,DPC060," _
           & " DPC061,DPC062,DPC063,DPC064,DPC065,DPC066,DPC067,DPC068,DPC069,DPC070," _
           & " DPC071,DPC072,DPC073,DPC074,DPC075,DPC076,DPC077,DPC078,DPC079,DPC080," _
           & " DPC081,DPC082,DPC083,DPC084,DPC085,DPC086,DPC087,DPC088,DPC089,DPC090," _
           & " DPC091,DPC092,DPC093,DPC094,DPC095,DPC096,DPC097,DPC098,DPC099,DPC100," _
           & " データ取込日,最終更新日" _
           & " FROM TI_ＤＰＣ情報"


    ''' <summary>
    ''' Unlike LORRIRIA_DOCTOR, 入退院歴番号 is not part of the key. A row is identified by patient, admission
    ''' date, department code and year. Two source rows that agree on these four share a key even
    ''' when their 入退院歴番号 differs.
    ''' </summary>
    Private primaryKeys As String() = New String() {"患者番号", "入院日", "診療科コード", "年度"}

    ''' <summary>
    ''' The SqlDataAdapter is taken from the generated LORRIRIA_DPC table adapter through its
    ''' GetAdapter member, pairing it with the LORRIRIA_DPCDataSet that createDataSet returns.
    ''' </summary>
    Protected Overrides Function createDataAdapter( _
                                ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
        Dim sqlAdapter As New VELRAVEL.LORRIRIA_DPCDataSetTableAdapters.LORRIRIA_DPCTableAdapter
        Return sqlAdapter.GetAdapter

    End Function

    ''' <summary>
    ''' The file is looked for under mdbPathString joined with BT3DDPC.mdb. Only the file's
    ''' existence is tested, not whether TI_ＤＰＣ情報 is in it, so an existing file lacking the table
    ''' passes this check.
    ''' </summary>
    Protected Overrides Function chkConPreCheck() As Boolean
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.CombinePath(mdbPathString, FROM_MDB)) = False Then
            ' Both log lines start with Now.ToString and one space, matching the timestamp prefix
            ' of the other log messages written here.
            Me.writeLog(Now.ToString & Space(1) & "DPC情報の移行はスキップします")
            ' The usual completion line is written even though nothing was copied, so a skipped
            ' DPC table appears completed in the log, just after the skip notice.
            Me.writeLog(Now.ToString & Space(1) & Me.toTableNameJpn & "テーブル  変換完了")
            Return False
        End If
        ' True lets the step go on to reading the source file.
        Return True
    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New LORRIRIA_DPCDataSet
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
    ''' Returns the shared primaryKeys array itself, not a copy, so changes made by a caller
    ''' persist.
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

    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
        ' The cast needs toRow to come from a LORRIRIA_DPCDataSet table; a row of another typed
        ' table throws InvalidCastException.
        Dim row As LORRIRIA_DPCDataSet.LORRIRIA_DPCRow = toRow
        Dim dataTable As LORRIRIA_DPCDataSet.LORRIRIA_DPCDataTable = row.Table

        With reader
            Me.setColumnData(.Item("患者番号"), row, dataTable.PATIENT_NOColumn)
            ' 入退院歴番号 is still copied into HSP_HISTORY_NO even though it takes no part in the key.
            Me.setColumnData(.Item("入退院歴番号"), row, dataTable.HSP_HISTORY_NOColumn)
            Me.setColumnData(.Item("入院日"), row, dataTable.HSP_DTColumn)
            Me.setColumnData(.Item("退院日"), row, dataTable.OUT_HSP_DTColumn)
            Me.setColumnData(.Item("診療科コード"), row, dataTable.DEPT_CDColumn)
            ' The source column 年度 lands in MODEL_YEAR.
            Me.setColumnData(.Item("年度"), row, dataTable.MODEL_YEARColumn)
            ' Each source column DPCnnn maps to target column DPC_nnn with the same number, so
            ' DPC001 goes to DPC_001 and DPC100 to DPC_100. A new coding column needs an entry in
            ' SELECT_SQL, a column in the typed table and a line here.
            Me.setColumnData(.Item("DPC001"), row, dataTable.DPC_001Column)
            Me.setColumnData(.Item("DPC002"), row, dataTable.DPC_002Column)
            Me.setColumnData(.Item("DPC003"), row, dataTable.DPC_003Column)
            Me.setColumnData(.Item("DPC004"), row, dataTable.DPC_004Column)
            Me.setColumnData(.Item("DPC005"), row, dataTable.DPC_005Column)
            Me.setColumnData(.Item("DPC006"), row, dataTable.DPC_006Column)
            Me.setColumnData(.Item("DPC007"), row, dataTable.DPC_007Column)
            Me.setColumnData(.Item("DPC008"), row, dataTable.DPC_008Column)
            Me.setColumnData(.Item("DPC009"), row, dataTable.DPC_009Column)
            Me.setColumnData(.Item("DPC010"), row, dataTable.DPC_010Column)
            Me.setColumnData(.Item("DPC011"), row, dataTable.DPC_011Column)
            Me.setColumnData(.Item("DPC012"), row, dataTable.DPC_012Column)
            Me.setColumnData(.Item("DPC013"), row, dataTable.DPC_013Column)
            Me.setColumnData(.Item("DPC014"), row, dataTable.DPC_014Column)
            Me.setColumnData(.Item("DPC015"), row, dataTable.DPC_015Column)
            Me.setColumnData(.Item("DPC016"), row, dataTable.DPC_016Column)
            Me.setColumnData(.Item("DPC017"), row, dataTable.DPC_017Column)
            Me.setColumnData(.Item("DPC018"), row, dataTable.DPC_018Column)
            Me.setColumnData(.Item("DPC019"), row, dataTable.DPC_019Column)
            Me.setColumnData(.Item("DPC020"), row, dataTable.DPC_020Column)
            Me.setColumnData(.Item("DPC021"), row, dataTable.DPC_021Column)
            Me.setColumnData(.Item("DPC022"), row, dataTable.DPC_022Column)
            Me.setColumnData(.Item("DPC023"), row, dataTable.DPC_023Column)
            Me.setColumnData(.Item("DPC024"), row, dataTable.DPC_024Column)
            Me.setColumnData(.Item("DPC025"), row, dataTable.DPC_025Column)
            Me.setColumnData(.Item("DPC026"), row, dataTable.DPC_026Column)
            Me.setColumnData(.Item("DPC027"), row, dataTable.DPC_027Column)
            Me.setColumnData(.Item("DPC028"), row, dataTable.DPC_028Column)
            Me.setColumnData(.Item("DPC029"), row, dataTable.DPC_029Column)
            Me.setColumnData(.Item("DPC030"), row, dataTable.DPC_030Column)
            Me.setColumnData(.Item("DPC031"), row, dataTable.DPC_031Column)
            Me.setColumnData(.Item("DPC032"), row, dataTable.DPC_032Column)
            Me.setColumnData(.Item("DPC033"), row, dataTable.DPC_033Column)
            Me.setColumnData(.Item("DPC034"), row, dataTable.DPC_034Column)
            Me.setColumnData(.Item("DPC035"), row, dataTable.DPC_035Column)
            Me.setColumnData(.Item("DPC036"), row, dataTable.DPC_036Column)
            Me.setColumnData(.Item("DPC037"), row, dataTable.DPC_037Column)
            Me.setColumnData(.Item("DPC038"), row, dataTable.DPC_038Column)
            Me.setColumnData(.Item("DPC039"), row, dataTable.DPC_039Column)
            Me.setColumnData(.Item("DPC040"), row, dataTable.DPC_040Column)
            Me.setColumnData(.Item("DPC041"), row, dataTable.DPC_041Column)
            Me.setColumnData(.Item("DPC042"), row, dataTable.DPC_042Column)
            Me.setColumnData(.Item("DPC043"), row, dataTable.DPC_043Column)
            Me.setColumnData(.Item("DPC044"), row, dataTable.DPC_044Column)
            Me.setColumnData(.Item("DPC045"), row, dataTable.DPC_045Column)
            Me.setColumnData(.Item("DPC046"), row, dataTable.DPC_046Column)
            Me.setColumnData(.Item("DPC047"), row, dataTable.DPC_047Column)
            Me.setColumnData(.Item("DPC048"), row, dataTable.DPC_048Column)
            Me.setColumnData(.Item("DPC049"), row, dataTable.DPC_049Column)
            Me.setColumnData(.Item("DPC050"), row, dataTable.DPC_050Column)
            Me.setColumnData(.Item("DPC051"), row, dataTable.DPC_051Column)
            Me.setColumnData(.Item("DPC052"), row, dataTable.DPC_052Column)
            Me.setColumnData(.Item("DPC053"), row, dataTable.DPC_053Column)
            Me.setColumnData(.Item("DPC054"), row, dataTable.DPC_054Column)
            Me.setColumnData(.Item("DPC055"), row, dataTable.DPC_055Column)
            Me.setColumnData(.Item("DPC056"), row, dataTable.DPC_056Column)
            Me.setColumnData(.Item("DPC057"), row, dataTable.DPC_057Column)
            Me.setColumnData(.Item("DPC058"), row, dataTable.DPC_058Column)
            Me.setColumnData(.Item("DPC059"), row, dataTable.DPC_059Column)
            Me.setColumnData(.Item("DPC060"), row, dataTable.DPC_060Column)
            Me.setColumnData(.Item("DPC061"), row, dataTable.DPC_061Column)
            Me.setColumnData(.Item("DPC062"), row, dataTable.DPC_062Column)
            Me.setColumnData(.Item("DPC063"), row, dataTable.DPC_063Column)
            Me.setColumnData(.Item("DPC064"), row, dataTable.DPC_064Column)
            Me.setColumnData(.Item("DPC065"), row, dataTable.DPC_065Column)
            Me.setColumnData(.Item("DPC066"), row, dataTable.DPC_066Column)
            Me.setColumnData(.Item("DPC067"), row, dataTable.DPC_067Column)
            Me.setColumnData(.Item("DPC068"), row, dataTable.DPC_068Column)
            Me.setColumnData(.Item("DPC069"), row, dataTable.DPC_069Column)
            Me.setColumnData(.Item("DPC070"), row, dataTable.DPC_070Column)
            Me.setColumnData(.Item("DPC071"), row, dataTable.DPC_071Column)
            Me.setColumnData(.Item("DPC072"), row, dataTable.DPC_072Column)
            Me.setColumnData(.Item("DPC073"), row, dataTable.DPC_073Column)
            Me.setColumnData(.Item("DPC074"), row, dataTable.DPC_074Column)
            Me.setColumnData(.Item("DPC075"), row, dataTable.DPC_075Column)
            Me.setColumnData(.Item("DPC076"), row, dataTable.DPC_076Column)
            Me.setColumnData(.Item("DPC077"), row, dataTable.DPC_077Column)
            Me.setColumnData(.Item("DPC078"), row, dataTable.DPC_078Column)
            Me.setColumnData(.Item("DPC079"), row, dataTable.DPC_079Column)
            Me.setColumnData(.Item("DPC080"), row, dataTable.DPC_080Column)
            Me.setColumnData(.Item("DPC081"), row, dataTable.DPC_081Column)
            Me.setColumnData(.Item("DPC082"), row, dataTable.DPC_082Column)
            Me.setColumnData(.Item("DPC083"), row, dataTable.DPC_083Column)
            Me.setColumnData(.Item("DPC084"), row, dataTable.DPC_084Column)
            Me.setColumnData(.Item("DPC085"), row, dataTable.DPC_085Column)
            Me.setColumnData(.Item("DPC086"), row, dataTable.DPC_086Column)
            Me.setColumnData(.Item("DPC087"), row, dataTable.DPC_087Column)
            Me.setColumnData(.Item("DPC088"), row, dataTable.DPC_088Column)
            Me.setColumnData(.Item("DPC089"), row, dataTable.DPC_089Column)
            Me.setColumnData(.Item("DPC090"), row, dataTable.DPC_090Column)
            Me.setColumnData(.Item("DPC091"), row, dataTable.DPC_091Column)
            Me.setColumnData(.Item("DPC092"), row, dataTable.DPC_092Column)
            Me.setColumnData(.Item("DPC093"), row, dataTable.DPC_093Column)
            Me.setColumnData(.Item("DPC094"), row, dataTable.DPC_094Column)
            Me.setColumnData(.Item("DPC095"), row, dataTable.DPC_095Column)
            Me.setColumnData(.Item("DPC096"), row, dataTable.DPC_096Column)
            Me.setColumnData(.Item("DPC097"), row, dataTable.DPC_097Column)
            Me.setColumnData(.Item("DPC098"), row, dataTable.DPC_098Column)
            Me.setColumnData(.Item("DPC099"), row, dataTable.DPC_099Column)
            Me.setColumnData(.Item("DPC100"), row, dataTable.DPC_100Column)
            ' データ取込日 is copied as it stands, with no fallback, so a NULL capture date reaches
            ' setColumnData as DBNull; only 最終更新日 gets the current-time fallback below.
            Me.setColumnData(.Item("データ取込日"), row, dataTable.DATA_CAPTURE_DTColumn)
            ' A NULL 最終更新日 comes back as DBNull, whose ToString is empty, so such a row is stamped
            ' with the time of conversion rather than left blank.
            If String.IsNullOrEmpty( _
                .Item("最終更新日").ToString()) = True Then
                Me.setColumnData(Now, row, dataTable.LASTUPD_DTColumn)
            Else
                Me.setColumnData( _
                    .Item("最終更新日"), row, dataTable.LASTUPD_DTColumn)
            End If
        End With
        ' Every migrated row carries UPDATE_ID as its update-user code, whatever the source row
        ' had.
        row.LASTUPDUSER_CD = UPDATE_ID
        ' Every path returns True and errMsg is never set, so a row fails only by an exception
        ' thrown inside this method.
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
            ' A single check-process name, 日付, is registered, matching the one kind of check
            ' configured below.
            Me.Check_ProcessName = New String() {"日付"}

            Using cliCheckFunction As New CheckFunction
                ' The four date columns of SELECT_SQL are checked here, one more than in the
                ' doctor step because both admission and discharge dates are present.
                cliCheckFunction.Check_DateTime = New String() {"入院日", "退院日", "データ取込日", "最終更新日"}
                cliCheckFunction.Check_ChNo = String.Empty
                Me.CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As VELRAVEL.Common.CheckFunction, ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)
        Try
            ' The check is given fromTableName, the Access table name TI_ＤＰＣ情報, rather than the
            ' toTableNameJpn value passed into this method.
            cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
End Namespace
