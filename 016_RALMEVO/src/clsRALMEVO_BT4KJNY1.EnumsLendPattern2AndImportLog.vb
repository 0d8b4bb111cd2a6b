' Updates the lend-item management status row for one patient during admission and discharge
' processing, and writes one imported admission record into the MTT_IMP_LOG_BASIC_HSP log table.
' setLendMngPattern2 reads the stored row through getLendItmData and picks a new status for each
' item from the end date or discharge date. It then passes an insert or an update to
' setSqlParam_LORRIRIA_LENDITM on the same pDb. Status codes come from cliRALMEVO010F010.fixCode,
' and the unit each item belongs to comes from cliRALMEVO010F010.lendItmUnit. Both methods write a
' start entry through logEx and rethrow any exception, so the caller decides how to handle a
' failure.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports TELREMEX
Imports TELREMEX.clsConst
Imports XCM.clsEvent
Imports BRIVIVEL.clsReport
Imports TELREMEX.clsSysMst
Imports XCM.clsUserDefine
Imports System.String
Imports XCM.clsUserDefine.clsCmb
Imports BRIVIVEL.clsLibrary

Partial Public Class clsRALMEVO_BT4KJNY1 : Inherits RALMEVO.clsRALMEVO_BT4

#Region "private クラス 定数/変数"
    '【private列挙】

    '★CSVレコードの項目数　※使用しない
    Private Enum ENUM_CSV_CNT
        V3 = 41
        V4 = 50
    End Enum

    ''' <summary>
    ''' Tells setLendMngPattern2 which event is being handled. Only ChangeDept is tested there: it
    ''' stops the discharge code from being written for the per-hospitalisation and per-patient
    ''' units, so a department change leaves those statuses as they were.
    ''' </summary>
    Private Enum enum_HspIndex
        hsp = 1
        outHsp = 2
        ChangeDept = 3
    End Enum

#End Region

    ''' <summary>
    ''' 貸出物の管理状況を変更(重複あり特殊パターン)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setLendMngPattern2(pDb As TELREMEX.clsDB, hspIndex As enum_HspIndex, patientNo As String, hspHistoryNo As String, chNo As String, hspDt As String, Optional outHspDt As String = "", Optional endDt As String = "", Optional outHspFlg As String = "")

        logEx(logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "貸出物の管理状況を変更(重複あり特殊パターン) Start")

        ' Maps each lend unit to the status code of each of the five lend items. It starts from
        ' the stored values, or from empty strings, and is edited in place before being written
        ' back.
        Dim lnItem As Dictionary(Of Integer, Dictionary(Of Enum_Lenditem, String)) = Nothing
        ' Keeps the row read for each unit, or a blank datLendItm when none was found. Its
        ' PATIENT_NO later decides between insert and update.
        Dim hspData As Dictionary(Of Enum_LendUnit, datLendItm) = Nothing
        Dim unitArray As List(Of Enum_LendUnit) = Nothing
        Dim itmArray As List(Of Enum_Lenditem) = Nothing

        Dim addLendItm As Dictionary(Of Enum_Lenditem, String) = Nothing
        Dim delLendItm As Dictionary(Of Enum_Lenditem, String) = Nothing
        Dim data As ArrayList = Nothing
        Try

            ' Only the department unit is read, so lnItem and hspData hold just the Each_Dept key
            ' and the write loop issues a single insert or update. An item whose unit from
            ' lendItmUnit is a different one is skipped in the item loop.
            unitArray = New List(Of Enum_LendUnit) From {Enum_LendUnit.Each_Dept}
            ' Only the medical record and summary items can receive a new status. LendItem3 to
            ' LendItem5 keep the value that was read and are written back unchanged.
            itmArray = New List(Of Enum_Lenditem) From {Enum_Lenditem.MedicalRecord, Enum_Lenditem.Summary}
            ' Admission target codes per item. An item whose fixCode result is empty is never
            ' changed by the admission branches below.
            addLendItm = New Dictionary(Of Enum_Lenditem, String) From {{Enum_Lenditem.MedicalRecord, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.RecordLendStatHsp)}, {Enum_Lenditem.Summary, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.SummaryLendStatHsp)}}
            ' Discharge target codes per item. The same rule applies: an empty code leaves the
            ' stored status alone.
            delLendItm = New Dictionary(Of Enum_Lenditem, String) From {{Enum_Lenditem.MedicalRecord, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.RecordLendStatDisccharge)}, {Enum_Lenditem.Summary, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.SummaryLendStatDisccharge)}}

            If String.IsNullOrEmpty(outHspFlg) Then outHspFlg = CStr(0)
            lnItem = New Dictionary(Of Integer, Dictionary(Of Enum_Lenditem, String))
            '現在登録されている情報を取得
            hspData = New Dictionary(Of Enum_LendUnit, datLendItm)
            data = Nothing
            For Each un In unitArray
                Try
                    ' The unit decides the read key. Department rows use the real hspHistoryNo and
                    ' chNo, per-hospitalisation rows use "0" for chNo, and per-patient rows use
                    ' "0" for both. For example, history 2 and chNo 3 read (2,3), (2,0) or (0,0)
                    ' for the same patient.
                    Select Case un
                        Case Enum_LendUnit.Each_Dept
                            '患者データ取得
                            data = getLendItmData(patientNo, hspHistoryNo, chNo, pDb)
                        Case Enum_LendUnit.Each_Hosp
                            data = getLendItmData(patientNo, hspHistoryNo, "0", pDb)
                        Case Enum_LendUnit.Each_Patient
                            data = getLendItmData(patientNo, "0", "0", pDb)
                        Case Else
                            data = New ArrayList
                    End Select
                    ' Only the first returned row is used. The five status codes are copied out of
                    ' it so the decision loop can compare and replace them by item.
                    If data.Count > 0 Then
                        Dim mngStatusByItem As Dictionary(Of Enum_Lenditem, String) = New Dictionary(Of Enum_Lenditem, String)
                        mngStatusByItem.Add(Enum_Lenditem.MedicalRecord, CType(data(0), datLendItm).RECORD_MNGSTATUS_CD)
                        mngStatusByItem.Add(Enum_Lenditem.Summary, CType(data(0), datLendItm).SUMMARY_MNGSTATUS_CD)
                        mngStatusByItem.Add(Enum_Lenditem.LendItem3, CType(data(0), datLendItm).OTHER1_MNGSTATUS_CD)
                        mngStatusByItem.Add(Enum_Lenditem.LendItem4, CType(data(0), datLendItm).OTHER2_MNGSTATUS_CD)
                        mngStatusByItem.Add(Enum_Lenditem.LendItem5, CType(data(0), datLendItm).OTHER3_MNGSTATUS_CD)
                        ' Each unit is added once, because unitArray has no duplicates. A repeated
                        ' unit would make Dictionary.Add throw.
                        lnItem.Add(un, mngStatusByItem)
                        hspData.Add(un, data(0))
                    Else
                        Dim mngStatusByItem As Dictionary(Of Enum_Lenditem, String) = New Dictionary(Of Enum_Lenditem, String)
                        '未登録の場合は空文字を設定
                        mngStatusByItem.Add(Enum_Lenditem.MedicalRecord, String.Empty)
                        mngStatusByItem.Add(Enum_Lenditem.Summary, String.Empty)
                        mngStatusByItem.Add(Enum_Lenditem.LendItem3, String.Empty)
                        mngStatusByItem.Add(Enum_Lenditem.LendItem4, String.Empty)
                        mngStatusByItem.Add(Enum_Lenditem.LendItem5, String.Empty)
                        lnItem.Add(un, mngStatusByItem)
                        ' The blank datLendItm stands for a row that does not exist yet. The write
                        ' loop relies on its PATIENT_NO being empty to choose the insert branch.
                        hspData.Add(un, New datLendItm)
                    End If
                Finally
                    ' This runs even if getLendItmData throws. Clearing the ArrayList does not
                    ' affect data(0), which hspData still references.
                    If data IsNot Nothing Then
                        data.Clear()
                    End If
                    data = Nothing
                End Try
            Next
            'アイテム毎の操作
            For Each itm In itmArray
                ' An item is processed only if its unit was read above and its current code is
                ' empty, already the admission code, or already the discharge code. Any other
                ' stored code is left untouched, so this pattern only moves between no status,
                ' admitted and discharged.
                If lnItem.ContainsKey(cliRALMEVO010F010.lendItmUnit(itm)) Then
                    ' Example: a stored record status equal to the admission code, with endDt set,
                    ' moves to the discharge code. A status holding some third code stays as it
                    ' is.
                    If String.IsNullOrEmpty(lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm)) OrElse lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = addLendItm(itm) OrElse lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = delLendItm(itm) Then

                    Else
                        Continue For
                    End If
                Else
                    Continue For
                End If
                ' The item's unit, not the call's unitArray, decides which date drives the change.
                Select Case cliRALMEVO010F010.lendItmUnit(itm)
                    Case Enum_LendUnit.Each_Dept
                        ' For the department unit, endDt alone decides the code. Empty means the
                        ' admission code and any value means the discharge code, whatever hspIndex
                        ' is.
                        If String.IsNullOrEmpty(endDt) Then
                            '入院/日帰りレセプト発行
                            '空でない場合のみ操作
                            If Not String.IsNullOrEmpty(addLendItm(itm)) Then lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = addLendItm(itm)
                        Else
                            '入院/日帰りを取り消す(削除時　or 入退院変更時)
                            '空でない場合のみ操作
                            If Not String.IsNullOrEmpty(delLendItm(itm)) Then lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = delLendItm(itm)
                        End If
                    ' This branch is reached only when unitArray holds Each_Hosp. Here outHspDt
                    ' decides instead of endDt, and a ChangeDept call keeps the current code
                    ' rather than writing the discharge code.
                    Case Enum_LendUnit.Each_Hosp
                        '重複あり
                        '退院があるか
                        If String.IsNullOrEmpty(outHspDt) Then
                            '入院
                            '空でない場合のみ操作
                            If Not String.IsNullOrEmpty(addLendItm(itm)) Then lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = addLendItm(itm)
                        Else
                            '退院
                            If Not (String.IsNullOrEmpty(delLendItm(itm))) AndAlso hspIndex <> enum_HspIndex.ChangeDept Then
                                lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = delLendItm(itm)
                            End If
                        End If

                    ' The per-patient status follows only hospitalisation "1". For any other
                    ' hspHistoryNo nothing changes. The comparison is on strings, so a value such
                    ' as "01" does not match.
                    Case Enum_LendUnit.Each_Patient
                        '重複あり
                        If hspHistoryNo = "1" Then
                            '要約は全部最初の入院(退院ステータスのみ著しく考慮)
                            '退院があるか
                            If String.IsNullOrEmpty(outHspDt) Then
                                '入院
                                '空でない場合のみ操作
                                If Not String.IsNullOrEmpty(addLendItm(itm)) Then lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = addLendItm(itm)
                            Else
                                '退院
                                If Not (String.IsNullOrEmpty(delLendItm(itm))) AndAlso hspIndex <> enum_HspIndex.ChangeDept Then
                                    lnItem(cliRALMEVO010F010.lendItmUnit(itm))(itm) = delLendItm(itm)
                                End If
                            End If
                        End If
                End Select
            Next

            'データがない場合はinsert
            For Each un In unitArray
                ' An empty PATIENT_NO means no row was found. A new row is inserted with keys
                ' built per unit, as in the read, and with all five counts set to "0".
                If String.IsNullOrEmpty(hspData(un).PATIENT_NO) Then
                    ' Using disposes the parameter object once setSqlParam_LORRIRIA_LENDITM
                    ' returns or throws.
                    Using params As New clsRALMEVO_LORRIRIA_LENDITM
                        params.PATIENT_NO = patientNo
                        Select Case un
                            Case Enum_LendUnit.Each_Dept
                                params.HSP_HISTORY_NO = hspHistoryNo
                                params.CH_NO = chNo
                            Case Enum_LendUnit.Each_Hosp
                                params.HSP_HISTORY_NO = hspHistoryNo
                                params.CH_NO = "0"
                            Case Enum_LendUnit.Each_Patient
                                params.HSP_HISTORY_NO = "0"
                                params.CH_NO = "0"
                        End Select
                        params.RECORD_COUNT = "0"
                        params.RECORD_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.MedicalRecord)
                        params.SUMMARY_COUNT = "0"
                        params.SUMMARY_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.Summary)
                        params.OTHER1_COUNT = "0"
                        params.OTHER1_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.LendItem3)
                        params.OTHER2_COUNT = "0"
                        params.OTHER2_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.LendItem4)
                        params.OTHER3_COUNT = "0"
                        params.OTHER3_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.LendItem5)
                        ' eIns selects the insert statement. The status codes are those decided
                        ' above, or empty strings for items that were not touched.
                        setSqlParam_LORRIRIA_LENDITM(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, params)
                    End Using
                Else
                    ' An existing row is updated using the key values read from it rather than the
                    ' method's parameters. The count fields are not filled for the update.
                    Using params As New clsRALMEVO_LORRIRIA_LENDITM
                        params.PATIENT_NO = hspData(un).PATIENT_NO
                        ' HSP_HISTORY_NO and CH_NO are turned into strings here, because the
                        ' parameter object takes them as text.
                        params.HSP_HISTORY_NO = hspData(un).HSP_HISTORY_NO.ToString()
                        params.CH_NO = hspData(un).CH_NO.ToString()
                        params.RECORD_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.MedicalRecord)
                        params.SUMMARY_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.Summary)
                        params.OTHER1_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.LendItem3)
                        params.OTHER2_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.LendItem4)
                        params.OTHER3_MNGSTATUS_CD = lnItem(un)(Enum_Lenditem.LendItem5)
                        ' eUpd selects the update statement. All five status codes are sent,
                        ' including the three items this method never changes.
                        setSqlParam_LORRIRIA_LENDITM(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, params)
                    End Using
                End If
            Next

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace, and the Finally block
            ' below still runs before the exception leaves.
            Throw
        Finally
            ' Every working collection is cleared and released, even on failure. None of them is
            ' returned or kept after the call.
            If lnItem IsNot Nothing Then
                lnItem.Clear()
            End If
            lnItem = Nothing
            If hspData IsNot Nothing Then
                hspData.Clear()
            End If
            hspData = Nothing
            If unitArray IsNot Nothing Then
                unitArray.Clear()
            End If
            unitArray = Nothing
            If itmArray IsNot Nothing Then
                itmArray.Clear()
            End If
            itmArray = Nothing
            If addLendItm IsNot Nothing Then
                addLendItm.Clear()
            End If
            addLendItm = Nothing
            If delLendItm IsNot Nothing Then
                delLendItm.Clear()
            End If
            delLendItm = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' ログデータ登録
    ''' </summary>
    ''' <param name="pDb">DB接続クラス</param>
    ''' <param name="cliOneCsvData">１レコードを格納したログデータパラメータ</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP)

        logEx(logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "ログ登録 Start")

        Try
            ' Builds a single-row insert into the import log. Each column added here needs a
            ' matching @ name in the VALUES list, a setParam declaration and a setVal assignment
            ' below.
            pDb.setSQL("" _
                       & " INSERT INTO MTT_IMP_LOG_BASIC_HSP(" _
                       & " REG_DT" _
                       & ",SERIAL_NO" _
                       & ",ERR_FLG" _
                       & ",DATA_TYPE" _
                       & ",PATIENT_NO" _
                       & ",PATIENT_NM" _
                       & ",PATIENT_KNM" _
                       & ",GENDER_CD" _
                       & ",BIRTH_DT" _
                       & ",BLOODTYPE_CD" _
                       & ",RH_CD" _
                       & ",BYOREKI_NO" _
                       & ",DEPT_CD" _
                       & ",MAIN_DPM_FLG" _
                       & ",HSP_CNL_CD" _
                       & ",HSP_DT" _
                       & ",HSP_FLG" _
                       & ",HSP_TIME" _
                       & ",OUT_HSP_DT" _
                       & ",OUT_HSP_FLG" _
                       & ",OUT_HSP_TIME" _
                       & ",OUT_HSP_CNL_CD" _
                       & ",OUT_HSP_OUTCOME_CD" _
                       & ",WARD_CD" _
                       & ",MAIN_WARD_FLG" _
                       & ",DOCTOR_DIV" _
                       & ",DOCTOR_CD" _
                       & ",ATTEND_START_DT" _
                       & ",ATTEND_END_DT" _
                       & ",ZIP_CD" _
                       & ",AREA_CD" _
                       & ",ADDRESS_NM" _
                       & ",TELNUMBER" _
                       & ",DOMICILE_ADDRESS" _
                       & ",INSURANCE_CD1" _
                       & ",INSURANCE_CD2" _
                       & ",INSURANCE_CD3" _
                       & ",FIRST_DIAGNOSIS_DT" _
                       & ",RELATION_PATIENT_NO" _
                       & ",HOUSEHOLDER_NM" _
                       & ",RELATION_CD" _
                       & ",TO_DEPT_DOCTOR_DIV" _
                       & ",TO_DEPT_DOCTOR_CD" _
                       & ",TO_DEPT_BYOREKI_NO" _
                       & ",MODULE_CD" _
                       & ",ERR_CD" _
                       & ",MESSAGE" _
                       & ",LASTUPDUSER_CD" _
                       & ",LASTUPD_DT" _
                       & ",TAKE_AMBULANCE_CHK" _
                       & ",INTRODUCTION_CHK" _
                       & ",NATIONALITY_CD" _
                       & ",DOMICILE_ADDRESS_CD" _
                       & ",DPC_HSP" _
                       & ") VALUES( " _
                       & " @REG_DT" _
                       & ",@SERIAL_NO" _
                       & ",@ERR_FLG" _
                       & ",@DATA_TYPE" _
                       & ",@PATIENT_NO" _
                       & ",@PATIENT_NM" _
                       & ",@PATIENT_KNM" _
                       & ",@GENDER_CD" _
                       & ",@BIRTH_DT" _
                       & ",@BLOODTYPE_CD" _
                       & ",@RH_CD" _
                       & ",@BYOREKI_NO" _
                       & ",@DEPT_CD" _
                       & ",@MAIN_DPM_FLG" _
                       & ",@HSP_CNL_CD" _
                       & ",@HSP_DT" _
                       & ",@HSP_FLG" _
                       & ",@HSP_TIME" _
                       & ",@OUT_HSP_DT" _
                       & ",@OUT_HSP_FLG" _
                       & ",@OUT_HSP_TIME" _
                       & ",@OUT_HSP_CNL_CD" _
                       & ",@OUT_HSP_OUTCOME_CD" _
                       & ",@WARD_CD" _
                       & ",@MAIN_WARD_FLG" _
                       & ",@DOCTOR_DIV" _
                       & ",@DOCTOR_CD" _
                       & ",@ATTEND_START_DT" _
                       & ",@ATTEND_END_DT" _
                       & ",@ZIP_CD" _
                       & ",@AREA_CD" _
                       & ",@ADDRESS_NM" _
                       & ",@TELNUMBER" _
                       & ",@DOMICILE_ADDRESS" _
                       & ",@INSURANCE_CD1" _
                       & ",@INSURANCE_CD2" _
                       & ",@INSURANCE_CD3" _
                       & ",@FIRST_DIAGNOSIS_DT" _
                       & ",@RELATION_PATIENT_NO" _
                       & ",@HOUSEHOLDER_NM" _
                       & ",@RELATION_CD" _
                       & ",@TO_DEPT_DOCTOR_DIV" _
                       & ",@TO_DEPT_DOCTOR_CD" _
                       & ",@TO_DEPT_BYOREKI_NO" _
                       & ",@MODULE_CD" _
                       & ",@ERR_CD" _
                       & ",@MESSAGE" _
                       & ",@LASTUPDUSER_CD" _
                       & ",@LASTUPD_DT" _
                       & ",@TAKE_AMBULANCE_CHK" _
                       & ",@INTRODUCTION_CHK" _
                       & ",@NATIONALITY_CD" _
                       & ",@DOMICILE_ADDRESS_CD" _
                       & ",@DPC_HSP" _
                       & ")", False)

            ' Types are declared before values. SERIAL_NO and ERR_FLG are 16-bit integers and
            ' REG_DT and LASTUPD_DT are date-times. Every other value, including dates such as
            ' BIRTH_DT, HSP_DT and OUT_HSP_DT, is sent as a string.
            pDb.setParam("@REG_DT", DbType.DateTime)
            ' Int16 holds -32768 to 32767, so the record's SERIAL_NO and ERR_FLG must fall in that
            ' range to be stored.
            pDb.setParam("@SERIAL_NO", DbType.Int16)
            pDb.setParam("@ERR_FLG", DbType.Int16)
            pDb.setParam("@DATA_TYPE", DbType.String)
            pDb.setParam("@PATIENT_NO", DbType.String)
            pDb.setParam("@PATIENT_NM", DbType.String)
            pDb.setParam("@PATIENT_KNM", DbType.String)
            pDb.setParam("@GENDER_CD", DbType.String)
            pDb.setParam("@BIRTH_DT", DbType.String)
            pDb.setParam("@BLOODTYPE_CD", DbType.String)
            pDb.setParam("@RH_CD", DbType.String)
            pDb.setParam("@BYOREKI_NO", DbType.String)
            pDb.setParam("@DEPT_CD", DbType.String)
            pDb.setParam("@MAIN_DPM_FLG", DbType.String)
            pDb.setParam("@HSP_CNL_CD", DbType.String)
            pDb.setParam("@HSP_DT", DbType.String)
            pDb.setParam("@HSP_FLG", DbType.String)
            pDb.setParam("@HSP_TIME", DbType.String)
            pDb.setParam("@OUT_HSP_DT", DbType.String)
            pDb.setParam("@OUT_HSP_FLG", DbType.String)
            pDb.setParam("@OUT_HSP_TIME", DbType.String)
            pDb.setParam("@OUT_HSP_CNL_CD", DbType.String)
            pDb.setParam("@OUT_HSP_OUTCOME_CD", DbType.String)
            pDb.setParam("@WARD_CD", DbType.String)
            pDb.setParam("@MAIN_WARD_FLG", DbType.String)
            pDb.setParam("@DOCTOR_DIV", DbType.String)
            pDb.setParam("@DOCTOR_CD", DbType.String)
            pDb.setParam("@ATTEND_START_DT", DbType.String)
            pDb.setParam("@ATTEND_END_DT", DbType.String)
            pDb.setParam("@ZIP_CD", DbType.String)
            pDb.setParam("@AREA_CD", DbType.String)
            pDb.setParam("@ADDRESS_NM", DbType.String)
            pDb.setParam("@TELNUMBER", DbType.String)
            pDb.setParam("@DOMICILE_ADDRESS", DbType.String)
            pDb.setParam("@INSURANCE_CD1", DbType.String)
            pDb.setParam("@INSURANCE_CD2", DbType.String)
            pDb.setParam("@INSURANCE_CD3", DbType.String)
            pDb.setParam("@FIRST_DIAGNOSIS_DT", DbType.String)
            pDb.setParam("@RELATION_PATIENT_NO", DbType.String)
            pDb.setParam("@HOUSEHOLDER_NM", DbType.String)
            pDb.setParam("@RELATION_CD", DbType.String)
            pDb.setParam("@TO_DEPT_DOCTOR_DIV", DbType.String)
            pDb.setParam("@TO_DEPT_DOCTOR_CD", DbType.String)
            pDb.setParam("@TO_DEPT_BYOREKI_NO", DbType.String)
            pDb.setParam("@MODULE_CD", DbType.String)
            pDb.setParam("@ERR_CD", DbType.String)
            pDb.setParam("@MESSAGE", DbType.String)
            pDb.setParam("@LASTUPDUSER_CD", DbType.String)
            pDb.setParam("@LASTUPD_DT", DbType.DateTime)
            pDb.setParam("@TAKE_AMBULANCE_CHK", DbType.String)
            pDb.setParam("@INTRODUCTION_CHK", DbType.String)
            pDb.setParam("@NATIONALITY_CD", DbType.String)
            pDb.setParam("@DOMICILE_ADDRESS_CD", DbType.String)
            pDb.setParam("@DPC_HSP", DbType.String)
            pDb.setParam("@SPARE01", DbType.String)
            pDb.setParam("@SPARE02", DbType.String)
            pDb.setParam("@SPARE03", DbType.String)
            pDb.setParam("@SPARE04", DbType.String)

            ' REG_DT and LASTUPD_DT each read DateTime.Now separately, so the two stamps can
            ' differ by the time between the calls.
            pDb.setVal("@REG_DT", System.DateTime.Now)
            ' The remaining values are copied straight from cliOneCsvData. Nothing here checks,
            ' trims or converts them apart from the declared parameter types.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@PATIENT_NM", cliOneCsvData.PATIENT_NM)
            pDb.setVal("@PATIENT_KNM", cliOneCsvData.PATIENT_KNM)
            pDb.setVal("@GENDER_CD", cliOneCsvData.GENDER_CD)
            pDb.setVal("@BIRTH_DT", cliOneCsvData.BIRTH_DT)
            pDb.setVal("@BLOODTYPE_CD", cliOneCsvData.BLOODTYPE_CD)
            pDb.setVal("@RH_CD", cliOneCsvData.RH_CD)
            pDb.setVal("@BYOREKI_NO", cliOneCsvData.BYOREKI_NO)
            pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
            pDb.setVal("@MAIN_DPM_FLG", cliOneCsvData.MAIN_DPM_FLG)
            pDb.setVal("@HSP_CNL_CD", cliOneCsvData.HSP_CNL_CD)
            pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
            pDb.setVal("@HSP_FLG", cliOneCsvData.HSP_FLG)
            pDb.setVal("@HSP_TIME", cliOneCsvData.HSP_TIME)
            pDb.setVal("@OUT_HSP_DT", cliOneCsvData.OUT_HSP_DT)
            pDb.setVal("@OUT_HSP_FLG", cliOneCsvData.OUT_HSP_FLG)
            pDb.setVal("@OUT_HSP_TIME", cliOneCsvData.OUT_HSP_TIME)
            pDb.setVal("@OUT_HSP_CNL_CD", cliOneCsvData.OUT_HSP_CNL_CD)
            pDb.setVal("@OUT_HSP_OUTCOME_CD", cliOneCsvData.OUT_HSP_OUTCOME_CD)
            pDb.setVal("@WARD_CD", cliOneCsvData.WARD_CD)
            pDb.setVal("@MAIN_WARD_FLG", cliOneCsvData.MAIN_WARD_FLG)
            pDb.setVal("@DOCTOR_DIV", cliOneCsvData.DOCTOR_DIV)
            pDb.setVal("@DOCTOR_CD", cliOneCsvData.DOCTOR_CD)
            pDb.setVal("@ATTEND_START_DT", cliOneCsvData.ATTEND_START_DT)
            pDb.setVal("@ATTEND_END_DT", cliOneCsvData.ATTEND_END_DT)
            pDb.setVal("@ZIP_CD", cliOneCsvData.ZIP_CD)
            pDb.setVal("@AREA_CD", cliOneCsvData.AREA_CD)
            pDb.setVal("@ADDRESS_NM", cliOneCsvData.ADDRESS_NM)
            pDb.setVal("@TELNUMBER", cliOneCsvData.TELNUMBER)
            pDb.setVal("@DOMICILE_ADDRESS", cliOneCsvData.DOMICILE_ADDRESS)
            pDb.setVal("@INSURANCE_CD1", cliOneCsvData.INSURANCE_CD1)
            pDb.setVal("@INSURANCE_CD2", cliOneCsvData.INSURANCE_CD2)
            pDb.setVal("@INSURANCE_CD3", cliOneCsvData.INSURANCE_CD3)
            pDb.setVal("@FIRST_DIAGNOSIS_DT", cliOneCsvData.FIRST_DIAGNOSIS_DT)
            pDb.setVal("@RELATION_PATIENT_NO", cliOneCsvData.RELATION_PATIENT_NO)
            pDb.setVal("@HOUSEHOLDER_NM", cliOneCsvData.HOUSEHOLDER_NM)
            pDb.setVal("@RELATION_CD", cliOneCsvData.RELATION_CD)
            pDb.setVal("@TO_DEPT_DOCTOR_DIV", cliOneCsvData.TO_DEPT_DOCTOR_DIV)
            pDb.setVal("@TO_DEPT_DOCTOR_CD", cliOneCsvData.TO_DEPT_DOCTOR_CD)
            pDb.setVal("@TO_DEPT_BYOREKI_NO", cliOneCsvData.TO_DEPT_BYOREKI_NO)
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            ' The updating user is the logged-in user from cliRALMEVO010F010, not a value from the
            ' imported record.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)
            pDb.setVal("@TAKE_AMBULANCE_CHK", cliOneCsvData.TAKE_AMBULANCE_CHK)
            pDb.setVal("@INTRODUCTION_CHK", cliOneCsvData.INTRODUCTION_CHK)
            pDb.setVal("@NATIONALITY_CD", cliOneCsvData.NATIONALITY_CD)
            pDb.setVal("@DOMICILE_ADDRESS_CD", cliOneCsvData.DOMICILE_ADDRESS_CD)
            pDb.setVal("@DPC_HSP", cliOneCsvData.DPC_HSP)
            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
            pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
            pDb.setVal("@SPARE04", cliOneCsvData.SPARE04)

            ' Runs the insert on pDb once per call. Nothing here looks for an earlier log row with
            ' the same serial number, so logging the same record twice adds two rows.
            pDb.execNonQuery()

        Catch ex As Exception
            ' The failure goes back unchanged to the caller, which decides whether the import
            ' continues after a logging error.
            Throw
        End Try
    End Sub

End Class
