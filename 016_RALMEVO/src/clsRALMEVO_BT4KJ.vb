' Imports patient basic information from a CSV file one record at a time. runProc reads each
' record and maps it onto one reused clsRALMEVO_MTT_IMP_LOG_BASIC with setV3Cls or setV4Cls,
' chosen by field count. A record that is still error-free is checked by chkCSV, and only if that
' passes does setData compare it with the stored patient and death rows and write
' QUAVOTEC_BASICINFO and LORRIRIA_DEATH in one transaction. The record's ERR_FLG, ERR_CD and
' MESSAGE carry each stage's result to the next. Every record, accepted or not, is then written to
' MTT_IMP_LOG_BASIC, and a name change found by setData gets its own log row. Which form the class
' was built with decides which radio buttons are read and whether progress counts go back to the
' screen.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Basic-info import for both CSV layouts. It converts a row into clsRALMEVO_MTT_IMP_LOG_BASIC, checks
''' it, writes QUAVOTEC_BASICINFO and LORRIRIA_DEATH, and logs the row to MTT_IMP_LOG_BASIC. It works with
''' RALMEVO010F010 or RALMEVO030F010, depending on which constructor was used.
''' </summary>
Public Class clsRALMEVO_BT4KJ
    Inherits clsRALMEVO_BT4
#Region "列挙体"

    ''' <summary>
    ''' Field counts of the CSV layouts that runProc accepts. A record with any other count is
    ''' rejected with E0026 before any check runs, and setV3Cls also uses the V3 value to decide
    ''' whether contact columns exist.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' 14 fields: the V3 layout without contact columns, read by setV3Cls.
        ''' </summary>
        V323 = 14
        ''' <summary>
        ''' 20 fields: the V3 layout with the five contact columns 12 to 16.
        ''' </summary>
        V3 = 20
        ''' <summary>
        ''' 25 fields: the V4 layout. setV4Cls reads columns 0 to 21 of it.
        ''' </summary>
        V4 = 25
    End Enum

#End Region 'V4新基本情報共通

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ 
    ''' </summary>
    ''' <param name="cliRALMEVO010F010">RALMEVO010F010</param>
    ''' <param name="csvFileName">CSVファイル名</param>
    Public Sub New(cliRALMEVO010F010 As RALMEVO010F010, csvFileName As String)
        ' Constructor for runs started from RALMEVO010F010. setData and runProc tell the two cases
        ' apart by testing cliRALMEVO010F010 against Nothing, and only this form receives progress
        ' updates from runProc.
        MyBase.New(cliRALMEVO010F010, csvFileName)
    End Sub

    ''' <summary>
    ''' コンストラクタ 
    ''' </summary>
    ''' <param name="cliRALMEVO030F010">RALMEVO030F010</param>
    ''' <param name="csvFileName">CSVファイル名</param>
    Public Sub New(cliRALMEVO030F010 As RALMEVO030F010, csvFileName As String)
        ' Constructor for runs started from RALMEVO030F010. In this case setData reads the rdo065,
        ' rdo066 and rdo070 buttons of this form, runProc builds no progress delegate, and error
        ' records are logged with RALMEVO030F010 as MODULE_CD.
        MyBase.New(cliRALMEVO030F010, csvFileName)
    End Sub
#End Region
#Region "基本情報 設定"
    ''' <summary>
    ''' Applies one validated record. It reads the stored QUAVOTEC_BASICINFO and LORRIRIA_DEATH rows
    ''' for PATIENT_NO and rejects the record if it would replace a fixed death entry. It then
    ''' builds the new basic-info values from whether the patient exists and which radio button is
    ''' checked, works out the death age, and writes both tables in one transaction. Results go back
    ''' through cliOneCsvData, and a name change is passed to runProc through cliLOG_PATIENT_NM.
    ''' </summary>
    Private Overloads Sub setData(pDb As clsDB, cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC, cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)
        clsSysMst.logEX(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                          System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "基本情報連携", _
                          "【基本情報】DB内データと整合性チェック + 更新用領域にセット Start")

        ' The outer Try only rethrows. A failed read, or any non-SQL exception from the writes,
        ' reaches runProc, which has no handler around setData, so it ends the whole import run.
        Try
            ' Both entity objects are local to this call, so values built for one record cannot
            ' carry over to the next. The Using blocks dispose them however the method exits,
            ' including the early Return on E0021.
            Using clsQUAVOTEC_BASICINFO As New clsRALMEVO_QUAVOTEC_BASICINFO

                Using clsLORRIRIA_DEATH As New clsRALMEVO_LORRIRIA_DEATH

                    Using dtQUAVOTEC_BASICINFO As New DataTable
                        Using dtLORRIRIA_DEATH As New DataTable
                            ' Loads the stored basic-info row. Only PATIENT_NM, PATIENT_KNM and
                            ' the two PREVIOUS name pairs are read from it later. Its row count
                            ' alone decides between the existing-patient and new-patient branches
                            ' and between update and insert.
                            pDb.setSQLDa(" " + _
                                "SELECT " + _
                                " PATIENT_NO," + _
                                "PATIENT_NM," + _
                                "PATIENT_KNM," + _
                                "PREVIOUS1_NM," + _
                                "PREVIOUS1_KNM," + _
                                "PREVIOUS2_NM," + _
                                "PREVIOUS2_KNM," + _
                                "GENDER_CD," + _
                                "BIRTH_DT," + _
                                "BLOODTYPE_CD," + _
                                "RH_CD," + _
                                "BLOOD_TRAN_CHK," + _
                                "RELATION_PATIENT_NO," + _
                                "SMOKING_CHK," + _
                                "SMOKING_START_AGE," + _
                                "SMOKING_END_AGE," + _
                                "SMOKING_COUNT," + _
                                "SMOKING_AGE," + _
                                "DRINKING_CHK," + _
                                "PREGNANCY_CHK," + _
                                "PREGNANCY_COUNT," + _
                                "CB_CHK," + _
                                "CB_COUNT," + _
                                "MENARCHE_AGE," + _
                                "MENOPAUSE_AGE," + _
                                "REMARKS," + _
                                "FIRSTHSPVST_DT," + _
                                "LASTHSPVST_DT," + _
                                "LASTDEPT_CD," + _
                                "LASTLEFTHSP_DT," + _
                                "NATIONALITY_CD," + _
                                "DOMICILE_ADDRESS_CD," + _
                                "DOMICILE_ADDRESS," + _
                                "CONTACT_PATIENT_NM," + _
                                "CONTACT_RELATION," + _
                                "CONTACT_ZIP_CD," + _
                                "CONTACT_TELNUMBER," + _
                                "CONTACT_ADDRESS," + _
                                "NEW_REG_DT," + _
                                "DATA_CAPTURE_DT," + _
                                "LASTUPDUSER_CD," + _
                                "LASTUPD_DT " + _
                                "FROM " + _
                                " QUAVOTEC_BASICINFO " + _
                                " WHERE " + _
                                "     PATIENT_NO      = @PATIENT_NO", False)
                            ' The patient number is bound as a parameter, not concatenated into
                            ' the SQL text. The same parameter is declared and given its value
                            ' again for the second query.
                            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

                            ' Zero rows means the patient number is new. Rows(0) is read further
                            ' down only inside a Count > 0 test.
                            pDb.execQueryDa(dtQUAVOTEC_BASICINFO)

                            ' Reads the stored death row. The LEFT JOIN keeps that row even when
                            ' its DEATH_LCT_CD has no MTM_DEATH_LCT entry. FIXED_CD is the only
                            ' value read from the result, and only the row count matters for the
                            ' write block.
                            pDb.setSQLDa(" SELECT " + _
                                "PATIENT_NO," + _
                                "DEATH_DT," + _
                                "DEATH_TIME," + _
                                "DEATH_AGE," + _
                                "DEATH_MONTH_AGE," + _
                                "DEATH_DAY_AGE," + _
                                "AUTOPSY_CHK," + _
                                "AUTOPSY_NO," + _
                                "DEATH_DIV," + _
                                "AFTER_OPE_DEATH_DIV," + _
                                "LORRIRIA_DEATH.DEATH_LCT_CD," + _
                                "LORRIRIA_DEATH.DEATH_LCT," + _
                                "DEATH_DISEASE1_CD," + _
                                "DEATH_DISEASE1," + _
                                "DEATH_DISEASE2_CD," + _
                                "DEATH_DISEASE2," + _
                                "DEATH_REMARKS," + _
                                "LORRIRIA_DEATH.LASTUPDUSER_CD," + _
                                "LORRIRIA_DEATH.LASTUPD_DT," + _
                                "FIXED_CD" + _
                                " FROM LORRIRIA_DEATH" + _
                                " LEFT JOIN MTM_DEATH_LCT ON " + _
                                "    LORRIRIA_DEATH.DEATH_LCT_CD  = MTM_DEATH_LCT.DEATH_LCT_CD" + _
                                " WHERE " + _
                                "    PATIENT_NO  = @PATIENT_NO", False)
                            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

                            ' One row here means the death data is updated. No row means the death
                            ' data can only be written by a delete-plus-insert, and only when the
                            ' new-registration button is checked.
                            pDb.execQueryDa(dtLORRIRIA_DEATH)

                            ' args is filled only for the E0021 message.
                            Dim args As String()

                            '院外の死亡連携(院内修正"移動以外の場合エラー)
                            If Not String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DEATH_DT) AndAlso _
                                dtLORRIRIA_DEATH.Rows.Count > 0 Then
                                ' A stored death row whose FIXED_CD is "1" cannot be replaced by
                                ' an out-of-hospital death from the CSV. The record is marked
                                ' E0021 and the method returns before the transaction begins, so
                                ' neither table changes, while runProc still logs the record and
                                ' counts it as an error. With no death date in the CSV this check
                                ' is skipped and the stored death row is not touched.
                                If dtLORRIRIA_DEATH.Rows(0)("FIXED_CD").ToString() = CStr(1) Then
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0021"
                                    ' New String(1) {} has two elements, upper bound 1. The first
                                    ' names the item and the second is left Nothing for
                                    ' getMessage.
                                    args = New String(1) {}
                                    args(0) = "院内の死亡情報"
                                    args(1) = Nothing
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, args)
                                    Return
                                End If
                            End If

                            ' The key is set on every path that gets past the E0021 check,
                            ' including the W0004 path, where nothing else is copied.
                            clsQUAVOTEC_BASICINFO.PATIENT_NO = cliOneCsvData.PATIENT_NO

                            '患者番号キー存在の場合
                            If dtQUAVOTEC_BASICINFO.Rows.Count > 0 Then
                                ' The branch is chosen by whether cliRALMEVO010F010 is Nothing. When
                                ' it is, cliRALMEVO030F010 is used without a check, so one of the two
                                ' must be set. The write block below picks its branch with the
                                ' same test.
                                If Not cliRALMEVO010F010 Is Nothing Then
                                    '********************************************************************
                                    '国際の処理
                                    '********************************************************************
                                    '移動履歴のみ修正の場合
                                    If cliRALMEVO010F010.rdo111RALMEVO010F010.Checked Then
                                        ' In the movement-only case only the two movement dates
                                        ' are copied. No name comparison is made, so a different
                                        ' name in the CSV is not shifted into the history and
                                        ' cliLOG_PATIENT_NM stays empty.
                                        clsQUAVOTEC_BASICINFO.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT
                                    Else
                                        '患者氏名が前回のものと異なる場合、前回の氏名を退避
                                        If dtQUAVOTEC_BASICINFO.Rows(0)("PATIENT_NM").ToString() <> cliOneCsvData.PATIENT_NM Then
                                            'QUAVOTEC_BASICINFOより退避に必要な情報取得
                                            clsQUAVOTEC_BASICINFO.PATIENT_NM = cliOneCsvData.PATIENT_NM
                                            clsQUAVOTEC_BASICINFO.PATIENT_KNM = cliOneCsvData.PATIENT_KNM
                                            ' The name history shifts one place: the stored
                                            ' current name becomes PREVIOUS1, the stored PREVIOUS1
                                            ' becomes PREVIOUS2, and the stored PREVIOUS2 drops
                                            ' out. Example: stored A / B / C with CSV name D gives
                                            ' D / A / B, and C goes to the log as DEL_PATIENT_NM.
                                            ' Only PATIENT_NM is compared, so a record whose kana
                                            ' alone differs does not start the shift.
                                            clsQUAVOTEC_BASICINFO.PREVIOUS1_NM = dtQUAVOTEC_BASICINFO.Rows(0)("PATIENT_NM").ToString()
                                            clsQUAVOTEC_BASICINFO.PREVIOUS1_KNM = dtQUAVOTEC_BASICINFO.Rows(0)("PATIENT_KNM").ToString()
                                            clsQUAVOTEC_BASICINFO.PREVIOUS2_NM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS1_NM").ToString()
                                            clsQUAVOTEC_BASICINFO.PREVIOUS2_KNM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS1_KNM").ToString()

                                            '患者氏名履歴のログ用にセット
                                            cliLOG_PATIENT_NM.PATIENT_NO = clsQUAVOTEC_BASICINFO.PATIENT_NO
                                            ' The log copies the values just put on the entity, so
                                            ' it holds exactly what the update writes. The
                                            ' PATIENT_NO set above is what makes runProc write a
                                            ' name-change row for this record.
                                            cliLOG_PATIENT_NM.PATIENT_NM = clsQUAVOTEC_BASICINFO.PATIENT_NM
                                            cliLOG_PATIENT_NM.PATIENT_KNM = clsQUAVOTEC_BASICINFO.PATIENT_KNM
                                            cliLOG_PATIENT_NM.PREVIOUS1_NM = clsQUAVOTEC_BASICINFO.PREVIOUS1_NM
                                            cliLOG_PATIENT_NM.PREVIOUS1_KNM = clsQUAVOTEC_BASICINFO.PREVIOUS1_KNM
                                            cliLOG_PATIENT_NM.PREVIOUS2_NM = clsQUAVOTEC_BASICINFO.PREVIOUS2_NM
                                            cliLOG_PATIENT_NM.PREVIOUS2_KNM = clsQUAVOTEC_BASICINFO.PREVIOUS2_KNM
                                            ' The DEL_ fields keep the stored PREVIOUS2 name and
                                            ' kana that the shift removes from QUAVOTEC_BASICINFO.
                                            ' Without them the log would not hold the name that is
                                            ' lost.
                                            cliLOG_PATIENT_NM.DEL_PATIENT_NM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS2_NM").ToString()
                                            cliLOG_PATIENT_NM.DEL_PATIENT_KNM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS2_KNM").ToString()
                                        End If
                                        ' From here every basic-info field of the record is
                                        ' copied, whether or not the name changed. Fields the V3
                                        ' layout lacks (FIRSTHSPVST_DT, LASTLEFTHSP_DT,
                                        ' NATIONALITY_CD, DOMICILE_ADDRESS_CD) arrive as empty
                                        ' strings set by setV3Cls.
                                        clsQUAVOTEC_BASICINFO.GENDER_CD = cliOneCsvData.GENDER_CD
                                        clsQUAVOTEC_BASICINFO.BIRTH_DT = cliOneCsvData.BIRTH_DT
                                        clsQUAVOTEC_BASICINFO.FIRSTHSPVST_DT = cliOneCsvData.FIRSTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTDEPT_CD = cliOneCsvData.LASTDEPT_CD
                                        clsQUAVOTEC_BASICINFO.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT
                                        clsQUAVOTEC_BASICINFO.REMARKS = cliOneCsvData.REMARKS
                                        clsQUAVOTEC_BASICINFO.NATIONALITY_CD = cliOneCsvData.NATIONALITY_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD = cliOneCsvData.DOMICILE_ADDRESS_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS = cliOneCsvData.DOMICILE_ADDRESS

                                        ' For a 14-field V3 record, setV3Cls does not assign the
                                        ' contact fields, so what cliOneCsvData.clear() left in
                                        ' them is copied here.
                                        clsQUAVOTEC_BASICINFO.CONTACT_PATIENT_NM = cliOneCsvData.CONTACT_PATIENT_NM
                                        clsQUAVOTEC_BASICINFO.CONTACT_ZIP_CD = cliOneCsvData.CONTACT_ZIP_CD
                                        clsQUAVOTEC_BASICINFO.CONTACT_ADDRESS = cliOneCsvData.CONTACT_ADDRESS
                                        clsQUAVOTEC_BASICINFO.CONTACT_TELNUMBER = cliOneCsvData.CONTACT_TELNUMBER
                                        clsQUAVOTEC_BASICINFO.CONTACT_RELATION = cliOneCsvData.CONTACT_RELATION

                                    End If
                                Else
                                    '********************************************************************
                                    '外来の処理
                                    '********************************************************************
                                    '移動履歴のみ修正の場合
                                    If cliRALMEVO030F010.rdo070RALMEVO030F010.Checked Then
                                        ' This is the outpatient movement-only case, chosen by
                                        ' rdo070RALMEVO030F010. It copies the same two dates as
                                        ' the international branch.
                                        clsQUAVOTEC_BASICINFO.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT
                                    Else
                                        '患者氏名が前回のものと異なる場合、前回の氏名を退避
                                        If dtQUAVOTEC_BASICINFO.Rows(0)("PATIENT_NM").ToString() <> cliOneCsvData.PATIENT_NM Then
                                            'QUAVOTEC_BASICINFOより退避に必要な情報取得
                                            clsQUAVOTEC_BASICINFO.PATIENT_NM = cliOneCsvData.PATIENT_NM
                                            clsQUAVOTEC_BASICINFO.PATIENT_KNM = cliOneCsvData.PATIENT_KNM
                                            ' Same three-step shift as the international branch:
                                            ' stored name to PREVIOUS1, stored PREVIOUS1 to
                                            ' PREVIOUS2, stored PREVIOUS2 to the DEL_ fields of
                                            ' the log.
                                            clsQUAVOTEC_BASICINFO.PREVIOUS1_NM = dtQUAVOTEC_BASICINFO.Rows(0)("PATIENT_NM").ToString()
                                            clsQUAVOTEC_BASICINFO.PREVIOUS1_KNM = dtQUAVOTEC_BASICINFO.Rows(0)("PATIENT_KNM").ToString()
                                            clsQUAVOTEC_BASICINFO.PREVIOUS2_NM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS1_NM").ToString()
                                            clsQUAVOTEC_BASICINFO.PREVIOUS2_KNM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS1_KNM").ToString()

                                            '患者氏名履歴のログ用にセット
                                            cliLOG_PATIENT_NM.PATIENT_NO = clsQUAVOTEC_BASICINFO.PATIENT_NO
                                            cliLOG_PATIENT_NM.PATIENT_NM = clsQUAVOTEC_BASICINFO.PATIENT_NM
                                            cliLOG_PATIENT_NM.PATIENT_KNM = clsQUAVOTEC_BASICINFO.PATIENT_KNM
                                            cliLOG_PATIENT_NM.PREVIOUS1_NM = clsQUAVOTEC_BASICINFO.PREVIOUS1_NM
                                            cliLOG_PATIENT_NM.PREVIOUS1_KNM = clsQUAVOTEC_BASICINFO.PREVIOUS1_KNM
                                            cliLOG_PATIENT_NM.PREVIOUS2_NM = clsQUAVOTEC_BASICINFO.PREVIOUS2_NM
                                            cliLOG_PATIENT_NM.PREVIOUS2_KNM = clsQUAVOTEC_BASICINFO.PREVIOUS2_KNM
                                            cliLOG_PATIENT_NM.DEL_PATIENT_NM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS2_NM").ToString()
                                            cliLOG_PATIENT_NM.DEL_PATIENT_KNM = dtQUAVOTEC_BASICINFO.Rows(0)("PREVIOUS2_KNM").ToString()
                                        End If
                                        ' The outpatient branch copies the same fields as the
                                        ' international one. A field added to either list needs
                                        ' the same change in the other and in the two new-patient
                                        ' lists below.
                                        clsQUAVOTEC_BASICINFO.GENDER_CD = cliOneCsvData.GENDER_CD
                                        clsQUAVOTEC_BASICINFO.BIRTH_DT = cliOneCsvData.BIRTH_DT
                                        clsQUAVOTEC_BASICINFO.FIRSTHSPVST_DT = cliOneCsvData.FIRSTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTDEPT_CD = cliOneCsvData.LASTDEPT_CD
                                        clsQUAVOTEC_BASICINFO.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT
                                        clsQUAVOTEC_BASICINFO.REMARKS = cliOneCsvData.REMARKS
                                        clsQUAVOTEC_BASICINFO.NATIONALITY_CD = cliOneCsvData.NATIONALITY_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD = cliOneCsvData.DOMICILE_ADDRESS_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS = cliOneCsvData.DOMICILE_ADDRESS

                                        clsQUAVOTEC_BASICINFO.CONTACT_PATIENT_NM = cliOneCsvData.CONTACT_PATIENT_NM
                                        clsQUAVOTEC_BASICINFO.CONTACT_ZIP_CD = cliOneCsvData.CONTACT_ZIP_CD
                                        clsQUAVOTEC_BASICINFO.CONTACT_ADDRESS = cliOneCsvData.CONTACT_ADDRESS
                                        clsQUAVOTEC_BASICINFO.CONTACT_TELNUMBER = cliOneCsvData.CONTACT_TELNUMBER
                                        clsQUAVOTEC_BASICINFO.CONTACT_RELATION = cliOneCsvData.CONTACT_RELATION

                                    End If
                                End If
                            Else
                                '患者番号キーが存在しない場合
                                If Not cliRALMEVO010F010 Is Nothing Then
                                    '********************************************************************
                                    '国際の処理
                                    '********************************************************************
                                    '移動履歴のみ修正の場合
                                    If cliRALMEVO010F010.rdo107RALMEVO010F010.Checked Then
                                        ' 患者番号が未存在
                                        cliOneCsvData.ERR_FLG = "2"
                                        ' ERR_FLG 2 goes with the W code and 1 with the E codes.
                                        ' This path does not return: death values are still built
                                        ' below, and the write block decides on its own whether to
                                        ' insert, based on rdo106RALMEVO010F010.
                                        cliOneCsvData.ERR_CD = "W0004"
                                        ' The W0004 message takes no arguments, so getMessage gets
                                        ' only the code. The record is counted as slight by
                                        ' runProc, not as an error.
                                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                                    Else
                                        ' For a new patient the CSV name and kana go straight into
                                        ' PATIENT_NM and PATIENT_KNM. PREVIOUS1 and PREVIOUS2 are
                                        ' not set and cliLOG_PATIENT_NM stays empty, so a first
                                        ' registration is never logged as a name change.
                                        clsQUAVOTEC_BASICINFO.PATIENT_NM = cliOneCsvData.PATIENT_NM
                                        clsQUAVOTEC_BASICINFO.PATIENT_KNM = cliOneCsvData.PATIENT_KNM
                                        clsQUAVOTEC_BASICINFO.GENDER_CD = cliOneCsvData.GENDER_CD
                                        clsQUAVOTEC_BASICINFO.BIRTH_DT = cliOneCsvData.BIRTH_DT
                                        clsQUAVOTEC_BASICINFO.FIRSTHSPVST_DT = cliOneCsvData.FIRSTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTDEPT_CD = cliOneCsvData.LASTDEPT_CD
                                        clsQUAVOTEC_BASICINFO.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT
                                        clsQUAVOTEC_BASICINFO.REMARKS = cliOneCsvData.REMARKS
                                        clsQUAVOTEC_BASICINFO.NATIONALITY_CD = cliOneCsvData.NATIONALITY_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD = cliOneCsvData.DOMICILE_ADDRESS_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS = cliOneCsvData.DOMICILE_ADDRESS

                                        ' The contact fields are copied as for an existing
                                        ' patient. A 14-field record supplies no contact values of
                                        ' its own.
                                        clsQUAVOTEC_BASICINFO.CONTACT_PATIENT_NM = cliOneCsvData.CONTACT_PATIENT_NM
                                        clsQUAVOTEC_BASICINFO.CONTACT_ZIP_CD = cliOneCsvData.CONTACT_ZIP_CD
                                        clsQUAVOTEC_BASICINFO.CONTACT_ADDRESS = cliOneCsvData.CONTACT_ADDRESS
                                        clsQUAVOTEC_BASICINFO.CONTACT_TELNUMBER = cliOneCsvData.CONTACT_TELNUMBER
                                        clsQUAVOTEC_BASICINFO.CONTACT_RELATION = cliOneCsvData.CONTACT_RELATION

                                    End If
                                Else
                                    '********************************************************************
                                    '外来の処理
                                    '********************************************************************
                                    '移動履歴のみ修正の場合
                                    If cliRALMEVO030F010.rdo066RALMEVO030F010.Checked Then
                                        ' 患者番号が未存在
                                        cliOneCsvData.ERR_FLG = "2"
                                        ' Same as the international branch: no return here, and
                                        ' the later insert depends on rdo065RALMEVO030F010.
                                        cliOneCsvData.ERR_CD = "W0004"
                                        ' Outpatient W0004 path: only the key was set on the
                                        ' entity, and the record is counted as slight in runProc.
                                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                                    Else
                                        ' The outpatient new-patient copy has the same fields, in
                                        ' the same order, as the international copy above.
                                        clsQUAVOTEC_BASICINFO.PATIENT_NM = cliOneCsvData.PATIENT_NM
                                        clsQUAVOTEC_BASICINFO.PATIENT_KNM = cliOneCsvData.PATIENT_KNM
                                        clsQUAVOTEC_BASICINFO.GENDER_CD = cliOneCsvData.GENDER_CD
                                        clsQUAVOTEC_BASICINFO.BIRTH_DT = cliOneCsvData.BIRTH_DT
                                        clsQUAVOTEC_BASICINFO.FIRSTHSPVST_DT = cliOneCsvData.FIRSTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTHSPVST_DT = cliOneCsvData.LASTHSPVST_DT
                                        clsQUAVOTEC_BASICINFO.LASTDEPT_CD = cliOneCsvData.LASTDEPT_CD
                                        clsQUAVOTEC_BASICINFO.LASTLEFTHSP_DT = cliOneCsvData.LASTLEFTHSP_DT
                                        clsQUAVOTEC_BASICINFO.REMARKS = cliOneCsvData.REMARKS
                                        clsQUAVOTEC_BASICINFO.NATIONALITY_CD = cliOneCsvData.NATIONALITY_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD = cliOneCsvData.DOMICILE_ADDRESS_CD
                                        clsQUAVOTEC_BASICINFO.DOMICILE_ADDRESS = cliOneCsvData.DOMICILE_ADDRESS

                                        clsQUAVOTEC_BASICINFO.CONTACT_PATIENT_NM = cliOneCsvData.CONTACT_PATIENT_NM
                                        clsQUAVOTEC_BASICINFO.CONTACT_ZIP_CD = cliOneCsvData.CONTACT_ZIP_CD
                                        clsQUAVOTEC_BASICINFO.CONTACT_ADDRESS = cliOneCsvData.CONTACT_ADDRESS
                                        clsQUAVOTEC_BASICINFO.CONTACT_TELNUMBER = cliOneCsvData.CONTACT_TELNUMBER
                                        clsQUAVOTEC_BASICINFO.CONTACT_RELATION = cliOneCsvData.CONTACT_RELATION

                                    End If
                                End If
                            End If

                            ' Death values are built whenever the CSV has an out-of-hospital death
                            ' date, even on the W0004 path. Whether they are written is decided
                            ' separately inside the transaction.
                            If Not String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DEATH_DT) Then
                                clsLORRIRIA_DEATH.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                ' DEATH_LCT_CD takes the CSV death location code, while the
                                ' free-text DEATH_REMARKS goes into DEATH_LCT. For a V3 record
                                ' DEATH_REMARKS is the empty string set by setV3Cls.
                                clsLORRIRIA_DEATH.DEATH_LCT_CD = cliOneCsvData.OUT_HSP_DEATH_LCT
                                clsLORRIRIA_DEATH.DEATH_DT = cliOneCsvData.OUT_HSP_DEATH_DT
                                clsLORRIRIA_DEATH.DEATH_LCT = cliOneCsvData.DEATH_REMARKS

                                '死亡年齢を算出
                                Dim strOErrMsg__ As Object = Nothing

                                ' The death age is worked out from clsQUAVOTEC_BASICINFO.BIRTH_DT, not
                                ' from the CSV row. It is only filled if a branch above copied it,
                                ' and the movement-only update and the W0004 path do not copy it.
                                ' The three counters start at zero and are passed to
                                ' getDiffYearMonth to receive years, months and days.
                                Dim intYears As Integer = 0
                                Dim intMonths As Integer = 0
                                Dim intDays As Integer = 0
                                '死亡年数取得
                                getDiffYearMonth(clsQUAVOTEC_BASICINFO.BIRTH_DT, clsLORRIRIA_DEATH.DEATH_DT, intYears, intMonths, intDays)

                                ' The three counters are stored as strings, so a zero result is
                                ' saved as "0" rather than an empty field.
                                clsLORRIRIA_DEATH.DEATH_AGE = intYears.ToString
                                clsLORRIRIA_DEATH.DEATH_MONTH_AGE = intMonths.ToString
                                clsLORRIRIA_DEATH.DEATH_DAY_AGE = intDays.ToString

                                '処理の終了
                                strOErrMsg__ = Nothing
                            End If

                            ' The inner Try separates SQL errors during the writes, which are
                            ' reported and marked on the record, from any other exception, which
                            ' is rethrown after the rollback.
                            Try
                                ' Both tables are written between ctlTran(Begin, False) and ctlTran(Commit,
                                ' False). The basic-info and death changes either commit together
                                ' or, through the catches below, roll back together. Everything
                                ' above this point only reads the database.
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                                'QUAVOTEC_BASICINFO
                                If Not cliRALMEVO010F010 Is Nothing Then
                                    ' An existing patient is always updated, whatever radio button
                                    ' is checked. A new patient is inserted only when
                                    ' rdo106RALMEVO010F010 is checked; otherwise nothing is written to
                                    ' QUAVOTEC_BASICINFO.
                                    If dtQUAVOTEC_BASICINFO.Rows.Count > 0 Then
                                        'UPDATE
                                        setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eUpd, clsQUAVOTEC_BASICINFO)
                                    Else
                                        'INSERT
                                        If cliRALMEVO010F010.rdo106RALMEVO010F010.Checked Then
                                            ' setSqlParam_QUAVOTEC_BASICINFO gets the entity built
                                            ' above, and Enum_SqlIdx.eIns or eUpd picks the
                                            ' statement. The same call shape is used for
                                            ' LORRIRIA_DEATH below with eUpd, eDel and eIns.
                                            setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eIns, clsQUAVOTEC_BASICINFO)
                                        End If
                                    End If

                                Else
                                    ' Outpatient counterpart: the update is unconditional and the
                                    ' insert depends on rdo065RALMEVO030F010.
                                    If dtQUAVOTEC_BASICINFO.Rows.Count > 0 Then
                                        'UPDATE
                                        setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eUpd, clsQUAVOTEC_BASICINFO)

                                    Else
                                        'INSERT
                                        If cliRALMEVO030F010.rdo065RALMEVO030F010.Checked Then
                                            setSqlParam_QUAVOTEC_BASICINFO(pDb, False, Enum_SqlIdx.eIns, clsQUAVOTEC_BASICINFO)
                                        End If
                                    End If

                                End If

                                'LORRIRIA_DEATH
                                If Not cliRALMEVO010F010 Is Nothing Then
                                    ' The death row is written only when the CSV carries an
                                    ' out-of-hospital death date, and never for an existing
                                    ' patient in the movement-only case (rdo111RALMEVO010F010
                                    ' checked). That is the case in which
                                    ' clsQUAVOTEC_BASICINFO.BIRTH_DT was not copied from the CSV, so an
                                    ' age computed from it is not saved there.
                                    If Not String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DEATH_DT) _
                                            AndAlso Not ((dtQUAVOTEC_BASICINFO.Rows.Count > 0 AndAlso cliRALMEVO010F010.rdo111RALMEVO010F010.Checked)) Then
                                        ' An existing death row is overwritten with the newly
                                        ' built date, location and computed age.
                                        If dtLORRIRIA_DEATH.Rows.Count > 0 Then
                                            'UPDATE
                                            setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eUpd, clsLORRIRIA_DEATH)

                                        Else
                                            'DELETE
                                            If cliRALMEVO010F010.rdo106RALMEVO010F010.Checked Then
                                                ' When there is no stored death row, one is only
                                                ' created if rdo106RALMEVO010F010 is checked, even for a
                                                ' patient already in QUAVOTEC_BASICINFO. Otherwise the
                                                ' death values built above are not written. The
                                                ' delete is issued before the insert, inside the
                                                ' same transaction.
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eDel, clsLORRIRIA_DEATH)

                                                'INSERT
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eIns, clsLORRIRIA_DEATH)
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Same condition as above for the outpatient form, using
                                    ' rdo070RALMEVO030F010.
                                    If Not String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DEATH_DT) _
                                            AndAlso Not ((dtQUAVOTEC_BASICINFO.Rows.Count > 0 AndAlso cliRALMEVO030F010.rdo070RALMEVO030F010.Checked)) Then
                                        If dtLORRIRIA_DEATH.Rows.Count > 0 Then
                                            'UPDATE
                                            setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eUpd, clsLORRIRIA_DEATH)

                                        Else
                                            'DELETE
                                            If cliRALMEVO030F010.rdo065RALMEVO030F010.Checked Then
                                                ' Same rule for the outpatient form, using
                                                ' rdo065RALMEVO030F010.
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eDel, clsLORRIRIA_DEATH)

                                                'INSERT
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, Enum_SqlIdx.eIns, clsLORRIRIA_DEATH)
                                            End If
                                        End If
                                    End If
                                End If

                                ' Commit is reached only when every write above has succeeded. Any
                                ' exception skips it and goes to one of the catches.
                                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                            Catch sqlexp As SqlClient.SqlException
                                If pDb.statTran Then
                                    ' The rollback runs only while statTran reports an open
                                    ' transaction, so both tables go back to their state before
                                    ' Begin.
                                    pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                                End If
                                If Not cliRALMEVO010F010 Is Nothing Then
                                    ' The SQL error is reported to the form that started the run
                                    ' and the record is marked as an error. The exception is not
                                    ' rethrown, so runProc logs this record and goes on with the
                                    ' next line.
                                    cliRALMEVO010F010.ErrorProc(sqlexp, True)
                                Else
                                    cliRALMEVO030F010.ErrorProc(sqlexp, True)
                                End If
                                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

                            Catch exp As Exception
                                If pDb.statTran Then
                                    ' After the rollback a non-SQL exception is rethrown. It
                                    ' passes through the outer Try and out of runProc.
                                    pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                                End If

                                '再throw
                                Throw
                            Finally
                            End Try
                        End Using
                    End Using
                End Using
            End Using

        Catch exp As Exception
            '再throw
            Throw
        Finally
        End Try
    End Sub

#End Region


#Region "CSVチェック処理"
    ''' <summary>
    ''' Validates one mapped record and returns False at the first failure. The first check is the
    ''' length check over all fields; after it, each field gets the required check and then its own
    ''' format check, and last come the date-order checks against BIRTH_DT. Only the first failure
    ''' is reported, so changing this order changes which error code a bad record gets.
    ''' </summary>
    Private Overloads Function chkCSV(cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC) As Boolean
        clsSysMst.logEX(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                            System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "基本情報連携", _
                            "【基本情報】CSVチェック処理 Start")

        ' These locals start as Nothing so that the Finally block can test them even if the method
        ' fails before they are created.
        Dim inputDisit As List(Of Integer) = Nothing
        Dim lst As List(Of String) = Nothing
        Dim req As Boolean = False
        Dim idx As Integer = 0
        Dim arrChk As Char()

        Try
            lst = New List(Of String)
            ' arrChk holds the characters handed to chkCsvDATA_TYPE for the data-type field. Here
            ' that is only 'A'.
            arrChk = New Char() {"A"c}

            ' Fields are added in setV4Cls column order. The index of each entry is what the
            ' Select Case blocks below and the length list from setInputDisit rely on, so all
            ' three must change together.
            lst.Add(cliOneCsvData.DATA_TYPE)
            lst.Add(cliOneCsvData.PATIENT_NO)
            lst.Add(cliOneCsvData.PATIENT_NM)
            lst.Add(cliOneCsvData.PATIENT_KNM)
            lst.Add(cliOneCsvData.GENDER_CD)
            lst.Add(cliOneCsvData.BIRTH_DT)
            lst.Add(cliOneCsvData.FIRSTHSPVST_DT)
            lst.Add(cliOneCsvData.LASTHSPVST_DT)
            lst.Add(cliOneCsvData.LASTDEPT_CD)
            lst.Add(cliOneCsvData.LASTLEFTHSP_DT)
            lst.Add(cliOneCsvData.REMARKS)
            lst.Add(cliOneCsvData.OUT_HSP_DEATH_DT)
            lst.Add(cliOneCsvData.OUT_HSP_DEATH_LCT)
            lst.Add(cliOneCsvData.DEATH_REMARKS)
            lst.Add(cliOneCsvData.NATIONALITY_CD)
            lst.Add(cliOneCsvData.DOMICILE_ADDRESS_CD)
            lst.Add(cliOneCsvData.DOMICILE_ADDRESS)
            lst.Add(cliOneCsvData.CONTACT_PATIENT_NM)
            lst.Add(cliOneCsvData.CONTACT_ZIP_CD)
            lst.Add(cliOneCsvData.CONTACT_ADDRESS)
            lst.Add(cliOneCsvData.CONTACT_TELNUMBER)
            lst.Add(cliOneCsvData.CONTACT_RELATION)

            '桁数指定
            inputDisit = setInputDisit()

            '桁数チェック
            If Not chkCsvDisit(lst, inputDisit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) Then
                ' A length failure ends the check, and no required or format check is run for any
                ' field.
                Return False
            End If

            req = False
            ' Within one field, the required check runs before the format check, and the loop
            ' stops at the first field that fails.
            For idx = 0 To lst.Count - 1 Step 1
                req = False

                Select Case idx
                    ' Indices 0 to 5 are required: data type, patient number, name, kana, gender
                    ' and birth date. BIRTH_DT therefore always has a value when the date-order
                    ' checks compare against it, but any later date may be empty.
                    Case 0, 1, 2, 3, 4, 5
                        req = True
                    Case Else
                        req = False
                End Select

                '必須チェック
                If req AndAlso Not chkCsvRequiredItem(lst(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                    Return False
                End If

                ' Fields with no index here, such as names, remarks, addresses, LASTDEPT_CD and
                ' the contact fields, get only the length check.
                Select Case idx
                    Case 0
                        'データ区分
                        If Not chkCsvDATA_TYPE(lst(idx), arrChk, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                            Return False
                        End If
                    Case 1
                        '患者番号
                        If Not chkCsvPATIENT_NO(lst(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                            Return False
                        End If
                    Case 4
                        '性別 
                        If Not chkCsvGender(lst(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                            Return False
                        End If
                    ' Of the five date indices only 5 is required, so for 6, 7, 9 and 11
                    ' chkCsvDate is also called when the CSV leaves that date blank.
                    Case 5, 6, 7, 9, 11
                        '日付(生年月日、初回来院日、最終来院日、最終退院日、院外死亡日)
                        '年月日組み合わせチェック追加 20131210
                        If Not chkCsvDate(lst(idx), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then

                            Return False
                        End If
                End Select
            Next

            '日付(初回来院日、最終来院日、最終退院日、院外死亡日)の前後関係チェック
            '未入力時のエラーにしない
            If String.IsNullOrEmpty(cliOneCsvData.FIRSTHSPVST_DT) Then
                'Nothing
            Else
                '初回来院日
                If dateCompare(cliOneCsvData.BIRTH_DT, cliOneCsvData.FIRSTHSPVST_DT) > 0 Then
                    ' Each date-order check runs only when its date is present. It rejects the
                    ' record with E0031 when dateCompare(BIRTH_DT, date) is positive, and the
                    ' message arguments name the field. The four checks run in a fixed order and
                    ' the first one to fail decides the message: a record whose first-visit and
                    ' death dates both fail reports the first-visit date.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"初回来院日", "生年月日より過去の日付", Nothing})
                    Return False
                End If
            End If

            If String.IsNullOrEmpty(cliOneCsvData.LASTHSPVST_DT) Then
                'Nothing
            Else
                '最終来院日
                If dateCompare(cliOneCsvData.BIRTH_DT, cliOneCsvData.LASTHSPVST_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"最終来院日", "生年月日より過去の日付", Nothing})
                    Return False
                End If
            End If

            If String.IsNullOrEmpty(cliOneCsvData.LASTLEFTHSP_DT) Then
                'Nothing
            Else
                '最終退院日
                If dateCompare(cliOneCsvData.BIRTH_DT, cliOneCsvData.LASTLEFTHSP_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"最終退院日", "生年月日より過去の日付", Nothing})
                    Return False
                End If
            End If

            If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_DEATH_DT) Then
                'Nothing
            Else
                '院外死亡日
                If dateCompare(cliOneCsvData.BIRTH_DT, cliOneCsvData.OUT_HSP_DEATH_DT) > 0 Then
                    ' The death date is checked last. setData later uses it together with the
                    ' birth date to work out the death age.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"院外死亡日", "生年月日より過去の日付", Nothing})
                    Return False
                End If
            End If

            ' All checks have passed, so runProc goes on to setData with this record.
            Return True

        Catch exp As Exception
            '再throw
            Throw
        Finally
            ' The Finally block also runs after each Return, so the two lists are cleared and
            ' released whether the record passed or failed.
            If Not inputDisit Is Nothing Then
                inputDisit.Clear()
            End If
            inputDisit = Nothing

            If Not lst Is Nothing Then
                lst.Clear()
            End If
            lst = Nothing

            arrChk = Nothing
        End Try

    End Function

#End Region

    ''' <summary>
    ''' 桁数定義
    ''' </summary>
    ''' <returns>List(Of Integer)</returns>
    Private Function setInputDisit() As List(Of Integer)
        ' Builds a new list of maximum lengths on each call, one per position of the list chkCSV
        ' fills. Examples: DATA_TYPE 1, PATIENT_NO 10, PATIENT_NM 20, PATIENT_KNM 30, GENDER_CD 1,
        ' each date 10, REMARKS 100, CONTACT_ZIP_CD 7, CONTACT_TELNUMBER 15. chkCSV clears the
        ' list after use.
        clsSysMst.logEX(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                               System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "基本情報連携", _
                               "【基本情報】桁数定義 Start")

        Dim inputDisit As List(Of Integer) = Nothing

        Try
            inputDisit = New List(Of Integer)

            ' Entries follow chkCSV's order, so entry 11 (10) limits OUT_HSP_DEATH_DT and entry 12
            ' (2) limits OUT_HSP_DEATH_LCT. Inserting a field in the middle shifts every limit
            ' after it.
            inputDisit.Add(1)
            inputDisit.Add(10)
            inputDisit.Add(20)
            inputDisit.Add(30)
            inputDisit.Add(1)
            inputDisit.Add(10)
            inputDisit.Add(10)
            inputDisit.Add(10)
            inputDisit.Add(2)
            inputDisit.Add(10)
            inputDisit.Add(100)
            inputDisit.Add(10)
            inputDisit.Add(2)
            inputDisit.Add(10)
            inputDisit.Add(2)
            inputDisit.Add(2)
            inputDisit.Add(80)
            inputDisit.Add(20)
            inputDisit.Add(7)
            inputDisit.Add(80)
            inputDisit.Add(15)
            inputDisit.Add(2)
            inputDisit.Add(1)
            inputDisit.Add(1)
            inputDisit.Add(1)

            Return inputDisit

        Catch exp As Exception
            '再throw
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' V3クラスに代入
    ''' </summary>
    ''' <param name="oneCsv">CSV 1行分データ</param>
    ''' <param name="cliOneCsvData">XSI取込ログ用クラス</param>
    ''' <remarks>
    ''' </remarks>
    Private Overloads Sub setV3Cls(oneCsv As String(), cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC)
        ' Maps a 14- or 20-field record. Columns 0 to 11 follow a different order from V4; for
        ' example, LASTHSPVST_DT is column 6 here but 7 in V4. Unlike setV4Cls, values are taken
        ' as read, without the NUL replacement and right trim.
        clsSysMst.logEX(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                       System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "基本情報連携", _
                       "【基本情報】V3レイアウト変換 Start")

        Try
            ' clear() runs first so that no field of the previous record survives the mapping.
            cliOneCsvData.clear()
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.PATIENT_NM = oneCsv(2)
            cliOneCsvData.PATIENT_KNM = oneCsv(3)
            cliOneCsvData.GENDER_CD = oneCsv(4)
            cliOneCsvData.BIRTH_DT = oneCsv(5)
            cliOneCsvData.LASTHSPVST_DT = oneCsv(6)
            cliOneCsvData.LASTDEPT_CD = oneCsv(7)
            cliOneCsvData.REMARKS = oneCsv(8)
            cliOneCsvData.OUT_HSP_DEATH_DT = oneCsv(9)
            cliOneCsvData.OUT_HSP_DEATH_LCT = oneCsv(10)
            cliOneCsvData.DOMICILE_ADDRESS = oneCsv(11)

            '20カラム連携(v3.1) 連絡先情報CSVの統合
            Select Case oneCsv.Length
                ' Only the 20-field layout has the contact columns 12 to 16. A 14-field record
                ' matches no Case and skips them. Columns 17 to 19 of a 20-field record are not
                ' read.
                Case ENUM_CSV_CNT.V3
                    cliOneCsvData.CONTACT_PATIENT_NM = oneCsv(12)
                    cliOneCsvData.CONTACT_ZIP_CD = oneCsv(13)
                    cliOneCsvData.CONTACT_ADDRESS = oneCsv(14)
                    cliOneCsvData.CONTACT_TELNUMBER = oneCsv(15)
                    cliOneCsvData.CONTACT_RELATION = oneCsv(16)

            End Select

            ' These fields have no V3 column. Setting them to String.Empty gives chkCSV, setData
            ' and the log insert an empty value instead of what clear() left.
            cliOneCsvData.FIRSTHSPVST_DT = String.Empty
            cliOneCsvData.LASTLEFTHSP_DT = String.Empty
            cliOneCsvData.DEATH_REMARKS = String.Empty
            cliOneCsvData.NATIONALITY_CD = String.Empty
            cliOneCsvData.DOMICILE_ADDRESS_CD = String.Empty

        Catch exp As Exception
            '再throw
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' V4クラスに代入
    ''' </summary>
    ''' <param name="oneCsv">CSV 1行分データ</param>
    ''' <param name="cliOneCsvData">XSI取込ログ用クラス</param>
    ''' <remarks>
    ''' </remarks>
    Private Overloads Sub setV4Cls(oneCsv As String(), cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC)
        ' Maps a 25-field record. Columns 0 to 21 are read in the same order as chkCSV's list, and
        ' columns 22 to 24 are not read.
        clsSysMst.logEX(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                               System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "基本情報連携", _
                               "【基本情報】V4レイアウト変換 Start")

        Try
            ' Each field has NUL characters (Chr(0)) turned into spaces and is then right-trimmed,
            ' so padding does not reach the length and format checks. For example, "123" followed
            ' by two NULs becomes "123". The array is changed in place.
            For i As Integer = 0 To (UBound(oneCsv))
                oneCsv(i) = oneCsv(i).Replace(Chr(0), " "c)
                oneCsv(i) = RTrim(oneCsv(i))
            Next i

            ' clear() runs after the cleanup and before any field is assigned, so nothing from the
            ' previous record remains.
            cliOneCsvData.clear()

            'ここからV4レイアウトの場合はV4のレイアウトを定義する

            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.PATIENT_NM = oneCsv(2)
            cliOneCsvData.PATIENT_KNM = oneCsv(3)
            cliOneCsvData.GENDER_CD = oneCsv(4)
            cliOneCsvData.BIRTH_DT = oneCsv(5)
            cliOneCsvData.FIRSTHSPVST_DT = oneCsv(6)
            cliOneCsvData.LASTHSPVST_DT = oneCsv(7)
            cliOneCsvData.LASTDEPT_CD = oneCsv(8)
            cliOneCsvData.LASTLEFTHSP_DT = oneCsv(9)
            cliOneCsvData.REMARKS = oneCsv(10)
            cliOneCsvData.OUT_HSP_DEATH_DT = oneCsv(11)
            cliOneCsvData.OUT_HSP_DEATH_LCT = oneCsv(12)
            cliOneCsvData.DEATH_REMARKS = oneCsv(13)
            cliOneCsvData.NATIONALITY_CD = oneCsv(14)
            cliOneCsvData.DOMICILE_ADDRESS_CD = oneCsv(15)
            cliOneCsvData.DOMICILE_ADDRESS = oneCsv(16)
            cliOneCsvData.CONTACT_PATIENT_NM = oneCsv(17)
            cliOneCsvData.CONTACT_ZIP_CD = oneCsv(18)
            cliOneCsvData.CONTACT_ADDRESS = oneCsv(19)
            cliOneCsvData.CONTACT_TELNUMBER = oneCsv(20)
            cliOneCsvData.CONTACT_RELATION = oneCsv(21)

        Catch exp As Exception
            '再throw
            Throw
        Finally
        End Try
    End Sub

#Region "ログ登録"
    ''' <summary>
    ''' ログ登録
    ''' </summary>
    ''' <param name="pDb">DB</param>
    ''' <param name="cliOneCsvData">XSI取込ログ用クラス</param>
    Private Overloads Sub setSqlParam_MTT_IMP_LOG(pDb As clsDB, cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC)
        ' Writes one log row for a CSV record, whatever its outcome. It declares every parameter
        ' with its type, then assigns values by name, then runs the statement. A column added to
        ' the INSERT needs a matching setParam and setVal.
        clsSysMst.logEX(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                               System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "基本情報連携", _
                               "【基本情報】ログ登録 Start")
        Try
            'INSERT
            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_BASIC ( " + _
                        "REG_DT," + _
                        "SERIAL_NO," + _
                        "ERR_FLG," + _
                        "DATA_TYPE," + _
                        "PATIENT_NO," + _
                        "PATIENT_NM," + _
                        "PATIENT_KNM," + _
                        "GENDER_CD," + _
                        "BIRTH_DT," + _
                        "LASTHSPVST_DT," + _
                        "LASTDEPT_CD," + _
                        "REMARKS," + _
                        "OUT_HSP_DEATH_DT," + _
                        "OUT_HSP_DEATH_LCT," + _
                        "DOMICILE_ADDRESS," + _
                        "CONTACT_PATIENT_NM," + _
                        "CONTACT_ZIP_CD," + _
                        "CONTACT_ADDRESS," + _
                        "CONTACT_TELNUMBER," + _
                        "CONTACT_RELATION," + _
                        "SPARE01," + _
                        "SPARE02," + _
                        "SPARE03," + _
                        "MODULE_CD," + _
                        "ERR_CD," + _
                        "MESSAGE," + _
                        "LASTUPDUSER_CD," + _
                        "LASTUPD_DT," + _
                        "FIRSTHSPVST_DT," + _
                        "LASTLEFTHSP_DT," + _
                        "DEATH_REMARKS," + _
                        "NATIONALITY_CD," + _
                        "DOMICILE_ADDRESS_CD" + _
                        ")" + _
                        " VALUES ( " + _
                        "@REG_DT," + _
                        "@SERIAL_NO," + _
                        "@ERR_FLG," + _
                        "@DATA_TYPE," + _
                        "@PATIENT_NO," + _
                        "@PATIENT_NM," + _
                        "@PATIENT_KNM," + _
                        "@GENDER_CD," + _
                        "@BIRTH_DT," + _
                        "@LASTHSPVST_DT," + _
                        "@LASTDEPT_CD," + _
                        "@REMARKS," + _
                        "@OUT_HSP_DEATH_DT," + _
                        "@OUT_HSP_DEATH_LCT," + _
                        "@DOMICILE_ADDRESS," + _
                        "@CONTACT_PATIENT_NM," + _
                        "@CONTACT_ZIP_CD," + _
                        "@CONTACT_ADDRESS," + _
                        "@CONTACT_TELNUMBER," + _
                        "@CONTACT_RELATION," + _
                        "@SPARE01," + _
                        "@SPARE02," + _
                        "@SPARE03," + _
                        "@MODULE_CD," + _
                        "@ERR_CD," + _
                        "@MESSAGE," + _
                        "@LASTUPDUSER_CD," + _
                        "@LASTUPD_DT," + _
                        "@FIRSTHSPVST_DT," + _
                        "@LASTLEFTHSP_DT," + _
                        "@DEATH_REMARKS," + _
                        "@NATIONALITY_CD," + _
                        "@DOMICILE_ADDRESS_CD" + _
                        ")", False)
            ' REG_DT and LASTUPD_DT are DateTime, and SERIAL_NO and ERR_FLG are integers. The CSV
            ' date fields, such as BIRTH_DT, are stored as NVarChar text, exactly as read.
            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTDEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_DEATH_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OUT_HSP_DEATH_LCT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOMICILE_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_TELNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@CONTACT_RELATION", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MODULE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MESSAGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@FIRSTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTLEFTHSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEATH_REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@NATIONALITY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DOMICILE_ADDRESS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)


            ' REG_DT and LASTUPD_DT each take their own Date.Now call, so the two values can
            ' differ slightly.
            pDb.setVal("@REG_DT", Date.Now)
            ' SERIAL_NO is the record's position in the file, set by runProc from procCnt. ERR_FLG
            ' is held as a string but bound to an integer parameter.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@PATIENT_NM", cliOneCsvData.PATIENT_NM)
            pDb.setVal("@PATIENT_KNM", cliOneCsvData.PATIENT_KNM)
            pDb.setVal("@GENDER_CD", cliOneCsvData.GENDER_CD)
            pDb.setVal("@BIRTH_DT", cliOneCsvData.BIRTH_DT)
            pDb.setVal("@LASTHSPVST_DT", cliOneCsvData.LASTHSPVST_DT)
            pDb.setVal("@LASTDEPT_CD", cliOneCsvData.LASTDEPT_CD)
            pDb.setVal("@REMARKS", cliOneCsvData.REMARKS)
            pDb.setVal("@OUT_HSP_DEATH_DT", cliOneCsvData.OUT_HSP_DEATH_DT)
            pDb.setVal("@OUT_HSP_DEATH_LCT", cliOneCsvData.OUT_HSP_DEATH_LCT)
            pDb.setVal("@DOMICILE_ADDRESS", cliOneCsvData.DOMICILE_ADDRESS)
            pDb.setVal("@CONTACT_PATIENT_NM", cliOneCsvData.CONTACT_PATIENT_NM)
            pDb.setVal("@CONTACT_ZIP_CD", cliOneCsvData.CONTACT_ZIP_CD)
            pDb.setVal("@CONTACT_ADDRESS", cliOneCsvData.CONTACT_ADDRESS)
            pDb.setVal("@CONTACT_TELNUMBER", cliOneCsvData.CONTACT_TELNUMBER)
            pDb.setVal("@CONTACT_RELATION", cliOneCsvData.CONTACT_RELATION)
            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
            ' runProc sets MODULE_CD only for records it counts as errors. For other records it
            ' holds what clear() left.
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            ' LASTUPDUSER_CD is the logged-in user, not a CSV value.
            pDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
            pDb.setVal("@LASTUPD_DT", Date.Now)
            pDb.setVal("@FIRSTHSPVST_DT", cliOneCsvData.FIRSTHSPVST_DT)
            pDb.setVal("@LASTLEFTHSP_DT", cliOneCsvData.LASTLEFTHSP_DT)
            pDb.setVal("@DEATH_REMARKS", cliOneCsvData.DEATH_REMARKS)
            pDb.setVal("@NATIONALITY_CD", cliOneCsvData.NATIONALITY_CD)
            pDb.setVal("@DOMICILE_ADDRESS_CD", cliOneCsvData.DOMICILE_ADDRESS_CD)

            ' This runs after setData has committed or rolled back, so a record whose writes were
            ' rolled back after an SQL error still gets its log row.
            pDb.execNonQuery()

        Catch exp As Exception
            '再throw
            Throw
        Finally
        End Try
    End Sub
#End Region


#Region "連携処理メイン"
    ''' <summary>
    ''' 連携処理メイン(患者基本情報): CSV を1行ずつ読み、チェックして QUAVOTEC_BASICINFO に登録し、
    ''' 全行を MTT_IMP_LOG_BASIC に、氏名変更を MTT_IMP_LOG_PATIENT_NM に記録する。
    ''' RALMEVO010F010 から呼ばれたときは件数を画面へ通知する。
    ''' </summary>
    Public Function runProc() As clsThread
        ' Runs the whole import. It reads the file with TextFieldParser, passes each record
        ' through mapping, checking, applying and logging, keeps the counts, and returns them in a
        ' clsThread. Counts are kept by ERR_FLG value: "0" is normal, "2" is slight, and anything
        ' else is an error.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "システム連携", "基本情報連携", "【基本情報】連携処理 Start")

        Dim allCnt As Long = 0
        Dim normalCnt As Long = 0
        Dim errCnt As Long = 0
        Dim slightCnt As Long = 0
        Dim nameCnt As Long = 0
        Dim procCnt As Integer = 0
        Dim oneCsv As String()
        Dim thrData As New clsThread '戻り値
        Dim cntAdd As RALMEVO010F010.CntSet_Ex_Delegate = Nothing

        If cliRALMEVO010F010 IsNot Nothing Then
            ' The total comes from the form's label text, and CInt throws if that text is not a
            ' number. getModCount derives the progress interval from it.
            allCnt = CInt(cliRALMEVO010F010.lbl095RALMEVO010F010.Text)
            Me.CST_MOD_CNT = getModCount(allCnt)
            ' cntAdd is built only for RALMEVO010F010. For RALMEVO030F010 it stays Nothing, so no
            ' progress is sent.
            cntAdd = New RALMEVO010F010.CntSet_Ex_Delegate(AddressOf cliRALMEVO010F010.CntSet)
        End If

        ' One clsDB connection serves setData and both log inserts for every record.
        Using cliXCM_DB As New clsDB(clsSysMst.ctlConfigData, False)
            Using cliImpLogData As New clsRALMEVO_MTT_IMP_LOG_BASIC
                Using cliLOG_PATIENT_NM As New clsRALMEVO_MTT_IMP_LOG_PATIENT_NM
                    Using cliCSV As New clsCSV(Me.csvFileName)
                        Using txtFP As TextFieldParser = cliCSV.getCSV()
                            While Not txtFP.EndOfData
                                ' procCnt counts every record read, rejected and malformed ones
                                ' included, so the log's SERIAL_NO runs 1, 2, 3 with no gaps.
                                procCnt += 1
                                ' Both log objects are reused. Clearing them here keeps one
                                ' record's error flag or name-change data from being logged again
                                ' with the next.
                                cliImpLogData.clear()
                                cliLOG_PATIENT_NM.clear()
                                Try
                                    ' ReadFields returns the next record already split into
                                    ' fields. If it throws MalformedLineException, the mapping
                                    ' below is skipped for this pass.
                                    oneCsv = txtFP.ReadFields()
                                    ' The field count picks the layout: 14 or 20 go to setV3Cls
                                    ' and 25 to setV4Cls. Any other count, for example 21, is
                                    ' marked E0026 and logged without mapped fields.
                                    Select Case oneCsv.Length
                                        Case ENUM_CSV_CNT.V323, ENUM_CSV_CNT.V3
                                            setV3Cls(oneCsv, cliImpLogData)
                                        Case ENUM_CSV_CNT.V4
                                            setV4Cls(oneCsv, cliImpLogData)
                                        Case Else
                                            cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                            cliImpLogData.ERR_CD = "E0026"
                                            cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD)
                                    End Select
                                Catch txtEx As MalformedLineException
                                    ' A line that TextFieldParser cannot parse is marked E0035,
                                    ' and the loop carries on with the next line.
                                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                    cliImpLogData.ERR_CD = "E0035"
                                    cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD, New String() {"データの形式"})
                                End Try
                                ' SERIAL_NO is assigned after the mapping on every path, rejected
                                ' records included.
                                cliImpLogData.SERIAL_NO = procCnt.ToString

                                ' A record whose ERR_FLG is no longer cstERR_FLG_CORRECT after
                                ' mapping skips both chkCSV and setData. Because of AndAlso,
                                ' setData runs only when chkCSV returns True.
                                If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT AndAlso Me.chkCSV(cliImpLogData) Then
                                    Me.setData(cliXCM_DB, cliImpLogData, cliLOG_PATIENT_NM)
                                End If

                                Select Case cliImpLogData.ERR_FLG
                                    ' The counts use the flag left after all stages, so a W0004
                                    ' record that setData handled without an SQL error is counted
                                    ' as slight.
                                    Case "0"
                                        normalCnt += 1
                                    Case "2"
                                        slightCnt += 1
                                    Case Else
                                        errCnt += 1
                                        ' MODULE_CD names the form type that ran the import and is
                                        ' set only for error records, before the log row is
                                        ' written.
                                        cliImpLogData.MODULE_CD = If(cliRALMEVO010F010 IsNot Nothing, GetType(RALMEVO010F010).Name, GetType(RALMEVO030F010).Name)
                                End Select

                                'DB取込ログ登録処理
                                Me.setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData)

                                '氏名変更ログ登録処理
                                If Not String.IsNullOrEmpty(cliLOG_PATIENT_NM.PATIENT_NO) Then
                                    ' setData fills cliLOG_PATIENT_NM only when an existing
                                    ' patient's name changed, so a non-empty PATIENT_NO means one
                                    ' name-change row. Its SERIAL_NO counts name changes, not
                                    ' records.
                                    nameCnt += 1
                                    cliLOG_PATIENT_NM.SERIAL_NO = nameCnt.ToString
                                    ' For both forms the change kind is
                                    ' RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eBASICINFO,
                                    ' converted to its numeric string.
                                    Me.setSqlParam_MTT_IMP_LOG_PATIENT_NM(cliXCM_DB, cliLOG_PATIENT_NM, CStr(CInt(RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eBASICINFO)))
                                End If

                                ' Progress is sent every CST_MOD_CNT records and once more when
                                ' procCnt reaches allCnt. With CST_MOD_CNT at 100 and 250 records,
                                ' updates go out at 100, 200 and 250. BeginInvoke posts the call
                                ' to the form's thread without waiting for it.
                                If cntAdd IsNot Nothing AndAlso (procCnt Mod Me.CST_MOD_CNT = 0 OrElse procCnt = allCnt) Then
                                    Me.cliRALMEVO010F010.BeginInvoke(cntAdd, RALMEVO010F010.Enum_RENKEI_SYORI.eBASICINFO, False, allCnt, normalCnt, errCnt, procCnt, slightCnt, nameCnt)
                                End If
                            End While
                        End Using
                    End Using
                End Using
            End Using
        End Using

        ' The final counts are logged after the Using blocks have closed the parser, the log
        ' objects and the connection.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("基本情報，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2}) 軽微件数({3})", procCnt, normalCnt, errCnt, slightCnt))

        ' The caller gets the counts in clsThread. ProcessCount equals the number of records read,
        ' and NameChangeCount equals the number of name-change log rows.
        thrData.NormalCount = normalCnt
        thrData.ErrorCount = errCnt
        thrData.SlightErrorCount = slightCnt
        thrData.NameChangeCount = nameCnt
        thrData.ProcessCount = procCnt
        Return thrData
    End Function
#End Region

End Class
