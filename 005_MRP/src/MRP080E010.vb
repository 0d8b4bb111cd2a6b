''' <summary>
''' Treatment list export. Supplies only the SELECT over MTW_SEARCH_WORK and the matching title
''' row; filling the work rows and writing the file happen in MRP000E010.
''' </summary>
Public Class MRP080E010
    Inherits MRP000E010

    ''' <summary>
    ''' Shared by getSelectSql and getHeader as the class label in their DBG start-log calls, next
    ''' to the fixed "診療情報管理" label. Only METHOD_NM and the message text differ between the two
    ''' entries, so changing this value renames both methods' log entries at once.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "治療処置情報一覧（Excel）"

    '******************************************************************************
    '* 処理概要   : 治療処置情報一覧（Excel）コンストラクタ
    '* 戻り値     : void
    '* 作成日     : 2010.10.26
    '******************************************************************************
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' Every argument goes to the base constructor unchanged, and this class adds no fields.
        ' Whatever the export does with the form, grid, template file, output name, output path or
        ' privacy flag is therefore decided in MRP000E010; this subclass varies only the query
        ' text and the title row through its two overrides.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub

    '******************************************************************************
    '* 処理概要   : Excel出力用SQLを返却する
    '* 戻り値     : SQL文
    '* 作成日     : 2010.10.26
    '******************************************************************************
    Protected Overrides Function getSelectSql() As String
        ' ローカル変数宣言
        Const METHOD_NM As String = "getSelectSql"
        ' Assigned once from a single literal with no values concatenated in. The variable parts
        ' are named parameters (@HOST_NM and the @CHK_* and @FLG_* values), which the command
        ' running this text must bind. The CASE columns have no ELSE, so an unmatched code yields
        ' NULL. AUTOPSY_CHK shows @CHK_NM_ON or @CHK_NM_OFF for the two listed codes and NULL for
        ' anything else. Each flag column shows @FLG_NM_ON only when the stored flag equals
        ' @FLG_CD_ON, leaving every other value, NULL included, as NULL.
        Dim strSql As String                'SQL文

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")
        '##################################################

        Try
            ' The column order and count must match getHeader's title row one for one, so any
            ' column added, removed or moved here needs the same change there.
            strSql =
                "SELECT  w.PATIENT_NO" _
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
                & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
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
                & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
                & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
                & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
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
                & ",MTM_CARE_DIV.CARE_DIV_NM" _
                & ",MTM_CARE_DIV.CARE_DIV_RNM" _
                & ",i.ICD9CM_CD" _
                & ",i.SCORE_CD" _
                & ",i.CARE_NM" _
                & ", RTRIM(CONVERT(char, i.CARE_DT , 111))  AS CARE_DT" _
                & ",MTM_CARE_ASST_DIV.CARE_ASST_DIV_NM" _
                & ",MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM" _
                & ",i.REMARKS1" _
                & ",i.REMARKS2" _
                & " FROM MTW_SEARCH_WORK AS w " _
                & " INNER JOIN LORRIRIA_CARE AS i " _
                & "           ON w.PATIENT_NO         = i.PATIENT_NO" _
                & "          AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
                & "          AND w.CH_NO              = i.CH_NO" _
                & "          AND w.SERIAL_NO          = i.CARE_SERIAL_NO" _
                & " LEFT JOIN MTM_CARE_DIV " _
                & "           ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" _
                & " LEFT JOIN MTM_CARE_ASST_DIV " _
                & "           ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD " _
                & " LEFT JOIN QUAVOTEC_BASICINFO        AS b " _
                & "        ON w.PATIENT_NO          = b.PATIENT_NO " _
                & " LEFT JOIN LORRIRIA_HSP              AS h " _
                & "        ON w.PATIENT_NO          = h.PATIENT_NO" _
                & "       AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
                & " LEFT JOIN LORRIRIA_CH               AS c " _
                & "        ON w.PATIENT_NO          = c.PATIENT_NO" _
                & "       AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                & "       AND w.CH_NO               = c.CH_NO " _
                & " LEFT JOIN LORRIRIA_DEATH            AS d " _
                & "        ON w.PATIENT_NO          = d.PATIENT_NO " _
                & " LEFT JOIN LORRIRIA_CH               AS bc " _
                & "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
                & "       AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
                & "       AND w.NEW_CH_NO           = bc.CH_NO " _
                & " LEFT JOIN XTM_GENDER " _
                & "        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
                & " LEFT JOIN MTM_BLOODTYPE " _
                & "        ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
                & " LEFT JOIN MTM_RH " _
                & "        ON b.RH_CD               = MTM_RH.RH_CD " _
                & " LEFT JOIN MTM_AREA             AS BC_AREA " _
                & "        ON bc.AREA_CD            = BC_AREA.AREA_CD " _
                & " LEFT JOIN MTM_DEATH_LCT			" _
                & "        ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
                & " LEFT JOIN MTM_DEATH_DIV " _
                & "        ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
                & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " _
                & "        ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
                & " LEFT JOIN MTM_DEPT             AS H_DEPT " _
                & "        ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
                & " LEFT JOIN MTM_WARD             AS H_WARD " _
                & "        ON h.WARD_CD			  = H_WARD.WARD_CD " _
                & " LEFT JOIN XTM_STAFF            AS H_STAFF " _
                & "        ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
                & " LEFT JOIN MTM_HSP_CNL          AS H_CNL " _
                & "        ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
                & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL " _
                & "        ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
                & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME " _
                & "        ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
                & " LEFT JOIN MTM_DEPT             AS C_DEPT " _
                & "        ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
                & " LEFT JOIN MTM_WARD             AS C_WARD " _
                & "        ON c.WARD_CD			  = C_WARD.WARD_CD " _
                & " LEFT JOIN XTM_STAFF            AS C_STAFF " _
                & "        ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
                & " LEFT JOIN MTM_HSP_CNL          AS C_CNL " _
                & "        ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
                & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL " _
                & "        ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
                & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME " _
                & "        ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD " _
                & "WHERE w.HOST_NM = @HOST_NM" _
                & " ORDER BY w.OUT_ORDER"

            ' The INNER JOIN to LORRIRIA_CARE keeps only work rows whose patient, history and ch
            ' numbers match a care row and whose SERIAL_NO equals its CARE_SERIAL_NO. Every other
            ' join is LEFT, so a missing basic-info, death, history or master row leaves those
            ' columns NULL instead of dropping the row. bc is a second join to LORRIRIA_CH, keyed
            ' by NEW_HSP_NO and NEW_CH_NO rather than c's keys, and it supplies the latest-address
            ' columns. Dates go through CONVERT style 111 into padded char, hence RTRIM; for
            ' example, 5 March 1980 becomes 1980/03/05.
            Return strSql
        Catch ex As Exception
            ' The WHERE clause limits output to work rows whose HOST_NM equals the bound @HOST_NM,
            ' and rows come out in w.OUT_ORDER order; rows sharing an OUT_ORDER value have no
            ' defined order among themselves. Throw with no operand rethrows the same exception
            ' with its original stack trace, so the caller sees the failure unchanged. Nothing
            ' besides the start entry is logged by this method.
            Throw
        End Try
    End Function

    '******************************************************************************
    '* 処理概要   : タイトル行を返却する
    '* 戻り値     : タイトル
    '* 作成日     : 2010.10.26
    '******************************************************************************
    Protected Overrides Function getHeader() As String
        ' ローカル変数宣言
        Const METHOD_NM As String = "getHeader"

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")
        '##################################################

        Try
            ' Comma-separated titles in SELECT order. {0} is a composite format item standing
            ' where h.BYOREKI_NO and c.BYOREKI_NO are selected.
            Return _
                "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号," _
                & "最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢," _
                & "死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0}," _
                & "診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称)," _
                & "退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0}," _
                & "診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称)," _
                & "終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数," _
                & "治療処置区分,治療処置区分(略称),ＩＣＤ９ＣＭコード,点数表コード,治療処置名,実施日,補助区分,補助区分(略称),備考１,備考２"
        Catch ex As Exception
            ' The title text splits at commas into 81 entries, one for each select column in the
            ' same position, so no title may itself contain a comma. Position is what counts,
            ' because the select repeats names such as DEPT_NM, WARD_NM, STAFF_NM and HSP_DAYS for
            ' the h and c joins. Both placeholders are {0}, so one format argument fills both;
            ' String.Format(header, X) puts X at entries 27 and 51, and a literal brace in a title
            ' would need doubling. As in getSelectSql, failures are rethrown unchanged.
            Throw
        End Try
    End Function

End Class
