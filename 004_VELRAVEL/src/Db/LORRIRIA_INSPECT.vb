' Copies audit records from the Access table TK_監査情報 into the LORRIRIA_INSPECT table through a
' typed dataset. The overrides hand Common.DbAccess the source file, source and target table
' names, key columns, SELECT text, data adapter and dataset it works with. convertDataRow maps
' each row the reader returns onto a LORRIRIA_INSPECTRow by column name, fills a missing
' last-update date with the current time, leaves the completion time null and stamps the updater
' ID. doCheckDataProcess and CheckDataSub set up and run a date check on the source data. The
' SELECT, the column mapping and the typed dataset must list the same columns.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data

Namespace Db

  Partial Public Class LORRIRIA_INSPECT
    Inherits Common.DbAccess

    ''' <summary>
    ''' Japanese display name of the target table, exposed through toTableNameJpn. It is only a
    ''' label and is separate from TO_TABLE, the name the adapter writes to.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_監査情報"

    ''' <summary>
    ''' Access database file the records are read from, exposed through fromMdbName.
    ''' </summary>
    Private Const FROM_MDB As String = "BT3DKSDS.mdb"
    ''' <summary>
    ''' Source table name, exposed through fromTableName and passed to the date check in
    ''' CheckDataSub. SELECT_SQL writes the same name out literally in its FROM clause, so renaming
    ''' the table means editing both places.
    ''' </summary>
    Private Const FROM_TABLE As String = "TK_監査情報"
    ''' <summary>
    ''' Target table name, exposed through toTableName.
    ''' </summary>
    Private Const TO_TABLE As String = "LORRIRIA_INSPECT"

    ''' <summary>
    ''' Selects 169 columns: 3 key columns, 3 audit dates, 40 entries of 4 columns each (160), then
    ''' the auditor code, the completion flag and the last-update date. The per-entry names begin
    ''' with a digit, so they are bracketed. convertDataRow reads every column by name, so dropping
    ''' one here makes that lookup throw when the row is converted.
    ''' </summary>
    Private Const SELECT_SQL As String = _
   " SELECT 患者番号,入退院歴番号,科歴番号, 監査日１,監査日２,監査日３, " + _
   "[001監査１],[001監査２],[001監査３],[001医師コード],[002監査１],[002監査２],[002監査３],[002医師コード], " + _
   "[003監査１],[003監査２],[003監査３],[003医師コード],[004監査１],[004監査２],[004監査３],[004医師コード],[005監査１],[005監査２],[005監査３],[005医師コード], " + _
   "[006監査１],[006監査２],[006監査３],[006医師コード],[007監査１],[007監査２],[007監査３],[007医師コード],[008監査１],[008監査２],[008監査３],[008医師コード], " + _
   "[009監査１],[009監査２],[009監査３],[009医師コード],[010監査１],[010監査２],[010監査３],[010医師コード],[011監査１],[011監査２],[011監査３],[011医師コード], " + _
   "[012監査１],[012監査２],[012監査３],[012医師コード],[013監査１],[013監査２],[013監査３],[013医師コード],[014監査１],[014監査２],[014監査３],[014医師コード], " + _
   "[015監査１],[015監査２],[015監査３],[015医師コード],[016監査１],[016監査２],[016監査３],[016医師コード],[017監査１],[017監査２],[017監査３],[017医師コード], " + _
   "[018監査１],[018監査２],[018監査３],[018医師コード],[019監査１],[019監査２],[019監査３],[019医師コード],[020監査１],[020監査２],[020監査３],[020医師コード], " + _
   "[021監査１],[021監査２],[021監査３],[021医師コード],[022監査１],[022監査２],[022監査３],[022医師コード], " + _
   "[023監査１],[023監査２],[023監査３],[023医師コード],[024監査１],[024監査２],[024監査３],[024医師コード],[025監査１],[025監査２],[025監査３],[025医師コード], " + _
   "[026監査１],[026監査２],[026監査３],[026医師コード],[027監査１],[027監査２],[027監査３],[027医師コード],[028監査１],[028監査２],[028監査３],[028医師コード], " + _
   "[029監査１],[029監査２],[029監査３],[029医師コード],[030監査１],[030監査２],[030監査３],[030医師コード],[031監査１],[031監査２],[031監査３],[031医師コード], " + _
   "[032監査１],[032監査２],[032監査３],[032医師コード],[033監査１],[033監査２],[033監査３],[033医師コード],[034監査１],[034監査２],[034監査３],[034医師コード], " + _
   "[035監査１],[035監査２],[035監査３],[035医師コード],[036監査１],[036監査２],[036監査３],[036医師コード],[037監査１],[037監査２],[037監査３],[037医師コード], " + _
   "[038監査１],[038監査２],[038監査３],[038医師コード],[039監査１],[039監査２],[039監査３],[039医師コード],[040監査１],[040監査２],[040監査３],[040医師コード], " + _
   "監査人コード,完了フラグ,最終更新日 FROM TK_監査情報"

#Region "独自定数・変数"

#End Region

#Region "基本処理"

    ''' <summary>
    ''' Composite source key. These are the first three columns of SELECT_SQL and the first three
    ''' columns convertDataRow maps, onto PATIENT_NO, HSP_HISTORY_NO and CH_NO.
    ''' </summary>
    Private primaryKeys As String() = {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' Supplies the SqlDataAdapter that Common.DbAccess uses against the SQL Server connection it
    ''' passes in.
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As SqlDataAdapter

      ' The commands come from the generated LORRIRIA_INSPECT table adapter, so its columns must stay
      ' in step with LORRIRIA_INSPECTDataSet and TO_TABLE.
      Dim adapter As New LORRIRIA_INSPECTDataSetTableAdapters.LORRIRIA_INSPECTTableAdapter

      ' Returns the adapter held inside the table adapter, so it carries that adapter's commands
      ' for LORRIRIA_INSPECT.
      Return adapter.GetAdapter

    End Function

    ''' <summary>
    ''' Rows from this dataset are the toRow values that convertDataRow casts.
    ''' </summary>
    Protected Overrides Function createDataSet() As DataSet

      ' A new typed dataset is returned on every call, and convertDataRow relies on its rows being
      ' LORRIRIA_INSPECTRow.
      Return New LORRIRIA_INSPECTDataSet

    End Function

#End Region

#Region "プロパティ value"

    ''' <summary>
    ''' Name of the Access file to open for the source data.
    ''' </summary>
    Public Overrides ReadOnly Property fromMdbName() As String
      Get
        Return FROM_MDB
      End Get
    End Property

    ''' <summary>
    ''' Target table's Japanese display name, for use where a readable name is wanted.
    ''' </summary>
    Public Overrides ReadOnly Property toTableNameJpn() As String
      Get
        Return TO_TABLE_JPN
      End Get
    End Property

    ''' <summary>
    ''' Source table name, also used as the label for the date check in CheckDataSub.
    ''' </summary>
    Public Overrides ReadOnly Property fromTableName() As String
      Get
        Return FROM_TABLE
      End Get
    End Property

    ''' <summary>
    ''' Returns the shared primaryKeys array itself, not a copy.
    ''' </summary>
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
      Get
        Return primaryKeys
      End Get
    End Property

    ''' <summary>
    ''' Query Common.DbAccess can run against the Access file to read the source rows.
    ''' </summary>
    Public Overrides ReadOnly Property selectSQL() As String
      Get
        Return SELECT_SQL
      End Get
    End Property

    ''' <summary>
    ''' Fills one target row from the reader's current record. Every column is looked up by name, so
    ''' the SELECT, the Japanese source names and the typed dataset columns have to agree. errMsg is
    ''' never set here.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                                ByVal toRow As System.Data.DataRow, _
                                                ByRef errMsg As String, _
                                                ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

      ' Throws InvalidCastException if toRow does not come from LORRIRIA_INSPECTDataSet, which is
      ' why createDataSet returns that type.
      Dim row As LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTRow = DirectCast(toRow, LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTRow)
      ' Column objects come from the row's own typed table, so each setColumnData call targets a
      ' column of the same table as row.
      Dim table As LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTDataTable = DirectCast(row.Table, LORRIRIA_INSPECTDataSet.LORRIRIA_INSPECTDataTable)

      ' OleDbDataReader.Item(name) throws IndexOutOfRangeException for a name the query did not
      ' return, so each name below must appear in SELECT_SQL.
      With reader
        ' from Reader to Row
        setColumnData(.Item("患者番号"), row, table.PATIENT_NOColumn)
        ' Together with the patient number, the admission history and department history numbers
        ' make up the composite key listed in primaryKeys.
        setColumnData(.Item("入退院歴番号"), row, table.HSP_HISTORY_NOColumn)
        setColumnData(.Item("科歴番号"), row, table.CH_NOColumn)
        ' The three audit dates go to INSPECT1_DT through INSPECT3_DT. These source columns are
        ' among the four that doDataCheckProcess registers for the date check.
        setColumnData(.Item("監査日１"), row, table.INSPECT1_DTColumn)
        setColumnData(.Item("監査日２"), row, table.INSPECT2_DTColumn)
        setColumnData(.Item("監査日３"), row, table.INSPECT3_DTColumn)
        ' Entries 001 to 040 each carry three audit values and one doctor code, read in the same
        ' order as the SELECT. Adding an entry means changing the SELECT, this block and
        ' LORRIRIA_INSPECTDataSet together.
        setColumnData(.Item("001監査１"), row, table.INSPECT001_1Column)
        setColumnData(.Item("001監査２"), row, table.INSPECT001_2Column)
        setColumnData(.Item("001監査３"), row, table.INSPECT001_3Column)
        setColumnData(.Item("001医師コード"), row, table.DOCTOR001_CDColumn)
        setColumnData(.Item("002監査１"), row, table.INSPECT002_1Column)
        setColumnData(.Item("002監査２"), row, table.INSPECT002_2Column)
        setColumnData(.Item("002監査３"), row, table.INSPECT002_3Column)
        setColumnData(.Item("002医師コード"), row, table.DOCTOR002_CDColumn)
        setColumnData(.Item("003監査１"), row, table.INSPECT003_1Column)
        setColumnData(.Item("003監査２"), row, table.INSPECT003_2Column)
        setColumnData(.Item("003監査３"), row, table.INSPECT003_3Column)
        setColumnData(.Item("003医師コード"), row, table.DOCTOR003_CDColumn)
        setColumnData(.Item("004監査１"), row, table.INSPECT004_1Column)
        setColumnData(.Item("004監査２"), row, table.INSPECT004_2Column)
        setColumnData(.Item("004監査３"), row, table.INSPECT004_3Column)
        setColumnData(.Item("004医師コード"), row, table.DOCTOR004_CDColumn)
        setColumnData(.Item("005監査１"), row, table.INSPECT005_1Column)
        setColumnData(.Item("005監査２"), row, table.INSPECT005_2Column)
        setColumnData(.Item("005監査３"), row, table.INSPECT005_3Column)
        setColumnData(.Item("005医師コード"), row, table.DOCTOR005_CDColumn)
        setColumnData(.Item("006監査１"), row, table.INSPECT006_1Column)
        setColumnData(.Item("006監査２"), row, table.INSPECT006_2Column)
        setColumnData(.Item("006監査３"), row, table.INSPECT006_3Column)
        setColumnData(.Item("006医師コード"), row, table.DOCTOR006_CDColumn)
        setColumnData(.Item("007監査１"), row, table.INSPECT007_1Column)
        setColumnData(.Item("007監査２"), row, table.INSPECT007_2Column)
        setColumnData(.Item("007監査３"), row, table.INSPECT007_3Column)
        setColumnData(.Item("007医師コード"), row, table.DOCTOR007_CDColumn)
        setColumnData(.Item("008監査１"), row, table.INSPECT008_1Column)
        setColumnData(.Item("008監査２"), row, table.INSPECT008_2Column)
        setColumnData(.Item("008監査３"), row, table.INSPECT008_3Column)
        setColumnData(.Item("008医師コード"), row, table.DOCTOR008_CDColumn)
        setColumnData(.Item("009監査１"), row, table.INSPECT009_1Column)
        setColumnData(.Item("009監査２"), row, table.INSPECT009_2Column)
        setColumnData(.Item("009監査３"), row, table.INSPECT009_3Column)
        setColumnData(.Item("009医師コード"), row, table.DOCTOR009_CDColumn)
        setColumnData(.Item("010監査１"), row, table.INSPECT010_1Column)
        setColumnData(.Item("010監査２"), row, table.INSPECT010_2Column)
        setColumnData(.Item("010監査３"), row, table.INSPECT010_3Column)
        setColumnData(.Item("010医師コード"), row, table.DOCTOR010_CDColumn)
        setColumnData(.Item("011監査１"), row, table.INSPECT011_1Column)
        setColumnData(.Item("011監査２"), row, table.INSPECT011_2Column)
        setColumnData(.Item("011監査３"), row, table.INSPECT011_3Column)
        setColumnData(.Item("011医師コード"), row, table.DOCTOR011_CDColumn)
        setColumnData(.Item("012監査１"), row, table.INSPECT012_1Column)
        setColumnData(.Item("012監査２"), row, table.INSPECT012_2Column)
        setColumnData(.Item("012監査３"), row, table.INSPECT012_3Column)
        setColumnData(.Item("012医師コード"), row, table.DOCTOR012_CDColumn)
        setColumnData(.Item("013監査１"), row, table.INSPECT013_1Column)
        setColumnData(.Item("013監査２"), row, table.INSPECT013_2Column)
        setColumnData(.Item("013監査３"), row, table.INSPECT013_3Column)
        setColumnData(.Item("013医師コード"), row, table.DOCTOR013_CDColumn)
        setColumnData(.Item("014監査１"), row, table.INSPECT014_1Column)
        setColumnData(.Item("014監査２"), row, table.INSPECT014_2Column)
        setColumnData(.Item("014監査３"), row, table.INSPECT014_3Column)
        setColumnData(.Item("014医師コード"), row, table.DOCTOR014_CDColumn)
        setColumnData(.Item("015監査１"), row, table.INSPECT015_1Column)
        setColumnData(.Item("015監査２"), row, table.INSPECT015_2Column)
        setColumnData(.Item("015監査３"), row, table.INSPECT015_3Column)
        setColumnData(.Item("015医師コード"), row, table.DOCTOR015_CDColumn)
        setColumnData(.Item("016監査１"), row, table.INSPECT016_1Column)
        setColumnData(.Item("016監査２"), row, table.INSPECT016_2Column)
        setColumnData(.Item("016監査３"), row, table.INSPECT016_3Column)
        setColumnData(.Item("016医師コード"), row, table.DOCTOR016_CDColumn)
        setColumnData(.Item("017監査１"), row, table.INSPECT017_1Column)
        setColumnData(.Item("017監査２"), row, table.INSPECT017_2Column)
        setColumnData(.Item("017監査３"), row, table.INSPECT017_3Column)
        setColumnData(.Item("017医師コード"), row, table.DOCTOR017_CDColumn)
        setColumnData(.Item("018監査１"), row, table.INSPECT018_1Column)
        setColumnData(.Item("018監査２"), row, table.INSPECT018_2Column)
        setColumnData(.Item("018監査３"), row, table.INSPECT018_3Column)
        setColumnData(.Item("018医師コード"), row, table.DOCTOR018_CDColumn)
        setColumnData(.Item("019監査１"), row, table.INSPECT019_1Column)
        setColumnData(.Item("019監査２"), row, table.INSPECT019_2Column)
        setColumnData(.Item("019監査３"), row, table.INSPECT019_3Column)
        setColumnData(.Item("019医師コード"), row, table.DOCTOR019_CDColumn)
        setColumnData(.Item("020監査１"), row, table.INSPECT020_1Column)
        setColumnData(.Item("020監査２"), row, table.INSPECT020_2Column)
        setColumnData(.Item("020監査３"), row, table.INSPECT020_3Column)
        setColumnData(.Item("020医師コード"), row, table.DOCTOR020_CDColumn)
        setColumnData(.Item("021監査１"), row, table.INSPECT021_1Column)
        setColumnData(.Item("021監査２"), row, table.INSPECT021_2Column)
        setColumnData(.Item("021監査３"), row, table.INSPECT021_3Column)
        setColumnData(.Item("021医師コード"), row, table.DOCTOR021_CDColumn)
        setColumnData(.Item("022監査１"), row, table.INSPECT022_1Column)
        setColumnData(.Item("022監査２"), row, table.INSPECT022_2Column)
        setColumnData(.Item("022監査３"), row, table.INSPECT022_3Column)
        setColumnData(.Item("022医師コード"), row, table.DOCTOR022_CDColumn)
        setColumnData(.Item("023監査１"), row, table.INSPECT023_1Column)
        setColumnData(.Item("023監査２"), row, table.INSPECT023_2Column)
        setColumnData(.Item("023監査３"), row, table.INSPECT023_3Column)
        setColumnData(.Item("023医師コード"), row, table.DOCTOR023_CDColumn)
        setColumnData(.Item("024監査１"), row, table.INSPECT024_1Column)
        setColumnData(.Item("024監査２"), row, table.INSPECT024_2Column)
        setColumnData(.Item("024監査３"), row, table.INSPECT024_3Column)
        setColumnData(.Item("024医師コード"), row, table.DOCTOR024_CDColumn)
        setColumnData(.Item("025監査１"), row, table.INSPECT025_1Column)
        setColumnData(.Item("025監査２"), row, table.INSPECT025_2Column)
        setColumnData(.Item("025監査３"), row, table.INSPECT025_3Column)
        setColumnData(.Item("025医師コード"), row, table.DOCTOR025_CDColumn)
        setColumnData(.Item("026監査１"), row, table.INSPECT026_1Column)
        setColumnData(.Item("026監査２"), row, table.INSPECT026_2Column)
        setColumnData(.Item("026監査３"), row, table.INSPECT026_3Column)
        setColumnData(.Item("026医師コード"), row, table.DOCTOR026_CDColumn)
        setColumnData(.Item("027監査１"), row, table.INSPECT027_1Column)
        setColumnData(.Item("027監査２"), row, table.INSPECT027_2Column)
        setColumnData(.Item("027監査３"), row, table.INSPECT027_3Column)
        setColumnData(.Item("027医師コード"), row, table.DOCTOR027_CDColumn)
        setColumnData(.Item("028監査１"), row, table.INSPECT028_1Column)
        setColumnData(.Item("028監査２"), row, table.INSPECT028_2Column)
        setColumnData(.Item("028監査３"), row, table.INSPECT028_3Column)
        setColumnData(.Item("028医師コード"), row, table.DOCTOR028_CDColumn)
        setColumnData(.Item("029監査１"), row, table.INSPECT029_1Column)
        setColumnData(.Item("029監査２"), row, table.INSPECT029_2Column)
        setColumnData(.Item("029監査３"), row, table.INSPECT029_3Column)
        setColumnData(.Item("029医師コード"), row, table.DOCTOR029_CDColumn)
        setColumnData(.Item("030監査１"), row, table.INSPECT030_1Column)
        setColumnData(.Item("030監査２"), row, table.INSPECT030_2Column)
        setColumnData(.Item("030監査３"), row, table.INSPECT030_3Column)
        setColumnData(.Item("030医師コード"), row, table.DOCTOR030_CDColumn)
        setColumnData(.Item("031監査１"), row, table.INSPECT031_1Column)
        setColumnData(.Item("031監査２"), row, table.INSPECT031_2Column)
        setColumnData(.Item("031監査３"), row, table.INSPECT031_3Column)
        setColumnData(.Item("031医師コード"), row, table.DOCTOR031_CDColumn)
        setColumnData(.Item("032監査１"), row, table.INSPECT032_1Column)
        setColumnData(.Item("032監査２"), row, table.INSPECT032_2Column)
        setColumnData(.Item("032監査３"), row, table.INSPECT032_3Column)
        setColumnData(.Item("032医師コード"), row, table.DOCTOR032_CDColumn)
        setColumnData(.Item("033監査１"), row, table.INSPECT033_1Column)
        setColumnData(.Item("033監査２"), row, table.INSPECT033_2Column)
        setColumnData(.Item("033監査３"), row, table.INSPECT033_3Column)
        setColumnData(.Item("033医師コード"), row, table.DOCTOR033_CDColumn)
        setColumnData(.Item("034監査１"), row, table.INSPECT034_1Column)
        setColumnData(.Item("034監査２"), row, table.INSPECT034_2Column)
        setColumnData(.Item("034監査３"), row, table.INSPECT034_3Column)
        setColumnData(.Item("034医師コード"), row, table.DOCTOR034_CDColumn)
        setColumnData(.Item("035監査１"), row, table.INSPECT035_1Column)
        setColumnData(.Item("035監査２"), row, table.INSPECT035_2Column)
        setColumnData(.Item("035監査３"), row, table.INSPECT035_3Column)
        setColumnData(.Item("035医師コード"), row, table.DOCTOR035_CDColumn)
        setColumnData(.Item("036監査１"), row, table.INSPECT036_1Column)
        setColumnData(.Item("036監査２"), row, table.INSPECT036_2Column)
        setColumnData(.Item("036監査３"), row, table.INSPECT036_3Column)
        setColumnData(.Item("036医師コード"), row, table.DOCTOR036_CDColumn)
        setColumnData(.Item("037監査１"), row, table.INSPECT037_1Column)
        setColumnData(.Item("037監査２"), row, table.INSPECT037_2Column)
        setColumnData(.Item("037監査３"), row, table.INSPECT037_3Column)
        setColumnData(.Item("037医師コード"), row, table.DOCTOR037_CDColumn)
        setColumnData(.Item("038監査１"), row, table.INSPECT038_1Column)
        setColumnData(.Item("038監査２"), row, table.INSPECT038_2Column)
        setColumnData(.Item("038監査３"), row, table.INSPECT038_3Column)
        setColumnData(.Item("038医師コード"), row, table.DOCTOR038_CDColumn)
        setColumnData(.Item("039監査１"), row, table.INSPECT039_1Column)
        setColumnData(.Item("039監査２"), row, table.INSPECT039_2Column)
        setColumnData(.Item("039監査３"), row, table.INSPECT039_3Column)
        setColumnData(.Item("039医師コード"), row, table.DOCTOR039_CDColumn)
        setColumnData(.Item("040監査１"), row, table.INSPECT040_1Column)
        setColumnData(.Item("040監査２"), row, table.INSPECT040_2Column)
        setColumnData(.Item("040監査３"), row, table.INSPECT040_3Column)
        setColumnData(.Item("040医師コード"), row, table.DOCTOR040_CDColumn)
        ' Auditor code and completion flag follow the 40 entries, matching their position near the
        ' end of the SELECT.
        setColumnData(.Item("監査人コード"), row, table.AUDITOR_CDColumn)
        setColumnData(.Item("完了フラグ"), row, table.FINISHING_FLGColumn)
        ' A DBNull value converts to an empty string through ToString, so the test is true both
        ' for a null date and for an empty value. A record with no last-update date therefore
        ' still gets a timestamp.
        If String.IsNullOrEmpty(.Item("最終更新日").ToString) Then
          ' Now is the local time when the row is converted, so every record lacking a date in a
          ' single run gets a slightly different value.
          setColumnData(Now, row, table.LASTUPD_DTColumn)
        Else
          ' A non-empty value is passed through as read. Its format is only validated in the
          ' separate date check, through Check_DateTime.
          setColumnData(.Item("最終更新日"), row, table.LASTUPD_DTColumn)
        End If
      End With

      ' 完了日時(INSPECT_FINISHING_DT)はNULLとする
      row.SetINSPECT_FINISHING_DTNull()

      ' 更新者ID(LASTUPDUSER_CD)
      row.LASTUPDUSER_CD = UPDATE_ID

      ' Always reports success. Any failure in the lookups or casts above is raised as an
      ' exception instead of being returned as False.
      Return True

    End Function

    ''' <summary>
    ''' Target table name, which must match the table behind the generated adapter from
    ''' createDataAdapter.
    ''' </summary>
    Public Overrides ReadOnly Property toTableName() As String
      Get
        Return TO_TABLE
      End Get
    End Property

    ''' <summary>
    ''' Sets up the checker with one process name and four date columns, then hands the open Access
    ''' connection and the checker to CheckDataProcess.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

      '---------------------------------------------------------------------
      ' Checker実行処理
      '---------------------------------------------------------------------
      Try
        ' 1.Checkerの設定
        Me.Check_ProcessName = {"日付"}

        ' Using disposes the checker as soon as CheckDataProcess returns or throws, so the checker
        ' must not be kept for later use.
        Using CheckFunc As VELRAVEL.Common.CheckFunction = New VELRAVEL.Common.CheckFunction
          ' Checkerの設定
          CheckFunc.Check_DateTime = {"監査日１", "監査日２", "監査日３", "最終更新日"}

          ' 2.Check実行
          Me.CheckDataProcess(dbaseConn, CheckFunc)
        End Using
      Catch ex As Exception
        ' A bare Throw rethrows the caught exception with its original stack trace, so the caller
        ' sees where the check actually failed.
        Throw
      End Try

    End Sub

    ''' <summary>
    ''' Runs the date check for one reader. The check is labelled with the source table name from
    ''' fromTableName, not with the toTableNameJpn argument.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction _
                                                , ByVal reader As System.Data.OleDb.OleDbDataReader _
                                                , ByVal toTableNameJpn As String)
      ' Check_V4DateTime works on the whole reader and is the only check run here, matching the
      ' single "日付" entry set in doCheckDataProcess.
      Try
        ' 日付
        cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)
      Catch ex As Exception
        ' Rethrows unchanged, so a failed date check goes up to the caller rather than being
        ' handled at this level.
        Throw
      End Try
    End Sub

#End Region

  End Class

End Namespace
