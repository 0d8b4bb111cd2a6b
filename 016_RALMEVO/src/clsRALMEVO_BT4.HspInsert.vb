' Inserts one admission/discharge record, held in a clsRALMEVO_LORRIRIA_HSP object, as a new row
' of the LORRIRIA_HSP table through the TELREMEX clsDB wrapper. setInsSql_LORRIRIA_HSP loads the
' INSERT text into the caller's clsDB instance. It then hands that same instance to
' setSqlParam_LORRIRIA_HSP to declare and fill every named parameter, and only after that executes
' it, so the SQL must be set before the parameters and the parameters before execution. The
' parameter routine copies the record's fields one for one and stamps the audit columns itself
' from the clock and the login id. With Option Strict Off, the compiler permits implicit narrowing
' conversions and late binding throughout this file.
Option Strict Off

Imports TELREMEX
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4
    Implements IDisposable

#Region "SQL設定処理 - ﾃﾞｰﾀベース"


#Region "SQL設定処理 - 入退院"

    ''' <summary>
    ''' INSERT文設定処理[入退院情報]
    ''' </summary>
    Protected Sub setInsSql_LORRIRIA_HSP(ByVal pDb As TELREMEX.clsDB, _
                                    ByVal tran As Boolean, _
                                    ByVal cliHsp As RALMEVO.clsRALMEVO_LORRIRIA_HSP)

        ' Logs entry at debug level before any database work, so the trace appears even when the
        ' SQL setup or execution later fails.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                        "システム連携", "連携共通", "登録SQL設定[入退院情報] Start")

        ' The column list and the VALUES list are positional: the Nth column receives the Nth
        ' placeholder. Adding or removing a column means editing both lists at the same position
        ' and adding a matching setParam and setVal below under the identical @ name. True is
        ' passed as bCaptureDateUpd, so an insert through this path always stamps DATA_CAPTURE_DT
        ' with the current time. The tran flag is handed unchanged to execNonQuery.
        Try
            'SQL設定
            pDb.setSQL(" INSERT INTO LORRIRIA_HSP( " & _
                       "PATIENT_NO" & _
                       ",HSP_HISTORY_NO" & _
                       ",BYOREKI_NO" & _
                       ",DEPT_CD" & _
                       ",WARD_CD" & _
                       ",DOCTOR_CD" & _
                       ",HSP_CNL_CD" & _
                       ",READMISSION_FLG" & _
                       ",HSP_AIM_CD" & _
                       ",HSP_FORM_CD" & _
                       ",HSP_DT" & _
                       ",HSP_TIME" & _
                       ",HSP_AGE" & _
                       ",HSP_MONTH_AGE" & _
                       ",HSP_DAY_AGE" & _
                       ",OUT_HSP_DT" & _
                       ",OUT_HSP_TIME" & _
                       ",OUT_HSP_AGE" & _
                       ",OUT_HSP_MONTH_AGE" & _
                       ",OUT_HSP_DAY_AGE" & _
                       ",OUT_HSP_CNL_CD" & _
                       ",OUT_HSP_OUTCOME_CD" & _
                       ",HSP_DAYS" & _
                       ",CHANGE_DEPT_CHK" & _
                       ",HOLD_DEPT_CHK" & _
                       ",TAKE_AMBULANCE_CHK" & _
                       ",PLAN_EMERGENCY_CD" & _
                       ",CLINICAL_TRIAL_CHK" & _
                       ",LAST_SELF_OTHER_HSP_DIV" & _
                       ",LAST_OUT_HSP_DT" & _
                       ",DPC_NO" & _
                       ",TOTAL_MED_COST" & _
                       ",MED_COST_COUNT" & _
                       ",EXCLUDE_STATISTICS_FLG" & _
                       ",SAME_DISEASE_LAST_HSP_DT" & _
                       ",REMARKS" & _
                       ",HSP_INFECTION_CHK" & _
                       ",HSP_FREEITEM1" & _
                       ",HSP_FREEITEM2" & _
                       ",HSP_FREEITEM3" & _
                       ",HSP_FREEITEM4" & _
                       ",HSP_FREEITEM5" & _
                       ",HSP_FREEITEM6" & _
                       ",DISEASE_READMISSION_FLG" & _
                       ",STATURE" & _
                       ",WEIGHT" & _
                       ",TIME_OUT_FLG" & _
                       ",DATA_CAPTURE_DT" & _
                       ",NEW_REG_DT" & _
                       ",LASTUPDUSER_CD" & _
                       ",LASTUPD_DT" & _
                       ") VALUES ( " & _
                        " @PATIENT_NO" & _
                       ",@HSP_HISTORY_NO" & _
                       ",@BYOREKI_NO" & _
                       ",@DEPT_CD" & _
                       ",@WARD_CD" & _
                       ",@DOCTOR_CD" & _
                       ",@HSP_CNL_CD" & _
                       ",@READMISSION_FLG" & _
                       ",@HSP_AIM_CD" & _
                       ",@HSP_FORM_CD" & _
                       ",@HSP_DT" & _
                       ",@HSP_TIME" & _
                       ",@HSP_AGE" & _
                       ",@HSP_MONTH_AGE" & _
                       ",@HSP_DAY_AGE" & _
                       ",@OUT_HSP_DT" & _
                       ",@OUT_HSP_TIME" & _
                       ",@OUT_HSP_AGE" & _
                       ",@OUT_HSP_MONTH_AGE" & _
                       ",@OUT_HSP_DAY_AGE" & _
                       ",@OUT_HSP_CNL_CD" & _
                       ",@OUT_HSP_OUTCOME_CD" & _
                       ",@HSP_DAYS" & _
                       ",@CHANGE_DEPT_CHK" & _
                       ",@HOLD_DEPT_CHK" & _
                       ",@TAKE_AMBULANCE_CHK" & _
                       ",@PLAN_EMERGENCY_CD" & _
                       ",@CLINICAL_TRIAL_CHK" & _
                       ",@LAST_SELF_OTHER_HSP_DIV" & _
                       ",@LAST_OUT_HSP_DT" & _
                       ",@DPC_NO" & _
                       ",@TOTAL_MED_COST" & _
                       ",@MED_COST_COUNT" & _
                       ",@EXCLUDE_STATISTICS_FLG" & _
                       ",@SAME_DISEASE_LAST_HSP_DT" & _
                       ",@REMARKS" & _
                       ",@HSP_INFECTION_CHK" & _
                       ",@HSP_FREEITEM1" & _
                       ",@HSP_FREEITEM2" & _
                       ",@HSP_FREEITEM3" & _
                       ",@HSP_FREEITEM4" & _
                       ",@HSP_FREEITEM5" & _
                       ",@HSP_FREEITEM6" & _
                       ",@DISEASE_READMISSION_FLG" & _
                       ",@STATURE" & _
                       ",@WEIGHT" & _
                       ",@TIME_OUT_FLG" & _
                       ",@DATA_CAPTURE_DT" & _
                       ",@NEW_REG_DT" & _
                       ",@LASTUPDUSER_CD" & _
                       ",@LASTUPD_DT" & _
                       ")", False)
            'SQLパラメータ追加
            setSqlParam_LORRIRIA_HSP(pDb, cliHsp, True)
            'クエリ実行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace intact. Failures
            ' from setSQL, parameter binding or execution therefore reach the caller unchanged,
            ' and this method neither logs them nor undoes anything.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' SQLパラメータ設定処理[入退院情報]
    ''' </summary>
    Private Sub setSqlParam_LORRIRIA_HSP(ByVal pDb As TELREMEX.clsDB, _
                                  ByVal cliHsp As RALMEVO.clsRALMEVO_LORRIRIA_HSP, _
                                          ByVal bCaptureDateUpd As Boolean)

        ' Debug entry trace, in the same form as the one in the insert routine, so the two steps
        ' can be told apart in the log.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                        "システム連携", "連携共通", "SQLパラメータ設定[入退院情報] Start")

        ' All parameters are declared first and valued afterwards, so every name passed to setVal
        ' below already exists on pDb. Each name here must match a placeholder in the INSERT text
        ' exactly, including the @ prefix.
        Try
            'パラメータ追加
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' Flags such as this one are bound as integers, while the *_CHK columns further down
            ' are bound as text. Keep each column's declared type when adding a new flag or check
            ' column to either group.
            pDb.setParam("@READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@HSP_AIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FORM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The admission date goes in as a DateTime while its time goes in separately as text
            ' in HSP_TIME. The discharge date and time below use the same split.
            pDb.setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@HSP_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' Age at admission is spread across three integer parameters, and the discharge age
            ' below repeats the same three-part layout.
            pDb.setParam("@HSP_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@HSP_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@HSP_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@OUT_HSP_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OUT_HSP_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OUT_HSP_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OUT_HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CHANGE_DEPT_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HOLD_DEPT_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKE_AMBULANCE_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PLAN_EMERGENCY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CLINICAL_TRIAL_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LAST_SELF_OTHER_HSP_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LAST_OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@DPC_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TOTAL_MED_COST", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@MED_COST_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@EXCLUDE_STATISTICS_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@SAME_DISEASE_LAST_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_INFECTION_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM5", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_FREEITEM6", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DISEASE_READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' Stature and weight are the only parameters declared with dbNumeric rather than
            ' dbInt, unlike the integer-typed cost and count parameters above.
            pDb.setParam("@STATURE", TELREMEX.clsDB.Enum_dbType.dbNumeric)
            pDb.setParam("@WEIGHT", TELREMEX.clsDB.Enum_dbType.dbNumeric)
            pDb.setParam("@TIME_OUT_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' NEW_REG_DT is declared before DATA_CAPTURE_DT, the reverse of their order in the
            ' INSERT text. Both sides refer to parameters by @ name rather than by position.
            pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            '値設定
            pDb.setVal("@PATIENT_NO", cliHsp.PATIENT_NO)
            ' Values are copied straight from cliHsp properties with no checks or defaults here,
            ' so whatever the record holds, including empty strings or default dates, is what gets
            ' inserted.
            pDb.setVal("@HSP_HISTORY_NO", cliHsp.HSP_HISTORY_NO)
            pDb.setVal("@BYOREKI_NO", cliHsp.BYOREKI_NO)
            pDb.setVal("@DEPT_CD", cliHsp.DEPT_CD)
            pDb.setVal("@WARD_CD", cliHsp.WARD_CD)
            pDb.setVal("@DOCTOR_CD", cliHsp.DOCTOR_CD)
            pDb.setVal("@HSP_CNL_CD", cliHsp.HSP_CNL_CD)
            pDb.setVal("@READMISSION_FLG", cliHsp.READMISSION_FLG)
            pDb.setVal("@HSP_AIM_CD", cliHsp.HSP_AIM_CD)
            pDb.setVal("@HSP_FORM_CD", cliHsp.HSP_FORM_CD)
            pDb.setVal("@HSP_DT", cliHsp.HSP_DT)
            pDb.setVal("@HSP_TIME", cliHsp.HSP_TIME)
            pDb.setVal("@HSP_AGE", cliHsp.HSP_AGE)
            pDb.setVal("@HSP_MONTH_AGE", cliHsp.HSP_MONTH_AGE)
            pDb.setVal("@HSP_DAY_AGE", cliHsp.HSP_DAY_AGE)
            pDb.setVal("@OUT_HSP_DT", cliHsp.OUT_HSP_DT)
            pDb.setVal("@OUT_HSP_TIME", cliHsp.OUT_HSP_TIME)
            pDb.setVal("@OUT_HSP_AGE", cliHsp.OUT_HSP_AGE)
            pDb.setVal("@OUT_HSP_MONTH_AGE", cliHsp.OUT_HSP_MONTH_AGE)
            pDb.setVal("@OUT_HSP_DAY_AGE", cliHsp.OUT_HSP_DAY_AGE)
            pDb.setVal("@OUT_HSP_CNL_CD", cliHsp.OUT_HSP_CNL_CD)
            pDb.setVal("@OUT_HSP_OUTCOME_CD", cliHsp.OUT_HSP_OUTCOME_CD)
            ' The day count is taken as given from the record; nothing here computes it from the
            ' admission and discharge dates.
            pDb.setVal("@HSP_DAYS", cliHsp.HSP_DAYS)
            pDb.setVal("@CHANGE_DEPT_CHK", cliHsp.CHANGE_DEPT_CHK)
            pDb.setVal("@HOLD_DEPT_CHK", cliHsp.HOLD_DEPT_CHK)
            pDb.setVal("@TAKE_AMBULANCE_CHK", cliHsp.TAKE_AMBULANCE_CHK)
            pDb.setVal("@PLAN_EMERGENCY_CD", cliHsp.PLAN_EMERGENCY_CD)
            pDb.setVal("@CLINICAL_TRIAL_CHK", cliHsp.CLINICAL_TRIAL_CHK)
            pDb.setVal("@LAST_SELF_OTHER_HSP_DIV", cliHsp.LAST_SELF_OTHER_HSP_DIV)
            pDb.setVal("@LAST_OUT_HSP_DT", cliHsp.LAST_OUT_HSP_DT)
            pDb.setVal("@DPC_NO", cliHsp.DPC_NO)
            pDb.setVal("@TOTAL_MED_COST", cliHsp.TOTAL_MED_COST)
            pDb.setVal("@MED_COST_COUNT", cliHsp.MED_COST_COUNT)
            pDb.setVal("@EXCLUDE_STATISTICS_FLG", cliHsp.EXCLUDE_STATISTICS_FLG)
            pDb.setVal("@SAME_DISEASE_LAST_HSP_DT", cliHsp.SAME_DISEASE_LAST_HSP_DT)
            pDb.setVal("@REMARKS", cliHsp.REMARKS)
            pDb.setVal("@HSP_INFECTION_CHK", cliHsp.HSP_INFECTION_CHK)
            pDb.setVal("@HSP_FREEITEM1", cliHsp.HSP_FREEITEM1)
            pDb.setVal("@HSP_FREEITEM2", cliHsp.HSP_FREEITEM2)
            pDb.setVal("@HSP_FREEITEM3", cliHsp.HSP_FREEITEM3)
            pDb.setVal("@HSP_FREEITEM4", cliHsp.HSP_FREEITEM4)
            pDb.setVal("@HSP_FREEITEM5", cliHsp.HSP_FREEITEM5)
            pDb.setVal("@HSP_FREEITEM6", cliHsp.HSP_FREEITEM6)
            pDb.setVal("@DISEASE_READMISSION_FLG", cliHsp.DISEASE_READMISSION_FLG)
            pDb.setVal("@STATURE", cliHsp.STATURE)
            pDb.setVal("@WEIGHT", cliHsp.WEIGHT)
            pDb.setVal("@TIME_OUT_FLG", cliHsp.TIME_OUT_FLG)

            '※ファイルからの場合は、今回連携日付は更新されない
            If bCaptureDateUpd Then
                ' This is the branch the insert routine reaches, since it always passes True. The
                ' capture time is read from the local machine clock when the value is bound, not
                ' when the statement executes.
                pDb.setVal("@DATA_CAPTURE_DT", Date.Now)
            Else
                ' With bCaptureDateUpd False, the parameter still receives a value,
                ' DateTime.MinValue, rather than being left unset, so the column is always bound.
                ' How that value ends up stored depends on clsDB and the column type.
                pDb.setVal("@DATA_CAPTURE_DT", DateTime.MinValue)
            End If

            ' Registration time and last-update time each call Date.Now separately, as does the
            ' capture time above, so the three stamps in one insert can differ by a small amount.
            pDb.setVal("@NEW_REG_DT", Date.Now)
            ' The last-update user comes from the current login rather than from cliHsp, so a
            ' record cannot carry its own updater through this path.
            pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
            pDb.setVal("@LASTUPD_DT", Date.Now)

        Catch ex As Exception
            ' Rethrows unchanged, as in the insert routine, so a binding failure ends the insert
            ' before execNonQuery is reached.
            Throw
        End Try

    End Sub

#End Region


#End Region


End Class
