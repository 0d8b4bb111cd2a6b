' Writes one imported surgery-interface record, a surgery, test or treatment row, to the database,
' choosing the path by the record's INFO_DIV. The same steps run on each path inside one
' transaction on the caller's clsDB. A "B" record first deletes the existing row. The row is then
' inserted, or updated instead if an environment flag enables a duplicate lookup and that lookup
' finds a match. The rows can then be re-sorted, the matching count on the chart row is refreshed,
' and the transaction is committed; SQL errors roll back and come back as a status code, while
' other errors roll back and are rethrown.
Option Strict Off
Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsSysMst

Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports XCM.clsInterface

Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

#Region "1.11. 重複治療処置取得[getLORRIRIA_CARE]"
    ''' <summary>
    ''' 重複治療処置取得
    ''' </summary>
    Private Function getLORRIRIA_CARE(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal icd9Cmcd As String, ByVal careDt As String, ByVal careDiv As String, Optional ByVal pDb As clsDB = Nothing) As ArrayList
        ' Looks up existing treatment rows that match the six keys and returns a list of datCARE
        ' objects holding only CARE_SERIAL_NO. exeCareSQL uses it only to test whether the list is
        ' empty, which picks update over insert.
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】重複治療処置取得 Start")

        '=====================================================
        '内部変数定義
        '=====================================================
        Dim cliDb As clsDB = Nothing

        getLORRIRIA_CARE = Nothing

        Try

            ' When the caller passes its clsDB, the lookup runs on that same object, and so inside
            ' the caller's open transaction. Without one, a fresh clsDB is built from the system
            ' configuration, and the Finally block disposes of it.
            If Not pDb Is Nothing Then
                cliDb = pDb
            Else
                cliDb = New clsDB(clsSysMst.ctlConfigData, False)
            End If


            ' All six keys must match exactly. The rows come back highest CARE_SERIAL_NO first, so
            ' element 0 of the result, when present, holds the largest existing serial for that
            ' key set.
            cliDb.setSQL(" SELECT  CARE_SERIAL_NO  FROM LORRIRIA_CARE  WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO AND ICD9CM_CD       = @ICD9CM_CD AND CARE_DT         = @CARE_DT AND CARE_DIV        = @CARE_DIV ORDER BY  CARE_SERIAL_NO DESC ", False)

            ' Each parameter's type is declared before its value is set. Every value arrives as a
            ' String, including the integer and date keys, and is handed to clsDB as it stands.
            cliDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDb.setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDb.setParam("@CARE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            cliDb.setParam("@CARE_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            cliDb.setVal("@PATIENT_NO", patientNo)
            cliDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            cliDb.setVal("@CH_NO", chNo)
            cliDb.setVal("@ICD9CM_CD", icd9Cmcd)
            cliDb.setVal("@CARE_DT", careDt)
            cliDb.setVal("@CARE_DIV", careDiv)

            ' The list is created just before the query, and execQuery fills it in place with one
            ' datCARE per row. An empty list means no matching treatment exists.
            getLORRIRIA_CARE = New ArrayList

            cliDb.execQuery(GetType(datCARE), getLORRIRIA_CARE, True)
        Catch ex As Exception
            Throw
        Finally
            ' Only a clsDB created here is disposed; a caller-supplied one must stay open because
            ' the caller's transaction still uses it.
            If pDb Is Nothing Then
                If Not (cliDb Is Nothing) Then
                    cliDb.Dispose()
                End If
            End If
            cliDb = Nothing
        End Try
    End Function
#End Region

#Region "2.3. 登録/更新SQL発行[exeSQL]"
    ''' <summary>
    ''' 登録/更新SQL発行
    ''' </summary>
    Private Function exeSQL(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE, ByVal cliSJKTData As Object) As Enum_ExeReturnFlg
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】登録/更新 Start")

        Try

            ' INFO_DIV picks the target: "S" goes to the surgery path, "K" to the test path and
            ' "T" to the treatment path. Each path manages its own transaction and returns its own
            ' status.
            Select Case cliOneCsvData.INFO_DIV
                Case "S"
                    exeSQL = exeOpeSQL(pDb, cliOneCsvData, cliSJKTData)
                Case "K"
                    exeSQL = exeTestSQL(pDb, cliOneCsvData, cliSJKTData)
                Case "T"
                    exeSQL = exeCareSQL(pDb, cliOneCsvData, cliSJKTData)
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "2.4. 手術登録/更新発行[exeOpeSQL]"
    ''' <summary>
    ''' 手術登録/更新発行
    ''' </summary>
    Private Function exeOpeSQL(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE, ByVal cliLORRIRIA_OPE As clsRALMEVO_LORRIRIA_OPE) As Enum_ExeReturnFlg
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】手術登録/更新 Start")

        'TRANの開始
        Try
            ' The deletes, the insert or update, the doctor rows, the sort and the chart update
            ' below all share this one transaction. They commit together at the end or are rolled
            ' back together in the Catch blocks.
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

            ' For DATA_TYPE "B", the surgery row is deleted first, and then every surgery-doctor
            ' row for the whole chart (patient, hospital history and CH_NO) is deleted with the
            ' CH_DEL scope. This is wider than the per-surgery SERIAL_DEL delete that setOpeDoctor
            ' performs.
            If cliOneCsvData.DATA_TYPE = "B" Then
                setSqlParam_LORRIRIA_OPE(pDb, False, Enum_SqlIdx.eDel, cliLORRIRIA_OPE)

                '手術医師の一括削除
                Using cliLORRIRIA_Ope_Doctor As New clsRALMEVO_LORRIRIA_OPE_DOCTOR
                    cliLORRIRIA_Ope_Doctor.PATIENT_NO = cliLORRIRIA_OPE.PATIENT_NO
                    cliLORRIRIA_Ope_Doctor.HSP_HISTORY_NO = cliLORRIRIA_OPE.HSP_HISTORY_NO
                    cliLORRIRIA_Ope_Doctor.CH_NO = cliLORRIRIA_OPE.CH_NO

                    setSqlDelParam_LORRIRIA_OPE_DOCTOR(pDb, False, cliLORRIRIA_Ope_Doctor, Enum_OPE_DOCTOR_Del_Kbn.CH_DEL)


                End Using
            End If
            '重複チェックを行う？
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00154) = CStr(Enum_Env_TrueFalse.eEnv_TRUE) Then

                Dim cliLORRIRIA_OPE_LIST As ArrayList = Nothing

                ' The duplicate lookup matches on the record's patient, ICD-9-CM code, OPE_DT and
                ' MAIN_DIV_CD, plus the surgery object's hospital history and CH_NO, and it runs
                ' on pDb, so it sees this transaction's earlier delete.
                Try
                    '重複チェック
                    cliLORRIRIA_OPE_LIST = getLORRIRIA_OPE(cliOneCsvData.PATIENT_NO,
                    cliLORRIRIA_OPE.HSP_HISTORY_NO, cliLORRIRIA_OPE.CH_NO, cliOneCsvData.ICD9CM_CD, cliOneCsvData.OPE_DT, cliOneCsvData.MAIN_DIV_CD, pDb)
                    ' An empty result inserts the surgery and any match updates it. For example,
                    ' two matching rows still give a single update and never a second insert.
                    If cliLORRIRIA_OPE_LIST.Count = 0 Then
                        '重複なし
                        setSqlParam_LORRIRIA_OPE(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_OPE)
                    Else
                        '重複あり
                        setSqlParam_LORRIRIA_OPE(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_OPE)
                    End If
                Finally
                    ' The lookup list is cleared and released in Finally, so it is dropped even
                    ' when the insert or update throws.
                    If Not cliLORRIRIA_OPE_LIST Is Nothing Then
                        cliLORRIRIA_OPE_LIST.Clear()
                    End If
                    cliLORRIRIA_OPE_LIST = Nothing
                End Try

                ' On the duplicate-check path, doctors are written only when DOCTOR_CD1 has a
                ' value. On the plain-insert path, setOpeDoctor always runs, and there it stops at
                ' the first empty doctor division instead.
                If String.IsNullOrEmpty(cliOneCsvData.DOCTOR_CD1) Then
                Else
                    '手術医師を追加する
                    Call setOpeDoctor(cliOneCsvData, cliLORRIRIA_OPE, pDb)

                End If
            Else
                '手術INSERT
                setSqlParam_LORRIRIA_OPE(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_OPE)
                '手術医師を追加する
                Call setOpeDoctor(cliOneCsvData, cliLORRIRIA_OPE, pDb)

            End If

            '【手術】に手術通番の設定
            '手術整列フラグ（1：医学管理システムにてソートを行う）
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00157) = CStr(Enum_Env_TrueFalse.eEnv_TRUE) OrElse clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00157) = CStr(Enum_Env_TrueFalse.eEnv_TuneSort) Then
                'SORT処理
                sortOpe(pDb, False, cliLORRIRIA_OPE.PATIENT_NO, cliLORRIRIA_OPE.HSP_HISTORY_NO, cliLORRIRIA_OPE.CH_NO)
            End If

            '実施数取得
            Using cliLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                ' The chart row is keyed by the same patient, hospital history and CH_NO as the
                ' surgery. Only the count and check fields set below are sent through
                ' setUpdSql_LORRIRIA_CH in eChange mode.
                cliLORRIRIA_CH.PATIENT_NO = cliLORRIRIA_OPE.PATIENT_NO
                cliLORRIRIA_CH.HSP_HISTORY_NO = cliLORRIRIA_OPE.HSP_HISTORY_NO
                cliLORRIRIA_CH.CH_NO = cliLORRIRIA_OPE.CH_NO
                Dim cliOpeCnt_list As ArrayList = Nothing
                Try
                    ' The count is read inside the transaction, after the insert or update and the
                    ' optional sort (run when ENV_00157 is TRUE or TuneSort), so it includes this
                    ' record. Only the first row's OPECOUNT is used; no rows gives "0".
                    cliOpeCnt_list = getOpeCount(cliLORRIRIA_OPE.PATIENT_NO, cliLORRIRIA_OPE.HSP_HISTORY_NO, cliLORRIRIA_OPE.CH_NO, pDb)
                    If cliOpeCnt_list.Count > 0 Then
                        cliLORRIRIA_CH.OPE_COUNT = CType(cliOpeCnt_list(0), datOpeCnt).OPECOUNT.ToString()
                    Else
                        cliLORRIRIA_CH.OPE_COUNT = "0"
                    End If


                Finally
                    If Not cliOpeCnt_list Is Nothing Then
                        cliOpeCnt_list.Clear()
                    End If
                    cliOpeCnt_list = Nothing
                End Try

                ' Only the surgery path sets a processed flag on the chart. The test and treatment
                ' paths update just their counts.
                cliLORRIRIA_CH.OPE_CHK = Enum_Env_TrueFalse.eEnv_TRUE

                '処理済みのチェックボックスON
                setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliLORRIRIA_CH, False)
            End Using

            'TRANの終了（コミット）
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            ' eExecute is returned only after the commit succeeds. A failing commit falls into the
            ' Catch blocks below.
            Return Enum_ExeReturnFlg.eExecute

        Catch slEx As System.Data.SqlClient.SqlException

            ' トランザクション中の場合ロールバックする
            If pDb.statTran Then
                ' statTran is checked first, so a failure before Begin completed, or after the
                ' commit, does not attempt a rollback.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            cliRALMEVO010F010.ErrorProc(slEx, True)
            ' SQL Server error 2627 is a primary key or unique constraint violation; it maps to
            ' eSqlError. Every other SqlException maps to eError, and in both cases the error is
            ' first reported through ErrorProc.
            If slEx.Number = 2627 Then
                'キー重複
                Return Enum_ExeReturnFlg.eSqlError
            Else
                Return Enum_ExeReturnFlg.eError
            End If

        Catch ex As Exception

            ' トランザクション中の場合ロールバックする
            If pDb.statTran Then
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            ' Non-SQL exceptions are rethrown after the rollback instead of becoming a status
            ' code.
            Throw
        End Try

    End Function
#End Region

#Region "2.5. 検査登録/更新発行[exeTestSQL]"
    ''' <summary>
    ''' 検査登録/更新発行
    ''' </summary>
    Private Function exeTestSQL(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE, ByVal cliLORRIRIA_TEST As clsRALMEVO_LORRIRIA_TEST) As Enum_ExeReturnFlg
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】検査登録/更新 Start")

        'TRANの開始
        Try
            ' The test path mirrors the surgery path without doctor rows or a processed flag: an
            ' optional delete, an insert or update chosen by the ENV_00155 duplicate lookup, then
            ' the ENV_00158 sort and the test count.
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

            ' A "B" record removes the existing test row before it is written again in the same
            ' transaction.
            If cliOneCsvData.DATA_TYPE = "B" Then

                setSqlParam_LORRIRIA_TEST(pDb, False, Enum_SqlIdx.eDel, cliLORRIRIA_TEST)
            End If

            '重複チェックを行う？
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00155) = CStr(Enum_Env_TrueFalse.eEnv_TRUE) Then

                Dim cliLORRIRIA_TEST_LIST As ArrayList = Nothing

                Try
                    '重複チェック
                    cliLORRIRIA_TEST_LIST = getLORRIRIA_TEST(cliOneCsvData.PATIENT_NO,
                    cliLORRIRIA_TEST.HSP_HISTORY_NO, cliLORRIRIA_TEST.CH_NO, cliOneCsvData.ICD9CM_CD, cliOneCsvData.OPE_DT, cliOneCsvData.MAIN_DIV_CD, pDb)
                    ' No matching test row leads to an insert; one or more leads to an update of
                    ' the row described by cliLORRIRIA_TEST.
                    If cliLORRIRIA_TEST_LIST.Count = 0 Then
                        '重複なし
                        setSqlParam_LORRIRIA_TEST(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_TEST)
                    Else
                        '重複あり
                        setSqlParam_LORRIRIA_TEST(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_TEST)
                    End If

                Finally
                    If Not cliLORRIRIA_TEST_LIST Is Nothing Then
                        cliLORRIRIA_TEST_LIST.Clear()
                    End If
                    cliLORRIRIA_TEST_LIST = Nothing
                End Try

            Else

                '検査INSERT
                setSqlParam_LORRIRIA_TEST(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_TEST)

            End If

            '【検査】に検査通番の設定
            '検査整列フラグ（1：医学管理システムにてソートを行う）
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00158) = CStr(Enum_Env_TrueFalse.eEnv_TRUE) OrElse clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00158) = CStr(Enum_Env_TrueFalse.eEnv_TuneSort) Then
                'SORT処理
                sortTest(pDb, False, cliLORRIRIA_TEST.PATIENT_NO, cliLORRIRIA_TEST.HSP_HISTORY_NO, cliLORRIRIA_TEST.CH_NO)
            End If

            '検査実施数取得
            Using cliLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                cliLORRIRIA_CH.PATIENT_NO = cliLORRIRIA_TEST.PATIENT_NO
                cliLORRIRIA_CH.HSP_HISTORY_NO = cliLORRIRIA_TEST.HSP_HISTORY_NO
                cliLORRIRIA_CH.CH_NO = cliLORRIRIA_TEST.CH_NO
                Dim cliTestCount_list As ArrayList = Nothing
                Try
                    cliTestCount_list = getTestCount(cliLORRIRIA_TEST.PATIENT_NO, cliLORRIRIA_TEST.HSP_HISTORY_NO, cliLORRIRIA_TEST.CH_NO, pDb)
                    ' TESTCOUNT from the first count row is stored as text, so a count of 3
                    ' becomes "3"; no rows gives "0".
                    If cliTestCount_list.Count > 0 Then
                        cliLORRIRIA_CH.TEST_COUNT = CType(cliTestCount_list(0), datTestCnt).TESTCOUNT.ToString()
                    Else
                        cliLORRIRIA_CH.TEST_COUNT = "0"
                    End If
                Finally
                    If Not cliTestCount_list Is Nothing Then
                        cliTestCount_list.Clear()
                    End If
                    cliTestCount_list = Nothing
                End Try

                ' Only TEST_COUNT and the chart keys are set on this chart object before the
                ' eChange update.
                setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliLORRIRIA_CH, False)
            End Using
            'TRANの終了（コミット）
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            ' The status and rollback handling below matches the surgery path: 2627 gives
            ' eSqlError, other SQL errors give eError, and anything else is rethrown.
            Return Enum_ExeReturnFlg.eExecute

        Catch slEx As System.Data.SqlClient.SqlException

            ' トランザクション中の場合ロールバックする
            If pDb.statTran Then
                ' The rollback runs only while statTran reports an open transaction.
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            cliRALMEVO010F010.ErrorProc(slEx, True)
            If slEx.Number = 2627 Then
                'キー重複
                Return Enum_ExeReturnFlg.eSqlError
            Else
                Return Enum_ExeReturnFlg.eError
            End If

        Catch ex As Exception

            ' トランザクション中の場合ロールバックする
            If pDb.statTran Then
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            ' Rethrows the original exception after the rollback, so callers see the failure and
            ' not a status.
            Throw
        End Try

    End Function
#End Region


#Region "2.6. 治療処置登録/更新発行[exeCareSQL]"
    ''' <summary>
    ''' 治療処置登録/更新発行
    ''' </summary>
    Private Function exeCareSQL(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE, ByVal cliLORRIRIA_CARE As clsRALMEVO_LORRIRIA_CARE) As Enum_ExeReturnFlg
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】治療処置登録/更新 Start")

        'TRANの開始
        Try
            ' The treatment path follows the same sequence, using ENV_00156 for the duplicate
            ' lookup and ENV_00159 for sorting, and it refreshes CARE_COUNT on the chart.
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

            ' DATA_TYPE "B" deletes the current treatment row first, inside the transaction that
            ' was just opened.
            If cliOneCsvData.DATA_TYPE = "B" Then

                setSqlParam_LORRIRIA_CARE(pDb, False, Enum_SqlIdx.eDel, cliLORRIRIA_CARE)

            End If
            '重複チェックを行う？
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00156) = CStr(Enum_Env_TrueFalse.eEnv_TRUE) Then

                Dim cliLORRIRIA_CARE_LIST As ArrayList = Nothing

                Try
                    '重複チェック
                    cliLORRIRIA_CARE_LIST = getLORRIRIA_CARE(cliOneCsvData.PATIENT_NO,
                    cliLORRIRIA_CARE.HSP_HISTORY_NO, cliLORRIRIA_CARE.CH_NO, cliOneCsvData.ICD9CM_CD, cliOneCsvData.OPE_DT, cliOneCsvData.MAIN_DIV_CD, pDb)
                    ' getLORRIRIA_CARE gets pDb, so it runs on this transaction's clsDB and is not
                    ' disposed by it. An empty list means insert; otherwise the existing treatment
                    ' is updated.
                    If cliLORRIRIA_CARE_LIST.Count = 0 Then
                        '重複なし
                        setSqlParam_LORRIRIA_CARE(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_CARE)
                    Else
                        '重複あり
                        setSqlParam_LORRIRIA_CARE(pDb, False, Enum_SqlIdx.eUpd, cliLORRIRIA_CARE)
                    End If

                Finally
                    If Not cliLORRIRIA_CARE_LIST Is Nothing Then
                        cliLORRIRIA_CARE_LIST.Clear()
                    End If
                    cliLORRIRIA_CARE_LIST = Nothing
                End Try

            Else

                '処置INSERT
                setSqlParam_LORRIRIA_CARE(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_CARE)

            End If

            '【治療】に治療通番の設定
            '治療処置整列フラグ（1：医学管理システムにてソートを行う）
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00159) = CStr(Enum_Env_TrueFalse.eEnv_TRUE) OrElse clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00159) = CStr(Enum_Env_TrueFalse.eEnv_TuneSort) Then
                'SORT処理
                sortCare(pDb, False, cliLORRIRIA_CARE.PATIENT_NO, cliLORRIRIA_CARE.HSP_HISTORY_NO, cliLORRIRIA_CARE.CH_NO)

            End If

            ' Runs after the optional sort, so the count below reflects the inserted or updated
            ' treatment.
            Using cliLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH
                cliLORRIRIA_CH.PATIENT_NO = cliLORRIRIA_CARE.PATIENT_NO
                cliLORRIRIA_CH.HSP_HISTORY_NO = cliLORRIRIA_CARE.HSP_HISTORY_NO
                cliLORRIRIA_CH.CH_NO = cliLORRIRIA_CARE.CH_NO
                Dim cliCareCount_list As ArrayList = Nothing
                Try
                    cliCareCount_list = getCareCount(cliLORRIRIA_CARE.PATIENT_NO, cliLORRIRIA_CARE.HSP_HISTORY_NO, cliLORRIRIA_CARE.CH_NO, pDb)
                    ' The first row's CARECOUNT becomes CARE_COUNT as a string; with no rows, "0"
                    ' is written.
                    If cliCareCount_list.Count > 0 Then
                        cliLORRIRIA_CH.CARE_COUNT = CType(cliCareCount_list(0), datCareCnt).CARECOUNT.ToString()
                    Else
                        cliLORRIRIA_CH.CARE_COUNT = "0"
                    End If

                Finally
                    If Not cliCareCount_list Is Nothing Then
                        cliCareCount_list.Clear()
                    End If
                    cliCareCount_list = Nothing
                End Try

                ' Updates the chart's treatment count inside the same transaction, just before the
                ' commit.
                setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliLORRIRIA_CH, False)
            End Using

            'TRANの終了（コミット）
            pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            Return Enum_ExeReturnFlg.eExecute


        Catch slEx As System.Data.SqlClient.SqlException

            ' トランザクション中の場合ロールバックする
            If pDb.statTran Then
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            cliRALMEVO010F010.ErrorProc(slEx, True)
            ' Key violations (2627) are reported as eSqlError so callers can tell them apart from
            ' other database failures, which are reported as eError.
            If slEx.Number = 2627 Then
                'キー重複
                Return Enum_ExeReturnFlg.eSqlError
            Else
                Return Enum_ExeReturnFlg.eError
            End If

        Catch ex As Exception

            ' トランザクション中の場合ロールバックする
            If pDb.statTran Then
                pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            ' Rethrown after the rollback, like the other two paths.
            Throw
        End Try
    End Function
#End Region

#Region "手術医師登録[setOpeDoctor]"
    ''' <summary>
    ''' 手術医師登録
    ''' </summary>
    Private Sub setOpeDoctor(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE, ByVal cliLORRIRIA_OPE As clsRALMEVO_LORRIRIA_OPE, ByVal pDb As clsDB)
        ' Replaces the doctors of one surgery. It first deletes that surgery's doctor rows, then
        ' inserts up to ten rows built from the record's paired OPE_DOCTOR_DIVn and DOCTOR_CDn
        ' fields. It runs on the caller's transaction and never commits.
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】手術医師追加 Start")

        Try

            '手術医師の一括削除
            Using cliDelOpeDoctor As New clsRALMEVO_LORRIRIA_OPE_DOCTOR
                ' The delete uses the SERIAL_DEL scope with OPE_SERIAL_NO set, which narrows it to
                ' the doctors of this one surgery on the chart.
                cliDelOpeDoctor.PATIENT_NO = cliLORRIRIA_OPE.PATIENT_NO
                cliDelOpeDoctor.HSP_HISTORY_NO = cliLORRIRIA_OPE.HSP_HISTORY_NO
                cliDelOpeDoctor.CH_NO = cliLORRIRIA_OPE.CH_NO
                cliDelOpeDoctor.OPE_SERIAL_NO = cliLORRIRIA_OPE.OPE_SERIAL_NO

                setSqlDelParam_LORRIRIA_OPE_DOCTOR(pDb, False, cliDelOpeDoctor, Enum_OPE_DOCTOR_Del_Kbn.SERIAL_DEL)


            End Using

            '手術医師リスト
            Dim cliOPE_DOCTOR_LIST As List(Of String()) = Nothing
            Try
                ' Each entry is a pair: index 0 is the doctor division and index 1 is the doctor
                ' code, kept in slot order 1 to 10.
                cliOPE_DOCTOR_LIST = New Collections.Generic.List(Of String())
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV1, cliOneCsvData.DOCTOR_CD1})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV2, cliOneCsvData.DOCTOR_CD2})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV3, cliOneCsvData.DOCTOR_CD3})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV4, cliOneCsvData.DOCTOR_CD4})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV5, cliOneCsvData.DOCTOR_CD5})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV6, cliOneCsvData.DOCTOR_CD6})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV7, cliOneCsvData.DOCTOR_CD7})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV8, cliOneCsvData.DOCTOR_CD8})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV9, cliOneCsvData.DOCTOR_CD9})
                cliOPE_DOCTOR_LIST.Add(New String() {cliOneCsvData.OPE_DOCTOR_DIV10, cliOneCsvData.DOCTOR_CD10})

                Dim cliLORRIRIA_OPE_DOCTOR As New clsRALMEVO_LORRIRIA_OPE_DOCTOR

                Try
                    ' One record object is reused for every slot. clear() at the start of each
                    ' pass keeps values from the previous slot out of the next insert.
                    For i As Integer = 0 To cliOPE_DOCTOR_LIST.Count - 1
                        ' The first slot with an empty division ends the whole method. If
                        ' divisions 1 and 2 are filled and 3 is empty, only serials 1 and 2 are
                        ' inserted, and slots 4 to 10 are ignored even when filled. Return still
                        ' runs both Finally blocks.
                        If String.IsNullOrEmpty(cliOPE_DOCTOR_LIST(i)(0)) Then
                            'NullかEmptyであれば、ループを抜ける
                            Return
                        Else
                            cliLORRIRIA_OPE_DOCTOR.clear()
                            cliLORRIRIA_OPE_DOCTOR.PATIENT_NO = cliLORRIRIA_OPE.PATIENT_NO
                            cliLORRIRIA_OPE_DOCTOR.HSP_HISTORY_NO = cliLORRIRIA_OPE.HSP_HISTORY_NO
                            cliLORRIRIA_OPE_DOCTOR.CH_NO = cliLORRIRIA_OPE.CH_NO
                            cliLORRIRIA_OPE_DOCTOR.OPE_SERIAL_NO = cliLORRIRIA_OPE.OPE_SERIAL_NO
                            ' The doctor serial is the slot position, so slot index 0 becomes "1".
                            ' Any gap created by an empty slot is never reached because the loop
                            ' has already returned.
                            cliLORRIRIA_OPE_DOCTOR.OPE_DOCTOR_SERIAL_NO = (i + 1).ToString()
                            cliLORRIRIA_OPE_DOCTOR.OPE_DOCTOR_DIV = cliOPE_DOCTOR_LIST(i)(0)
                            cliLORRIRIA_OPE_DOCTOR.DOCTOR_CD = cliOPE_DOCTOR_LIST(i)(1)

                            setSqlParam_LORRIRIA_OPE_DOCTOR(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_OPE_DOCTOR)

                        End If
                    Next
                Finally
                    ' The reused record is disposed whether the loop finishes, returns early or
                    ' throws.
                    If Not cliLORRIRIA_OPE_DOCTOR Is Nothing Then
                        cliLORRIRIA_OPE_DOCTOR.Dispose()
                    End If
                End Try
            Finally
                ' The pair list is cleared and released in every exit path, including the early
                ' Return.
                If Not cliOPE_DOCTOR_LIST Is Nothing Then
                    cliOPE_DOCTOR_LIST.Clear()
                End If
                cliOPE_DOCTOR_LIST = Nothing
            End Try


        Catch ex As Exception
            ' Exceptions pass through unchanged. The calling exeOpeSQL rolls back the transaction
            ' and then returns a status or rethrows.
            Throw

        End Try


    End Sub
#End Region


End Class
