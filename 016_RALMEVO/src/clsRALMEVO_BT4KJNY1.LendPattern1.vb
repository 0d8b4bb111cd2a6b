' Recalculates and stores the lend-management status codes for one patient stay as part of
' admission and discharge linkage. It first reads the current LORRIRIA_LENDITM row at three
' levels: department (chNo), stay (hspHistoryNo with CH_NO "0") and patient (both "0"). From those
' rows it builds a per-level map of the five status codes. It then moves the MedicalRecord and
' Summary codes to the configured in-hospital or discharged code, depending on endDt, outHspDt,
' hspIndex and hspHistoryNo, and inserts or updates each level through
' setSqlParam_LORRIRIA_LENDITM. Last, depending on the configured unit and two environment
' settings, bulk UPDATE statements flip record and summary codes on the stay's ended department
' rows, all on the caller's pDb.
Option Explicit On
Option Strict On
Option Infer Off
Imports TELREMEX
Imports TELREMEX.clsConst
Partial Public Class clsRALMEVO_BT4KJNY1 : Inherits clsRALMEVO_BT4

#Region "当院基本情報 入退院連携"
    ''' <summary>
    '''貸出物の管理状況を変更
    ''' </summary>
    ''' <remarks></remarks>
    '''<param name="pDb">DBコネクタ</param>
    Private Sub setLendMngPattern1(ByVal pDb As clsDB, _
                          ByVal hspIndex As enum_HspIndex, _
                          ByVal patientNo As String, _
                          ByVal hspHistoryNo As String, _
                          ByVal chNo As String, _
                          ByVal hspDt As String, _
                          Optional ByVal outHspDt As String = "", _
                          Optional ByVal endDt As String = "", _
                          Optional ByVal outHspFlg As String = "")

        ' Debug log entry written before any collection is built, so it appears even when the
        ' first lookup throws.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        "RALMEVO", Me.GetType().Name, _
                        System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "システム連携", "入退院連携", _
                        "貸出物の管理状況を変更 Start")

        ' Row read for each level, keyed by Enum_LendUnit; its PATIENT_NO later decides between
        ' insert and update.
        Dim dicBfLendMngStatus As Dictionary(Of Enum_LendUnit, datLendItm) = Nothing
        ' Working copy of the five status codes per level. The outer key is Integer, filled with
        ' widened Enum_LendUnit values and read back through cliRALMEVO010F010.lendItmUnit, so
        ' both must agree on the numeric level values.
        Dim dictAfLendMngStatus As Dictionary(Of Integer, Dictionary(Of Enum_Lenditem, String)) = Nothing
        Dim arSaibanCode As List(Of Enum_LendUnit) = Nothing
        Dim saibanItemList As List(Of Enum_Lenditem) = Nothing
        Dim dicInPatientMngStatus As Dictionary(Of Enum_Lenditem, String) = Nothing
        Dim dicOutPatientMngStatus As Dictionary(Of Enum_Lenditem, String) = Nothing

        Try
            ' The three levels in this order drive both the read loop and the write loop, so
            ' department is processed first and patient last.
            arSaibanCode = New List(Of Enum_LendUnit)
            arSaibanCode.Add(Enum_LendUnit.Each_Dept)
            arSaibanCode.Add(Enum_LendUnit.Each_Hosp)
            arSaibanCode.Add(Enum_LendUnit.Each_Patient)

            ' Only these two items are candidates for a status change; LendItem3 to LendItem5 are
            ' written back with the values that were read.
            saibanItemList = New List(Of Enum_Lenditem)
            saibanItemList.Add(Enum_Lenditem.MedicalRecord)
            saibanItemList.Add(Enum_Lenditem.Summary)

            ' In-hospital codes from fixCode. If a code is empty, no branch below ever sets that
            ' item to it, because each assignment checks IsNullOrEmpty first.
            dicInPatientMngStatus = New Dictionary(Of Enum_Lenditem, String)
            dicInPatientMngStatus.Add(Enum_Lenditem.MedicalRecord, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.RecordLendStatHsp))
            dicInPatientMngStatus.Add(Enum_Lenditem.Summary, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.SummaryLendStatHsp))

            ' Discharged codes, used the same way. The record and summary bulk UPDATE blocks
            ' further down need both this and the in-hospital code to be non-empty, except the
            ' summary ElseIf, which checks only this one.
            dicOutPatientMngStatus = New Dictionary(Of Enum_Lenditem, String)
            dicOutPatientMngStatus.Add(Enum_Lenditem.MedicalRecord, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.RecordLendStatDisccharge))
            dicOutPatientMngStatus.Add(Enum_Lenditem.Summary, cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.SummaryLendStatDisccharge))

            ' An omitted flag is treated as CheckOff, so the confirmed-discharge bulk updates
            ' below, which require CheckOn, are skipped.
            If String.IsNullOrEmpty(outHspFlg) Then
                outHspFlg = CStr(clsConst.Enum_CheckBox_Flg.CheckOff)
            End If

            ' Both maps are filled by the read loop and consumed by the status and write loops, so
            ' they must exist before the loop starts.
            dictAfLendMngStatus = New Dictionary(Of Integer, Dictionary(Of Enum_Lenditem, String))
            dicBfLendMngStatus = New Dictionary(Of Enum_LendUnit, datLendItm)

            'データの取得
            Dim lendItmTable As ArrayList = Nothing
            ' Reads one row per level. A level with no row gets empty codes, so once the loop
            ' completes both maps hold all three keys and the indexers used later find every
            ' level.
            For Each saibanCode As Enum_LendUnit In arSaibanCode
                Try
                    Select Case saibanCode
                        Case Enum_LendUnit.Each_Dept
                            ' Department level: keyed by the caller's own chNo.
                            lendItmTable = getLendItmData(patientNo, hspHistoryNo, chNo, pDb)

                        Case Enum_LendUnit.Each_Hosp
                            ' Stay level: CH_NO "0" is the key the insert branch below writes for
                            ' Each_Hosp.
                            lendItmTable = getLendItmData(patientNo, hspHistoryNo, "0", pDb)

                        Case Enum_LendUnit.Each_Patient
                            ' Patient level: HSP_HISTORY_NO and CH_NO are both "0", matching the
                            ' keys the insert branch writes for Each_Patient.
                            lendItmTable = getLendItmData(patientNo, "0", "0", pDb)

                        Case Else
                            lendItmTable = New ArrayList()
                    End Select

                    ' Only the first returned row is used; any further rows are ignored.
                    If lendItmTable.Count > 0 Then
                        ' Codes are copied as record, summary, then the three other items, the
                        ' same columns the write loop sends back.
                        Dim tmpDicInPatientMngStatus As New Dictionary(Of Enum_Lenditem, String)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.MedicalRecord, DirectCast(lendItmTable(0), datLendItm).RECORD_MNGSTATUS_CD)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.Summary, DirectCast(lendItmTable(0), datLendItm).SUMMARY_MNGSTATUS_CD)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.LendItem3, DirectCast(lendItmTable(0), datLendItm).OTHER1_MNGSTATUS_CD)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.LendItem4, DirectCast(lendItmTable(0), datLendItm).OTHER2_MNGSTATUS_CD)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.LendItem5, DirectCast(lendItmTable(0), datLendItm).OTHER3_MNGSTATUS_CD)
                        dictAfLendMngStatus.Add(saibanCode, tmpDicInPatientMngStatus)

                        ' The row as read is kept unchanged so the update branch can reuse its key
                        ' columns.
                        dicBfLendMngStatus.Add(saibanCode, DirectCast(lendItmTable(0), datLendItm))
                    Else
                        ' No row: all five codes start empty, and the status loop below treats
                        ' empty as changeable. The new datLendItm is what the write loop tests for
                        ' an empty PATIENT_NO when it chooses to insert.
                        Dim tmpDicInPatientMngStatus As New Dictionary(Of Enum_Lenditem, String)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.MedicalRecord, String.Empty)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.Summary, String.Empty)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.LendItem3, String.Empty)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.LendItem4, String.Empty)
                        tmpDicInPatientMngStatus.Add(Enum_Lenditem.LendItem5, String.Empty)
                        dictAfLendMngStatus.Add(saibanCode, tmpDicInPatientMngStatus)

                        dicBfLendMngStatus.Add(saibanCode, New datLendItm())
                    End If

                Finally
                    ' Clears the list for each level even if the lookup or a dictionary Add
                    ' throws; the outer Finally does the same for the other collections.
                    If Not lendItmTable Is Nothing Then
                        lendItmTable.Clear()
                    End If
                    lendItmTable = Nothing
                End Try
            Next

            '入正、入サの場合、在院中の状態をチェック
            For Each listItem As Enum_Lenditem In saibanItemList
                '既に状態が変更された管理情報は変更しない
                If (Not String.IsNullOrEmpty(dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem))) _
                    AndAlso dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) <> dicInPatientMngStatus(listItem) _
                    AndAlso dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) <> dicOutPatientMngStatus(listItem) Then
                    ' A non-empty code that is neither the in-hospital nor the discharged code is
                    ' left as it is. Example: if the record code read is some third status,
                    ' nothing changes. If it equals the discharged code and endDt is empty, it is
                    ' set back to the in-hospital code below.
                    Continue For
                End If

                ' lendItmUnit gives the one level at which each item is managed. Only that level's
                ' code for the item is changed; the other levels keep the codes read for it.
                Select Case cliRALMEVO010F010.lendItmUnit(listItem)
                    Case Enum_LendUnit.Each_Dept
                        ' Department level: a department end date (endDt) selects the discharged
                        ' code; without one, the in-hospital code is used.
                        If String.IsNullOrEmpty(endDt) Then
                            If Not String.IsNullOrEmpty(dicInPatientMngStatus(listItem)) Then
                                dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) = dicInPatientMngStatus(listItem)
                            End If
                        Else
                            If Not String.IsNullOrEmpty(dicOutPatientMngStatus(listItem)) Then
                                dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) = dicOutPatientMngStatus(listItem)
                            End If
                        End If

                    Case Enum_LendUnit.Each_Hosp
                        ' Stay level: the choice depends on the discharge date outHspDt, not on
                        ' endDt.
                        If String.IsNullOrEmpty(outHspDt) Then
                            If Not String.IsNullOrEmpty(dicInPatientMngStatus(listItem)) Then
                                dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) = dicInPatientMngStatus(listItem)
                            End If
                        Else
                            ' With a discharge date but hspIndex ChangeDept, the code stays as
                            ' read, so a department change never sets the discharged code at this
                            ' level.
                            If Not String.IsNullOrEmpty(dicOutPatientMngStatus(listItem)) _
                                AndAlso hspIndex <> enum_HspIndex.ChangeDept Then
                                dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) = dicOutPatientMngStatus(listItem)
                            End If
                        End If

                    Case Enum_LendUnit.Each_Patient
                        ' The patient level changes only when hspHistoryNo is exactly "1". The
                        ' comparison is on the string, so "01" or any later stay leaves the
                        ' patient-level code as read.
                        If hspHistoryNo = "1" Then
                            If String.IsNullOrEmpty(outHspDt) Then
                                If Not String.IsNullOrEmpty(dicInPatientMngStatus(listItem)) Then
                                    dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) = dicInPatientMngStatus(listItem)
                                End If
                            Else
                                If Not String.IsNullOrEmpty(dicOutPatientMngStatus(listItem)) _
                                    AndAlso hspIndex <> enum_HspIndex.ChangeDept Then
                                    dictAfLendMngStatus(cliRALMEVO010F010.lendItmUnit(listItem))(listItem) = dicOutPatientMngStatus(listItem)
                                End If
                            End If
                        End If

                End Select
            Next

            '貸出物管理状況に追加
            For Each saibanCode As Enum_LendUnit In arSaibanCode
                ' An empty PATIENT_NO on the row kept for this level means nothing was read, so a
                ' new row is inserted with keys matching the read queries; otherwise the existing
                ' row is updated.
                If String.IsNullOrEmpty(dicBfLendMngStatus(saibanCode).PATIENT_NO) Then
                    Using datNewLorririaLendItm As New clsRALMEVO_LORRIRIA_LENDITM()
                        datNewLorririaLendItm.PATIENT_NO = patientNo
                        Select Case saibanCode
                            Case Enum_LendUnit.Each_Dept
                                ' Department rows use the caller's hspHistoryNo and chNo, the same
                                ' keys the Each_Dept read used.
                                datNewLorririaLendItm.HSP_HISTORY_NO = hspHistoryNo
                                datNewLorririaLendItm.CH_NO = chNo

                            Case Enum_LendUnit.Each_Hosp
                                datNewLorririaLendItm.HSP_HISTORY_NO = hspHistoryNo
                                datNewLorririaLendItm.CH_NO = "0"

                            Case Enum_LendUnit.Each_Patient
                                datNewLorririaLendItm.HSP_HISTORY_NO = "0"
                                datNewLorririaLendItm.CH_NO = "0"

                        End Select
                        ' New rows start with every count at "0"; only the status codes come from
                        ' the working map.
                        datNewLorririaLendItm.RECORD_COUNT = "0"
                        datNewLorririaLendItm.RECORD_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.MedicalRecord)
                        datNewLorririaLendItm.SUMMARY_COUNT = "0"
                        datNewLorririaLendItm.SUMMARY_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.Summary)
                        datNewLorririaLendItm.OTHER1_COUNT = "0"
                        datNewLorririaLendItm.OTHER1_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.LendItem3)
                        datNewLorririaLendItm.OTHER2_COUNT = "0"
                        datNewLorririaLendItm.OTHER2_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.LendItem4)
                        datNewLorririaLendItm.OTHER3_COUNT = "0"
                        datNewLorririaLendItm.OTHER3_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.LendItem5)
                        ' The insert goes through setSqlParam_LORRIRIA_LENDITM with eIns on the
                        ' same pDb used for the reads.
                        Call setSqlParam_LORRIRIA_LENDITM(pDb, False, Enum_SqlIdx.eIns, datNewLorririaLendItm)
                    End Using
                Else
                    Using datNewLorririaLendItm As New clsRALMEVO_LORRIRIA_LENDITM()
                        ' Keys are copied from the row that was read, not from the parameters.
                        ' HSP_HISTORY_NO and CH_NO go through ToString to match the String values
                        ' the insert branch assigns to the same properties.
                        datNewLorririaLendItm.PATIENT_NO = dicBfLendMngStatus(saibanCode).PATIENT_NO
                        datNewLorririaLendItm.HSP_HISTORY_NO = dicBfLendMngStatus(saibanCode).HSP_HISTORY_NO.ToString()
                        datNewLorririaLendItm.CH_NO = dicBfLendMngStatus(saibanCode).CH_NO.ToString()
                        datNewLorririaLendItm.RECORD_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.MedicalRecord)
                        datNewLorririaLendItm.SUMMARY_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.Summary)
                        datNewLorririaLendItm.OTHER1_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.LendItem3)
                        datNewLorririaLendItm.OTHER2_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.LendItem4)
                        datNewLorririaLendItm.OTHER3_MNGSTATUS_CD = dictAfLendMngStatus(saibanCode)(Enum_Lenditem.LendItem5)
                        ' The update object fills only the keys and the five status codes before
                        ' eUpd; no count field is set on it.
                        Call setSqlParam_LORRIRIA_LENDITM(pDb, False, Enum_SqlIdx.eUpd, datNewLorririaLendItm)
                    End Using
                End If
            Next

            ' The record correction runs only when records are managed per department and
            ' ENV_00195 equals NOT_USE. lendItmUnit receives the item as Integer here, whereas the
            ' status loop passes the enum.
            If cliRALMEVO010F010.lendItmUnit(CInt(Enum_Lenditem.MedicalRecord)) = Enum_LendUnit.Each_Dept AndAlso _
                clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00195) = CStr(clsConst.Enum_SCAN.NOT_USE) Then
                ' Both codes are required because each UPDATE uses one as the new value and the
                ' other as the WHERE filter.
                If Not String.IsNullOrEmpty(dicInPatientMngStatus(Enum_Lenditem.MedicalRecord)) _
                    AndAlso Not String.IsNullOrEmpty(dicOutPatientMngStatus(Enum_Lenditem.MedicalRecord)) Then
                    '退院が確定していない時の更新処理
                    If String.IsNullOrEmpty(outHspDt) Then
                        ' Before discharge is confirmed, department rows whose stay has an END_DT
                        ' and that carry the discharged code go back to the in-hospital code. The
                        ' INNER JOIN with LORRIRIA_CH limits the update to rows that have a matching
                        ' department record.
                        pDb.setSQL("UPDATE LORRIRIA_LENDITM " & _
                                   "SET RECORD_MNGSTATUS_CD      = @RECORD_MNGSTATUS_CD," & _
                                   "LASTUPDUSER_CD           = @LASTUPDUSER_CD," & _
                                   "LASTUPD_DT               = @LASTUPD_DT " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   "INNER JOIN LORRIRIA_CH " & _
                                   "ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO " & _
                                   "AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO " & _
                                   "AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO " & _
                                   "WHERE      LORRIRIA_LENDITM.PATIENT_NO          = @PATIENT_NO " & _
                                   "AND LORRIRIA_LENDITM.HSP_HISTORY_NO      = @HSP_HISTORY_NO " & _
                                   "AND RECORD_MNGSTATUS_CD             = @prmMNGSTATUS_CD_Where " & _
                                   "AND END_DT                          IS NOT NULL ", False)
                        ' Every statement in this method follows the same order: setSQL, then
                        ' setParam for each parameter, then setVal, then execNonQuery.
                        pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                        pDb.setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@prmMNGSTATUS_CD_Where", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                        pDb.setVal("@PATIENT_NO", patientNo)
                        pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                        ' Example: with in-hospital code A and discharged code B, this statement
                        ' changes B to A on the stay's department rows whose END_DT is set. Rows
                        ' holding any other code are not touched.
                        pDb.setVal("@RECORD_MNGSTATUS_CD", dicInPatientMngStatus(Enum_Lenditem.MedicalRecord))
                        pDb.setVal("@prmMNGSTATUS_CD_Where", dicOutPatientMngStatus(Enum_Lenditem.MedicalRecord))
                        pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                        pDb.setVal("@LASTUPD_DT", DateTime.Now)

                        ' The WHERE clause has only PATIENT_NO and HSP_HISTORY_NO, so it covers
                        ' every department of the stay, not just chNo.
                        pDb.execNonQuery(False)
                    Else
                        '退院が確定している場合の更新処理
                        If outHspFlg = CStr(clsConst.Enum_CheckBox_Flg.CheckOn) Then
                            ' Discharge confirmed and outHspFlg CheckOn: the reverse of the
                            ' statement above, changing the in-hospital code to the discharged
                            ' code on the same set of department rows.
                            pDb.setSQL("UPDATE LORRIRIA_LENDITM " & _
                                       "SET RECORD_MNGSTATUS_CD      = @RECORD_MNGSTATUS_CD," & _
                                       "LASTUPDUSER_CD           = @LASTUPDUSER_CD," & _
                                       "LASTUPD_DT               = @LASTUPD_DT " & _
                                       "FROM LORRIRIA_LENDITM " & _
                                       "INNER JOIN LORRIRIA_CH " & _
                                       "ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO " & _
                                       "AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO " & _
                                       "AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO " & _
                                       "WHERE      LORRIRIA_LENDITM.PATIENT_NO          = @PATIENT_NO " & _
                                       "AND LORRIRIA_LENDITM.HSP_HISTORY_NO      = @HSP_HISTORY_NO " & _
                                       "AND RECORD_MNGSTATUS_CD             = @prmMNGSTATUS_CD_Where " & _
                                       "AND END_DT                          IS NOT NULL ", False)
                            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                            pDb.setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@prmMNGSTATUS_CD_Where", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                            pDb.setVal("@PATIENT_NO", patientNo)
                            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                            ' The new value and the filter are swapped compared with the
                            ' pre-discharge branch.
                            pDb.setVal("@RECORD_MNGSTATUS_CD", dicOutPatientMngStatus(Enum_Lenditem.MedicalRecord))
                            pDb.setVal("@prmMNGSTATUS_CD_Where", dicInPatientMngStatus(Enum_Lenditem.MedicalRecord))
                            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                            pDb.setVal("@LASTUPD_DT", DateTime.Now)

                            ' With a discharge date but outHspFlg not CheckOn, no record statement
                            ' runs at all.
                            pDb.execNonQuery(False)
                        End If
                    End If
                End If
            End If

            ' Same correction for summaries, with one difference from the record block: the scan
            ' test is "not USE" instead of "equals NOT_USE". It too runs only when both codes are
            ' configured.
            If cliRALMEVO010F010.lendItmUnit(CInt(Enum_Lenditem.Summary)) = Enum_LendUnit.Each_Dept AndAlso _
                clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00196) <> CStr(clsConst.Enum_SCAN.USE) Then
                ' Summaries need the same two configured codes as records, for the same reason.
                If Not String.IsNullOrEmpty(dicInPatientMngStatus(Enum_Lenditem.Summary)) _
                    AndAlso Not String.IsNullOrEmpty(dicOutPatientMngStatus(Enum_Lenditem.Summary)) Then
                    ' Before discharge: the discharged summary code goes back to the in-hospital
                    ' code on ended department rows.
                    If String.IsNullOrEmpty(outHspDt) Then
                        '退院が確定していない時の更新処理
                        pDb.setSQL("UPDATE LORRIRIA_LENDITM " & _
                                   "SET SUMMARY_MNGSTATUS_CD     = @SUMMARY_MNGSTATUS_CD," & _
                                   "LASTUPDUSER_CD           = @LASTUPDUSER_CD," & _
                                   "LASTUPD_DT               = @LASTUPD_DT " & _
                                   "FROM  LORRIRIA_LENDITM " & _
                                   "INNER JOIN LORRIRIA_CH " & _
                                   "ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO " & _
                                   "AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO " & _
                                   "AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO " & _
                                   "WHERE      LORRIRIA_LENDITM.PATIENT_NO          = @PATIENT_NO " & _
                                   "AND LORRIRIA_LENDITM.HSP_HISTORY_NO      = @HSP_HISTORY_NO " & _
                                   "AND SUMMARY_MNGSTATUS_CD            = @prmMNGSTATUS_CD_Where " & _
                                   "AND END_DT                          IS NOT NULL ", False)
                        pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                        pDb.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@prmMNGSTATUS_CD_Where", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                        pDb.setVal("@PATIENT_NO", patientNo)
                        pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                        ' Example with in-hospital summary code S1 and discharged code S2: here S2
                        ' becomes S1; the confirmed-discharge branch below turns S1 into S2.
                        pDb.setVal("@SUMMARY_MNGSTATUS_CD", dicInPatientMngStatus(Enum_Lenditem.Summary))
                        pDb.setVal("@prmMNGSTATUS_CD_Where", dicOutPatientMngStatus(Enum_Lenditem.Summary))
                        pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                        pDb.setVal("@LASTUPD_DT", DateTime.Now)

                        pDb.execNonQuery(False)
                    Else
                        '退院が確定している場合の更新処理
                        If outHspFlg = CStr(clsConst.Enum_CheckBox_Flg.CheckOn) Then
                            ' Discharge confirmed with outHspFlg CheckOn: the in-hospital summary
                            ' code is changed to the discharged code.
                            pDb.setSQL("UPDATE LORRIRIA_LENDITM " & _
                                   "SET SUMMARY_MNGSTATUS_CD     = @SUMMARY_MNGSTATUS_CD," & _
                                   "LASTUPDUSER_CD           = @LASTUPDUSER_CD," & _
                                   "LASTUPD_DT               = @LASTUPD_DT " & _
                                   "FROM  LORRIRIA_LENDITM " & _
                                   "INNER JOIN LORRIRIA_CH " & _
                                   "ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO " & _
                                   "AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO " & _
                                   "AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO " & _
                                   "WHERE      LORRIRIA_LENDITM.PATIENT_NO          = @PATIENT_NO " & _
                                   "AND LORRIRIA_LENDITM.HSP_HISTORY_NO      = @HSP_HISTORY_NO " & _
                                   "AND SUMMARY_MNGSTATUS_CD            = @prmMNGSTATUS_CD_Where " & _
                                   "AND END_DT                          IS NOT NULL ", False)
                            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                            pDb.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@prmMNGSTATUS_CD_Where", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                            pDb.setVal("@PATIENT_NO", patientNo)
                            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                            pDb.setVal("@SUMMARY_MNGSTATUS_CD", dicOutPatientMngStatus(Enum_Lenditem.Summary))
                            pDb.setVal("@prmMNGSTATUS_CD_Where", dicInPatientMngStatus(Enum_Lenditem.Summary))
                            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                            pDb.setVal("@LASTUPD_DT", DateTime.Now)

                            ' As for records, a discharge date without CheckOn leaves the
                            ' summaries untouched in this block.
                            pDb.execNonQuery(False)
                        End If
                    End If
                End If
            ElseIf Not String.IsNullOrEmpty(dicOutPatientMngStatus(Enum_Lenditem.Summary)) Then
                ' Whenever summaries are not per department or summary scanning is in use, this
                ' branch sets in-hospital summaries to discharged on ended department rows, when
                ' the discharged code is configured. It does this whether or not outHspDt or
                ' outHspFlg is set.
                pDb.setSQL("UPDATE LORRIRIA_LENDITM " & _
                           "SET SUMMARY_MNGSTATUS_CD     = @SUMMARY_MNGSTATUS_CD," & _
                           "LASTUPDUSER_CD           = @LASTUPDUSER_CD," & _
                           "LASTUPD_DT               = @LASTUPD_DT " & _
                           "FROM  LORRIRIA_LENDITM " & _
                           "INNER JOIN LORRIRIA_CH " & _
                           "ON     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO " & _
                           "AND LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO " & _
                           "AND LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO " & _
                           "WHERE      LORRIRIA_LENDITM.PATIENT_NO          = @PATIENT_NO " & _
                           "AND LORRIRIA_LENDITM.HSP_HISTORY_NO      = @HSP_HISTORY_NO " & _
                           "AND SUMMARY_MNGSTATUS_CD            = @prmMNGSTATUS_CD_Where " & _
                           "AND END_DT                          IS NOT NULL ", False)
                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                pDb.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@prmMNGSTATUS_CD_Where", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                pDb.setVal("@PATIENT_NO", patientNo)
                pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                ' Same direction as the confirmed-discharge branch: in-hospital code to discharged
                ' code.
                pDb.setVal("@SUMMARY_MNGSTATUS_CD", dicOutPatientMngStatus(Enum_Lenditem.Summary))
                pDb.setVal("@prmMNGSTATUS_CD_Where", dicInPatientMngStatus(Enum_Lenditem.Summary))
                pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                pDb.setVal("@LASTUPD_DT", DateTime.Now)

                ' Only the discharged code is checked before this statement; the in-hospital code
                ' is bound as the filter as it stands.
                pDb.execNonQuery(False)
            End If

        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack trace, and the Finally
            ' below still runs before the exception leaves the method.
            Throw

        Finally
            ' Clears and releases every working collection whether the method succeeded or failed.
            ' Each one is tested for Nothing because an exception can occur before it is created.
            If Not dictAfLendMngStatus Is Nothing Then
                dictAfLendMngStatus.Clear()
            End If
            dictAfLendMngStatus = Nothing

            If Not dicBfLendMngStatus Is Nothing Then
                dicBfLendMngStatus.Clear()
            End If
            dicBfLendMngStatus = Nothing

            If Not arSaibanCode Is Nothing Then
                arSaibanCode.Clear()
            End If
            arSaibanCode = Nothing

            If Not saibanItemList Is Nothing Then
                saibanItemList.Clear()
            End If
            saibanItemList = Nothing

            If Not dicInPatientMngStatus Is Nothing Then
                dicInPatientMngStatus.Clear()
            End If
            dicInPatientMngStatus = Nothing

            If Not dicOutPatientMngStatus Is Nothing Then
                dicOutPatientMngStatus.Clear()
            End If
            dicOutPatientMngStatus = Nothing
        End Try
    End Sub

#End Region

End Class
