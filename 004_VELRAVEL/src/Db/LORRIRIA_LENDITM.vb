' Copies document-holding records from the TK_貸出物情報 table of the same Access file into
' LORRIRIA_LENDITM, and holds the SQL for a schema-bound, indexed view that restores the source
' column names. Rows are built by convertDataRows, not convertDataRow. Each source record yields
' its own row, and the first record seen for each 患者番号 also yields a placeholder row keyed to 0/0.
' hashPatient is the state that remembers which patients already have a placeholder across calls.
' setPutEndLog replaces the completion log line, and the date checks follow the same pattern as
' the loan table.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Care.Shared
Imports Care.Db
Imports Care.Decryption
Imports VELRAVEL.Common

Namespace Db
  ''' <summary>
  ''' Copies TK_貸出物情報 into LORRIRIA_LENDITM. It also adds one placeholder row per distinct 患者番号, with
  ''' 入退院歴番号 and 科歴番号 set to 0.
  ''' </summary>
  Public Class LORRIRIA_LENDITM
    Inherits DbAccess

    Private Const TO_TABLE_JPN As String = "LORRIRIA_貸出物情報"

    Private Const FROM_MDB As String = "BT3DKSDS.mdb"
    Private Const FROM_TABLE As String = "TK_貸出物情報"
    Private Const TO_TABLE As String = "LORRIRIA_LENDITM"

    Private Const SELECT_SQL As String = _
        " SELECT " & _
          "患者番号,入退院歴番号,科歴番号, " & _
          "カルテ数,カルテ受領日,カルテ受領者コード,カルテ保管場所コード,カルテ整理状況コード,カルテ管理状況コード, " & _
          "サマリ数,サマリ受領日,サマリ保管場所コード,サマリ作成者コード,サマリ管理状況コード, " & _
          "他１数,他１受領日,他１保管場所コード,他１管理状況コード, " & _
          "他２数,他２受領日,他２保管場所コード,他２管理状況コード, " & _
          "他３数,他３受領日,他３保管場所コード,他３管理状況コード, " & _
          "サマリ承認日,最終更新日 " & _
         "FROM TK_貸出物情報"

    ''' <summary>
    ''' Three-part key, matching the columns of the view's unique clustered index.
    ''' </summary>
    Private primaryKeys() As String = _
      {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' Created on first use and keyed by the ToString of 患者番号. It lives as long as this instance,
    ''' so a placeholder row is added only once per patient per instance, however many records that
    ''' patient has.
    ''' </summary>
    Private hashPatient As Hashtable = Nothing

    Protected Overrides Property dropViewSQL As String
    Protected Overrides Property createViewSQL As String
    Protected Overrides Property createIndexSQL As String

    Public Sub New()

      dropViewSQL = _
        "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TK_貸出物情報]'))" & _
        "DROP VIEW [dbo].[TK_貸出物情報]"

      ' SCHEMABINDING is needed for the index below and requires the two-part name
      ' dbo.LORRIRIA_LENDITM.
      createViewSQL = _
        "CREATE VIEW [dbo].[TK_貸出物情報] WITH SCHEMABINDING " & _
        "AS " & _
        "SELECT " & _
          "PATIENT_NO AS 患者番号, " & _
          "HSP_HISTORY_NO AS 入退院歴番号, " & _
          "CH_NO AS 科歴番号, " & _
          "RECORD_COUNT AS カルテ数, " & _
          "RECORD_RECEIPT_DT AS カルテ受領日, " & _
          "RECORD_RECIPIENT_CD AS カルテ受領者コード, " & _
          "RECORD_KEEPLCT_CD AS カルテ保管場所コード, " & _
          "RECORD_ARG_STATUS_CD AS カルテ整理状況コード, " & _
          "RECORD_MNGSTATUS_CD AS カルテ管理状況コード, " & _
          "SUMMARY_COUNT AS サマリ数, " & _
          "SUMMARY_RECEIPT_DT AS サマリ受領日, " & _
          "SUMMARY_KEEPLCT_CD AS サマリ保管場所コード, " & _
          "SUMMARY_MAKER_CD AS サマリ作成者コード, " & _
          "SUMMARY_MNGSTATUS_CD AS サマリ管理状況コード, " & _
          "OTHER1_COUNT AS 他１数, " & _
          "OTHER1_RECEIPT_DT AS 他１受領日, " & _
          "OTHER1_KEEPLCT_CD AS 他１保管場所コード, " & _
          "OTHER1_MNGSTATUS_CD AS 他１管理状況コード, " & _
          "OTHER2_COUNT AS 他２数, " & _
          "OTHER2_RECEIPT_DT AS 他２受領日, " & _
          "OTHER2_KEEPLCT_CD AS 他２保管場所コード, " & _
          "OTHER2_MNGSTATUS_CD AS 他２管理状況コード, " & _
          "OTHER3_COUNT AS 他３数, " & _
          "OTHER3_RECEIPT_DT AS 他３受領日, " & _
          "OTHER3_KEEPLCT_CD AS 他３保管場所コード, " & _
          "OTHER3_MNGSTATUS_CD AS 他３管理状況コード, " & _
          "SUMMARY_APPROVAL_DT AS サマリ承認日, " & _
          "LASTUPDUSER_CD AS 更新者コード, " & _
          "LASTUPD_DT AS 最終更新日 " & _
        "FROM dbo.LORRIRIA_LENDITM"

      ' IGNORE_DUP_KEY OFF makes index creation fail on any repeated three-column key in
      ' LORRIRIA_LENDITM, placeholder rows included.
      createIndexSQL = _
        "CREATE UNIQUE CLUSTERED INDEX [IV_TK_貸出物情報] " & _
        "ON [dbo].[TK_貸出物情報] " & _
        "(" & _
             "[患者番号] ASC," & _
             "[入退院歴番号] ASC," & _
             "[科歴番号] ASC" & _
        ")" & _
        "WITH " & _
        "(" & _
             "PAD_INDEX  = OFF, " & _
             "STATISTICS_NORECOMPUTE  = OFF, " & _
             "SORT_IN_TEMPDB = OFF, " & _
             "IGNORE_DUP_KEY = OFF, " & _
             "DROP_EXISTING = OFF, " & _
             "ONLINE = OFF, " & _
             "ALLOW_ROW_LOCKS  = ON, " & _
             "ALLOW_PAGE_LOCKS  = ON" & _
         ") ON [PRIMARY]"

      ' Set together with convertDataRows, which can add two rows for one source record.
      manyRows = True
    End Sub

    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As SqlDataAdapter
      Dim ad As New LORRIRIA_LENDITMDataSetTableAdapters.LORRIRIA_LENDITMTableAdapter

      Return ad.GetAdapter()
    End Function

    Protected Overrides Function createDataSet() As DataSet
      Return New LORRIRIA_LENDITMDataSet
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
    ''' Returns False without touching toRow. Rows for this table come from convertDataRows below.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean
      Return False
    End Function

    ''' <summary>
    ''' Adds rows straight to toDataSet.Tables(0) and returns the number added. For example, records
    ''' (A,1,1), (A,2,1) and (B,1,1) return 2, 1 and 2, giving five rows: the three copies plus
    ''' placeholders (A,0,0) and (B,0,0). A source record that already has 入退院歴番号 0 and 科歴番号 0
    ''' shares its key with its patient's placeholder, and that duplicate makes the view index
    ''' creation fail.
    ''' </summary>
    Protected Overrides Function convertDataRows(ByVal reader As OleDbDataReader, ByVal toDataSet As DataSet, ByVal pk As String, ByRef errMsg As String, ByVal conn As OleDbConnection) As Integer

      Dim row As LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMRow = DirectCast(toDataSet.Tables(0).NewRow, LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMRow)
      Dim dt As LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMDataTable = DirectCast(toDataSet.Tables(0), LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMDataTable)

      ' Links the new row to the source key string pk. The placeholder below is linked to the same
      ' pk, so a failure on either row points back to the record that produced it.
      pkHash.Add(row, pk)

      With reader

        setColumnData(.Item("患者番号"), row, dt.PATIENT_NOColumn)

        setColumnData(.Item("入退院歴番号"), row, dt.HSP_HISTORY_NOColumn)

        setColumnData(.Item("科歴番号"), row, dt.CH_NOColumn)

        setColumnData(.Item("カルテ数"), row, dt.RECORD_COUNTColumn)

        setColumnData(.Item("カルテ受領日"), row, dt.RECORD_RECEIPT_DTColumn)

        setColumnData(.Item("カルテ受領者コード"), row, dt.RECORD_RECIPIENT_CDColumn)

        setColumnData(.Item("カルテ保管場所コード"), row, dt.RECORD_KEEPLCT_CDColumn)

        setColumnData(.Item("カルテ整理状況コード"), row, dt.RECORD_ARG_STATUS_CDColumn)

        setColumnData(.Item("カルテ管理状況コード"), row, dt.RECORD_MNGSTATUS_CDColumn)

        setColumnData(.Item("サマリ数"), row, dt.SUMMARY_COUNTColumn)

        setColumnData(.Item("サマリ受領日"), row, dt.SUMMARY_RECEIPT_DTColumn)

        setColumnData(.Item("サマリ保管場所コード"), row, dt.SUMMARY_KEEPLCT_CDColumn)

        setColumnData(.Item("サマリ作成者コード"), row, dt.SUMMARY_MAKER_CDColumn)

        setColumnData(.Item("サマリ管理状況コード"), row, dt.SUMMARY_MNGSTATUS_CDColumn)

        setColumnData(.Item("他１数"), row, dt.OTHER1_COUNTColumn)

        setColumnData(.Item("他１受領日"), row, dt.OTHER1_RECEIPT_DTColumn)

        setColumnData(.Item("他１保管場所コード"), row, dt.OTHER1_KEEPLCT_CDColumn)

        setColumnData(.Item("他１管理状況コード"), row, dt.OTHER1_MNGSTATUS_CDColumn)

        setColumnData(.Item("他２数"), row, dt.OTHER2_COUNTColumn)

        setColumnData(.Item("他２受領日"), row, dt.OTHER2_RECEIPT_DTColumn)

        setColumnData(.Item("他２保管場所コード"), row, dt.OTHER2_KEEPLCT_CDColumn)

        setColumnData(.Item("他２管理状況コード"), row, dt.OTHER2_MNGSTATUS_CDColumn)

        setColumnData(.Item("他３数"), row, dt.OTHER3_COUNTColumn)

        setColumnData(.Item("他３受領日"), row, dt.OTHER3_RECEIPT_DTColumn)

        setColumnData(.Item("他３保管場所コード"), row, dt.OTHER3_KEEPLCT_CDColumn)

        setColumnData(.Item("他３管理状況コード"), row, dt.OTHER3_MNGSTATUS_CDColumn)

        setColumnData(.Item("サマリ承認日"), row, dt.SUMMARY_APPROVAL_DTColumn)

        ' As in the loan table, a null date gives an empty ToString, and the row gets the current
        ' time.
        If String.IsNullOrEmpty(.Item("最終更新日").ToString) Then
          setColumnData(Now, row, dt.LASTUPD_DTColumn)
        Else
          setColumnData(.Item("最終更新日"), row, dt.LASTUPD_DTColumn)
        End If

      End With

      row.LASTUPDUSER_CD = UPDATE_ID
      ' The copied row is added before the placeholder check, so each record contributes at least
      ' this one row.
      toDataSet.Tables(0).Rows.Add(row)

      ' A null 患者番号 becomes an empty-string key, so every record without a patient number shares a
      ' single placeholder.
      If hashPatient IsNot Nothing AndAlso hashPatient.ContainsKey(reader("患者番号").ToString) Then
        Return 1
      End If

      If hashPatient Is Nothing Then
        hashPatient = New Hashtable()
      End If

      Dim row2 As LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMRow = DirectCast(toDataSet.Tables(0).NewRow, LORRIRIA_LENDITMDataSet.LORRIRIA_LENDITMRow)

      pkHash.Add(row2, pk)
      ' Hashtable.Add throws on a duplicate key. The ContainsKey test above guarantees the key is
      ' new at this point.
      hashPatient.Add(reader("患者番号").ToString, reader("患者番号").ToString)

      ' Only the key, the five count columns and the update fields are set on the placeholder. All
      ' other columns keep whatever the typed row starts with.
      With row2
        setColumnData(reader.Item("患者番号"), row2, dt.PATIENT_NOColumn)
        .HSP_HISTORY_NO = 0
        .CH_NO = 0
        .RECORD_COUNT = 0
        .SUMMARY_COUNT = 0
        .OTHER1_COUNT = 0
        .OTHER2_COUNT = 0
        .OTHER3_COUNT = 0
        .LASTUPDUSER_CD = UPDATE_ID
        ' Set at this moment, so it can differ slightly from the copied row's LASTUPD_DT, even
        ' when that row also used Now.
        .LASTUPD_DT = Now

      End With
      toDataSet.Tables(0).Rows.Add(row2)

      Return 2

    End Function

    ''' <summary>
    ''' When both counts are positive, writes its own line showing successes over total. For
    ''' example, allcount 100 and errcount 3 give (97/100). execount only decides which branch runs
    ''' and is not printed. In any other case the base class writes the line.
    ''' </summary>
    Protected Overrides Sub setPutEndLog(ByVal execount As Long, ByVal allcount As Integer, ByVal errcount As Integer)
      If allcount > 0 AndAlso execount > 0 Then
        writeLog(String.Format(Now.ToString + Space(1) + toTableNameJpn + "テーブル  変換完了  ({0}/{1}) ", allcount - errcount, allcount))
      Else
        MyBase.setPutEndLog(execount, allcount, errcount)
      End If
    End Sub

    Public Overrides ReadOnly Property toTableName() As String
      Get
        Return TO_TABLE
      End Get
    End Property

    ''' <summary>
    ''' Same pattern as the loan table, with seven date columns under one 日付 process. The list must
    ''' name columns that exist in the source table.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)

      Try

        Me.Check_ProcessName = New String() {"日付"}

        Using chk As New CheckFunction()
          chk.Check_DateTime = New String() {"カルテ受領日", _
                                             "サマリ受領日", _
                                             "他１受領日", _
                                             "他２受領日", _
                                             "他３受領日", _
                                             "サマリ承認日", _
                                             "最終更新日"}

          Me.CheckDataProcess(dbaseConn, chk)
        End Using

      Catch ex As Exception
        Throw
      End Try

    End Sub

    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As CheckFunction, ByVal reader As OleDbDataReader, ByVal toTableNameJpn As String)
      Try

        ' Like the loan table, passes fromTableName, so the check is tied to the source table and
        ' not to the Japanese target name.
        cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)

      Catch ex As Exception
        Throw
      End Try

    End Sub

  End Class
End Namespace
