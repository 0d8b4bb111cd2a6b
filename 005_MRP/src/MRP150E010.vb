Imports TELREMEX

''' <summary>
''' Excel export of the clinical pathway list. Only the SELECT and the column titles are defined
''' here; everything else comes from MRP000E010.
''' </summary>
Public Class MRP150E010
    Inherits MRP000E010

#Region "定数"
    ''' <summary>
    ''' Class name passed to every logEx call in this file.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "クリニカルパス情報一覧（Excel）"
#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pDgv"></param>
    ''' <param name="pTempFile"></param>
    ''' <param name="pPutName"></param>
    ''' <param name="pPutPath"></param>
    ''' <param name="pPrivacy"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' Forwards all six arguments to MyBase.New unchanged and in the same order; this class
        ' keeps no state of its own, so anything done with the form, the grid, the template file,
        ' the output name and path or the privacy flag happens in MRP000E010.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub

#End Region

    ''' <summary>
    ''' Excel出力用SQLを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String
        ' Debug-level trace only; the SQL text itself is not logged.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' MTW_SEARCH_WORK drives the query: only rows whose HOST_NM equals @HOST_NM are read, and
        ' they come out in OUT_ORDER. The INNER JOIN to LORRIRIA_PATH matches patient, stay, chart
        ' and SERIAL_NO against PATH_SERIAL_NO, so a work row with no path row yields no output
        ' row. Every other join is LEFT, so a missing lookup gives NULL in that column and keeps
        ' the row. The address columns come from bc, the chart row picked by NEW_HSP_NO and
        ' NEW_CH_NO, not from the current chart c. The command that runs this text must bind
        ' @HOST_NM, @CHK_CD_ON, @CHK_NM_ON, @CHK_CD_OFF, @CHK_NM_OFF, @FLG_CD_ON and @FLG_NM_ON.
        Try
            ' The column order here must match getHeader one for one. Several names repeat
            ' (BYOREKI_NO, START_DT, END_DT, REASON_NM, DEPT_NM and others), so columns can only
            ' be told apart by position.
            Return "" _
                   & "SELECT " _
                   & " w.PATIENT_NO" _
                   & ",w.HSP_HISTORY_NO" _
                   & ",w.CH_NO" _
                   & ",b.PATIENT_NM" _
                   & ",b.PATIENT_KNM" _
                   & ",XTM_GENDER.GENDER_NM" _
                   & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                   & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                   & ",MTM_RH.RH_NM" _
                   & ",bc.ZIP_CD" _
                   & ",BC_AREA.AREA_NM" _
                   & ",BC_AREA.AREA_RNM" _
                   & ",bc.ADDRESS_NM" _
                   & ",MTM_DEATH_LCT.DEATH_LCT_NM" _
                   & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                   & ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
                   & ",d.DEATH_TIME" _
                   & ",d.DEATH_AGE" _
                   & ",d.DEATH_MONTH_AGE" _
                   & ",d.DEATH_DAY_AGE" _
                   & ",MTM_DEATH_DIV.DEATH_DIV_NM" _
                   & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                   & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
                   & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                   & ",CASE d.AUTOPSY_CHK" _
                   & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                   & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
                   & " END AS AUTOPSY_CHK" _
                   & ",d.AUTOPSY_NO" _
                   & ",h.BYOREKI_NO" _
                   & ",H_DEPT.DEPT_NM" _
                   & ",H_DEPT.DEPT_RNM" _
                   & ",H_WARD.WARD_NM" _
                   & ",H_WARD.WARD_RNM" _
                   & ",H_STAFF.STAFF_NM" _
                   & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                   & ",h.HSP_AGE" _
                   & ",h.HSP_MONTH_AGE" _
                   & ",h.HSP_DAY_AGE" _
                   & ",H_CNL.HSP_CNL_NM" _
                   & ",H_CNL.HSP_CNL_RNM" _
                   & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                   & ",h.OUT_HSP_AGE" _
                   & ",h.OUT_HSP_MONTH_AGE" _
                   & ",h.OUT_HSP_DAY_AGE" _
                   & ",H_O_CNL.OUT_HSP_CNL_NM" _
                   & ",H_O_CNL.OUT_HSP_CNL_RNM" _
                   & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
                   & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                   & ",h.HSP_DAYS" _
                   & ",CASE c.HSP_FLG" _
                   & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                   & " END AS HSP_FLG" _
                   & ",CASE c.OUT_HSP_FLG" _
                   & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                   & " END AS OUT_HSP_FLG" _
                   & ",CASE c.MAIN_DPM_FLG" _
                   & " WHEN @FLG_CD_ON THEN @FLG_NM_ON" _
                   & " END AS MAIN_DPM_FLG" _
                   & ",c.BYOREKI_NO" _
                   & ",C_DEPT.DEPT_NM" _
                   & ",C_DEPT.DEPT_RNM" _
                   & ",C_WARD.WARD_NM" _
                   & ",C_WARD.WARD_RNM" _
                   & ",C_STAFF.STAFF_NM" _
                   & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                   & ",c.START_AGE" _
                   & ",c.START_MONTH_AGE" _
                   & ",c.START_DAY_AGE" _
                   & ",C_CNL.HSP_CNL_NM" _
                   & ",C_CNL.HSP_CNL_RNM" _
                   & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                   & ",c.END_AGE" _
                   & ",c.END_MONTH_AGE" _
                   & ",c.END_DAY_AGE" _
                   & ",C_O_CNL.OUT_HSP_CNL_NM" _
                   & ",C_O_CNL.OUT_HSP_CNL_RNM" _
                   & ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
                   & ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                   & ",c.HSP_DAYS" _
                   & ",i.PATH_CD" _
                   & ",p.PATH_NM" _
                   & ", RTRIM(CONVERT(char, i.START_DT , 111))  AS START_DT" _
                   & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
                   & ",x.STAFF_NM" _
                   & ", RTRIM(CONVERT(char, i.VARIANCE_DAY , 111))  AS VARIANCE_DAY" _
                   & ",vc.VARIANCE_CHK_NM" _
                   & ",vt.VARIANCE_TYPE_NM" _
                   & ",v1.REASON_NM" _
                   & ",v2.REASON_NM" _
                   & ",v3.REASON_NM" _
                   & ",v4.REASON_NM" _
                   & ",i.REMARKS" _
                   & " FROM MTW_SEARCH_WORK AS w" _
                   & " INNER JOIN LORRIRIA_PATH			  AS i	ON w.PATIENT_NO		= i.PATIENT_NO" _
                   & "                                    AND w.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
                   & "                                    AND w.CH_NO			= i.CH_NO" _
                   & "                                    AND w.SERIAL_NO		= i.PATH_SERIAL_NO" _
                   & " LEFT JOIN MTM_PATH			  AS p	ON i.PATH_CD		= p.PATH_CD" _
                   & " LEFT JOIN XTM_STAFF			  AS x	ON i.DOCTOR_CD		= x.STAFF_CD" _
                   & " LEFT JOIN MTM_VARIANCE_CHK	  AS vc ON i.CHK_CD			= vc.VARIANCE_CHK_CD" _
                   & " LEFT JOIN MTM_VARIANCE_TYPE	  AS vt ON i.TYPE_CD		= vt.VARIANCE_TYPE_CD" _
                   & " LEFT JOIN MTM_VARIANCE_REASON AS v1	ON i.REASON1_CD		= v1.REASON_CD" _
                   & " LEFT JOIN MTM_VARIANCE_REASON AS v2	ON i.REASON2_CD		= v2.REASON_CD" _
                   & " LEFT JOIN MTM_VARIANCE_REASON AS v3	ON i.REASON3_CD		= v3.REASON_CD" _
                   & " LEFT JOIN MTM_VARIANCE_REASON AS v4	ON i.REASON4_CD		= v4.REASON_CD " _
                   & " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " _
                   & " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO " _
                   & "                                            AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
                   & " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO " _
                   & "                                            AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                   & "                                            AND w.CH_NO               = c.CH_NO " _
                   & " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " _
                   & " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO " _
                   & "                                            AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                   & "                                            AND w.NEW_CH_NO           = bc.CH_NO " _
                   & " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
                   & " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
                   & " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " _
                   & " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " _
                   & " LEFT JOIN MTM_DEATH_LCT				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
                   & " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
                   & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
                   & " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
                   & " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " _
                   & " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
                   & " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
                   & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
                   & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
                   & " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
                   & " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD " _
                   & " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
                   & " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
                   & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
                   & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
                   & " WHERE w.HOST_NM = @HOST_NM" _
                   & " ORDER BY w.OUT_ORDER"
        Catch ex As Exception
            ' Bare Throw keeps the original stack trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データ部タイトル返却
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeader() As String
        ' Writes the same debug START trace as getSelectSql and nothing at the end. The arguments
        ' are the assembly name, the runtime type name, the method name, a fixed category,
        ' CST_LOG_CLASS and the message. Because the type name comes from Me.GetType(), a subclass
        ' of this class would log its own name here, not MRP150E010. Neither override logs the
        ' returned text, so a mismatch between the titles and the columns will not show in the
        ' log.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")

        ' The list has 84 titles separated by 83 commas, and the SELECT has 84 columns. Counted
        ' from the start, title 27 sits over h.BYOREKI_NO and title 51 over c.BYOREKI_NO, and both
        ' of those titles are the placeholder {0}. This method returns the text with both
        ' placeholders still in it. Adding or removing a column in getSelectSql means making the
        ' same change here, at the same position. In the SQL, each date goes through CONVERT style
        ' 111, giving yyyy/mm/dd. Because char with no length is padded, RTRIM removes the
        ' trailing spaces. A CASE with no ELSE returns NULL, so a flag holding anything other than
        ' @FLG_CD_ON comes out empty.
        Try
            ' Comma-separated titles, one per SELECT column and in the same order. A title
            ' containing a comma would shift every later column.
            Return "患者番号," _
                   & "入退院歴番号," _
                   & "科歴番号," _
                   & "氏名," _
                   & "氏名カナ," _
                   & "性別," _
                   & "生年月日," _
                   & "血液型," _
                   & "Ｒｈ," _
                   & "最新住所郵便番号," _
                   & "最新住所診療圏," _
                   & "最新住所診療圏(略称)," _
                   & "最新住所," _
                   & "死亡場所," _
                   & "死亡場所(略称)," _
                   & "死亡日," _
                   & "死亡時刻," _
                   & "死亡時年齢," _
                   & "死亡時月齢," _
                   & "死亡時日齢," _
                   & "死亡区分," _
                   & "死亡区分(略称)," _
                   & "術後死亡区分," _
                   & "術後死亡区分(略称)," _
                   & "剖検有無," _
                   & "剖検番号," _
                   & "{0}," _
                   & "診療科," _
                   & "診療科(略称)," _
                   & "病棟," _
                   & "病棟(略称)," _
                   & "医師," _
                   & "入院日," _
                   & "入院時年齢," _
                   & "入院時月齢," _
                   & "入院時日齢," _
                   & "入院経路," _
                   & "入院経路(略称)," _
                   & "退院日," _
                   & "退院時年齢," _
                   & "退院時月齢," _
                   & "退院時日齢," _
                   & "退院経路," _
                   & "退院経路(略称)," _
                   & "退院転帰," _
                   & "退院転帰(略称)," _
                   & "在院日数," _
                   & "入院フラグ," _
                   & "退院フラグ," _
                   & "主科フラグ," _
                   & "{0}," _
                   & "診療科," _
                   & "診療科(略称)," _
                   & "病棟," _
                   & "病棟(略称)," _
                   & "医師," _
                   & "開始日," _
                   & "開始時年齢," _
                   & "開始時月齢," _
                   & "開始時日齢," _
                   & "開始経路," _
                   & "開始経路(略称)," _
                   & "終了日," _
                   & "終了時年齢," _
                   & "終了時月齢," _
                   & "終了時日齢," _
                   & "終了経路," _
                   & "終了経路(略称)," _
                   & "終了転帰," _
                   & "終了転帰(略称)," _
                   & "在院日数," _
                   & "パスコード," _
                   & "パス名," _
                   & "適用開始日," _
                   & "適用終了日," _
                   & "指示医師名," _
                   & "バリアンス日," _
                   & "バリアンス有無," _
                   & "バリアンス種類," _
                   & "理由１," _
                   & "理由２," _
                   & "理由３," _
                   & "理由４," _
                   & "コメント"
        Catch ex As Exception
            ' The exception goes to the caller unchanged and nothing is logged, the same as in
            ' getSelectSql. This method produces no error message of its own.
            Throw
        End Try
    End Function

End Class
