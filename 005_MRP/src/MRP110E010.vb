' Produces the SQL and column titles for an Excel export of supplementary-item-2 data over the
' work rows selected by @HOST_NM. getSelectSql reads every item from MTM_ASST2_ITM and, by item
' type, appends output columns to ItemNM, titles to Header and, for word-master items, a lookup
' join. These pieces are spliced into a fixed query over patient, death, admission and course
' data. getHeader places Header after the fixed titles, so the two overrides share Header as their
' state and the title list lines up with the query's column list.
Imports System.Windows.Forms
Imports TELREMEX
'---------------------------------------------------------------------
'機能：補足項目２情報一覧（Excel）ロジッククラス
'---------------------------------------------------------------------
''' <summary>
''' Builds the Excel export query and its column titles from the MTM_ASST2_ITM setup. Header is
''' assigned only in getSelectSql, so getHeader returns the item titles only after getSelectSql has
''' run.
''' </summary>
Public Class MRP110E010
    Inherits MRP000E010

#Region "変数の定義（この処理の中だけで使う）"
    ''' <summary>
    ''' Item titles, each prefixed with a comma and one per output column, so they follow the fixed
    ''' titles directly.
    ''' </summary>
    Dim Header As String
    ''' <summary>
    ''' Item SELECT expressions, each prefixed with ", ", placed after c.HSP_DAYS in the query.
    ''' </summary>
    Dim ItemNM As String
#End Region

#Region "定数"
    ''' <summary>
    ''' クラス名
    ''' </summary>
    ''' <remarks></remarks>
    Const CST_LOG_CLASS As String = "補足項目２情報一覧（Excel）"
#End Region
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTempFile As String, _
                   ByVal pPutName As String, _
                   ByVal pPutPath As String, _
                   ByVal pPrivacy As Boolean)
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub
    ''' <summary>
    ''' Excel出力用SQLを取得
    ''' </summary>
    ''' <returns>Excel出力用SQL</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getSelectSql() As String

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")
        Dim str As String = Nothing
        Dim strJOIN As String = Nothing
        Try
            ' Both strings are cleared on every call, along with LendParam, so calling
            ' getSelectSql again rebuilds them instead of appending to the previous items.
            Header = Nothing
            ItemNM = Nothing
            LendParam = False

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                Using dt As New DataTable

                    ' Items come in OUT_DSPORDER, ITEM_CD order, which fixes the order of the item
                    ' columns and of their titles alike.
                    db.setSQLDa(" SELECT ITEM_CD,ITEM_NM,ITEM_RNM,ITEM_TYPE,SPT_FIELD_NM " & _
                                " FROM MTM_ASST2_ITM " & _
                                "ORDER BY " & _
                                "OUT_DSPORDER," & _
                                "ITEM_CD", False)
                    db.execQueryDa(dt)
                    Try
                        For Each row As DataRow In dt.Rows
                            ' Each branch keeps Header and ItemNM in step: word-master items add
                            ' two titles and two columns, and other types add one of each. For
                            ' word-master items, an empty ITEM_RNM leaves both titles blank even
                            ' when ITEM_NM is set.
                            If row("ITEM_TYPE").ToString = clsConst.Enum_Asst2Type.cmb_type Then
                                '種別が「語句マスタ」の時
                                If Not String.IsNullOrEmpty(row("ITEM_RNM").ToString) Then
                                    '対象項目の項目略称が入力されている場合（Nothingをfalseとして考えて）
                                    '取得したタイトルをHeaderに追加
                                    Header = Header & "," & row("ITEM_NM").ToString & "," & row("ITEM_RNM").ToString
                                Else
                                    '略称が入力されていない場合、カンマを入れる
                                    Header = Header & ",,"
                                End If
                                '使用しいてるTableをStrJOINに追加
                                strJOIN &= String.Format("       LEFT JOIN MTM_ASST2_CNT AS At2_CNT{1}" & _
                                                        "     ON '{1}'                   = At2_CNT{1}.ITEM_CD" & _
                                                        "                                                AND a.{0}                   = At2_CNT{1}.CNT_CD", row("SPT_FIELD_NM").ToString, row("ITEM_CD").ToString)
                                ' Example with ITEM_CD 7 and SPT_FIELD_NM X: MTM_ASST2_CNT is
                                ' joined as At2_CNT7 ON '7' = At2_CNT7.ITEM_CD AND a.X =
                                ' At2_CNT7.CNT_CD, and the columns are At2_CNT7.CNT_NM and
                                ' At2_CNT7.CNT_RNM. Because the alias carries ITEM_CD, each item
                                ' gets its own join, and a stored value with no matching code
                                ' gives NULL names.
                                ItemNM &= String.Format(", At2_CNT{0}.CNT_NM, At2_CNT{0}.CNT_RNM", row("ITEM_CD").ToString)
                            ElseIf row("ITEM_TYPE").ToString = clsConst.Enum_Asst2Type.date_type Then
                                '種別が日付の場合
                                Header = Header & ","
                                ' An empty ITEM_RNM still leaves the comma added above, so the
                                ' title slot stays aligned with its column.
                                If Not String.IsNullOrEmpty(row("ITEM_RNM").ToString) Then
                                    Header = Header & row("ITEM_RNM").ToString
                                End If
                                ' Style 111 makes SQL Server format the date as yyyy/mm/dd, and
                                ' RTRIM removes the trailing padding that CONVERT to char leaves.
                                ItemNM &= String.Format(", RTRIM(CONVERT(char, a.{0} , 111)) ", row("SPT_FIELD_NM").ToString)    '()括弧の位置が重要 
                            Else
                                Header = Header & ","
                                If Not String.IsNullOrEmpty(row("ITEM_RNM").ToString) Then
                                    Header = Header & row("ITEM_RNM").ToString
                                End If
                                ' Any other item type is output as the stored value of its
                                ' LORRIRIA_ASST2 field, without lookup or formatting.
                                ItemNM &= String.Format(", a.{0}", row("SPT_FIELD_NM").ToString)
                            End If
                        Next
                    Finally
                    End Try
                    dt.Clear()
                End Using
            End Using
            ' {0} appends ItemNM after c.HSP_DAYS, and {1} appends the item joins after the fixed
            ' joins, before WHERE. The INNER JOIN on LORRIRIA_ASST2 drops work rows without a
            ' supplementary record. The bc join on NEW_HSP_NO and NEW_CH_NO supplies the
            ' latest-address columns. @HOST_NM and the @CHK_ and @FLG_ parameters must be bound
            ' before the query runs. AUTOPSY_CHK and the three flags give NULL for codes their
            ' CASE does not list.
            Return String.Format("SELECT  w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," & _
                       " RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT,MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM,MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                       " RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                       "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO," & _
                       "h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM," & _
                       " RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," & _
                       " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS," & _
                       "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," & _
                       "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," & _
                       "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," & _
                       "c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM,C_WARD.WARD_NM,C_WARD.WARD_RNM,C_STAFF.STAFF_NM," & _
                       " RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE,C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM," & _
                       " RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT,c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM,C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS" & _
                       "{0} FROM MTW_SEARCH_WORK AS w" & _
                       " INNER JOIN LORRIRIA_ASST2           AS a" & _
                       "		     ON w.PATIENT_NO         =  a.PATIENT_NO" & _
                       "											    AND w.HSP_HISTORY_NO     =  a.HSP_HISTORY_NO" & _
                       "											    AND w.CH_NO              =  a.CH_NO" & _
                       "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" & _
                       "         ON w.PATIENT_NO          = b.PATIENT_NO" & _
                       "  LEFT JOIN LORRIRIA_HSP              AS h" & _
                       "         ON w.PATIENT_NO          = h.PATIENT_NO" & _
                       "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                       "  LEFT JOIN LORRIRIA_CH               AS c" & _
                       "         ON w.PATIENT_NO          = c.PATIENT_NO" & _
                       "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                       "                                             AND w.CH_NO               = c.CH_NO" & _
                       "  LEFT JOIN LORRIRIA_DEATH            AS d" & _
                       "         ON w.PATIENT_NO          = d.PATIENT_NO" & _
                       "  LEFT JOIN LORRIRIA_CH               AS bc" & _
                       "        ON w.PATIENT_NO          = bc.PATIENT_NO" & _
                       "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" & _
                       "                                             AND w.NEW_CH_NO           = bc.CH_NO" & _
                       "  LEFT JOIN XTM_GENDER                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                       "  LEFT JOIN MTM_BLOODTYPE                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" & _
                       "  LEFT JOIN MTM_RH                            ON b.RH_CD               = MTM_RH.RH_CD" & _
                       "  LEFT JOIN MTM_AREA             AS BC_AREA   ON bc.AREA_CD            = BC_AREA.AREA_CD" & _
                       "  LEFT JOIN MTM_DEATH_LCT				     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                       "  LEFT JOIN MTM_DEATH_DIV                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                       "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                       "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" & _
                       "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" & _
                       "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" & _
                       "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" & _
                       "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" & _
                       "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                       "  LEFT JOIN MTM_DEPT             AS C_DEPT    ON c.DEPT_CD             = C_DEPT.DEPT_CD" & _
                       "  LEFT JOIN MTM_WARD             AS C_WARD    ON c.WARD_CD			  = C_WARD.WARD_CD" & _
                       "  LEFT JOIN XTM_STAFF            AS C_STAFF   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD" & _
                       "  LEFT JOIN MTM_HSP_CNL          AS C_CNL     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD" & _
                       "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD" & _
                       "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                       "{1} WHERE w.HOST_NM = @HOST_NM ORDER BY w.OUT_ORDER", ItemNM, strJOIN)

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' データ部タイトル返却
    ''' </summary>
    ''' <returns>データ部タイトル</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeader() As String

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")
        Try

            ' The doubled braces survive formatting as literal {0} text, so the result still holds
            ' two {0} markers, at the title positions of the h.BYOREKI_NO and c.BYOREKI_NO
            ' columns. Only the final {0} is replaced by Header, and when Header is Nothing the
            ' list ends at the second 在院日数.
            Return String.Format(" 患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数{0}", Header)
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
