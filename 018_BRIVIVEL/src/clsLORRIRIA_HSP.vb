' Reads, deletes and inserts rows of the LORRIRIA_HSP table through the clsDB helper. Most read
' methods come in pairs: one opens its own clsDB in a Using block and hands it to an overload that
' takes the caller's clsDB. The pattern-based reads go through setSqlParam, which checks the keys
' and loads the SQL text and parameters for one Enum_SqlNo pattern, then call execQuery to fill a
' typed ArrayList or execQueryDa to fill a DataTable. The "Plus" reads add name columns from
' master tables, and the barcode lookup builds its WHERE clause at run time. Delete and insert
' methods only work on a clsDB the caller supplies, and each writes a start log line first.
Imports TELREMEX

''' <summary>
''' xspクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsLORRIRIA_HSP
    Implements IDisposable

    '重複呼び出しを検出するには
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Whether or not disposing is set, the method ends by setting disposed to True, so a second
    ''' call changes nothing. No other member reads the flag, so it does not stop an instance from
    ''' being used after Dispose.
    ''' </summary>
    Protected Sub Dispose(disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        ' This is outside the Not disposed test, so the flag is written on every call, which is
        ' harmless because it can only move to True.
        Me.disposed = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
        ' Tells the garbage collector not to run finalization for this instance; the class
        ' declares no Finalize, so Dispose(True) is the only cleanup path.
        GC.SuppressFinalize(Me)
    End Sub

#Region "プロパティ"
#End Region

#Region "データメンバ"
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Takes no arguments and sets no state. Each public method gets its database access from the
    ''' caller's clsDB or opens its own, so one instance can serve any number of calls in any order.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "Paramチェック"
    ''' <summary>
    ''' 共通のパタメータのチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>チェック結果</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        ' Exceptions cannot really arise from IsNullOrWhiteSpace; the Catch only rethrows, so
        ' behaviour is the same as without the Try.
        Try
            '必須チェック
            If String.IsNullOrWhiteSpace(pPatientNo) Then
                ' Nothing, an empty string and whitespace-only values such as two spaces all fail
                ' here. Every caller treats False as "do not run the SQL" rather than as an error.
                Return False
            End If

            ' Any non-blank text passes; no length or format check is made, so an unknown patient
            ' number is accepted and simply finds no rows.
            Return True

        Catch ex As Exception
            ' A bare Throw rethrows the same exception object with its original stack trace, so
            ' callers see the failure unchanged.
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 共通のパタメータのチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <returns>チェック結果</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean

        ' Adds the history-number rule on top of the one-argument check, which is what the OneRec
        ' patterns and execDelHspOneRec use.
        Try
            '必須チェック
            If Not chkParam(pPatientNo) _
                    OrElse pHspHistoryNo <= 0 Then
                ' Zero and negatives fail. For example, patient "P1" with history 0 returns False,
                ' so a caller that gets 0 from getMaxHistoryNoPatient for a new patient cannot use
                ' it to fetch or delete a row.
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 各SQLで用いる汎用パラメタをセット
    ''' </summary>
    ''' <param name="db">DB操作クラス</param>
    ''' <param name="ptnNo">SQLパタンNo</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院履歴番号</param>
    ''' <returns>True:正常取得完了 False:パラメタ不備によるSQL発行中止</returns>
    ''' <remarks></remarks>
    Private Function setSqlParam(ByVal db As clsDB, ByVal ptnNo As sqlLORRIRIA_HSP.Enum_SqlNo, ByVal pPatientNo As String, Optional ByVal pHspHistoryNo As Integer = 0) As Boolean
        ' Works in four Select Case passes over the same pattern: check the keys, load the SQL
        ' text, register @PATIENT_NO, then register @HSP_HISTORY_NO if needed. Validation comes
        ' first so that on bad input nothing is loaded into db and the caller skips its execute
        ' call.
        Try
            'パラメタチェック
            Select Case ptnNo
                ' Patterns that filter only by patient need nothing but a non-blank patient
                ' number; pHspHistoryNo keeps its default of 0 and is ignored.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient_Da, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient_Da, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelMaxHistoryNo_Patient
                    If Not chkParam(pPatientNo) Then
                        Return False
                    End If

                ' Patterns that filter by both keys also need a history number of 1 or more.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec_Da, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec_Da
                    If Not chkParam(pPatientNo, pHspHistoryNo) Then
                        Return False
                    End If

                ' An Enum_SqlNo value not listed above is rejected before db is touched, so a new
                ' pattern must be added to this Select and to the three that follow.
                Case Else
                    Return False
            End Select

            'SQL文のセット
            Select Case ptnNo
                ' Patient pattern for the typed-list path: every LORRIRIA_HSP column for all of
                ' one patient's histories, highest HSP_HISTORY_NO first, so a caller's element 0
                ' is the latest history.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient
                    '1患者の入退院情報を取得
                    db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_CNL_CD, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, HSP_DT, HSP_TIME, HSP_AGE, HSP_MONTH_AGE, HSP_DAY_AGE, OUT_HSP_DT, OUT_HSP_TIME, OUT_HSP_AGE, OUT_HSP_MONTH_AGE, OUT_HSP_DAY_AGE, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, HSP_DAYS, CHANGE_DEPT_CHK, HOLD_DEPT_CHK, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, LAST_SELF_OTHER_HSP_DIV, LAST_OUT_HSP_DT, DPC_NO, TOTAL_MED_COST, MED_COST_COUNT, EXCLUDE_STATISTICS_FLG, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, HSP_FREEITEM1, HSP_FREEITEM2, HSP_FREEITEM3, HSP_FREEITEM4, HSP_FREEITEM5, HSP_FREEITEM6, DISEASE_READMISSION_FLG, STATURE, WEIGHT, TIME_OUT_FLG, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO ORDER BY HSP_HISTORY_NO DESC", False)

                ' Same statement as sqlSelHsp_Patient but given to setSQLDa, the DataTable side of
                ' clsDB. Its parameters must then be registered with setParamDa and setValDa,
                ' which the third Select does.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient_Da
                    '1患者の入退院情報を取得(Datatable用)
                    db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_CNL_CD, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, HSP_DT, HSP_TIME, HSP_AGE, HSP_MONTH_AGE, HSP_DAY_AGE, OUT_HSP_DT, OUT_HSP_TIME, OUT_HSP_AGE, OUT_HSP_MONTH_AGE, OUT_HSP_DAY_AGE, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, HSP_DAYS, CHANGE_DEPT_CHK, HOLD_DEPT_CHK, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, LAST_SELF_OTHER_HSP_DIV, LAST_OUT_HSP_DT, DPC_NO, TOTAL_MED_COST, MED_COST_COUNT, EXCLUDE_STATISTICS_FLG, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, HSP_FREEITEM1, HSP_FREEITEM2, HSP_FREEITEM3, HSP_FREEITEM4, HSP_FREEITEM5, HSP_FREEITEM6, DISEASE_READMISSION_FLG, STATURE, WEIGHT, TIME_OUT_FLG, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO ORDER BY HSP_HISTORY_NO DESC", False)

                ' Adds HSP_HISTORY_NO to the filter so the query narrows to one history of one
                ' patient; the caller keeps only the first row it gets back.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec
                    '1データ(主キー指定)を取得
                    db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_CNL_CD, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, HSP_DT, HSP_TIME, HSP_AGE, HSP_MONTH_AGE, HSP_DAY_AGE, OUT_HSP_DT, OUT_HSP_TIME, OUT_HSP_AGE, OUT_HSP_MONTH_AGE, OUT_HSP_DAY_AGE, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, HSP_DAYS, CHANGE_DEPT_CHK, HOLD_DEPT_CHK, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, LAST_SELF_OTHER_HSP_DIV, LAST_OUT_HSP_DT, DPC_NO, TOTAL_MED_COST, MED_COST_COUNT, EXCLUDE_STATISTICS_FLG, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, HSP_FREEITEM1, HSP_FREEITEM2, HSP_FREEITEM3, HSP_FREEITEM4, HSP_FREEITEM5, HSP_FREEITEM6, DISEASE_READMISSION_FLG, STATURE, WEIGHT, TIME_OUT_FLG, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                ' DataTable counterpart of sqlSelHsp_OneRec; the text is identical, only the clsDB
                ' method that receives it differs.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec_Da
                    '1データ(主キー指定)を取得(Datatable用)
                    db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_CNL_CD, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, HSP_DT, HSP_TIME, HSP_AGE, HSP_MONTH_AGE, HSP_DAY_AGE, OUT_HSP_DT, OUT_HSP_TIME, OUT_HSP_AGE, OUT_HSP_MONTH_AGE, OUT_HSP_DAY_AGE, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, HSP_DAYS, CHANGE_DEPT_CHK, HOLD_DEPT_CHK, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, LAST_SELF_OTHER_HSP_DIV, LAST_OUT_HSP_DT, DPC_NO, TOTAL_MED_COST, MED_COST_COUNT, EXCLUDE_STATISTICS_FLG, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, HSP_FREEITEM1, HSP_FREEITEM2, HSP_FREEITEM3, HSP_FREEITEM4, HSP_FREEITEM5, HSP_FREEITEM6, DISEASE_READMISSION_FLG, STATURE, WEIGHT, TIME_OUT_FLG, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                ' Every join is a LEFT JOIN, so a history row is still returned when one of its
                ' codes has no master entry; the joined name columns are then null. XTM_CHK is
                ' joined five times (J, K, M, N, P), once per check column, so each CHK_NM gets
                ' its own alias; the FIXED_CD columns are renamed for the same reason.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient
                    '1患者の入退院情報(名称,名称R付)を取得
                    db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.BYOREKI_NO, A.DEPT_CD, A.WARD_CD, A.DOCTOR_CD, A.HSP_CNL_CD, A.READMISSION_FLG, A.HSP_AIM_CD, A.HSP_FORM_CD, A.HSP_DT, A.HSP_TIME, A.HSP_AGE, A.HSP_MONTH_AGE, A.HSP_DAY_AGE, A.OUT_HSP_DT, A.OUT_HSP_TIME, A.OUT_HSP_AGE, A.OUT_HSP_MONTH_AGE, A.OUT_HSP_DAY_AGE, A.OUT_HSP_CNL_CD, A.OUT_HSP_OUTCOME_CD, A.HSP_DAYS, A.CHANGE_DEPT_CHK, A.HOLD_DEPT_CHK, A.TAKE_AMBULANCE_CHK, A.PLAN_EMERGENCY_CD, A.CLINICAL_TRIAL_CHK, A.LAST_SELF_OTHER_HSP_DIV, A.LAST_OUT_HSP_DT, A.DPC_NO, A.TOTAL_MED_COST, A.MED_COST_COUNT, A.EXCLUDE_STATISTICS_FLG, A.SAME_DISEASE_LAST_HSP_DT, A.REMARKS, A.HSP_INFECTION_CHK, A.HSP_FREEITEM1, A.HSP_FREEITEM2, A.HSP_FREEITEM3, A.HSP_FREEITEM4, A.HSP_FREEITEM5, A.HSP_FREEITEM6, A.DISEASE_READMISSION_FLG, A.STATURE, A.WEIGHT, A.TIME_OUT_FLG, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, A.INTRODUCED_CD, A.INTRODUCED_NM, A.INTRODUCED_DOCTOR_NM, A.INTRODUCED_REMARKS, A.REFERENCE_CD, A.REFERENCE_NM, A.REFERENCE_DOCTOR_NM, A.REFERENCE_REMARKS, B.DEPT_NM, B.DEPT_RNM, C.WARD_NM, C.WARD_RNM, D.HSP_CNL_NM, D.HSP_CNL_RNM, D.FIXED_CD AS HSP_CNL_FIXED_CD, E.HSP_AIM_NM, E.HSP_AIM_RNM, E.FIXED_CD AS HSP_AIM_FIXED_CD, F.HSP_FORM_NM, F.HSP_FORM_RNM, F.FIXED_CD AS HSP_FORM_FIXED_CD, G.OUT_HSP_CNL_NM, G.OUT_HSP_CNL_RNM, G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD, H.OUT_HSP_OUTCOME_NM, H.OUT_HSP_OUTCOME_RNM, H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD, I.STAFF_NM AS DOCTOR_NM, J.CHK_NM AS CHANGE_DEPT_CHK_NM, K.CHK_NM AS HOLD_DEPT_CHK_NM, L.PLAN_EMERGENCY_NM, M.CHK_NM AS TAKE_AMBULANCE_CHK_NM, N.CHK_NM AS CLINICAL_TRIAL_CHK_NM, O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM, P.CHK_NM AS HSP_INFECTION_CHK_NM FROM LORRIRIA_HSP AS A LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO DESC", False)

                ' DataTable counterpart of sqlSelHsp_Plus_Patient; any change to the column list
                ' or joins has to be made in both strings.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient_Da
                    '1患者の入退院情報(名称,名称R付)を取得(Datatable用)
                    db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.BYOREKI_NO, A.DEPT_CD, A.WARD_CD, A.DOCTOR_CD, A.HSP_CNL_CD, A.READMISSION_FLG, A.HSP_AIM_CD, A.HSP_FORM_CD, A.HSP_DT, A.HSP_TIME, A.HSP_AGE, A.HSP_MONTH_AGE, A.HSP_DAY_AGE, A.OUT_HSP_DT, A.OUT_HSP_TIME, A.OUT_HSP_AGE, A.OUT_HSP_MONTH_AGE, A.OUT_HSP_DAY_AGE, A.OUT_HSP_CNL_CD, A.OUT_HSP_OUTCOME_CD, A.HSP_DAYS, A.CHANGE_DEPT_CHK, A.HOLD_DEPT_CHK, A.TAKE_AMBULANCE_CHK, A.PLAN_EMERGENCY_CD, A.CLINICAL_TRIAL_CHK, A.LAST_SELF_OTHER_HSP_DIV, A.LAST_OUT_HSP_DT, A.DPC_NO, A.TOTAL_MED_COST, A.MED_COST_COUNT, A.EXCLUDE_STATISTICS_FLG, A.SAME_DISEASE_LAST_HSP_DT, A.REMARKS, A.HSP_INFECTION_CHK, A.HSP_FREEITEM1, A.HSP_FREEITEM2, A.HSP_FREEITEM3, A.HSP_FREEITEM4, A.HSP_FREEITEM5, A.HSP_FREEITEM6, A.DISEASE_READMISSION_FLG, A.STATURE, A.WEIGHT, A.TIME_OUT_FLG, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, A.INTRODUCED_CD, A.INTRODUCED_NM, A.INTRODUCED_DOCTOR_NM, A.INTRODUCED_REMARKS, A.REFERENCE_CD, A.REFERENCE_NM, A.REFERENCE_DOCTOR_NM, A.REFERENCE_REMARKS, B.DEPT_NM, B.DEPT_RNM, C.WARD_NM, C.WARD_RNM, D.HSP_CNL_NM, D.HSP_CNL_RNM, D.FIXED_CD AS HSP_CNL_FIXED_CD, E.HSP_AIM_NM, E.HSP_AIM_RNM, E.FIXED_CD AS HSP_AIM_FIXED_CD, F.HSP_FORM_NM, F.HSP_FORM_RNM, F.FIXED_CD AS HSP_FORM_FIXED_CD, G.OUT_HSP_CNL_NM, G.OUT_HSP_CNL_RNM, G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD, H.OUT_HSP_OUTCOME_NM, H.OUT_HSP_OUTCOME_RNM, H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD, I.STAFF_NM AS DOCTOR_NM, J.CHK_NM AS CHANGE_DEPT_CHK_NM, K.CHK_NM AS HOLD_DEPT_CHK_NM, L.PLAN_EMERGENCY_NM, M.CHK_NM AS TAKE_AMBULANCE_CHK_NM, N.CHK_NM AS CLINICAL_TRIAL_CHK_NM, O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM, P.CHK_NM AS HSP_INFECTION_CHK_NM FROM LORRIRIA_HSP AS A LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO DESC", False)

                ' Same joined column set as the Plus patient query, narrowed by HSP_HISTORY_NO as
                ' in sqlSelHsp_OneRec.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec
                    '1データ(主キー指定)を名称,名称R付で取得
                    db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.BYOREKI_NO, A.DEPT_CD, A.WARD_CD, A.DOCTOR_CD, A.HSP_CNL_CD, A.READMISSION_FLG, A.HSP_AIM_CD, A.HSP_FORM_CD, A.HSP_DT, A.HSP_TIME, A.HSP_AGE, A.HSP_MONTH_AGE, A.HSP_DAY_AGE, A.OUT_HSP_DT, A.OUT_HSP_TIME, A.OUT_HSP_AGE, A.OUT_HSP_MONTH_AGE, A.OUT_HSP_DAY_AGE, A.OUT_HSP_CNL_CD, A.OUT_HSP_OUTCOME_CD, A.HSP_DAYS, A.CHANGE_DEPT_CHK, A.HOLD_DEPT_CHK, A.TAKE_AMBULANCE_CHK, A.PLAN_EMERGENCY_CD, A.CLINICAL_TRIAL_CHK, A.LAST_SELF_OTHER_HSP_DIV, A.LAST_OUT_HSP_DT, A.DPC_NO, A.TOTAL_MED_COST, A.MED_COST_COUNT, A.EXCLUDE_STATISTICS_FLG, A.SAME_DISEASE_LAST_HSP_DT, A.REMARKS, A.HSP_INFECTION_CHK, A.HSP_FREEITEM1, A.HSP_FREEITEM2, A.HSP_FREEITEM3, A.HSP_FREEITEM4, A.HSP_FREEITEM5, A.HSP_FREEITEM6, A.DISEASE_READMISSION_FLG, A.STATURE, A.WEIGHT, A.TIME_OUT_FLG, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, A.INTRODUCED_CD, A.INTRODUCED_NM, A.INTRODUCED_DOCTOR_NM, A.INTRODUCED_REMARKS, A.REFERENCE_CD, A.REFERENCE_NM, A.REFERENCE_DOCTOR_NM, A.REFERENCE_REMARKS, B.DEPT_NM, B.DEPT_RNM, C.WARD_NM, C.WARD_RNM, D.HSP_CNL_NM, D.HSP_CNL_RNM, D.FIXED_CD AS HSP_CNL_FIXED_CD, E.HSP_AIM_NM, E.HSP_AIM_RNM, E.FIXED_CD AS HSP_AIM_FIXED_CD, F.HSP_FORM_NM, F.HSP_FORM_RNM, F.FIXED_CD AS HSP_FORM_FIXED_CD, G.OUT_HSP_CNL_NM, G.OUT_HSP_CNL_RNM, G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD, H.OUT_HSP_OUTCOME_NM, H.OUT_HSP_OUTCOME_RNM, H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD, I.STAFF_NM AS DOCTOR_NM, J.CHK_NM AS CHANGE_DEPT_CHK_NM, K.CHK_NM AS HOLD_DEPT_CHK_NM, L.PLAN_EMERGENCY_NM, M.CHK_NM AS TAKE_AMBULANCE_CHK_NM, N.CHK_NM AS CLINICAL_TRIAL_CHK_NM, O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM, P.CHK_NM AS HSP_INFECTION_CHK_NM FROM LORRIRIA_HSP AS A LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                ' DataTable counterpart of sqlSelHsp_Plus_OneRec; this and the other seven record
                ' queries each spell out the full column list on their own.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec_Da
                    '1データ(主キー指定)を名称,名称R付で取得(Datatable用)
                    db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.BYOREKI_NO, A.DEPT_CD, A.WARD_CD, A.DOCTOR_CD, A.HSP_CNL_CD, A.READMISSION_FLG, A.HSP_AIM_CD, A.HSP_FORM_CD, A.HSP_DT, A.HSP_TIME, A.HSP_AGE, A.HSP_MONTH_AGE, A.HSP_DAY_AGE, A.OUT_HSP_DT, A.OUT_HSP_TIME, A.OUT_HSP_AGE, A.OUT_HSP_MONTH_AGE, A.OUT_HSP_DAY_AGE, A.OUT_HSP_CNL_CD, A.OUT_HSP_OUTCOME_CD, A.HSP_DAYS, A.CHANGE_DEPT_CHK, A.HOLD_DEPT_CHK, A.TAKE_AMBULANCE_CHK, A.PLAN_EMERGENCY_CD, A.CLINICAL_TRIAL_CHK, A.LAST_SELF_OTHER_HSP_DIV, A.LAST_OUT_HSP_DT, A.DPC_NO, A.TOTAL_MED_COST, A.MED_COST_COUNT, A.EXCLUDE_STATISTICS_FLG, A.SAME_DISEASE_LAST_HSP_DT, A.REMARKS, A.HSP_INFECTION_CHK, A.HSP_FREEITEM1, A.HSP_FREEITEM2, A.HSP_FREEITEM3, A.HSP_FREEITEM4, A.HSP_FREEITEM5, A.HSP_FREEITEM6, A.DISEASE_READMISSION_FLG, A.STATURE, A.WEIGHT, A.TIME_OUT_FLG, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, A.INTRODUCED_CD, A.INTRODUCED_NM, A.INTRODUCED_DOCTOR_NM, A.INTRODUCED_REMARKS, A.REFERENCE_CD, A.REFERENCE_NM, A.REFERENCE_DOCTOR_NM, A.REFERENCE_REMARKS, B.DEPT_NM, B.DEPT_RNM, C.WARD_NM, C.WARD_RNM, D.HSP_CNL_NM, D.HSP_CNL_RNM, D.FIXED_CD AS HSP_CNL_FIXED_CD, E.HSP_AIM_NM, E.HSP_AIM_RNM, E.FIXED_CD AS HSP_AIM_FIXED_CD, F.HSP_FORM_NM, F.HSP_FORM_RNM, F.FIXED_CD AS HSP_FORM_FIXED_CD, G.OUT_HSP_CNL_NM, G.OUT_HSP_CNL_RNM, G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD, H.OUT_HSP_OUTCOME_NM, H.OUT_HSP_OUTCOME_RNM, H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD, I.STAFF_NM AS DOCTOR_NM, J.CHK_NM AS CHANGE_DEPT_CHK_NM, K.CHK_NM AS HOLD_DEPT_CHK_NM, L.PLAN_EMERGENCY_NM, M.CHK_NM AS TAKE_AMBULANCE_CHK_NM, N.CHK_NM AS CLINICAL_TRIAL_CHK_NM, O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM, P.CHK_NM AS HSP_INFECTION_CHK_NM FROM LORRIRIA_HSP AS A LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                ' GROUP BY PATIENT_NO gives one row holding the highest history number when the
                ' patient has rows, and no row at all when the patient has none, which
                ' getMaxHistoryNoPatient turns into 0.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelMaxHistoryNo_Patient
                    '1患者の最大の入退院履歴番号を取得
                    db.setSQL("SELECT PATIENT_NO, MAX(HSP_HISTORY_NO) AS HSP_HISTORY_NO FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO GROUP BY PATIENT_NO", False)

                ' Every pattern accepted by the first Select has a case here, so this branch is
                ' reached only if the lists fall out of step.
                Case Else
                    Return False
            End Select

            'パラメタ定義
            Select Case ptnNo
                ' The non-DataTable patterns bind the patient number through setParam and setVal.
                ' Trace for sqlSelHsp_Plus_OneRec_Da with "P1" and 3: the first Select passes both
                ' keys, the second calls setSQLDa, this Select takes the Da case below, and the
                ' next binds @HSP_HISTORY_NO with setParamDa.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelMaxHistoryNo_Patient _
                    , sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient _
                    , sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec
                    db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@PATIENT_NO", pPatientNo)

                ' The DataTable patterns bind through setParamDa and setValDa, matching the
                ' setSQLDa call made in the previous Select.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient_Da _
                    , sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec_Da, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient_Da _
                    , sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec_Da
                    db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@PATIENT_NO", pPatientNo)

                ' As in the SQL Select, every pattern that reached this point is listed above, so
                ' this Return False is hit only if the lists fall out of step.
                Case Else
                    '不必要(登録済み)
                    Return False
            End Select

            ' Only the four OneRec patterns have a second placeholder; the patient-only patterns
            ' fall to Case Else and keep just @PATIENT_NO.
            Select Case ptnNo
                ' The history number is an Integer and is bound as dbInt; it was already checked
                ' to be 1 or more.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec
                    db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

                ' Same binding as above, but on the DataTable side, so it pairs with setSQLDa.
                Case sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec_Da, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec_Da
                    db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

                ' The patient-only patterns need nothing more, so falling through is expected here
                ' and is not an error.
                Case Else
                    '不必要(登録済み)
            End Select

            ' True means db now holds SQL text and all of its parameter values, so the caller can
            ' run execQuery or execQueryDa straight away.
            Return True

        Catch ex As Exception
            ' Errors from the clsDB calls are rethrown unchanged to the public method.
            Throw
        Finally

        End Try

    End Function

#End Region

#Region "Select関連"
    '***********************************************************************************
    '機能      : 1患者の入退院情報を配列で取得(BRIVIVEL)
    '
    'いんすう  : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：ArrayList(datLORRIRIA_HSP_OneRec)
    '***********************************************************************************
    Public Function getHspPatient(ByVal pPatientNo As String) As ArrayList

        Try
            ' Opens a clsDB from clsSysMst.ctlConfigData just for this call. The Using block
            ' disposes it even though Return leaves from inside the block, or when an exception
            ' passes through.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspPatient(db, pPatientNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報を配列で取得(BRIVIVEL)
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：ArrayList(datLORRIRIA_HSP_OneRec)
    '***********************************************************************************
    Public Function getHspPatient(ByVal db As clsDB, ByVal pPatientNo As String) As ArrayList

        ' Starts as Nothing but is replaced at once by an empty list, so callers always get a list
        ' object back, never Nothing.
        Dim ret As ArrayList = Nothing
        Dim lngRecCnt As Long = 0

        Try
            ' If setSqlParam rejects the patient number, this empty list is returned as is, so
            ' "bad input" and "no histories" look the same to the caller.
            ret = New ArrayList

            '汎用パラメタのセットとSQL文の発行
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient, pPatientNo) Then
                '内部結合で件数取得
                lngRecCnt = db.execQuery(GetType(datLORRIRIA_HSP_OneRec), ret, True)
            End If

            ' Rows arrive in the SQL's order, highest HSP_HISTORY_NO first, each as a
            ' datLORRIRIA_HSP_OneRec.
            Return ret

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報を配列(Datatable)で取得
    '
    'いんすう  : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：DataTable
    '***********************************************************************************
    Public Function getHspPatientDa(ByVal pPatientNo As String) As DataTable

        Try
            ' Same pattern as the ArrayList wrapper: a short-lived clsDB that the Using block
            ' disposes on return.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspPatientDa(db, pPatientNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報を配列(Datatable)で取得
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：DataTable
    '***********************************************************************************
    Public Function getHspPatientDa(ByVal db As clsDB, ByVal pPatientNo As String) As DataTable

        ' An empty DataTable with no columns is returned when the patient number is blank, because
        ' execQueryDa is then skipped.
        Dim ret As DataTable = Nothing

        Try
            ret = New DataTable

            '汎用パラメタのセットとSQL文の発行
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Patient_Da, pPatientNo) Then
                ' Runs the SQL that setSqlParam loaded with setSQLDa and fills ret; the table's
                ' columns come from the query result.
                db.execQueryDa(ret)
            End If

            Return ret

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報１データを取得
    '
    'いんすう  : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：datLORRIRIA_HSP_OneRec
    '***********************************************************************************
    Public Function getHspOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As datLORRIRIA_HSP_OneRec

        Try
            ' Opens and disposes its own clsDB around the single-record lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspOneRec(db, pPatientNo, pHspHistoryNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報１データを取得
    '
    'いんすう  : IN     db              : DBアクセスクラス
    '          : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：datLORRIRIA_HSP_OneRec
    '***********************************************************************************
    Public Function getHspOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As datLORRIRIA_HSP_OneRec
        ' Stays Nothing unless a row is found, so callers must test for Nothing before using the
        ' result.
        Dim ret As datLORRIRIA_HSP_OneRec = Nothing
        Dim aryList As ArrayList = Nothing
        Dim lngRecCnt As Long = 0

        Try
            aryList = New ArrayList

            ' A blank patient number or a history number of 0 or less skips the query and leaves
            ' ret as Nothing.
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec, pPatientNo, pHspHistoryNo) Then
                '内部結合で件数取得
                lngRecCnt = db.execQuery(GetType(datLORRIRIA_HSP_OneRec), aryList, True)
                ' execQuery returns the number of rows it placed in aryList; when this is 0, for
                ' example for a history number that does not exist, ret stays Nothing.
                If lngRecCnt > 0 Then
                    ' Takes only the first row. aryList(0) is typed Object, so this assignment
                    ' depends on an implicit narrowing conversion, which Visual Basic allows only
                    ' with Option Strict Off.
                    ret = aryList(0)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local in Finally drops the list whichever way the Try ends; the chosen
            ' record is still held by ret.
            aryList = Nothing
        End Try

        ' The Return is after End Try so that the Finally block runs before the result leaves the
        ' method.
        Return ret
    End Function

    '***********************************************************************************
    '機能      : 入退院情報１データを取得
    '
    'いんすう  : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：DataTable
    '***********************************************************************************
    Public Function getHspOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable

        Try
            ' Opens and disposes its own clsDB around the DataTable lookup of one record.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspOneRecDa(db, pPatientNo, pHspHistoryNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報１データを取得
    '
    'いんすう  : IN     db              : DBアクセスクラス
    '          : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：DataTable
    '***********************************************************************************
    Public Function getHspOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
        Dim ret As DataTable = Nothing

        Try
            ' On invalid keys the empty, column-less table is returned unchanged, as in
            ' getHspPatientDa.
            ret = New DataTable

            ' Unlike getHspOneRec, no row count is checked; a missing record shows up as a table
            ' with zero rows.
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_OneRec_Da, pPatientNo, pHspHistoryNo) Then
                db.execQueryDa(ret)
            End If

        Catch ex As Exception
            Throw
        Finally

        End Try

        ' Returned after the Try so that the empty-table result on invalid keys and the filled
        ' result take the same path.
        Return ret
    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報(名称,名称R付)を配列で取得
    '
    'いんすう  : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：ArrayList(datLORRIRIA_HSP_OneRec)
    '***********************************************************************************
    Public Function getHspPlusPatient(ByVal pPatientNo As String) As ArrayList

        Try
            ' Opens and disposes its own clsDB around the joined patient query.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspPlusPatient(db, pPatientNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報(名称,名称R付)を配列で取得
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：ArrayList(datLORRIRIA_HSP_OneRec)
    '***********************************************************************************
    Public Function getHspPlusPatient(ByVal db As clsDB, ByVal pPatientNo As String) As ArrayList

        ' Always replaced by an empty list before the query, so callers get an empty list rather
        ' than Nothing on a blank patient number.
        Dim ret As ArrayList = Nothing
        Dim lngRecCnt As Long = 0

        Try
            ' The sqlSelHsp_Plus_Patient pattern supplies the joined column set that execQuery
            ' maps onto datLORRIRIA_HSP_PLUS_OneRec.
            ret = New ArrayList

            '汎用パラメタのセットとSQL文の発行
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient, pPatientNo) Then
                '内部結合で件数取得
                lngRecCnt = db.execQuery(GetType(datLORRIRIA_HSP_PLUS_OneRec), ret, True)
            End If

            ' Rows are datLORRIRIA_HSP_PLUS_OneRec, not datLORRIRIA_HSP_OneRec, even though both are
            ' returned as an ArrayList. Callers must cast to the right type.
            Return ret

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報(名称,名称R付)を配列(Datatable)で取得
    '
    'いんすう  : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：DataTable
    '***********************************************************************************
    Public Function getHspPlusPatientDa(ByVal pPatientNo As String) As DataTable

        Try
            ' Opens and disposes its own clsDB around the joined DataTable query.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspPlusPatientDa(db, pPatientNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の入退院情報(名称,名称R付)を配列(Datatable)で取得
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：DataTable
    '***********************************************************************************
    Public Function getHspPlusPatientDa(ByVal db As clsDB, ByVal pPatientNo As String) As DataTable

        ' Holds the joined columns, including the aliased ones such as DOCTOR_NM and
        ' HSP_CNL_FIXED_CD, once execQueryDa has run.
        Dim ret As DataTable = Nothing

        Try
            ret = New DataTable

            '汎用パラメタのセットとSQL文の発行
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_Patient_Da, pPatientNo) Then
                ' Skipped when the patient number is blank, leaving a table with no columns.
                db.execQueryDa(ret)
            End If

            Return ret

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報(名称,名称R付)１データを取得
    '
    'いんすう  : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：datLORRIRIA_HSP_PLUS_OneRec
    '***********************************************************************************
    Public Function getHspPlusOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As datLORRIRIA_HSP_PLUS_OneRec

        Try
            ' Opens and disposes its own clsDB around the joined single-record lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspPlusOneRec(db, pPatientNo, pHspHistoryNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報(名称,名称R付)１データを取得
    '
    'いんすう  : IN     db              : DBアクセスクラス
    '          : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：datLORRIRIA_HSP_PLUS_OneRec
    '***********************************************************************************
    Public Function getHspPlusOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As datLORRIRIA_HSP_PLUS_OneRec
        ' Stays Nothing when the keys are invalid or no row matches.
        Dim ret As datLORRIRIA_HSP_PLUS_OneRec = Nothing
        Dim aryList As ArrayList = Nothing
        Dim lngRecCnt As Long = 0

        Try
            aryList = New ArrayList

            ' Same key rules as getHspOneRec: a non-blank patient number and a history number of 1
            ' or more.
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec, pPatientNo, pHspHistoryNo) Then
                '内部結合で件数取得
                lngRecCnt = db.execQuery(GetType(datLORRIRIA_HSP_PLUS_OneRec), aryList, True)
                ' A count of 0 leaves ret as Nothing; otherwise only the first row is kept.
                If lngRecCnt > 0 Then
                    ret = aryList(0)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Releases the temporary list whether or not the query succeeded.
            aryList = Nothing
        End Try

        Return ret
    End Function

    '***********************************************************************************
    '機能      : 入退院情報(名称,名称R付)１データを取得
    '
    'いんすう  : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：DataTable
    '***********************************************************************************
    Public Function getHspPlusOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable

        Try
            ' Opens and disposes its own clsDB around the joined DataTable lookup of one record.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspPlusOneRecDa(db, pPatientNo, pHspHistoryNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報(名称,名称R付)１データを取得
    '
    'いんすう  : IN     db              : DBアクセスクラス
    '          : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F      戻り値          ：DataTable
    '***********************************************************************************
    Public Function getHspPlusOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
        ' A table with zero rows means no match; a table with no columns means setSqlParam
        ' rejected the keys.
        Dim ret As DataTable = Nothing

        Try
            ret = New DataTable

            ' Uses the DataTable pattern, so setSqlParam bound both keys through setParamDa and
            ' setValDa.
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelHsp_Plus_OneRec_Da, pPatientNo, pHspHistoryNo) Then
                db.execQueryDa(ret)
            End If

        Catch ex As Exception
            Throw
        Finally

        End Try

        Return ret
    End Function

    '***********************************************************************************
    '機能      : 1患者の最大の入退院履歴番号を取得
    '
    'いんすう  : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：最大の入退院履歴番号
    '***********************************************************************************
    Public Function getMaxHistoryNoPatient(ByVal pPatientNo As String) As Integer

        Try
            ' Opens and disposes its own clsDB around the maximum-history query.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getMaxHistoryNoPatient(db, pPatientNo)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '***********************************************************************************
    '機能      : 1患者の最大の入退院履歴番号を取得
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pPatientNo  ：患者番号
    'かんすう  : F      戻り値      ：最大の入退院履歴番号
    '***********************************************************************************
    Public Function getMaxHistoryNoPatient(ByVal db As clsDB, ByVal pPatientNo As String) As Integer
        ' 0 is the result both for a blank patient number and for a patient with no rows. Because
        ' the OneRec paths reject 0, this value never names a record that can be read.
        Dim ret As Integer = 0
        Dim aryList As ArrayList = Nothing
        Dim retRec As datLORRIRIA_HSP_KeyRec = Nothing
        Dim lngRecCnt As Long = 0

        Try
            aryList = New ArrayList

            ' Uses the GROUP BY query, which returns one row or none.
            If setSqlParam(db, sqlLORRIRIA_HSP.Enum_SqlNo.sqlSelMaxHistoryNo_Patient, pPatientNo) Then
                ' The row is mapped onto datLORRIRIA_HSP_KeyRec, which receives PATIENT_NO and the
                ' MAX aliased back to HSP_HISTORY_NO.
                lngRecCnt = db.execQuery(GetType(datLORRIRIA_HSP_KeyRec), aryList, True)
                ' For a patient whose rows have history numbers 1, 2 and 5, one row comes back and
                ' the method returns 5; for a patient with no rows the count is 0 and ret stays 0.
                If lngRecCnt > 0 Then
                    ' Like the OneRec readers, this relies on an implicit conversion from Object
                    ' to datLORRIRIA_HSP_KeyRec.
                    retRec = aryList(0)
                    ret = retRec.HSP_HISTORY_NO
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            aryList = Nothing
        End Try

        ' Returned after Finally has cleared the list.
        Return ret
    End Function

    ''' <summary>
    ''' バーコード情報より入退院情報特定
    ''' </summary>
    ''' <param name="pBarcode">バーコード情報</param>
    ''' <returns>一致する入退院情報</returns>
    ''' <remarks>入退院情報を特定できぬ場合,emptyを返す</remarks>
    Public Function getHspKeyBarcode(ByVal pBarcode As datBARCODE) As ArrayList

        Try
            ' Opens and disposes its own clsDB around the barcode lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getHspKeyBarcode(db, pBarcode)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' バーコード情報より入退院情報特定
    ''' </summary>
    ''' <param name="db">DBアクセスクラス</param>
    ''' <param name="pBarcode">バーコード情報</param>
    ''' <returns>一致する入退院情報</returns>
    ''' <remarks>入退院情報を特定できぬ場合,emptyを返す</remarks>
    Public Function getHspKeyBarcode(ByVal db As clsDB, ByVal pBarcode As datBARCODE) As ArrayList

        ' Replaced by an empty list straight away, so every non-exception path returns a list,
        ' possibly empty.
        Dim ret As ArrayList = Nothing
        Dim aryWhere As ArrayList = Nothing
        Dim aryParam As String() = Nothing
        Dim dtTmp As DateTime = Nothing
        Dim lngRecCnt As Long = 0

        Try
            ret = New ArrayList
            aryWhere = New ArrayList

            'パラメタチェック
            If pBarcode Is Nothing OrElse Not chkParam(pBarcode.Patient_No) Then
                ' A Nothing barcode or a blank Patient_No returns the empty list without touching
                ' db, so no SQL is loaded.
                Return ret
            End If

            Dim sql As String _
                = "SELECT PATIENT_NO, HSP_HISTORY_NO" _
                & " FROM LORRIRIA_HSP" _
                & " WHERE PATIENT_NO = @PATIENT_NO" _
                & " /* CONDITION */" _
                & " ORDER BY HSP_HISTORY_NO DESC"

            ' The WHERE clause is built here and the parameters are bound in the next With block.
            ' The two use the same tests, so a change to one test must be copied to the other, or
            ' the SQL and its parameters will not match.
            With pBarcode
                '条件の構築
                '※Keyが複数の場合,SQLがKeyのパタンの分だけ必要
                '　但し、KEYの数自体が少なく、コーディング量に対して
                '　運用する件数は極めて小さい為、可変にて構築する

                '***バーコード情報より特定できる項目***
                If .Byoreki_No IsNot Nothing Then
                    ' Only Nothing skips this filter; an empty string still adds it and then has
                    ' to match BYOREKI_NO exactly.
                    aryWhere.Add("AND BYOREKI_NO = @BYOREKI_NO")
                End If

                ' Same rule as Byoreki_No: any non-Nothing department code, including an empty
                ' one, becomes an equality filter.
                If .Dept_Cd IsNot Nothing Then
                    aryWhere.Add("AND DEPT_CD = @DEPT_CD")
                End If

                ' DateTime.TryParse uses the current culture; a Hsp_Dt that does not parse adds no
                ' date filter, and the lookup then falls back to the other keys.
                If DateTime.TryParse(.Hsp_Dt, dtTmp) Then
                    ' The environment setting decides which date column the barcode's date is
                    ' matched against. The same setting is read again when binding, so both passes
                    ' pick the same column as long as it does not change between the two reads.
                    Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00125)
                        ' Matches the barcode date to the admission date column.
                        Case clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.HspDt)
                            aryWhere.Add("AND HSP_DT = @HSP_DT")

                        ' Matches the barcode date to the discharge date column instead.
                        Case clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.OutDt)
                            aryWhere.Add("AND OUT_HSP_DT = @OUT_HSP_DT")

                        ' Any other setting value ignores the parsed date, and the binding pass
                        ' ignores it the same way, so no unbound placeholder is left.
                        Case Else

                    End Select
                End If

                ' Skipped when every optional key is absent, which leaves the placeholder comment
                ' in place.
                If aryWhere.Count > 0 Then
                    ' ToArray(GetType(String)) gives a String array typed for Join; each entry
                    ' already starts with AND.
                    aryParam = aryWhere.ToArray(GetType(String))
                    ' With Byoreki_No set, Dept_Cd Nothing and an unparseable Hsp_Dt, the text
                    ' becomes "WHERE PATIENT_NO = @PATIENT_NO AND BYOREKI_NO = @BYOREKI_NO ORDER
                    ' BY HSP_HISTORY_NO DESC".
                    sql = sql.Replace("/* CONDITION */", Join(aryParam, " "))
                End If

            End With

            ' The statement is loaded with setSQL, not setSQLDa, so the parameters use setParam
            ' and setVal and the result goes to the typed execQuery path.
            With db
                'SQL文の構築
                .setSQL(sql, False)

                '***バーコード情報より特定できる項目***
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' The patient number is always bound because the base WHERE clause always contains
                ' @PATIENT_NO.
                .setVal("@PATIENT_NO", pBarcode.Patient_No)
                ' Each optional parameter is bound under exactly the condition that added its
                ' placeholder to the SQL above.
                If pBarcode.Byoreki_No IsNot Nothing Then
                    .setParam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@BYOREKI_NO", pBarcode.Byoreki_No)
                End If
                If pBarcode.Dept_Cd IsNot Nothing Then
                    .setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@DEPT_CD", pBarcode.Dept_Cd)
                End If
                ' Parses again to refill dtTmp; the value bound below is the parsed DateTime, not
                ' the barcode's original text.
                If DateTime.TryParse(pBarcode.Hsp_Dt, dtTmp) Then
                    ' Must choose the same branch as the WHERE-building Select so that the bound
                    ' name matches the placeholder in the SQL.
                    Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00125)
                        Case clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.HspDt)
                            .setParam("@HSP_DT", clsDB.Enum_dbType.dbDateTime)
                            .setVal("@HSP_DT", dtTmp)

                        Case clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.OutDt)
                            .setParam("@OUT_HSP_DT", clsDB.Enum_dbType.dbDateTime)
                            .setVal("@OUT_HSP_DT", dtTmp)

                        ' No date placeholder was added in this case, so none is bound.
                        Case Else

                    End Select
                End If

                'SQL発行
                lngRecCnt = .execQuery(GetType(datLORRIRIA_HSP_KeyRec), ret, True)

            End With

        Catch ex As Exception
            ' The exception goes to the caller after Finally has cleared the temporaries.
            Throw
        Finally
            ' Releases the temporary condition list and array; the result list in ret is not
            ' affected.
            aryWhere = Nothing
            aryParam = Nothing
        End Try

        ' Holds datLORRIRIA_HSP_KeyRec rows, highest history number first; several rows come back
        ' when the given keys do not single out one history.
        Return ret

    End Function

#End Region

#Region "Delete関連"

    '***********************************************************************************
    '機能      : 1患者の入退院情報を削除
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pPatientNo  ：患者番号
    'かんすう  : F
    '***********************************************************************************
    Public Sub execDelHspPatient(ByVal db As clsDB, ByVal pPatientNo As String)
        ' Logging runs before the patient number is checked, so a start line is written even for
        ' calls that then delete nothing.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                    "共通基盤", "入退院情報アクセスクラス", "１患者分の入退院情報を削除 Start")

        ' Uses the caller's clsDB and neither opens nor disposes it, so the caller controls its
        ' lifetime and how this delete is grouped with its other work.
        Try
            '必須チェック
            If Not chkParam(pPatientNo) Then
                ' A blank patient number ends the method without running SQL and without raising
                ' an error, so callers cannot tell it apart from a delete that matched no rows.
                Return
            End If

            '患者番号をキーに１患者分の入退院情報を削除する
            With db
                ' Removes every history row of the patient in one statement; there is no
                ' history-number filter here.
                .setSQL("DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", pPatientNo)
                ' The row count from execNonQuery is discarded; the method does not report how
                ' many rows were removed.
                .execNonQuery(False)

            End With

        Catch ex As Exception
            Throw
        Finally


        End Try

    End Sub

    '***********************************************************************************
    '機能      : 入退院情報１データを削除
    '
    'いんすう  : IN     db              ：DBアクセスクラス
    '          : IN     pPatientNo      ：患者番号
    '          : IN     pHspHistoryNo   ：入退院履歴番号
    'かんすう  : F
    '***********************************************************************************
    Public Sub execDelHspOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
        ' As in the patient-wide delete, the start line is logged before the keys are checked.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                    "共通基盤", "入退院情報アクセスクラス", "入退院情報１データを削除 Start")
        Try

            '必須チェック
            If Not chkParam(pPatientNo, pHspHistoryNo) Then
                ' A blank patient number or a history number of 0 or less returns quietly without
                ' a delete.
                Return
            End If

            '患者番号、入退院履歴番号をキーに入退院情報１データを削除する
            With db
                ' Both keys are in the WHERE clause, so other histories of the same patient are
                ' left alone.
                .setSQL("DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' Both parameters are declared before any value is set; the binding is by name, so
                ' this order works the same as the declare-then-set pairs used elsewhere.
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@PATIENT_NO", pPatientNo)
                .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                ' As in execDelHspPatient, the affected row count is not returned.
                .execNonQuery(False)

            End With

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Sub

#End Region

#Region "Insert関連"

    '***********************************************************************************
    '機能      : 入退院情報１データを追加
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pHspRec     ：入退院情報を持つバインド用クラス
    'かんすう  : F      戻り値      ：処理件数
    '***********************************************************************************
    Public Function execInsHspOneRec(ByVal db As clsDB, ByVal pHspRec As datLORRIRIA_HSP_OneRec) As Integer
        Try
            ' The two-argument form passes True, so LASTUPDUSER_CD and LASTUPD_DT are always
            ' filled from the current login and the current time, whatever the record holds.
            Return execInsHspOneRec(db, pHspRec, True)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Accepts the joined record type so callers holding a datLORRIRIA_HSP_PLUS_OneRec can insert
    ''' it without converting it themselves.
    ''' </summary>
    Public Function execInsHspOneRec(ByVal db As clsDB, ByVal pHspPlusRec As datLORRIRIA_HSP_PLUS_OneRec) As Integer
        Try
            ' Also passes True, so the update stamp is always set fresh.
            Return execInsHspOneRec(db, pHspPlusRec, True)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Converts the joined record and passes it to the datLORRIRIA_HSP_OneRec overload, which does
    ''' the actual insert and logging.
    ''' </summary>
    Public Function execInsHspOneRec(ByVal db As clsDB, ByVal pHspPlusRec As datLORRIRIA_HSP_PLUS_OneRec, ByVal bLastUpdate As Boolean) As Integer
        Dim hspRec As datLORRIRIA_HSP_OneRec = Nothing

        Try
            ' A Nothing input leaves hspRec as Nothing, and the overload below then returns 0
            ' without inserting anything.
            If Not pHspPlusRec Is Nothing Then
                ' OrgCopy gives the datLORRIRIA_HSP_OneRec part of the record; the name columns
                ' from the joins are not part of LORRIRIA_HSP and are dropped.
                hspRec = pHspPlusRec.OrgCopy
            End If

            ' Overload resolution picks the datLORRIRIA_HSP_OneRec version because hspRec is
            ' declared with that type.
            Return execInsHspOneRec(db, hspRec, bLastUpdate)

        Catch ex As Exception
            Throw
        Finally
            ' Clears the local reference after the call; the insert has already run by this point.
            hspRec = Nothing
        End Try

    End Function

    '***********************************************************************************
    '機能      : 入退院情報１データを追加
    '
    'いんすう  : IN     db          ：DBアクセスクラス
    '          : IN     pHspRec     ：入退院情報を持つバインド用クラス
    '          : IN     bLastUpdate ：True: LASTUPDUSER_CD, LASTUPD_DT を自動設定
    'かんすう  : F      戻り値      ：処理件数
    '***********************************************************************************
    Public Function execInsHspOneRec(ByVal db As clsDB, ByVal pHspRec As datLORRIRIA_HSP_OneRec, ByVal bLastUpdate As Boolean) As Integer

        ' Logged before the Nothing check, so the start line also appears for calls that insert
        ' nothing and return 0.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "入退院情報アクセスクラス", "入退院情報１データを追加 Start")
        Try
            'Rec情報がない時は処理中断
            If pHspRec Is Nothing Then
                ' 0 here means "no record given"; otherwise the return value is the count from
                ' execNonQuery.
                Return 0
            End If

            ' The caller's clsDB is used and not disposed, so the insert runs wherever the
            ' caller's other statements on that db run.
            With db
                '入退院情報の追加
                '------------------------------------------------------------------------------------------------------------------
                .setSQL("INSERT INTO LORRIRIA_HSP ( PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_CNL_CD, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, HSP_DT, HSP_TIME, HSP_AGE, HSP_MONTH_AGE, HSP_DAY_AGE, OUT_HSP_DT, OUT_HSP_TIME, OUT_HSP_AGE, OUT_HSP_MONTH_AGE, OUT_HSP_DAY_AGE, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, HSP_DAYS, CHANGE_DEPT_CHK, HOLD_DEPT_CHK, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, LAST_SELF_OTHER_HSP_DIV, LAST_OUT_HSP_DT, DPC_NO, TOTAL_MED_COST, MED_COST_COUNT, EXCLUDE_STATISTICS_FLG, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, HSP_FREEITEM1, HSP_FREEITEM2, HSP_FREEITEM3, HSP_FREEITEM4, HSP_FREEITEM5, HSP_FREEITEM6, DISEASE_READMISSION_FLG, STATURE, WEIGHT, TIME_OUT_FLG, DATA_CAPTURE_DT, NEW_REG_DT, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@PATIENT_NO,@HSP_HISTORY_NO,@BYOREKI_NO,@DEPT_CD,@WARD_CD,@DOCTOR_CD,@HSP_CNL_CD,@READMISSION_FLG,@HSP_AIM_CD,@HSP_FORM_CD,@HSP_DT,@HSP_TIME,@HSP_AGE,@HSP_MONTH_AGE,@HSP_DAY_AGE,@OUT_HSP_DT,@OUT_HSP_TIME,@OUT_HSP_AGE,@OUT_HSP_MONTH_AGE,@OUT_HSP_DAY_AGE,@OUT_HSP_CNL_CD,@OUT_HSP_OUTCOME_CD,@HSP_DAYS,@CHANGE_DEPT_CHK,@HOLD_DEPT_CHK,@TAKE_AMBULANCE_CHK,@PLAN_EMERGENCY_CD,@CLINICAL_TRIAL_CHK,@LAST_SELF_OTHER_HSP_DIV,@LAST_OUT_HSP_DT,@DPC_NO,@TOTAL_MED_COST,@MED_COST_COUNT,@EXCLUDE_STATISTICS_FLG,@SAME_DISEASE_LAST_HSP_DT,@REMARKS,@HSP_INFECTION_CHK,@HSP_FREEITEM1,@HSP_FREEITEM2,@HSP_FREEITEM3,@HSP_FREEITEM4,@HSP_FREEITEM5,@HSP_FREEITEM6,@DISEASE_READMISSION_FLG,@STATURE,@WEIGHT,@TIME_OUT_FLG,@DATA_CAPTURE_DT,@NEW_REG_DT,@INTRODUCED_CD,@INTRODUCED_NM,@INTRODUCED_DOCTOR_NM,@INTRODUCED_REMARKS,@REFERENCE_CD,@REFERENCE_NM,@REFERENCE_DOCTOR_NM,@REFERENCE_REMARKS,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                ' Each column in the INSERT list gets one setParam and one setVal by name, so the
                ' parameter calls need not follow the column order of the statement.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", pHspRec.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' Integer and numeric values in this method are passed to setVal with an extra
                ' False argument, while strings and dates are not; new columns should follow the
                ' same pattern for their type.
                .setVal("@HSP_HISTORY_NO", pHspRec.HSP_HISTORY_NO, False)
                .setParam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@BYOREKI_NO", pHspRec.BYOREKI_NO)
                .setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DEPT_CD", pHspRec.DEPT_CD)
                .setParam("@WARD_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@WARD_CD", pHspRec.WARD_CD)
                .setParam("@DOCTOR_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DOCTOR_CD", pHspRec.DOCTOR_CD)
                .setParam("@HSP_CNL_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_CNL_CD", pHspRec.HSP_CNL_CD)
                .setParam("@READMISSION_FLG", clsDB.Enum_dbType.dbInt)
                .setVal("@READMISSION_FLG", pHspRec.READMISSION_FLG, False)
                .setParam("@HSP_AIM_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_AIM_CD", pHspRec.HSP_AIM_CD)
                .setParam("@HSP_FORM_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FORM_CD", pHspRec.HSP_FORM_CD)
                .setParam("@HSP_DT", clsDB.Enum_dbType.dbDateTime)
                ' DateTime columns are bound as dbDateTime straight from the record's properties.
                .setVal("@HSP_DT", pHspRec.HSP_DT)
                .setParam("@HSP_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_TIME", pHspRec.HSP_TIME)
                .setParam("@HSP_AGE", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_AGE", pHspRec.HSP_AGE, False)
                .setParam("@HSP_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_MONTH_AGE", pHspRec.HSP_MONTH_AGE, False)
                .setParam("@HSP_DAY_AGE", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_DAY_AGE", pHspRec.HSP_DAY_AGE, False)
                .setParam("@OUT_HSP_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@OUT_HSP_DT", pHspRec.OUT_HSP_DT)
                .setParam("@OUT_HSP_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@OUT_HSP_TIME", pHspRec.OUT_HSP_TIME)
                .setParam("@OUT_HSP_AGE", clsDB.Enum_dbType.dbInt)
                .setVal("@OUT_HSP_AGE", pHspRec.OUT_HSP_AGE, False)
                .setParam("@OUT_HSP_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                .setVal("@OUT_HSP_MONTH_AGE", pHspRec.OUT_HSP_MONTH_AGE, False)
                .setParam("@OUT_HSP_DAY_AGE", clsDB.Enum_dbType.dbInt)
                .setVal("@OUT_HSP_DAY_AGE", pHspRec.OUT_HSP_DAY_AGE, False)
                .setParam("@OUT_HSP_CNL_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@OUT_HSP_CNL_CD", pHspRec.OUT_HSP_CNL_CD)
                .setParam("@OUT_HSP_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@OUT_HSP_OUTCOME_CD", pHspRec.OUT_HSP_OUTCOME_CD)
                .setParam("@HSP_DAYS", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_DAYS", pHspRec.HSP_DAYS, False)
                .setParam("@CHANGE_DEPT_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@CHANGE_DEPT_CHK", pHspRec.CHANGE_DEPT_CHK)
                .setParam("@HOLD_DEPT_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOLD_DEPT_CHK", pHspRec.HOLD_DEPT_CHK)
                .setParam("@TAKE_AMBULANCE_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@TAKE_AMBULANCE_CHK", pHspRec.TAKE_AMBULANCE_CHK)
                .setParam("@PLAN_EMERGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PLAN_EMERGENCY_CD", pHspRec.PLAN_EMERGENCY_CD)
                .setParam("@CLINICAL_TRIAL_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@CLINICAL_TRIAL_CHK", pHspRec.CLINICAL_TRIAL_CHK)
                .setParam("@LAST_SELF_OTHER_HSP_DIV", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LAST_SELF_OTHER_HSP_DIV", pHspRec.LAST_SELF_OTHER_HSP_DIV)
                .setParam("@LAST_OUT_HSP_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LAST_OUT_HSP_DT", pHspRec.LAST_OUT_HSP_DT)
                .setParam("@DPC_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DPC_NO", pHspRec.DPC_NO)
                .setParam("@TOTAL_MED_COST", clsDB.Enum_dbType.dbInt)
                .setVal("@TOTAL_MED_COST", pHspRec.TOTAL_MED_COST, False)
                .setParam("@MED_COST_COUNT", clsDB.Enum_dbType.dbInt)
                .setVal("@MED_COST_COUNT", pHspRec.MED_COST_COUNT, False)
                .setParam("@EXCLUDE_STATISTICS_FLG", clsDB.Enum_dbType.dbInt)
                .setVal("@EXCLUDE_STATISTICS_FLG", pHspRec.EXCLUDE_STATISTICS_FLG, False)
                .setParam("@SAME_DISEASE_LAST_HSP_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@SAME_DISEASE_LAST_HSP_DT", pHspRec.SAME_DISEASE_LAST_HSP_DT)
                .setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@REMARKS", pHspRec.REMARKS)
                .setParam("@HSP_INFECTION_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_INFECTION_CHK", pHspRec.HSP_INFECTION_CHK)
                .setParam("@HSP_FREEITEM1", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FREEITEM1", pHspRec.HSP_FREEITEM1)
                .setParam("@HSP_FREEITEM2", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FREEITEM2", pHspRec.HSP_FREEITEM2)
                .setParam("@HSP_FREEITEM3", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FREEITEM3", pHspRec.HSP_FREEITEM3)
                .setParam("@HSP_FREEITEM4", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FREEITEM4", pHspRec.HSP_FREEITEM4)
                .setParam("@HSP_FREEITEM5", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FREEITEM5", pHspRec.HSP_FREEITEM5)
                .setParam("@HSP_FREEITEM6", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HSP_FREEITEM6", pHspRec.HSP_FREEITEM6)
                .setParam("@DISEASE_READMISSION_FLG", clsDB.Enum_dbType.dbInt)
                .setVal("@DISEASE_READMISSION_FLG", pHspRec.DISEASE_READMISSION_FLG, False)
                ' STATURE and WEIGHT are the only columns bound as dbNumeric; every other number
                ' here is dbInt.
                .setParam("@STATURE", clsDB.Enum_dbType.dbNumeric)
                .setVal("@STATURE", pHspRec.STATURE, False)
                .setParam("@WEIGHT", clsDB.Enum_dbType.dbNumeric)
                .setVal("@WEIGHT", pHspRec.WEIGHT, False)
                .setParam("@TIME_OUT_FLG", clsDB.Enum_dbType.dbInt)
                .setVal("@TIME_OUT_FLG", pHspRec.TIME_OUT_FLG, False)
                ' DATA_CAPTURE_DT and NEW_REG_DT come from the record as given; unlike LASTUPD_DT,
                ' they get no automatic value.
                .setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@DATA_CAPTURE_DT", pHspRec.DATA_CAPTURE_DT)
                .setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@NEW_REG_DT", pHspRec.NEW_REG_DT)

                ' The referral columns appear late in the INSERT list but early in the SELECT
                ' list; matching by parameter name keeps this difference harmless.
                .setParam("@INTRODUCED_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@INTRODUCED_CD", pHspRec.INTRODUCED_CD)
                .setParam("@INTRODUCED_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@INTRODUCED_NM", pHspRec.INTRODUCED_NM)
                .setParam("@INTRODUCED_DOCTOR_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@INTRODUCED_DOCTOR_NM", pHspRec.INTRODUCED_DOCTOR_NM)
                .setParam("@INTRODUCED_REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@INTRODUCED_REMARKS", pHspRec.INTRODUCED_REMARKS)
                .setParam("@REFERENCE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@REFERENCE_CD", pHspRec.REFERENCE_CD)
                .setParam("@REFERENCE_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@REFERENCE_NM", pHspRec.REFERENCE_NM)
                .setParam("@REFERENCE_DOCTOR_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@REFERENCE_DOCTOR_NM", pHspRec.REFERENCE_DOCTOR_NM)
                .setParam("@REFERENCE_REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@REFERENCE_REMARKS", pHspRec.REFERENCE_REMARKS)

                '排他関連項目
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The caller's user code is kept only when bLastUpdate is False and the value is
                ' non-empty; for example, False with an empty LASTUPDUSER_CD still falls back to
                ' the login id.
                If Not bLastUpdate AndAlso Not String.IsNullOrEmpty(pHspRec.LASTUPDUSER_CD) Then
                    ' Lets a caller that passes False copy a row's original update user, for
                    ' instance when re-inserting a row it has just read.
                    .setVal("@LASTUPDUSER_CD", pHspRec.LASTUPDUSER_CD)
                Else
                    ' Used whenever bLastUpdate is True, which is the case for both two-argument
                    ' overloads.
                    .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                End If

                ' The timestamp follows the same rule as the user code, with DateTime.MinValue,
                ' the value of an unset DateTime, taking the place of the empty string.
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' With bLastUpdate False and a LASTUPD_DT read from the database, that value is
                ' inserted unchanged; a record whose LASTUPD_DT was never set equals MinValue and
                ' gets Now.
                If Not bLastUpdate AndAlso Not pHspRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                    .setVal("@LASTUPD_DT", pHspRec.LASTUPD_DT)
                Else
                    ' Now is the local clock of the machine running this code, not the database
                    ' server's time.
                    .setVal("@LASTUPD_DT", Now)
                End If

                '------------------------------------------------------------------------------------------------------------------
                Return .execNonQuery(False)
            End With

        Catch ex As Exception
            ' Failures from execNonQuery, such as a duplicate key, are rethrown unchanged to the
            ' caller.
            Throw
        Finally

        End Try

    End Function

#End Region
#Region "Update関連"
#End Region


End Class
