''' <summary>
''' 補足項目１情報一覧（Excel）
''' </summary>
Public Class MRP100E010
    Inherits MRP000E010

#Region "定数"
    ''' <summary>
    ''' Class name passed to logEx as the logging class in the START entries of both getSelectSql
    ''' and getHeader.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "補足項目１情報一覧（Excel）"              'ログ出力用クラス名

    ''' <summary>
    ''' The supplementary-item column list is built from the MTM_ASST1_ITM rows in getSelectSql,
    ''' not from this count.
    ''' </summary>
    Private Const CST_AST1_COL_CNT As Integer = 132

#End Region

#Region "変数"
    ''' <summary>
    ''' Filled by getSelectSql and read by getHeader, so getSelectSql must run first or the item
    ''' titles are missing.
    ''' </summary>
    Private Header As String                '固有ヘッダ部情報（Excel用）

    ''' <summary>
    ''' Holds one CASE expression per supplementary item. getSelectSql builds it in the same loop
    ''' and row order as Header and puts it into the {0} slot right after c.HSP_DAYS. When
    ''' MTM_ASST1_ITM has no rows it stays Nothing, and String.Format writes a null argument as an
    ''' empty string, so the SELECT then ends at c.HSP_DAYS.
    ''' </summary>
    Private ItemNM As String                '項目名

#End Region

#Region "Constructor"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' All arguments go straight to the base constructor and this class keeps none of its own.
        ' Header and ItemNM stay Nothing until getSelectSql fills them.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

    End Sub
#End Region

#Region "Method"
    ''' <summary>
    ''' excel出力用SQLを取得
    ''' </summary>
    ''' <returns>sqlText</returns>
    ''' <remarks>
    ''' [改修]2014.10.20 対象画面：検査情報一覧　対象帳票：検査情報一覧
    ''' [改修]2014.11.10 項目をずらしていたものを実際のTBLの登録順に合わせた
    ''' </remarks>
    Protected Overrides Function getSelectSql() As String
        ' Logs only the start of the method, and the log call sits outside the Try.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", _
            "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")
        ' After the item loop, the method returns a SELECT over the MTW_SEARCH_WORK rows whose
        ' HOST_NM equals @HOST_NM, ordered by OUT_ORDER. It inner-joins LORRIRIA_ASST1, so a
        ' search row without a matching supplementary record is dropped. Every other table is
        ' left-joined, so a missing record leaves its columns NULL. h matches patient and history
        ' number, c also matches CH_NO, d matches patient only, and bc uses NEW_HSP_NO and
        ' NEW_CH_NO. The @ parameters only appear in the text, and their values are not set in
        ' this class.
        Try
            ' Reset on every call because the loop appends with &=; without this a second call
            ' would repeat every item column.
            Header = Nothing
            ' Both fields are cleared together because they are built from the same rows. The nth
            ' title in Header must stay paired with the nth extra column in ItemNM, or the Excel
            ' titles shift against the data.
            ItemNM = Nothing

            ' LendParam is declared outside this class. It is set to False on every call, before
            ' the item query runs.
            LendParam = False
            '項目名を結合（動的カラム）
            Using clsdb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' dt receives the MTM_ASST1_ITM rows. ORDER BY ITEM_CD fixes the left-to-right
                ' order of the extra columns in both the header and the SELECT.
                Using dt As New DataTable

                    'クエリの生成
                    clsdb.setSQLDa(" SELECT ITEM_CD AS ITEM_CD,ITEM_RNM AS ITEM_RNM " & _
                                    " FROM MTM_ASST1_ITM ORDER BY ITEM_CD", False)

                    'クエリ実行
                    clsdb.execQueryDa(dt)

                    Dim n As Integer = 0
                    ' Inside this block, .Header and .ItemNM refer to this instance's fields, so
                    ' each append updates the shared state that getHeader later reads.
                    With Me
                        ' Each row adds exactly one title and one column, so the counts always
                        ' match. For example, three item rows add three titles after 在院日数 and
                        ' three ASST_ITMn_NM columns after c.HSP_DAYS. With zero rows, neither
                        ' string gains anything.
                        For Each row As DataRow In dt.Rows
                            ' This counter is incremented for every item row.
                            n += 1
                            ' Each item adds a leading comma, so the text can follow the last
                            ' fixed title directly. For example, items "A" and "B" give
                            ' ",A,B".
                            .Header &= "," & row("ITEM_RNM").ToString
                            ' ITEM_CD becomes part of a column name, so LORRIRIA_ASST1 must have a
                            ' matching ASST_ITM column. For example, code 3 gives ",CASE
                            ' a.ASST_ITM3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS
                            ' ASST_ITM3_NM", which is NULL when the flag is not on.
                            .ItemNM &= String.Format(",CASE a.ASST_ITM{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM{0}_NM", row("ITEM_CD").ToString)

                        Next
                    End With
                    ' By this point, both strings hold everything taken from the item rows. The
                    ' table is emptied and then disposed when the Using blocks end.
                    dt.Clear()

                End Using
            End Using
            '臓器情報をメーンに出力
            Return String.Format("SELECT " & _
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
                                 "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK," & _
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
                                 "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," & _
                                 "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," & _
                                 "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," & _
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
                                 "c.HSP_DAYS{0} " & _
                                 "FROM MTW_SEARCH_WORK AS w " & _
                                 "INNER JOIN LORRIRIA_ASST1     AS a       ON w.PATIENT_NO          = a.PATIENT_NO " & _
                                 "                                   AND w.HSP_HISTORY_NO      = a.HSP_HISTORY_NO " & _
                                 "                                   AND w.CH_NO               = a.CH_NO " & _
                                 " LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO " & _
                                 " LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO " & _
                                 "                                           AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " & _
                                 " LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO " & _
                                 "                                           AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO " & _
                                 "                                          AND w.CH_NO               = c.CH_NO " & _
                                 " LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO " & _
                                 " LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO " & _
                                 "                                           AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " & _
                                 "                                          AND w.NEW_CH_NO           = bc.CH_NO " & _
                                 " LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                 " LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " & _
                                 " LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD " & _
                                 " LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD " & _
                                 " LEFT JOIN MTM_DEATH_LCT				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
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
                                 " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                 "WHERE w.HOST_NM = @HOST_NM " & _
                                 "ORDER BY w.OUT_ORDER", Me.ItemNM)

        Catch ex As Exception
            ' Rethrows with the original stack trace, so database or formatting errors reach the
            ' caller unchanged. The Using blocks have already disposed the connection and table by
            ' the time the exception leaves this method.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データ部タイトル返却
    ''' </summary>
    ''' <returns>データ部タイトル</returns>
    Protected Overrides Function getHeader() As String
        ' Logs only the start of the method, and the log call sits outside the Try.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", _
            "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")
        ' Each title matches the SELECT column at the same position in getSelectSql. The dynamic
        ' item titles from Me.Header fill the final {0}, after 在院日数. Because Header starts with a
        ' comma, items "A" and "B" give "...,在院日数,A,B". If getSelectSql has not run, Header is
        ' Nothing and the text ends at 在院日数. A column added to or moved in the SELECT needs its
        ' title added or moved to the same position here.
        Try

            ' "{{0}}" is an escaped brace, so String.Format writes the literal text "{0}" in
            ' both places, which line up with h.BYOREKI_NO and c.BYOREKI_NO. Only the final
            ' {0} receives Me.Header.
            Return String.Format(" 患者番号," & _
                                 "入退院歴番号," & _
                                 "科歴番号," & _
                                 "氏名," & _
                                 "氏名カナ," & _
                                 "性別," & _
                                 "生年月日," & _
                                 "血液型," & _
                                 "Ｒｈ," & _
                                 "最新住所郵便番号," & _
                                 "最新住所診療圏," & _
                                 "最新住所診療圏(略称)," & _
                                 "最新住所," & _
                                 "死亡場所," & _
                                 "死亡場所(略称)," & _
                                 "死亡日," & _
                                 "死亡時刻," & _
                                 "死亡時年齢," & _
                                 "死亡時月齢," & _
                                 "死亡時日齢," & _
                                 "死亡区分," & _
                                 "死亡区分(略称)," & _
                                 "術後死亡区分," & _
                                 "術後死亡区分(略称)," & _
                                 "剖検有無," & _
                                 "剖検番号," & _
                                 "{{0}}," & _
                                 "診療科," & _
                                 "診療科(略称)," & _
                                 "病棟," & _
                                 "病棟(略称)," & _
                                 "医師," & _
                                 "入院日," & _
                                 "入院時年齢," & _
                                 "入院時月齢," & _
                                 "入院時日齢," & _
                                 "入院経路," & _
                                 "入院経路(略称)," & _
                                 "退院日," & _
                                 "退院時年齢," & _
                                 "退院時月齢," & _
                                 "退院時日齢," & _
                                 "退院経路," & _
                                 "退院経路(略称)," & _
                                 "退院転帰," & _
                                 "退院転帰(略称)," & _
                                 "在院日数," & _
                                 "入院フラグ," & _
                                 "退院フラグ," & _
                                 "主科フラグ," & _
                                 "{{0}}," & _
                                 "診療科," & _
                                 "診療科(略称)," & _
                                 "病棟," & _
                                 "病棟(略称)," & _
                                 "医師," & _
                                 "開始日," & _
                                 "開始時年齢," & _
                                 "開始時月齢," & _
                                 "開始時日齢," & _
                                 "開始経路," & _
                                 "開始経路(略称)," & _
                                 "終了日," & _
                                 "終了時年齢," & _
                                 "終了時月齢," & _
                                 "終了時日齢," & _
                                 "終了経路," & _
                                 "終了経路(略称)," & _
                                 "終了転帰," & _
                                 "終了転帰(略称)," & _
                                 "在院日数{0}", Me.Header)


        Catch ex As Exception
            ' Rethrows with the original stack trace. Nothing is logged or changed here on
            ' failure.
            Throw
        End Try

    End Function
#End Region

End Class
