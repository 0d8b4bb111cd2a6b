' Copies rows from table TI_補足項目１情報 in the Access file BT3DINF3.mdb into the typed table
' LORRIRIA_ASST1 by overriding the hooks and properties of DbAccess. fromMdbName, fromTableName,
' fromPrimaryKeyNames and selectSQL describe the source, while createDataSet, createDataAdapter,
' toTableName and toTableNameJpn describe the target. convertDataRow turns one OleDbDataReader
' record into one LORRIRIA_ASST1Row by reading the columns of SELECT_SQL by name.
' doCheckDataProcess and CheckDataSub set up and run a date-time check on the 最終更新日 column.
Imports VELRAVEL.Common
Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace Db
Public Class LORRIRIA_ASST1
    Inherits DbAccess

    ''' <summary>
    ''' Japanese name of the target table, returned unchanged by toTableNameJpn.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_補足項目１情報"
    ''' <summary>
    ''' Bare file name with no directory, returned by fromMdbName.
    ''' </summary>
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    ''' <summary>
    ''' The FROM clause of SELECT_SQL spells out this same table name instead of using this
    ''' constant, so a rename must change both.
    ''' </summary>
    Private Const FROM_TABLE As String = "TI_補足項目１情報"
    Private Const TO_TABLE As String = "LORRIRIA_ASST1"

    ''' <summary>
    ''' Selects 136 columns: the 3 key columns, 補足項目０１ through 補足項目１３２, and 最終更新日. The query has no
    ''' WHERE or ORDER BY, so every row of the source table is returned in whatever order the
    ''' provider gives. Each column name here, including its full-width digits, must match a
    ''' `.Item(...)` lookup in convertDataRow exactly, or that lookup fails.
    ''' </summary>
    Private Const SELECT_SQL As String = "SELECT " & _
                                         " 患者番号,入退院歴番号,科歴番号, " & _
                                         "補足項目０１,補足項目０２,補足項目０３,補足項目０４,補足項目０５,補足項目０６,補足項目０７,補足項目０８,補足項目０９,補足項目１０, " & _
                                         "補足項目１１,補足項目１２,補足項目１３,補足項目１４,補足項目１５,補足項目１６,補足項目１７,補足項目１８,補足項目１９,補足項目２０, " & _
                                         "補足項目２１,補足項目２２,補足項目２３,補足項目２４,補足項目２５,補足項目２６,補足項目２７,補足項目２８,補足項目２９,補足項目３０, " & _
                                         "補足項目３１,補足項目３２,補足項目３３,補足項目３４,補足項目３５,補足項目３６,補足項目３７,補足項目３８,補足項目３９,補足項目４０, " & _
                                         "補足項目４１,補足項目４２,補足項目４３,補足項目４４,補足項目４５,補足項目４６,補足項目４７,補足項目４８,補足項目４９,補足項目５０, " & _
                                         "補足項目５１,補足項目５２,補足項目５３,補足項目５４,補足項目５５,補足項目５６,補足項目５７,補足項目５８,補足項目５９,補足項目６０, " & _
                                         "補足項目６１,補足項目６２,補足項目６３,補足項目６４,補足項目６５,補足項目６６,補足項目６７,補足項目６８,補足項目６９,補足項目７０, " & _
                                         "補足項目７１,補足項目７２,補足項目７３,補足項目７４,補足項目７５,補足項目７６,補足項目７７,補足項目７８,補足項目７９,補足項目８０, " & _
                                         "補足項目８１,補足項目８２,補足項目８３,補足項目８４,補足項目８５,補足項目８６,補足項目８７,補足項目８８,補足項目８９,補足項目９０, " & _
                                         "補足項目９１,補足項目９２,補足項目９３,補足項目９４,補足項目９５,補足項目９６,補足項目９７,補足項目９８,補足項目９９,補足項目１００, " & _
                                         "補足項目１０１,補足項目１０２,補足項目１０３,補足項目１０４,補足項目１０５,補足項目１０６,補足項目１０７,補足項目１０８,補足項目１０９,補足項目１１０, " & _
                                         "補足項目１１１,補足項目１１２,補足項目１１３,補足項目１１４,補足項目１１５,補足項目１１６,補足項目１１７,補足項目１１８,補足項目１１９,補足項目１２０, " & _
                                         "補足項目１２１,補足項目１２２,補足項目１２３,補足項目１２４,補足項目１２５,補足項目１２６,補足項目１２７,補足項目１２８,補足項目１２９,補足項目１３０, " & _
                                         "補足項目１３１,補足項目１３２,最終更新日 " & _
                                     "FROM TI_補足項目１情報"

    ''' <summary>
    ''' Key column names of the source, in the same order as the first three columns of SELECT_SQL.
    ''' fromPrimaryKeyNames returns this same array instance rather than a copy.
    ''' </summary>
    Private primaryKeys As String() = {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' The adapter comes from the designer-generated LORRIRIA_ASST1TableAdapter, so its commands
    ''' target the same schema as the dataset built in createDataSet.
    ''' </summary>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim da As New VELRAVEL.LORRIRIA_ASST1DataSetTableAdapters.LORRIRIA_ASST1TableAdapter
        Return da.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As System.Data.DataSet
        ' A new, empty typed dataset on each call. convertDataRow casts rows to LORRIRIA_ASST1Row,
        ' which only works for rows of this type.
        Return New LORRIRIA_ASST1DataSet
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
    ''' Fills toRow from the reader's current record and returns True. A column missing from the
    ''' reader, or a value that setColumnData rejects, raises an exception that propagates to the
    ''' caller instead of producing False.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                            ByVal toRow As System.Data.DataRow, _
                            ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean

        ' The cast only succeeds for rows of LORRIRIA_ASST1DataSet. That holds because createDataSet
        ' returns that type, so both must change together.
        Dim toDr As LORRIRIA_ASST1DataSet.LORRIRIA_ASST1Row = CType(toRow, LORRIRIA_ASST1DataSet.LORRIRIA_ASST1Row)
        ' The typed table supplies the DataColumn objects used as targets below. It is taken from
        ' the row itself, so it is always the table that owns toDr.
        Dim toTbl As LORRIRIA_ASST1DataSet.LORRIRIA_ASST1DataTable = CType(toDr.Table, LORRIRIA_ASST1DataSet.LORRIRIA_ASST1DataTable)

        ' The three key columns are copied first, followed by the 132 item columns in ascending
        ' order and then the update date.
        With reader
            '必須項目
            Me.setColumnData(.Item("患者番号"), toDr, toTbl.PATIENT_NOColumn)
            ' 入退院歴番号 maps to HSP_HISTORY_NO and 科歴番号 to CH_NO. Together with 患者番号 these are the
            ' same three fields listed in primaryKeys.
            Me.setColumnData(.Item("入退院歴番号"), toDr, toTbl.HSP_HISTORY_NOColumn)
            Me.setColumnData(.Item("科歴番号"), toDr, toTbl.CH_NOColumn)

            ' Source names carry a two-digit full-width suffix up to 99, while target names are
            ' always three-digit and zero-padded. For example, 補足項目０５ goes to ASST_ITM005.
            Me.setColumnData(.Item("補足項目０１"), toDr, toTbl.ASST_ITM001Column)
            Me.setColumnData(.Item("補足項目０２"), toDr, toTbl.ASST_ITM002Column)
            Me.setColumnData(.Item("補足項目０３"), toDr, toTbl.ASST_ITM003Column)
            Me.setColumnData(.Item("補足項目０４"), toDr, toTbl.ASST_ITM004Column)
            Me.setColumnData(.Item("補足項目０５"), toDr, toTbl.ASST_ITM005Column)
            Me.setColumnData(.Item("補足項目０６"), toDr, toTbl.ASST_ITM006Column)
            Me.setColumnData(.Item("補足項目０７"), toDr, toTbl.ASST_ITM007Column)
            Me.setColumnData(.Item("補足項目０８"), toDr, toTbl.ASST_ITM008Column)
            Me.setColumnData(.Item("補足項目０９"), toDr, toTbl.ASST_ITM009Column)
            Me.setColumnData(.Item("補足項目１０"), toDr, toTbl.ASST_ITM010Column)
            Me.setColumnData(.Item("補足項目１１"), toDr, toTbl.ASST_ITM011Column)
            Me.setColumnData(.Item("補足項目１２"), toDr, toTbl.ASST_ITM012Column)
            Me.setColumnData(.Item("補足項目１３"), toDr, toTbl.ASST_ITM013Column)
            Me.setColumnData(.Item("補足項目１４"), toDr, toTbl.ASST_ITM014Column)
            Me.setColumnData(.Item("補足項目１５"), toDr, toTbl.ASST_ITM015Column)
            Me.setColumnData(.Item("補足項目１６"), toDr, toTbl.ASST_ITM016Column)
            Me.setColumnData(.Item("補足項目１７"), toDr, toTbl.ASST_ITM017Column)
            Me.setColumnData(.Item("補足項目１８"), toDr, toTbl.ASST_ITM018Column)
            Me.setColumnData(.Item("補足項目１９"), toDr, toTbl.ASST_ITM019Column)
            Me.setColumnData(.Item("補足項目２０"), toDr, toTbl.ASST_ITM020Column)
            Me.setColumnData(.Item("補足項目２１"), toDr, toTbl.ASST_ITM021Column)
            Me.setColumnData(.Item("補足項目２２"), toDr, toTbl.ASST_ITM022Column)
            Me.setColumnData(.Item("補足項目２３"), toDr, toTbl.ASST_ITM023Column)
            Me.setColumnData(.Item("補足項目２４"), toDr, toTbl.ASST_ITM024Column)
            Me.setColumnData(.Item("補足項目２５"), toDr, toTbl.ASST_ITM025Column)
            Me.setColumnData(.Item("補足項目２６"), toDr, toTbl.ASST_ITM026Column)
            Me.setColumnData(.Item("補足項目２７"), toDr, toTbl.ASST_ITM027Column)
            Me.setColumnData(.Item("補足項目２８"), toDr, toTbl.ASST_ITM028Column)
            Me.setColumnData(.Item("補足項目２９"), toDr, toTbl.ASST_ITM029Column)
            Me.setColumnData(.Item("補足項目３０"), toDr, toTbl.ASST_ITM030Column)
            Me.setColumnData(.Item("補足項目３１"), toDr, toTbl.ASST_ITM031Column)
            Me.setColumnData(.Item("補足項目３２"), toDr, toTbl.ASST_ITM032Column)
            Me.setColumnData(.Item("補足項目３３"), toDr, toTbl.ASST_ITM033Column)
            Me.setColumnData(.Item("補足項目３４"), toDr, toTbl.ASST_ITM034Column)
            Me.setColumnData(.Item("補足項目３５"), toDr, toTbl.ASST_ITM035Column)
            Me.setColumnData(.Item("補足項目３６"), toDr, toTbl.ASST_ITM036Column)
            Me.setColumnData(.Item("補足項目３７"), toDr, toTbl.ASST_ITM037Column)
            Me.setColumnData(.Item("補足項目３８"), toDr, toTbl.ASST_ITM038Column)
            Me.setColumnData(.Item("補足項目３９"), toDr, toTbl.ASST_ITM039Column)
            Me.setColumnData(.Item("補足項目４０"), toDr, toTbl.ASST_ITM040Column)
            Me.setColumnData(.Item("補足項目４１"), toDr, toTbl.ASST_ITM041Column)
            Me.setColumnData(.Item("補足項目４２"), toDr, toTbl.ASST_ITM042Column)
            Me.setColumnData(.Item("補足項目４３"), toDr, toTbl.ASST_ITM043Column)
            Me.setColumnData(.Item("補足項目４４"), toDr, toTbl.ASST_ITM044Column)
            Me.setColumnData(.Item("補足項目４５"), toDr, toTbl.ASST_ITM045Column)
            Me.setColumnData(.Item("補足項目４６"), toDr, toTbl.ASST_ITM046Column)
            Me.setColumnData(.Item("補足項目４７"), toDr, toTbl.ASST_ITM047Column)
            Me.setColumnData(.Item("補足項目４８"), toDr, toTbl.ASST_ITM048Column)
            Me.setColumnData(.Item("補足項目４９"), toDr, toTbl.ASST_ITM049Column)
            Me.setColumnData(.Item("補足項目５０"), toDr, toTbl.ASST_ITM050Column)
            Me.setColumnData(.Item("補足項目５１"), toDr, toTbl.ASST_ITM051Column)
            Me.setColumnData(.Item("補足項目５２"), toDr, toTbl.ASST_ITM052Column)
            Me.setColumnData(.Item("補足項目５３"), toDr, toTbl.ASST_ITM053Column)
            Me.setColumnData(.Item("補足項目５４"), toDr, toTbl.ASST_ITM054Column)
            Me.setColumnData(.Item("補足項目５５"), toDr, toTbl.ASST_ITM055Column)
            Me.setColumnData(.Item("補足項目５６"), toDr, toTbl.ASST_ITM056Column)
            Me.setColumnData(.Item("補足項目５７"), toDr, toTbl.ASST_ITM057Column)
            Me.setColumnData(.Item("補足項目５８"), toDr, toTbl.ASST_ITM058Column)
            Me.setColumnData(.Item("補足項目５９"), toDr, toTbl.ASST_ITM059Column)
            Me.setColumnData(.Item("補足項目６０"), toDr, toTbl.ASST_ITM060Column)
            Me.setColumnData(.Item("補足項目６１"), toDr, toTbl.ASST_ITM061Column)
            Me.setColumnData(.Item("補足項目６２"), toDr, toTbl.ASST_ITM062Column)
            Me.setColumnData(.Item("補足項目６３"), toDr, toTbl.ASST_ITM063Column)
            Me.setColumnData(.Item("補足項目６４"), toDr, toTbl.ASST_ITM064Column)
            Me.setColumnData(.Item("補足項目６５"), toDr, toTbl.ASST_ITM065Column)
            Me.setColumnData(.Item("補足項目６６"), toDr, toTbl.ASST_ITM066Column)
            Me.setColumnData(.Item("補足項目６７"), toDr, toTbl.ASST_ITM067Column)
            Me.setColumnData(.Item("補足項目６８"), toDr, toTbl.ASST_ITM068Column)
            Me.setColumnData(.Item("補足項目６９"), toDr, toTbl.ASST_ITM069Column)
            Me.setColumnData(.Item("補足項目７０"), toDr, toTbl.ASST_ITM070Column)
            Me.setColumnData(.Item("補足項目７１"), toDr, toTbl.ASST_ITM071Column)
            Me.setColumnData(.Item("補足項目７２"), toDr, toTbl.ASST_ITM072Column)
            Me.setColumnData(.Item("補足項目７３"), toDr, toTbl.ASST_ITM073Column)
            Me.setColumnData(.Item("補足項目７４"), toDr, toTbl.ASST_ITM074Column)
            Me.setColumnData(.Item("補足項目７５"), toDr, toTbl.ASST_ITM075Column)
            Me.setColumnData(.Item("補足項目７６"), toDr, toTbl.ASST_ITM076Column)
            Me.setColumnData(.Item("補足項目７７"), toDr, toTbl.ASST_ITM077Column)
            Me.setColumnData(.Item("補足項目７８"), toDr, toTbl.ASST_ITM078Column)
            Me.setColumnData(.Item("補足項目７９"), toDr, toTbl.ASST_ITM079Column)
            Me.setColumnData(.Item("補足項目８０"), toDr, toTbl.ASST_ITM080Column)
            Me.setColumnData(.Item("補足項目８１"), toDr, toTbl.ASST_ITM081Column)
            Me.setColumnData(.Item("補足項目８２"), toDr, toTbl.ASST_ITM082Column)
            Me.setColumnData(.Item("補足項目８３"), toDr, toTbl.ASST_ITM083Column)
            Me.setColumnData(.Item("補足項目８４"), toDr, toTbl.ASST_ITM084Column)
            Me.setColumnData(.Item("補足項目８５"), toDr, toTbl.ASST_ITM085Column)
            Me.setColumnData(.Item("補足項目８６"), toDr, toTbl.ASST_ITM086Column)
            Me.setColumnData(.Item("補足項目８７"), toDr, toTbl.ASST_ITM087Column)
            Me.setColumnData(.Item("補足項目８８"), toDr, toTbl.ASST_ITM088Column)
            Me.setColumnData(.Item("補足項目８９"), toDr, toTbl.ASST_ITM089Column)
            Me.setColumnData(.Item("補足項目９０"), toDr, toTbl.ASST_ITM090Column)
            Me.setColumnData(.Item("補足項目９１"), toDr, toTbl.ASST_ITM091Column)
            Me.setColumnData(.Item("補足項目９２"), toDr, toTbl.ASST_ITM092Column)
            Me.setColumnData(.Item("補足項目９３"), toDr, toTbl.ASST_ITM093Column)
            Me.setColumnData(.Item("補足項目９４"), toDr, toTbl.ASST_ITM094Column)
            Me.setColumnData(.Item("補足項目９５"), toDr, toTbl.ASST_ITM095Column)
            Me.setColumnData(.Item("補足項目９６"), toDr, toTbl.ASST_ITM096Column)
            Me.setColumnData(.Item("補足項目９７"), toDr, toTbl.ASST_ITM097Column)
            Me.setColumnData(.Item("補足項目９８"), toDr, toTbl.ASST_ITM098Column)
            Me.setColumnData(.Item("補足項目９９"), toDr, toTbl.ASST_ITM099Column)
            ' From 100 onward the source suffix is three full-width digits, so 補足項目１００ maps to
            ' ASST_ITM100 and no padding difference remains.
            Me.setColumnData(.Item("補足項目１００"), toDr, toTbl.ASST_ITM100Column)
            Me.setColumnData(.Item("補足項目１０１"), toDr, toTbl.ASST_ITM101Column)
            Me.setColumnData(.Item("補足項目１０２"), toDr, toTbl.ASST_ITM102Column)
            Me.setColumnData(.Item("補足項目１０３"), toDr, toTbl.ASST_ITM103Column)
            Me.setColumnData(.Item("補足項目１０４"), toDr, toTbl.ASST_ITM104Column)
            Me.setColumnData(.Item("補足項目１０５"), toDr, toTbl.ASST_ITM105Column)
            Me.setColumnData(.Item("補足項目１０６"), toDr, toTbl.ASST_ITM106Column)
            Me.setColumnData(.Item("補足項目１０７"), toDr, toTbl.ASST_ITM107Column)
            Me.setColumnData(.Item("補足項目１０８"), toDr, toTbl.ASST_ITM108Column)
            Me.setColumnData(.Item("補足項目１０９"), toDr, toTbl.ASST_ITM109Column)
            Me.setColumnData(.Item("補足項目１１０"), toDr, toTbl.ASST_ITM110Column)
            Me.setColumnData(.Item("補足項目１１１"), toDr, toTbl.ASST_ITM111Column)
            Me.setColumnData(.Item("補足項目１１２"), toDr, toTbl.ASST_ITM112Column)
            Me.setColumnData(.Item("補足項目１１３"), toDr, toTbl.ASST_ITM113Column)
            Me.setColumnData(.Item("補足項目１１４"), toDr, toTbl.ASST_ITM114Column)
            Me.setColumnData(.Item("補足項目１１５"), toDr, toTbl.ASST_ITM115Column)
            Me.setColumnData(.Item("補足項目１１６"), toDr, toTbl.ASST_ITM116Column)
            Me.setColumnData(.Item("補足項目１１７"), toDr, toTbl.ASST_ITM117Column)
            Me.setColumnData(.Item("補足項目１１８"), toDr, toTbl.ASST_ITM118Column)
            Me.setColumnData(.Item("補足項目１１９"), toDr, toTbl.ASST_ITM119Column)
            Me.setColumnData(.Item("補足項目１２０"), toDr, toTbl.ASST_ITM120Column)
            Me.setColumnData(.Item("補足項目１２１"), toDr, toTbl.ASST_ITM121Column)
            Me.setColumnData(.Item("補足項目１２２"), toDr, toTbl.ASST_ITM122Column)
            Me.setColumnData(.Item("補足項目１２３"), toDr, toTbl.ASST_ITM123Column)
            Me.setColumnData(.Item("補足項目１２４"), toDr, toTbl.ASST_ITM124Column)
            Me.setColumnData(.Item("補足項目１２５"), toDr, toTbl.ASST_ITM125Column)
            Me.setColumnData(.Item("補足項目１２６"), toDr, toTbl.ASST_ITM126Column)
            Me.setColumnData(.Item("補足項目１２７"), toDr, toTbl.ASST_ITM127Column)
            Me.setColumnData(.Item("補足項目１２８"), toDr, toTbl.ASST_ITM128Column)
            Me.setColumnData(.Item("補足項目１２９"), toDr, toTbl.ASST_ITM129Column)
            Me.setColumnData(.Item("補足項目１３０"), toDr, toTbl.ASST_ITM130Column)
            Me.setColumnData(.Item("補足項目１３１"), toDr, toTbl.ASST_ITM131Column)
            ' Last item column. 132 items plus 3 keys plus 最終更新日 gives the 136 columns in
            ' SELECT_SQL.
            Me.setColumnData(.Item("補足項目１３２"), toDr, toTbl.ASST_ITM132Column)

            ' A DBNull value converts to an empty string via ToString, so both a null and an empty
            ' 最終更新日 take the first branch. In that case the local time at conversion is stored
            ' instead, and the target row never receives an empty update date from this method.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString) Then
                Me.setColumnData(Now, toDr, toTbl.LASTUPD_DTColumn)
            Else
                ' A non-empty value is passed through as-is, and any conversion to the target
                ' column type is left to setColumnData.
                Me.setColumnData(.Item("最終更新日"), toDr, toTbl.LASTUPD_DTColumn)
            End If
        End With

        '最終更新者が未設定なので設定
        toDr.LASTUPDUSER_CD = UPDATE_ID

        ' The assignment of LASTUPDUSER_CD runs after all column copies, so every converted row
        ' carries the UPDATE_ID value whatever the source held. No branch in this method returns
        ' False or sets errMsg.
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            ' Physical target table name, which is also the name used for the generated dataset
            ' and table adapter types.
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Sets up a check run that only looks at dates. Check_ProcessName is assigned before
    ''' CheckDataProcess is called so that the call sees it. The CheckFunction is created and
    ''' disposed here.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDbConnection)
        Try

            ' A one-element array, so the check run is labelled with a single process name, 日付.
            Me.Check_ProcessName = {"日付"}
            Using chkFunc As New Common.CheckFunction
                ' Only 最終更新日 is registered as a date-time column. Other columns read by SELECT_SQL
                ' get no date check from this setup.
                chkFunc.Check_DateTime = {"最終更新日"}
                ' chkFunc is disposed by the Using block as soon as this call returns or throws,
                ' so it is only valid for the duration of CheckDataProcess.
                Me.CheckDataProcess(dbaseConn, chkFunc)
            End Using

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Runs the date-time check against the current reader using the CheckFunction it is handed.
    ''' The toTableNameJpn parameter is not passed on.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, _
                                         ByVal reader As OleDbDataReader, _
                                         ByVal toTableNameJpn As String)
        Try

            ' Passes the source table name TI_補足項目１情報 rather than the Japanese target name, so the
            ' check is tied to the source table.
            cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)

        Catch ex As Exception

            Throw

        End Try

    End Sub

End Class
End Namespace
