' Imports one CSV admission or department-start record for a patient into the admission tables,
' first checking it against the patient's stored state and then writing it. setDataPattern1_2_A
' loads the patient's latest basic-info, stay (HSP) and department-history (CH) rows into three
' snapshot objects. chkDataPattern1_2_A tests the CSV record against those snapshots and records
' an error code on it if a check fails. Only after the check passes are the new rows built in
' separate working objects and written inside one transaction. An HSP_FLG of "0" adds a department
' row to the current stay, and "1" opens a new stay.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4


#Region "入退院整合性チェック・更新(入院・退院　重複あり)"


    ''' <summary>
    ''' 入退院整合性チェック+更新(入院・退院　重複あり)データ種別A
    ''' </summary>
    ''' <param name="pDb">clsDB データベースオブジェクト</param>
    ''' <param name="cliOneCsvData">clsMTT_IMP_LOG_BASIC_HSP 1CSV分のデータ</param>
    ''' <param name="cliLOG_PATIENT_NM">対象のCSV名と患者ID</param>
    ''' <remarks></remarks>
    Private Sub setDataPattern1_2_A(ByVal pDb As clsDB, _
                                 ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, _
                                 ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)

        ' Start log entry; the check method writes its own start entry below, so both appear when
        ' the check runs.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院　重複あり)データ種別A Start")

        ' Any exception that escapes the inner handlers, including those rethrown after rollback,
        ' passes to the caller unchanged.
        Try
            'QUAVOTEC_BASICINFO
            Using cliBasicInfo_DB As New clsRALMEVO_QUAVOTEC_BASICINFO   'DB用

                'DB反映用のCH・HSPオブジェクト生成
                Using cliHsp_DB As New clsRALMEVO_LORRIRIA_HSP
                    ' The snapshot objects are filled by getBasicHspCh_NEW and are only read
                    ' afterwards: the check compares against them, and the build step derives new
                    ' history and department numbers from them.
                    Using cliCh_DB As New clsRALMEVO_LORRIRIA_CH
                        '入退院関連テーブルから情報を取得
                        getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

                        '================================================================================
                        '@整合性チェック部
                        '================================================================================
                        If chkDataPattern1_2_A(pDb, cliOneCsvData, cliBasicInfo_DB, cliHsp_DB, cliCh_DB) = False Then
                            'エラーであれば、整合性チェック失敗
                            'リターン
                            Exit Sub
                        End If

                        '================================================================================
                        'A整合性チェック成功後inputCSV情報で更新部（RALMEVO010）
                        '================================================================================
                        Try
                            ' Working objects hold the rows to be written and are kept apart from
                            ' the snapshots, so new numbers can be computed from the old ones
                            ' without overwriting them.
                            Using cliBasicInfo_WKDB As New clsRALMEVO_QUAVOTEC_BASICINFO   'DB用
                                Using cliCh_WKDB As New clsRALMEVO_LORRIRIA_CH   'DB用
                                    Using cliHsp_WKDB As New clsRALMEVO_LORRIRIA_HSP
                                        'dbコネクションを作成
                                        pDb.ctlTran(clsDB.Enum_TranMode.Begin)

                                        '患者基本情報をセット（INSERT or UPDATEは処理内で判断）
                                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, cliBasicInfo_DB, cliBasicInfo_WKDB)

                                        'CH情報をセット（INSERT or UPDATEは処理内で判断）
                                        cliCh_WKDB.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                        ' HSP_FLG decides which key the new CH row gets, either
                                        ' the next department number in the current stay or
                                        ' department 1 of a new stay.
                                        Dim tmp As String
                                        tmp = cliOneCsvData.HSP_FLG

                                        Select Case tmp
                                            Case "0"
                                                ' Department change or concurrent department: the
                                                ' history number stays and the department number
                                                ' goes up by one. For example, a stored CH row with
                                                ' history 3 and department 2 yields a new row with
                                                ' history 3 and department 3.
                                                cliCh_WKDB.HSP_HISTORY_NO = cliCh_DB.HSP_HISTORY_NO
                                                '入力データが転科or兼科の場合
                                                cliCh_WKDB.CH_NO = (CInt(cliCh_DB.CH_NO) + 1).ToString
                                                cliCh_WKDB.HSP_FLG = enumHspFlg.TenkaKenka

                                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                                                    ' With no channel in the CSV, the hold-department
                                                    ' code is used, and that same code later sets
                                                    ' HOLD_DEPT_CHK on the stay row.
                                                    cliCh_WKDB.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelHoldDept)
                                                Else
                                                    cliCh_WKDB.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                                End If

                                            Case "1"
                                                ' New admission: the stay number is one past the
                                                ' stored stay's number and the department number
                                                ' restarts at 1. For example, stored stay 3 gives
                                                ' stay 4, department 1.
                                                cliCh_WKDB.HSP_HISTORY_NO = (CLng(cliHsp_DB.HSP_HISTORY_NO) + 1).ToString
                                                '入力データが入院の場合
                                                cliCh_WKDB.CH_NO = "1"
                                                cliCh_WKDB.HSP_FLG = enumHspFlg.Nyuin

                                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                                                    ' With no channel in the CSV, a new admission takes
                                                    ' its channel from environment setting ENV_00135
                                                    ' instead.
                                                    cliCh_WKDB.START_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00135)
                                                Else
                                                    cliCh_WKDB.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                                End If
                                            ' For any other flag value, no history number,
                                            ' department number or HSP flag is assigned, and the
                                            ' rest of the build runs with those fields as they
                                            ' were.
                                            Case Else
                                        End Select

                                        ' The medical-history number comes from getByorekiNo,
                                        ' using the patient number and the CSV value.
                                        cliCh_WKDB.BYOREKI_NO = getByorekiNo(cliCh_WKDB.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                                        cliCh_WKDB.DEPT_CD = cliOneCsvData.DEPT_CD
                                        cliCh_WKDB.MAIN_DPM_FLG = changeFlg(cliOneCsvData.MAIN_DPM_FLG)
                                        cliCh_WKDB.WARD_CD = cliOneCsvData.WARD_CD

                                        ' A ward row is written only when the CSV supplies a ward
                                        ' code. It is keyed on the new CH row's patient, history
                                        ' and department numbers with serial 1 and marked as the
                                        ' main ward.
                                        If String.IsNullOrEmpty(cliCh_WKDB.WARD_CD) = False Then
                                            Using cliWard_DB As New clsRALMEVO_LORRIRIA_WARD

                                                cliWard_DB.PATIENT_NO = cliCh_WKDB.PATIENT_NO
                                                cliWard_DB.HSP_HISTORY_NO = cliCh_WKDB.HSP_HISTORY_NO
                                                cliWard_DB.CH_NO = cliCh_WKDB.CH_NO
                                                cliWard_DB.WARD_SERIAL_NO = "1"
                                                cliWard_DB.MAIN_WARD_FLG = enumFlg.Valid
                                                cliWard_DB.WARD_CD = cliOneCsvData.WARD_CD
                                                ' The ward stay starts on the CSV's admission or
                                                ' start date.
                                                cliWard_DB.WARD_START_DT = cliOneCsvData.HSP_DT

                                                'LORRIRIA_WARD　更新
                                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliWard_DB)
                                                ' The delete is queued before the insert for the
                                                ' same key, so a leftover serial-1 ward row for this
                                                ' department is replaced instead of duplicated.
                                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliWard_DB)
                                            End Using

                                        End If

                                        cliCh_WKDB.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                        ' Same pattern as the ward: a doctor row with serial 1 and
                                        ' the main flag set is written only when a doctor code is
                                        ' given, deleting any existing row for that key before
                                        ' inserting.
                                        If String.IsNullOrEmpty(cliCh_WKDB.DOCTOR_CD) = False Then
                                            Using cliDoctor_DB As New clsRALMEVO_LORRIRIA_DOCTOR

                                                cliDoctor_DB.PATIENT_NO = cliCh_WKDB.PATIENT_NO
                                                cliDoctor_DB.HSP_HISTORY_NO = cliCh_WKDB.HSP_HISTORY_NO
                                                cliDoctor_DB.CH_NO = cliCh_WKDB.CH_NO
                                                cliDoctor_DB.DOCTOR_SERIAL_NO = "1"
                                                cliDoctor_DB.MAIN_DOCTOR_FLG = enumFlg.Valid
                                                cliDoctor_DB.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                                cliDoctor_DB.DOCTOR_CD = cliOneCsvData.DOCTOR_CD

                                                'LORRIRIA_DOCTOR　更新
                                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliDoctor_DB)
                                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliDoctor_DB)
                                            End Using
                                        End If

                                        ' The department period starts on the CSV date and time;
                                        ' no end date is set here.
                                        cliCh_WKDB.START_DT = cliOneCsvData.HSP_DT
                                        cliCh_WKDB.START_TIME = cliOneCsvData.HSP_TIME

                                        '年額度計算
                                        Dim tmp2 As Object = Nothing
                                        Dim startAge As Integer = 0
                                        Dim startMonthAge As Integer = 0
                                        Dim startDayAge As Integer = 0

                                        ' Age at start is computed from the birth date in the
                                        ' working basic-info object, so setBasicInfo must already
                                        ' have run.
                                        getDiffYearMonth(cliBasicInfo_WKDB.BIRTH_DT, cliOneCsvData.HSP_DT, startAge, startMonthAge, startDayAge)

                                        cliCh_WKDB.START_AGE = startAge.ToString
                                        cliCh_WKDB.START_MONTH_AGE = startMonthAge.ToString
                                        cliCh_WKDB.START_DAY_AGE = startDayAge.ToString
                                        tmp2 = Nothing

                                        ' Every row built here gets the fixed registration-status
                                        ' code for hospitalised patients.
                                        cliCh_WKDB.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)

                                        cliCh_WKDB.ZIP_CD = cliOneCsvData.ZIP_CD
                                        ' When the CSV has no area code, it is derived from the
                                        ' postal code through getAreaCd.
                                        If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) Then
                                            cliCh_WKDB.AREA_CD = getAreaCd(cliCh_WKDB.ZIP_CD)
                                        Else
                                            cliCh_WKDB.AREA_CD = cliOneCsvData.AREA_CD
                                        End If

                                        cliCh_WKDB.ADDRESS_NM = cliOneCsvData.ADDRESS_NM

                                        cliCh_WKDB.TELNUMBER = cliOneCsvData.TELNUMBER
                                        cliCh_WKDB.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                                        cliCh_WKDB.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                                        cliCh_WKDB.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3
                                        cliCh_WKDB.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                                        cliCh_WKDB.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                                        cliCh_WKDB.RELATION_CD = cliOneCsvData.RELATION_CD

                                        ' A newly started department row is not discharged, not a
                                        ' readmission and not excluded from statistics, and every
                                        ' end age and counter starts at "0".
                                        cliCh_WKDB.OUT_HSP_FLG = enumFlg.Invalid
                                        ' Same value as the earlier assignment from the CSV; both
                                        ' come from changeFlg.
                                        cliCh_WKDB.MAIN_DPM_FLG = changeFlg(cliOneCsvData.MAIN_DPM_FLG)
                                        cliCh_WKDB.READMISSION_FLG = enumReadmissionFlg.Invalid
                                        cliCh_WKDB.END_AGE = "0"
                                        cliCh_WKDB.END_MONTH_AGE = "0"
                                        cliCh_WKDB.END_DAY_AGE = "0"
                                        cliCh_WKDB.HSP_DAYS = "0"
                                        cliCh_WKDB.STATURE = "0"
                                        cliCh_WKDB.WEIGHT = "0"
                                        cliCh_WKDB.TOTAL_MED_COST = "0"
                                        cliCh_WKDB.EXCLUDE_STATISTICS_FLG = enumFlg.Invalid
                                        cliCh_WKDB.DISEASE_COUNT = "0"
                                        cliCh_WKDB.OPE_COUNT = "0"
                                        cliCh_WKDB.CARE_COUNT = "0"
                                        cliCh_WKDB.TEST_COUNT = "0"
                                        cliCh_WKDB.ASST_ITM1_COUNT = "0"
                                        cliCh_WKDB.ASST_ITM2_COUNT = "0"
                                        cliCh_WKDB.CB_COUNT = "0"
                                        cliCh_WKDB.EMERGENCY_COUNT = "0"
                                        cliCh_WKDB.OTHER_DEPT_COUNT = "0"
                                        cliCh_WKDB.MED_COST_COUNT = "0"
                                        cliCh_WKDB.CNR_REG_COUNT = "0"
                                        cliCh_WKDB.CNR_REG_EXPECTED_COUNT = "0"
                                        cliCh_WKDB.DISEASE_READMISSION_FLG = enumFlg.Invalid
                                        cliCh_WKDB.PATH_COUNT = "0"
                                        ' Checkbox fields pass through changeOnOff, while the flag
                                        ' fields above use changeFlg.
                                        cliCh_WKDB.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                                        cliCh_WKDB.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)

                                        'LORRIRIA_CH　更新
                                        setInsSql_LORRIRIA_CH(pDb, False, cliCh_WKDB)

                                        ' Runs only when the new row is flagged as the main
                                        ' department, using the new row's patient, history and
                                        ' department numbers as the key.
                                        If cliCh_WKDB.MAIN_DPM_FLG = enumFlg.Valid Then
                                            setSqlUpdParam_Ch_MainDpmFlg(pDb, False, cliCh_WKDB.PATIENT_NO, cliCh_WKDB.HSP_HISTORY_NO, cliCh_WKDB.CH_NO)
                                        End If

                                        ' The stay row is built after the CH row and reuses its
                                        ' history numbering.
                                        cliHsp_WKDB.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                        Dim hspFlg As String
                                        hspFlg = cliOneCsvData.HSP_FLG
                                        ' For a department start, the stay keeps the stored
                                        ' history number and only one check flag is set. The
                                        ' remaining stay fields stay empty, because this row is
                                        ' later used for an update, not an insert.
                                        If hspFlg = "0" Then
                                            cliHsp_WKDB.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO
                                            '入力データが転科or兼科の場合
                                            If cliCh_WKDB.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelHoldDept) Then
                                                '診療科保留のとき、保留側
                                                cliHsp_WKDB.HOLD_DEPT_CHK = "1"
                                            Else
                                                cliHsp_WKDB.CHANGE_DEPT_CHK = "1"
                                            End If
                                        ElseIf hspFlg = "1" Then
                                            ' The same one-past-stored number as in the CH branch,
                                            ' taken from the same snapshot, so the new CH and HSP
                                            ' rows share a stay number.
                                            cliHsp_WKDB.HSP_HISTORY_NO = (CInt(cliHsp_DB.HSP_HISTORY_NO) + 1).ToString

                                            '入力データが入院の場合
                                            If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                                                cliHsp_WKDB.HSP_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00135)
                                            Else
                                                cliHsp_WKDB.HSP_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                            End If
                                            cliHsp_WKDB.HSP_DT = cliOneCsvData.HSP_DT
                                            cliHsp_WKDB.HSP_TIME = cliOneCsvData.HSP_TIME

                                            Dim hspAge As Integer = 0
                                            Dim hspMonthAge As Integer = 0
                                            Dim hspDayAge As Integer = 0

                                            ' Same calculation and inputs as the CH start age, so
                                            ' admission age and department start age match for a
                                            ' new admission.
                                            getDiffYearMonth(cliBasicInfo_WKDB.BIRTH_DT, cliOneCsvData.HSP_DT, hspAge, hspMonthAge, hspDayAge)

                                            cliHsp_WKDB.HSP_AGE = hspAge.ToString
                                            cliHsp_WKDB.HSP_MONTH_AGE = hspMonthAge.ToString
                                            cliHsp_WKDB.HSP_DAY_AGE = hspDayAge.ToString

                                            cliHsp_WKDB.CHANGE_DEPT_CHK = enumFlg.Invalid
                                            cliHsp_WKDB.HOLD_DEPT_CHK = enumFlg.Invalid
                                            cliHsp_WKDB.READMISSION_FLG = enumFlg.Invalid
                                            cliHsp_WKDB.OUT_HSP_AGE = "0"
                                            cliHsp_WKDB.OUT_HSP_MONTH_AGE = "0"
                                            cliHsp_WKDB.OUT_HSP_DAY_AGE = "0"
                                            cliHsp_WKDB.HSP_DAYS = "0"
                                            cliHsp_WKDB.TOTAL_MED_COST = "0"
                                            cliHsp_WKDB.MED_COST_COUNT = "0"
                                            cliHsp_WKDB.EXCLUDE_STATISTICS_FLG = enumFlg.Invalid
                                            cliHsp_WKDB.DISEASE_READMISSION_FLG = enumFlg.Invalid
                                        End If

                                        ' The DPC number is copied for both flag values.
                                        cliHsp_WKDB.DPC_NO = cliOneCsvData.DPC_HSP

                                        '入院・転院フラグをセット
                                        setHspMainHspOutHsp(pDb, cliHsp_WKDB)

                                        ' A department start updates the existing stay with the
                                        ' change mode; a new admission, or any other flag value,
                                        ' inserts a new stay row.
                                        If cliOneCsvData.HSP_FLG = "0" Then
                                            'HSP_HISTORY_NOが異なる場合のHSP更新
                                            setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, cliHsp_WKDB, True)
                                        Else
                                            'LORRIRIA_HSP　更新
                                            setInsSql_LORRIRIA_HSP(pDb, False, cliHsp_WKDB)
                                        End If

                                        '貸出管理テーブル更新（削除and追加）
                                        If String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) = True Then
                                            '対象科歴が入院中の場合
                                            setLendMngPattern1(pDb, enum_HspIndex.hsp, cliCh_WKDB.PATIENT_NO, cliCh_WKDB.HSP_HISTORY_NO, cliCh_WKDB.CH_NO, cliHsp_WKDB.HSP_DT, cliHsp_WKDB.OUT_HSP_DT, cliCh_WKDB.END_DT, cliCh_WKDB.OUT_HSP_FLG)
                                        Else
                                            ' The lending-management branch depends on the stored
                                            ' stay. If it is still open, pattern 1 is used. If it
                                            ' is closed and this is a department start, pattern 2
                                            ' is used with the start date and blank end values. If
                                            ' it is closed and this is a new admission, pattern 1
                                            ' is used with the new stay's dates.
                                            If cliOneCsvData.HSP_FLG = "0" Then
                                                '同じ入院歴であれば、過去のデータのため貸出し中
                                                '違う入院歴であれば、過去のデータのため何もしない
                                                '貸出中で作る
                                                setLendMngPattern2(pDb, enum_HspIndex.hsp, cliCh_WKDB.PATIENT_NO, cliCh_WKDB.HSP_HISTORY_NO, cliCh_WKDB.CH_NO, cliCh_WKDB.START_DT, "", "", "")

                                            Else
                                                ' Same call as the open-stay branch: a new admission
                                                ' after a closed stay is treated like an ongoing
                                                ' stay.
                                                setLendMngPattern1(pDb, enum_HspIndex.hsp, cliCh_WKDB.PATIENT_NO, cliCh_WKDB.HSP_HISTORY_NO, cliCh_WKDB.CH_NO, cliHsp_WKDB.HSP_DT, cliHsp_WKDB.OUT_HSP_DT, cliCh_WKDB.END_DT, cliCh_WKDB.OUT_HSP_FLG)
                                            End If
                                        End If

                                        'dbコネクションを完了
                                        pDb.ctlTran(clsDB.Enum_TranMode.Commit)

                                    End Using
                                End Using
                            End Using
                        Catch ex As SqlException
                            'DBエラー
                            '上位に返すとロールバックアウトされてしまうので、ここでロールバックを行う
                            If pDb.statTran = True Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack)

                            'クラス内でエラーがあった場合でも、クラス外に返さない
                            Call cliRALMEVO010F010.ErrorProc(ex, True)
                            ' A database error is rolled back, reported through ErrorProc and
                            ' recorded on the CSV record, then not rethrown, so the method returns
                            ' normally with the record marked as failed.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        Catch ex As Exception
                            'その他エラー
                            '上位に返すとロールバックアウトされてしまうので、ここでロールバックを行う
                            If pDb.statTran = True Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack)
                            ' Any other error is rolled back here first, since the transaction was
                            ' opened in this method, and then passed up unchanged.
                            Throw
                        Finally
                        End Try
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Rethrows as is.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 入退院整合性チェック(入院・退院　重複あり)データ種別A
    ''' </summary>
    ''' <param name="pDb">clsDB データベースオブジェクト</param>
    ''' <param name="cliOneCsvData">clsMTT_IMP_LOG_BASIC_HSP 1CSV分のデータ</param>
    ''' <param name="cliBasicInfo_DB">患者基本情報(DB)</param>
    ''' <param name="cliHsp_DB">入退院情報(科歴)(DB)</param>
    ''' <param name="cliCh_DB">入退院情報(科歴)(DB)</param>
    ''' <returns>エラー時False</returns>
    ''' <remarks></remarks>
    Private Function chkDataPattern1_2_A(ByVal pDb As TELREMEX.clsDB, _
                                         ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, _
                                         ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
                                         ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, _
                                         ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        ' Start log entry for the check.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "整合性チェック(入院・退院　重複あり)データ種別A Start")

        Try
            ' A stored death record rejects the record before any flag-specific checks run.
            Using cliLorririaDeath As New clsLORRIRIA_DEATH
                Dim deathOneRecord As datLORRIRIA_DEATH_OneRec = cliLorririaDeath.getDeathOneRec(pDb, cliOneCsvData.PATIENT_NO)

                '削除・取得した患者が死亡済みの場合
                If deathOneRecord Is Nothing = False Then
                    ' E0023 needs no message arguments.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0023"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                    '相性チェック失敗で抜ける
                    Return False
                End If
            End Using

            ' Each failed check sets the error flag, code and message on the CSV record and
            ' returns False. A flag other than "0" or "1" skips both branches and passes the
            ' check.
            Select Case cliOneCsvData.HSP_FLG
                Case "0"
                    '入力データ：入院フラグ（OFF)
                    If String.IsNullOrEmpty(cliHsp_DB.HSP_DT) Then
                        ' A department start needs a stored stay with an admission date; without
                        ' one the record fails with E0003.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院中でない", "「転科」「兼科」を開始", Nothing})
                        Return False
                    End If
                    '入院日より年月日が古い場合
                    If (dateCompare(cliHsp_DB.HSP_DT, cliOneCsvData.HSP_DT) > 0) Then
                        ' Fails when the stored admission date is later than the CSV start, for
                        ' example a start two days before admission.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0031"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"終了日", "開始日より過去の日付", Nothing})
                        Return False
                    End If

                    ' An open stay accepts any start on or after admission. A closed stay also
                    ' requires the start to fall no later than the discharge date, for example a
                    ' start one day after discharge fails.
                    If String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) Then
                        '退院日が存在しない場合
                    Else
                        '入院フラグのたってない入力データの開始日が、対象科歴の終了日より未来の場合、エラー
                        If (dateCompare(cliHsp_DB.OUT_HSP_DT, cliOneCsvData.HSP_DT) < 0) Then
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院フラグのたってない入力データの開始日が、対象科歴の終了日より未来の", "歴追加", Nothing})
                            Return False
                        End If
                    End If

                    '追加しようとしている診療科が重複してるかのチェック
                    pDb.setSQLDa(" SELECT  PATIENT_NO FROM LORRIRIA_CH " & _
                                  "WHERE     PATIENT_NO          = @PATIENT_NO " & _
                                   "AND DEPT_CD             = @DEPT_CD " & _
                                   "AND END_DT              IS NULL", False)

                    ' The query looks for a department row of this patient with the same
                    ' department code and no end date. Such a row means the department is already
                    ' active, so it would be duplicated.
                    pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParamDa("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)

                    pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                    pDb.setValDa("@DEPT_CD", cliOneCsvData.DEPT_CD)

                    Using cliDataTable As New DataTable

                        ' Any returned row counts as a duplicate; the selected column itself is
                        ' not read.
                        pDb.execQueryDa(cliDataTable)

                        '診療科が存在する場合でかつ、診療科終了日が入っていない場合
                        '整合性チェック失敗
                        If cliDataTable.Rows.Count > 0 Then
                            ' E0025 is raised for an open department already present with this
                            ' department code.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0025"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                            Return False
                        End If
                    End Using
                ' A new admission fails if the latest CH row ends with an outcome in the deceased
                ' group, or if the stored stay is still open or was discharged after the new
                ' admission date.
                Case "1"
                    '入力データ：入院フラグ（ON)
                    If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliCh_DB.END_OUTCOME_CD) Then
                        '退院経路が「死亡」になっている場合
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        ' The outcome is taken from the CH snapshot, independent of whether a
                        ' stored stay exists.
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"退院経路が「死亡」になっている", "入院", Nothing})
                        Return False
                    End If

                    '入院されているCHが存在する場合
                    If String.IsNullOrEmpty(cliHsp_DB.PATIENT_NO) = False Then
                        ' An empty patient number means no stored stay was loaded, so a first
                        ' admission skips both date checks.
                        If String.IsNullOrEmpty(cliHsp_DB.OUT_HSP_DT) Then
                            '退院していない場合
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            ' A new stay cannot start while the previous one has no discharge
                            ' date.
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"「退院」していない", "入院", Nothing})
                            Return False
                        Else
                            '入院期間内の日付かどうか
                            '入院CHがあった場合に入院日が未来の場合、整合性チェックエラー
                            If dateCompare(cliHsp_DB.OUT_HSP_DT, cliOneCsvData.HSP_DT) > 0 Then
                                ' The new admission must not come before the previous discharge.
                                ' An admission on the discharge date itself passes, since only a
                                ' positive comparison fails.
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                cliOneCsvData.ERR_CD = "E0037"
                                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院期間", Nothing})
                                Return False
                            End If
                        End If

                    End If

            End Select

            '整合性チェック成功
            Return True

        Catch ex As Exception
            'Throwした場合、呼び出し元で処理終了
            Throw
        End Try
    End Function


#End Region

End Class
