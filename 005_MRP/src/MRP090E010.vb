' Supplies the query and the caption line for an Excel export of test records selected into the
' search work table. The constructor forwards all of its arguments to MRP000E010, and getSelectSql
' and getHeader override that base's members to give it the SQL text and the comma-separated
' header. The SELECT reads MTW_SEARCH_WORK rows for @HOST_NM and sorts by w.OUT_ORDER alone, so
' lines that a multi-row join repeats share one position, and their relative order is left to the
' database. Result columns follow the captions one for one, so a column added to one must be added
' at the same place in the other.
Imports TELREMEX

''' <summary>
''' Only the query text and the caption line differ from MRP000E010; everything else is inherited.
''' </summary>
Public Class MRP090E010
    Inherits MRP000E010

#Region "定数宣言(private)"
    ''' <summary>
    ''' Class label passed to each logEx call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "検査情報一覧（Excel）"
#End Region

#Region "New"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼び出し元フォーム</param>
    ''' <param name="pDgv">Dgv</param>
    ''' <param name="pTempFile">テンプレートファイルPath</param>
    ''' <param name="pPutName">出力ファイル名</param>
    ''' <param name="pPutPath">出力ファイルPath</param>
    ''' <param name="pPrivacy">個人情報秘匿区分</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' All six arguments, the privacy flag included, are passed to MRP000E010 in the same
        ' order; this class stores nothing itself.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub
#End Region

#Region "SELECT文取得"
    ''' <summary>
    ''' SELECT文取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String
        ' Only work rows with a matching LORRIRIA_TEST record are output, because that join is
        ' INNER. Every other join is LEFT, so a missing master or history row leaves blank
        ' cells instead of removing the line.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")
        ' LORRIRIA_CH is joined twice. Alias c uses the work row's own HSP_HISTORY_NO and CH_NO.
        ' Alias bc uses NEW_HSP_NO and NEW_CH_NO and supplies the latest address columns.
        ' LORRIRIA_DEATH is joined on PATIENT_NO alone, so more than one death row for a patient
        ' repeats each test line.
        Try
            ' Each date is converted with SQL Server style 111, which gives yyyy/mm/dd text, and
            ' RTRIM removes the padding that char adds. AUTOPSY_CHK turns the @CHK_CD_ON code into
            ' @CHK_NM_ON and @CHK_CD_OFF into @CHK_NM_OFF; any other value, or no death row, gives
            ' NULL. The three flag columns map only @FLG_CD_ON to @FLG_NM_ON, so an off or missing
            ' flag is blank. None of these parameters, nor @HOST_NM, is bound here; all must be
            ' set before the statement runs.
            Return "SELECT " & _
                    " w.PATIENT_NO," & _
                    "w.HSP_HISTORY_NO," & _
                    "w.CH_NO," & _
                    "b.PATIENT_NM," & _
                    "b.PATIENT_KNM," & _
                    "XTM_GENDER.GENDER_NM," & _
                    " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," & _
                    "MTM_BLOODTYPE.BLOODTYPE_NM," & _
                    "MTM_RH.RH_NM," & _
                    "bc.ZIP_CD," & _
                    "BC_AREA.AREA_NM," & _
                    "BC_AREA.AREA_RNM," & _
                    "bc.ADDRESS_NM," & _
                    "MTM_DEATH_LCT.DEATH_LCT_NM," & _
                    "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                    " RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," & _
                    "d.DEATH_TIME," & _
                    "d.DEATH_AGE," & _
                    "d.DEATH_MONTH_AGE," & _
                    "d.DEATH_DAY_AGE," & _
                    "MTM_DEATH_DIV.DEATH_DIV_NM," & _
                    "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                    "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," & _
                    "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                    "CASE d.AUTOPSY_CHK " & _
                    "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                    "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                    "END AS AUTOPSY_CHK," & _
                    "d.AUTOPSY_NO," & _
                    "h.BYOREKI_NO," & _
                    "H_DEPT.DEPT_NM," & _
                    "H_DEPT.DEPT_RNM," & _
                    "H_WARD.WARD_NM," & _
                    "H_WARD.WARD_RNM," & _
                    "H_STAFF.STAFF_NM," & _
                    " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," & _
                    "h.HSP_AGE," & _
                    "h.HSP_MONTH_AGE," & _
                    "h.HSP_DAY_AGE," & _
                    "H_CNL.HSP_CNL_NM," & _
                    "H_CNL.HSP_CNL_RNM," & _
                    " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," & _
                    "h.OUT_HSP_AGE," & _
                    "h.OUT_HSP_MONTH_AGE," & _
                    "h.OUT_HSP_DAY_AGE," & _
                    "H_O_CNL.OUT_HSP_CNL_NM," & _
                    "H_O_CNL.OUT_HSP_CNL_RNM," & _
                    "H_OUTCOME.OUT_HSP_OUTCOME_NM," & _
                    "H_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                    "h.HSP_DAYS," & _
                    "CASE c.HSP_FLG " & _
                    "WHEN @FLG_CD_ON " & _
                    "THEN @FLG_NM_ON " & _
                    "END AS HSP_FLG," & _
                    "CASE c.OUT_HSP_FLG " & _
                    "WHEN @FLG_CD_ON " & _
                    "THEN @FLG_NM_ON " & _
                    "END AS OUT_HSP_FLG," & _
                    "CASE c.MAIN_DPM_FLG " & _
                    "WHEN @FLG_CD_ON " & _
                    "THEN @FLG_NM_ON " & _
                    "END AS MAIN_DPM_FLG," & _
                    "c.BYOREKI_NO," & _
                    "C_DEPT.DEPT_NM," & _
                    "C_DEPT.DEPT_RNM," & _
                    "C_WARD.WARD_NM," & _
                    "C_WARD.WARD_RNM," & _
                    "C_STAFF.STAFF_NM," & _
                    " RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT," & _
                    "c.START_AGE," & _
                    "c.START_MONTH_AGE," & _
                    "c.START_DAY_AGE," & _
                    "C_CNL.HSP_CNL_NM," & _
                    "C_CNL.HSP_CNL_RNM," & _
                    " RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT," & _
                    "c.END_AGE," & _
                    "c.END_MONTH_AGE," & _
                    "c.END_DAY_AGE," & _
                    "C_O_CNL.OUT_HSP_CNL_NM," & _
                    "C_O_CNL.OUT_HSP_CNL_RNM," & _
                    "C_OUTCOME.OUT_HSP_OUTCOME_NM," & _
                    "C_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                    "c.HSP_DAYS," & _
                    "MTM_TEST_DIV.TEST_DIV_NM," & _
                    "MTM_TEST_DIV.TEST_DIV_RNM," & _
                    "i.ICD9CM_CD," & _
                    "i.SCORE_CD," & _
                    "i.TEST_NM," & _
                    " RTRIM(CONVERT(char, i.TEST_DT , 111))  AS TEST_DT," & _
                    "MTM_TEST_ASST_DIV.TEST_ASST_DIV_NM," & _
                    "MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM," & _
                    "i.REMARKS1," & _
                    "i.REMARKS2 " & _
                    "FROM MTW_SEARCH_WORK AS w " & _
                    "INNER JOIN LORRIRIA_TEST AS i           ON w.PATIENT_NO         = i.PATIENT_NO" & _
                    "                                   AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                    "                                   AND w.CH_NO              = i.CH_NO" & _
                    "                                   AND w.SERIAL_NO          = i.TEST_SERIAL_NO" & _
                    " LEFT JOIN MTM_TEST_DIV             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" & _
                    " LEFT JOIN MTM_TEST_ASST_DIV        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD " & _
                    " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " & _
                    " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO " & _
                    "                                             AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
                    " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO " & _
                    "                                             AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " & _
                    "                                            AND w.CH_NO               = c.CH_NO " & _
                    " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " & _
                    " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                    "                                             AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " & _
                    "                                            AND w.NEW_CH_NO           = bc.CH_NO " & _
                    " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                    " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                    " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " & _
                    " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                    " LEFT JOIN MTM_DEATH_LCT" & vbTab & vbTab & vbTab & vbTab & "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                    " LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                    " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD " & _
                    " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD" & vbTab & vbTab & vbTab & "  = H_WARD.WARD_CD " & _
                    " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = H_STAFF.STAFF_CD " & _
                    " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " & _
                    " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " & _
                    " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                    " LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD " & _
                    " LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD" & vbTab & vbTab & vbTab & "  = C_WARD.WARD_CD " & _
                    " LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = C_STAFF.STAFF_CD " & _
                    " LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " & _
                    " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " & _
                    " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                    " WHERE w.HOST_NM = @HOST_NM ORDER BY w.OUT_ORDER"
        Catch ex As Exception
            ' Rethrows with the original stack; nothing is logged or wrapped here.
            Throw
        End Try
    End Function

#End Region

#Region "データ部タイトル返却"
    ''' <summary>
    ''' データ部タイトル返却
    ''' </summary>
    ''' <returns></returns>
    Protected Overrides Function getHeader() As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")
        Try
            ' Captions run in the SELECT's column order. The first {0} stands at h.BYOREKI_NO, and
            ' the department-to-days block after it comes from alias h. 入院フラグ through 主科フラグ, the
            ' second {0} at c.BYOREKI_NO, and the block after it come from alias c. Both slots use
            ' index {0}, so a String.Format-style fill writes the same caption in each.
            Return "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号," & _
                   "最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢," & _
                   "死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号," & _
                   "{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路," & _
                   "入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称)," & _
                   "在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日," & _
                   "開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢," & _
                   "終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,検査区分,検査区分(略称),ＩＣＤ９ＣＭコード,点数表コード," & _
                   "検査名,実施日,補助区分,補助区分(略称),備考１,備考２"
        Catch ex As Exception
            ' Rethrows with the original stack; nothing is logged or wrapped here.
            Throw
        End Try
    End Function
#End Region

End Class
