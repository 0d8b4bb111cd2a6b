' Validates rows read from an OleDb source, one check at a time, and records each failure as a row
' in the shared VELRAVEL010F010.dtErrorTable. Each Check_ method reads named columns from the
' caller's current reader row and tests them, either for blanks or with one of the is... format
' functions. On failure it calls setErrorTable, which copies the patient, admission-history and
' department-history keys from the same row and picks severity, message and remark by error type.
' Before calling, set the column-name lists for the date and time checks, the key column names,
' and an open Check_DBConn for the staff lookup. Validation failures are recorded rather than
' thrown; only exceptions from reading or the database propagate.
Namespace Common
''' <summary>
''' チェック関連
''' </summary>
''' <remarks></remarks>
Public Class CheckFunction
    Implements IDisposable

    ''' <summary>
    ''' Labels for the check kinds; setErrorTable writes its own literal message text, so editing
    ''' these does not change what goes into error rows.
    ''' </summary>
    Public Const CST_DIV_CD_CHECK As String = "部門コード未登録"
    Public Const CST_OPK_CD_CHECK As String = "職種コード未登録"
    Public Const CST_KNM_CHECK As String = "カナ未登録"
    Public Const CST_STAFF_CHECK As String = "職員マスタ存在"
    Public Const CST_DISEASE_CHECK As String = "病名未登録"
    Public Const CST_OPE_NM_CHECK As String = "手術名未登録"
    Public Const CST_CARE_NM_CHECK As String = "治療処置名未登録"
    Public Const CST_TEST_NM_CHECK As String = "検査名未登録"
    Public Const CST_TIME_CHECK As String = "時間"
    Public Const CST_PASSWORD_CHECK As String = "パスワード未登録"
    Public Const CST_V4DATETIME_CHECK As String = "日付"
    Public Const CST_CHECK As String = "チェック"
    ''' <summary>
    ''' Default reader column names for the three key values copied into every error row; they seed
    ''' Check_PatientNo, Check_HspHistoryNo and Check_ChNo.
    ''' </summary>
    Public Const CST_PATIENT_NO As String = "患者番号"
    Public Const CST_HSP_HISTORY_NO As String = "入退院歴番号"
    Public Const CST_CH_NO As String = "科歴番号"
    ''' <summary>
    ''' Lookup template; isExistStaff fills {0} with CST_PRM_STAFF_CD, so the user code is passed as
    ''' a parameter value, and only whether any row comes back matters.
    ''' </summary>
    Private Const CST_SELECT_STAFF As String = "SELECT STAFF_CD FROM TM_職員マスタ WHERE 職員コード = {0}"
    Private Const CST_PRM_STAFF_CD As String = "@STAFF_CD"
    ''' <summary>
    ''' Date columns that still get the format check but skip the future-date check in
    ''' Check_V4DateTime; a column is exempt only when its name matches an entry exactly.
    ''' </summary>
    Private ReadOnly CST_UNCHECK_FUTURE_DATE() As String = {"返却予定日"}

    ''' <summary>
    ''' DBConnection
    ''' </summary>
    ''' <remarks></remarks>
    Public Check_DBConn As OleDb.OleDbConnection = Nothing
    ''' <summary>
    ''' Column-name lists walked by Check_V4DateTime and Check_V4HourMinutes; each must be assigned
    ''' before its check runs, since For Each over Nothing throws.
    ''' </summary>
    Public Check_DateTime() As String = Nothing
    Public Check_HourMinutes() As String = Nothing
    ''' <summary>
    ''' Reader column names for the keys setErrorTable copies; set one to empty or Nothing when the
    ''' source table has no such column, and the error row gets an empty string instead of a failed
    ''' column lookup.
    ''' </summary>
    Public Check_PatientNo As String = CST_PATIENT_NO
    Public Check_HspHistoryNo As String = CST_HSP_HISTORY_NO
    Public Check_ChNo As String = CST_CH_NO
    ''' <summary>
    ''' エラーチェック種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum enumErrorType
        '部門コードが未登録
        DivCdError = 0
        '職種コードが未登録
        OpkCdError = 1
        'カナが未登録
        KnmError = 2
        '使用者コードが職員マスタに未登録
        StaffError = 3
        '病名が未登録
        DiseaseError = 4
        '手術名が未登録
        OpeNmError = 5
        '治療処置名が未登録
        CareNmError = 6
        '検査名が未登録
        TestNmError = 7
        'データ形式が不正(時間)
        TimeError = 8
        'パスワードが未登録
        PasswordError = 9
        'データ形式が不正(DateTime)
        V4DateError = 10
        'データ形式が不正(DateTimeの未来日)
        DateFeatureError = 11

        'データ形式が不正(救命時間)
        LongTimeError = 12

    End Enum
#Region " IDisposable Support "
    ' IDisposable
    Private Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here; Check_DBConn stays open after disposal and remains the
        ' caller's to close.
        If disposing Then
        End If
    End Sub
#End Region


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' エラーテーブル設定
    ''' </summary>
    ''' <param name="reader"> </param>
    ''' <param name="eET"> </param>
    ''' <param name="strTableName"> </param>
    ''' <param name="strFieldName"> </param>
    ''' <param name="strValue"> </param>
    ''' <param name="strPassword"> </param>
    ''' <remarks></remarks>
    Public Sub setErrorTable(ByVal reader As OleDb.OleDbDataReader, _
                   ByVal eET As enumErrorType, _
                   ByVal strTableName As String, _
                   ByVal strFieldName As String, _
                   ByVal strValue As String, _
                   Optional ByVal strPassword As String = "")

        Try

            ' Key values come from the reader's current row, so the reader must still be
            ' positioned on the row being checked; a DBNull key becomes an empty string through
            ' ToString.
            Dim strPatientNo As String = String.Empty
            If Not String.IsNullOrEmpty(Check_PatientNo) Then
                strPatientNo = reader(Check_PatientNo).ToString
            End If
            Dim strHspHistoryNO As String = String.Empty
            If Not String.IsNullOrEmpty(Check_HspHistoryNo) Then
                strHspHistoryNO = reader(Check_HspHistoryNo).ToString
            End If
            Dim strChNO As String = String.Empty
            If Not String.IsNullOrEmpty(Check_ChNo) Then
                strChNO = reader(Check_ChNo).ToString
            End If
            ' NewRow only takes the table's schema; the row joins the shared table at the locked
            ' Add at the end, so an exception before then leaves no partial row behind.
            Dim drErrortableRow As DataRow = VELRAVEL010F010.dtErrorTable.NewRow()
            ' Columns are addressed by position in CST_ERRORITEM: positions 1, 7 and 9 (severity,
            ' message, remark) are set per error type below, and the rest are the same for every
            ' type.
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(0)) = "0"
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(2)) = strPatientNo  '患者番号
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(3)) = strHspHistoryNO  '入退院歴番号
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(4)) = strChNO '科歴番号
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(5)) = strTableName  'テーブル名
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(6)) = strFieldName  'フィールド名
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(8)) = strValue  '設定値  
            ' The table type is the first three characters of strTableName, so every caller must
            ' pass a name of at least three characters or Substring throws.
            drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(10)) = strTableName.Substring(0, 3)  'テーブル種類カナ  
            ' Severity E goes to missing department, job-type and kana values and to malformed
            ' time and date values; every other type is W, including LongTimeError, which shares
            ' the malformed-data message with the E types.
            Select Case eET
                Case enumErrorType.DivCdError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "E" 'ｴﾗｰ/注意
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "部門コードが未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
                Case enumErrorType.OpkCdError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "E"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "職種コードが未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
                Case enumErrorType.KnmError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "E"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "カナが未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
                Case enumErrorType.StaffError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "使用者コードが職員マスタに未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
                Case enumErrorType.DiseaseError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "病名が未登録"
                    ' For the name-master checks the remark column gets a not-registered marker,
                    ' while the value column keeps what the caller passed, which those checks
                    ' leave empty.
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "（病名未登録）" '※備考
                Case enumErrorType.OpeNmError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "手術名が未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "（手術名未登録）" '※備考
                Case enumErrorType.CareNmError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "治療処置名が未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "（治療処置名未登録）" '※備考
                Case enumErrorType.TestNmError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "検査名が未登録"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "（検査名未登録）" '※備考
                Case enumErrorType.TimeError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "E" 'ｴﾗｰ/注意
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "データ形式が不正"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
                Case enumErrorType.PasswordError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "パスワードが未登録"
                    ' The remark carries whatever arrives as strPassword; Check_User passes the
                    ' user code there, so the row identifies the account rather than holding a
                    ' password.
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = strPassword '※備考
                Case enumErrorType.V4DateError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "E" 'ｴﾗｰ/注意
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "データ形式が不正"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
                Case enumErrorType.DateFeatureError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "データ形式が不正（未来日）"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考

                Case enumErrorType.LongTimeError
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(1)) = "W"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(7)) = "データ形式が不正"
                    drErrortableRow.Item(VELRAVEL010F010.CST_ERRORITEM(9)) = "" '※備考
            End Select
            ' Checks can run on more than one thread, and DataTable does not support concurrent
            ' writes, so every Add goes through the shared lock object.
            SyncLock (VELRAVEL010F010.SyncLockObject)
                VELRAVEL010F010.dtErrorTable.Rows.Add(drErrortableRow)
            End SyncLock
        Catch ex As Exception
            ' Throw without an argument rethrows the original exception with its stack trace; a
            ' column name missing from the reader surfaces here.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' チェック関連 -職員マスタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_Staff(ByVal reader As OleDb.OleDbDataReader, _
                           ByVal strTableName As String)
        ' The three columns are tested independently, so one staff row can add up to three error
        ' rows; blank, whitespace-only and DBNull values all count as missing.
        Try
            '部門コードのエラーチェック
            If String.IsNullOrWhiteSpace(reader("職員部門コード").ToString) Then
                setErrorTable(reader, enumErrorType.DivCdError, strTableName, "職員部門コード", reader("職員部門コード").ToString, "")
            End If
            '職種コードのエラーチェック
            If String.IsNullOrWhiteSpace(reader("職員職種コード").ToString) Then
                setErrorTable(reader, enumErrorType.OpkCdError, strTableName, "職員職種コード", reader("職員職種コード").ToString, "")
            End If
            '名前（カナ）のエラーチェック
            If String.IsNullOrWhiteSpace(reader("職員名カナ").ToString) Then
                setErrorTable(reader, enumErrorType.KnmError, strTableName, "職員名カナ", reader("職員名カナ").ToString, "")
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' チェック関連 - ログイン認証テーブル
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_User(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Try
            ' Check_DBConn must be set and open; one lookup runs per row, and a missing staff
            ' record is logged with empty field name and value.
            If Not isExistStaff(Check_DBConn, reader("使用者コード").ToString()) Then
                setErrorTable(reader, enumErrorType.StaffError, strTableName, "", "", "")
            End If
            If String.IsNullOrWhiteSpace(reader("パスワード").ToString) Then
                ' The user code fills the strPassword argument, which setErrorTable writes to the
                ' remark column.
                setErrorTable(reader, enumErrorType.PasswordError, strTableName, "パスワード", "", reader("使用者コード").ToString)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' チェック関連 - 病名マスタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_Disease(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Try
            '病名のエラーチェック
            If String.IsNullOrWhiteSpace(reader("病名").ToString) Then
                setErrorTable(reader, enumErrorType.DiseaseError, strTableName, "病名", "", "")
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' チェック関連 - 手術名マスタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_Ope(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Try
            '手術名のエラーチェック
            If String.IsNullOrWhiteSpace(reader("手術名").ToString) Then
                setErrorTable(reader, enumErrorType.OpeNmError, strTableName, "手術名", "", "")
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' チェック関連 - 検査名マスタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_Test(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Try
            '検査名のエラーチェック
            If String.IsNullOrWhiteSpace(reader("検査名").ToString) Then
                setErrorTable(reader, enumErrorType.TestNmError, strTableName, "検査名", "", "")
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' チェック関連 - 治療処置名マスタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_Care(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Try
            '治療処置名のエラーチェック
            If String.IsNullOrWhiteSpace(reader("治療処置名").ToString) Then
                setErrorTable(reader, enumErrorType.CareNmError, strTableName, "治療処置名", "", "")
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' チェック関連 - 救命所要時間
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_LongTime(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Try
            '救命所要時間のエラーチェック
            If Not isLongHourMinutes(reader("救命所要時間").ToString) Then
                setErrorTable(reader, enumErrorType.LongTimeError, strTableName, _
                              "救命所要時間", reader("救命所要時間").ToString, "")
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs two checks on each column listed in Check_DateTime: the parse-and-lower-bound test of
    ''' isV4Date, then the future-date test unless the column is in CST_UNCHECK_FUTURE_DATE. The two
    ''' tests are independent: unparseable text fails both, giving one E row and one W row, while a
    ''' readable date later than now gives only the W row.
    ''' </summary>
    Public Sub Check_V4DateTime(ByVal reader As OleDb.OleDbDataReader, _
                           ByVal strTableName As String)
        Dim bSkipFutureCheck As Boolean
        Dim strItem As String
        Dim strNonCheckFutureDate As String

        Try
            For Each strItem In Check_DateTime
                '日付型のエラーチェック
                If Not isV4Date(reader(strItem).ToString) Then
                    setErrorTable(reader, enumErrorType.V4DateError, strTableName, strItem, reader(strItem).ToString, "")
                End If
                ' 未来日チェック
                bSkipFutureCheck = False
                For Each strNonCheckFutureDate In CST_UNCHECK_FUTURE_DATE
                    If strNonCheckFutureDate = strItem Then
                        bSkipFutureCheck = True
                        Exit For
                    End If
                Next
                If Not bSkipFutureCheck Then
                    If Not isNotFutureDate(reader(strItem).ToString) Then
                        setErrorTable(reader, enumErrorType.DateFeatureError, strTableName, strItem, reader(strItem).ToString, "")
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' チェック関連 - テーブルデータの時間型チェック
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_V4HourMinutes(ByVal reader As OleDb.OleDbDataReader, _
                          ByVal strTableName As String)
        Dim strItem As String
        Try
            ' Each listed column must be blank or exactly HH:mm, per isV4HourMinutes; every
            ' failing column adds its own error row with the raw value.
            For Each strItem In Check_HourMinutes
                If Not isV4HourMinutes(reader(strItem).ToString) Then
                    setErrorTable(reader, enumErrorType.TimeError, strTableName, strItem, reader(strItem).ToString, "")
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' チェック関連 - 職員マスタ存在チェック
    ''' </summary>
    ''' <param name="dbaseConn"></param>
    ''' <param name="strUserCD"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isExistStaff(ByVal dbaseConn As OleDb.OleDbConnection, _
                                 ByVal strUserCD As String) As Boolean
        ' The command comes from the given connection, which must already be open; the result is
        ' True as soon as the query yields one row, and the row's values are never read.
        Dim dbCMD As OleDb.OleDbCommand = dbaseConn.CreateCommand()
        Dim bRet As Boolean = False
        Dim drRead As OleDb.OleDbDataReader = Nothing
        Try
            Dim dbparam As New OleDb.OleDbParameter(CST_PRM_STAFF_CD, strUserCD)
            ' Only the parameter name is formatted into the SQL text; the user code travels
            ' separately as the parameter's value.
            dbCMD.CommandText = String.Format(CST_SELECT_STAFF, CST_PRM_STAFF_CD)

            dbCMD.Parameters.Clear()
            dbCMD.Parameters.Add(dbparam)

            drRead = dbCMD.ExecuteReader()
            If drRead.Read() Then
                bRet = True
            End If

            ' Closing here and clearing the variable lets Finally skip a second Close on success;
            ' on failure Finally closes the reader, and the command is disposed on both paths.
            drRead.Close()
            drRead = Nothing
            Return bRet
        Catch ex As Exception
            Throw
        Finally
            If drRead IsNot Nothing Then
                drRead.Close()
            End If
            dbCMD.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 日付型の確認
    ''' </summary>
    ''' <param name="strDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isV4Date(ByVal strDate As String) As Boolean
        ' Lower bound for accepted dates; TryParse reads with the current culture, and any parsed
        ' value earlier than this cutoff is treated as malformed.
        Dim dtBasicDate As DateTime = New DateTime(1869, 1, 1)
        Try
            ' Empty input counts as valid, so blank date columns never produce error rows.
            If Not String.IsNullOrEmpty(strDate) Then
                Dim dateData As DateTime = Nothing
                If Not DateTime.TryParse(strDate, dateData) OrElse DateTime.Compare(dateData, dtBasicDate) < 0 Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 未来日の確認
    ''' </summary>
    ''' <param name="strDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isNotFutureDate(ByVal strDate As String) As Boolean
        Try
            If Not String.IsNullOrEmpty(strDate) Then
                Dim dateData As DateTime = Nothing
                ' Now is read on every call, so the cutoff advances during a long run; a date-only
                ' value for today parses to midnight and passes, and unparseable text returns
                ' False here as well.
                If Not DateTime.TryParse(strDate, dateData) OrElse DateTime.Compare(dateData, Now) > 0 Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 時刻形式の確認
    ''' </summary>
    ''' <param name="strTime"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isV4HourMinutes(ByVal strTime As String) As Boolean
        Try
            If Not String.IsNullOrEmpty(strTime) Then
                Dim tmp As Integer
                ' Requires exactly five characters: digits at 0-1, a colon at 2 and digits at 3-4.
                ' So 08:30 passes, 8:30 fails on length and 08-30 on the colon. Neither part has
                ' an upper bound, so 25:75 passes, while the tmp < 0 tests reject forms such as
                ' -1:00.
                If _
                        strTime.Length <> 5 OrElse Not Integer.TryParse(strTime.Substring(0, 2), tmp) OrElse tmp < 0 OrElse _
                        Not strTime.Substring(2, 1) = ":" OrElse Not Integer.TryParse(strTime.Substring(3, 2), tmp) OrElse tmp < 0 Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 救命所用時間形式の確認
    ''' </summary>
    ''' <param name="strTime"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isLongHourMinutes(ByVal strTime As String) As Boolean
        Dim tmp As Integer
        Dim strResult() As String
        Try
            ' Empty input skips the test and returns True.
            If Not String.IsNullOrEmpty(strTime) Then
                ' Split returns a single part when there is no colon, so 130 fails the two-part
                ' test; 2:30 and 125:05 pass, 2:5 fails the two-digit minute rule, and 1:2:30
                ' fails on part count.
                strResult = strTime.Split(":"c)
                '半角数字の時間形式(H:mm)をチェック

                If strTime.IndexOf(":") >= 0 AndAlso strResult.Length = 2 AndAlso _
                   Integer.TryParse(strResult(0), tmp) AndAlso _
                   Integer.TryParse(strResult(1), tmp) AndAlso _
                   strResult(1).Length = 2 Then
                Else
                    Return False
                End If

            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
End Namespace
