' Handles one imported record for data pattern 2_2, type B: a consistency check, then a write of a
' new course row that may close an existing stay. setDataPattern2_2_B reads the patient's stored
' basic info, stay and latest course, and returns early if chkDataPattern2_2_B rejects the record.
' Otherwise it writes everything in one transaction on pDb, in this order: basic info, the course
' row (LORRIRIA_CH), the optional ward, doctor and death rows, the stay row (LORRIRIA_HSP), then
' lending management. HSP_FLG decides between a new stay and the next course of the stored stay,
' and OUT_HSP_FLG decides between discharge and a department change. A SqlException rolls back and
' marks the record as failed, while any other exception rolls back and propagates.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports TELREMEX.clsSysMst


Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    '==================================================
    'データパターン２_２関連処理(データ種別 = B)
    '==================================================

    '***********************************************************************
    '関数名    ： setDataPattern2_2_B()
    '機能      ： 「整合性チェック + 更新(退院　重複あり)」処理
    '関数の型  ： 無
    '備考      ：
    '***********************************************************************
    Private Sub setDataPattern2_2_B(pDb As TELREMEX.clsDB _
                                  , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                  , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
                                   )

        ' The method name is taken by reflection at run time, so this log line stays correct if
        ' the method is renamed.
        logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
          , "システム連携", "入退院連携", "整合性チェック + 更新(退院　重複あり)データ種別B Start")

        Try

            '一旦、読込み
            Using cliQUAVOTEC_Orig As New clsRALMEVO_QUAVOTEC_BASICINFO, _
                  cliLORRIRIA_HSP As New clsRALMEVO_LORRIRIA_HSP, _
                  cliLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                ' Runs before the transaction opens. The stored stay and latest course read here
                ' into cliLORRIRIA_HSP and cliLORRIRIA_CH are the basis for every history number,
                ' course number and date taken from the stored data below.
                getBasicHspCh_NEW(pDb _
                                , cliOneCsvData.PATIENT_NO _
                                , cliQUAVOTEC_Orig _
                                , cliLORRIRIA_HSP _
                                , cliLORRIRIA_CH _
                              )

                'チェックロジック
                If Not chkDataPattern2_2_B(pDb, cliOneCsvData _
                                         , cliQUAVOTEC_Orig _
                                         , cliLORRIRIA_HSP _
                                         , cliLORRIRIA_CH _
                                           ) Then
                    ' At this point nothing has been written and no transaction is open, so
                    ' leaving needs no rollback and leaves ERR_FLG untouched.
                    Exit Sub
                End If

                ' This inner handler covers only the transactional part. The reads and the check
                ' above are outside it, so a failure there never reaches the rollback logic.
                Try
                    Using cliTmpQUAVOTEC As New clsRALMEVO_QUAVOTEC_BASICINFO, _
                          cliTmpCH As New clsRALMEVO_LORRIRIA_CH, _
                          cliTmpLORRIRIA_HSP As New clsRALMEVO_LORRIRIA_HSP
                        ' Every write from here to the commit goes through this one transaction on
                        ' pDb, so a failure anywhere leaves none of the course, ward, doctor,
                        ' death, stay or lending rows behind.
                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                        '基本情報では「来院区分」以外のデータは上書く
                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, cliQUAVOTEC_Orig, cliTmpQUAVOTEC)

                        '在院データの設定
                        cliTmpCH.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        cliTmpCH.BYOREKI_NO = getByorekiNo(cliTmpCH.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                        cliTmpCH.DEPT_CD = cliOneCsvData.DEPT_CD

                        '入院時点
                        cliTmpCH.START_DT = cliOneCsvData.HSP_DT
                        cliTmpCH.START_TIME = cliOneCsvData.HSP_TIME
                        Dim strResult As Object = Nothing

                        '入院歳（年、月、日）の算出処理
                        Dim iAge As Integer = 0
                        Dim iMonthAge As Integer = 0
                        Dim iDayAge As Integer = 0
                        ' Ages are taken from the birth date in cliTmpQUAVOTEC, which setBasicInfo has
                        ' just filled from the incoming record, so setBasicInfo must run before
                        ' this call or the ages use an empty or stale birth date.
                        getDiffYearMonth(cliTmpQUAVOTEC.BIRTH_DT, cliOneCsvData.HSP_DT, iAge, iMonthAge, iDayAge)
                        ' Ages are kept as strings on the row objects and are copied unchanged
                        ' into the stay and death rows further down.
                        cliTmpCH.START_AGE = iAge.ToString
                        cliTmpCH.START_MONTH_AGE = iMonthAge.ToString
                        cliTmpCH.START_DAY_AGE = iDayAge.ToString

                        strResult = Nothing
                        ' The third argument is True only when the record says discharged
                        ' (OUT_HSP_FLG "1"), so the same two dates can give a different count for
                        ' a department-change record.
                        cliTmpCH.HSP_DAYS = getDiffHspDays(cliOneCsvData.HSP_DT, cliOneCsvData.OUT_HSP_DT, cliOneCsvData.OUT_HSP_FLG = "1").ToString

                        '各種フラグを初期化
                        cliTmpCH.HSP_FLG = CStr(Enum_Hsp_Flg.NotHsp)
                        ' These are defaults. HSP_FLG becomes Hsp only for a new stay,
                        ' MAIN_DPM_FLG is replaced in both OUT_HSP_FLG cases, and OUT_HSP_FLG
                        ' becomes OutHsp only on discharge.
                        cliTmpCH.MAIN_DPM_FLG = CStr(Enum_MAIN_DPM_FLG.NotMain)
                        cliTmpCH.OUT_HSP_FLG = CStr(Enum_HSP_DAT_FLG.NotOutHsp)
                        cliTmpCH.READMISSION_FLG = CStr(Enum_READMISSION_FLG.NotReAdmission)

                        ' "0" adds the next course to the stored stay; "1" opens a new stay at
                        ' course 1. For example, if the stored stay is history 3 and its latest
                        ' course is 2, "0" gives history 3, course 3, and "1" gives history 4,
                        ' course 1. CInt throws on an empty or non-numeric stored number; the
                        ' generic handler below then rolls back and rethrows.
                        Select Case cliOneCsvData.HSP_FLG
                            Case "0" '在院

                                cliTmpCH.HSP_HISTORY_NO = cliLORRIRIA_HSP.HSP_HISTORY_NO
                                cliTmpCH.CH_NO = (CInt(cliLORRIRIA_CH.CH_NO) + 1).ToString
                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                                    ' A continuing stay with no channel in the record gets
                                    ' cliRALMEVO010F010's hspChannelHoldDept code. The stay's
                                    ' HOLD_DEPT_CHK is derived from this same code further down.
                                    cliTmpCH.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelHoldDept)  '診療科内転科
                                Else
                                    cliTmpCH.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                End If

                            Case "1" '入院

                                cliTmpCH.HSP_HISTORY_NO = (CInt(cliLORRIRIA_HSP.HSP_HISTORY_NO) + 1).ToString
                                cliTmpCH.CH_NO = "1"
                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                                    ' A new stay with no channel in the record takes its start
                                    ' channel from environment setting ENV_00135.
                                    cliTmpCH.START_CNL_CD = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00135) '外来
                                Else
                                    cliTmpCH.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                End If

                                ' This flag is the only marker of a new stay used later. It
                                ' decides whether the death division counts from this course's
                                ' start and whether the stay row receives admission fields.
                                cliTmpCH.HSP_FLG = CStr(Enum_Hsp_Flg.Hsp)

                        End Select

                        cliTmpCH.END_DT = cliOneCsvData.OUT_HSP_DT
                        cliTmpCH.END_TIME = cliOneCsvData.OUT_HSP_TIME
                        Dim strEndResult As Object = Nothing

                        '退院時の歳（年、月、日）の算出処理
                        Dim iEndAge As Integer = 0
                        Dim iEndMonthAge As Integer = 0
                        Dim iEndDayAge As Integer = 0

                        ' Discharge ages use the same birth date as the admission ages, but
                        ' measure it against OUT_HSP_DT.
                        getDiffYearMonth(cliTmpQUAVOTEC.BIRTH_DT, cliOneCsvData.OUT_HSP_DT, iEndAge, iEndMonthAge, iEndDayAge)
                        cliTmpCH.END_AGE = iEndAge.ToString
                        cliTmpCH.END_MONTH_AGE = iEndMonthAge.ToString
                        cliTmpCH.END_DAY_AGE = iEndDayAge.ToString
                        strEndResult = Nothing

                        ' "0" closes this course by a department change and keeps the stay open.
                        ' The main-disease flag then comes from the record through changeFlg
                        ' instead of being derived.
                        Select Case cliOneCsvData.OUT_HSP_FLG
                            Case "0" '在院
                                cliTmpCH.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept)   '診療科転科
                                cliTmpCH.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD   '転帰
                                cliTmpCH.MAIN_DPM_FLG = changeFlg(cliOneCsvData.MAIN_DPM_FLG)
                            Case "1" '退院
                                ' Course 1 of a new stay is always the main course. A later course
                                ' becomes main only when getMainDpm returns an empty list for this
                                ' patient and history.
                                If cliTmpCH.CH_NO = "1" Then

                                    cliTmpCH.MAIN_DPM_FLG = CStr(Enum_MAIN_DPM_FLG.MainDpm)
                                Else
                                    '他に主病名がないか検索
                                    Dim strMainResult As Object = Nothing
                                    Dim arrResult As System.Collections.ArrayList = Nothing
                                    Try
                                        arrResult = getMainDpm(cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, pDb)
                                        If arrResult.Count = 0 Then cliTmpCH.MAIN_DPM_FLG = CStr(Enum_MAIN_DPM_FLG.MainDpm)
                                    Finally
                                        If Not arrResult Is Nothing Then arrResult.Clear()
                                        arrResult = Nothing
                                    End Try
                                    strMainResult = Nothing
                                End If

                                ' OutHsp is set only in this branch, so the later checks that
                                ' compare OUT_HSP_FLG with OutHsp are True only for discharge
                                ' records.
                                cliTmpCH.OUT_HSP_FLG = CStr(Enum_HSP_DAT_FLG.OutHsp)
                                cliTmpCH.END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD  '退院経路種別
                                cliTmpCH.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD  '退院転帰種別

                                '転帰区分が死亡退院の場合、経路区分は死亡にしなければならない。
                                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                   cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then

                                    ' When either the channel or the outcome is a death code, the
                                    ' other one is forced to death as well. For example, a death
                                    ' channel with a non-death outcome keeps the channel and sets
                                    ' the outcome to the DiscchargeOutcomeDecease code. When both
                                    ' are already death codes, both record values are kept.
                                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) Then
                                        cliTmpCH.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease)
                                    End If
                                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                                        cliTmpCH.END_OUTCOME_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease)
                                    End If

                                Else
                                    '経路区分は死亡以外のとき
                                    If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                                        ' A non-empty non-death channel from the record set just
                                        ' above is kept. Only an empty one is replaced by
                                        ' environment setting ENV_00134.
                                        cliTmpCH.END_CNL_CD = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00134)  '環境マスタ
                                    End If
                                End If

                        End Select

                        ' WARD_CD is stored on the course even when it is empty, but a ward row is
                        ' written only when it has a value.
                        cliTmpCH.WARD_CD = cliOneCsvData.WARD_CD
                        '病棟移動
                        If Not String.IsNullOrEmpty(cliTmpCH.WARD_CD) Then

                            ' The ward row is always serial 1 and the main ward. It spans the
                            ' whole course, from the record's admission date to its discharge
                            ' date.
                            Using cliTmpLORRIRIA_WARD As New clsRALMEVO_LORRIRIA_WARD
                                cliTmpLORRIRIA_WARD.PATIENT_NO = cliTmpCH.PATIENT_NO
                                cliTmpLORRIRIA_WARD.HSP_HISTORY_NO = cliTmpCH.HSP_HISTORY_NO
                                cliTmpLORRIRIA_WARD.CH_NO = cliTmpCH.CH_NO
                                cliTmpLORRIRIA_WARD.WARD_SERIAL_NO = "1"
                                cliTmpLORRIRIA_WARD.MAIN_WARD_FLG = CStr(Enum_MAIN_WARD_FLG.MainWard)
                                cliTmpLORRIRIA_WARD.WARD_CD = cliOneCsvData.WARD_CD
                                cliTmpLORRIRIA_WARD.WARD_START_DT = cliOneCsvData.HSP_DT
                                cliTmpLORRIRIA_WARD.WARD_END_DT = cliOneCsvData.OUT_HSP_DT
                                ' Unlike the course's own day count, the ward count always passes
                                ' True, whatever the discharge status.
                                cliTmpLORRIRIA_WARD.WARD_DAYS = getDiffHspDays(cliTmpLORRIRIA_WARD.WARD_START_DT, cliTmpLORRIRIA_WARD.WARD_END_DT, True).ToString
                                ' The eDel call runs with the same key values just before eIns, so
                                ' a rerun of the same record does not leave two serial-1 ward rows
                                ' for this course.
                                setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eDel, cliTmpLORRIRIA_WARD)
                                setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, cliTmpLORRIRIA_WARD)

                            End Using

                        End If
                        ' DOCTOR_CD is copied onto the course even when empty. A doctor row is
                        ' written only for a non-empty code.
                        cliTmpCH.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                        '担当医
                        If Not String.IsNullOrEmpty(cliTmpCH.DOCTOR_CD) Then

                            Using cliTmpLORRIRIA_DOCTOR As New clsRALMEVO_LORRIRIA_DOCTOR
                                cliTmpLORRIRIA_DOCTOR.PATIENT_NO = cliTmpCH.PATIENT_NO
                                cliTmpLORRIRIA_DOCTOR.HSP_HISTORY_NO = cliTmpCH.HSP_HISTORY_NO
                                cliTmpLORRIRIA_DOCTOR.CH_NO = cliTmpCH.CH_NO
                                cliTmpLORRIRIA_DOCTOR.DOCTOR_SERIAL_NO = "1"
                                cliTmpLORRIRIA_DOCTOR.MAIN_DOCTOR_FLG = CStr(Enum_MAIN_DOCTOR_FLG.Doctor)
                                cliTmpLORRIRIA_DOCTOR.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                cliTmpLORRIRIA_DOCTOR.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                cliTmpLORRIRIA_DOCTOR.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                cliTmpLORRIRIA_DOCTOR.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT
                                ' The delete depends on the stored latest course having a doctor,
                                ' not on the new course. When the stored course has none, only the
                                ' insert runs.
                                If Not String.IsNullOrEmpty(cliLORRIRIA_CH.DOCTOR_CD) Then
                                    setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eDel, cliTmpLORRIRIA_DOCTOR)
                                End If
                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eIns, cliTmpLORRIRIA_DOCTOR)


                            End Using
                        End If


                        ' Registration status depends on environment setting ENV_00186. When it
                        ' equals "2", even a non-discharge record gets the discharge-reservation
                        ' status.
                        Select Case cliOneCsvData.OUT_HSP_FLG
                            Case "0"   '在院

                                If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00186) = CStr(2) Then
                                    cliTmpCH.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)  '退院予約

                                Else
                                    cliTmpCH.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)   '在院

                                End If

                            Case "1"   '退院

                                ' On discharge this course always gets the discharge-reservation
                                ' status. The other courses of the stay are moved to it only when
                                ' ENV_00186 is not "2".
                                cliTmpCH.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)  '退院予約
                                If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00186) <> CStr(2) Then
                                    ' Updates only the other courses of this patient and stay that
                                    ' still hold the in-hospital status. For example, with courses
                                    ' 1 and 2 in-hospital and this record creating course 3, both
                                    ' 1 and 2 change, while a course with any other status is left
                                    ' as it is.
                                    pDb.setSQL(" UPDATE LORRIRIA_CH SET " & _
                                           " REG_STATUS_CD   = @REG_STATUS_CD," & _
                                           "LASTUPDUSER_CD  = @LASTUPDUSER_CD," & _
                                           "LASTUPD_DT      = @LASTUPD_DT" & _
                                           " WHERE " & _
                                           "     PATIENT_NO      = @PATIENT_NO" & _
                                           " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                                           " AND CH_NO          <> @CH_NO" & _
                                           " AND REG_STATUS_CD   = @prmWhereREG_STATUS_CD", False)
                                    ' Each parameter is declared with its type before a value is
                                    ' set, and the statement runs inside the open transaction.
                                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    pDb.setParam("@REG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    pDb.setParam("@prmWhereREG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)


                                    pDb.setVal("@PATIENT_NO", cliTmpCH.PATIENT_NO)
                                    pDb.setVal("@HSP_HISTORY_NO", cliTmpCH.HSP_HISTORY_NO)
                                    pDb.setVal("@CH_NO", cliTmpCH.CH_NO)
                                    pDb.setVal("@REG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge))   '退院予約
                                    pDb.setVal("@prmWhereREG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp))  '在院
                                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                    pDb.setVal("@LASTUPD_DT", Date.Now)

                                    ' Runs before the new course is inserted. The CH_NO <>
                                    ' condition would keep the new course out of the update
                                    ' anyway.
                                    pDb.execNonQuery(False)
                                End If

                        End Select

                        cliTmpCH.ZIP_CD = cliOneCsvData.ZIP_CD
                        ' When the record has no area code, it is looked up from the postal code
                        ' through getAreaCd.
                        If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) Then
                            cliTmpCH.AREA_CD = getAreaCd(cliTmpCH.ZIP_CD)
                        Else
                            cliTmpCH.AREA_CD = cliOneCsvData.AREA_CD
                        End If

                        cliTmpCH.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                        cliTmpCH.TELNUMBER = cliOneCsvData.TELNUMBER
                        cliTmpCH.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                        cliTmpCH.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                        cliTmpCH.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3
                        cliTmpCH.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                        cliTmpCH.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                        cliTmpCH.RELATION_CD = cliOneCsvData.RELATION_CD
                        ' Both check fields are converted by changeOnOff only when the record has
                        ' a value. Otherwise they keep whatever the new object starts with.
                        If Not String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) Then
                            cliTmpCH.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                        End If
                        If Not String.IsNullOrEmpty(cliOneCsvData.INTRODUCTION_CHK) Then
                            cliTmpCH.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)
                        End If

                        ' A new course starts with zero measurements and counters and is excluded
                        ' from statistics. Nothing is carried over from the stored course.
                        cliTmpCH.STATURE = "0"
                        cliTmpCH.WEIGHT = "0"
                        cliTmpCH.TOTAL_MED_COST = "0"
                        cliTmpCH.EXCLUDE_STATISTICS_FLG = CStr(Enum_EXCLUDE_STATISTICS_FLG.Exclude)
                        cliTmpCH.DISEASE_COUNT = "0"
                        cliTmpCH.OPE_COUNT = "0"
                        cliTmpCH.CARE_COUNT = "0"
                        cliTmpCH.TEST_COUNT = "0"
                        cliTmpCH.ASST_ITM1_COUNT = "0"
                        cliTmpCH.ASST_ITM2_COUNT = "0"
                        cliTmpCH.CB_COUNT = "0"
                        cliTmpCH.EMERGENCY_COUNT = "0"
                        cliTmpCH.OTHER_DEPT_COUNT = "0"
                        cliTmpCH.MED_COST_COUNT = "0"
                        cliTmpCH.CNR_REG_COUNT = "0"
                        cliTmpCH.CNR_REG_EXPECTED_COUNT = "0"
                        cliTmpCH.DISEASE_READMISSION_FLG = CStr(Enum_DiseaseReadmission_FLG.NotReadmission)

                        cliTmpCH.PATH_COUNT = "0"

                        ' All course fields must be set before this insert. The later main-disease
                        ' update and the byCh day count work on the row it creates.
                        setInsSql_LORRIRIA_CH(pDb, False, cliTmpCH)


                        '死亡データを登録
                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                           cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                            ' The condition reads the record's codes, not OUT_HSP_FLG. A death
                            ' code on a department-change record therefore also creates a death
                            ' row, dated with that course's end.
                            Using cliLORRIRIA_DEATH As New clsRALMEVO_LORRIRIA_DEATH
                                cliLORRIRIA_DEATH.PATIENT_NO = cliTmpCH.PATIENT_NO
                                cliLORRIRIA_DEATH.DEATH_DT = cliTmpCH.END_DT
                                cliLORRIRIA_DEATH.DEATH_TIME = cliTmpCH.END_TIME
                                cliLORRIRIA_DEATH.DEATH_AGE = cliTmpCH.END_AGE
                                cliLORRIRIA_DEATH.DEATH_MONTH_AGE = cliTmpCH.END_MONTH_AGE
                                cliLORRIRIA_DEATH.DEATH_DAY_AGE = cliTmpCH.END_DAY_AGE
                                ' The death location is always the hospital code, and the death
                                ' age fields repeat the discharge ages computed earlier.
                                cliLORRIRIA_DEATH.DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)   '死亡場所区分

                                ' For a new stay, the death division counts from this course's
                                ' start, which is the stay's admission. Otherwise it counts from
                                ' the stored stay's admission date and time.
                                If cliTmpCH.HSP_FLG = CStr(Enum_Hsp_Flg.Hsp) Then
                                    cliLORRIRIA_DEATH.DEATH_DIV = getDeathDiv(cliTmpCH.START_DT, cliTmpCH.START_TIME, cliLORRIRIA_DEATH.DEATH_DT, cliLORRIRIA_DEATH.DEATH_TIME)
                                Else
                                    cliLORRIRIA_DEATH.DEATH_DIV = getDeathDiv(cliLORRIRIA_HSP.HSP_DT, cliLORRIRIA_HSP.HSP_TIME, cliLORRIRIA_DEATH.DEATH_DT, cliLORRIRIA_DEATH.DEATH_TIME)
                                End If

                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_DEATH)

                            End Using
                        End If

                        '主病名があればCHに上書き

                        If cliTmpCH.MAIN_DPM_FLG = CStr(Enum_MAIN_DPM_FLG.MainDpm) Then
                            ' This update targets the row inserted above by patient, history and
                            ' course number, so it must stay after setInsSql_LORRIRIA_CH.
                            setSqlUpdParam_Ch_MainDpmFlg(pDb, False, cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, cliTmpCH.CH_NO)

                        End If


                        '入院データの設定
                        cliTmpLORRIRIA_HSP.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        ' The stay row shares the course's history number, so for a new stay it is
                        ' the stored history plus one.
                        cliTmpLORRIRIA_HSP.HSP_HISTORY_NO = cliTmpCH.HSP_HISTORY_NO
                        cliTmpLORRIRIA_HSP.DPC_NO = cliOneCsvData.DPC_HSP
                        ' Admission fields are filled only for a new stay. For a continuing stay
                        ' they stay empty here, and the stored values are read from
                        ' cliLORRIRIA_HSP wherever a date is needed.
                        If cliTmpCH.HSP_FLG = CStr(Enum_Hsp_Flg.Hsp) Then
                            cliTmpLORRIRIA_HSP.HSP_DT = cliTmpCH.START_DT
                            cliTmpLORRIRIA_HSP.HSP_TIME = cliTmpCH.START_TIME
                            cliTmpLORRIRIA_HSP.HSP_AGE = cliTmpCH.START_AGE
                            cliTmpLORRIRIA_HSP.HSP_MONTH_AGE = cliTmpCH.START_MONTH_AGE
                            cliTmpLORRIRIA_HSP.HSP_DAY_AGE = cliTmpCH.START_DAY_AGE
                            cliTmpLORRIRIA_HSP.HSP_CNL_CD = cliTmpCH.START_CNL_CD
                        End If

                        ' Course 1 clears both transfer checks. A later course sets only the check
                        ' that matches its start channel, and any other channel leaves both unset
                        ' on this object.
                        If cliTmpCH.CH_NO = "1" Then

                            cliTmpLORRIRIA_HSP.CHANGE_DEPT_CHK = CStr(Enum_CHANGE_DEPT_CHK.ChangeNotDept)
                            cliTmpLORRIRIA_HSP.HOLD_DEPT_CHK = CStr(Enum_HOLD_DEPT_CHK.NotHoldChangeDept)
                        Else
                            Select Case cliTmpCH.START_CNL_CD
                                Case cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept)
                                    cliTmpLORRIRIA_HSP.CHANGE_DEPT_CHK = CStr(Enum_CHANGE_DEPT_CHK.changeDept)
                                Case cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelHoldDept)
                                    cliTmpLORRIRIA_HSP.HOLD_DEPT_CHK = CStr(Enum_HOLD_DEPT_CHK.holdChangeDept)
                            End Select
                        End If

                        ' Stay days are recomputed only on discharge. Environment setting
                        ' ENV_00126 selects either a date difference or a total from the stay's
                        ' courses.
                        Select Case cliOneCsvData.OUT_HSP_FLG
                            Case "0"
                            Case "1"
                                Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00126)
                                    Case CStr(Enum_getHspDays.byHsp)

                                        If cliTmpCH.CH_NO = "1" Then
                                            ' CH_NO "1" means a new stay, whose admission date was
                                            ' set just above. Later courses count from the stored
                                            ' stay's admission date, because cliTmpLORRIRIA_HSP.HSP_DT
                                            ' is empty for them.
                                            cliTmpLORRIRIA_HSP.HSP_DAYS = getDiffHspDays(cliTmpLORRIRIA_HSP.HSP_DT, cliOneCsvData.OUT_HSP_DT, cliTmpCH.OUT_HSP_FLG = CStr(Enum_HSP_DAT_FLG.OutHsp)).ToString
                                        Else
                                            cliTmpLORRIRIA_HSP.HSP_DAYS = getDiffHspDays(cliLORRIRIA_HSP.HSP_DT, cliOneCsvData.OUT_HSP_DT, cliTmpCH.OUT_HSP_FLG = CStr(Enum_HSP_DAT_FLG.OutHsp)).ToString
                                        End If

                                    Case CStr(Enum_getHspDays.byCh)
                                        ' getHspDays is given pDb after the course insert, inside
                                        ' the same transaction.
                                        cliTmpLORRIRIA_HSP.HSP_DAYS = getHspDays(cliTmpLORRIRIA_HSP.PATIENT_NO, cliTmpLORRIRIA_HSP.HSP_HISTORY_NO, pDb).ToString
                                End Select
                        End Select

                        '入院一覧
                        setHspMainHspOutHsp(pDb, cliTmpLORRIRIA_HSP)


                        ' These values are set after setHspMainHspOutHsp, so that call does not
                        ' see them, but the insert or update below does.
                        cliTmpLORRIRIA_HSP.TOTAL_MED_COST = "0"
                        cliTmpLORRIRIA_HSP.MED_COST_COUNT = "0"
                        cliTmpLORRIRIA_HSP.EXCLUDE_STATISTICS_FLG = CStr(Enum_EXCLUDE_STATISTICS_FLG.Exclude)
                        cliTmpLORRIRIA_HSP.DISEASE_READMISSION_FLG = CStr(Enum_DiseaseReadmission_FLG.NotReadmission)

                        ' A new stay inserts its row; a continuing stay updates the stored row in
                        ' eChange mode.
                        If cliOneCsvData.HSP_FLG = "1" Then
                            setInsSql_LORRIRIA_HSP(pDb, False, cliTmpLORRIRIA_HSP)
                        Else
                            setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eChange, cliTmpLORRIRIA_HSP, True)
                        End If

                        '入退貸出管理
                        Dim strHspDt As String
                        ' For a continuing stay, the lending date comes from the stored stay's
                        ' admission date, since cliTmpLORRIRIA_HSP.HSP_DT was never filled.
                        If cliOneCsvData.HSP_FLG = "1" Then
                            ' For a new stay this is the admission date copied from the course's
                            ' start above.
                            strHspDt = cliTmpLORRIRIA_HSP.HSP_DT
                        Else
                            '最新のHSP集計日数（入院日付をセット）
                            strHspDt = cliLORRIRIA_HSP.HSP_DT
                        End If


                        ' When lendItmUnit(1) is 0, lending is always handled as a discharge using
                        ' strHspDt, whatever the flags are.
                        If cliRALMEVO010F010.lendItmUnit(1) = 0 Then
                            setLendMngPattern1(pDb, enum_HspIndex.outHsp, cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, cliTmpCH.CH_NO, strHspDt, cliTmpLORRIRIA_HSP.OUT_HSP_DT, cliTmpCH.END_DT, cliTmpCH.OUT_HSP_FLG)
                        Else
                            Select Case cliOneCsvData.OUT_HSP_FLG
                                Case "0"
                                    ' The history numbers match only for a continuing stay, since
                                    ' a new stay uses the stored history plus one. So this branch
                                    ' covers a department change in a stored stay that already has
                                    ' a discharge date.
                                    If cliTmpLORRIRIA_HSP.HSP_HISTORY_NO = cliLORRIRIA_HSP.HSP_HISTORY_NO AndAlso String.IsNullOrEmpty(cliLORRIRIA_HSP.OUT_HSP_DT) = False Then

                                        setLendMngPattern1(pDb, enum_HspIndex.outHsp, cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, cliTmpCH.CH_NO, cliLORRIRIA_HSP.HSP_DT, cliTmpLORRIRIA_HSP.OUT_HSP_DT, cliTmpCH.END_DT, cliTmpCH.OUT_HSP_FLG)
                                    Else
                                        If cliOneCsvData.HSP_FLG = "0" Then
                                            ' A department change within the stored stay that has
                                            ' no discharge date is treated as a department-change
                                            ' lending event, dated from the stored admission.
                                            setLendMngPattern1(pDb, enum_HspIndex.ChangeDept, cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, cliTmpCH.CH_NO, cliLORRIRIA_HSP.HSP_DT, cliTmpLORRIRIA_HSP.OUT_HSP_DT, cliTmpCH.END_DT, cliTmpCH.OUT_HSP_FLG)
                                        Else
                                            ' Reached only for a new stay whose first course ends
                                            ' in a department change. The new stay's own admission
                                            ' date is passed.
                                            setLendMngPattern1(pDb, enum_HspIndex.hsp, cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, cliTmpCH.CH_NO, cliTmpLORRIRIA_HSP.HSP_DT, cliTmpLORRIRIA_HSP.OUT_HSP_DT, cliTmpCH.END_DT, cliTmpCH.OUT_HSP_FLG)
                                        End If
                                    End If
                                Case "1"
                                    setLendMngPattern1(pDb, enum_HspIndex.outHsp, cliTmpCH.PATIENT_NO, cliTmpCH.HSP_HISTORY_NO, cliTmpCH.CH_NO, strHspDt, cliTmpLORRIRIA_HSP.OUT_HSP_DT, cliTmpCH.END_DT, cliTmpCH.OUT_HSP_FLG)
                            End Select
                        End If

                        ' The commit is the last step, so every write above is kept or lost
                        ' together.
                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
                    End Using 'Using cliTmpQUAVOTEC As New clsRALMEVO_QUAVOTEC_BASICINFO, _

                Catch exSql As SqlException
                    ' statTran is checked first, so the rollback runs only when the transaction is
                    ' still open.
                    If pDb.statTran() Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    cliRALMEVO010F010.ErrorProc(exSql, True)
                    ' The SQL error is handled without being rethrown. Only the record's ERR_FLG
                    ' tells the caller that nothing was written for it.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                Catch ex As Exception
                    ' Any other exception rolls back the same way but propagates to the caller.
                    If pDb.statTran() Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                End Try

            End Using '    Using cliQUAVOTEC_Orig As New clsRALMEVO_QUAVOTEC_BASICINFO, _

        Catch exOuter As Exception
            ' This outer handler rethrows unchanged. Exceptions from the read and check steps
            ' above reach the caller without a rollback, because no transaction was open then.
            Throw
        End Try
    End Sub 'setDataPattern2_2_B

End Class
