' Provides the data-access helpers of the partial class clsRALMEVO_BT4: three readers and one
' writer. Two readers build a SELECT on LORRIRIA_CH or LORRIRIA_HSP. Each is always filtered by
' patient number, can be narrowed by department and date, runs through the caller's clsDB with its
' Da-suffixed calls, and returns a DataTable sorted by descending history number. The third reader
' loads the LORRIRIA_LENDITM rows for one patient, history number and CH_NO into an ArrayList of
' datLendItm; it opens and disposes its own clsDB when none is passed. The writer inserts one
' MTT_IMP_LOG_PATIENT_NM row on the caller's connection. In every method the SQL text is set
' first, each parameter is declared before its value, and execution comes last; errors are
' rethrown to the caller.
Imports TELREMEX
Imports XCM.clsCommon
Imports XCM.clsDBBase
Imports TELREMEX.clsSysMst
Imports BRIVIVEL

Partial Public Class clsRALMEVO_BT4
    Implements IDisposable

    '*********************************************************************************
    '　名前    ：getSqlParam_LORRIRIA_CH
    '　機能    ：科歴情報取得
    '　返り値  ：科歴情報
    '　引数    ：pDb - データベースクラス
    '            pPatientNo - 患者番号
    '            pDeptCd    - 診療科コード
    '            pStartDate - 診療科兼動日
    '            pEndDate   - 診療科終了日
    '　備考    ：
    '*********************************************************************************
    Protected Function getSqlParam_LORRIRIA_CH(ByVal pDb As clsDB _
                        , ByVal patientNo As String _
                        , Optional ByVal deptCd As String = Nothing _
                        , Optional ByVal startDate As String = Nothing _
                        , Optional ByVal EndDate As String = Nothing _
                        ) As DataTable

        '2014/03/28 直接使われていないので、ログレベルを引き下げ--------------------------
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "科歴情報取得 Start")
        '--------------------------------------------------------------------------

        Dim sSql As String = Nothing
        ' The Try only rethrows and does no cleanup of its own; the Using block below disposes the
        ' working table on every exit path.
        Try
            ' This table is a scratch buffer filled by execQueryDa and disposed when the Using
            ' block ends, which is why the method returns a copy instead of this instance.
            Using dt As New DataTable
                ' Patient number is the one mandatory filter. The three optional filters below are
                ' appended as AND clauses, so any combination of them can be active, and omitting
                ' all of them returns every row for the patient.
                sSql = " SELECT " _
                        & " PATIENT_NO" _
                        & ",HSP_HISTORY_NO" _
                        & ",CH_NO" _
                        & ",BYOREKI_NO" _
                        & ",DEPT_CD" _
                        & ",WARD_CD" _
                        & ",DOCTOR_CD" _
                        & ",HSP_FLG" _
                        & ",OUT_HSP_FLG" _
                        & ",MAIN_DPM_FLG" _
                        & ",ZIP_CD" _
                        & ",AREA_CD" _
                        & ",ADDRESS_NM" _
                        & ",TELNUMBER" _
                        & ",READMISSION_FLG" _
                        & ",HSP_AIM_CD" _
                        & ",HSP_FORM_CD" _
                        & ",INTRODUCED_CD" _
                        & ",INTRODUCED_NM" _
                        & ",INTRODUCED_DOCTOR_NM" _
                        & ",INTRODUCED_REMARKS" _
                        & ",REFERENCE_CD" _
                        & ",REFERENCE_NM" _
                        & ",REFERENCE_DOCTOR_NM" _
                        & ",REFERENCE_REMARKS" _
                        & ",START_CNL_CD" _
                        & ",START_DT" _
                        & ",START_TIME" _
                        & ",START_AGE" _
                        & ",START_MONTH_AGE" _
                        & ",START_DAY_AGE" _
                        & ",END_DT" _
                        & ",END_TIME" _
                        & ",END_AGE" _
                        & ",END_MONTH_AGE" _
                        & ",END_DAY_AGE" _
                        & ",HSP_DAYS" _
                        & ",END_CNL_CD" _
                        & ",END_OUTCOME_CD" _
                        & ",STATURE" _
                        & ",WEIGHT" _
                        & ",INSURANCE_CD1" _
                        & ",INSURANCE_CD2" _
                        & ",INSURANCE_CD3" _
                        & ",CURRENT_JOB_CD" _
                        & ",FIRST_DIAGNOSIS_DT" _
                        & ",OTHER_DEPT_CHK" _
                        & ",BLOOD_TRAN_CHK" _
                        & ",OPE_CHK" _
                        & ",DPC_CD" _
                        & ",TOTAL_MED_COST" _
                        & ",INFECTION1" _
                        & ",INFECTION2" _
                        & ",INFECTION3" _
                        & ",INFECTION4" _
                        & ",INFECTION5" _
                        & ",INFECTION6" _
                        & ",OTHER_INFECTION" _
                        & ",ALLERGY1" _
                        & ",ALLERGY2" _
                        & ",ALLERGY3" _
                        & ",ALLERGY4" _
                        & ",ALLERGY5" _
                        & ",ALLERGY6" _
                        & ",OTHER_ALLERGY" _
                        & ",LAST_OUT_HSP_DT" _
                        & ",LAST_SELF_OTHER_HSP_DIV" _
                        & ",COMMENT" _
                        & ",EXCLUDE_STATISTICS_FLG" _
                        & ",REG_STATUS_CD" _
                        & ",REG_FINISHED_DT" _
                        & ",REG_PERSON_CD" _
                        & ",DISEASE_COUNT" _
                        & ",OPE_COUNT" _
                        & ",CARE_COUNT" _
                        & ",TEST_COUNT" _
                        & ",ASST_ITM1_COUNT" _
                        & ",ASST_ITM2_COUNT" _
                        & ",CB_COUNT" _
                        & ",EMERGENCY_COUNT" _
                        & ",OTHER_DEPT_COUNT" _
                        & ",MED_COST_COUNT" _
                        & ",HOUSEHOLDER_NM" _
                        & ",RELATION_CD" _
                        & ",TAKE_AMBULANCE_CHK" _
                        & ",PLAN_EMERGENCY_CD" _
                        & ",CLINICAL_TRIAL_CHK" _
                        & ",CNR_REG_COUNT" _
                        & ",CNR_REG_EXPECTED_COUNT" _
                        & ",SAME_DISEASE_LAST_HSP_DT" _
                        & ",REMARKS" _
                        & ",HSP_INFECTION_CHK" _
                        & ",DISEASE_READMISSION_FLG" _
                        & ",PATH_COUNT" _
                        & ",PAST_JOB_CD" _
                        & ",LIVE_TOGETHER_STATE_CD" _
                        & ",INTRODUCTION_CHK" _
                        & ",TIME_OUT_FLG" _
                        & ",DATA_CAPTURE_DT" _
                        & ",NEW_REG_DT" _
                        & ",LASTUPDUSER_CD" _
                        & ",LASTUPD_DT" _
                        & " FROM " _
                        & " LORRIRIA_CH " _
                        & " WHERE " _
                        & "     PATIENT_NO      = @PATIENT_NO"

                'パラメータ：診療科
                If Not String.IsNullOrEmpty(deptCd) Then
                    ' Both Nothing and an empty string skip this filter, so a caller cannot search
                    ' for rows whose DEPT_CD is empty. The placeholder added here is bound further
                    ' down under the identical IsNullOrEmpty test; if the two tests differ, the
                    ' command has either an unbound @DEPT_CD or an unused parameter.
                    sSql &= " AND DEPT_CD   = @DEPT_CD"
                End If

                'パラメータ：診療科開始日
                If Not String.IsNullOrEmpty(startDate) Then
                    ' START_DT is compared by equality, not as a range, so the argument must name
                    ' the exact stored start date.
                    sSql &= " AND START_DT  = @START_DT"
                End If

                'パラメータ：診療科終了日
                If Not String.IsNullOrEmpty(EndDate) Then
                    ' END_DT uses the same equality rule. Example: deptCd "01", startDate empty
                    ' and EndDate Nothing give WHERE PATIENT_NO = @PATIENT_NO AND DEPT_CD =
                    ' @DEPT_CD ORDER BY HSP_HISTORY_NO DESC, CH_NO DESC, with two parameters
                    ' bound.
                    sSql &= " AND END_DT    = @END_DT"
                End If

                ' Newest history number first, then highest CH_NO within it, so row 0 holds the
                ' latest record. Rows keyed (2,1), (3,1), (3,2) come back as (3,2), (3,1), (2,1).
                sSql &= " ORDER BY " _
                            & "  HSP_HISTORY_NO DESC " _
                            & " ,CH_NO DESC"

                ' pDb holds the command from this call until execQueryDa runs, so no other query
                ' should use pDb in between.
                pDb.setSQLDa(sSql, False)
                ' Patient number is always declared and bound because the SQL text always contains
                ' @PATIENT_NO; the value is passed through without validation.
                pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@PATIENT_NO", patientNo)

                'パラメータ：診療科
                If Not String.IsNullOrEmpty(deptCd) Then
                    ' Guarded by the same condition that appended the DEPT_CD clause above.
                    pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setValDa("@DEPT_CD", deptCd)
                End If

                'パラメータ：診療科開始日
                If Not String.IsNullOrEmpty(startDate) Then
                    ' The date arrives as a string but is declared as a date-time parameter; this
                    ' method does no parsing of its own.
                    pDb.setParamDa("@START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setValDa("@START_DT", startDate)
                End If

                'パラメータ：診療科終了日
                If Not String.IsNullOrEmpty(EndDate) Then
                    ' Mirrors the END_DT clause appended above; the two blocks must change
                    ' together.
                    pDb.setParamDa("@END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setValDa("@END_DT", EndDate)
                End If

                '検索実行
                pDb.execQueryDa(dt)

                ' Copy returns a separate table with the same schema and rows, so the result
                ' survives the disposal of dt when the Using block exits on return.
                Return dt.Copy
            End Using
        Catch ex As Exception
            ' Rethrow keeps the original stack trace, and no partial table reaches the caller.
            Throw
        End Try
    End Function

    '*********************************************************************************
    '　名前    ：getSqlParam_LORRIRIA_HSP
    '　機能    ：入退院情報を取得する
    '　返り値  ：DataTable - 入退院情報取得
    '　引数    ：pDb - データベースクラス
    '            pPatientNo - 患者番号
    '            pDeptCd - 診療科
    '            pStartDate - 入院日
    '　備考    ：
    '*********************************************************************************
    Protected Function getsqlParam_LORRIRIA_HSP(ByVal pDb As clsDB, ByVal pPatientNo As String _
                        , Optional ByVal pDeptCd As String = Nothing, Optional ByVal pStartDate As String = Nothing) As DataTable
        '2014/03/28 直接使われていないので、ログレベルを引き下げ--------------------------
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "入退院情報取得 Start")
        '--------------------------------------------------------------------------

        Dim sSql As String = Nothing
        ' Declared outside the Try so that the Catch block can refer to it.
        Dim dtLORRIRIA_HSP As DataTable

        ' The table is created inside the Try, so any failure from here on reaches the caller
        ' without a table being returned.
        Try
            dtLORRIRIA_HSP = New DataTable

            'SQL文（入退院情報取得）の作成
            sSql = " SELECT " _
            & " PATIENT_NO" _
            & ",HSP_HISTORY_NO" _
            & ",BYOREKI_NO" _
            & ",DEPT_CD" _
            & ",WARD_CD" _
            & ",DOCTOR_CD" _
            & ",HSP_CNL_CD" _
            & ",READMISSION_FLG" _
            & ",HSP_AIM_CD" _
            & ",HSP_FORM_CD" _
            & ",HSP_DT" _
            & ",HSP_TIME" _
            & ",HSP_AGE" _
            & ",HSP_MONTH_AGE" _
            & ",HSP_DAY_AGE" _
            & ",OUT_HSP_DT" _
            & ",OUT_HSP_TIME" _
            & ",OUT_HSP_AGE" _
            & ",OUT_HSP_MONTH_AGE" _
            & ",OUT_HSP_DAY_AGE" _
            & ",OUT_HSP_CNL_CD" _
            & ",OUT_HSP_OUTCOME_CD" _
            & ",HSP_DAYS" _
            & ",CHANGE_DEPT_CHK" _
            & ",HOLD_DEPT_CHK" _
            & ",TAKE_AMBULANCE_CHK" _
            & ",PLAN_EMERGENCY_CD" _
            & ",CLINICAL_TRIAL_CHK" _
            & ",LAST_SELF_OTHER_HSP_DIV" _
            & ",LAST_OUT_HSP_DT" _
            & ",DPC_NO" _
            & ",TOTAL_MED_COST" _
            & ",MED_COST_COUNT" _
            & ",EXCLUDE_STATISTICS_FLG" _
            & ",SAME_DISEASE_LAST_HSP_DT" _
            & ",REMARKS" _
            & ",HSP_INFECTION_CHK" _
            & ",HSP_FREEITEM1" _
            & ",HSP_FREEITEM2" _
            & ",HSP_FREEITEM3" _
            & ",HSP_FREEITEM4" _
            & ",HSP_FREEITEM5" _
            & ",HSP_FREEITEM6" _
            & ",DISEASE_READMISSION_FLG" _
            & ",STATURE" _
            & ",WEIGHT" _
            & ",TIME_OUT_FLG" _
            & ",DATA_CAPTURE_DT" _
            & ",NEW_REG_DT" _
            & ",LASTUPDUSER_CD" _
            & ",LASTUPD_DT" _
            & " FROM " _
            & " LORRIRIA_HSP " _
            & " WHERE " _
            & "     PATIENT_NO      = @PATIENT_NO"

            'パラメータ：診療科
            If Not String.IsNullOrEmpty(pDeptCd) Then
                ' This is the same pairing rule as in getSqlParam_LORRIRIA_CH. Its binding below must
                ' use the same IsNullOrEmpty test.
                sSql &= " AND DEPT_CD       = @DEPT_CD"
            End If

            'パラメータ：入院年月日
            If Not String.IsNullOrEmpty(pStartDate) Then
                ' HSP_DT is matched by equality against the single pStartDate value; unlike the
                ' LORRIRIA_CH query, this one has no end-date filter.
                sSql &= " AND HSP_DT        = @HSP_DT"
            End If

            '履歴番号降順
            sSql &= " ORDER BY " _
                        & "  HSP_HISTORY_NO DESC "
            'SELECT体の設定
            'SQL文をセット
            pDb.setSQLDa(sSql, False)

            'パラメータ：患者番号
            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' Patient number is always bound, matching the @PATIENT_NO that is always present in
            ' the SQL text.
            pDb.setValDa("@PATIENT_NO", pPatientNo)

            'パラメータ：診療科
            If Not String.IsNullOrEmpty(pDeptCd) Then
                ' Bound under the same test that added the DEPT_CD clause, so placeholder and
                ' parameter stay paired.
                pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DEPT_CD", pDeptCd)
            End If

            'パラメータ：入院年月日
            If Not String.IsNullOrEmpty(pStartDate) Then
                ' Declared as a date-time parameter although pStartDate is a string. Example:
                ' pDeptCd empty and pStartDate set give WHERE PATIENT_NO = @PATIENT_NO AND HSP_DT
                ' = @HSP_DT ORDER BY HSP_HISTORY_NO DESC, with two parameters bound.
                pDb.setParamDa("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                pDb.setValDa("@HSP_DT", pStartDate)
            End If

            '検索実行
            pDb.execQueryDa(dtLORRIRIA_HSP)

            ' Unlike getSqlParam_LORRIRIA_CH, the table is returned directly and never disposed here,
            ' so the caller owns it.
            Return dtLORRIRIA_HSP

        Catch ex As Exception
            dtLORRIRIA_HSP = Nothing
            ' The exception is rethrown unchanged to the caller.
            Throw
        End Try
    End Function

	'*********************************************************************************
	'　名前    ：getLendItmData
	'　機能    ：貸出物情報を取得する
	'　返り値  ：ArrayList - データベースから取得したデータ
	'　引数    ：pPatientNo - 患者番号
	'　　　　    ：pHspHistoryNo - 入退院履歴番号
	'　　　　    ：pChNo - 科歴番号
	'  　　　　  : pDb - データベース接続
	'　備考    ：
	'*********************************************************************************
	Protected Function getLendItmData(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As clsDB = Nothing) As ArrayList
		' Only entry to the method is logged, at debug level; no end or failure entry is written
		' here.
		logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "管理物情報取得 Start")
		' db points either to the caller's connection or to one opened here, and the Finally block
		' uses pDb to tell which.
		Dim db As clsDB = Nothing
		Dim alLORRIRIA_LENDITM As ArrayList = Nothing
		Try
			'データベースがない場合、データベースに接続する
			If pDb Is Nothing Then
				' When no connection is supplied, this call opens one from ctlConfigData and owns
				' it until the Finally block.
				db = New clsDB(ctlConfigData, False)
			Else
				' A supplied connection is reused and is left open for the caller.
				db = pDb
			End If
			'SQL文（貸出物情報取得）の作成
			db.setSQL(" SELECT " & _
				" PATIENT_NO" & _
				",HSP_HISTORY_NO" & _
				",CH_NO" & _
				",RECORD_COUNT" & _
				",RECORD_RECEIPT_DT" & _
				",RECORD_RECIPIENT_CD" & _
				",RECORD_KEEPLCT_CD" & _
				",RECORD_ARG_STATUS_CD" & _
				",RECORD_MNGSTATUS_CD" & _
				",SUMMARY_COUNT" & _
				",SUMMARY_RECEIPT_DT" & _
				",SUMMARY_KEEPLCT_CD" & _
				",SUMMARY_MAKER_CD" & _
				",SUMMARY_MNGSTATUS_CD" & _
				",OTHER1_COUNT" & _
				",OTHER1_RECEIPT_DT" & _
				",OTHER1_KEEPLCT_CD" & _
				",OTHER1_MNGSTATUS_CD" & _
				",OTHER2_COUNT" & _
				",OTHER2_RECEIPT_DT" & _
				",OTHER2_KEEPLCT_CD" & _
				",OTHER2_MNGSTATUS_CD" & _
				",OTHER3_COUNT" & _
				",OTHER3_RECEIPT_DT" & _
				",OTHER3_KEEPLCT_CD" & _
				",OTHER3_MNGSTATUS_CD" & _
				",SUMMARY_APPROVAL_DT" & _
				",LASTUPDUSER_CD" & _
				",LASTUPD_DT" & _
				" FROM " & _
				" LORRIRIA_LENDITM " & _
				" WHERE " & _
				"     PATIENT_NO      = @PATIENT_NO" & _
				" AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
				" AND CH_NO           = @CH_NO" _
				, False)

			'SELECT体の設定
			'パラメータのタイプ・長さをセット
			db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
			' History and CH numbers are declared as integers although they arrive as strings;
			' this method does no conversion or validation of them.
			db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
			db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

			'パラメータに変数をセット
			db.setVal("@PATIENT_NO", patientNo)
			' Values are assigned only after all three parameter types have been declared.
			db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
			db.setVal("@CH_NO", chNo)

			'検索実行
			alLORRIRIA_LENDITM = New ArrayList
			' Rows are mapped to datLendItm objects in the new list. The WHERE clause fixes all
			' three key columns, so the list holds rows of only one patient, history number and CH
			' number.
			db.execQuery(GetType(datLendItm), alLORRIRIA_LENDITM, True)

			' Returning from inside the Try still runs the Finally block first, so a self-opened
			' connection is disposed before the caller receives the list.
			Return alLORRIRIA_LENDITM

		Catch ex As Exception
			' The exception is rethrown unchanged, after the Finally block has released a
			' self-opened connection.
			Throw
		Finally
			' Only a connection opened by this call is disposed; disposing the caller's would
			' break its later queries. The Nothing check covers a failure in the clsDB
			' constructor, when db was never assigned.
			If pDb Is Nothing AndAlso Not db Is Nothing Then
				db.Dispose()
			End If
			db = Nothing
		End Try
    End Function

    '----------------------------------------------------------------------
    '　名前    ：setSqlParam_MTT_IMP_LOG_PATIENT_NM
    '　機能    ：氏名変更ログ登録処理
    '　返り値  ：なし
    '　引数    ：pDb                - データベースアクセスクラス
    '            cliLOG_PATIENT_NM  - 登録するデータ
    '　　　　    ：derimiCd           - 出力コード(患者基本マスタ(W050))
    '----------------------------------------------------------------------
    Protected Sub setSqlParam_MTT_IMP_LOG_PATIENT_NM(ByVal pDb As clsDB _
                                                    , ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM _
                                                    , ByVal derimiCd As String)
        ' pDb is required here: unlike getLendItmData, this method opens no connection, so a
        ' Nothing argument fails on the first pDb call. The row is written on the caller's
        ' connection, so any transaction around it is left to the caller.
        logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "氏名変更ログ登録 Start")

        Try
            ' Fourteen columns and fourteen placeholders are listed in the same order. Adding a
            ' column needs a matching placeholder, setParam and setVal.
            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_PATIENT_NM( " _
                                            & "REG_DT" _
                                            & ",DERIMI_CD" _
                                            & ",SERIAL_NO" _
                                            & ",PATIENT_NO" _
                                            & ",PATIENT_NM" _
                                            & ",PATIENT_KNM" _
                                            & ",PREVIOUS1_NM" _
                                            & ",PREVIOUS1_KNM" _
                                            & ",PREVIOUS2_NM" _
                                            & ",PREVIOUS2_KNM" _
                                            & ",DEL_PATIENT_NM" _
                                            & ",DEL_PATIENT_KNM" _
                                            & ",LASTUPDUSER_CD" _
                                            & ",LASTUPD_DT" _
                                            & ") VALUES( " _
                                            & " @REG_DT" _
                                            & ",@DERIMI_CD" _
                                            & ",@SERIAL_NO" _
                                            & ",@PATIENT_NO" _
                                            & ",@PATIENT_NM" _
                                            & ",@PATIENT_KNM" _
                                            & ",@PREVIOUS1_NM" _
                                            & ",@PREVIOUS1_KNM" _
                                            & ",@PREVIOUS2_NM" _
                                            & ",@PREVIOUS2_KNM" _
                                            & ",@DEL_PATIENT_NM" _
                                            & ",@DEL_PATIENT_KNM" _
                                            & ",@LASTUPDUSER_CD" _
                                            & ",@LASTUPD_DT" _
                                            & ")" _
                                            , False)

            ' All fourteen parameter types are declared before any value is assigned.
            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@DERIMI_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREVIOUS1_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREVIOUS1_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREVIOUS2_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREVIOUS2_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEL_PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DEL_PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            ' REG_DT and LASTUPD_DT each read Now separately, so the two stored times can differ
            ' by the time between these statements.
            pDb.setVal("@REG_DT", Now)
            ' derimiCd is the only inserted value that comes from an argument other than the data
            ' object.
            pDb.setVal("@DERIMI_CD", derimiCd)
            ' SERIAL_NO is copied from the data object and not generated here, so the caller must
            ' supply it.
            pDb.setVal("@SERIAL_NO", cliLOG_PATIENT_NM.SERIAL_NO)
            pDb.setVal("@PATIENT_NO", cliLOG_PATIENT_NM.PATIENT_NO)
            pDb.setVal("@PATIENT_NM", cliLOG_PATIENT_NM.PATIENT_NM)
            pDb.setVal("@PATIENT_KNM", cliLOG_PATIENT_NM.PATIENT_KNM)
            pDb.setVal("@PREVIOUS1_NM", cliLOG_PATIENT_NM.PREVIOUS1_NM)
            pDb.setVal("@PREVIOUS1_KNM", cliLOG_PATIENT_NM.PREVIOUS1_KNM)
            pDb.setVal("@PREVIOUS2_NM", cliLOG_PATIENT_NM.PREVIOUS2_NM)
            pDb.setVal("@PREVIOUS2_KNM", cliLOG_PATIENT_NM.PREVIOUS2_KNM)
            pDb.setVal("@DEL_PATIENT_NM", cliLOG_PATIENT_NM.DEL_PATIENT_NM)
            pDb.setVal("@DEL_PATIENT_KNM", cliLOG_PATIENT_NM.DEL_PATIENT_KNM)
            ' The last-update user comes from the current login id, not from the data object.
            pDb.setVal("@LASTUPDUSER_CD", getLoginId())
            pDb.setVal("@LASTUPD_DT", Now)

            ' Runs the insert. Any count it returns is not used, and a failure surfaces as an
            ' exception through the rethrow below.
            pDb.execNonQuery()
        Catch ex As Exception
            ' Rethrown unchanged, so the caller decides how to handle a failed insert.
            Throw
        End Try
    End Sub

End Class
