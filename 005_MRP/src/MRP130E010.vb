Imports TELREMEX

''' <summary>
''' Childbirth list export to Excel. The class supplies only the data SELECT and the header line.
''' The two must stay in step column for column, because the header names the SELECT columns by
''' position.
''' </summary>
Public Class MRP130E010
    Inherits MRP000E010

#Region "定数"
    ''' <summary>
    ''' Label passed as the class name on every log entry this export writes.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "分娩児情報一覧（Excel）"
#End Region

#Region "コンストラクタ"
    '************************************************************************************************
    '* メソッド名     コンストラクタ
    '* 
    '* 構文           Public Sub New(ByVal pForm As TELREMEX.frmBase, _
    '*                               ByVal pDgv As System.Windows.Forms.DataGridView, _
    '*                               ByVal pTempFile As String, _
    '*                               ByVal pPutName As String, _
    '*                               ByVal pPutPath As String, _
    '*                               ByVal pPrivacy As Boolean)
    '* 
    '* 機能           初期処理
    '* 
    '* 引数           pForm       : IN  処理自フォーム
    '*                pDgv        : IN  表示されているグリッドコントロール
    '*                pTempFile   : IN  Excel雛形パス
    '*                pPutName    : IN  セーブファイル名
    '*                pPutPath    : IN  セーブファイルパス
    '*                pPrivacy    : IN  個人情報出力
    '* 
    '* 戻り値         なし
    '************************************************************************************************
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                ByVal pDgv As System.Windows.Forms.DataGridView, _
                ByVal pTempFile As String, _
                ByVal pPutName As String, _
                ByVal pPutPath As String, _
                ByVal pPrivacy As Boolean)

        ' All arguments go straight to the base class; this class keeps no state of its own.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

    End Sub
#End Region

#Region "オーバーライド"

#Region "全データSELECT文返却処理"
    '************************************************************************************************
    '* メソッド名     全データSELECT文返却処理
    '* 
    '* 構文           Protected Overrides Function getSelectSql() As String
    '* 
    '* 機能           エクセル出力に必要なデータを返すSELECT文を返す
    '* 
    '* 
    '* 戻り値         SQL文
    '************************************************************************************************
    Protected Overrides Function getSelectSql() As String

        ' Builds and returns the full export query as text without running it. Rows come only from
        ' MTW_SEARCH_WORK entries whose HOST_NM equals @HOST_NM, sorted by OUT_ORDER, so if no
        ' work rows exist for that host the export has no data rows. The INNER JOINs to
        ' LORRIRIA_CB and LORRIRIA_CB_CHILD drop any work row that has no delivery or no child
        ' record; the child is matched by SERIAL_NO = CB_SERIAL_NO. Every other join is LEFT, so a
        ' missing lookup gives an empty cell rather than a lost row. The log call first records a
        ' START entry under this class's runtime name.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' Each @ name in the text is a placeholder that the code running it must bind; this method
        ' supplies only the string. The CASE columns have no ELSE, so a code that matches neither
        ' the ON nor the OFF value yields NULL, which is an empty cell, and the flag columns test
        ' only @FLG_CD_ON, so an off flag is empty too. Dates use CONVERT style 111 (yyyy/mm/dd)
        ' into char, which is 30 characters when no length is given, so RTRIM removes the padding.
        ' The address columns come from alias bc, the course row chosen by NEW_HSP_NO and
        ' NEW_CH_NO, not from c.
        Try

            ' The SELECT order is the export column order, and each column here has a matching
            ' position in getHeader.
            Return "SELECT  w.PATIENT_NO" & _
                         ",w.HSP_HISTORY_NO" & _
                         ",w.CH_NO" & _
                         ",b.PATIENT_NM" & _
                         ",b.PATIENT_KNM" & _
                         ",XTM_GENDER.GENDER_NM" & _
                         ", RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " & _
                           " AS BIRTH_DT" & _
                         ",MTM_BLOODTYPE.BLOODTYPE_NM" & _
                         ",MTM_RH.RH_NM" & _
                         ",bc.ZIP_CD" & _
                         ",BC_AREA.AREA_NM" & _
                         ",BC_AREA.AREA_RNM" & _
                         ",bc.ADDRESS_NM" & _
                         ",MTM_DEATH_LCT.DEATH_LCT_NM" & _
                         ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                         ", RTRIM(CONVERT(char, d.DEATH_DT , 111)) " & _
                           " AS DEATH_DT" & _
                         ",d.DEATH_TIME" & _
                         ",d.DEATH_AGE" & _
                         ",d.DEATH_MONTH_AGE" & _
                         ",d.DEATH_DAY_AGE" & _
                         ",MTM_DEATH_DIV.DEATH_DIV_NM" & _
                         ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                         ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
                         ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                         ",CASE d.AUTOPSY_CHK" & _
                             " WHEN @CHK_CD_ON" & _
                             " THEN @CHK_NM_ON" & _
                             " WHEN @CHK_CD_OFF" & _
                             " THEN @CHK_NM_OFF" & _
                          " END AS AUTOPSY_CHK" & _
                         ",d.AUTOPSY_NO" & _
                         ",h.BYOREKI_NO" & _
                         ",H_DEPT.DEPT_NM" & _
                         ",H_DEPT.DEPT_RNM" & _
                         ",H_WARD.WARD_NM" & _
                         ",H_WARD.WARD_RNM" & _
                         ",H_STAFF.STAFF_NM" & _
                         ", RTRIM(CONVERT(char, h.HSP_DT , 111)) " & _
                           " AS HSP_DT" & _
                         ",h.HSP_AGE" & _
                         ",h.HSP_MONTH_AGE" & _
                         ",h.HSP_DAY_AGE" & _
                         ",H_CNL.HSP_CNL_NM" & _
                         ",H_CNL.HSP_CNL_RNM" & _
                         ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " & _
                           " AS OUT_HSP_DT" & _
                         ",h.OUT_HSP_AGE" & _
                         ",h.OUT_HSP_MONTH_AGE" & _
                         ",h.OUT_HSP_DAY_AGE" & _
                         ",H_O_CNL.OUT_HSP_CNL_NM" & _
                         ",H_O_CNL.OUT_HSP_CNL_RNM" & _
                         ",H_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                         ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                         ",h.HSP_DAYS" & _
                         ",CASE c.HSP_FLG" & _
                             " WHEN @FLG_CD_ON" & _
                             " THEN @FLG_NM_ON" & _
                          " END AS HSP_FLG" & _
                          ",CASE c.OUT_HSP_FLG" & _
                             " WHEN @FLG_CD_ON" & _
                             " THEN @FLG_NM_ON" & _
                          " END AS OUT_HSP_FLG" & _
                          ",CASE c.MAIN_DPM_FLG" & _
                             " WHEN @FLG_CD_ON" & _
                             " THEN @FLG_NM_ON" & _
                          " END AS MAIN_DPM_FLG" & _
                          ",c.BYOREKI_NO" & _
                          ",C_DEPT.DEPT_NM" & _
                          ",C_DEPT.DEPT_RNM" & _
                          ",C_WARD.WARD_NM" & _
                          ",C_WARD.WARD_RNM" & _
                          ",C_STAFF.STAFF_NM" & _
                          ", RTRIM(CONVERT(char, c.START_DT , 111)) " & _
                            " AS START_DT" & _
                          ",c.START_AGE" & _
                          ",c.START_MONTH_AGE" & _
                          ",c.START_DAY_AGE" & _
                          ",C_CNL.HSP_CNL_NM" & _
                          ",C_CNL.HSP_CNL_RNM" & _
                          ", RTRIM(CONVERT(char, c.END_DT , 111)) " & _
                            " AS END_DT" & _
                          ",c.END_AGE" & _
                          ",c.END_MONTH_AGE" & _
                          ",c.END_DAY_AGE" & _
                          ",C_O_CNL.OUT_HSP_CNL_NM" & _
                          ",C_O_CNL.OUT_HSP_CNL_RNM" & _
                          ",C_OUTCOME.OUT_HSP_OUTCOME_NM" & _
                          ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                          ",c.HSP_DAYS" & _
                          ", RTRIM(CONVERT(char, cb.CB_DT , 111)) " & _
                            " AS CB_DT" & _
                          ",cb.CB_AGE" & _
                          ",cb.CB_MONTH_AGE" & _
                          ",cb.GESTATIONAL_WEEK_COUNT" & _
                          ",cb.GESTATIONAL_DAY_COUNT" & _
                          ",cb.CHD_COUNT" & _
                          ",c1.CNT_NM" & _
                          ", c1.CNT_RNM" & _
                          ",c2.CNT_NM" & _
                          ", c2.CNT_RNM" & _
                          ",c7.CNT_NM" & _
                          ", c7.CNT_RNM" & _
                          ",c8.CNT_NM" & _
                          ", c8.CNT_RNM" & _
                          ",cb.BLEEDING_VOLUME" & _
                          ",MTM_CAESAREAN_OPERATION.CHK_NM" & _
                          ",CASE cb.PREMATURE_BIRTH" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS PREMATURE_BIRTH_NM" & _
                          ",CASE cb.MISCARRIAGE" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS MISCARRIAGE_NM" & _
                          ",CASE cb.CB_CHK1" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CB_CHK1_NM" & _
                          ",CASE cb.CB_CHK2" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CB_CHK2_NM" & _
                          ",CASE cb.CB_CHK3" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CB_CHK3_NM" & _
                          ",cb.REMARKS" & _
                          ",MTM_CB_GENDER.GENDER_NM" & _
                          ", RTRIM(CONVERT(char, i.CHD_CB_DT , 111)) " & _
                           " AS CHD_CB_DT" & _
                          ",i.CHD_CB_TIME" & _
                          ",cBlood.BLOODTYPE_NM" & _
                          ",cRh.RH_NM" & _
                          ",i.NEWBORN_NO" & _
                          ",i.CHD_PATIENT_NO" & _
                          ",i.NEWBORN_STATURE" & _
                          ",i.NEWBORN_WEIGHT" & _
                          ",a1.APGARSCORE AS APGARSCORE1" & _
                          ",a5.APGARSCORE AS APGARSCORE5" & _
                          ",CASE i.IMMATURE" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS IMMATURE_NM" & _
                          ",CASE i.DEFORMITY" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS DEFORMITY_NM" & _
                          ",CASE i.STILLBIRTH" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS STILLBIRTH_NM" & _
                          ",CASE i.CHD_CB_CHK1" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CHD_CB_CHK1_NM" & _
                          ",CASE i.CHD_CB_CHK2" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CHD_CB_CHK2_NM" & _
                          ",CASE i.CHD_CB_CHK3" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CHD_CB_CHK3_NM" & _
                          ",CASE i.CHD_CB_CHK4" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CHD_CB_CHK4_NM" & _
                          ",CASE i.CHD_CB_CHK5" & _
                              " WHEN @FLG_CD_ON" & _
                              " THEN @FLG_NM_ON" & _
                           " END AS CHD_CB_CHK5_NM" & _
                          ",c3.CNT_NM" & _
                          ", c3.CNT_RNM" & _
                          ",c4.CNT_NM" & _
                          ", c4.CNT_RNM" & _
                          ",c5.CNT_NM" & _
                          ", c5.CNT_RNM" & _
                          ",c6.CNT_NM" & _
                          ", c6.CNT_RNM" & _
                          ",i.CHD_REMARKS" & _
                          ",sb.SB_NO" & _
                          ", RTRIM(CONVERT(char, sb.SB_DT , 111)) " & _
                           " AS SB_DT" & _
                          ",sb.SB_TIME" & _
                          ",sb.WEEK_COUNT" & _
                          ",MTM_CB_SB_LCT.SB_LCT_NM" & _
                          ",MTM_CB_SB_LCT.SB_LCT_RNM" & _
                          ",CASE sb.AUTOPSY_CHK" & _
                              " WHEN @CHK_CD_ON" & _
                              " THEN @CHK_NM_ON" & _
                              " WHEN @CHK_CD_OFF" & _
                              " THEN @CHK_NM_OFF" & _
                           " END AS SB_AUTOPSY_CHK" & _
                          ",sb.AUTOPSY_NO" & _
                          ",CASE sb.INDUCED_ABORTION_CHK" & _
                              " WHEN @CHK_CD_ON" & _
                              " THEN @CHK_NM_ON" & _
                              " WHEN @CHK_CD_OFF" & _
                              " THEN @CHK_NM_OFF" & _
                           " END AS SB_INDUCED_ABORTION_CHK" & _
                          ",CASE sb.MOTHER_CMPC_CHK" & _
                              " WHEN @CHK_CD_ON" & _
                              " THEN @CHK_NM_ON" & _
                              " WHEN @CHK_CD_OFF" & _
                              " THEN @CHK_NM_OFF" & _
                           " END AS SB_MOTHER_CMPC_CHK" & _
                          ",sb.REMARKS" & _
                  " FROM MTW_SEARCH_WORK AS w" & _
                  " INNER JOIN LORRIRIA_CB AS       cb      ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = cb.PATIENT_NO" & _
                  "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = cb.HSP_HISTORY_NO" & _
                  "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = cb.CH_NO" & _
                  " INNER JOIN LORRIRIA_CB_CHILD AS i       ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = i.PATIENT_NO" & _
                  "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = i.HSP_HISTORY_NO" & _
                  "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = i.CH_NO" & _
                  "                                   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & "  = i.CB_SERIAL_NO" & _
                  " LEFT JOIN LORRIRIA_CB_SB AS    sb       ON w.PATIENT_NO" & vbTab & vbTab & vbTab & "  = sb.PATIENT_NO" & _
                  "                                   AND w.HSP_HISTORY_NO" & vbTab & vbTab & "  = sb.HSP_HISTORY_NO" & _
                  "                                   AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = sb.CH_NO" & _
                  "                                   AND w.SERIAL_NO" & vbTab & vbTab & vbTab & "  = sb.CB_SERIAL_NO" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c1     ON cb.CB_DIV1" & vbTab & vbTab & vbTab & "  = c1.CNT_CD" & _
                  "                                   AND c1.ITEM_CD" & vbTab & vbTab & vbTab & "  = '1'" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c2     ON cb.CB_DIV2" & vbTab & vbTab & vbTab & "  = c2.CNT_CD" & _
                  "                                   AND c2.ITEM_CD" & vbTab & vbTab & vbTab & "  = '2'" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c7     ON cb.CB_DIV3" & vbTab & vbTab & vbTab & "  = c7.CNT_CD" & _
                  "                                   AND c7.ITEM_CD" & vbTab & vbTab & vbTab & "  = '7'" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c8     ON cb.CB_DIV4" & vbTab & vbTab & vbTab & "  = c8.CNT_CD" & _
                  "                                   AND c8.ITEM_CD" & vbTab & vbTab & vbTab & "  = '8'" & _
                  " LEFT JOIN MTM_CAESAREAN_OPERATION  ON cb.CAESAREAN_OPE_CD  " & vbTab & "  = MTM_CAESAREAN_OPERATION.CHK_CD" & _
                  " LEFT JOIN MTM_CB_GENDER            ON i.GENDER_CD" & vbTab & vbTab & "      = MTM_CB_GENDER.GENDER_CD" & _
                  " LEFT JOIN MTM_BLOODTYPE AS cBlood  ON i.CHD_BLOODTYPE_CD      = cBlood.BLOODTYPE_CD" & _
                  " LEFT JOIN MTM_RH" & vbTab & vbTab & "AS cRh" & vbTab & "   ON i.CHD_RH_CD" & vbTab & vbTab & vbTab & "  = cRh.RH_CD" & _
                  " LEFT JOIN MTM_CB_APGARSCORE AS a1  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD" & _
                  " LEFT JOIN MTM_CB_APGARSCORE AS a5  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c3     ON i.CB_PTN1" & vbTab & vbTab & vbTab & "      = c3.CNT_CD" & _
                  "                                   AND c3.ITEM_CD" & vbTab & vbTab & vbTab & "  = '3'" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c4     ON i.CB_PTN2" & vbTab & vbTab & vbTab & vbTab & "  = c4.CNT_CD" & _
                  "                                   AND c4.ITEM_CD" & vbTab & vbTab & vbTab & "  = '4'" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c5     ON i.CB_PTN3" & vbTab & vbTab & vbTab & vbTab & "  = c5.CNT_CD" & _
                  "                                   AND c5.ITEM_CD" & vbTab & vbTab & vbTab & "  = '5'" & _
                  " LEFT JOIN MTM_CB_DIV_CNT AS c6     ON i.CB_PTN4" & vbTab & vbTab & vbTab & vbTab & "  = c6.CNT_CD" & _
                  "                                   AND c6.ITEM_CD" & vbTab & vbTab & vbTab & "  = '6'" & _
                  " LEFT JOIN MTM_CB_SB_LCT            ON sb.SB_LCT" & vbTab & vbTab & vbTab & vbTab & "  = MTM_CB_SB_LCT.SB_LCT_CD" & _
                  "  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO" & _
                  "  LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO" & _
                  "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                  "  LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO" & _
                  "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                  "                                             AND w.CH_NO               = c.CH_NO" & _
                  "  LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO" & _
                  "  LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO" & _
                  "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                  "                                             AND w.NEW_CH_NO           = bc.CH_NO" & _
                  "  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                  "  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                  "  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" & _
                  "  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" & _
                  "  LEFT JOIN MTM_DEATH_LCT" & vbTab & vbTab & vbTab & vbTab & "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                  "  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                  "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                  "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" & _
                  "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD" & vbTab & vbTab & vbTab & "  = H_WARD.WARD_CD" & _
                  "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = H_STAFF.STAFF_CD" & _
                  "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" & _
                  "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" & _
                  "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                  "  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" & _
                  "  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD" & vbTab & vbTab & vbTab & "  = C_WARD.WARD_CD" & _
                  "  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = C_STAFF.STAFF_CD" & _
                  "  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" & _
                  "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" & _
                  "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                  " WHERE w.HOST_NM = @HOST_NM" & _
                    " ORDER BY w.OUT_ORDER"

        Catch ex As Exception
            ' Throw with no operand rethrows the caught exception with its original stack trace.
            ' Nothing is logged or wrapped here, so the caller's handler sees the first failure as
            ' it was raised.
            Throw
        End Try

    End Function
#End Region

#Region "タイトル返却処理"
    '************************************************************************************************
    '* メソッド名     タイトル返却処理
    '* 
    '* 構文           Protected Overrides Function getHeader() As String
    '* 
    '* 機能           エクセル出力に必要なヘッダを返す
    '* 
    '* 
    '* 戻り値         ヘッダデータ
    '************************************************************************************************
    Protected Overrides Function getHeader() As String

        ' Logs the START of header building with the same argument layout as getSelectSql. Unlike
        ' getSelectSql, this method then reads the database four times, so building the header
        ' needs the configured database to be reachable.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")
        ' These start as Nothing. VB's & operator treats Nothing as an empty string, and every
        ' loop appends on each pass, so none is still Nothing when the header is formatted.
        Dim rowDivs As String = Nothing
        ' Collects the CB_PTN title pairs for codes 3 to 6. It is filled last but sits after
        ' rowSBs in the final line, through slot {3}.
        Dim rowPtns As String = Nothing
        ' Collects one title cell for each delivery check code from 11 to 13 and fills slot {1}.
        Dim rowCBs As String = Nothing
        ' Collects one title cell for each child check code from 21 to 25 and fills slot {2}, just
        ' before the rowPtns cells.
        Dim rowSBs As String = Nothing

        ' A failure in the connection or in any of the four reads leaves through the Catch below.
        ' The method therefore either returns a complete header or throws, and never returns part
        ' of one.
        Try

            ' The connection is disposed when this block ends, including when a query throws.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' One DataTable serves all four reads and is disposed at the end of the connection
                ' block. After each read, the lookups pick rows by ITEM_CD alone.
                Using dt As New DataTable
                    '「24．分娩」のデータ分割項目を取得
                    db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''", False)

                    ' Fills dt with the division items. The filter ITEM_NM <> '' also drops rows
                    ' whose ITEM_NM is NULL, because a comparison with NULL is never true in SQL,
                    ' so those codes take the empty-cell branch below.
                    db.execQueryDa(dt)

                    ' The order 1, 2, 7, 8 matches c1, c2, c7, c8 in getSelectSql. Each item adds
                    ' a name column and a short-name column, so this loop always adds eight header
                    ' cells.
                    For Each wItem In New String() {"1", "2", "7", "8"}
                        ' The filter is built only from the fixed codes in the array, so no
                        ' quoting is needed. If several rows share a code, only the first is used.
                        Dim dr() As DataRow = dt.Select("ITEM_CD='" & wItem & "'")
                        ' DataTable.Select returns an empty array, not Nothing, when no row
                        ' matches, so the Length test is what decides the branch in practice.
                        If dr IsNot Nothing AndAlso dr.Length >= 1 Then
                            ' Appends a leading comma, then the long name, then the short name.
                            ' For example, if item 1 had ITEM_NM N1 and ITEM_RNM R1, rowDivs would
                            ' begin ",N1,R1" and the header would read "児数,N1,R1". A DBNull short
                            ' name becomes an empty string through ToString, which leaves its cell
                            ' blank.
                            rowDivs &= String.Format(",{0},{1}", dr(0)("ITEM_NM").ToString, dr(0)("ITEM_RNM").ToString)

                        Else
                            ' An item with no row still emits two empty cells so later headers
                            ' keep their positions. Rows whose ITEM_NM is empty are excluded by
                            ' the query and land here too.
                            rowDivs &= ",,"

                        End If
                    Next

                    ' Items 11 to 13 title CB_CHK1-3 of the delivery. The SELECT exports one label
                    ' per check, so each item adds a single cell.
                    db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''", False)

                    ' Reloads dt, this time from the check-item master, whose titles name the
                    ' delivery flag columns.
                    db.execQueryDa(dt)

                    ' The order 11, 12, 13 follows CB_CHK1_NM, CB_CHK2_NM and CB_CHK3_NM in the
                    ' SELECT. Reordering this array without reordering the SELECT would put the
                    ' titles over the wrong columns.
                    For Each wItem In New String() {"11", "12", "13"}
                        ' The same exact-match filter as in the division loop, keyed on the
                        ' two-digit code string.
                        Dim dr() As DataRow = dt.Select("ITEM_CD='" & wItem & "'")
                        ' If several rows share the code, only dr(0) is used, so the title then
                        ' depends on the row order the read returned.
                        If dr IsNot Nothing AndAlso dr.Length >= 1 Then
                            ' Uses only ITEM_NM because each check is a single SELECT column. For
                            ' example, a title T11 for code 11 makes rowCBs begin with ",T11",
                            ' which lands straight after 流産フラグ.
                            rowCBs &= String.Format(",{0}", dr(0)("ITEM_NM").ToString)

                        Else
                            ' Keeps the one-cell slot so the three check columns stay aligned with
                            ' the data.
                            rowCBs &= ","
                        End If

                    Next

                    ' Runs the same check-item query again into dt before the child check loop.
                    ' The loop below looks up codes 21 to 25 in this result.
                    db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''", False)

                    ' After this call the loop relies only on rows whose ITEM_CD equals the code
                    ' being looked up.
                    db.execQueryDa(dt)

                    ' Items 21 to 25 title CHD_CB_CHK1-5 of the child, one cell each, five in all.
                    For Each wItem In New String() {"21", "22", "23", "24", "25"}
                        ' Code 21 maps to CHD_CB_CHK1_NM and so on up to code 25 for
                        ' CHD_CB_CHK5_NM, in array order.
                        Dim dr() As DataRow = dt.Select("ITEM_CD='" & wItem & "'")
                        ' If all five codes are missing, rowSBs ends up as ",,,,,", five empty
                        ' cells, so the CB_PTN titles in {3} still start at the right column.
                        If dr IsNot Nothing AndAlso dr.Length >= 1 Then
                            ' Appends one cell per code with its leading comma, so the value
                            ' follows 死産 directly in the header.
                            rowSBs &= String.Format(",{0}", dr(0)("ITEM_NM").ToString)

                        Else
                            ' Keeps the one-cell slot so the five child check columns stay
                            ' aligned.
                            rowSBs &= ","
                        End If

                    Next

                    ' Reads the division master again with the same query as the first read,
                    ' because the CB_PTN titles for codes 3 to 6 are held in that table.
                    db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''", False)

                    ' dt now holds the division items again for the pattern lookups.
                    db.execQueryDa(dt)


                    ' Items 3 to 6 match aliases c3 to c6 (CB_PTN1-4). Each adds a name cell and a
                    ' short-name cell, eight in all.
                    For Each wItem In New String() {"3", "4", "5", "6"}
                        ' The order 3, 4, 5, 6 follows CB_PTN1 to CB_PTN4 and aliases c3 to c6,
                        ' each of which getSelectSql joins with ITEM_CD equal to the same code.
                        Dim dr() As DataRow = dt.Select("ITEM_CD='" & wItem & "'")
                        ' As with the division pairs, only the first matching row is taken.
                        If dr IsNot Nothing AndAlso dr.Length >= 1 Then
                            ' Adds the name and the short name, two cells per code, so the four
                            ' codes give eight cells. When nothing is found the result is
                            ' ",,,,,,,,", eight empty cells.
                            rowPtns &= String.Format(",{0},{1}", dr(0)("ITEM_NM").ToString, dr(0)("ITEM_RNM").ToString)

                        Else
                            ' Two empty cells keep the pattern pairs aligned when an item is
                            ' missing or unnamed.
                            rowPtns &= ",,"
                        End If
                    Next

                End Using

            End Using

            ' The header is one comma-separated line whose order must match the SELECT list in
            ' getSelectSql exactly. Adding, removing or moving a column in one needs the same
            ' change in the other. {0} holds the eight CB_DIV columns after 児数, {1} the three
            ' CB_CHK columns after 流産フラグ, {2} the five CHD_CB_CHK columns after 死産, and {3} the
            ' eight CB_PTN columns straight after those.
            Return String.Format("患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,分娩日,分娩時年齢,分娩時月齢,在胎週数,在胎日数,児数{0},出血量,帝王切開区分,早産フラグ,流産フラグ{1},備考,子性別,分娩日,分娩時刻,血液型,Ｒｈ,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産{2}{3},備考,死産番号,死産日,死産時刻,週数,死産場所,死産場所(略称),剖検有無,剖検番号,人工中絶有無,母体合併症有無,コメント", _
            rowDivs, rowCBs, rowSBs, rowPtns)

        Catch ex As Exception
            ' Rethrows unchanged. By the time the exception leaves, the Using blocks above have
            ' already closed the connection and released dt.
            Throw
        End Try

    End Function
#End Region

#End Region

End Class
