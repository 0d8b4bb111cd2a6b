' Fills the work table MTT_SEARCH_RESULT for the form's search categories. Each method runs at
' most one INSERT ... SELECT that copies patient, stay, department-history or loan keys and stamps
' them with _userID, an Enum_SearchNo value and DateTime.Now. Every method uses the clsDB passed
' in, in the same order: log the start, setSQL, setParam for each placeholder, setVal, then
' execNonQuery, whose result is returned. Where configuration decides the statement, it is chosen
' first: sqlIns_MinouRecordCnt and sqlIns_RecordReceiptCnt read the lending unit of the
' medical-record item from MTM_LENDITEM, sqlIns_MinouRecordCnt also reads ENV_00026, and
' sqlIns_NotMakeSummaryCnt reads ENV_00027; an unrecognised value returns 0 without inserting. No
' method here opens, commits or closes anything on pDb, and exceptions reach the caller unchanged.
Imports TELREMEX

Partial Public Class MSS010F010
    Inherits MSS000F010

    ''' <summary>
    ''' Holds the base date for the birthday search. sqlIns_BirthPatient parses this label's Text as
    ''' a DateTime instead of taking a date argument, so that search depends on what the label
    ''' displays at the moment it runs.
    ''' </summary>
    Friend WithEvents lbl014MSS010F010 As System.Windows.Forms.Label

    ''' <summary>
    ''' Inserts one result row per stay of a patient whose LORRIRIA_DEATH.DEATH_DT equals basicDt
    ''' and whose stay outcome maps to FIXED_CD 3 in MTM_OUT_HSP_OUTCOME. Stays are joined on
    ''' PATIENT_NO only. A patient with two stays, of which one has a matching outcome, yields one
    ''' row. If both stays match, it yields two rows.
    ''' </summary>
    Private Function sqlIns_DeathPatientCnt(pDb As clsDB, basicDt As DateTime) As Integer
        ' The log entry names the running method through reflection, so renaming a method changes
        ' what appears in the log. The same start-of-method log line opens every method in this
        ' class part.
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "死亡患者ワークテーブル登録 Start")


        Dim callCnt As Integer
        Try
            ' The INSERT ... SELECT runs entirely on the server, so no rows pass through the
            ' client. USER_CD and LASTUPDUSER_CD both take @USER_CD, which is why that placeholder
            ' appears twice in the select list but is registered once.
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                      "USER_CD," & _
                      "SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "LASTUPDUSER_CD," & _
                      "LASTUPD_DT" & _
                      ") SELECT " & _
                      " @USER_CD," & _
                      "@SEARCH_NO," & _
                      "LORRIRIA_DEATH.PATIENT_NO," & _
                      "LORRIRIA_HSP.HSP_HISTORY_NO," & _
                      "@USER_CD," & _
                      "@LASTUPD_DT" & _
                      " FROM LORRIRIA_DEATH INNER JOIN LORRIRIA_HSP" & _
                      " ON LORRIRIA_DEATH.PATIENT_NO            = LORRIRIA_HSP.PATIENT_NO" & _
                      " INNER JOIN MTM_OUT_HSP_OUTCOME" & _
                      " ON  LORRIRIA_HSP.OUT_HSP_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                      " WHERE     LORRIRIA_DEATH.DEATH_DT              = @BASIC_DT1" & _
                      " AND MTM_OUT_HSP_OUTCOME.FIXED_CD    = @FIXED_CD", False)

            ' Parameter types are registered after setSQL and before their values are set. Every
            ' method below keeps this setSQL, setParam, setVal, execNonQuery order.
            pDb.setParam("@BASIC_DT1", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@FIXED_CD", clsDB.Enum_dbType.dbInt)


            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' DEATH_DT is compared with '=', not a range, so a row matches only when its stored
            ' value equals basicDt exactly, time of day included.
            pDb.setVal("@BASIC_DT1", basicDt)
            ' The outcome code 3 is fixed in code rather than passed in, so changing which
            ' outcomes count means editing this value.
            pDb.setVal("@FIXED_CD", 3, False)

            ' _userID is the form's shared user identity. It tags each inserted row both as owner
            ' (USER_CD) and as last updater (LASTUPDUSER_CD).
            pDb.setVal("@USER_CD", _userID)
            ' SEARCH_NO separates this method's rows from those of the other inserts into the same
            ' table. Each method binds its own Enum_SearchNo member.
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.DeathPatient)
            ' DateTime.Now is read separately in each method, so rows written by different methods
            ' in one run can carry slightly different LASTUPD_DT values.
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            ' callCnt takes whatever execNonQuery returns and is passed back to the caller
            ' unchanged.
            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, so callers
            ' see the database error as raised. In that case callCnt is never returned.
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Inserts one row per stay in LORRIRIA_HSP whose OUT_HSP_DT is NULL. There is no date window
    ''' or master lookup, so the result reflects the table's contents at the moment of execution.
    ''' </summary>
    Private Function sqlIns_HspOutHspPatient(pDb As clsDB) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "入院中患者ワークテーブル登録 Start")


        Dim callCnt As Integer
        Try
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
               "USER_CD," & _
               "SEARCH_NO," & _
               "PATIENT_NO," & _
               "HSP_HISTORY_NO," & _
               "LASTUPDUSER_CD," & _
               "LASTUPD_DT" & _
               ") SELECT " & _
               " @USER_CD," & _
               "@SEARCH_NO," & _
               "PATIENT_NO," & _
               "HSP_HISTORY_NO," & _
               "@USER_CD," & _
               "@LASTUPD_DT" & _
               " FROM LORRIRIA_HSP WHERE OUT_HSP_DT  IS NULL", False)

            ' Only the three identity parameters are bound, because the WHERE clause of this
            ' statement has no placeholders.
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.HspOutHspPatient)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Inserts one row per stay with OUT_HSP_DT NULL belonging to a patient in QUAVOTEC_BASICINFO
    ''' whose BIRTH_DT shares month and day with the date shown in lbl014MSS010F010.
    ''' </summary>
    Private Function sqlIns_BirthPatient(pDb As clsDB) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "誕生日入院患者ワークテーブル登録 Start")


        Dim callCnt As Integer
        Try

            Dim dtBasicDt2 As DateTime
            ' TryParse uses the current culture's formats, and its Boolean result is not checked.
            ' If the label text does not parse, dtBasicDt2 keeps DateTime.MinValue, and birthdays
            ' are compared against that value's month and day.
            DateTime.TryParse(Me.lbl014MSS010F010.Text, dtBasicDt2)

            ' CONVERT style 112 renders a date as yyyymmdd, and SUBSTRING from position 5 for 4
            ' characters keeps mmdd, so the year is ignored on both sides. A BIRTH_DT of 29
            ' February therefore matches only when the base date is itself 29 February.
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                      "USER_CD," & _
                      "SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "LASTUPDUSER_CD," & _
                      "LASTUPD_DT" & _
                      ") SELECT " & _
                      " @USER_CD," & _
                      "@SEARCH_NO," & _
                      "QUAVOTEC_BASICINFO.PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "@USER_CD," & _
                      "@LASTUPD_DT" & _
                      " FROM QUAVOTEC_BASICINFO INNER JOIN LORRIRIA_HSP" & _
                      " ON   QUAVOTEC_BASICINFO.PATIENT_NO  = LORRIRIA_HSP.PATIENT_NO" & _
                      " WHERE     OUT_HSP_DT  IS NULL" & _
                      " AND SUBSTRING(CONVERT(NVARCHAR,BIRTH_DT,112),5,4)    = SUBSTRING(CONVERT(NVARCHAR,@BASIC_DT2,112),5,4)", False)

            ' @BASIC_DT2 is sent as a DateTime and the server does the CONVERT, so the client
            ' culture affects only the TryParse of the label text, not the month-day comparison.
            pDb.setParam("@BASIC_DT2", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@BASIC_DT2", dtBasicDt2)
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.BirthPatient)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Inserts one row per loan in LORRIRIA_LEND of the medical-record item that has no BACK_DT. It
    ''' is the only method here that fills SERIAL_NO, copying it from LENDSERIAL_NO.
    ''' </summary>
    Private Function sqlIns_NotBackRecord(pDb As clsDB) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "貸出中診療録ワークテーブル登録 Start")


        Dim callCnt As Integer
        Try

            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                      "USER_CD," & _
                      "SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "CH_NO," & _
                      "SERIAL_NO," & _
                      "LASTUPDUSER_CD," & _
                      "LASTUPD_DT" & _
                      ") SELECT " & _
                      " @USER_CD," & _
                      "@SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "CH_NO," & _
                      "LENDSERIAL_NO," & _
                      "@USER_CD," & _
                      "@LASTUPD_DT" & _
                      " FROM LORRIRIA_LEND WHERE     LENDITEM_CD = @LENDITEM_CD" & _
                      " AND BACK_DT     IS NULL", False)

            pDb.setParam("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' LENDITEM_CD is bound as NVarChar, so the item constant is converted with CStr first.
            ' The MTM_LENDITEM lookups below use the same conversion.
            pDb.setVal("@LENDITEM_CD", CStr(clsConst.Enum_Lenditem.MedicalRecord))
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.NotBackRecord)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Inserts rows for medical-record loans with no RECORD_RECEIPT_DT whose relevant date lies
    ''' between basicDtFrom and basicDtTo inclusive. The statement is chosen in two steps. First,
    ''' the lending unit of the medical-record item decides how LORRIRIA_LENDITM rows are paired
    ''' with stays and department histories. Second, for the per-department unit, ENV_00026 decides
    ''' which date column the window applies to.
    ''' </summary>
    Private Function sqlIns_MinouRecordCnt(pDb As clsDB, basicDtFrom As DateTime, basicDtTo As DateTime) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "未納診療録ワークテーブル登録 Start")


        Dim unitCd As String = String.Empty
        Dim dt As DataTable
        Dim callCnt As Integer
        Try

            ' The unit lookup goes through the Da methods into a DataTable, and it runs before the
            ' insert statement is prepared with setSQL.
            pDb.setSQLDa(" SELECT UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD", False)
            pDb.setParamDa("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@LENDITEM_CD", CStr(clsConst.Enum_Lenditem.MedicalRecord))
            dt = New DataTable()
            Try
                pDb.execQueryDa(dt)
                ' Only the first returned row is used. With no row, unitCd stays String.Empty.
                If dt.Rows.Count > 0 Then

                    unitCd = dt.Rows(0)("UNIT_CD").ToString()

                End If
            Finally
                ' Dispose is in Finally, so the DataTable is released even when execQueryDa
                ' throws.
                If dt IsNot Nothing Then dt.Dispose()
            End Try
            ' Each branch leaves one statement prepared in pDb. That statement is then bound by
            ' the common code after End Select.
            Select Case unitCd
                Case CStr(clsConst.Enum_LendUnit.Each_Patient)

                    ' Per-patient unit: a loan row with HSP_HISTORY_NO 0 and CH_NO 0 is joined on
                    ' PATIENT_NO to the patient's stay numbered 1, and that stay's OUT_HSP_DT must
                    ' lie in the window. A patient with no stay numbered 1 yields no row.
                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "LORRIRIA_LENDITM.PATIENT_NO," & _
                               "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                               " ON LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                               " WHERE     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                               " AND RECORD_RECEIPT_DT           IS NULL" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = 0" & _
                               " AND LORRIRIA_HSP.HSP_HISTORY_NO      = 1" & _
                               " AND CH_NO                       = 0", False)

                ' Per-stay unit: loan rows join on both PATIENT_NO and HSP_HISTORY_NO, so each
                ' stay's own OUT_HSP_DT is tested. Only loan rows with CH_NO 0 qualify.
                Case CStr(clsConst.Enum_LendUnit.Each_Hosp)

                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "LORRIRIA_LENDITM.PATIENT_NO," & _
                               "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                               " WHERE     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                               " AND RECORD_RECEIPT_DT           IS NULL" & _
                               " AND CH_NO                       = 0", False)

                ' Per-department unit: a further join to LORRIRIA_CH on patient, stay and CH_NO,
                ' with no CH_NO filter. CH_NO is qualified in the select list because both joined
                ' tables have that column.
                Case CStr(clsConst.Enum_LendUnit.Each_Dept)
                    Dim trkFlg As String

                    ' ENV_00026 is read from clsSysMst.ctlEnvData on each call and selects the
                    ' date column used for the window.
                    trkFlg = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00026)

                    Select Case trkFlg
                        ' COMMON_ENV_26_1 applies the window to OUT_HSP_DT.
                        Case MSSCommonConst.COMMON_ENV_26_1
                            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                                       "USER_CD," & _
                                       "SEARCH_NO," & _
                                       "PATIENT_NO," & _
                                       "HSP_HISTORY_NO," & _
                                       "CH_NO," & _
                                       "LASTUPDUSER_CD," & _
                                       "LASTUPD_DT" & _
                                       ") SELECT " & _
                                       " @USER_CD," & _
                                       "@SEARCH_NO," & _
                                       "LORRIRIA_LENDITM.PATIENT_NO," & _
                                       "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                                       "LORRIRIA_LENDITM.CH_NO," & _
                                       "@USER_CD," & _
                                       "@LASTUPD_DT" & _
                                       " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                                       " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                       " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                       " INNER JOIN LORRIRIA_CH" & _
                                       " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                       " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                       " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                       " WHERE     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                       " AND RECORD_RECEIPT_DT           IS NULL", False)

                        ' COMMON_ENV_26_2 uses the same joins and receipt filter, but the window
                        ' applies to END_DT instead of OUT_HSP_DT.
                        Case MSSCommonConst.COMMON_ENV_26_2
                            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                                       "USER_CD," & _
                                       "SEARCH_NO," & _
                                       "PATIENT_NO," & _
                                       "HSP_HISTORY_NO," & _
                                       "CH_NO," & _
                                       "LASTUPDUSER_CD," & _
                                       "LASTUPD_DT" & _
                                       ") SELECT " & _
                                       " @USER_CD," & _
                                       "@SEARCH_NO," & _
                                       "LORRIRIA_LENDITM.PATIENT_NO," & _
                                       "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                                       "LORRIRIA_LENDITM.CH_NO," & _
                                       "@USER_CD," & _
                                       "@LASTUPD_DT" & _
                                       " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                                       " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                       " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                       " INNER JOIN LORRIRIA_CH" & _
                                       " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                                       " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                       " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                       " WHERE     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                                       " AND RECORD_RECEIPT_DT           IS NULL", False)

                        ' Any other ENV_00026 value returns 0 before any parameter is bound, so no
                        ' insert runs.
                        Case Else
                            Return 0
                    End Select

                Case Else

                    ' A unit code matching none of the three cases ends the method with 0, and no
                    ' insert runs.
                    Return 0


            End Select

            ' These bindings are shared by every branch that reaches this point, so each statement
            ' above must use exactly these placeholder names.
            pDb.setParam("@BASIC_DT3_FROM", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@BASIC_DT3_TO", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' BETWEEN is inclusive on both ends, so rows dated exactly basicDtFrom or basicDtTo
            ' are included. If basicDtFrom is later than basicDtTo, nothing matches and
            ' execNonQuery inserts no rows.
            pDb.setVal("@BASIC_DT3_FROM", basicDtFrom)
            pDb.setVal("@BASIC_DT3_TO", basicDtTo)
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.MinouRecord)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)


            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Inserts rows for department histories with CH_NO not 0 and no SUMMARY_RECEIPT_DT. ENV_00027
    ''' selects both the date column of the window and whether the MAIN_DPM_FLG condition applies.
    ''' </summary>
    Private Function sqlIns_NotMakeSummaryCnt(pDb As clsDB, basicDtFrom As DateTime, basicDtTo As DateTime) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "未作成サマリワークテーブル登録 Start")

        Dim callCnt As Integer
        Try
            Dim trkFlg As String

            ' The setting is compared as a string against CStr of each Enum_SummaryMakeRetDt
            ' member.
            trkFlg = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00027)

            Select Case trkFlg
                ' AllDpmOut: each department history of a stay whose OUT_HSP_DT falls in the
                ' window.
                Case CStr(clsConst.Enum_SummaryMakeRetDt.AllDpmOut)
                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "LORRIRIA_LENDITM.PATIENT_NO," & _
                               "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                               "LORRIRIA_LENDITM.CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                               " INNER JOIN LORRIRIA_CH" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                               " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                               " WHERE     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                               " AND SUMMARY_RECEIPT_DT          IS NULL" & _
                               " AND LORRIRIA_LENDITM.CH_NO           <> 0", False)

                ' AllDpmEnd: the same joins and filters, but the window is on END_DT.
                Case CStr(clsConst.Enum_SummaryMakeRetDt.AllDpmEnd)
                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "LORRIRIA_LENDITM.PATIENT_NO," & _
                               "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                               "LORRIRIA_LENDITM.CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                               " INNER JOIN LORRIRIA_CH" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                               " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                               " WHERE     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                               " AND SUMMARY_RECEIPT_DT          IS NULL" & _
                               " AND LORRIRIA_LENDITM.CH_NO           <> 0", False)

                ' MainDpmEnd: the window is on OUT_HSP_DT, as in AllDpmOut, with the extra
                ' condition MAIN_DPM_FLG = -1.
                Case CStr(clsConst.Enum_SummaryMakeRetDt.MainDpmEnd)
                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "LORRIRIA_LENDITM.PATIENT_NO," & _
                               "LORRIRIA_LENDITM.HSP_HISTORY_NO," & _
                               "LORRIRIA_LENDITM.CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                               " INNER JOIN LORRIRIA_CH" & _
                               " ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO" & _
                               " AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" & _
                               " AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                               " WHERE     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                               " AND MAIN_DPM_FLG                = @MAIN_DPM_FLG" & _
                               " AND SUMMARY_RECEIPT_DT          IS NULL" & _
                               " AND LORRIRIA_LENDITM.CH_NO           <> 0", False)

                    ' @MAIN_DPM_FLG is registered and valued inside this branch because only this
                    ' statement contains it. The shared parameters are added after End Select.
                    pDb.setParam("@MAIN_DPM_FLG", clsDB.Enum_dbType.dbInt)
                    pDb.setVal("@MAIN_DPM_FLG", -1, False)

                Case Else

                    ' Any other ENV_00027 value returns 0 without inserting.
                    Return 0

            End Select

            pDb.setParam("@BASIC_DT3_FROM", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@BASIC_DT3_TO", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@BASIC_DT3_FROM", basicDtFrom)
            pDb.setVal("@BASIC_DT3_TO", basicDtTo)
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.NotMakeSummary)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Adds a row under search number 19 for each department history ended within the range whose
    ''' registration status is neither Hsp nor RegFinish.
    ''' </summary>
    Private Function sqlIns_NotRegChCnt(pDb As clsDB, basicDtFrom As DateTime, basicDtTo As DateTime) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "登録未完成科歴ワークテーブル登録 Start")

        Dim callCnt As Integer
        Try
            ' MTM_REG_STATUS is LEFT JOINed, so a department history whose REG_STATUS_CD has no
            ' master row gets FIXED_CD1 NULL. Because NULL <> x is never true in SQL, the explicit
            ' IS NULL branch is what keeps such rows. The same applies to a matched status whose
            ' FIXED_CD1 is NULL.
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                       "USER_CD," & _
                       "SEARCH_NO," & _
                       "PATIENT_NO," & _
                       "HSP_HISTORY_NO," & _
                       "CH_NO," & _
                       "LASTUPDUSER_CD," & _
                       "LASTUPD_DT" & _
                       ") SELECT " & _
                       " @USER_CD," & _
                       "@SEARCH_NO," & _
                       "PATIENT_NO," & _
                       "HSP_HISTORY_NO," & _
                       "CH_NO," & _
                       "@USER_CD," & _
                       "@LASTUPD_DT" & _
                       " FROM LORRIRIA_CH LEFT JOIN MTM_REG_STATUS" & _
                       " ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                       " WHERE     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                       " AND ((     FIXED_CD1   <> @FIXED_CD1" & _
                       " AND FIXED_CD1   <> @FIXED_CD1_2 )" & _
                       " OR  FIXED_CD1   IS NULL )", False)

            pDb.setParam("@BASIC_DT3_FROM", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@BASIC_DT3_TO", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@FIXED_CD1_2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@BASIC_DT3_FROM", basicDtFrom)
            pDb.setVal("@BASIC_DT3_TO", basicDtTo)
            ' Both excluded statuses are bound as NVarChar strings made with CStr from the
            ' Enum_RegStatus_Fix1 members.
            pDb.setVal("@FIXED_CD1", CStr(clsConst.Enum_RegStatus_Fix1.Hsp))
            pDb.setVal("@FIXED_CD1_2", CStr(clsConst.Enum_RegStatus_Fix1.RegFinish))
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.NotRegCh)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Adds a row under search number 20 for each department history ended within the range with a
    ''' disease count of 0 or null, unless its status is Hsp. Unlike sqlIns_NotRegChCnt, rows
    ''' with RegFinish status are kept here.
    ''' </summary>
    Private Function sqlIns_NotDiseaseChCnt(pDb As clsDB, basicDtFrom As DateTime, basicDtTo As DateTime) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "病名未登録科歴ワークテーブル登録 Start")

        Dim callCnt As Integer
        Try
            ' The vbTab characters are only whitespace to the server. The WHERE clause reads:
            ' END_DT in the window AND (DISEASE_COUNT = 0 OR DISEASE_COUNT IS NULL) AND (FIXED_CD1
            ' <> @FIXED_CD1 OR FIXED_CD1 IS NULL). The IS NULL tests keep histories without a
            ' disease count and those without a status master row.
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                      "USER_CD," & _
                      "SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "CH_NO," & _
                      "LASTUPDUSER_CD," & _
                      "LASTUPD_DT" & _
                      ") SELECT " & _
                      " @USER_CD," & _
                      "@SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "CH_NO," & _
                      "@USER_CD," & _
                      "@LASTUPD_DT" & _
                      " FROM LORRIRIA_CH LEFT JOIN MTM_REG_STATUS" & _
                      " ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                      " WHERE     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO" & _
                      " AND (" & vbTab & vbTab & vbTab & "DISEASE_COUNT" & vbTab & "= 0" & _
                      vbTab & vbTab & "OR  DISEASE_COUNT" & vbTab & "IS NULL ) AND (     FIXED_CD1" & vbTab & vbTab & "<> @FIXED_CD1" & _
                      " OR  FIXED_CD1" & vbTab & vbTab & "IS NULL )", False)

            pDb.setParam("@BASIC_DT3_FROM", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@BASIC_DT3_TO", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@BASIC_DT3_FROM", basicDtFrom)
            pDb.setVal("@BASIC_DT3_TO", basicDtTo)
            ' Only one status is excluded here, so no second FIXED_CD1 parameter is registered.
            pDb.setVal("@FIXED_CD1", CStr(clsConst.Enum_RegStatus_Fix1.Hsp))
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.NotDiseaseCh)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Adds a row under search number 21 for each department history whose REG_FINISHED_DT equals
    ''' basicDt exactly and whose status FIXED_CD1 is RegFinish (9, registration completed).
    ''' </summary>
    Private Function sqlIns_RegFinishedChCnt(pDb As clsDB, basicDt As DateTime) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "登録完了科歴ワークテーブル登録 Start")

        Dim callCnt As Integer
        Try

            ' Although MTM_REG_STATUS is LEFT JOINed, FIXED_CD1 = @FIXED_CD1 is not true for NULL.
            ' As a result, histories without a status master row are never inserted, and the join
            ' acts like an inner join.
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                      "USER_CD," & _
                      "SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "CH_NO," & _
                      "LASTUPDUSER_CD," & _
                      "LASTUPD_DT" & _
                      ") SELECT " & _
                      " @USER_CD," & _
                      "@SEARCH_NO," & _
                      "PATIENT_NO," & _
                      "HSP_HISTORY_NO," & _
                      "CH_NO," & _
                      "@USER_CD," & _
                      "@LASTUPD_DT" & _
                      " FROM LORRIRIA_CH LEFT JOIN MTM_REG_STATUS" & _
                      " ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                      " WHERE     REG_FINISHED_DT = @BASIC_DT4" & _
                      " AND FIXED_CD1       = @FIXED_CD1", False)

            pDb.setParam("@BASIC_DT4", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' REG_FINISHED_DT must equal basicDt exactly, time included, unlike the BETWEEN
            ' windows of the two methods above.
            pDb.setVal("@BASIC_DT4", basicDt)
            pDb.setVal("@FIXED_CD1", CStr(clsConst.Enum_RegStatus_Fix1.RegFinish))
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.RegFinishedCh)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

    ''' <summary>
    ''' Inserts LORRIRIA_LENDITM rows whose RECORD_RECEIPT_DT equals basicDt exactly. Which rows
    ''' qualify depends on the lending unit of the medical-record item, looked up the same way as in
    ''' sqlIns_MinouRecordCnt.
    ''' </summary>
    Private Function sqlIns_RecordReceiptCnt(pDb As clsDB, basicDt As DateTime) As Integer
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod().Name, "診療録受領ワークテーブル登録 Start")

        Dim unitCd As String = String.Empty
        Dim dt As DataTable
        Dim callCnt As Integer
        Try

            ' Same MTM_LENDITEM lookup as sqlIns_MinouRecordCnt: the first row wins, and with no
            ' row unitCd stays String.Empty.
            pDb.setSQLDa(" SELECT UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD", False)
            pDb.setParamDa("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@LENDITEM_CD", CStr(clsConst.Enum_Lenditem.MedicalRecord))
            dt = New DataTable()
            Try
                pDb.execQueryDa(dt)
                If dt.Rows.Count > 0 Then

                    unitCd = dt.Rows(0)("UNIT_CD").ToString()

                End If
            Finally
                If dt IsNot Nothing Then dt.Dispose()
            End Try

            ' Unlike sqlIns_MinouRecordCnt, these queries read LORRIRIA_LENDITM alone, with no join to
            ' stays or department histories.
            Select Case unitCd
                ' Per-patient unit: rows with HSP_HISTORY_NO 0, whatever their CH_NO.
                Case CStr(clsConst.Enum_LendUnit.Each_Patient)

                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM WHERE     RECORD_RECEIPT_DT   = @BASIC_DT4" & _
                               " AND HSP_HISTORY_NO      = 0", False)


                ' Per-stay unit: HSP_HISTORY_NO above 0 and CH_NO 0. A row with HSP_HISTORY_NO 2
                ' and CH_NO 0 is picked only under this unit.
                Case CStr(clsConst.Enum_LendUnit.Each_Hosp)

                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                               "USER_CD," & _
                               "SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "LASTUPDUSER_CD," & _
                               "LASTUPD_DT" & _
                               ") SELECT " & _
                               " @USER_CD," & _
                               "@SEARCH_NO," & _
                               "PATIENT_NO," & _
                               "HSP_HISTORY_NO," & _
                               "CH_NO," & _
                               "@USER_CD," & _
                               "@LASTUPD_DT" & _
                               " FROM LORRIRIA_LENDITM WHERE     RECORD_RECEIPT_DT   = @BASIC_DT4" & _
                               " AND HSP_HISTORY_NO  > 0" & _
                               " AND CH_NO      = 0", False)

                ' Per-department unit: any row with CH_NO above 0, whatever its HSP_HISTORY_NO. A
                ' row with HSP_HISTORY_NO 2 and CH_NO 3 is picked only here.
                Case CStr(clsConst.Enum_LendUnit.Each_Dept)

                    pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT( " & _
                             "USER_CD," & _
                             "SEARCH_NO," & _
                             "PATIENT_NO," & _
                             "HSP_HISTORY_NO," & _
                             "CH_NO," & _
                             "LASTUPDUSER_CD," & _
                             "LASTUPD_DT" & _
                             ") SELECT " & _
                             " @USER_CD," & _
                             "@SEARCH_NO," & _
                             "PATIENT_NO," & _
                             "HSP_HISTORY_NO," & _
                             "CH_NO," & _
                             "@USER_CD," & _
                             "@LASTUPD_DT" & _
                             " FROM LORRIRIA_LENDITM WHERE     RECORD_RECEIPT_DT   = @BASIC_DT4" & _
                             " AND CH_NO           > 0", False)

                Case Else

                    ' An unrecognised unit code returns 0 before binding, and no insert runs.
                    Return 0


            End Select

            ' Only @BASIC_DT4 and the identity parameters are needed, since no branch here uses a
            ' from/to window.
            pDb.setParam("@BASIC_DT4", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@BASIC_DT4", basicDt)
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.RecordReceipt)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            callCnt = pDb.execNonQuery()

        Catch oExcept As Exception
            Throw
        End Try

        Return callCnt
    End Function

End Class
