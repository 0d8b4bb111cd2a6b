''' <summary>
'''救命救急情報一覧（Excel）
''' </summary>
''' <remarks></remarks>
Public Class MRP140E010
    Inherits MRP000E010


    'ログ用クラス名称
    Const CST_LOG_CLASS As String = "救命救急情報一覧（Excel）"

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pDgv">対象DataGridView</param>
    ''' <param name="pTempFile">テンプレートパス</param>
    ''' <param name="pPutName">保存Excelファイル名(ファイル名のみ)</param>
    ''' <param name="pPutPath">保存Excelファイルパス(パスのみ)</param>
    ''' <param name="pPrivacy">表示キャッシュ</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTempFile As String, _
                   ByVal pPutName As String, _
                   ByVal pPutPath As String, _
                   ByVal pPrivacy As Boolean)
        MyBase.New(pForm, _
                   pDgv, _
                   pTempFile, _
                   pPutName, _
                   pPutPath, _
                   pPrivacy)
    End Sub
#End Region

#Region "protected Overrides Function getSelectSql() As String"
    ''' <summary>
    ''' Excel出力用SQL取得
    ''' </summary>
    ''' <returns>SQL文</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String

        ' Writes a debug-level entry with the assembly name, this type's name, the method name and
        ' the class label before any SQL is built. It sits outside the Try, so a failure in logEx
        ' reaches the caller before any SQL text is returned.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, _
                            "getSelectSql", _
                            "診療情報管理", _
                            CST_LOG_CLASS, _
                            "Excel出力用SQLを取得 START")

        ' The Try only wraps the assignment of one constant string. The Catch rethrows, so the
        ' method either returns exactly this SQL or passes the exception up unchanged.
        Try

            ' The INNER JOIN to LORRIRIA_EMERGENCY drops any work row with no matching emergency
            ' record. Every other join is LEFT, so a missing patient, stay, death or master row
            ' leaves those columns NULL and the row is still exported. Only rows of this
            ' workstation (@HOST_NM) are read, in OUT_ORDER order. Dates come out as yyyy/mm/dd
            ' text (style 111), and a NULL date stays NULL. The address columns come from the stay
            ' given by NEW_HSP_NO/NEW_CH_NO, not from the listed stay. A flag shows its name only
            ' when it equals @FLG_CD_ON and is NULL otherwise. The autopsy value is NULL when the
            ' code matches neither @CHK_CD_ON nor @CHK_CD_OFF. All of these parameters must be
            ' bound before the statement runs.
            getSelectSql = "SELECT  w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM, RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT,MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM,MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM, RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM,CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO,h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM, RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM, RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS,CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG,CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG,CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG,c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM,C_WARD.WARD_NM,C_WARD.WARD_RNM,C_STAFF.STAFF_NM, RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE,C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM, RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT,c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM,C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS,MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM,MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM, RTRIM(CONVERT(char, i.ENTERING_DT , 111))  AS ENTERING_DT,i.ENTERING_TIME,i.ENTERING_AGE,i.ENTERING_MONTH_AGE,i.ENTERING_DAY_AGE,MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM,MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM, RTRIM(CONVERT(char, i.LEAVING_DT , 111))  AS LEAVING_DT,i.LEAVING_TIME,i.LEAVING_AGE,i.LEAVING_MONTH_AGE,i.LEAVING_DAY_AGE,MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM,i.IN_ROOM_DAYS,i.MED_REQUIRED_TIME FROM MTW_SEARCH_WORK AS w INNER JOIN LORRIRIA_EMERGENCY AS i      ON w.PATIENT_NO      = i.PATIENT_NO                                   AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO                                   AND w.CH_NO           = i.CH_NO                                   AND w.SERIAL_NO       = i.EMERGENCY_SERIAL_NO LEFT JOIN MTM_EMERGENCY_IN_METHOD  ON i.IN_METHOD_CD	= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD  LEFT JOIN QUAVOTEC_BASICINFO        AS b         ON w.PATIENT_NO          = b.PATIENT_NO  LEFT JOIN LORRIRIA_HSP              AS h         ON w.PATIENT_NO          = h.PATIENT_NO                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO  LEFT JOIN LORRIRIA_CH               AS c         ON w.PATIENT_NO          = c.PATIENT_NO                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO                                             AND w.CH_NO               = c.CH_NO  LEFT JOIN LORRIRIA_DEATH            AS d         ON w.PATIENT_NO          = d.PATIENT_NO  LEFT JOIN LORRIRIA_CH               AS bc        ON w.PATIENT_NO          = bc.PATIENT_NO                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO                                             AND w.NEW_CH_NO           = bc.CH_NO  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD  LEFT JOIN MTM_DEATH_LCT				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD WHERE w.HOST_NM = @HOST_NM ORDER BY w.OUT_ORDER"

        Catch ex As Exception
            ' Throw with no argument rethrows the same exception and keeps its stack trace, so the
            ' caller sees where it really failed.
            Throw
        End Try

    End Function
#End Region

#Region "Protected Overrides Function getHeader() As String"
    ''' <summary>
    ''' データ部ヘッダ情報をセット
    ''' </summary>
    ''' <returns>ヘッダ情報</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeader() As String

        ' Logs at debug level in the same shape as getSelectSql, so the SQL step and the header
        ' step of one export can be traced under the same class label.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, _
                            "getHeader", _
                            "診療情報管理", _
                            CST_LOG_CLASS, _
                            "データ部タイトル返却 START")

        ' Each title matches one column of the SELECT list in getSelectSql: both lists have 88
        ' entries in the same order. For example, entry 25 剖検有無 is AUTOPSY_CHK and entry 88 救命所要時間
        ' is MED_REQUIRED_TIME. If a column is added, removed or moved in only one place, every
        ' later title lands on the wrong data. No title contains a comma, so splitting this text
        ' on commas gives exactly 88 titles.
        Try

            'ヘッダ情報
            getHeader = "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ," _
                        & "最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{0},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{0},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数," _
                        & "入法,入法(略称),入室日,入室時刻,入室時年齢,入室時月齢,入室時日齢,出法,出法(略称),退室日,退室時刻,退室時年齢,退室時月齢,退室時日齢,重症区分,在室日数,救命所要時間"

        Catch ex As Exception
            ' The two {0} entries, numbers 27 and 51, stand where the SQL returns h.BYOREKI_NO and
            ' c.BYOREKI_NO. They are returned as format placeholders, so whatever uses this text
            ' has to substitute them, and a single argument fills both.
            Throw
        End Try

    End Function
#End Region

End Class
