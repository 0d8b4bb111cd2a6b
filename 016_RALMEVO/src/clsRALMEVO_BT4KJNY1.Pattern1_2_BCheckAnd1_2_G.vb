' Checks and applies department-history records from an import row against the hospitalization
' (LORRIRIA_HSP), department-history (LORRIRIA_CH), lending (LORRIRIA_LENDITM) and death
' (LORRIRIA_DEATH) tables. Each check function receives basic, hospitalization and
' department-history records that are already loaded, plus the number of matching histories. On
' the first rule that fails, it writes ERR_FLG, ERR_CD and a formatted MESSAGE into the import row
' and returns False. setDataPattern1_2_G loads the records with getBasicHspCh_NEW and runs
' chkDataPattern1_2_G. Only if that check passes does it open one transaction that deletes the
' hospitalization or the history, rewrites the hospitalization summary and removes death
' information that no longer applies, then commits.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    '===============================================================================
    '   機能    :  整合性チェック(入院・退院　重複あり)データ種別B(dB)
    '   備考    :  
    '   履歴    :  1170
    '===============================================================================
    Private Function chkDataPattern1_2_B(ByVal pDb As clsDB _
                                        , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                        , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                                        , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                                        , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                                        , ByVal chCount As Integer) As Boolean

        ' Writes a normal-level start entry tagged with the class and method names. No end entry
        ' follows, so the log shows only that the check was entered.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック(入院・退院　重複あり)データ種別B Start")

        ' The Catch only rethrows with a bare Throw, which keeps the original stack trace, so
        ' query errors reach the caller unchanged.
        Try

            '***********************
            '
            '   テーブル検索
            '
            '***********************
            '科歴が存在しない場合
            If chCount = 0 Then
                ' chCount is the number of department histories found by the caller's lookup. Zero
                ' means there is no history to end, so the row is rejected with E0015 before any
                ' query runs.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                'E0015	更新対象のデータは存在しないため更新できない。 @1=対象の科歴情報
                cliOneCsvData.ERR_CD = "E0015"
                ' Every getMessage call here passes an array whose last element is Nothing. The
                ' first element fills placeholder @1.
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了させる科歴", Nothing})
                chkDataPattern1_2_B = False
                Exit Function
            End If


            ' Branches on the import row's flag string. Only "0" and "1" have checks. Any other
            ' value skips both branches and goes straight to the registration-status check.
            Select Case cliOneCsvData.OUT_HSP_FLG
                Case "0"
                    ' When the flag is "0", the input must identify exactly one history. With
                    ' chCount 2 or more, the history to end is ambiguous and E0003 is raised.
                    If chCount > 1 Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        'E0003  @1の状態に適さないデータは@2できない。 
                        cliOneCsvData.ERR_CD = "E0003"
                        ' For E0003 the second element fills @2, the action that is refused, here
                        ' "判断".
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了させる科歴が複数存在する", "判断", Nothing})
                        chkDataPattern1_2_B = False
                        Exit Function
                    End If

                ' When the flag is "1", two database checks run in order: first for open histories
                ' in the same hospitalization, then for an earlier discharge with the same
                ' department and date.
                Case "1"
                    '他に科歴が残っていた場合
                    pDb.setSQLDa(" SELECT  PATIENT_NO" _
                               & " FROM LORRIRIA_CH" _
                               & " WHERE     PATIENT_NO          = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO      = @HSP_HISTORY_NO" _
                               & " AND END_DT              IS NULL", False)

                    ' The checks use the Da variants of setSQL, setParam, setVal and execQuery,
                    ' which fill a DataTable. The update path below uses the plain variants, which
                    ' map rows to typed objects.
                    pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' The keys come from the stored history record, not from the import row, so
                    ' the search is limited to the hospitalization the caller matched.
                    pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                    pDb.setValDa("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)

                    ' The DataTable is disposed when the Using is left, including through Exit
                    ' Function.
                    Using tExistDb = New DataTable
                        pDb.execQueryDa(tExistDb)
                        ' A single open row passes. For example, open histories CH_NO 1 and 2
                        ' (END_DT NULL) give Rows.Count 2, and the row is rejected with E0003.
                        If tExistDb.Rows.Count > 1 Then
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            'E0003  @1の状態に適さないデータは@2できない。 
                            cliOneCsvData.ERR_CD = "E0003"
                            ' @2 here is "退院", so the message reports that a discharge cannot be
                            ' done while histories remain unfinished.
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了していない科歴がある", "退院", Nothing})
                            chkDataPattern1_2_B = False
                            Exit Function
                        End If
                    End Using

                    '同一退院日、同一診療科の退院歴がある場合
                    'SQL文作成
                    pDb.setSQLDa(" SELECT  PATIENT_NO" _
                             & " FROM LORRIRIA_CH" _
                             & " WHERE     PATIENT_NO          = @PATIENT_NO" _
                             & " AND DEPT_CD             = @DEPT_CD" _
                             & " AND OUT_HSP_FLG         = @OUT_HSP_FLG" _
                             & " AND END_DT              = @END_DT", False)

                    ' This duplicate search matches by patient and department across all of the
                    ' patient's hospitalizations, not only the current one.
                    pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParamDa("@OUT_HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParamDa("@END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                    pDb.setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)
                    pDb.setValDa("@OUT_HSP_FLG", Enum_FLG.eON)
                    ' END_DT is compared for equality with the import row's discharge date, so
                    ' differing time parts on either side would not match.
                    pDb.setValDa("@END_DT", cliOneCsvData.OUT_HSP_DT)

                    Using tExistDb = New DataTable
                        pDb.execQueryDa(tExistDb)
                        ' Any match at all rejects the row with E0033.
                        If tExistDb.Rows.Count > 0 Then
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            'E0033	同一退院日、同一診療科の退院歴がある場合は取消する @1=同一退院日、同一診療科の退院歴
                            cliOneCsvData.ERR_CD = "E0033"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"同一退院日、同一診療科の退院歴", Nothing})
                            chkDataPattern1_2_B = False
                            Exit Function
                        End If
                    End Using
            End Select

            ' Runs for every flag value. A history whose registration status is in the set for
            ' regStatusImpNonUpd_ALL may not be updated by the import.
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD) = True Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                'E0003  @1の状態に適さないデータは@2できない。 
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                chkDataPattern1_2_B = False
                Exit Function
            End If

            '終了
            chkDataPattern1_2_B = True

            ' Exit Function leaves the Try. The empty Finally still runs but does nothing.
            Exit Function

        Catch ex As System.Exception
            Throw
        Finally

        End Try

    End Function


    '===============================================================================
    '   機能    :   更新(入院・退院　重複あり)データ種別G(dB)
    '   備考    :  
    '   履歴    :  1170
    '             
    '===============================================================================
    Private Sub setDataPattern1_2_G(ByVal pDb As clsDB _
                                  , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP)
        ' Logs the start of the combined check-and-update. The check function it calls logs its
        ' own start as well.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院　重複あり)データ種別G Start")

        Try

            '基本情報1件
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO
                '入院情報1件
                Using cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP
                    '科歴情報1件
                    Using cliCh_DB As New clsRALMEVO_LORRIRIA_CH
                        ' The three Using blocks own the record objects for the whole operation.
                        ' getBasicHspCh_NEW is given the patient number, department and admission
                        ' date along with these objects, and its return value becomes chCount.
                        Dim chCount As Integer
                        '整合性チェック[入院情報／退院情報]
                        '科歴情報検索
                        chCount = getBasicHspCh_NEW(pDb _
                                                  , cliOneCsvData.PATIENT_NO _
                                                  , cliOneCsvData.DEPT_CD _
                                                  , cliOneCsvData.HSP_DT _
                                                  , cliBasicInfo_DB _
                                                  , cliHsp_DB _
                                                  , cliCh_DB)

                        ' On a failed check the error is already written into cliOneCsvData, so
                        ' the sub returns without opening a transaction.
                        If chkDataPattern1_2_G(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB, chCount) = False Then
                            Exit Sub
                        End If

                        '*****************************
                        '　ＤＢ反映（トランザクション）－－開始
                        '*****************************
                        'トランザクション制御[開始]
                        Try
                            ' Begins the transaction that covers every delete, query and update
                            ' below until the Commit.
                            pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)

                            '入院情報削除
                            If cliCh_DB.HSP_FLG = CStr(Enum_FLG.eON) Then
                                '削除
                                Call delHsp(pDb, False, cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO)
                            Else
                                '科歴情報削除
                                Call delCh(pDb, False, cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO)

                                ' Reached when the cancelled history lacks the admission flag.
                                ' chkDataPattern1_2_G has already ensured that an admission-flag
                                ' history is the only one in its hospitalization, which is why
                                ' that case deletes the whole row. Here the history alone is
                                ' deleted and the hospitalization is rewritten through the object
                                ' returned by Clone, while the channel conditions below still read
                                ' cliHsp_DB.
                                Using cliHspUpd As clsRALMEVO_LORRIRIA_HSP = cliHsp_DB.Clone
                                    '(入院情報)文字列型以外の項目(数値型、日付型、時刻型など)が空の場合、"0"として設定
                                    '退院日
                                    If cliCh_DB.OUT_HSP_FLG = CStr(Enum_FLG.eON) Then
                                        ' If the cancelled history carried the discharge flag, the
                                        ' hospitalization loses its discharge. Date, time, channel
                                        ' and outcome become empty, and the age and length-of-stay
                                        ' fields become "0".
                                        cliHspUpd.OUT_HSP_DT = String.Empty
                                        cliHspUpd.OUT_HSP_TIME = String.Empty
                                        cliHspUpd.OUT_HSP_AGE = "0"
                                        cliHspUpd.OUT_HSP_MONTH_AGE = "0"
                                        cliHspUpd.OUT_HSP_DAY_AGE = "0"
                                        cliHspUpd.OUT_HSP_CNL_CD = String.Empty
                                        cliHspUpd.OUT_HSP_OUTCOME_CD = String.Empty
                                        cliHspUpd.HSP_DAYS = "0"
                                    End If

                                    '入院情報
                                    '取消対象の科歴の入院チャンネルが転科／干渉中の場合、残りの科歴から区分を再設定
                                    If (cliHsp_DB.CHANGE_DEPT_CHK = "1" AndAlso _
                                        cliCh_DB.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept)) OrElse _
                                       (cliHsp_DB.HOLD_DEPT_CHK = "1" AndAlso _
                                        cliCh_DB.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelHoldDept)) Then

                                        '残りの科歴情報検索
                                        pDb.setSQL(" SELECT  PATIENT_NO,HSP_HISTORY_NO,CH_NO,BYOREKI_NO,DEPT_CD,WARD_CD,DOCTOR_CD,HSP_FLG,OUT_HSP_FLG,MAIN_DPM_FLG" _
                                                 & ",ZIP_CD,AREA_CD,ADDRESS_NM,TELNUMBER,READMISSION_FLG,HSP_AIM_CD,HSP_FORM_CD,INTRODUCED_CD,INTRODUCED_NM,INTRODUCED_DOCTOR_NM" _
                                                 & ",INTRODUCED_REMARKS,REFERENCE_CD,REFERENCE_NM,REFERENCE_DOCTOR_NM,REFERENCE_REMARKS,START_CNL_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE" _
                                                 & ",START_DAY_AGE,END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,HSP_DAYS,END_CNL_CD,END_OUTCOME_CD,STATURE" _
                                                 & ",WEIGHT,INSURANCE_CD1,INSURANCE_CD2,INSURANCE_CD3,CURRENT_JOB_CD,FIRST_DIAGNOSIS_DT,OTHER_DEPT_CHK,BLOOD_TRAN_CHK,OPE_CHK,DPC_CD" _
                                                 & ",TOTAL_MED_COST,INFECTION1,INFECTION2,INFECTION3,INFECTION4,INFECTION5,INFECTION6,OTHER_INFECTION,ALLERGY1,ALLERGY2" _
                                                 & ",ALLERGY3,ALLERGY4,ALLERGY5,ALLERGY6,OTHER_ALLERGY,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,COMMENT,EXCLUDE_STATISTICS_FLG,REG_STATUS_CD" _
                                                 & ",REG_FINISHED_DT,REG_PERSON_CD,DISEASE_COUNT,OPE_COUNT,CARE_COUNT,TEST_COUNT,ASST_ITM1_COUNT,ASST_ITM2_COUNT,CB_COUNT,EMERGENCY_COUNT" _
                                                 & ",OTHER_DEPT_COUNT,MED_COST_COUNT,HOUSEHOLDER_NM,RELATION_CD,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,CLINICAL_TRIAL_CHK,CNR_REG_COUNT,CNR_REG_EXPECTED_COUNT,SAME_DISEASE_LAST_HSP_DT" _
                                                 & ",REMARKS,HSP_INFECTION_CHK,DISEASE_READMISSION_FLG,PATH_COUNT,PAST_JOB_CD,LIVE_TOGETHER_STATE_CD,INTRODUCTION_CHK,TIME_OUT_FLG,DATA_CAPTURE_DT,NEW_REG_DT" _
                                                 & ",LASTUPDUSER_CD,LASTUPD_DT" _
                                                 & " FROM LORRIRIA_CH" _
                                                 & " WHERE     PATIENT_NO      = @PATIENT_NO" _
                                                 & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
                                        ' Reached only when the hospitalization's
                                        ' change-department or hold-department flag is "1" and the
                                        ' cancelled history's start channel is that same channel.
                                        ' All histories of the hospitalization are reloaded so
                                        ' that both flags can be rebuilt from them.
                                        pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                                        pDb.setVal("@PATIENT_NO", cliHsp_DB.PATIENT_NO)
                                        pDb.setVal("@HSP_HISTORY_NO", cliHsp_DB.HSP_HISTORY_NO)

                                        Dim tList_CH As ArrayList = Nothing
                                        Try
                                            tList_CH = New ArrayList
                                            ' execQuery maps each returned row into a datCH object
                                            ' and adds it to tList_CH.
                                            pDb.execQuery(GetType(datCH), tList_CH, True)

                                            'それ以外、"0(その他)"に設定
                                            cliHspUpd.CHANGE_DEPT_CHK = "0"
                                            ' Both flags are reset first and set back to "1" only
                                            ' when a returned history starts with that channel.
                                            ' For example, one change-department history and one
                                            ' ordinary history give CHANGE_DEPT_CHK "1" and
                                            ' HOLD_DEPT_CHK "0".
                                            cliHspUpd.HOLD_DEPT_CHK = "0"

                                            For Each tCh As datCH In tList_CH
                                                Select Case tCh.START_CNL_CD
                                                    ' The Case values are evaluated on each iteration
                                                    ' through fixCode. A history whose channel matches
                                                    ' neither code leaves both flags as they are.
                                                    Case cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept)
                                                        '転科チャンネルの科歴が残っている場合、"1(転科チャンネル)"に設定
                                                        cliHspUpd.CHANGE_DEPT_CHK = "1"
                                                    Case cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelHoldDept)
                                                        '干渉中の科歴が残っている場合、"1(干渉中)"に設定
                                                        cliHspUpd.HOLD_DEPT_CHK = "1"
                                                End Select
                                            Next
                                        Finally
                                            ' The Finally empties and releases the list even if
                                            ' the query throws.
                                            If tList_CH IsNot Nothing Then
                                                tList_CH.Clear()
                                            End If
                                            tList_CH = Nothing
                                        End Try
                                    End If

                                    '入院退院
                                    Call setHspMainHspOutHsp(pDb, cliHspUpd)

                                    ' setHspMainHspOutHsp is called on the clone before
                                    ' setUpdSql_LORRIRIA_HSP, so both act on the same object.
                                    ' eNomal selects the normal update mode.
                                    Call setUpdSql_LORRIRIA_HSP(pDb _
                                                         , False _
                                                         , clsRALMEVO_BT4.Enum_Upd.eNomal _
                                                         , cliHspUpd _
                                                         , False)
                                End Using
                            End If

                            '死亡情報削除
                            ' 科歴の退院転帰が死亡の場合
                            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliCh_DB.END_OUTCOME_CD) = True Then
                                ' Death cleanup follows either delete branch, but only when the
                                ' cancelled history's discharge outcome is one of the
                                ' DiscchargeOutcomeDecease_ALL codes. The first query looks up the
                                ' patient's death row through the death-location master, filtered
                                ' by FIXED_CD 1.
                                pDb.setSQL(" SELECT PATIENT_NO" _
                                         & " FROM LORRIRIA_DEATH" _
                                         & " LEFT JOIN MTM_DEATH_LCT" _
                                         & " ON     LORRIRIA_DEATH.DEATH_LCT_CD  = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                         & " WHERE     PATIENT_NO  = @PATIENT_NO" _
                                         & " AND FIXED_CD    = @FIXED_CD", False)
                                pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                pDb.setParam("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                                pDb.setVal("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                                'FIXED_CD 1：死亡場所コード
                                pDb.setVal("@FIXED_CD", 1)

                                '死亡情報取得
                                Dim tListDB As ArrayList = Nothing
                                Try
                                    tListDB = New ArrayList
                                    pDb.execQuery(GetType(datPatient), tListDB, True)
                                    ' The rows are only counted. If the patient has no such death
                                    ' row, there is nothing to remove and the step ends.
                                    If tListDB.Count > 0 Then

                                        '死亡で退院した科歴が他に存在するかどうか。
                                        'SQL作成
                                        pDb.setSQL(" SELECT COUNT(PATIENT_NO) AS CNT" _
                                                     & " FROM LORRIRIA_CH" _
                                                     & " LEFT JOIN MTM_OUT_HSP_CNL" _
                                                     & " ON     LORRIRIA_CH.END_CNL_CD       = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                                                     & " WHERE     MTM_OUT_HSP_CNL.FIXED_CD    = @FIXED_CD" _
                                                     & vbTab & "AND" & vbTab & "LORRIRIA_CH.PATIENT_NO" & vbTab & vbTab & vbTab & "= @PATIENT_NO", False)
                                        ' Counts the patient's histories, across all
                                        ' hospitalizations, whose discharge channel maps to
                                        ' FIXED_CD 3 in MTM_OUT_HSP_CNL.
                                        pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        pDb.setParam("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                                        pDb.setVal("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                                        '3：死亡
                                        pDb.setVal("@FIXED_CD", 3)

                                        Dim tList_CNT As ArrayList = Nothing
                                        Try
                                            tList_CNT = New ArrayList
                                            ' A COUNT without GROUP BY always returns one row, so
                                            ' index 0 is present.
                                            Call pDb.execQuery(GetType(datCount), tList_CNT, True)
                                            '－－件数が０件の場合
                                            If DirectCast(tList_CNT(0), datCount).CNT = 0 Then

                                                '死亡情報を削除する。
                                                Using tDeath As New clsRALMEVO_LORRIRIA_DEATH
                                                    ' When no death discharge is counted, the patient's
                                                    ' death record is deleted. Only PATIENT_NO is filled
                                                    ' on the object before the eDel parameters are set.
                                                    tDeath.PATIENT_NO = cliCh_DB.PATIENT_NO
                                                    Call setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, tDeath)
                                                End Using
                                            End If
                                        Finally
                                            If tList_CNT IsNot Nothing Then
                                                tListDB.Clear()
                                            End If
                                            tList_CNT = Nothing
                                        End Try
                                    End If
                                Finally
                                    ' Clears the death-lookup list whether or not the inner
                                    ' queries succeed.
                                    If tListDB IsNot Nothing Then
                                        tListDB.Clear()
                                    End If
                                    tListDB = Nothing
                                End Try
                            End If

                            'トランザクション制御[終了 コミット]
                            '3-3.DBコミット
                            Call pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)

                        Catch ex As SqlException
                            ' An SQL error rolls back only if a transaction is still open, is
                            ' passed to ErrorProc, and marks the import row as an error. It is not
                            ' rethrown, so the sub returns normally.
                            If pDb.statTran = True Then
                                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If

                            Call cliRALMEVO010F010.ErrorProc(ex, True)
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            ' Any other exception rolls back an open transaction and is rethrown
                            ' to the caller.
                            If pDb.statTran = True Then
                                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If

                            Throw
                        Finally
                            '*****************************
                            '　ＤＢ反映（トランザクション）－－完了
                            '*****************************
                        End Try
                    End Using
                End Using
            End Using
        Catch ex As System.Exception
            Throw
        Finally

        End Try
    End Sub


    '===============================================================================
    '   機能    :  整合性チェック(入院・退院　重複あり)データ種別G(dB)
    '   備考    :  
    '   履歴    :  1170
    '===============================================================================
    Private Function chkDataPattern1_2_G(ByVal pDb As clsDB _
                                        , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                        , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                                        , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                                        , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH _
                                        , ByVal chCount As Integer) As Boolean

        ' Logs the start of the cancellation check for data type G.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック(入院・退院　重複あり)データ種別G Start")

        Try

            '***********************
            '
            '   テーブル検索
            '
            '***********************
            '科歴が存在しない場合
            If chCount = 0 Then
                ' With no matching history the row is rejected with E0015. The @1 text differs
                ' from the one used by the type B check.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                'E0015	更新対象のデータは存在しないため更新できない。 @1=対象の科歴情報
                cliOneCsvData.ERR_CD = "E0015"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                chkDataPattern1_2_G = False
                Exit Function
            End If

            '取消データの登録状況が「完成」の場合
            If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD) = True Then
                ' A history whose registration status is in the not-updatable set cannot be
                ' cancelled.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                'E0003  @1の状態に適さないデータは@2できない。 
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                chkDataPattern1_2_G = False
                Exit Function
            End If

            '取消対象の科歴情報に入院フラグがたっている場合
            If cliCh_DB.HSP_FLG = CStr(Enum_FLG.eON) Then
                'SQL文作成
                pDb.setSQLDa(" SELECT PATIENT_NO" _
                           & " FROM LORRIRIA_CH" _
                           & " WHERE     PATIENT_NO      = @PATIENT_NO" _
                           & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                           & " AND CH_NO           <> @CH_NO", False)

                ' Applies only to a history with the admission flag. Any other history in the same
                ' hospitalization (a different CH_NO) blocks cancellation, because
                ' setDataPattern1_2_G deletes the whole hospitalization row in that case.
                pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                pDb.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                pDb.setValDa("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)
                pDb.setValDa("@CH_NO", cliCh_DB.CH_NO)

                Using tExistDb = New DataTable
                    pDb.execQueryDa(tExistDb)
                    If tExistDb.Rows.Count > 0 Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        'E0003  @1の状態に適さないデータは@2できない。 
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"取消データに入院フラグがたっていますが、他に科歴が存在する", "取消", Nothing})
                        chkDataPattern1_2_G = False
                        Exit Function
                    End If
                End Using
            End If

            '取消対象の科歴情報が主科であるにもかかわらず入退院フラグがたっていないデータ
            If (cliCh_DB.MAIN_DPM_FLG = CStr(Enum_FLG.eON) AndAlso
                cliCh_DB.HSP_FLG = CStr(Enum_FLG.eOFF) AndAlso
                cliCh_DB.OUT_HSP_FLG = CStr(Enum_FLG.eOFF)) Then
                ' A main-department history with both the admission flag and the discharge flag
                ' off is treated as inconsistent and rejected.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                'E0003  @1の状態に適さないデータは@2できない。 
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"取消データに主科フラグがたっていますが、入退院フラグがたっていない", "不整合が発生し取消", Nothing})
                chkDataPattern1_2_G = False
                Exit Function
            End If

            '取消対象の診療履歴．受領日が入っているデータ
            'SQL文作成
            pDb.setSQLDa(" SELECT  PATIENT_NO" _
                       & ",HSP_HISTORY_NO" _
                       & ",CH_NO" _
                       & ",RECORD_COUNT" _
                       & ",RECORD_RECEIPT_DT" _
                       & ",RECORD_RECIPIENT_CD" _
                       & ",RECORD_KEEPLCT_CD" _
                       & ",RECORD_ARG_STATUS_CD" _
                       & ",RECORD_MNGSTATUS_CD" _
                       & ",SUMMARY_COUNT" _
                       & ",SUMMARY_RECEIPT_DT" _
                       & ",SUMMARY_KEEPLCT_CD" _
                       & ",SUMMARY_MAKER_CD" _
                       & ",SUMMARY_MNGSTATUS_CD" _
                       & ",OTHER1_COUNT" _
                       & ",OTHER1_RECEIPT_DT" _
                       & ",OTHER1_KEEPLCT_CD" _
                       & ",OTHER1_MNGSTATUS_CD" _
                       & ",OTHER2_COUNT" _
                       & ",OTHER2_RECEIPT_DT" _
                       & ",OTHER2_KEEPLCT_CD" _
                       & ",OTHER2_MNGSTATUS_CD" _
                       & ",OTHER3_COUNT" _
                       & ",OTHER3_RECEIPT_DT" _
                       & ",OTHER3_KEEPLCT_CD" _
                       & ",OTHER3_MNGSTATUS_CD" _
                       & ",SUMMARY_APPROVAL_DT" _
                       & ",LASTUPDUSER_CD" _
                       & ",LASTUPD_DT" _
                       & " FROM  LORRIRIA_LENDITM " _
                       & " WHERE      PATIENT_NO      = @PATIENT_NO" _
                       & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                       & " AND CH_NO           = @CH_NO", False)

            ' The lending record is searched at the level returned by lendItmUnit(1). Per
            ' department uses both numbers, per hospitalization uses HSP_HISTORY_NO with CH_NO 0,
            ' and per patient uses 0 for both. For example, per hospitalization, history 3 with
            ' CH_NO 2 searches HSP_HISTORY_NO 3 and CH_NO 0.
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
            '貸出単位
            Select Case cliRALMEVO010F010.lendItmUnit(1)
                Case clsConst.Enum_LendUnit.Each_Dept
                    pDb.setValDa("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)
                    pDb.setValDa("@CH_NO", cliCh_DB.CH_NO)
                Case clsConst.Enum_LendUnit.Each_Hosp
                    pDb.setValDa("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)
                    pDb.setValDa("@CH_NO", "0")
                Case clsConst.Enum_LendUnit.Each_Patient
                    pDb.setValDa("@HSP_HISTORY_NO", "0")
                    pDb.setValDa("@CH_NO", "0")
            End Select

            Using tExistDb = New DataTable
                pDb.execQueryDa(tExistDb)
                ' Only the first returned row is inspected. A null receipt date becomes an empty
                ' string through ToString and passes. Any date means the record was already
                ' received, and cancellation is refused.
                If tExistDb.Rows.Count > 0 AndAlso
                   Not String.IsNullOrEmpty(tExistDb.Rows(0).Item("RECORD_RECEIPT_DT").ToString) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    'E0003  @1の状態に適さないデータは@2できない。 
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"取消データですが、既に受領日が入っている", "取消", Nothing})
                    chkDataPattern1_2_G = False
                    Exit Function
                End If
            End Using

            ' Returns True only after all five rules have passed.
            chkDataPattern1_2_G = True

            Exit Function
        Catch ex As System.Exception
            Throw
        Finally

        End Try
    End Function
End Class
