' Copies rows of the supplementary-item table from an Access database into the LORRIRIA_ASST2
' table through a typed dataset and adapter. The class supplies the base class Common.DbAccess
' with everything specific to this table through overrides: source file, source table, select
' statement, key names, target names, adapter and dataset. convertDataRow maps one row read by an
' OleDbDataReader onto one typed target row, column by column. doCheckDataProcess sets up a
' CheckFunction with the date columns to validate and passes it to CheckDataProcess. CheckDataSub
' runs the date check against a reader of the source table.
Imports System.Data.SqlClient

Namespace Db
''' <summary>
''' Copies each row of TI_補足項目２情報 in BT3DINF3.mdb into one LORRIRIA_ASST2 row. Most columns pass through
''' unchanged. Only the update date gets a fallback, and the updating user is always overwritten.
''' </summary>
Public Class LORRIRIA_ASST2
    Inherits Common.DbAccess

    ''' <summary>
    ''' Japanese display name of the target table, returned by toTableNameJpn; the real target name
    ''' is TO_TABLE.
    ''' </summary>
    Private Const TO_TABLE_JPN As String = "LORRIRIA_補足項目２情報"
    ''' <summary>
    ''' Access file that holds FROM_TABLE, returned by fromMdbName.
    ''' </summary>
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    Private Const FROM_TABLE As String = "TI_補足項目２情報"
    Private Const TO_TABLE As String = "LORRIRIA_ASST2"
    ''' <summary>
    ''' Every column named in convertDataRow and in the Check_DateTime list must appear here,
    ''' because reader.Item(name) throws IndexOutOfRangeException for a column the query did not
    ''' select. The list holds the three keys, 30 text, 30 number, 12 date and 36 combo columns,
    ''' plus 最終更新日. The FROM table must stay equal to FROM_TABLE.
    ''' </summary>
    Private Const SELECT_SQL As String = _
                    "SELECT  患者番号,入退院歴番号,科歴番号, " & _
                            "テキスト１,テキスト２,テキスト３,テキスト４,テキスト５,テキスト６,テキスト７,テキスト８,テキスト９,テキスト１０,テキスト１１,テキスト１２, " & _
                            "数字１,数字２,数字３,数字４,数字５,数字６,数字７,数字８,数字９,数字１０,数字１１,数字１２, " & _
                            "日付１,日付２,日付３,日付４,日付５,日付６,日付７,日付８,日付９,日付１０,日付１１,日付１２, " & _
                            "コンボ１,コンボ２,コンボ３,コンボ４,コンボ５,コンボ６,コンボ７,コンボ８,コンボ９,コンボ１０,コンボ１１,コンボ１２, " & _
                            "テキスト１３,テキスト１４,テキスト１５,テキスト１６,テキスト１７,テキスト１８,テキスト１９,テキスト２０, " & _
                            "テキスト２１,テキスト２２,テキスト２３,テキスト２４,テキスト２５,テキスト２６,テキスト２７,テキスト２８,テキスト２９,テキスト３０, " & _
                            "数字１３,数字１４,数字１５,数字１６,数字１７,数字１８,数字１９,数字２０, " & _
                            "数字２１,数字２２,数字２３,数字２４,数字２５,数字２６,数字２７,数字２８,数字２９,数字３０, " & _
                            "コンボ１３,コンボ１４,コンボ１５,コンボ１６,コンボ１７,コンボ１８,コンボ１９,コンボ２０, " & _
                            "コンボ２１,コンボ２２,コンボ２３,コンボ２４,コンボ２５,コンボ２６,コンボ２７,コンボ２８,コンボ２９,コンボ３０, " & _
                            "コンボ３１,コンボ３２,コンボ３３,コンボ３４,コンボ３５,コンボ３６, " & _
                            "最終更新日 " & _
                   "FROM TI_補足項目２情報"

    ''' <summary>
    ''' Source-side key names, in the same order as the first three columns of SELECT_SQL.
    ''' fromPrimaryKeyNames returns this same array instance, so a caller that changes an element
    ''' changes the keys of this object.
    ''' </summary>
    Dim primaryKeys As String() = {"患者番号", "入退院歴番号", "科歴番号"}

    ''' <summary>
    ''' The adapter comes from the typed TableAdapter generated with LORRIRIA_ASST2DataSet, so its
    ''' commands follow that dataset's schema. It must stay in step with createDataSet.
    ''' </summary>
    Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
        Dim lorriria_asst2Adapter As New LORRIRIA_ASST2DataSetTableAdapters.LORRIRIA_ASST2TableAdapter
        Return lorriria_asst2Adapter.GetAdapter()
    End Function

    ''' <summary>
    ''' Returns a fresh typed dataset on each call. Rows handed to convertDataRow must come from its
    ''' LORRIRIA_ASST2 table for the casts there to succeed.
    ''' </summary>
    Protected Overrides Function createDataSet() As DataSet
        Return New LORRIRIA_ASST2DataSet()
    End Function

    ''' <summary>
    ''' The read-only properties below only expose the constants and the key array to
    ''' Common.DbAccess. Changing a constant changes what the base class reads and writes.
    ''' </summary>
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
    ''' Each source value is copied into its typed column through setColumnData, in the same order
    ''' as SELECT_SQL. errMsg is never assigned, so a bad row surfaces as an exception from the cast
    ''' or from reader.Item, not as a False result.
    ''' </summary>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
        ' The casts assume the row was created from the table in LORRIRIA_ASST2DataSet. Any other row
        ' type throws InvalidCastException here.
        Dim lorriria_asst2Row As LORRIRIA_ASST2DataSet.LORRIRIA_ASST2Row = CType(toRow, LORRIRIA_ASST2DataSet.LORRIRIA_ASST2Row)
        ' The typed table gives the DataColumn objects passed to setColumnData, so the target
        ' columns are picked by object rather than by name string.
        Dim dt As LORRIRIA_ASST2DataSet.LORRIRIA_ASST2DataTable = CType(lorriria_asst2Row.Table, LORRIRIA_ASST2DataSet.LORRIRIA_ASST2DataTable)
        With reader
            ' The three key columns come first. Together they identify the source row, matching
            ' primaryKeys.
            setColumnData(.Item("患者番号"), lorriria_asst2Row, dt.PATIENT_NOColumn)                         '患者番号
            setColumnData(.Item("入退院歴番号"), lorriria_asst2Row, dt.HSP_HISTORY_NOColumn)                 '入退院歴番号
            setColumnData(.Item("科歴番号"), lorriria_asst2Row, dt.CH_NOColumn)                              '科歴番号

            ' First block: text, number, date and combo items 1 to 12, in the order the first
            ' lines of SELECT_SQL list them.
            setColumnData(.Item("テキスト１"), lorriria_asst2Row, dt.TEXT1Column)                            'テキスト１
            setColumnData(.Item("テキスト２"), lorriria_asst2Row, dt.TEXT2Column)                            'テキスト２
            setColumnData(.Item("テキスト３"), lorriria_asst2Row, dt.TEXT3Column)                            'テキスト３
            setColumnData(.Item("テキスト４"), lorriria_asst2Row, dt.TEXT4Column)                            'テキスト４
            setColumnData(.Item("テキスト５"), lorriria_asst2Row, dt.TEXT5Column)                            'テキスト５
            setColumnData(.Item("テキスト６"), lorriria_asst2Row, dt.TEXT6Column)                            'テキスト６
            setColumnData(.Item("テキスト７"), lorriria_asst2Row, dt.TEXT7Column)                            'テキスト７
            setColumnData(.Item("テキスト８"), lorriria_asst2Row, dt.TEXT8Column)                            'テキスト８
            setColumnData(.Item("テキスト９"), lorriria_asst2Row, dt.TEXT9Column)                            'テキスト９
            setColumnData(.Item("テキスト１０"), lorriria_asst2Row, dt.TEXT10Column)                         'テキスト１０
            setColumnData(.Item("テキスト１１"), lorriria_asst2Row, dt.TEXT11Column)                         'テキスト１１
            setColumnData(.Item("テキスト１２"), lorriria_asst2Row, dt.TEXT12Column)                         'テキスト１２
            setColumnData(.Item("数字１"), lorriria_asst2Row, dt.NUMBER1Column)                              '数字１
            setColumnData(.Item("数字２"), lorriria_asst2Row, dt.NUMBER2Column)                              '数字２
            setColumnData(.Item("数字３"), lorriria_asst2Row, dt.NUMBER3Column)                              '数字３
            setColumnData(.Item("数字４"), lorriria_asst2Row, dt.NUMBER4Column)                              '数字４
            setColumnData(.Item("数字５"), lorriria_asst2Row, dt.NUMBER5Column)                              '数字５
            setColumnData(.Item("数字６"), lorriria_asst2Row, dt.NUMBER6Column)                              '数字６
            setColumnData(.Item("数字７"), lorriria_asst2Row, dt.NUMBER7Column)                              '数字７
            setColumnData(.Item("数字８"), lorriria_asst2Row, dt.NUMBER8Column)                              '数字８
            setColumnData(.Item("数字９"), lorriria_asst2Row, dt.NUMBER9Column)                              '数字９
            setColumnData(.Item("数字１０"), lorriria_asst2Row, dt.NUMBER10Column)                           '数字１０
            setColumnData(.Item("数字１１"), lorriria_asst2Row, dt.NUMBER11Column)                           '数字１１
            setColumnData(.Item("数字１２"), lorriria_asst2Row, dt.NUMBER12Column)                           '数字１２
            setColumnData(.Item("日付１"), lorriria_asst2Row, dt.DATE1Column)                                '日付１
            setColumnData(.Item("日付２"), lorriria_asst2Row, dt.DATE2Column)                                '日付２
            setColumnData(.Item("日付３"), lorriria_asst2Row, dt.DATE3Column)                                '日付３
            setColumnData(.Item("日付４"), lorriria_asst2Row, dt.DATE4Column)                                '日付４
            setColumnData(.Item("日付５"), lorriria_asst2Row, dt.DATE5Column)                                '日付５
            setColumnData(.Item("日付６"), lorriria_asst2Row, dt.DATE6Column)                                '日付６
            setColumnData(.Item("日付７"), lorriria_asst2Row, dt.DATE7Column)                                '日付７
            setColumnData(.Item("日付８"), lorriria_asst2Row, dt.DATE8Column)                                '日付８
            setColumnData(.Item("日付９"), lorriria_asst2Row, dt.DATE9Column)                                '日付９
            setColumnData(.Item("日付１０"), lorriria_asst2Row, dt.DATE10Column)                             '日付１０
            setColumnData(.Item("日付１１"), lorriria_asst2Row, dt.DATE11Column)                             '日付１１
            setColumnData(.Item("日付１２"), lorriria_asst2Row, dt.DATE12Column)                             '日付１２
            setColumnData(.Item("コンボ１"), lorriria_asst2Row, dt.COMBO1Column)                             'コンボ１
            setColumnData(.Item("コンボ２"), lorriria_asst2Row, dt.COMBO2Column)                             'コンボ２
            setColumnData(.Item("コンボ３"), lorriria_asst2Row, dt.COMBO3Column)                             'コンボ３
            setColumnData(.Item("コンボ４"), lorriria_asst2Row, dt.COMBO4Column)                             'コンボ４
            setColumnData(.Item("コンボ５"), lorriria_asst2Row, dt.COMBO5Column)                             'コンボ５
            setColumnData(.Item("コンボ６"), lorriria_asst2Row, dt.COMBO6Column)                             'コンボ６
            setColumnData(.Item("コンボ７"), lorriria_asst2Row, dt.COMBO7Column)                             'コンボ７
            setColumnData(.Item("コンボ８"), lorriria_asst2Row, dt.COMBO8Column)                             'コンボ８
            setColumnData(.Item("コンボ９"), lorriria_asst2Row, dt.COMBO9Column)                             'コンボ９
            setColumnData(.Item("コンボ１０"), lorriria_asst2Row, dt.COMBO10Column)                          'コンボ１０
            setColumnData(.Item("コンボ１１"), lorriria_asst2Row, dt.COMBO11Column)                          'コンボ１１
            setColumnData(.Item("コンボ１２"), lorriria_asst2Row, dt.COMBO12Column)                          'コンボ１２

            ' Second block: text items 13 to 30. Dates stop at 12, so no date columns follow in
            ' the later blocks.
            setColumnData(.Item("テキスト１３"), lorriria_asst2Row, dt.TEXT13Column)                         'テキスト１３
            setColumnData(.Item("テキスト１４"), lorriria_asst2Row, dt.TEXT14Column)                         'テキスト１４
            setColumnData(.Item("テキスト１５"), lorriria_asst2Row, dt.TEXT15Column)                         'テキスト１５
            setColumnData(.Item("テキスト１６"), lorriria_asst2Row, dt.TEXT16Column)                         'テキスト１６
            setColumnData(.Item("テキスト１７"), lorriria_asst2Row, dt.TEXT17Column)                         'テキスト１７
            setColumnData(.Item("テキスト１８"), lorriria_asst2Row, dt.TEXT18Column)                         'テキスト１８
            setColumnData(.Item("テキスト１９"), lorriria_asst2Row, dt.TEXT19Column)                         'テキスト１９
            setColumnData(.Item("テキスト２０"), lorriria_asst2Row, dt.TEXT20Column)                         'テキスト２０
            setColumnData(.Item("テキスト２１"), lorriria_asst2Row, dt.TEXT21Column)                         'テキスト２１
            setColumnData(.Item("テキスト２２"), lorriria_asst2Row, dt.TEXT22Column)                         'テキスト２２
            setColumnData(.Item("テキスト２３"), lorriria_asst2Row, dt.TEXT23Column)                         'テキスト２３
            setColumnData(.Item("テキスト２４"), lorriria_asst2Row, dt.TEXT24Column)                         'テキスト２４
            setColumnData(.Item("テキスト２５"), lorriria_asst2Row, dt.TEXT25Column)                         'テキスト２５
            setColumnData(.Item("テキスト２６"), lorriria_asst2Row, dt.TEXT26Column)                         'テキスト２６
            setColumnData(.Item("テキスト２７"), lorriria_asst2Row, dt.TEXT27Column)                         'テキスト２７
            setColumnData(.Item("テキスト２８"), lorriria_asst2Row, dt.TEXT28Column)                         'テキスト２８
            setColumnData(.Item("テキスト２９"), lorriria_asst2Row, dt.TEXT29Column)                         'テキスト２９
            setColumnData(.Item("テキスト３０"), lorriria_asst2Row, dt.TEXT30Column)                         'テキスト３０

            ' Number items 13 to 30, mapped one to one onto NUMBER13 to NUMBER30.
            setColumnData(.Item("数字１３"), lorriria_asst2Row, dt.NUMBER13Column)                           '数字１３
            setColumnData(.Item("数字１４"), lorriria_asst2Row, dt.NUMBER14Column)                           '数字１４
            setColumnData(.Item("数字１５"), lorriria_asst2Row, dt.NUMBER15Column)                           '数字１５
            setColumnData(.Item("数字１６"), lorriria_asst2Row, dt.NUMBER16Column)                           '数字１６
            setColumnData(.Item("数字１７"), lorriria_asst2Row, dt.NUMBER17Column)                           '数字１７
            setColumnData(.Item("数字１８"), lorriria_asst2Row, dt.NUMBER18Column)                           '数字１８
            setColumnData(.Item("数字１９"), lorriria_asst2Row, dt.NUMBER19Column)                           '数字１９
            setColumnData(.Item("数字２０"), lorriria_asst2Row, dt.NUMBER20Column)                           '数字２０
            setColumnData(.Item("数字２１"), lorriria_asst2Row, dt.NUMBER21Column)                           '数字２１
            setColumnData(.Item("数字２２"), lorriria_asst2Row, dt.NUMBER22Column)                           '数字２２
            setColumnData(.Item("数字２３"), lorriria_asst2Row, dt.NUMBER23Column)                           '数字２３
            setColumnData(.Item("数字２４"), lorriria_asst2Row, dt.NUMBER24Column)                           '数字２４
            setColumnData(.Item("数字２５"), lorriria_asst2Row, dt.NUMBER25Column)                           '数字２５
            setColumnData(.Item("数字２６"), lorriria_asst2Row, dt.NUMBER26Column)                           '数字２６
            setColumnData(.Item("数字２７"), lorriria_asst2Row, dt.NUMBER27Column)                           '数字２７
            setColumnData(.Item("数字２８"), lorriria_asst2Row, dt.NUMBER28Column)                           '数字２８
            setColumnData(.Item("数字２９"), lorriria_asst2Row, dt.NUMBER29Column)                           '数字２９
            setColumnData(.Item("数字３０"), lorriria_asst2Row, dt.NUMBER30Column)                           '数字３０

            ' Combo items 13 to 30. The combo series alone continues past 30, up to 36.
            setColumnData(.Item("コンボ１３"), lorriria_asst2Row, dt.COMBO13Column)                          'コンボ１３
            setColumnData(.Item("コンボ１４"), lorriria_asst2Row, dt.COMBO14Column)                          'コンボ１４
            setColumnData(.Item("コンボ１５"), lorriria_asst2Row, dt.COMBO15Column)                          'コンボ１５
            setColumnData(.Item("コンボ１６"), lorriria_asst2Row, dt.COMBO16Column)                          'コンボ１６
            setColumnData(.Item("コンボ１７"), lorriria_asst2Row, dt.COMBO17Column)                          'コンボ１７
            setColumnData(.Item("コンボ１８"), lorriria_asst2Row, dt.COMBO18Column)                          'コンボ１８
            setColumnData(.Item("コンボ１９"), lorriria_asst2Row, dt.COMBO19Column)                          'コンボ１９
            setColumnData(.Item("コンボ２０"), lorriria_asst2Row, dt.COMBO20Column)                          'コンボ２０
            setColumnData(.Item("コンボ２１"), lorriria_asst2Row, dt.COMBO21Column)                          'コンボ２１
            setColumnData(.Item("コンボ２２"), lorriria_asst2Row, dt.COMBO22Column)                          'コンボ２２
            setColumnData(.Item("コンボ２３"), lorriria_asst2Row, dt.COMBO23Column)                          'コンボ２３
            setColumnData(.Item("コンボ２４"), lorriria_asst2Row, dt.COMBO24Column)                          'コンボ２４
            setColumnData(.Item("コンボ２５"), lorriria_asst2Row, dt.COMBO25Column)                          'コンボ２５
            setColumnData(.Item("コンボ２６"), lorriria_asst2Row, dt.COMBO26Column)                          'コンボ２６
            setColumnData(.Item("コンボ２７"), lorriria_asst2Row, dt.COMBO27Column)                          'コンボ２７
            setColumnData(.Item("コンボ２８"), lorriria_asst2Row, dt.COMBO28Column)                          'コンボ２８
            setColumnData(.Item("コンボ２９"), lorriria_asst2Row, dt.COMBO29Column)                          'コンボ２９
            setColumnData(.Item("コンボ３０"), lorriria_asst2Row, dt.COMBO30Column)                          'コンボ３０

            ' Combo items 31 to 36, the last of the pass-through columns.
            setColumnData(.Item("コンボ３１"), lorriria_asst2Row, dt.COMBO31Column)                          'コンボ３１
            setColumnData(.Item("コンボ３２"), lorriria_asst2Row, dt.COMBO32Column)                          'コンボ３２
            setColumnData(.Item("コンボ３３"), lorriria_asst2Row, dt.COMBO33Column)                          'コンボ３３
            setColumnData(.Item("コンボ３４"), lorriria_asst2Row, dt.COMBO34Column)                          'コンボ３４
            setColumnData(.Item("コンボ３５"), lorriria_asst2Row, dt.COMBO35Column)                          'コンボ３５
            setColumnData(.Item("コンボ３６"), lorriria_asst2Row, dt.COMBO36Column)                          'コンボ３６

            ' DBNull.ToString() gives an empty string, so both a null and an empty 最終更新日 take the
            ' fallback. A value made only of spaces is not empty and goes to the Else branch
            ' unchanged.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                ' Now() is read separately for each row, so rows converted in the same run can get
                ' slightly different timestamps.
                setColumnData(Now(), lorriria_asst2Row, dt.LASTUPD_DTColumn)                                'データ更新日時
            Else
                ' A non-empty value is passed as the raw reader object; any conversion to the
                ' column type is left to setColumnData.
                setColumnData(.Item("最終更新日"), lorriria_asst2Row, dt.LASTUPD_DTColumn)                   '最終更新日
            End If
        End With
        ' Set after the With block through the typed property, not through setColumnData, and not
        ' read from the source.
        lorriria_asst2Row.LASTUPDUSER_CD = UPDATE_ID
        ' This override reports every row as converted; it has no path that returns False.
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Check_ProcessName is assigned before the checker is built, and the checker exists only for
    ''' the CheckDataProcess call. The Catch block rethrows with Throw, which keeps the original
    ''' stack trace.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(dbaseConn As System.Data.OleDb.OleDbConnection)
        Try
            ' Only the date check is named for this table. There is no treatment-name check here,
            ' unlike LORRIRIA_CARE.
            Check_ProcessName = {"日付"}
            ' Using disposes the CheckFunction even when CheckDataProcess throws.
            Using cliCheckFunction As New Common.CheckFunction
                With cliCheckFunction
                    ' Source-side (Japanese) column names checked as dates: the twelve 日付 columns
                    ' plus 最終更新日. Each must also be in SELECT_SQL.
                    .Check_DateTime = {"日付１", "日付２", "日付３", "日付４", "日付５", "日付６", "日付７", "日付８", "日付９", "日付１０", "日付１１", "日付１２", "最終更新日"}
                End With
                ' Hands the configured checker and the Access connection to the base class check
                ' routine.
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the date check on the given reader, naming the source table (fromTableName) rather than
    ''' the Japanese target name.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(cliCheckFunction As VELRAVEL.Common.CheckFunction, reader As System.Data.OleDb.OleDbDataReader, toTableNameJpn As String)
        Try

            cliCheckFunction.Check_V4DateTime(reader, fromTableName)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
End Namespace
