' Validates one imported surgery record against the database and copies it into the update record,
' returning False with an error code set on the import record at the first failed check. Control
' runs in a fixed order: it reads the patient's birth date and checks the surgery and end dates
' against it, finds the department history row, rejects blocked statuses, and checks the treatment
' period. It then assigns a serial number by data type, resolves the surgery codes from the master
' by management number or from the ICD9CM code, and computes ages, duration and pre- and
' post-surgery days. Every query goes through the shared pDb in the same order: setSQLDa,
' setParamDa, setValDa, then execQueryDa.
Option Strict Off
Option Explicit On

Imports BRIVIVEL
Imports TELREMEX
Imports System.Math
Imports System.Reflection


Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' 【手術】DB内データと整合性チェック + 更新用領域にセット
    ''' </summary>
    ''' <param name="pDb">     DBオブジェクト</param>
    ''' <param name="cliOneCsvData">  clsRALMEVO_MTT_IMP_LOG_OPE インスタンス</param>
    ''' <param name="cliLORRIRIA_OPE">     clsRALMEVO_LORRIRIA_OPE     インスタンス</param>
    Private Function setDataOpe(ByVal pDb As clsDB _
                            , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE _
                            , ByVal cliLORRIRIA_OPE As clsRALMEVO_LORRIRIA_OPE _
                            ) As Boolean
        ' On a rejected record, sets ERR_FLG "1", ERR_CD and MESSAGE on cliOneCsvData and returns
        ' False. By then cliLORRIRIA_OPE may already hold HSP_HISTORY_NO, CH_NO or OPE_SERIAL_NO.
        ' Returns True only after every update field has been set. Exceptions are rethrown.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】DB内データと整合性チェック + 更新用領域にセット(手術) Start")
        '生年月日
        Dim BIRTH_DT As String
        ' Stays empty when the patient has no basic-info row, which skips both birth-date checks
        ' below.
        BIRTH_DT = String.Empty

        Try
            '■LORRIRIA_OPEテーブル
            Dim tblLORRIRIA_OPE As DataTable
            '■LORRIRIA_CHデータテーブル
            Dim tblLORRIRIA_CH As DataTable
            '■MTM_PLN_PTN データテーブル
            Dim tblMTM_PLN_PTN As DataTable
            Dim iOPE_AGE As Integer
            Dim iOPE_MONTH_AGE As Integer
            Dim iOPE_DAY_AGE As Integer
            Dim tblLORRIRIA_HSP As DataTable
            Dim strOUT_HSP_DT As String
            Dim strPRE_OPE_DAYS_DEF As String
            Dim strAFTER_OPE_DAYS_DEF As String
            '
            '■生年月日取得
            pDb.setSQLDa(" SELECT  PATIENT_NO," _
                               & "PATIENT_NM," _
        & "PATIENT_KNM," _
        & "PREVIOUS1_NM," _
        & "PREVIOUS1_KNM," _
        & "PREVIOUS2_NM," _
        & "PREVIOUS2_KNM," _
        & "GENDER_CD," _
        & "BIRTH_DT," _
        & "BLOODTYPE_CD," _
        & "RH_CD," _
        & "BLOOD_TRAN_CHK," _
        & "RELATION_PATIENT_NO," _
        & "SMOKING_CHK," _
        & "SMOKING_START_AGE," _
        & "SMOKING_END_AGE," _
        & "SMOKING_COUNT," _
        & "SMOKING_AGE," _
        & "DRINKING_CHK," _
        & "PREGNANCY_CHK," _
        & "PREGNANCY_COUNT," _
        & "CB_CHK," _
        & "CB_COUNT," _
        & "MENARCHE_AGE," _
        & "MENOPAUSE_AGE," _
        & "REMARKS," _
        & "FIRSTHSPVST_DT," _
        & "LASTHSPVST_DT," _
        & "LASTDEPT_CD," _
        & "LASTLEFTHSP_DT," _
        & "NATIONALITY_CD," _
        & "DOMICILE_ADDRESS_CD," _
        & "DOMICILE_ADDRESS," _
        & "CONTACT_PATIENT_NM," _
        & "CONTACT_RELATION," _
        & "CONTACT_ZIP_CD," _
        & "CONTACT_TELNUMBER," _
        & "CONTACT_ADDRESS," _
        & "NEW_REG_DT," _
        & "DATA_CAPTURE_DT," _
        & "LASTUPDUSER_CD," _
        & "LASTUPD_DT" _
        & " FROM  QUAVOTEC_BASICINFO " _
        & " WHERE " _
        & "     PATIENT_NO      = @PATIENT_NO" _
        , False _
        )

            ' The parameter must be declared before setValDa can assign it, and both must follow
            ' setSQLDa for the same statement.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

            ' This table variable first holds the patient basic-info result and is reassigned to
            ' the department history result further down.
            tblLORRIRIA_CH = New DataTable()

            Try
                pDb.execQueryDa(tblLORRIRIA_CH)
                '
                If tblLORRIRIA_CH.Rows.Count > 0 Then
                    ' Only the first matching row is read; any further rows for the same patient
                    ' number are ignored.
                    BIRTH_DT = tblLORRIRIA_CH.Rows(0)("BIRTH_DT").ToString
                End If
            Finally
                If tblLORRIRIA_CH IsNot Nothing Then
                    tblLORRIRIA_CH.Dispose()
                End If
            End Try

            ' The empty branch is intentional: a missing or non-date birth date skips both
            ' comparisons and the record is not rejected here.
            If (String.IsNullOrEmpty(BIRTH_DT) OrElse Not IsDate(BIRTH_DT)) Then

            Else

                ' The surgery date is compared only when present; a positive dateCompare result
                ' against the birth date rejects the record with E0031, labelled as the surgery
                ' date.
                If (String.IsNullOrEmpty(cliOneCsvData.OPE_DT) = False) AndAlso dateCompare(BIRTH_DT, cliOneCsvData.OPE_DT) > 0 Then

                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                       New String() {"実施日", "生年月日より過去の日付", Nothing})
                    Return False
                End If
                ' The same rule applies to the end date, with the message labelled as the end
                ' date; an empty END_DT skips the check.
                If (String.IsNullOrEmpty(cliOneCsvData.END_DT) = False) AndAlso dateCompare(BIRTH_DT, cliOneCsvData.END_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                       New String() {"終了日", "生年月日より過去の日付", Nothing})
                    Return False
                End If

            End If
            '
            '
            tblLORRIRIA_CH = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)

            Try
                ' Only the first department-history row is used. Its HSP_HISTORY_NO and CH_NO key
                ' the period check, the serial lookup and the LORRIRIA_HSP read that follow, so this
                ' lookup has to come first.
                If tblLORRIRIA_CH.Rows.Count = 0 Then
                    'LORRIRIA_CHテーブルデータが存在しない場合
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    ' With no department history row there is no HSP_HISTORY_NO or CH_NO to key
                    ' the later checks, so the record is rejected with E0015.
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                               New String() {"対象の科歴情報", Nothing})
                    Return False
                End If
                '一括更新不許可ステータス存在チェック
                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL _
                                            , tblLORRIRIA_CH.Rows(0)("REG_STATUS_CD").ToString() _
                                            ) = True Then
                    ' Rejected with E0003 when the first row's REG_STATUS_CD is in the
                    ' regStatusImpNonUpd_ALL code set, so records in a non-updatable status are
                    ' left alone.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                                  New String() {"登録状況が「完成」の", "更新", Nothing})
                    Return False
                End If
                ' These keys are stored before the period check, so they stay on cliLORRIRIA_OPE
                ' even if a later check rejects the record.
                cliLORRIRIA_OPE.HSP_HISTORY_NO = tblLORRIRIA_CH.Rows(0)("HSP_HISTORY_NO").ToString
                cliLORRIRIA_OPE.CH_NO = tblLORRIRIA_CH.Rows(0)("CH_NO").ToString
            Finally
                ' The Finally block disposes the table on every exit path, including the early
                ' Return False exits above.
                If tblLORRIRIA_CH IsNot Nothing Then
                    tblLORRIRIA_CH.Dispose()
                End If
            End Try


            '治療期間との関連チェック（開始日）
            If (Not chkStartDate_OPE(cliOneCsvData.PATIENT_NO, cliLORRIRIA_OPE.HSP_HISTORY_NO, cliLORRIRIA_OPE.CH_NO, cliOneCsvData.OPE_DT)) Then
                ' The period check is given the keys just set and the surgery date; when it
                ' returns False the record is rejected with E0022.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0022"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                           New String() {"実施日が登録可能", Nothing})
                Return False
            End If

            '
            'データタイプ A：同一の治療期間直下の手術情報を連番にして複数件を1件ずつ追加


            Select Case cliOneCsvData.DATA_TYPE

                ' Type A appends. The serial number is the current maximum plus one within the
                ' same patient, history and department. Example: existing serials 1 and 2 give 3;
                ' no rows give ISNULL(NULL,0)+1 = 1.
                Case "A"

                    'LORRIRIA_OPE (Serial_NO)
                    pDb.setSQLDa(" SELECT " _
                              & " ISNULL(MAX(OPE_SERIAL_NO),0) +1 " _
                              & " FROM " _
                              & " LORRIRIA_OPE " _
                              & " WHERE " _
                              & "     PATIENT_NO      = @PATIENT_NO" _
                              & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                              & " AND CH_NO           = @CH_NO" _
                              , False _
                               )
                    pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' Both keys are bound as int although they are held as strings, so they must
                    ' be numeric text or the query fails.
                    pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                    pDb.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_OPE.HSP_HISTORY_NO)
                    pDb.setValDa("@CH_NO", cliLORRIRIA_OPE.CH_NO)

                    tblLORRIRIA_OPE = New DataTable()

                    Try
                        pDb.execQueryDa(tblLORRIRIA_OPE)

                        ' The aggregate query always returns exactly one row, so Rows(0) is
                        ' present even when LORRIRIA_OPE has no matching rows.
                        cliLORRIRIA_OPE.OPE_SERIAL_NO = tblLORRIRIA_OPE.Rows(0)(0).ToString
                    Finally
                        If tblLORRIRIA_OPE IsNot Nothing Then
                            tblLORRIRIA_OPE.Dispose()
                        End If
                    End Try
                    Dim listOPE As ArrayList
                    listOPE = Nothing
                    Dim strENV As String

                    Try
                        ' Looks for existing surgeries under the same keys that match the ICD9CM
                        ' code, surgery date and main division. ENV_00035 decides what a match
                        ' does: "0" keeps the new serial, "1" reuses the first match's serial so
                        ' that row is overwritten, and "2" rejects with E0037. Any other setting
                        ' behaves like "0".
                        listOPE = getLORRIRIA_OPE(cliOneCsvData.PATIENT_NO, cliLORRIRIA_OPE.HSP_HISTORY_NO, cliLORRIRIA_OPE.CH_NO, cliOneCsvData.ICD9CM_CD, cliOneCsvData.OPE_DT, cliOneCsvData.MAIN_DIV_CD, pDb)
                        If listOPE.Count > 0 Then
                            strENV = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00035)
                            If strENV = CStr(0) Then

                            ElseIf strENV = CStr(1) Then
                                cliLORRIRIA_OPE.OPE_SERIAL_NO = CType(listOPE.Item(0), datOPE).OPE_SERIAL_NO.ToString
                            ElseIf strENV = CStr(2) Then
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                cliOneCsvData.ERR_CD = "E0037"
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                           New String() {"手術情報のＩＣＤ9ＣＭコード", Nothing})
                                Return False
                            End If
                        End If
                    Finally
                        ' The list is cleared in Finally, so it is emptied even when the E0037
                        ' branch returns early.
                        If listOPE IsNot Nothing Then
                            listOPE.Clear()
                        End If
                        listOPE = Nothing
                    End Try

                ' Any DATA_TYPE other than A or B leaves OPE_SERIAL_NO as this method found it.
                Case "B"
                    '既存の手術情報を上書きするため、連番を1に設定
                    cliLORRIRIA_OPE.OPE_SERIAL_NO = "1"
            End Select

            '
            'MNG_NOから取得
            If (Not String.IsNullOrEmpty(cliOneCsvData.MNG_NO)) Then
                ' A management number takes priority over the ICD9CM code. Rows are ordered by
                ' MNG_DIV, so when several rows share the number, the one with the lowest MNG_DIV
                ' supplies every code field.
                pDb.setSQLDa(" SELECT  ICD9CM1_CD,MNG_DIV ,MNG_NO ,L_GRP_CD ,M_GRP_CD ,DIGS3_GRP_CD ,K_CD " _
                        & " FROM MTM_OPE_NM " _
                        & " WHERE" _
                        & "  MNG_NO = @MNG_NO " _
                        & "ORDER BY MNG_DIV" _
                        , False _
                        )
                ' MNG_NO is bound as int from the record's string, so non-numeric text fails the
                ' query rather than giving a validation error.
                pDb.setParamDa("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                pDb.setValDa("@MNG_NO", cliOneCsvData.MNG_NO)

                tblMTM_PLN_PTN = New DataTable()

                Try
                    pDb.execQueryDa(tblMTM_PLN_PTN)
                    '
                    If tblMTM_PLN_PTN.Rows.Count > 0 Then

                        cliLORRIRIA_OPE.ICD9CM_CD = tblMTM_PLN_PTN.Rows(0)("ICD9CM1_CD").ToString
                        cliLORRIRIA_OPE.L_GRP_CD = tblMTM_PLN_PTN.Rows(0)("L_GRP_CD").ToString
                        cliLORRIRIA_OPE.M_GRP_CD = tblMTM_PLN_PTN.Rows(0)("M_GRP_CD").ToString
                        cliLORRIRIA_OPE.DIGS3_GRP_CD = tblMTM_PLN_PTN.Rows(0)("DIGS3_GRP_CD").ToString
                        cliLORRIRIA_OPE.SCORE_CD = tblMTM_PLN_PTN.Rows(0)("K_CD").ToString
                        cliLORRIRIA_OPE.MNG_NO = tblMTM_PLN_PTN.Rows(0)("MNG_NO").ToString
                        cliLORRIRIA_OPE.MNG_DIV = tblMTM_PLN_PTN.Rows(0)("MNG_DIV").ToString
                    Else
                        ' A management number with no master row is rejected with E0036 instead of
                        ' silently falling back to the ICD9CM code.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0036"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, _
                                                               New String() {"対応する手術が手術マスタ", Nothing})
                        Return False
                    End If
                Finally
                    If tblMTM_PLN_PTN IsNot Nothing Then
                        tblMTM_PLN_PTN.Dispose()
                    End If
                End Try
                ' A null MNG_NO column converts to an empty string through ToString, so it is
                ' stored as "0", the same value used when no management number is given.
                If String.IsNullOrEmpty(cliLORRIRIA_OPE.MNG_NO) Then
                    cliLORRIRIA_OPE.MNG_NO = "0"
                End If
            ElseIf Not String.IsNullOrEmpty(cliOneCsvData.ICD9CM_CD) Then

                ' Without a management number, the ICD9CM code from the record is used directly,
                ' and group codes are derived from its prefixes.
                cliLORRIRIA_OPE.ICD9CM_CD = cliOneCsvData.ICD9CM_CD
                If (cliOneCsvData.ICD9CM_CD.Length > 2) Then
                    ' DIGS3_GRP_CD is the first three characters only when the code has at least
                    ' three; shorter codes leave it unset. Example: "8151" gives "815".
                    cliLORRIRIA_OPE.DIGS3_GRP_CD = cliOneCsvData.ICD9CM_CD.Substring(0, 3)
                End If
                cliLORRIRIA_OPE.MNG_NO = "0"
                cliLORRIRIA_OPE.MNG_DIV = String.Empty
                cliLORRIRIA_OPE.SCORE_CD = cliOneCsvData.K_CD
                'M_GRP_CD
                pDb.setSQLDa(" SELECT  L_GRP_CD ,M_GRP_CD " _
                    & " FROM  MTM_OPE_3DIG_GRP_NM " _
                    & " WHERE " _
                    & " M_GRP_CD    = @M_GRP_CD" _
                    , False _
                    )
                pDb.setParamDa("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The group lookup key is the first two characters. PadRight(2) keeps Substring
                ' from throwing on a one-character code, and Trim drops the padding. Example: "5"
                ' becomes "5 " and then "5"; "8151" becomes "81". With no matching row, L_GRP_CD
                ' and M_GRP_CD stay unset.
                pDb.setValDa("@M_GRP_CD", cliOneCsvData.ICD9CM_CD.PadRight(2).Substring(0, 2).Trim)

                Dim tblMTM_OPE_3DIG_GRP_NM As DataTable
                tblMTM_OPE_3DIG_GRP_NM = New DataTable()
                Try
                    pDb.execQueryDa(tblMTM_OPE_3DIG_GRP_NM)
                    If tblMTM_OPE_3DIG_GRP_NM.Rows.Count > 0 Then
                        cliLORRIRIA_OPE.L_GRP_CD = tblMTM_OPE_3DIG_GRP_NM.Rows(0)("L_GRP_CD").ToString
                        cliLORRIRIA_OPE.M_GRP_CD = tblMTM_OPE_3DIG_GRP_NM.Rows(0)("M_GRP_CD").ToString
                    End If
                Finally
                    If tblMTM_OPE_3DIG_GRP_NM IsNot Nothing Then
                        tblMTM_OPE_3DIG_GRP_NM.Dispose()
                    End If
                End Try
            End If


            If Not String.IsNullOrEmpty(cliOneCsvData.MAIN_DIV_CD) Then
                ' The division is set here because it decides below whether pre- and post-surgery
                ' days are calculated.
                cliLORRIRIA_OPE.OPE_DIV = cliOneCsvData.MAIN_DIV_CD
            Else
                ' Falls back to the fixed main-surgery division code when the record gives no main
                ' division.
                cliLORRIRIA_OPE.OPE_DIV = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.opeDivMainOpe)
            End If

            Dim timOPE_DAY_AGE As Object
            timOPE_DAY_AGE = Nothing
            iOPE_AGE = 0
            iOPE_MONTH_AGE = 0
            iOPE_DAY_AGE = 0
            ' All three ages start at 0 before getDiffYearMonth is called with the birth date,
            ' which may still be empty, and the surgery date. The values the variables hold
            ' afterwards are stored as strings.
            getDiffYearMonth(BIRTH_DT, cliOneCsvData.OPE_DT, iOPE_AGE, iOPE_MONTH_AGE, iOPE_DAY_AGE)
            cliLORRIRIA_OPE.OPE_AGE = iOPE_AGE.ToString
            cliLORRIRIA_OPE.OPE_MONTH_AGE = iOPE_MONTH_AGE.ToString
            cliLORRIRIA_OPE.OPE_DAY_AGE = iOPE_DAY_AGE.ToString
            timOPE_DAY_AGE = Nothing

            ' The required time comes from the start and end dates and times of the record.
            cliLORRIRIA_OPE.OPE_REQUIRED_TIME = getDiffTime(cliOneCsvData.OPE_DT, cliOneCsvData.OPE_TIME, cliOneCsvData.END_DT, cliOneCsvData.END_TIME)

            ' These "0" defaults remain when the division is outside the calculation set, when no
            ' LORRIRIA_HSP row exists, or when env78 or env79 is neither "0" nor "1".
            cliLORRIRIA_OPE.PRE_OPE_DAYS = "0"
            cliLORRIRIA_OPE.AFTER_OPE_DAYS = "0"

            '
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.opeCalcRefrection_ALL, cliLORRIRIA_OPE.OPE_DIV) Then

                '前手術日数 OPE_DT - LORRIRIA_HSP.HSP_DT
                '後手術日数 OUT_HSP_DT - OPE_DT

                'LORRIRIA_HSP (IN日付)
                pDb.setSQLDa(" SELECT  PATIENT_NO,HSP_HISTORY_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD,HSP_CNL_CD,READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,HSP_DT,HSP_TIME,HSP_AGE,HSP_MONTH_AGE,HSP_DAY_AGE,OUT_HSP_DT,OUT_HSP_TIME,OUT_HSP_AGE,OUT_HSP_MONTH_AGE,OUT_HSP_DAY_AGE,OUT_HSP_CNL_CD,OUT_HSP_OUTCOME_CD,HSP_DAYS,CHANGE_DEPT_CHK,HOLD_DEPT_CHK,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,CLINICAL_TRIAL_CHK,LAST_SELF_OTHER_HSP_DIV,LAST_OUT_HSP_DT,DPC_NO,TOTAL_MED_COST,MED_COST_COUNT,EXCLUDE_STATISTICS_FLG,SAME_DISEASE_LAST_HSP_DT,REMARKS,HSP_INFECTION_CHK,HSP_FREEITEM1,HSP_FREEITEM2,HSP_FREEITEM3,HSP_FREEITEM4,HSP_FREEITEM5,HSP_FREEITEM6,DISEASE_READMISSION_FLG,STATURE,WEIGHT,TIME_OUT_FLG,DATA_CAPTURE_DT,NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT FROM  LORRIRIA_HSP " _
                                & " WHERE " _
                                & "     PATIENT_NO              = @PATIENT_NO" _
                                & " AND" _
                                & " LORRIRIA_HSP.HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                , False _
         )

                pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                pDb.setValDa("@HSP_HISTORY_NO", cliLORRIRIA_OPE.HSP_HISTORY_NO)

                tblLORRIRIA_HSP = New DataTable()

                Try
                    pDb.execQueryDa(tblLORRIRIA_HSP)
                    If tblLORRIRIA_HSP.Rows.Count > 0 Then
                        strPRE_OPE_DAYS_DEF = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00078)
                        ' ENV_00078 chooses the third argument of getDiffDay, 0 or 1, for the span
                        ' from the history's HSP_DT to the surgery date.
                        If strPRE_OPE_DAYS_DEF = CStr(0) Then
                            cliLORRIRIA_OPE.PRE_OPE_DAYS = getDiffDay(tblLORRIRIA_HSP.Rows(0)("HSP_DT").ToString, cliOneCsvData.OPE_DT, 0).ToString
                        ElseIf strPRE_OPE_DAYS_DEF = CStr(1) Then
                            cliLORRIRIA_OPE.PRE_OPE_DAYS = getDiffDay(tblLORRIRIA_HSP.Rows(0)("HSP_DT").ToString, cliOneCsvData.OPE_DT, 1).ToString
                        End If

                        ' 後手術日数 OUT_HSP_DT - OPE_DT
                        strOUT_HSP_DT = cliOneCsvData.END_DT

                        ' When the record has no end date, the post-surgery span starts from the
                        ' surgery date instead.
                        If (String.IsNullOrEmpty(cliOneCsvData.END_DT)) Then
                            strOUT_HSP_DT = cliOneCsvData.OPE_DT
                        End If

                        strAFTER_OPE_DAYS_DEF = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00079)

                        If strAFTER_OPE_DAYS_DEF = CStr(0) Then
                            ' ENV_00079 selects the getDiffDay mode for the span from the surgery
                            ' end (or surgery date) to the history's OUT_HSP_DT, in the same way
                            ' as the pre-surgery setting.
                            cliLORRIRIA_OPE.AFTER_OPE_DAYS = getDiffDay(strOUT_HSP_DT, tblLORRIRIA_HSP.Rows(0)("OUT_HSP_DT").ToString, 0).ToString
                        ElseIf strAFTER_OPE_DAYS_DEF = CStr(1) Then
                            cliLORRIRIA_OPE.AFTER_OPE_DAYS = getDiffDay(strOUT_HSP_DT, tblLORRIRIA_HSP.Rows(0)("OUT_HSP_DT").ToString, 1).ToString
                        End If
                    Else
                    End If
                Finally
                    If tblLORRIRIA_HSP IsNot Nothing Then
                        tblLORRIRIA_HSP.Dispose()
                    End If
                End Try
            End If
            '

            '現時点でのマスタ値ではなく、CSVで指定されている値をセット（デフォルト値補正しない）
            cliLORRIRIA_OPE.PATIENT_NO = cliOneCsvData.PATIENT_NO

            cliLORRIRIA_OPE.OPE_NM = cliOneCsvData.OPE_NM

            cliLORRIRIA_OPE.OPE_DT = cliOneCsvData.OPE_DT
            cliLORRIRIA_OPE.OPE_TIME = cliOneCsvData.OPE_TIME
            cliLORRIRIA_OPE.ANESTHESIA_DIV1 = cliOneCsvData.ANESTHESIA_DIV1
            cliLORRIRIA_OPE.ANESTHESIA_TIME = cliOneCsvData.ANESTHESIA_TIME
            cliLORRIRIA_OPE.ANESTHESIA_DIV2 = cliOneCsvData.ANESTHESIA_DIV2
            cliLORRIRIA_OPE.ASST_DIV1 = cliOneCsvData.ASST_DIV1
            cliLORRIRIA_OPE.ASST_DIV2 = cliOneCsvData.ASST_DIV2
            cliLORRIRIA_OPE.REMARKS1 = cliOneCsvData.REMARKS1
            cliLORRIRIA_OPE.REMARKS2 = cliOneCsvData.REMARKS2
            cliLORRIRIA_OPE.OPE_COUNT_CD = cliOneCsvData.OPE_COUNT_CD
            cliLORRIRIA_OPE.OPE_PART_CD = cliOneCsvData.OPE_PART_CD
            cliLORRIRIA_OPE.END_DT = cliOneCsvData.END_DT
            cliLORRIRIA_OPE.END_TIME = cliOneCsvData.END_TIME
            cliLORRIRIA_OPE.SPT_DISEASE_NM = cliOneCsvData.SPT_DISEASE_NM
            cliLORRIRIA_OPE.SPT_DISEASE_ICD10_CD = cliOneCsvData.SPT_DISEASE_ICD10_CD
            ' The two flag fields are converted through changeOnOff and changeFlg instead of being
            ' copied as-is.
            cliLORRIRIA_OPE.AFTER_OPE_CMPC_CHK = changeOnOff(cliOneCsvData.AFTER_OPE_CMPC_CHK)
            cliLORRIRIA_OPE.HSP_OPE_CD = cliOneCsvData.HSP_OPE_CD
            cliLORRIRIA_OPE.PLAN_EMERGENCY_CD = cliOneCsvData.PLAN_EMERGENCY_CD
            cliLORRIRIA_OPE.ASA_PS_GRP_CD = cliOneCsvData.ASA_PS_GRP_CD
            cliLORRIRIA_OPE.TIME_OUT_FLG = changeFlg(cliOneCsvData.TIME_OUT_FLG)
            cliLORRIRIA_OPE.BLEEDING_VOLUME = cliOneCsvData.BLEEDING_VOLUME
            cliLORRIRIA_OPE.BLOOD_TRAN_VOLUME = cliOneCsvData.BLOOD_TRAN_VOLUME


            ' True is returned only here, after every update field has been assigned.
            Return True

        Catch ex As Exception
            ' A bare Throw passes the exception up with its original stack trace, so the caller
            ' decides how the record is handled.
            Throw
        Finally
            ' Runs on every exit, including each early Return False, clearing the birth date held
            ' for this record.
            BIRTH_DT = Nothing
        End Try
    End Function

End Class
