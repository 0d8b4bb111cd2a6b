' Copies loan records from the TK_貸出情報 table of an Access file into the SQL Server table
' LORRIRIA_LEND, and holds the SQL that drops and rebuilds an indexed view named after the source
' table. The read-only overrides give the inherited DbAccess logic the file, table, key columns
' and SELECT to use, while createDataSet and createDataAdapter supply the typed target table.
' convertDataRow maps each reader record onto one typed row column by column, and fills the update
' user and, when it is missing, the update date. doCheckDataProcess and CheckDataSub set up and
' run date checks on the source columns.
Imports VELRAVEL.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Care.Shared
Imports Care.Db
Imports Care.Decryption

Namespace Db
  ''' <summary>
  ''' Copies TK_貸出情報 from BT3DKSDS.mdb into LORRIRIA_LEND, one target row per source row, and rebuilds a
  ''' view that shows LORRIRIA_LEND under the old Japanese column names.
  ''' </summary>
  Public Class LORRIRIA_LEND
    Inherits DbAccess

    ''' <summary>
    ''' Returned by toTableNameJpn; the view is created under the source table name, not under this
    ''' name.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_貸出情報"

    Private Const FROM_MDB As String = "BT3DKSDS.mdb"
    Private Const FROM_TABLE As String = "TK_貸出情報"
    Private Const TO_TABLE As String = "LORRIRIA_LEND"

    ''' <summary>
    ''' Every column named here is read by name in convertDataRow, so removing one makes reader.Item
    ''' fail for every record. 更新者コード is not read from the source: the view exposes LASTUPDUSER_CD
    ''' under that name, and convertDataRow fills it from UPDATE_ID.
    ''' </summary>
    Private Const SELECT_SQL As String = _
        " SELECT " & _
          "患者番号,入退院歴番号,科歴番号, " & _
          "貸出物コード,貸出連番, " & _
          "伝票コード,貸出目的コード,所在場所コード, " & _
          "貸出日,返却予定日,返却督促日,返却日, " & _
          "借用者部門コード,借用者コード,借用者名, " & _
          "帯出者部門コード,帯出者コード,帯出者名, " & _
          "貸出取扱者コード,返却取扱者コード, " & _
          "備考,院内院外区分コード,最終更新日 " & _
        "FROM TK_貸出情報"

    ''' <summary>
    ''' Returned by fromPrimaryKeyNames. These are the same five columns, in the same order, as the
    ''' unique clustered index built on the view.
    ''' </summary>
    Private primaryKeys() As String = _
      {"患者番号", "入退院歴番号", "科歴番号", "貸出物コード", "貸出連番"}

    ''' <summary>
    ''' These three are assigned once in the constructor and are read through the overridden
    ''' properties.
    ''' </summary>
    Protected Overrides Property dropViewSQL As String
    Protected Overrides Property createViewSQL As String
    Protected Overrides Property createIndexSQL As String

    Public Sub New()

      ' A SCHEMABINDING view blocks altering or dropping dbo.LORRIRIA_LEND while it exists, so the view
      ' has to be dropped before the table is changed.
      dropViewSQL = _
        "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TK_貸出情報]'))" & _
        "DROP VIEW [dbo].[TK_貸出情報]"

      ' SCHEMABINDING is needed for the index below and requires the two-part name dbo.LORRIRIA_LEND.
      ' The six columns at the end are always empty strings, so queries written against the old
      ' column set still resolve.
      createViewSQL = _
        "CREATE VIEW [dbo].[TK_貸出情報] WITH SCHEMABINDING " & _
        "AS " & _
        "SELECT " & _
          "PATIENT_NO AS 患者番号, " & _
          "HSP_HISTORY_NO AS 入退院歴番号, " & _
          "CH_NO AS 科歴番号, " & _
          "LENDITEM_CD AS 貸出物コード, " & _
          "LENDSERIAL_NO AS 貸出連番, " & _
          "SLIP_CD AS 伝票コード, " & _
          "LENDAIM_CD AS 貸出目的コード, " & _
          "LCT_CD AS 所在場所コード, " & _
          "ISSUE_DT AS 貸出日, " & _
          "EXPECTBACK_DT AS 返却予定日, " & _
          "URGEDBACK_DT AS 返却督促日, " & _
          "BACK_DT AS 返却日, " & _
          "BORROWER_DIV AS 借用者部門コード, " & _
          "BORROWER_CD AS 借用者コード, " & _
          "BORROWER_NM AS 借用者名, " & _
          "TAKER_DIV AS 帯出者部門コード, " & _
          "TAKER_CD AS 帯出者コード, " & _
          "TAKER_NM AS 帯出者名, " & _
          "LENDCLERK_CD AS 貸出取扱者コード, " & _
          "BACKCLERK_CD AS 返却取扱者コード, " & _
          "REMARKS AS 備考, " & _
          "IN_OUT_HSP_DIV AS 院内院外区分コード, " & _
          "LASTUPDUSER_CD AS 更新者コード, " & _
          "LASTUPD_DT AS 最終更新日, " & _
          "'' AS 病歴番号, " & _
          "'' AS 病棟コード, " & _
          "'' AS 医師コード, " & _
          "'' AS 開始日, " & _
          "'' AS 終了日, " & _
          "'' AS 予定フラグ " & _
        "FROM dbo.LORRIRIA_LEND"

      ' The unique clustered index materializes the view. With IGNORE_DUP_KEY OFF, any repeated
      ' five-column key in LORRIRIA_LEND makes this statement fail rather than skip the row.
      createIndexSQL = _
        "CREATE UNIQUE CLUSTERED INDEX [IV_TK_貸出情報] " & _
        "ON [dbo].[TK_貸出情報] " & _
        "(" & _
             "[患者番号] ASC," & _
             "[入退院歴番号] ASC," & _
             "[科歴番号] ASC," & _
             "[貸出物コード] ASC," & _
             "[貸出連番] ASC" & _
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

    End Sub

    ''' <summary>
    ''' The adapter comes from the generated table adapter for LORRIRIA_LEND, so its commands match
    ''' the typed table returned by createDataSet.
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As SqlDataAdapter
      Dim ad As New LORRIRIA_LENDDataSetTableAdapters.LORRIRIA_LENDTableAdapter

      Return ad.GetAdapter()
    End Function

    Protected Overrides Function createDataSet() As DataSet
      Return New LORRIRIA_LENDDataSet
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
    ''' Both DirectCasts throw InvalidCastException unless toRow comes from a LORRIRIA_LENDDataSet
    ''' table. Every call returns True, so this method itself never rejects a record.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean
      Dim row As LORRIRIA_LENDDataSet.LORRIRIA_LENDRow = DirectCast(toRow, LORRIRIA_LENDDataSet.LORRIRIA_LENDRow)
      Dim dt As LORRIRIA_LENDDataSet.LORRIRIA_LENDDataTable = DirectCast(row.Table, LORRIRIA_LENDDataSet.LORRIRIA_LENDDataTable)

      With reader

        setColumnData(.Item("患者番号"), row, dt.PATIENT_NOColumn)

        setColumnData(.Item("入退院歴番号"), row, dt.HSP_HISTORY_NOColumn)

        setColumnData(.Item("科歴番号"), row, dt.CH_NOColumn)

        setColumnData(.Item("貸出物コード"), row, dt.LENDITEM_CDColumn)

        setColumnData(.Item("貸出連番"), row, dt.LENDSERIAL_NOColumn)

        setColumnData(.Item("伝票コード"), row, dt.SLIP_CDColumn)

        setColumnData(.Item("貸出目的コード"), row, dt.LENDAIM_CDColumn)

        setColumnData(.Item("所在場所コード"), row, dt.LCT_CDColumn)

        setColumnData(.Item("貸出日"), row, dt.ISSUE_DTColumn)

        setColumnData(.Item("返却予定日"), row, dt.EXPECTBACK_DTColumn)

        setColumnData(.Item("返却督促日"), row, dt.URGEDBACK_DTColumn)

        setColumnData(.Item("返却日"), row, dt.BACK_DTColumn)

        setColumnData(.Item("借用者部門コード"), row, dt.BORROWER_DIVColumn)

        setColumnData(.Item("借用者コード"), row, dt.BORROWER_CDColumn)

        setColumnData(.Item("借用者名"), row, dt.BORROWER_NMColumn)

        setColumnData(.Item("帯出者部門コード"), row, dt.TAKER_DIVColumn)

        setColumnData(.Item("帯出者コード"), row, dt.TAKER_CDColumn)

        setColumnData(.Item("帯出者名"), row, dt.TAKER_NMColumn)

        setColumnData(.Item("貸出取扱者コード"), row, dt.LENDCLERK_CDColumn)

        setColumnData(.Item("返却取扱者コード"), row, dt.BACKCLERK_CDColumn)

        setColumnData(.Item("備考"), row, dt.REMARKSColumn)

        setColumnData(.Item("院内院外区分コード"), row, dt.IN_OUT_HSP_DIVColumn)

        ' A null source value becomes DBNull, and its ToString is an empty string. Such a record
        ' gets the conversion time: a record without 最終更新日 that is converted at 10:05 is stored
        ' with LASTUPD_DT 10:05.
        If String.IsNullOrEmpty(.Item("最終更新日").ToString) Then
          setColumnData(Now, row, dt.LASTUPD_DTColumn)
        Else
          setColumnData(.Item("最終更新日"), row, dt.LASTUPD_DTColumn)
        End If

      End With

      ' Set on every row, after the reader block, whatever the source held.
      row.LASTUPDUSER_CD = UPDATE_ID

      Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
      Get
        Return TO_TABLE
      End Get
    End Property

    ''' <summary>
    ''' Registers a single check process named 日付 that covers the five date columns, then runs it.
    ''' Check_ProcessName and Check_DateTime must both be set before CheckDataProcess is called, and
    ''' the Using block disposes chk once that call returns.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)

      Try

        Me.Check_ProcessName = New String() {"日付"}

        Using chk As New CheckFunction()
          chk.Check_DateTime = New String() {"貸出日", _
                                             "返却予定日", _
                                             "返却督促日", _
                                             "返却日", _
                                             "最終更新日"}
          Me.CheckDataProcess(dbaseConn, chk)
        End Using

      Catch ex As Exception
        ' A bare Throw rethrows with the original stack trace, so failures reach the caller
        ' unchanged.
        Throw
      End Try

    End Sub

    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As CheckFunction, ByVal reader As OleDbDataReader, ByVal toTableNameJpn As String)
      Try

        ' Passes the source table name rather than the toTableNameJpn argument.
        cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)

      Catch ex As Exception
        Throw
      End Try

    End Sub

  End Class
End Namespace
