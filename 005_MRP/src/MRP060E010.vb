Imports TELREMEX
Imports XCM.clsCST
Imports System.Data.SqlClient
Imports BRIVIVEL

''' <summary>
''' Supplies the SQL text and the header line for the disease list export. The result columns and
''' the header titles are kept in the same order.
''' </summary>
Public Class MRP060E010 : Inherits MRP000E010
    ''' <summary>
    ''' Passed as the class label to every logEx call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "病名情報一覧（Excel）"

    ''' <summary>
    ''' All arguments go unchanged to the base constructor, and this class keeps no state of its
    ''' own.
    ''' </summary>
    Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As System.Windows.Forms.DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' Visual Basic requires MyBase.New to be the first statement of a constructor. The
        ' arguments must stay in the base constructor's order: pTempFile, pPutName and pPutPath
        ' are all String, so swapping any two of them would still compile but would hand the base
        ' class the wrong value.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub

    ''' <summary>
    ''' Excel出力用SQL文取得
    ''' </summary>
    ''' <returns>SQL文</returns>
    Protected Overrides Function getSelectSql() As String
        ' Used as the process label in the logEx call below, so each log entry names the method it
        ' came from. It is a literal, so renaming the method does not update it.
        Const PROCESS_NAME As String = "getSelectSql"

        '開始ログ出力
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, PROCESS_NAME, "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' The Catch only rethrows, so an exception raised here reaches the caller exactly as it
        ' would without the Try. The logEx call sits before the Try, and only a START entry is
        ' written for this method.
        Try
            ' Rows come from MTW_SEARCH_WORK, filtered by @HOST_NM and sorted by OUT_ORDER. The
            ' INNER JOIN drops any work row that has no LORRIRIA_DISEASE record matching its
            ' patient, history, CH number and serial. Every other join is LEFT, so a missing stay,
            ' death or lookup row leaves NULL columns instead of removing the row. LORRIRIA_CH is
            ' joined twice: c by CH_NO, and bc by NEW_HSP_NO and NEW_CH_NO, which supplies the
            ' latest address columns. The b and d tables match on PATIENT_NO alone, so every
            ' disease row of a patient picks up the same b and d rows.
            Dim sql As String = _
            "SELECT  w.PATIENT_NO" & _
                    ",w.HSP_HISTORY_NO" & _
                    ",w.CH_NO" & _
                    ",b.PATIENT_NM" & _
                    ",b.PATIENT_KNM" & _
                    ",XTM_GENDER.GENDER_NM" & _
                    ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" & _
                    ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                    ",MTM_RH.RH_NM" & _
                    ",bc.ZIP_CD" & _
                    ",BC_AREA.AREA_NM" & _
                    ",BC_AREA.AREA_RNM" & _
                    ",bc.ADDRESS_NM" & _
                    ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                    ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                    ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" & _
                    ",d.DEATH_TIME" & _
                    ",d.DEATH_AGE" & _
                    ",d.DEATH_MONTH_AGE" & _
                    ",d.DEATH_DAY_AGE" & _
                    ",MTM_DEATH_DIV.DEATH_DIV_NM" & _
                    ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
                    ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                    ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" & _
                    ",d.AUTOPSY_NO" & _
                    ",h.BYOREKI_NO" & _
                    ",H_DEPT.DEPT_NM" & _
                    ",H_DEPT.DEPT_RNM" & _
                    ",H_WARD.WARD_NM" & _
                    ",H_WARD.WARD_RNM" & _
                    ",H_STAFF.STAFF_NM" & _
                    ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" & _
                    ",h.HSP_AGE" & _
                    ",h.HSP_MONTH_AGE" & _
                    ",h.HSP_DAY_AGE" & _
                    ",H_CNL.HSP_CNL_NM" & _
                    ",H_CNL.HSP_CNL_RNM" & _
                    ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" & _
                    ",h.OUT_HSP_AGE" & _
                    ",h.OUT_HSP_MONTH_AGE" & _
                    ",h.OUT_HSP_DAY_AGE" & _
                    ",H_O_CNL.OUT_HSP_CNL_NM" & _
                    ",H_O_CNL.OUT_HSP_CNL_RNM" & _
                    ",H_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                    ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                    ",h.HSP_DAYS" & _
                    ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" & _
                    ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" & _
                    ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" & _
                    ",c.BYOREKI_NO" & _
                    ",C_DEPT.DEPT_NM" & _
                    ",C_DEPT.DEPT_RNM" & _
                    ",C_WARD.WARD_NM" & _
                    ",C_WARD.WARD_RNM" & _
                    ",C_STAFF.STAFF_NM" & _
                    ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" & _
                    ",c.START_AGE" & _
                    ",c.START_MONTH_AGE" & _
                    ",c.START_DAY_AGE" & _
                    ",C_CNL.HSP_CNL_NM" & _
                    ",C_CNL.HSP_CNL_RNM" & _
                    ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" & _
                    ",c.END_AGE" & _
                    ",c.END_MONTH_AGE" & _
                    ",c.END_DAY_AGE" & _
                    ",C_O_CNL.OUT_HSP_CNL_NM" & _
                    ",C_O_CNL.OUT_HSP_CNL_RNM" & _
                    ",C_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                    ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                    ",c.HSP_DAYS" & _
                    ",CASE i.HSP_CHANCE_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_CHANCE_DISEASE_FLG" & _
                    ",CASE i.DISEASE_MED_RES_FLG1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG1" & _
                    ",CASE i.DISEASE_MED_RES_FLG2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG2" & _
                    ",CASE i.HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_DISEASE_FLG" & _
                    ",CASE i.AFTER_HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS AFTER_HSP_DISEASE_FLG" & _
                    ",CASE i.DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_DISEASE_FLG" & _
                    ",CASE i.DIRECT_DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DIRECT_DEATH_DISEASE_FLG" & _
                    ",MTM_DISEASE_DIV.DISEASE_DIV_NM" & _
                    ",MTM_DISEASE_DIV.DISEASE_DIV_RNM" & _
                    ",i.ICD10_CD" & _
                    ",i.DISEASE" & _
                    ", RTRIM(CONVERT(char, DIAGNOSIS_DT , 111))  AS DIAGNOSIS_DT" & _
                    ", RTRIM(CONVERT(char, ONSET_DT , 111))  AS ONSET_DT" & _
                    ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" & _
                    ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM" & _
                    ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM" & _
                    ",i.PLURAL_GRP_CD" & _
                    ",i.ICD9_CD" & _
                    ",i.REMARKS1" & _
                    ",i.REMARKS2" & _
                    ",i.CAUSE_GRP_CD" & _
                    ",i.CAUSE_GRP_NM" & _
                    ",i.CAUSE_4DIGS_CD" & _
                    ",i.CAUSE_4GRP_NM" & _
                    ",CASE i.DEATH_CAUSE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_CAUSE_FLG" & _
                    ",i.SPECIMEN_NO" & _
                    ",i.ICDO_FORM_CD" & _
                    ",i.ICDO_FORM_NM" & _
                    ",i.ICDO_FORM_6DIGS_CD" & _
                    ",MTM_DISEASE_FORM_6DIG_CD.FORM6_NM" & _
                    ",MTM_CNR_REG_STATUS.REG_STATUS_NM" & _
                    ",MTM_CNR_REG_STATUS.REG_STATUS_RNM" & _
                    ", RTRIM(CONVERT(char, i.CNR_REG_EXTRACT_DT , 111))  AS CNR_REG_EXTRACT_DT" & _
            " FROM MTW_SEARCH_WORK AS w" & _
            " INNER JOIN LORRIRIA_DISEASE   AS i" & _
            "       ON w.PATIENT_NO          = i.PATIENT_NO " & _
            "                                   AND w.HSP_HISTORY_NO      = i.HSP_HISTORY_NO " & _
            "                                   AND w.CH_NO               = i.CH_NO " & _
            "                                   AND w.SERIAL_NO           = i.DISEASE_SERIAL_NO " & _
            " LEFT JOIN MTM_DISEASE_DIV          ON i.DISEASE_DIV         = MTM_DISEASE_DIV.DISEASE_DIV_CD " & _
            " LEFT JOIN MTM_DISEASE_OUTCOME      ON i.DISEASE_OUTCOME_CD  = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD " & _
            " LEFT JOIN MTM_DISEASE_FORM_6DIG_CD ON i.ICDO_FORM_6DIGS_CD  = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD " & _
            " LEFT JOIN MTM_CNR_REG_STATUS  	    ON i.CNR_REG_STATUS_CD   = MTM_CNR_REG_STATUS.REG_STATUS_CD " & _
            " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " & _
            " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO " & _
            "                                            AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
            " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO " & _
            "                                            AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " & _
            "                                           AND w.CH_NO               = c.CH_NO " & _
            " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " & _
            " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
            "                                            AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " & _
            "                                           AND w.NEW_CH_NO           = bc.CH_NO " & _
            " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
            " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
            " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " & _
            " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
            " LEFT JOIN MTM_DEATH_LCT                     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
            " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
            " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
            " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
            " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD " & _
            " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " & _
            " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
            " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
            " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
            " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD " & _
            " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD " & _
            " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " & _
            " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " & _
            " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " & _
            " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
            " WHERE w.HOST_NM = @HOST_NM" & _
            " ORDER BY w.OUT_ORDER"
            ' Each date is converted with style 111 and then RTRIMmed, because char without a
            ' length pads to 30 characters; a birth date of 5 April 1980 comes out as 1980/04/05.
            ' Each flag CASE has a WHEN only for @FLG_CD_ON, so any other value, NULL included,
            ' gives NULL. AUTOPSY_CHK maps both the on and the off code and leaves any other value
            ' NULL. The text is returned without being run, and @HOST_NM and all CHK and FLG
            ' parameters are still unbound, so whatever runs it must supply each one.
            Return sql
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its stack trace intact.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Excel出力用ヘッダー取得
    ''' </summary>
    ''' <returns>ヘッダー名称</returns>
    Protected Overrides Function getHeader() As String
        ' Labels this method's log entries. The two methods share CST_LOG_CLASS, so only this
        ' constant and the message text tell their entries apart.
        Const PROCESS_NAME As String = "getHeader"

        '開始ログ出力
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, PROCESS_NAME, "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")

        ' The header is one comma-separated string, and no title contains a comma of its own, so
        ' splitting on commas yields exactly one title per column; any new title must also avoid
        ' commas. If the string is filled in with String.Format, both placeholders take the same
        ' argument because they share index 0. Several SQL output names also repeat, such as
        ' BYOREKI_NO, DEPT_NM, END_DT and HSP_DAYS, so the result columns line up with these
        ' titles by position, not by name.
        Try
            ' Titles map one to one, in order, to the SELECT list in getSelectSql. Adding,
            ' removing or moving a column in one place without the other shifts every later title.
            ' The two {0} placeholders sit where the admission BYOREKI_NO and the department
            ' BYOREKI_NO columns fall, so this text must be formatted before use. Titles such as
            ' 診療科 and 終了日 repeat, so they cannot serve as unique keys.
            Return "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入院契機病名フラグ,医療資源投入１病名フラグ,医療資源投入２病名フラグ,入院時併存フラグ,入院後発症フラグ,現死因病名フラグ,直接死因病名フラグ,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,診断日,発症日,終了日,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,備考１,備考２,外因分類コード,外因分類,外因４桁目コード,外因４桁細分類,死因外因フラグ,標本番号,ＩＣＤＯ形態コード,ＩＣＤＯ形態名,ＩＣＤＯ形態６桁目コード,ＩＣＤＯ形態６桁目分類,がん登録状況,がん登録状況(略称),がん登録抽出日"
        Catch ex As Exception
            ' The Try returns a constant string, so the Catch adds no handling, and any error
            ' still reaches the caller unchanged.
            Throw
        End Try
    End Function

End Class
