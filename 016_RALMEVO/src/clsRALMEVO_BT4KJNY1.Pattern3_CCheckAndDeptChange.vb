' Validates and applies a type-C hospitalization record that moves an inpatient to another
' department or ward, as one part of a partial class that holds the rest of the import logic.
' chkDataPattern3_C only reads the database: it checks the record against the current channel, the
' hospitalization and, when the department is unchanged, the channel's ward history. On failure it
' writes ERR_FLG, ERR_CD and MESSAGE onto the CSV record and returns False.
' setDataPattern3_C_ChangeDept writes the change: it closes the current channel together with its
' latest ward and its doctor row, then inserts a channel numbered one higher in the new
' department, with a replaced or inherited ward and doctor, and marks the hospitalization as
' changed. Both methods share the CSV record and the DB channel and hospitalization objects, and
' both rethrow any exception unchanged.
Option Strict Off
Option Explicit On

Imports XCM.clsUtil
Imports XCM.CommonConst
Imports TELREMEX.clsSysMst
Imports TELREMEX.datEnv
Imports BRIVIVEL.CommonConst

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' 整合性チェック(入院・退院・移動)データ種別C
    ''' </summary>
    ''' <param name="pDb">DBオブジェクト</param>
    ''' <param name="cliOneCsvData">CSVデータ</param>
    ''' <param name="cliBasicInfo_DB">基本情報オブジェクト</param>
    ''' <param name="cliHsp_DB">入院情報オブジェクト</param>
    ''' <param name="cliCh_DB">入院チャネル情報オブジェクト</param>
    ''' <returns>True:OK/False:エラー</returns>
    ''' <remarks></remarks>
    Private Function chkDataPattern3_C(ByVal pDb As TELREMEX.clsDB _
                                       , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                                       , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                                       , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                                       , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Boolean

        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "システム連携", "入退院連携", "整合性チェック(入院・退院・移動)データ種別C Start")

        ' The checks run in a fixed order and the first failure returns, so only one error code
        ' and message are ever left on the record, and later checks can assume that the earlier
        ' ones passed.
        Try
            '「完成」ステータスは更新不可
            If (cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, cliCh_DB.REG_STATUS_CD)) Then
                ' A channel whose registration status is in the non-updatable code set is rejected
                ' before anything else, so even an otherwise valid move cannot touch it.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                ' E0003 is reused below with different parameter pairs, so the message text, not
                ' the code, tells these cases apart.
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                Return False
            End If

            '入院中でない場合
            If (String.IsNullOrEmpty(cliHsp_DB.HSP_DT)) Then
                ' An empty HSP_DT on the DB hospitalization is treated as not currently admitted,
                ' so neither a department change nor a concurrent department may start.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0003"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入院中でない", "「転科」「兼科」を開始", Nothing})
                Return False
            End If

            '移動先診療科コードがあり、かつ現在の診療科と異なる診療科の場合
            If Not (String.IsNullOrEmpty(cliOneCsvData.DEPT_CD) OrElse cliCh_DB.DEPT_CD = cliOneCsvData.DEPT_CD) Then

                '既に終了している
                If (Not String.IsNullOrEmpty(cliCh_DB.END_DT)) Then
                    ' Reached only when the CSV gives a department code that differs from the
                    ' channel's; a channel that already has an END_DT is closed and cannot be
                    ' moved out of again.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"既に終了済みの", "移動", Nothing})
                    Return False
                End If

                '入力の転科日より転科の開始日が後である場合
                If (dateCompare(cliCh_DB.START_DT, cliOneCsvData.HSP_DT) > 0) Then
                    ' A positive dateCompare is treated as the first date being later: a channel
                    ' that started on day 10 with a CSV move date of day 8 fails with E0031, while
                    ' a move on day 10 or later passes. In this branch the ward history is never
                    ' examined.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"移動日", "開始日より前", Nothing})
                    Return False
                End If
            Else
                'DBから病棟情報を取得する
                pDb.setSQLDa(" SELECT  PATIENT_NO,HSP_HISTORY_NO,CH_NO,WARD_SERIAL_NO,MAIN_WARD_FLG,WARD_CD,WARD_START_DT,WARD_END_DT,WARD_DAYS,LASTUPDUSER_CD,LASTUPD_DT" _
                             & " FROM LORRIRIA_WARD" _
                             & " WHERE     PATIENT_NO      = @PATIENT_NO" _
                             & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                             & " AND CH_NO           = @CH_NO" _
                             & " ORDER BY  WARD_SERIAL_NO DESC", False)

                ' Reached when the CSV department is empty or equal to the current one, so the
                ' record is a ward move within the same channel; the patient number is bound as
                ' text and the two counters as integers.
                pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                pDb.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

                ' The keys come from the DB channel, not from the CSV, so the ward rows read
                ' belong to the channel that is open now.
                pDb.setValDa("@PATIENT_NO", cliCh_DB.PATIENT_NO)
                pDb.setValDa("@HSP_HISTORY_NO", cliCh_DB.HSP_HISTORY_NO)
                pDb.setValDa("@CH_NO", cliCh_DB.CH_NO)

                ' Because the query sorts by WARD_SERIAL_NO descending, row 0 below is the ward
                ' with the highest serial number; the table is disposed at the end of the block.
                Using dt As New DataTable
                    Call pDb.execQueryDa(dt)

                    '病棟情報が存在しないかつ入院日と開始日が異なる場合
                    If (dt.Rows.Count = 0) AndAlso (dateCompare(cliCh_DB.START_DT, cliOneCsvData.HSP_DT) <> 0) Then
                        ' With no ward rows, the move date must equal the channel start date:
                        ' start on day 10 and move on day 12 gives E0015, while start and move
                        ' both on day 10 go on to the next checks.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0015"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"病棟情報", Nothing})
                        Return False
                    ElseIf (dateCompare(cliCh_DB.START_DT, cliOneCsvData.HSP_DT) > 0) Then
                        ' Reached when ward rows exist or the dates are equal; a channel start
                        ' after the move date fails here, before the ward code is looked at.
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0031"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"移動日", "開始日より前", Nothing})
                        Return False
                    ElseIf (String.IsNullOrEmpty(cliOneCsvData.WARD_CD)) Then
                        ' A missing target ward code is reported with ERR_FLG "2" instead of
                        ' cstERR_FLG_ERR, and E0024 takes no message parameters.
                        cliOneCsvData.ERR_FLG = "2"
                        cliOneCsvData.ERR_CD = "E0024"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                        Return False
                    End If

                    ' The checks against the latest ward run only when a ward history exists; with
                    ' no rows and equal dates, the method falls through to True.
                    If (dt.Rows.Count > 0) Then
                        '現在の移動先と同じ病棟である
                        If (dt.Rows(0)("WARD_CD").ToString = cliOneCsvData.WARD_CD) Then
                            ' Moving to the ward the patient is already in is flagged the same way
                            ' as a missing ward code, with ERR_FLG "2" and E0024.
                            cliOneCsvData.ERR_FLG = "2"
                            cliOneCsvData.ERR_CD = "E0024"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                            Return False
                        End If

                        '病棟が終了している
                        If (Not String.IsNullOrEmpty(dt.Rows(0)("WARD_END_DT").ToString)) Then
                            ' A DBNull end date becomes an empty string through ToString, so only
                            ' a stored WARD_END_DT marks the latest ward as already closed.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"既に終了済みの", "移動", Nothing})
                            Return False
                        End If

                        ' The move date must not come before the start of the latest ward: a ward
                        ' started on day 15 with a move on day 14 gives E0031, even though the
                        ' channel start passed the check above.
                        If (dateCompare(dt.Rows(0)("WARD_START_DT").ToString, cliOneCsvData.HSP_DT) > 0) Then '病棟の開始が後の場合エラー
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0031"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"移動日", "開始日より前", Nothing})
                            Return False
                        End If
                    End If
                End Using

            End If

            ' All checks passed; the record's error fields are left exactly as they were on entry.
            Return True

        Catch ex As Exception
            ' Throw with no argument rethrows with the original stack trace; no error fields are
            ' set for exceptions.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新(入院・退院・移動)データ種別C_転科
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <param name="cliLOG_PATIENT_NM"></param>
    ''' <param name="cliBasicInfo_DB"></param>
    ''' <param name="cliHsp_DB"></param>
    ''' <param name="cliCh_DB"></param>
    ''' <remarks></remarks>
    Private Sub setDataPattern3_C_ChangeDept(ByVal pDb As TELREMEX.clsDB _
                    , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP _
                    , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
                    , ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO _
                    , ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP _
                    , ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH)

        logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "システム連携", "入退院連携", "更新(入院・退院・移動)データ種別C_転科 Start")

        Try
            ' The three working objects are disposed when the method leaves, on success or on
            ' exception; cliCh is reused for both the closing update and the new channel insert.
            Using cliBasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                Using cliCh As New clsRALMEVO_LORRIRIA_CH
                    Using cliHsp As New clsRALMEVO_LORRIRIA_HSP

                        ' cliBasicInfo is handed to setBasicInfo here, and its BIRTH_DT is read
                        ' later for both age calculations, so this call has to stay ahead of them.
                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, cliBasicInfo_DB, cliBasicInfo)

                        '既存の入院チャンネルを更新して終了する
                        cliCh.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        ' The old channel is addressed by the CSV patient number together with the
                        ' DB hospitalization history number and channel number.
                        cliCh.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO
                        cliCh.CH_NO = cliCh_DB.CH_NO
                        cliCh.BYOREKI_NO = getByorekiNo(cliOneCsvData.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                        ' The end channel code marks the channel as closed by a department change,
                        ' and the end outcome is taken from the CSV discharge outcome column.
                        cliCh.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept)
                        cliCh.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD

                        ' ENV_00148 decides the closing date: "0" ends the old channel on the move
                        ' date itself and "1" on the day before; any other value leaves END_DT
                        ' unset at this point.
                        Dim strDischargeDt As String = ctlEnvData.getEnv(Enum_ENV.ENV_00148)
                        If (strDischargeDt = "0") Then
                            cliCh.END_DT = cliOneCsvData.HSP_DT
                        ElseIf (strDischargeDt = "1") Then
                            ' DateTime.Parse reads HSP_DT with the current culture and throws if
                            ' it is not a date; ToString() writes the result back in that
                            ' culture's default format, time part included.
                            cliCh.END_DT = DateTime.Parse(cliOneCsvData.HSP_DT).AddDays(-1).ToString()
                        End If

                        ' The end date is never allowed before the start: with setting "1", a
                        ' channel that started on day 10 and moves on day 10 gets day 9, which is
                        ' raised back to day 10.
                        If dateCompare(cliCh_DB.START_DT, cliCh.END_DT) > 0 Then
                            cliCh.END_DT = cliCh_DB.START_DT
                        End If

                        ' The end time is copied only when ENV_00124 is "1" and the end date is
                        ' the move date itself (ENV_00148 "0").
                        If (ctlEnvData.getEnv(Enum_ENV.ENV_00124) = "1") AndAlso ctlEnvData.getEnv(Enum_ENV.ENV_00148) = "0" Then
                            cliCh.END_TIME = cliOneCsvData.HSP_TIME
                        End If

                        '年齢計算(年・月・日)
                        Dim wkAge_Year As Integer = 0                                   '退院時年齢-年
                        Dim wkAge_Month As Integer = 0                                  '退院時年齢-月
                        Dim wkAge_Day As Integer = 0                                    '退院時年齢-日

                        ' getDiffYearMonth splits the age at the channel end date into years,
                        ' months and days and returns them through the three output arguments,
                        ' which start at zero.
                        getDiffYearMonth(cliBasicInfo.BIRTH_DT, cliCh.END_DT, wkAge_Year, wkAge_Month, wkAge_Day)
                        cliCh.END_AGE = wkAge_Year.ToString()
                        cliCh.END_MONTH_AGE = wkAge_Month.ToString()
                        cliCh.END_DAY_AGE = wkAge_Day.ToString()

                        ' Days in the closing channel are counted from its DB start date to the
                        ' end date computed above, after the clamp.
                        cliCh.HSP_DAYS = getDiffHspDays(cliCh_DB.START_DT, cliCh.END_DT, False).ToString

                        ' The ward stay is closed only when the old channel records a ward code;
                        ' getWardData is queried with the same key as the channel being closed.
                        If (Not String.IsNullOrEmpty(cliCh_DB.WARD_CD)) Then
                            Dim cliwardData As ArrayList = Nothing
                            Try
                                cliwardData = getWardData(cliCh.PATIENT_NO, cliCh.HSP_HISTORY_NO, cliCh.CH_NO, pDb)

                                ' Only the first element of the returned list is updated; any
                                ' other ward rows of the channel are left as they are.
                                If cliwardData.Count > 0 Then
                                    Dim cliWardOld As datWard = CType(cliwardData(0), datWard)
                                    ' Only the key columns, the end date and the day count are
                                    ' set, so the update is addressed by patient, history, channel
                                    ' and ward serial number.
                                    Using cliWard As New clsRALMEVO_LORRIRIA_WARD
                                        cliWard.PATIENT_NO = cliWardOld.PATIENT_NO
                                        cliWard.HSP_HISTORY_NO = cliWardOld.HSP_HISTORY_NO.ToString()
                                        cliWard.CH_NO = cliWardOld.CH_NO.ToString()
                                        cliWard.WARD_SERIAL_NO = cliWardOld.WARD_SERIAL_NO.ToString()

                                        '病棟の終了日を移動元CHの終了日で更新する
                                        cliWard.WARD_END_DT = cliCh.END_DT
                                        ' Ward days run from that ward's own start date to the
                                        ' channel end date, so a ward entered partway through the
                                        ' channel counts fewer days than the channel.
                                        cliWard.WARD_DAYS = getDiffHspDays(CType(cliwardData(0), datWard).WARD_START_DT.ToString(), cliCh.END_DT, False).ToString

                                        Call setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eUpd, cliWard)
                                    End Using
                                End If
                            Finally
                                ' The list is cleared and released in Finally, so it is dropped
                                ' even if the ward update throws.
                                If (Not cliwardData Is Nothing) Then
                                    cliwardData.Clear()
                                End If
                                cliwardData = Nothing
                            End Try
                        End If

                        'MTIDOCTOR
                        cliCh.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                        ' Doctor rows are rewritten only when the CSV has a doctor code; an empty
                        ' code leaves the doctor table alone, while the channel's DOCTOR_CD is
                        ' still overwritten with the empty value.
                        If (Not String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD)) Then

                            Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                                cliDoctor.PATIENT_NO = cliCh.PATIENT_NO
                                cliDoctor.HSP_HISTORY_NO = cliCh.HSP_HISTORY_NO
                                cliDoctor.CH_NO = cliCh.CH_NO
                                ' Serial number 1 and main flag -1 are fixed, so the delete and
                                ' insert below replace the channel's first doctor row instead of
                                ' adding another.
                                cliDoctor.DOCTOR_SERIAL_NO = "1"
                                cliDoctor.MAIN_DOCTOR_FLG = "-1"
                                cliDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                cliDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT

                                ' The delete comes before the insert so that an existing row with
                                ' the same key is replaced rather than duplicated.
                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eDel, cliDoctor)
                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eIns, cliDoctor)
                            End Using
                        End If

                        'パス情報の環境設定により移動元CHの登録状況を設定する
                        If ctlEnvData.getEnv(Enum_ENV.ENV_00186) = "2" Then
                            ' With ENV_00186 set to "2" the closed channel gets the discharge
                            ' registration status; any other value gives it the inpatient status.
                            cliCh.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)
                        Else
                            cliCh.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)
                        End If

                        cliCh.ZIP_CD = cliOneCsvData.ZIP_CD
                        ' When the CSV has no area code, it is looked up from the postal code
                        ' through getAreaCd; an area code given in the CSV wins over the lookup.
                        If (String.IsNullOrEmpty(cliOneCsvData.AREA_CD)) Then
                            cliCh.AREA_CD = getAreaCd(cliCh.ZIP_CD)
                        Else
                            cliCh.AREA_CD = cliOneCsvData.AREA_CD
                        End If
                        cliCh.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                        cliCh.TELNUMBER = cliOneCsvData.TELNUMBER
                        cliCh.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                        cliCh.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                        cliCh.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3
                        cliCh.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                        cliCh.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                        cliCh.RELATION_CD = cliOneCsvData.RELATION_CD
                        ' Both check flags are converted by changeOnOff before being stored, the
                        ' same way as for the new channel below.
                        cliCh.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                        cliCh.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)

                        ' The old channel is written as an eChange update; setLendMngPattern1 then
                        ' registers its closing with the hsp index, passing the hospitalization
                        ' date and this channel's end date and discharge flag.
                        setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliCh, True)

                        '入退院統合用
                        '19　移動として移動元Ch終了
                        setLendMngPattern1(pDb, enum_HspIndex.hsp, cliCh.PATIENT_NO, cliCh.HSP_HISTORY_NO, cliCh.CH_NO, cliHsp_DB.HSP_DT, cliHsp.OUT_HSP_DT, cliCh.END_DT, cliCh.OUT_HSP_FLG)


                        ' cliCh is reset and reused for the new channel; every field the insert
                        ' needs is assigned again below.
                        cliCh.clear()

                        '現在のCH番号に1を加算した番号で、終了した入院チャンネルから派生する入院チャンネルを生成する
                        cliCh.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        cliCh.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO
                        ' The new channel number is the old one plus one, so CH_NO "2" gives "3";
                        ' CInt throws if the DB value is not numeric.
                        cliCh.CH_NO = (CInt(cliCh_DB.CH_NO) + 1).ToString()

                        cliCh.DEPT_CD = cliOneCsvData.DEPT_CD
                        ' The BYOREKI number for the new channel comes from TO_DEPT_BYOREKI_NO,
                        ' not from the BYOREKI_NO used for the old channel.
                        cliCh.BYOREKI_NO = getByorekiNo(cliOneCsvData.PATIENT_NO, cliOneCsvData.TO_DEPT_BYOREKI_NO)
                        ' The start channel code marks the new channel as opened by a department
                        ' change.
                        cliCh.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept)

                        'MTIWARD
                        cliCh.WARD_CD = cliOneCsvData.WARD_CD
                        ' A ward code in the CSV opens ward serial 1 on the new channel, starting
                        ' on the move date.
                        If (Not String.IsNullOrEmpty(cliCh.WARD_CD)) Then

                            Using cliWard As New clsRALMEVO_LORRIRIA_WARD
                                cliWard.PATIENT_NO = cliCh.PATIENT_NO
                                cliWard.HSP_HISTORY_NO = cliCh.HSP_HISTORY_NO
                                cliWard.CH_NO = cliCh.CH_NO
                                cliWard.WARD_SERIAL_NO = "1"
                                cliWard.MAIN_WARD_FLG = "-1"
                                cliWard.WARD_CD = cliOneCsvData.WARD_CD
                                cliWard.WARD_START_DT = cliOneCsvData.HSP_DT

                                ' Deleting first means an existing serial-1 row for the new
                                ' channel number is replaced rather than duplicated.
                                setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eDel, cliWard)
                                setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, cliWard)
                            End Using

                        Else

                            '移動先の病棟コードがない場合、前CHの病棟コードを引き継ぐ。
                            Dim cliwardData As ArrayList = Nothing
                            Try
                                ' Without a CSV ward code, the ward is read from the old channel
                                ' (cliCh_DB keys, not the new number); if that channel has no ward
                                ' rows, no ward row is written and WARD_CD stays empty.
                                cliwardData = getWardData(cliCh_DB.PATIENT_NO, cliCh_DB.HSP_HISTORY_NO, cliCh_DB.CH_NO, pDb)

                                If cliwardData.Count > 0 Then
                                    Dim cliWardOld As datWard = CType(cliwardData(0), datWard)

                                    Using cliWard As New clsRALMEVO_LORRIRIA_WARD
                                        cliWard.PATIENT_NO = cliCh.PATIENT_NO
                                        cliWard.HSP_HISTORY_NO = cliCh.HSP_HISTORY_NO
                                        cliWard.CH_NO = cliCh.CH_NO
                                        cliWard.WARD_SERIAL_NO = "1"
                                        cliWard.MAIN_WARD_FLG = "-1"
                                        ' Only the ward code is inherited; the start date is the
                                        ' move date, not the old ward's start.
                                        cliWard.WARD_CD = cliWardOld.WARD_CD
                                        cliWard.WARD_START_DT = cliOneCsvData.HSP_DT

                                        setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eDel, cliWard)
                                        setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, cliWard)

                                        ' The inherited code is copied back onto the channel so
                                        ' that the inserted CH row matches its ward row.
                                        cliCh.WARD_CD = cliWard.WARD_CD
                                    End Using
                                End If

                            Finally
                                If (Not cliwardData Is Nothing) Then
                                    cliwardData.Clear()
                                End If
                                cliwardData = Nothing
                            End Try
                        End If

                        'MTIDOCTOR
                        '主治医コード欄が転科後の診療科を示す
                        cliCh.DOCTOR_CD = cliOneCsvData.TO_DEPT_DOCTOR_CD
                        ' The new channel's doctor comes from the TO_DEPT_ columns, while the
                        ' attending dates are the same CSV values used for the old channel.
                        If (Not String.IsNullOrEmpty(cliCh.DOCTOR_CD)) Then

                            Using cliDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                                cliDoctor.PATIENT_NO = cliCh.PATIENT_NO
                                cliDoctor.HSP_HISTORY_NO = cliCh.HSP_HISTORY_NO
                                cliDoctor.CH_NO = cliCh.CH_NO
                                cliDoctor.DOCTOR_SERIAL_NO = "1"
                                cliDoctor.MAIN_DOCTOR_FLG = "-1"
                                cliDoctor.DOCTOR_DIV = cliOneCsvData.TO_DEPT_DOCTOR_DIV
                                cliDoctor.DOCTOR_CD = cliOneCsvData.TO_DEPT_DOCTOR_CD
                                cliDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                cliDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT

                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eDel, cliDoctor)
                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eIns, cliDoctor)
                            End Using

                        End If

                        ' The new channel always starts in the inpatient registration status,
                        ' whatever ENV_00186 says; the same value is assigned again after the age
                        ' calculation.
                        cliCh.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)
                        ' The new channel starts on the move date, while the old one ends on that
                        ' day or the day before depending on ENV_00148, so the two either share
                        ' the move day or are back to back.
                        cliCh.START_DT = cliOneCsvData.HSP_DT
                        ' The start time follows the same two settings as the old channel's end
                        ' time.
                        If (ctlEnvData.getEnv(Enum_ENV.ENV_00124) = "1") AndAlso ctlEnvData.getEnv(Enum_ENV.ENV_00148) = "0" Then
                            cliCh.START_TIME = cliOneCsvData.HSP_TIME
                        End If


                        '年齢計算(年・月・日)
                        Dim wkStartAge_Year As Integer = 0                              '転科開始時年齢-年
                        Dim wkStartAge_Month As Integer = 0                             '転科開始時年齢-月
                        Dim wkStartAge_Day As Integer = 0                               '転科開始時年齢-日

                        ' Start ages are measured at the move date, so they can differ from the
                        ' old channel's end ages by one day when ENV_00148 moved the end date
                        ' back.
                        getDiffYearMonth(cliBasicInfo.BIRTH_DT, cliOneCsvData.HSP_DT, wkStartAge_Year, wkStartAge_Month, wkStartAge_Day)
                        cliCh.START_AGE = wkStartAge_Year.ToString()
                        cliCh.START_MONTH_AGE = wkStartAge_Month.ToString()
                        cliCh.START_DAY_AGE = wkStartAge_Day.ToString()

                        cliCh.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)

                        '退院時必須項目を除くCHデータを設定する
                        cliCh.ZIP_CD = cliOneCsvData.ZIP_CD
                        If (String.IsNullOrEmpty(cliOneCsvData.AREA_CD)) Then
                            cliCh.AREA_CD = getAreaCd(cliCh.ZIP_CD)
                        Else
                            cliCh.AREA_CD = cliOneCsvData.AREA_CD
                        End If
                        cliCh.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                        cliCh.TELNUMBER = cliOneCsvData.TELNUMBER
                        cliCh.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                        cliCh.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                        cliCh.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3
                        cliCh.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                        cliCh.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                        cliCh.RELATION_CD = cliOneCsvData.RELATION_CD

                        'システム設定値
                        cliCh.OUT_HSP_FLG = "0"
                        cliCh.MAIN_DPM_FLG = "0"
                        cliCh.READMISSION_FLG = "0"

                        'NULL不許可項目(数字)
                        cliCh.END_AGE = "0"
                        ' The end ages and the day count are zero here because the new channel has
                        ' no end date yet.
                        cliCh.END_MONTH_AGE = "0"
                        cliCh.END_DAY_AGE = "0"
                        cliCh.HSP_DAYS = "0"
                        cliCh.STATURE = "0"
                        cliCh.WEIGHT = "0"
                        cliCh.TOTAL_MED_COST = "0"
                        cliCh.EXCLUDE_STATISTICS_FLG = "0"
                        cliCh.DISEASE_COUNT = "0"
                        cliCh.OPE_COUNT = "0"
                        cliCh.CARE_COUNT = "0"
                        cliCh.TEST_COUNT = "0"
                        cliCh.ASST_ITM1_COUNT = "0"
                        cliCh.ASST_ITM2_COUNT = "0"
                        cliCh.CB_COUNT = "0"
                        cliCh.EMERGENCY_COUNT = "0"
                        cliCh.OTHER_DEPT_COUNT = "0"
                        cliCh.MED_COST_COUNT = "0"
                        cliCh.CNR_REG_COUNT = "0"
                        cliCh.CNR_REG_EXPECTED_COUNT = "0"
                        cliCh.DISEASE_READMISSION_FLG = "0"
                        cliCh.PATH_COUNT = "0"

                        cliCh.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                        cliCh.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)

                        ' The insert comes after the ward and doctor rows were written with the
                        ' same incremented CH_NO, so all three share that key.
                        setInsSql_LORRIRIA_CH(pDb, False, cliCh)

                        '移動先CHに派生する入院を作成する
                        cliHsp.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        ' A fresh hospitalization object is keyed by patient and history number,
                        ' and CHANGE_DEPT_CHK "1" records that a department change took place.
                        cliHsp.HSP_HISTORY_NO = cliHsp_DB.HSP_HISTORY_NO
                        cliHsp.CHANGE_DEPT_CHK = "1"
                        ' setHspMainHspOutHsp works on the partly filled cliHsp before the eChange
                        ' update writes it; setLendMngPattern1 then registers the new channel with
                        ' the ChangeDept index, using cliHsp.OUT_HSP_DT and the new channel's
                        ' OUT_HSP_FLG of "0".
                        setHspMainHspOutHsp(pDb, cliHsp)
                        setUpdSql_LORRIRIA_HSP(pDb, False, Enum_Upd.eChange, cliHsp, True)

                        '入退院統合
                        '13　転科リソース再入院組み込み(パターン1)
                        setLendMngPattern1(pDb, enum_HspIndex.ChangeDept, cliCh.PATIENT_NO, cliCh.HSP_HISTORY_NO, cliCh.CH_NO, cliHsp_DB.HSP_DT, cliHsp.OUT_HSP_DT, cliCh.END_DT, cliCh.OUT_HSP_FLG)

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Rethrown unchanged, as in the check method, so the original stack trace is kept.
            Throw
        End Try

    End Sub

End Class
