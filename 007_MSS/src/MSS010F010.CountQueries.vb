Partial Public Class MSS010F010
    Inherits MSS000F010

#Region "入院中患者数取得"
    ''' <summary>
    ''' 退院患者数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getOutHspPatientCnt(ByVal pDb As TELREMEX.clsDB, _
                                        ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "退院患者数取得 Start")

        ' Each count method here follows the same steps on the shared pDb object: set the SQL
        ' text, declare each parameter's type, bind its value, then run the query into a
        ' DataTable. This one counts LORRIRIA_HSP rows whose OUT_HSP_DT equals basicDt as bound,
        ' so only rows with exactly that stored value match.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_HSP" & _
                         " WHERE OUT_HSP_DT    = @BASIC_DT1", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT1" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT1", basicDt)

            ' SQL実行
            Dim cnt As Integer
            ' cnt is declared before the Using block so its value is still there after the
            ' DataTable is disposed at End Using.
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)

            End Using

            ' A COUNT query with no GROUP BY returns exactly one row, so Rows(0) exists once the
            ' query has run. If the CNT text does not parse as an Integer, TryParse leaves cnt at
            ' 0, and 0 is returned.
            Return cnt

        Catch ex As Exception
            ' Rethrows the same exception so the caller sees the original stack trace. This method
            ' does not log it or recover from it.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 死亡患者数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getDeathPatientCnt(ByVal pDb As TELREMEX.clsDB, _
                                        ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "死亡患者数取得 Start")

        ' Counts death records dated basicDt whose patient also has an admission row in
        ' LORRIRIA_HSP and whose outcome code maps, through MTM_OUT_HSP_OUTCOME, to the deceased
        ' fixed code. The admission join uses PATIENT_NO alone. A patient with several admission
        ' rows carrying that outcome is counted once per such row.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(LORRIRIA_DEATH.PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_DEATH INNER JOIN LORRIRIA_HSP ON" & _
                         " LORRIRIA_DEATH.PATIENT_NO            = LORRIRIA_HSP.PATIENT_NO INNER JOIN MTM_OUT_HSP_OUTCOME ON " & _
                         " LORRIRIA_HSP.OUT_HSP_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                         " WHERE" & _
                         "     LORRIRIA_DEATH.DEATH_DT              = @BASIC_DT1 AND" & _
                         " MTM_OUT_HSP_OUTCOME.FIXED_CD    = @FIXED_CD", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT1" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' @FIXED_CD is typed as an integer and compared with MTM_OUT_HSP_OUTCOME.FIXED_CD, not
            ' with the outcome code stored on the admission row.
            pDb.setParamDa("@FIXED_CD" _
                         , clsDB.Enum_dbType.dbInt)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT1", basicDt)
            ' Binding the Decease constant keeps deaths whose admission ended with any other
            ' outcome out of the count, even when their death date matches.
            pDb.setValDa("@FIXED_CD", clsConst.Enum_DiscchargeOutcome_Fix1.Decease, False)

            ' The result is read the same way as in the other count methods, so a parse failure
            ' still yields 0.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of joined rows, which may differ from the number of distinct
            ' patients when the joins fan out.
            Return cnt

        Catch ex As Exception
            ' As in the other methods, any database or parse exception goes straight to the caller
            ' after the debug start log.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 入院患者数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getHspOutHspPatientCnt(ByVal pDb As TELREMEX.clsDB) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "入院中患者数取得 Start")

        ' Counts every LORRIRIA_HSP row with no discharge date, which means admissions still open.
        ' No parameter is declared or bound because the SQL takes none.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_HSP" & _
                         " WHERE OUT_HSP_DT  IS NULL", False)

            ' The count covers all open admission rows, whatever the base date.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' A patient with more than one open admission row would add one per row, because
            ' COUNT(PATIENT_NO) counts rows and not distinct patients.
            Return cnt

        Catch ex As Exception
            ' Rethrows unchanged, as in the other methods.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 誕生日入院患者数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getBirthPatientCnt(ByVal pDb As TELREMEX.clsDB) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "誕生日入院患者数取得 Start")

        ' Counts open admissions whose patient's birth month and day equal the month and day of
        ' the base date. Year is ignored.
        Try
            ' Unlike the other methods, the base date comes from the screen label
            ' lbl014MSS010F010, not from a parameter. If that text does not parse, TryParse leaves
            ' basicDt at the default Date value and the query still runs with it.
            Dim basicDt As Date

            ' 基準日取得(画面項目から取得)
            Date.TryParse(Me.lbl014MSS010F010.Text, basicDt)

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(QUAVOTEC_BASICINFO.PATIENT_NO) AS CNT" & _
                         " FROM QUAVOTEC_BASICINFO INNER JOIN LORRIRIA_HSP ON" & _
                         "   QUAVOTEC_BASICINFO.PATIENT_NO  = LORRIRIA_HSP.PATIENT_NO" & _
                         " WHERE" & _
                         "     OUT_HSP_DT  IS NULL AND" & _
                         " SUBSTRING(CONVERT(NVARCHAR,BIRTH_DT,112),5,4)    = SUBSTRING(CONVERT(NVARCHAR,@BASIC_DT2,112),5,4)", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT2" _
                          , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT2", basicDt)

            ' In the WHERE clause, CONVERT with style 112 renders a date as yyyymmdd text, and
            ' SUBSTRING from position 5 for 4 characters keeps the mmdd part. Both sides are
            ' reduced to mmdd before they are compared.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of joined patient and admission rows that match.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

#End Region

#Region "診療録等の未整理件数取得"
    ''' <summary>
    ''' 貸出中の診療録数数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getNotBackRecordCnt(ByVal pDb As TELREMEX.clsDB) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "貸出中診療録数取得 Start")

        ' Counts LORRIRIA_LEND rows for the medical record lend item that have no BACK_DT, so
        ' every loan not yet returned counts, however old it is.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_LEND" & _
                         " WHERE" & _
                         "     LENDITEM_CD = @LENDITEM_CD AND" & _
                         " BACK_DT     IS NULL", False)

            ' パラメーター設定
            pDb.setParamDa("@LENDITEM_CD" _
                         , clsDB.Enum_dbType.dbNVarChar)

            ' バインド変数設定
            pDb.setValDa("@LENDITEM_CD", clsConst.Enum_Lenditem.MedicalRecord)

            ' No date parameter is involved, so the result is the same whatever base date the
            ' screen shows.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns one per open loan row, so a patient with two open record loans counts twice.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 未納診療録数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getMinouRecordCnt(ByVal pDb As TELREMEX.clsDB, _
                                      ByVal basicDtFrom As Date, _
                                      ByVal basicDtTo As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "未納診療録数取得 Start")

        ' unitCd takes the management unit configured for the medical record lend item and decides
        ' which count SQL runs below.
        Dim unitCd As String = String.Empty
        ' env is read only in the department-unit branch.
        Dim env As String
        ' unitCd is declared outside the Try so it stays String.Empty when the lookup finds
        ' nothing.
        Try

            ' 管理単位CDを取得
            pDb.setSQLDa(" SELECT UNIT_CD" & _
                         " FROM MTM_LENDITEM" & _
                         " WHERE LENDITEM_CD = @LENDITEM_CD", False)

            ' パラメーター設定
            pDb.setParamDa("@LENDITEM_CD" _
                         , clsDB.Enum_dbType.dbNVarChar)

            ' バインド変数設定
            pDb.setValDa("@LENDITEM_CD", clsConst.Enum_Lenditem.MedicalRecord)

            ' SQL実行し管理単位CDを取得する
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' The guard is needed because MTM_LENDITEM may have no row for the item. Rows(0)
                ' on an empty DataTable would throw.
                If dt.Rows.Count > 0 Then
                    ' Only the first row's UNIT_CD is used if more than one row comes back.
                    unitCd = dt.Rows(0).Item("UNIT_CD").ToString
                End If
            End Using

            ' The SQL depends on the management unit of the record lend item. When MTM_LENDITEM
            ' has no row for RecordLend, unitCd stays empty and falls to Case Else, which returns
            ' 0 without running any count.
            Select Case unitCd

                ' CStr turns the unit constant into text so it can be compared with the string
                ' read from UNIT_CD. In this patient-unit case the record row is the patient-level
                ' one (LORRIRIA_LENDITM.HSP_HISTORY_NO 0, CH_NO 0). It is joined to admission
                ' history 1 only, so the discharge range is tested against that admission's
                ' OUT_HSP_DT.
                Case CStr(clsConst.Enum_LendUnit.Each_Patient)

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON" & _
                                 " LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO" & _
                                 " WHERE" & _
                                 "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                 " RECORD_RECEIPT_DT           IS NULL AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = 0 AND" & _
                                 " LORRIRIA_HSP.HSP_HISTORY_NO      = 1 AND" & _
                                 " CH_NO                       = 0", False)

                ' Admission unit joins each record row to its own admission by PATIENT_NO and
                ' HSP_HISTORY_NO. CH_NO = 0 keeps admission-level rows, so department-level rows
                ' are excluded.
                Case CStr(clsConst.Enum_LendUnit.Each_Hosp)

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO" & _
                                 " WHERE" & _
                                 "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                 " RECORD_RECEIPT_DT           IS NULL AND" & _
                                 " CH_NO                       = 0", False)

                ' Department unit needs a second setting, environment entry 26, to choose which
                ' date column the range is applied to.
                Case CStr(clsConst.Enum_LendUnit.Each_Dept)

                    ' 環境データ取得
                    env = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00026)

                    ' env is compared as text with the two MSSCommonConst values, and no other
                    ' value is accepted.
                    Select Case env

                        ' In this branch the record row is joined to admission and department rows
                        ' on all three keys, and the range is applied to the admission's
                        ' OUT_HSP_DT. Every department of a discharged admission whose record is
                        ' unreceived is counted.
                        Case MSS.MSSCommonConst.COMMON_ENV_26_1   ' 入院基準

                            ' SQL作成 
                            pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                         " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON" & _
                                         "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO AND" & _
                                         " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO INNER JOIN LORRIRIA_CH ON" & _
                                         "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO AND" & _
                                         " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO AND" & _
                                         " LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                         " WHERE" & _
                                         "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                         " RECORD_RECEIPT_DT           IS NULL", False)

                        ' Same joins as the admission-basis branch, but the range is applied to
                        ' END_DT instead of OUT_HSP_DT. A department closed within the range
                        ' counts even if the admission is still open.
                        Case MSS.MSSCommonConst.COMMON_ENV_26_2   ' 終了基準

                            ' SQL作成 
                            pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                         " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON  " & _
                                         "   LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO AND" & _
                                         " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO INNER JOIN LORRIRIA_CH ON  " & _
                                         "   LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO AND" & _
                                         " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO AND" & _
                                         " LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                         " WHERE" & _
                                         "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                         " RECORD_RECEIPT_DT           IS NULL", False)

                        ' Any other value of environment entry 26 ends the method here.
                        Case Else
                            ' Returning here skips both the date parameters and the count query,
                            ' so 0 means that no count ran.
                            Return 0

                    End Select

                ' This covers an empty unitCd as well as any unit code other than the three
                ' listed.
                Case Else

                    ' Returns 0 before the date parameters are declared or bound.
                    Return 0

            End Select

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT3_FROM" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' Every branch that reaches this point uses both @BASIC_DT3_FROM and @BASIC_DT3_TO, so
            ' these declarations serve whichever SQL was chosen. They are declared only after
            ' setSQLDa has run for the chosen branch.
            pDb.setParamDa("@BASIC_DT3_TO" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT3_FROM", basicDtFrom)
            ' BETWEEN includes both ends. With a from date equal to the to date, only that one
            ' day's values match.
            pDb.setValDa("@BASIC_DT3_TO", basicDtTo)

            ' Reading the count works the same way for all three unit branches.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the count of unreceived record rows for the chosen unit and date basis.
            Return cnt

        Catch ex As Exception
            ' Rethrows, so the outer Try does not turn a failed lookup into 0.
            Throw

        End Try

    End Function

#End Region

#Region "ｻﾏﾘｰ関連件数処理"
    ''' <summary>
    ''' 未作成サマリ数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDtFrom">基準日(from)</param>
    ''' <param name="basicDtTo">基準日(to)</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getNotMakeSummaryCnt(ByVal pDb As TELREMEX.clsDB, _
                                        ByVal basicDtFrom As Date, _
                                        ByVal basicDtTo As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "未作成サマリ数取得 Start")

        ' The unmade-summary count looks only at department-level rows (CH_NO <> 0) whose
        ' SUMMARY_RECEIPT_DT is still empty, within the from-to range.
        Try
            ' env keeps the summary basis setting as text so it can be compared with the CStr form
            ' of each constant.
            Dim env As String

            ' 環境データ取得(サマリ基準)
            env = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00027)

            ' Environment setting 27 picks the date basis for the unmade-summary count. 27_1 and
            ' 27_3 use the discharge date, 27_2 uses END_DT, and any other value returns 0 without
            ' querying.
            Select Case env

                ' Counts every unreceived department summary whose admission was discharged within
                ' the range, whatever the department's role.
                Case CStr(clsConst.Enum_SummaryMakeRetDt.AllDpmOut) ' 入力基準

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO INNER JOIN LORRIRIA_CH ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO AND" & _
                                 " LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                 " WHERE" & _
                                 "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                 " SUMMARY_RECEIPT_DT          IS NULL AND" & _
                                 " LORRIRIA_LENDITM.CH_NO           <> 0", False)

                ' Uses the department END_DT, so the range picks departments closed in the period
                ' even when the admission has not been discharged.
                Case CStr(clsConst.Enum_SummaryMakeRetDt.AllDpmEnd)

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO INNER JOIN LORRIRIA_CH ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO AND" & _
                                 " LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                 " WHERE" & _
                                 "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                 " SUMMARY_RECEIPT_DT          IS NULL AND" & _
                                 " LORRIRIA_LENDITM.CH_NO           <> 0", False)

                ' Like the discharge-basis branch, but it adds the MAIN_DPM_FLG filter, so only
                ' departments flagged as main are counted.
                Case CStr(clsConst.Enum_SummaryMakeRetDt.MainDpmEnd)  ' 主科基準

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(LORRIRIA_LENDITM.PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM INNER JOIN LORRIRIA_HSP ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_HSP.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_HSP.HSP_HISTORY_NO INNER JOIN LORRIRIA_CH ON" & _
                                 "     LORRIRIA_LENDITM.PATIENT_NO      = LORRIRIA_CH.PATIENT_NO AND" & _
                                 " LORRIRIA_LENDITM.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO AND" & _
                                 " LORRIRIA_LENDITM.CH_NO           = LORRIRIA_CH.CH_NO" & _
                                 " WHERE" & _
                                 "     OUT_HSP_DT                  BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                                 " MAIN_DPM_FLG                = @MAIN_DPM_FLG AND" & _
                                 " SUMMARY_RECEIPT_DT          IS NULL AND" & _
                                 " LORRIRIA_LENDITM.CH_NO           <> 0", False)

                    ' パラメーター設定
                    pDb.setParamDa("@MAIN_DPM_FLG" _
                                 , clsDB.Enum_dbType.dbInt)

                    ' バインド変数設定
                    pDb.setValDa("@MAIN_DPM_FLG" _
                               , clsConst.Enum_CheckBox_Flg.CheckOn _
                               , False)

                ' Any other environment value, including one the constants do not list, is treated
                ' as having no summary basis.
                Case Else

                    ' Returns 0 before any date parameter is set up or any query runs.
                    Return 0

            End Select

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT3_FROM" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' The range parameters are shared by all three SQL texts. In the main-department
            ' branch they are declared after @MAIN_DPM_FLG, so that branch carries three
            ' parameters.
            pDb.setParamDa("@BASIC_DT3_TO" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT3_FROM", basicDtFrom)
            ' Both ends are inclusive under BETWEEN.
            pDb.setValDa("@BASIC_DT3_TO", basicDtTo)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of department rows found for the chosen basis.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

#End Region

#Region "登録未完成科歴数取得"

    ''' <summary>
    ''' Counts department histories ended within the from-to range whose registration is neither
    ''' Miman nor Kanryo. BETWEEN includes both end dates.
    ''' </summary>
    Private Function getNotRegChCnt(ByVal pDb As TELREMEX.clsDB, _
                                    ByVal basicDtFrom As Date, _
                                    ByVal basicDtTo As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "登録未完成科歴数取得 Start")

        ' Because of the LEFT JOIN, a department history whose REG_STATUS_CD has no master row
        ' gets a NULL FIXED_CD1. A NULL makes both <> tests unknown in SQL, so the IS NULL branch
        ' is what lets such rows be counted.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_CH LEFT JOIN MTM_REG_STATUS ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                         " WHERE" & _
                         "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                         " ((     FIXED_CD1   <> @FIXED_CD1 AND FIXED_CD1   <> @FIXED_CD1_2 ) OR " & _
                         " FIXED_CD1   IS NULL )", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT3_FROM" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' The range is applied to the department END_DT, so histories with no END_DT never
            ' fall inside it.
            pDb.setParamDa("@BASIC_DT3_TO" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' Both status codes are typed as NVarChar to match the text column FIXED_CD1.
            pDb.setParamDa("@FIXED_CD1" _
                         , clsDB.Enum_dbType.dbNVarChar)
            ' A second parameter is needed because each status is excluded separately inside the
            ' AND.
            pDb.setParamDa("@FIXED_CD1_2" _
                         , clsDB.Enum_dbType.dbNVarChar)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT3_FROM", basicDtFrom)
            ' The from and to values are bound after all four parameters are declared, in the same
            ' order the other methods use.
            pDb.setValDa("@BASIC_DT3_TO", basicDtTo)
            ' Rows whose fixed status equals this first value are left out of the count.
            pDb.setValDa("@FIXED_CD1", clsConst.Enum_RegStatus_Fix1.Hsp)
            ' Rows whose fixed status equals this second value are left out as well, so only rows
            ' matching neither, or with no status, remain.
            pDb.setValDa("@FIXED_CD1_2", clsConst.Enum_RegStatus_Fix1.RegFinish)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of department history rows, not distinct patients.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

#End Region

#Region "病名未登録科歴数取得"

    ''' <summary>
    ''' Counts department histories ended within the range that have no disease registered, meaning
    ''' a count of zero or NULL.
    ''' </summary>
    Private Function getNotDiseaseChCnt(ByVal pDb As TELREMEX.clsDB, _
                                        ByVal basicDtFrom As Date, _
                                        ByVal basicDtTo As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "病名未登録科歴数取得 Start")

        ' Uses the same LEFT JOIN and NULL handling as the registration-incomplete count, but
        ' excludes only one status value. Rows with the other finished status can still count here
        ' if they have no disease registered.
        Try

            ' SQL作成 
            ' DISEASE_COUNTがNULLの場合も対象とする
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_CH LEFT JOIN MTM_REG_STATUS ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                         " WHERE" & _
                         "     END_DT                      BETWEEN @BASIC_DT3_FROM AND @BASIC_DT3_TO AND" & _
                         " (" & _
                         "			DISEASE_COUNT	= 0" & _
                         "		OR  DISEASE_COUNT	IS NULL " & _
                         ") AND" & _
                         " (     FIXED_CD1		<> @FIXED_CD1 OR " & _
                         " FIXED_CD1		IS NULL )", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT3_FROM" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' Both range ends are inclusive and apply to the department END_DT.
            pDb.setParamDa("@BASIC_DT3_TO" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' Only one status parameter is declared, matching the single <> test in the SQL.
            pDb.setParamDa("@FIXED_CD1" _
                         , clsDB.Enum_dbType.dbNVarChar)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT3_FROM", basicDtFrom)
            ' The range values are bound in the same order as in the other range methods.
            pDb.setValDa("@BASIC_DT3_TO", basicDtTo)
            ' Histories with this fixed status are excluded. NULL-status rows are kept through the
            ' IS NULL branch.
            pDb.setValDa("@FIXED_CD1", clsConst.Enum_RegStatus_Fix1.Hsp)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of qualifying department history rows.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

#End Region

#Region "登録完了科歴数取得"

    ''' <summary>
    ''' Counts department histories whose registration was finished on the base date with status
    ''' Kanryo.
    ''' </summary>
    Private Function getRegFinishedChCnt(ByVal pDb As TELREMEX.clsDB, _
                                         ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "登録完了科歴数取得 Start")

        ' Here FIXED_CD1 is tested with =. A NULL from the LEFT JOIN never satisfies it, so
        ' histories without a matching status master row are never counted, and the join acts as
        ' an inner join.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_CH LEFT JOIN MTM_REG_STATUS ON LORRIRIA_CH.REG_STATUS_CD         = MTM_REG_STATUS.REG_STATUS_CD" & _
                         " WHERE" & _
                         "     REG_FINISHED_DT = @BASIC_DT4 AND FIXED_CD1       = @FIXED_CD1", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT4" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' FIXED_CD1 is typed NVarChar, as in the other registration queries.
            pDb.setParamDa("@FIXED_CD1" _
                         , clsDB.Enum_dbType.dbNVarChar)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT4", basicDt)
            ' Only histories whose status maps to this fixed code and whose REG_FINISHED_DT equals
            ' basicDt are counted.
            pDb.setValDa("@FIXED_CD1", clsConst.Enum_RegStatus_Fix1.RegFinish)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of department history rows completed on the base date.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

#End Region

#Region "受付科数に関する処理"
    ''' <summary>
    ''' 診療録受領数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getRecordReceiptCnt(ByVal pDb As TELREMEX.clsDB, _
                                         ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "診療録受領数取得 Start")

        ' unitCd stays empty if MTM_LENDITEM has no row for the medical record item, and that
        ' leads to the Case Else return of 0.
        Dim unitCd As String = String.Empty
        ' The same two-step flow as the unreturned-record count: read the unit code first, then
        ' pick one of three SQL texts that share one date parameter.
        Try

            ' 管理単位CDを取得
            pDb.setSQLDa(" SELECT UNIT_CD" & _
                         " FROM MTM_LENDITEM" & _
                         " WHERE LENDITEM_CD = @LENDITEM_CD", False)

            ' パラメーター設定
            pDb.setParamDa("@LENDITEM_CD" _
                         , clsDB.Enum_dbType.dbNVarChar)

            ' バインド変数設定
            pDb.setValDa("@LENDITEM_CD", clsConst.Enum_Lenditem.MedicalRecord)

            ' SQL実行し管理単位CDを取得する
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' Without this check, Rows(0) would throw on an empty lookup result.
                If dt.Rows.Count > 0 Then
                    ' ToString turns the UNIT_CD value into text for the CStr comparisons below.
                    unitCd = dt.Rows(0).Item("UNIT_CD").ToString
                End If
            End Using

            ' The record level is told apart by the key columns. Patient unit means HSP_HISTORY_NO
            ' = 0, admission unit means HSP_HISTORY_NO > 0 with CH_NO = 0, and department unit
            ' means CH_NO > 0. An unknown or missing unit code returns 0.
            Select Case unitCd

                ' Counts patient-level rows received on basicDt, identified by HSP_HISTORY_NO = 0.
                Case CStr(clsConst.Enum_LendUnit.Each_Patient)

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM" & _
                                 " WHERE" & _
                                 "     RECORD_RECEIPT_DT   = @BASIC_DT4 AND" & _
                                 " HSP_HISTORY_NO      = 0", False)

                ' Counts admission-level rows received on basicDt. HSP_HISTORY_NO > 0 leaves out
                ' patient-level rows, and CH_NO = 0 leaves out department rows.
                Case CStr(clsConst.Enum_LendUnit.Each_Hosp)

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM" & _
                                 " WHERE" & _
                                 "     RECORD_RECEIPT_DT   = @BASIC_DT4 AND" & _
                                 " HSP_HISTORY_NO  > 0 AND" & _
                                 " CH_NO      = 0", False)

                ' Counts department-level rows received on basicDt. Any row with CH_NO > 0
                ' qualifies, whatever its admission number.
                Case CStr(clsConst.Enum_LendUnit.Each_Dept)

                    ' SQL作成 
                    pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                                 " FROM LORRIRIA_LENDITM" & _
                                 " WHERE" & _
                                 "     RECORD_RECEIPT_DT   = @BASIC_DT4 AND" & _
                                 " CH_NO           > 0", False)

                ' A missing or unrecognized unit code means no receipt count is taken.
                Case Else
                    ' Returns 0 before @BASIC_DT4 is declared, so the lookup query is the only one
                    ' that ran.
                    Return 0

            End Select

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT4" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT4", basicDt)

            ' The date parameter was declared after the SQL was chosen, and reading the result
            ' works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the receipt count for the configured record level.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function
#End Region

#Region "サマリ数取得"
    ''' <summary>
    ''' サマリ作成数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getMakeSummaryCnt(ByVal pDb As TELREMEX.clsDB, _
                                        ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "サマリ作成数数取得 Start")

        ' Counts every LORRIRIA_LENDITM row whose summary receipt date equals basicDt, with no
        ' filter on HSP_HISTORY_NO or CH_NO and no unit lookup.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_LENDITM" & _
                         " WHERE" & _
                         "     SUMMARY_RECEIPT_DT   = @BASIC_DT4", False)

            ' パラメーター設定
            pDb.setParamDa("@BASIC_DT4" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@BASIC_DT4", basicDt)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of summary receipts recorded for the base date.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

#End Region

#Region "貸出返却数"
    ''' <summary>
    ''' 診療録貸出数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getRecordLendCnt(ByVal pDb As TELREMEX.clsDB, _
                                      ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "診療録貸出数取得 Start")

        ' Counts medical record loans issued on basicDt. Loans of other lend items are excluded by
        ' LENDITEM_CD.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_LEND" & _
                         " WHERE" & _
                         "     LENDITEM_CD     = @LENDITEM_CD AND" & _
                         " ISSUE_DT        = @BASIC_DT4", False)

            ' パラメーター設定
            pDb.setParamDa("@LENDITEM_CD" _
                         , clsDB.Enum_dbType.dbNVarChar)
            ' The item code and the issue date are both bound as parameters, not written into the
            ' SQL text.
            pDb.setParamDa("@BASIC_DT4" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@LENDITEM_CD", clsConst.Enum_Lenditem.MedicalRecord)
            ' ISSUE_DT must equal the bound value exactly.
            pDb.setValDa("@BASIC_DT4", basicDt)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of loan rows issued on the base date, whether or not they have
            ' since been returned.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 診療録返却数取得
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Private Function getRecordBackCnt(ByVal pDb As TELREMEX.clsDB, _
                                     ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "診療録返却数取得 Start")

        ' Counts medical record loans whose BACK_DT equals basicDt. This mirrors the lend count,
        ' with the return date in place of the issue date.
        Try

            ' SQL作成 
            pDb.setSQLDa(" SELECT COUNT(PATIENT_NO) AS CNT" & _
                         " FROM LORRIRIA_LEND WHERE" & _
                         "     LENDITEM_CD     = @LENDITEM_CD AND" & _
                         " BACK_DT         = @BASIC_DT4", False)

            ' パラメーター設定
            pDb.setParamDa("@LENDITEM_CD" _
                         , clsDB.Enum_dbType.dbNVarChar)
            ' The date parameter is typed DateTime, like every other date parameter in this class.
            pDb.setParamDa("@BASIC_DT4" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setValDa("@LENDITEM_CD", clsConst.Enum_Lenditem.MedicalRecord)
            ' Loans still open have a NULL BACK_DT, which never equals the bound value, so they
            ' are not counted.
            pDb.setValDa("@BASIC_DT4", basicDt)

            ' Reading the result works the same way as in the other count methods.
            Dim cnt As Integer

            ' SQLの実行
            Using dt As New DataTable

                ' SQL実行
                pDb.execQueryDa(dt)

                ' データ取得
                Integer.TryParse(dt.Rows(0).Item("CNT").ToString, cnt)
            End Using

            ' Returns the number of records returned on the base date.
            Return cnt

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function
#End Region

#Region "入退院患者ワークテーブル"

#Region "入院住所患者数"
    ''' <summary>
    ''' 入院患者ワークテーブル登録
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>処理件数(0:失敗 0以上:成功)</returns>
    ''' <remarks></remarks>
    Private Function sqlIns_HspPatientCnt(ByVal pDb As TELREMEX.clsDB, _
                                       ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
            System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "入院患者ワークテーブル登録 Start")

        ' Unlike the count methods, this one uses setSQL, setParam, setVal and execNonQuery. It
        ' copies PATIENT_NO and HSP_HISTORY_NO of each admission dated basicDt into
        ' MTT_SEARCH_RESULT, tagged with the user code and a search number.
        Try

            ' SQL作成 
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT(" & _
                       " USER_CD," & _
                       "SEARCH_NO," & _
                       "PATIENT_NO," & _
                       "HSP_HISTORY_NO," & _
                       "LASTUPDUSER_CD," & _
                       "LASTUPD_DT)" & _
                       " SELECT " & _
                       " @USER_CD," & _
                       "@SEARCH_NO," & _
                       "PATIENT_NO," & _
                       "HSP_HISTORY_NO," & _
                       "@USER_CD," & _
                       "@LASTUPD_DT" & _
                       " FROM LORRIRIA_HSP WHERE" & _
                       " HSP_DT    = @BASIC_DT1", False)

            ' パラメーター設定
            pDb.setParam("@BASIC_DT1" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' @USER_CD is declared once but appears twice in the SELECT list.
            pDb.setParam("@USER_CD" _
                          , clsDB.Enum_dbType.dbNVarChar)
            ' @SEARCH_NO is an integer column value that separates this row set from others the
            ' same user writes.
            pDb.setParam("@SEARCH_NO" _
                          , clsDB.Enum_dbType.dbInt)
            ' @LASTUPD_DT is typed DateTime and written into every inserted row.
            pDb.setParam("@LASTUPD_DT" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setVal("@BASIC_DT1" _
                        , basicDt)
            ' The same user code fills both USER_CD and LASTUPDUSER_CD.
            pDb.setVal("@USER_CD" _
                       , _userID)
            ' Search number 11 marks the admission rows and 12 marks the discharge rows. Readers
            ' of MTT_SEARCH_RESULT tell the two sets apart by this value for the same user.
            pDb.setVal("@SEARCH_NO" _
                        , Enum_SearchNo.HspPatient)
            ' LASTUPD_DT is stamped with the local clock at insert time, not with the base date.
            pDb.setVal("@LASTUPD_DT" _
                        , Date.Now)

            ' SQLの実行
            Dim result As Integer = _
                 pDb.execNonQuery()

            ' Returns whatever execNonQuery reports for the INSERT...SELECT. No rows are deleted
            ' first, so existing MTT_SEARCH_RESULT rows are left as they are.
            Return result

        Catch ex As Exception
            ' Rethrows, so a failed insert reaches the caller as an exception rather than as a
            ' returned count.
            Throw

        End Try

    End Function
#End Region

#Region "退院患者数の管理"
    ''' <summary>
    ''' 退院患者ワークテーブル登録
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="basicDt">基準日</param>
    ''' <returns>処理件数(0:失敗 0以上:成功)</returns>
    ''' <remarks></remarks>
    Private Function sqlIns_OutHspPatientCnt(ByVal pDb As TELREMEX.clsDB, _
                                       ByVal basicDt As Date) As Integer

        ' 処理開始ログ出力
        log(TELREMEX.clsSysMst.logLevel.DBG, _
                           System.Reflection.MethodBase.GetCurrentMethod.Name, _
                           "退院患者ワークテーブル登録 Start")

        ' Same INSERT...SELECT as the admission version, but it selects admissions whose
        ' OUT_HSP_DT equals basicDt and tags them with the discharge search number.
        Try

            ' SQL作成 
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT(" & _
                        " USER_CD," & _
                       "SEARCH_NO," & _
                       "PATIENT_NO," & _
                       "HSP_HISTORY_NO," & _
                       "LASTUPDUSER_CD," & _
                       "LASTUPD_DT)" & _
                       " SELECT " & _
                       " @USER_CD," & _
                       "@SEARCH_NO," & _
                       "PATIENT_NO," & _
                       "HSP_HISTORY_NO," & _
                       "@USER_CD," & _
                       "@LASTUPD_DT" & _
                       " FROM LORRIRIA_HSP WHERE" & _
                       " OUT_HSP_DT    = @BASIC_DT1", False)

            ' パラメーター設定
            pDb.setParam("@BASIC_DT1" _
                         , clsDB.Enum_dbType.dbDateTime)
            ' @USER_CD fills both USER_CD and LASTUPDUSER_CD, as in the admission insert.
            pDb.setParam("@USER_CD" _
                          , clsDB.Enum_dbType.dbNVarChar)
            ' The search number is the only column value that tells these rows apart from the
            ' admission rows inserted for the same user.
            pDb.setParam("@SEARCH_NO" _
                          , clsDB.Enum_dbType.dbInt)
            ' LASTUPD_DT is declared as DateTime, like the base date parameter.
            pDb.setParam("@LASTUPD_DT" _
                         , clsDB.Enum_dbType.dbDateTime)

            ' バインド変数設定
            pDb.setVal("@BASIC_DT1" _
                        , basicDt)
            ' _userID is the same user code used by the admission insert, so both row sets belong
            ' to one user.
            pDb.setVal("@USER_CD" _
                       , _userID)
            ' OutHspPatient marks these rows as discharge results.
            pDb.setVal("@SEARCH_NO" _
                          , Enum_SearchNo.OutHspPatient)
            ' The timestamp comes from the local clock at insert time, not from basicDt.
            pDb.setVal("@LASTUPD_DT" _
                       , Date.Now)

            ' SQLの実行
            Dim result As Integer = _
                 pDb.execNonQuery()

            ' Returns whatever execNonQuery reports for the insert.
            Return result

        Catch ex As Exception
            ' Rethrows the original exception.
            Throw

        End Try

    End Function
#End Region

#End Region

End Class
