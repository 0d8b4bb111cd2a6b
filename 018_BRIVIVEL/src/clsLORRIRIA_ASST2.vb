' Gives callers read, delete and insert access to LORRIRIA_ASST2 rows through the TELREMEX clsDB
' helper. Every statement is constant SQL text with named, typed parameters bound by name. Each
' read comes as a pair: the overload without a db opens a clsDB from clsSysMst.ctlConfigData,
' delegates to the overload that takes one, and disposes it when that returns. Reads fill either
' an ArrayList of datLORRIRIA_ASST2_OneRec objects or a DataTable through the Da-suffixed clsDB
' calls. Private chkParam overloads guard the key arguments, adding one key column at each step.
' Inserts skip records whose content columns are all blank and stamp the audit columns unless told
' to keep them.
Imports TELREMEX

''' <summary>
''' Reads, deletes and inserts LORRIRIA_ASST2 rows. A row's key is PATIENT_NO, HSP_HISTORY_NO and CH_NO.
''' Write methods always use a clsDB supplied by the caller. Read methods either open their own
''' connection or use the caller's one.
''' </summary>
Public NotInheritable Class clsLORRIRIA_ASST2
    Implements IDisposable

    ''' <summary>
    ''' Only Dispose(Boolean) reads or sets this flag. The class has no other field, so the flag
    ''' just records that Dispose has run.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Does nothing beyond setting the flag, and the disposing argument is never read. Each clsDB
    ''' opened by the read methods is disposed by its own Using block, not here.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' The branch is empty, so a second Dispose call has no further effect.
        If Not Me.disposed Then
        End If
        ' Set unconditionally, so the flag is True after any Dispose call, first or repeated.
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Public IDisposable entry point, so callers can wrap an instance in a Using block in the
    ''' usual way.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Usual IDisposable pattern: once Dispose(True) has run, the object is taken off the
        ' finalization queue.
        System.GC.SuppressFinalize(Me)
    End Sub


#Region "内部関数"

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        Try

            ' Single-key check, used before deleting all of a patient's rows. A patient number
            ' that is Nothing, empty or only spaces, for example "   ", fails. Any other string
            ' passes, because no length or format is checked.
            If String.IsNullOrWhiteSpace(pPatientNo) Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its original stack trace. The
            ' Try/Catch blocks throughout this class therefore pass failures to the caller
            ' unchanged and do not log, wrap or convert them.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        Try

            ' Adds the history number to the patient check. OrElse makes a bad patient number fail
            ' before the number is looked at, and zero or negative numbers also fail. For example,
            ' ("P1", 0) returns False and ("P1", 1) returns True.
            If chkParam(pPatientNo) = False OrElse pHspHistoryNo <= 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        Try

            ' Full-key check: runs the two-argument overload, then rejects a CH_NO of zero or
            ' below. For example, ("P1", 2, 0) is False and ("P1", 2, 5) is True. The one-row read
            ' and the one-row delete use this form.
            If chkParam(pPatientNo, pHspHistoryNo) = False OrElse pChNo <= 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "データ取得処理(ArrayList)"

    ''' <summary>
    ''' 患者の１入退院分の補足項目２情報を取得(ArrayList)
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    Public Function getAsst2Hsp(ByVal pPatientNo As String _
                              , ByVal pHspHistoryNo As Integer _
                              ) As ArrayList

        Try
            ' Opens a clsDB that this call owns. The Using block disposes it after the inner call
            ' returns or throws, and by then the returned ArrayList is already filled.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' All checking and querying happen in the overload below, so both overloads behave
                ' the same way, including returning Nothing for invalid keys.
                Return getAsst2Hsp(db, pPatientNo, pHspHistoryNo)

            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 患者の１入退院分の補足項目２情報を取得(ArrayList)
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    Public Function getAsst2Hsp(ByVal db As clsDB _
                              , ByVal pPatientNo As String _
                              , ByVal pHspHistoryNo As Integer _
                              ) As ArrayList
        Dim rtn As ArrayList = Nothing
        Dim cnt As Long = 0
        Try
            ' The list is created before the key check, but an invalid key still returns Nothing,
            ' not this empty list. Callers must handle Nothing (bad arguments) as well as an empty
            ' list (no matching rows).
            rtn = New ArrayList

            ' Only PATIENT_NO and HSP_HISTORY_NO are checked because CH_NO is not part of this
            ' query. For example, a history number of 0 returns Nothing without running any SQL.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then
                Return Nothing
            End If

            ' Selects every stored column for one patient and one history number. ORDER BY CH_NO
            ' DESC puts the highest CH_NO first, so rows numbered 1, 2 and 3 come back as 3, 2, 1,
            ' and rtn(0) holds CH_NO 3. The False second argument is passed the same way in every
            ' setSQL call in the class.
            db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEXT1, TEXT2, TEXT3, TEXT4, TEXT5, TEXT6, TEXT7, TEXT8, TEXT9, TEXT10, TEXT11, TEXT12, NUMBER1, NUMBER2, NUMBER3, NUMBER4, NUMBER5, NUMBER6, NUMBER7, NUMBER8, NUMBER9, NUMBER10, NUMBER11, NUMBER12, DATE1, DATE2, DATE3, DATE4, DATE5, DATE6, DATE7, DATE8, DATE9, DATE10, DATE11, DATE12, " & _
                        "COMBO1, COMBO2, COMBO3, COMBO4, COMBO5, COMBO6, COMBO7, COMBO8, COMBO9, COMBO10, COMBO11, COMBO12, TEXT13, TEXT14, TEXT15, TEXT16, TEXT17, TEXT18, TEXT19, TEXT20, TEXT21, TEXT22, TEXT23, TEXT24, TEXT25, TEXT26, TEXT27, TEXT28, TEXT29, TEXT30, " & _
                        "NUMBER13, NUMBER14, NUMBER15, NUMBER16, NUMBER17, NUMBER18, NUMBER19, NUMBER20, NUMBER21, NUMBER22, NUMBER23, NUMBER24, NUMBER25, NUMBER26, NUMBER27, NUMBER28, NUMBER29, NUMBER30, " & _
                        "COMBO13, COMBO14, COMBO15, COMBO16, COMBO17, COMBO18, COMBO19, COMBO20, COMBO21, COMBO22, COMBO23, COMBO24, COMBO25, COMBO26, COMBO27, COMBO28, COMBO29, COMBO30, COMBO31, COMBO32, COMBO33, COMBO34, COMBO35, COMBO36, " & _
                        "LASTUPDUSER_CD, LASTUPD_DT" & _
                        " FROM LORRIRIA_ASST2" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " ORDER BY CH_NO DESC", False)

            ' Parameters are typed here: the patient number as NVarChar, the history number as
            ' Numeric. Every method in this class calls setSQL first, sets each value only after
            ' the setParam of the same name, and calls the execute method last, all on the same
            ' db.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)

            ' Values are bound by name rather than joined into the SQL text, so the statement text
            ' stays the same whatever the patient number contains. Integer values here take an
            ' extra False argument and string values use the two-argument form, and this holds
            ' throughout the class.
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' Each row is mapped into a datLORRIRIA_ASST2_OneRec and appended to rtn. The row count
            ' itself is not used.
            cnt = db.execQuery(GetType(datLORRIRIA_ASST2_OneRec), rtn, True)

            ' rtn holds the mapped records in CH_NO-descending order. When nothing matched, it is
            ' the empty list created above.
            Return rtn

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "データ取得処理(DataTable)"

    ''' <summary>
    ''' 患者の１入退院分の補足項目２情報を取得(Datatable)
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    Public Function getAsst2HspDa(ByVal pPatientNo As String _
                                , ByVal pHspHistoryNo As Integer _
                                ) As DataTable

        Try
            ' Same pattern as getAsst2Hsp, but the result is a DataTable filled through clsDB's
            ' Da-suffixed methods instead of a list of record objects.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The table is filled before the Using block disposes db, so the caller gets a
                ' complete DataTable.
                Return getAsst2HspDa(db, pPatientNo, pHspHistoryNo)

            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 患者の１入退院分の補足項目２情報を取得(Datatable)
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    Public Function getAsst2HspDa(ByVal db As clsDB _
                                , ByVal pPatientNo As String _
                                , ByVal pHspHistoryNo As Integer _
                                ) As DataTable
        Dim dt As DataTable = Nothing
        Try
            ' dt starts as a new, empty DataTable and is handed to execQueryDa. This overload
            ' makes no chkParam call, so a blank patient number or a history number of 0 goes to
            ' the query unchanged. The caller then receives whatever execQueryDa leaves in dt, not
            ' the Nothing the ArrayList overload returns for a bad key.
            dt = New DataTable

            'SQL生成
            db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEXT1, TEXT2, TEXT3, TEXT4, TEXT5, TEXT6, TEXT7, TEXT8, TEXT9, TEXT10, TEXT11, TEXT12, NUMBER1, NUMBER2, NUMBER3, NUMBER4, NUMBER5, NUMBER6, NUMBER7, NUMBER8, NUMBER9, NUMBER10, NUMBER11, NUMBER12, DATE1, DATE2, DATE3, DATE4, DATE5, DATE6, DATE7, DATE8, DATE9, DATE10, DATE11, DATE12, " & _
                        "COMBO1, COMBO2, COMBO3, COMBO4, COMBO5, COMBO6, COMBO7, COMBO8, COMBO9, COMBO10, COMBO11, COMBO12, TEXT13, TEXT14, TEXT15, TEXT16, TEXT17, TEXT18, TEXT19, TEXT20, TEXT21, TEXT22, TEXT23, TEXT24, TEXT25, TEXT26, TEXT27, TEXT28, TEXT29, TEXT30, " & _
                        "NUMBER13, NUMBER14, NUMBER15, NUMBER16, NUMBER17, NUMBER18, NUMBER19, NUMBER20, NUMBER21, NUMBER22, NUMBER23, NUMBER24, NUMBER25, NUMBER26, NUMBER27, NUMBER28, NUMBER29, NUMBER30, " & _
                        "COMBO13, COMBO14, COMBO15, COMBO16, COMBO17, COMBO18, COMBO19, COMBO20, COMBO21, COMBO22, COMBO23, COMBO24, COMBO25, COMBO26, COMBO27, COMBO28, COMBO29, COMBO30, COMBO31, COMBO32, COMBO33, COMBO34, COMBO35, COMBO36, " & _
                        "LASTUPDUSER_CD, LASTUPD_DT" & _
                        " FROM LORRIRIA_ASST2" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " ORDER BY CH_NO DESC", False)

            'SQL パラメータ
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The Da calls take the same names, types and extra False argument as the ArrayList
            ' path. The SQL text is duplicated between the two paths, so a change to one query or
            ' parameter list must be repeated in the other.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)

            'SQL バリュー
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            'SQL 実行
            db.execQueryDa(dt)

            ' The table is returned even when no rows matched; only an exception stops it from
            ' reaching the caller.
            Return dt

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "読込処理(１Rec Object)"

    ''' <summary>
    ''' 患者の補足項目２情報を取得(１レコード)
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <param name="pChNo">列番号</param>
    Public Function getAsst2OneRec(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                                 ) As datLORRIRIA_ASST2_OneRec

        Try
            ' Opens its own clsDB for the single-row read and disposes it once the delegated call
            ' has mapped the record.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Key checking, querying and the choice between a record and Nothing all happen in
                ' the db overload.
                Return getAsst2OneRec(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 患者の補足項目２情報を取得(１レコード)
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <param name="pChNo">列番号</param>
    Public Function getAsst2OneRec(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                                 ) As datLORRIRIA_ASST2_OneRec
        ' rtn stays Nothing unless the query reports at least one row.
        Dim rtn As datLORRIRIA_ASST2_OneRec = Nothing
        Dim tmpRtn As ArrayList = Nothing
        Dim cnt As Long = 0
        Try
            ' execQuery fills a list, so the single-row read collects into this temporary
            ' ArrayList and then takes its first element.
            tmpRtn = New ArrayList

            ' All three key parts are required. For example, ("P1", 2, 0) returns Nothing without
            ' querying. Nothing is also returned when no row exists, so the return value does not
            ' tell a bad key apart from an absent row.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                Return Nothing
            End If

            'SQL生成
            db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEXT1, TEXT2, TEXT3, TEXT4, TEXT5, TEXT6, TEXT7, TEXT8, TEXT9, TEXT10, TEXT11, TEXT12, NUMBER1, NUMBER2, NUMBER3, NUMBER4, NUMBER5, NUMBER6, NUMBER7, NUMBER8, NUMBER9, NUMBER10, NUMBER11, NUMBER12, DATE1, DATE2, DATE3, DATE4, DATE5, DATE6, DATE7, DATE8, DATE9, DATE10, DATE11, DATE12, " & _
                        "COMBO1, COMBO2, COMBO3, COMBO4, COMBO5, COMBO6, COMBO7, COMBO8, COMBO9, COMBO10, COMBO11, COMBO12, TEXT13, TEXT14, TEXT15, TEXT16, TEXT17, TEXT18, TEXT19, TEXT20, TEXT21, TEXT22, TEXT23, TEXT24, TEXT25, TEXT26, TEXT27, TEXT28, TEXT29, TEXT30, " & _
                        "NUMBER13, NUMBER14, NUMBER15, NUMBER16, NUMBER17, NUMBER18, NUMBER19, NUMBER20, NUMBER21, NUMBER22, NUMBER23, NUMBER24, NUMBER25, NUMBER26, NUMBER27, NUMBER28, NUMBER29, NUMBER30, " & _
                        "COMBO13, COMBO14, COMBO15, COMBO16, COMBO17, COMBO18, COMBO19, COMBO20, COMBO21, COMBO22, COMBO23, COMBO24, COMBO25, COMBO26, COMBO27, COMBO28, COMBO29, COMBO30, COMBO31, COMBO32, COMBO33, COMBO34, COMBO35, COMBO36, " & _
                        "LASTUPDUSER_CD, LASTUPD_DT" & _
                        " FROM LORRIRIA_ASST2" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO", False)

            'SQL パラメータ
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' CH_NO is bound as a third Numeric parameter so the WHERE clause matches the full key
            ' rather than every CH_NO under the history number.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)

            'SQL バリュー
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' CH_NO takes the same extra False argument as the other integer values.
            db.setVal("@CH_NO", pChNo, False)

            'SQL 実行
            cnt = db.execQuery(GetType(datLORRIRIA_ASST2_OneRec), tmpRtn, True)

            ' cnt is the row count reported by execQuery. With the full key in the WHERE clause,
            ' one row is the expected case. If more came back, only tmpRtn(0) would be used. A
            ' count of 0 leaves the result as Nothing.
            If cnt > 0 Then
                'レコード有の場合
                rtn = DirectCast(tmpRtn(0), datLORRIRIA_ASST2_OneRec)
            Else
                'レコード無の場合
                rtn = Nothing
            End If

            ' The caller gets either the one mapped record or Nothing. No exception is raised for
            ' an absent row.
            Return rtn

        Catch ex As Exception
            Throw
        Finally
            ' Finally runs on every exit, including the early Return Nothing and an exception. It
            ' drops only the local reference to the temporary list, and the returned record stays
            ' reachable through rtn.
            tmpRtn = Nothing
        End Try

    End Function

#End Region

#Region "読込処理(１Rec DataTable)"

    ''' <summary>
    ''' 患者の補足項目２情報を取得(１レコード)
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <param name="pChNo">列番号</param>
    Public Function getAsst2OneRecDa(ByVal pPatientNo As String _
                                   , ByVal pHspHistoryNo As Integer _
                                   , ByVal pChNo As Integer _
                                   ) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Delegates to the DataTable overload, which fills the table before db is disposed
                ' here.
                Return getAsst2OneRecDa(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 患者の補足項目２情報を取得(１レコード)
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <param name="pChNo">列番号</param>
    Public Function getAsst2OneRecDa(ByVal db As clsDB _
                                   , ByVal pPatientNo As String _
                                   , ByVal pHspHistoryNo As Integer _
                                   , ByVal pChNo As Integer _
                                   ) As DataTable
        Dim dt As DataTable = Nothing
        Try
            ' As in getAsst2HspDa, no chkParam call is made, so a CH_NO of 0 or a blank patient
            ' number still runs the query. The result is whatever table execQueryDa leaves in dt.
            dt = New DataTable

            'SQL生成
            db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEXT1, TEXT2, TEXT3, TEXT4, TEXT5, TEXT6, TEXT7, TEXT8, TEXT9, TEXT10, TEXT11, TEXT12, NUMBER1, NUMBER2, NUMBER3, NUMBER4, NUMBER5, NUMBER6, NUMBER7, NUMBER8, NUMBER9, NUMBER10, NUMBER11, NUMBER12, DATE1, DATE2, DATE3, DATE4, DATE5, DATE6, DATE7, DATE8, DATE9, DATE10, DATE11, DATE12, " & _
                        "COMBO1, COMBO2, COMBO3, COMBO4, COMBO5, COMBO6, COMBO7, COMBO8, COMBO9, COMBO10, COMBO11, COMBO12, TEXT13, TEXT14, TEXT15, TEXT16, TEXT17, TEXT18, TEXT19, TEXT20, TEXT21, TEXT22, TEXT23, TEXT24, TEXT25, TEXT26, TEXT27, TEXT28, TEXT29, TEXT30, " & _
                        "NUMBER13, NUMBER14, NUMBER15, NUMBER16, NUMBER17, NUMBER18, NUMBER19, NUMBER20, NUMBER21, NUMBER22, NUMBER23, NUMBER24, NUMBER25, NUMBER26, NUMBER27, NUMBER28, NUMBER29, NUMBER30, " & _
                        "COMBO13, COMBO14, COMBO15, COMBO16, COMBO17, COMBO18, COMBO19, COMBO20, COMBO21, COMBO22, COMBO23, COMBO24, COMBO25, COMBO26, COMBO27, COMBO28, COMBO29, COMBO30, COMBO31, COMBO32, COMBO33, COMBO34, COMBO35, COMBO36, " & _
                        "LASTUPDUSER_CD, LASTUPD_DT" & _
                        " FROM LORRIRIA_ASST2" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO", False)

            'SQL パラメータ
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
            ' These names must match the three @ placeholders in the setSQLDa text exactly,
            ' because each value is bound by name.
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbNumeric)

            'SQL バリュー
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' CH_NO is passed with the extra False argument, as every integer value in this class
            ' is.
            db.setValDa("@CH_NO", pChNo, False)

            'SQL 実行
            db.execQueryDa(dt)

            ' The row count is not checked here, so a caller expecting one record must look at
            ' dt.Rows itself.
            Return dt

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "削除処理"

    ''' <summary>
    ''' 患者の補足項目２情報を削除
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    Public Sub execDelAsst2Patient(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 )

        ' The debug log entry is written before the Try block and before the key check, so it
        ' appears even when the call returns without deleting anything. The assembly, class and
        ' method names come from reflection, and the labels and message are fixed text.
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "補足項目２情報アクセスクラス", "１患者分の補足項目２情報を削除 Start")

        Try

            ' A patient number that fails chkParam ends the call silently: no SQL runs and nothing
            ' signals the caller. Otherwise every row of the patient is deleted, across all
            ' history numbers and CH_NO values.
            If chkParam(pPatientNo) = False Then
                Exit Sub
            End If

            'SQL生成
            db.setSQL("DELETE FROM LORRIRIA_ASST2" & _
                      " WHERE PATIENT_NO = @PATIENT_NO", False)

            'SQL パラメータ
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            'SQLバリュー
            db.setVal("@PATIENT_NO", pPatientNo)

            'SQL実行
            db.execNonQuery(False)

        Catch ex As Exception
            ' Failures reach the caller unchanged. This method never opens, commits or disposes
            ' db, so any rollback or cleanup is left to the code that supplied it.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 患者の１入退院分の補足項目２情報を削除
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    Public Sub execDelAsst2Hsp(ByVal db As clsDB _
                             , ByVal pPatientNo As String _
                             , ByVal pHspHistoryNo As Integer _
                             )

        ' Debug entry log, written before validation, with its own message so the log shows which
        ' delete scope was requested.
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "補足項目２情報アクセスクラス", "１入退院分の補足項目２情報を削除 Start")

        Try

            ' A positive history number is required as well as the patient number. With history
            ' number 0 the method returns before any SQL runs, so it never widens into a delete of
            ' all the patient's rows.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then
                Exit Sub
            End If

            'SQL生成
            db.setSQL("DELETE FROM LORRIRIA_ASST2" & _
                      " WHERE PATIENT_NO = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

            'SQL パラメータ
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Binding the history number limits the delete to that one history number. Every CH_NO
            ' row under it is removed.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)

            'SQLバリュー
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The value execNonQuery returns is discarded, so the caller learns nothing about how
            ' many rows were removed, even when none matched.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            'SQL実行
            db.execNonQuery(False)


        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 患者の補足項目２情報を削除
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <param name="pChNo">列番号</param>
    Public Sub execDelAsst2OneRec(ByVal db As clsDB _
                                , ByVal pPatientNo As String _
                                , ByVal pHspHistoryNo As Integer _
                                , ByVal pChNo As Integer _
                                )

        ' Debug entry log for the one-row delete, written before the key check like the other
        ' write methods.
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "補足項目２情報アクセスクラス", "補足項目２情報１データを削除 Start")

        Try

            ' All three key parts must pass. A CH_NO of zero or below exits without SQL, so this
            ' method only ever deletes rows that match the full key.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                Exit Sub
            End If

            'SQL生成
            db.setSQL("DELETE FROM LORRIRIA_ASST2" & _
                      " WHERE PATIENT_NO = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " AND CH_NO = @CH_NO", False)

            'SQL パラメータ
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
            ' CH_NO is typed Numeric here, the same type the read methods use for it.
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)

            'SQLバリュー
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The three bound values match the three WHERE conditions. Dropping one from both
            ' places would widen the delete to a whole history number.
            db.setVal("@CH_NO", pChNo, False)

            'SQL実行
            db.execNonQuery(False)


        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "挿入処理"

    ''' <summary>
    ''' 補足項目２情報を１データ追加する
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pAsst2Rec">補足項目２情報(１レコード)</param>
    Public Function execInsAsst2OneRec(ByVal db As clsDB _
                                     , ByVal pAsst2Rec As datLORRIRIA_ASST2_OneRec _
                                     ) As Integer

        Try
            ' This form always refreshes the audit columns. It passes bLastUpdate = True, so
            ' LASTUPDUSER_CD gets the current login ID and LASTUPD_DT the current time, whatever
            ' the record holds.
            Return execInsAsst2OneRec(db, pAsst2Rec, True)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 補足項目２情報を１データ追加する
    ''' </summary>
    ''' <param name="db">呼び出し元管理のDBオブジェクト</param>
    ''' <param name="pAsst2Rec">補足項目２情報(１レコード)</param>
    ''' <param name="bLastUpdate">True:最終更新日時を変更する</param>
    Public Function execInsAsst2OneRec(ByVal db As clsDB _
                                     , ByVal pAsst2Rec As datLORRIRIA_ASST2_OneRec _
                                     , ByVal bLastUpdate As Boolean _
                                     ) As Integer

        ' Logged on entry, before the Nothing check, so a call with no record still leaves a debug
        ' entry.
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "補足項目２情報アクセスクラス", "補足項目２情報１データを追加 Start")

        Try

            ' A record of Nothing returns 0 without running SQL. The content check below also
            ' returns 0, so a 0 result does not say which case occurred.
            If pAsst2Rec Is Nothing Then
                Return 0
            End If

            ' isCheck stays False throughout. Inside the If, each "isCheck = ..." is an equality
            ' test, not an assignment.
            Dim isCheck As Boolean = False
            ' Returns 0 when every TEXT, NUMBER, DATE and COMBO field is empty. Each term, such as
            ' False = IsNullOrEmpty(x) or False = Not x.HasValue, is True when that field holds
            ' something. OrElse stops at the first such field, and Not turns "something is filled"
            ' into "skip". Example: with only NUMBER5 = 0 set, the chain turns True at NUMBER5,
            ' Not gives False and the insert goes ahead. With everything blank, every term is
            ' False, Not gives True and 0 is returned. Whitespace-only text and a numeric 0 both
            ' count as content.
            If Not ((isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT1)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT2)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT3)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT4)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT5)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT6)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT7)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT8)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT9)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT10)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT11)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT12)) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER1.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER2.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER3.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER4.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER5.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER6.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER7.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER8.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER9.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER10.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER11.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER12.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE1.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE2.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE3.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE4.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE5.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE6.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE7.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE8.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE9.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE10.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE11.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.DATE12.HasValue) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO1)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO2)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO3)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO4)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO5)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO6)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO7)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO8)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO9)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO10)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO11)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO12)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT13)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT14)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT15)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT16)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT17)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT18)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT19)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT20)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT21)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT22)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT23)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT24)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT25)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT26)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT27)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT28)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT29)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.TEXT30)) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER13.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER14.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER15.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER16.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER17.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER18.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER19.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER20.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER21.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER22.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER23.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER24.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER25.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER26.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER27.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER28.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER29.HasValue) OrElse _
               (isCheck = Not pAsst2Rec.NUMBER30.HasValue) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO13)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO14)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO15)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO16)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO17)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO18)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO19)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO20)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO21)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO22)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO23)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO24)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO25)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO26)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO27)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO28)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO29)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO30)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO31)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO32)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO33)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO34)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO35)) OrElse _
               (isCheck = String.IsNullOrEmpty(pAsst2Rec.COMBO36))) Then
                ' The key and audit fields are left out of this test, so a record that carries a
                ' key but no content is never written.
                Return 0
            End If

            'SQL生成
            db.setSQL("INSERT INTO LORRIRIA_ASST2" & _
                      " (" & _
                      " PATIENT_NO" & _
                      ", HSP_HISTORY_NO" & _
                      ", CH_NO" & _
                      ", TEXT1" & _
                      ", TEXT2" & _
                      ", TEXT3" & _
                      ", TEXT4" & _
                      ", TEXT5" & _
                      ", TEXT6" & _
                      ", TEXT7" & _
                      ", TEXT8" & _
                      ", TEXT9" & _
                      ", TEXT10" & _
                      ", TEXT11" & _
                      ", TEXT12" & _
                      ", NUMBER1" & _
                      ", NUMBER2" & _
                      ", NUMBER3" & _
                      ", NUMBER4" & _
                      ", NUMBER5" & _
                      ", NUMBER6" & _
                      ", NUMBER7" & _
                      ", NUMBER8" & _
                      ", NUMBER9" & _
                      ", NUMBER10" & _
                      ", NUMBER11" & _
                      ", NUMBER12" & _
                      ", DATE1" & _
                      ", DATE2" & _
                      ", DATE3" & _
                      ", DATE4" & _
                      ", DATE5" & _
                      ", DATE6" & _
                      ", DATE7" & _
                      ", DATE8" & _
                      ", DATE9" & _
                      ", DATE10" & _
                      ", DATE11" & _
                      ", DATE12" & _
                      ", COMBO1" & _
                      ", COMBO2" & _
                      ", COMBO3" & _
                      ", COMBO4" & _
                      ", COMBO5" & _
                      ", COMBO6" & _
                      ", COMBO7" & _
                      ", COMBO8" & _
                      ", COMBO9" & _
                      ", COMBO10" & _
                      ", COMBO11" & _
                      ", COMBO12" & _
                      ", TEXT13" & _
                      ", TEXT14" & _
                      ", TEXT15" & _
                      ", TEXT16" & _
                      ", TEXT17" & _
                      ", TEXT18" & _
                      ", TEXT19" & _
                      ", TEXT20" & _
                      ", TEXT21" & _
                      ", TEXT22" & _
                      ", TEXT23" & _
                      ", TEXT24" & _
                      ", TEXT25" & _
                      ", TEXT26" & _
                      ", TEXT27" & _
                      ", TEXT28" & _
                      ", TEXT29" & _
                      ", TEXT30" & _
                      ", NUMBER13" & _
                      ", NUMBER14" & _
                      ", NUMBER15" & _
                      ", NUMBER16" & _
                      ", NUMBER17" & _
                      ", NUMBER18" & _
                      ", NUMBER19" & _
                      ", NUMBER20" & _
                      ", NUMBER21" & _
                      ", NUMBER22" & _
                      ", NUMBER23" & _
                      ", NUMBER24" & _
                      ", NUMBER25" & _
                      ", NUMBER26" & _
                      ", NUMBER27" & _
                      ", NUMBER28" & _
                      ", NUMBER29" & _
                      ", NUMBER30" & _
                      ", COMBO13" & _
                      ", COMBO14" & _
                      ", COMBO15" & _
                      ", COMBO16" & _
                      ", COMBO17" & _
                      ", COMBO18" & _
                      ", COMBO19" & _
                      ", COMBO20" & _
                      ", COMBO21" & _
                      ", COMBO22" & _
                      ", COMBO23" & _
                      ", COMBO24" & _
                      ", COMBO25" & _
                      ", COMBO26" & _
                      ", COMBO27" & _
                      ", COMBO28" & _
                      ", COMBO29" & _
                      ", COMBO30" & _
                      ", COMBO31" & _
                      ", COMBO32" & _
                      ", COMBO33" & _
                      ", COMBO34" & _
                      ", COMBO35" & _
                      ", COMBO36" & _
                      ", LASTUPDUSER_CD" & _
                      ", LASTUPD_DT" & _
                      ") VALUES (" & _
                      "@PATIENT_NO" & _
                      ",@HSP_HISTORY_NO" & _
                      ",@CH_NO" & _
                      ",@TEXT1" & _
                      ",@TEXT2" & _
                      ",@TEXT3" & _
                      ",@TEXT4" & _
                      ",@TEXT5" & _
                      ",@TEXT6" & _
                      ",@TEXT7" & _
                      ",@TEXT8" & _
                      ",@TEXT9" & _
                      ",@TEXT10" & _
                      ",@TEXT11" & _
                      ",@TEXT12" & _
                      ",@NUMBER1" & _
                      ",@NUMBER2" & _
                      ",@NUMBER3" & _
                      ",@NUMBER4" & _
                      ",@NUMBER5" & _
                      ",@NUMBER6" & _
                      ",@NUMBER7" & _
                      ",@NUMBER8" & _
                      ",@NUMBER9" & _
                      ",@NUMBER10" & _
                      ",@NUMBER11" & _
                      ",@NUMBER12" & _
                      ",@DATE1" & _
                      ",@DATE2" & _
                      ",@DATE3" & _
                      ",@DATE4" & _
                      ",@DATE5" & _
                      ",@DATE6" & _
                      ",@DATE7" & _
                      ",@DATE8" & _
                      ",@DATE9" & _
                      ",@DATE10" & _
                      ",@DATE11" & _
                      ",@DATE12" & _
                      ",@COMBO1" & _
                      ",@COMBO2" & _
                      ",@COMBO3" & _
                      ",@COMBO4" & _
                      ",@COMBO5" & _
                      ",@COMBO6" & _
                      ",@COMBO7" & _
                      ",@COMBO8" & _
                      ",@COMBO9" & _
                      ",@COMBO10" & _
                      ",@COMBO11" & _
                      ",@COMBO12" & _
                      ",@TEXT13" & _
                      ",@TEXT14" & _
                      ",@TEXT15" & _
                      ",@TEXT16" & _
                      ",@TEXT17" & _
                      ",@TEXT18" & _
                      ",@TEXT19" & _
                      ",@TEXT20" & _
                      ",@TEXT21" & _
                      ",@TEXT22" & _
                      ",@TEXT23" & _
                      ",@TEXT24" & _
                      ",@TEXT25" & _
                      ",@TEXT26" & _
                      ",@TEXT27" & _
                      ",@TEXT28" & _
                      ",@TEXT29" & _
                      ",@TEXT30" & _
                      ",@NUMBER13" & _
                      ",@NUMBER14" & _
                      ",@NUMBER15" & _
                      ",@NUMBER16" & _
                      ",@NUMBER17" & _
                      ",@NUMBER18" & _
                      ",@NUMBER19" & _
                      ",@NUMBER20" & _
                      ",@NUMBER21" & _
                      ",@NUMBER22" & _
                      ",@NUMBER23" & _
                      ",@NUMBER24" & _
                      ",@NUMBER25" & _
                      ",@NUMBER26" & _
                      ",@NUMBER27" & _
                      ",@NUMBER28" & _
                      ",@NUMBER29" & _
                      ",@NUMBER30" & _
                      ",@COMBO13" & _
                      ",@COMBO14" & _
                      ",@COMBO15" & _
                      ",@COMBO16" & _
                      ",@COMBO17" & _
                      ",@COMBO18" & _
                      ",@COMBO19" & _
                      ",@COMBO20" & _
                      ",@COMBO21" & _
                      ",@COMBO22" & _
                      ",@COMBO23" & _
                      ",@COMBO24" & _
                      ",@COMBO25" & _
                      ",@COMBO26" & _
                      ",@COMBO27" & _
                      ",@COMBO28" & _
                      ",@COMBO29" & _
                      ",@COMBO30" & _
                      ",@COMBO31" & _
                      ",@COMBO32" & _
                      ",@COMBO33" & _
                      ",@COMBO34" & _
                      ",@COMBO35" & _
                      ",@COMBO36" & _
                      ",@LASTUPDUSER_CD" & _
                      ",@LASTUPD_DT" & _
                      ")", False)

            'SQL パラメータ
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' From here on, each parameter is declared and immediately given its value, in the
            ' column order of the INSERT. Every @name must match a placeholder in the VALUES list.
            ' Key fields are bound exactly as the record holds them, with no chkParam check. This
            ' class has no existence check or update, so replacing a row takes execDelAsst2OneRec
            ' followed by this insert.
            db.setVal("@PATIENT_NO", pAsst2Rec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
            ' HSP_HISTORY_NO and CH_NO use the three-argument setVal with False, as integer values
            ' do in the read methods.
            db.setVal("@HSP_HISTORY_NO", pAsst2Rec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
            db.setVal("@CH_NO", pAsst2Rec.CH_NO, False)
            ' Text columns are passed straight from the record. Unlike NUMBER and DATE, they get
            ' no default substitution, so an empty TEXT field goes to setVal as it is.
            db.setParam("@TEXT1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT1", pAsst2Rec.TEXT1)
            db.setParam("@TEXT2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT2", pAsst2Rec.TEXT2)
            db.setParam("@TEXT3", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT3", pAsst2Rec.TEXT3)
            db.setParam("@TEXT4", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT4", pAsst2Rec.TEXT4)
            db.setParam("@TEXT5", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT5", pAsst2Rec.TEXT5)
            db.setParam("@TEXT6", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT6", pAsst2Rec.TEXT6)
            db.setParam("@TEXT7", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT7", pAsst2Rec.TEXT7)
            db.setParam("@TEXT8", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT8", pAsst2Rec.TEXT8)
            db.setParam("@TEXT9", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT9", pAsst2Rec.TEXT9)
            db.setParam("@TEXT10", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT10", pAsst2Rec.TEXT10)
            db.setParam("@TEXT11", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT11", pAsst2Rec.TEXT11)
            db.setParam("@TEXT12", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT12", pAsst2Rec.TEXT12)
            db.setParam("@NUMBER1", clsDB.Enum_dbType.dbNumeric)
            ' NUMBER fields are nullable on the record. A present value is bound with the extra
            ' False argument, and a missing one is written as 0 through the two-argument setVal.
            If pAsst2Rec.NUMBER1.HasValue Then
                db.setVal("@NUMBER1", pAsst2Rec.NUMBER1.Value, False)
            Else
                ' Because a missing number is stored as 0, the database row holds 0 in both cases
                ' and does not show whether the number was ever set.
                db.setVal("@NUMBER1", 0)
            End If
            db.setParam("@NUMBER2", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER2.HasValue Then
                db.setVal("@NUMBER2", pAsst2Rec.NUMBER2.Value, False)
            Else
                db.setVal("@NUMBER2", 0)
            End If
            db.setParam("@NUMBER3", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER3.HasValue Then
                db.setVal("@NUMBER3", pAsst2Rec.NUMBER3.Value, False)
            Else
                db.setVal("@NUMBER3", 0)
            End If
            db.setParam("@NUMBER4", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER4.HasValue Then
                db.setVal("@NUMBER4", pAsst2Rec.NUMBER4.Value, False)
            Else
                db.setVal("@NUMBER4", 0)
            End If
            db.setParam("@NUMBER5", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER5.HasValue Then
                db.setVal("@NUMBER5", pAsst2Rec.NUMBER5.Value, False)
            Else
                db.setVal("@NUMBER5", 0)
            End If
            db.setParam("@NUMBER6", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER6.HasValue Then
                db.setVal("@NUMBER6", pAsst2Rec.NUMBER6.Value, False)
            Else
                db.setVal("@NUMBER6", 0)
            End If
            db.setParam("@NUMBER7", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER7.HasValue Then
                db.setVal("@NUMBER7", pAsst2Rec.NUMBER7.Value, False)
            Else
                db.setVal("@NUMBER7", 0)
            End If
            db.setParam("@NUMBER8", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER8.HasValue Then
                db.setVal("@NUMBER8", pAsst2Rec.NUMBER8.Value, False)
            Else
                db.setVal("@NUMBER8", 0)
            End If
            db.setParam("@NUMBER9", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER9.HasValue Then
                db.setVal("@NUMBER9", pAsst2Rec.NUMBER9.Value, False)
            Else
                db.setVal("@NUMBER9", 0)
            End If
            db.setParam("@NUMBER10", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER10.HasValue Then
                db.setVal("@NUMBER10", pAsst2Rec.NUMBER10.Value, False)
            Else
                db.setVal("@NUMBER10", 0)
            End If
            db.setParam("@NUMBER11", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER11.HasValue Then
                db.setVal("@NUMBER11", pAsst2Rec.NUMBER11.Value, False)
            Else
                db.setVal("@NUMBER11", 0)
            End If
            db.setParam("@NUMBER12", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER12.HasValue Then
                db.setVal("@NUMBER12", pAsst2Rec.NUMBER12.Value, False)
            Else
                db.setVal("@NUMBER12", 0)
            End If
            ' DATE columns follow the same pattern with dbDateTime. A present value is bound
            ' without the extra argument that numbers use.
            db.setParam("@DATE1", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE1.HasValue Then
                db.setVal("@DATE1", pAsst2Rec.DATE1.Value)
            Else
                ' A missing date is written as Date.MinValue, the same value that the audit-date
                ' check below treats as unset.
                db.setVal("@DATE1", Date.MinValue)
            End If
            db.setParam("@DATE2", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE2.HasValue Then
                db.setVal("@DATE2", pAsst2Rec.DATE2.Value)
            Else
                db.setVal("@DATE2", Date.MinValue)
            End If
            db.setParam("@DATE3", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE3.HasValue Then
                db.setVal("@DATE3", pAsst2Rec.DATE3.Value)
            Else
                db.setVal("@DATE3", Date.MinValue)
            End If
            db.setParam("@DATE4", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE4.HasValue Then
                db.setVal("@DATE4", pAsst2Rec.DATE4.Value)
            Else
                db.setVal("@DATE4", Date.MinValue)
            End If
            db.setParam("@DATE5", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE5.HasValue Then
                db.setVal("@DATE5", pAsst2Rec.DATE5.Value)
            Else
                db.setVal("@DATE5", Date.MinValue)
            End If
            db.setParam("@DATE6", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE6.HasValue Then
                db.setVal("@DATE6", pAsst2Rec.DATE6.Value)
            Else
                db.setVal("@DATE6", Date.MinValue)
            End If
            db.setParam("@DATE7", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE7.HasValue Then
                db.setVal("@DATE7", pAsst2Rec.DATE7.Value)
            Else
                db.setVal("@DATE7", Date.MinValue)
            End If
            db.setParam("@DATE8", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE8.HasValue Then
                db.setVal("@DATE8", pAsst2Rec.DATE8.Value)
            Else
                db.setVal("@DATE8", Date.MinValue)
            End If
            db.setParam("@DATE9", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE9.HasValue Then
                db.setVal("@DATE9", pAsst2Rec.DATE9.Value)
            Else
                db.setVal("@DATE9", Date.MinValue)
            End If
            db.setParam("@DATE10", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE10.HasValue Then
                db.setVal("@DATE10", pAsst2Rec.DATE10.Value)
            Else
                db.setVal("@DATE10", Date.MinValue)
            End If
            db.setParam("@DATE11", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE11.HasValue Then
                db.setVal("@DATE11", pAsst2Rec.DATE11.Value)
            Else
                db.setVal("@DATE11", Date.MinValue)
            End If
            db.setParam("@DATE12", clsDB.Enum_dbType.dbDateTime)
            If pAsst2Rec.DATE12.HasValue Then
                db.setVal("@DATE12", pAsst2Rec.DATE12.Value)
            Else
                db.setVal("@DATE12", Date.MinValue)
            End If
            ' COMBO1 to COMBO12 are bound as NVarChar text straight from the record, just like the
            ' TEXT columns.
            db.setParam("@COMBO1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO1", pAsst2Rec.COMBO1)
            db.setParam("@COMBO2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO2", pAsst2Rec.COMBO2)
            db.setParam("@COMBO3", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO3", pAsst2Rec.COMBO3)
            db.setParam("@COMBO4", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO4", pAsst2Rec.COMBO4)
            db.setParam("@COMBO5", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO5", pAsst2Rec.COMBO5)
            db.setParam("@COMBO6", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO6", pAsst2Rec.COMBO6)
            db.setParam("@COMBO7", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO7", pAsst2Rec.COMBO7)
            db.setParam("@COMBO8", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO8", pAsst2Rec.COMBO8)
            db.setParam("@COMBO9", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO9", pAsst2Rec.COMBO9)
            db.setParam("@COMBO10", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO10", pAsst2Rec.COMBO10)
            db.setParam("@COMBO11", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO11", pAsst2Rec.COMBO11)
            db.setParam("@COMBO12", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO12", pAsst2Rec.COMBO12)
            ' The second block of content columns (TEXT13 to TEXT30, NUMBER13 to NUMBER30, COMBO13
            ' to COMBO36) repeats the handling of the first block. It has no DATE columns, so
            ' DATE1 to DATE12 are the only dates.
            db.setParam("@TEXT13", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT13", pAsst2Rec.TEXT13)
            db.setParam("@TEXT14", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT14", pAsst2Rec.TEXT14)
            db.setParam("@TEXT15", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT15", pAsst2Rec.TEXT15)
            db.setParam("@TEXT16", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT16", pAsst2Rec.TEXT16)
            db.setParam("@TEXT17", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT17", pAsst2Rec.TEXT17)
            db.setParam("@TEXT18", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT18", pAsst2Rec.TEXT18)
            db.setParam("@TEXT19", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT19", pAsst2Rec.TEXT19)
            db.setParam("@TEXT20", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT20", pAsst2Rec.TEXT20)
            db.setParam("@TEXT21", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT21", pAsst2Rec.TEXT21)
            db.setParam("@TEXT22", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT22", pAsst2Rec.TEXT22)
            db.setParam("@TEXT23", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT23", pAsst2Rec.TEXT23)
            db.setParam("@TEXT24", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT24", pAsst2Rec.TEXT24)
            db.setParam("@TEXT25", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT25", pAsst2Rec.TEXT25)
            db.setParam("@TEXT26", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT26", pAsst2Rec.TEXT26)
            db.setParam("@TEXT27", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT27", pAsst2Rec.TEXT27)
            db.setParam("@TEXT28", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT28", pAsst2Rec.TEXT28)
            db.setParam("@TEXT29", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT29", pAsst2Rec.TEXT29)
            db.setParam("@TEXT30", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEXT30", pAsst2Rec.TEXT30)
            ' NUMBER13 to NUMBER30 follow the same rule as NUMBER1 to NUMBER12: a missing value
            ' becomes 0.
            db.setParam("@NUMBER13", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER13.HasValue Then
                db.setVal("@NUMBER13", pAsst2Rec.NUMBER13.Value, False)
            Else
                db.setVal("@NUMBER13", 0)
            End If
            db.setParam("@NUMBER14", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER14.HasValue Then
                db.setVal("@NUMBER14", pAsst2Rec.NUMBER14.Value, False)
            Else
                db.setVal("@NUMBER14", 0)
            End If
            db.setParam("@NUMBER15", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER15.HasValue Then
                db.setVal("@NUMBER15", pAsst2Rec.NUMBER15.Value, False)
            Else
                db.setVal("@NUMBER15", 0)
            End If
            db.setParam("@NUMBER16", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER16.HasValue Then
                db.setVal("@NUMBER16", pAsst2Rec.NUMBER16.Value, False)
            Else
                db.setVal("@NUMBER16", 0)
            End If
            db.setParam("@NUMBER17", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER17.HasValue Then
                db.setVal("@NUMBER17", pAsst2Rec.NUMBER17.Value, False)
            Else
                db.setVal("@NUMBER17", 0)
            End If
            db.setParam("@NUMBER18", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER18.HasValue Then
                db.setVal("@NUMBER18", pAsst2Rec.NUMBER18.Value, False)
            Else
                db.setVal("@NUMBER18", 0)
            End If
            db.setParam("@NUMBER19", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER19.HasValue Then
                db.setVal("@NUMBER19", pAsst2Rec.NUMBER19.Value, False)
            Else
                db.setVal("@NUMBER19", 0)
            End If
            db.setParam("@NUMBER20", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER20.HasValue Then
                db.setVal("@NUMBER20", pAsst2Rec.NUMBER20.Value, False)
            Else
                db.setVal("@NUMBER20", 0)
            End If
            db.setParam("@NUMBER21", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER21.HasValue Then
                db.setVal("@NUMBER21", pAsst2Rec.NUMBER21.Value, False)
            Else
                db.setVal("@NUMBER21", 0)
            End If
            db.setParam("@NUMBER22", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER22.HasValue Then
                db.setVal("@NUMBER22", pAsst2Rec.NUMBER22.Value, False)
            Else
                db.setVal("@NUMBER22", 0)
            End If
            db.setParam("@NUMBER23", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER23.HasValue Then
                db.setVal("@NUMBER23", pAsst2Rec.NUMBER23.Value, False)
            Else
                db.setVal("@NUMBER23", 0)
            End If
            db.setParam("@NUMBER24", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER24.HasValue Then
                db.setVal("@NUMBER24", pAsst2Rec.NUMBER24.Value, False)
            Else
                db.setVal("@NUMBER24", 0)
            End If
            db.setParam("@NUMBER25", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER25.HasValue Then
                db.setVal("@NUMBER25", pAsst2Rec.NUMBER25.Value, False)
            Else
                db.setVal("@NUMBER25", 0)
            End If
            db.setParam("@NUMBER26", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER26.HasValue Then
                db.setVal("@NUMBER26", pAsst2Rec.NUMBER26.Value, False)
            Else
                db.setVal("@NUMBER26", 0)
            End If
            db.setParam("@NUMBER27", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER27.HasValue Then
                db.setVal("@NUMBER27", pAsst2Rec.NUMBER27.Value, False)
            Else
                db.setVal("@NUMBER27", 0)
            End If
            db.setParam("@NUMBER28", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER28.HasValue Then
                db.setVal("@NUMBER28", pAsst2Rec.NUMBER28.Value, False)
            Else
                db.setVal("@NUMBER28", 0)
            End If
            db.setParam("@NUMBER29", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER29.HasValue Then
                db.setVal("@NUMBER29", pAsst2Rec.NUMBER29.Value, False)
            Else
                db.setVal("@NUMBER29", 0)
            End If
            db.setParam("@NUMBER30", clsDB.Enum_dbType.dbNumeric)
            If pAsst2Rec.NUMBER30.HasValue Then
                db.setVal("@NUMBER30", pAsst2Rec.NUMBER30.Value, False)
            Else
                db.setVal("@NUMBER30", 0)
            End If
            ' COMBO13 to COMBO36 complete the content columns. Together with the earlier ones,
            ' they are the same set that the emptiness check above inspects.
            db.setParam("@COMBO13", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO13", pAsst2Rec.COMBO13)
            db.setParam("@COMBO14", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO14", pAsst2Rec.COMBO14)
            db.setParam("@COMBO15", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO15", pAsst2Rec.COMBO15)
            db.setParam("@COMBO16", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO16", pAsst2Rec.COMBO16)
            db.setParam("@COMBO17", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO17", pAsst2Rec.COMBO17)
            db.setParam("@COMBO18", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO18", pAsst2Rec.COMBO18)
            db.setParam("@COMBO19", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO19", pAsst2Rec.COMBO19)
            db.setParam("@COMBO20", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO20", pAsst2Rec.COMBO20)
            db.setParam("@COMBO21", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO21", pAsst2Rec.COMBO21)
            db.setParam("@COMBO22", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO22", pAsst2Rec.COMBO22)
            db.setParam("@COMBO23", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO23", pAsst2Rec.COMBO23)
            db.setParam("@COMBO24", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO24", pAsst2Rec.COMBO24)
            db.setParam("@COMBO25", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO25", pAsst2Rec.COMBO25)
            db.setParam("@COMBO26", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO26", pAsst2Rec.COMBO26)
            db.setParam("@COMBO27", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO27", pAsst2Rec.COMBO27)
            db.setParam("@COMBO28", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO28", pAsst2Rec.COMBO28)
            db.setParam("@COMBO29", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO29", pAsst2Rec.COMBO29)
            db.setParam("@COMBO30", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO30", pAsst2Rec.COMBO30)
            db.setParam("@COMBO31", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO31", pAsst2Rec.COMBO31)
            db.setParam("@COMBO32", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO32", pAsst2Rec.COMBO32)
            db.setParam("@COMBO33", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO33", pAsst2Rec.COMBO33)
            db.setParam("@COMBO34", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO34", pAsst2Rec.COMBO34)
            db.setParam("@COMBO35", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO35", pAsst2Rec.COMBO35)
            db.setParam("@COMBO36", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@COMBO36", pAsst2Rec.COMBO36)
            ' The two audit columns are decided separately. Each depends on bLastUpdate and on
            ' whether the record already holds a value for that column.
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's user code is kept only when bLastUpdate is False and the code is
            ' non-empty. Otherwise the current login ID from clsSysMst.getLoginId is written.
            ' Example: bLastUpdate False with LASTUPDUSER_CD "" still writes the login ID.
            If bLastUpdate = False AndAlso _
                String.IsNullOrEmpty(pAsst2Rec.LASTUPDUSER_CD) = False Then
                db.setVal("@LASTUPDUSER_CD", pAsst2Rec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If

            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' The record's LASTUPD_DT is kept only when bLastUpdate is False and the date differs
            ' from Date.MinValue, the unset value. Otherwise the current time is written. Example:
            ' an insert with bLastUpdate False keeps both a filled user code and a set date. A
            ' blank user code with a set date keeps the date but takes the login ID.
            If bLastUpdate = False AndAlso _
                pAsst2Rec.LASTUPD_DT.Equals(Date.MinValue) = False Then
                db.setVal("@LASTUPD_DT", pAsst2Rec.LASTUPD_DT)
            Else
                ' Now is the local clock time of this process, read at the moment the parameter is
                ' bound.
                db.setVal("@LASTUPD_DT", Now)
            End If

            'SQL実行
            Return db.execNonQuery(False)


        Catch ex As Exception
            ' The value of execNonQuery(False) becomes the method's result. Any exception from
            ' binding or executing reaches the caller unchanged, and nothing here rolls back or
            ' disposes the caller's db.
            Throw
        End Try

    End Function

#End Region

End Class
