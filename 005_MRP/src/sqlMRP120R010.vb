Public NotInheritable Class sqlMRP120R010

    ''' <summary>
    ''' Returns code, RNM and NM for each item whose ITEM_NM is not an empty string. Rows with a
    ''' NULL ITEM_NM are dropped too, because NULL &lt;&gt; '' does not evaluate to true in SQL.
    ''' </summary>
    Public Const sqlSel_Mtm_Cb_Div_Itm As String = "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''"

    ''' <summary>
    ''' Removes every work row for one host name, so stale results from an earlier run on that host
    ''' do not mix with new ones, while other hosts' rows stay in place.
    ''' </summary>
    Public Const sqlDel As String = "DELETE FROM MTW_SEARCH_CB WHERE HOST_NM=@HOST_NM"

    ''' <summary>
    ''' Writes only the key columns, display order and audit fields. All seven parameters must be
    ''' supplied. Every descriptive column is left for sqlUpd to fill afterwards.
    ''' </summary>
    Public Const sqlIns As String = "INSERT INTO MTW_SEARCH_CB ( " _
                                  & "HOST_NM" _
                                  & ",DSPORDER" _
                                  & ",PATIENT_NO" _
                                  & ",HSP_HISTORY_NO" _
                                  & ",CH_NO" _
                                  & ",LASTUPDUSER_CD" _
                                  & ",LASTUPD_DT" _
                                  & ") VALUES ( " _
                                  & "@HOST_NM" _
                                  & ",@DSPORDER" _
                                  & ",@PATIENT_NO" _
                                  & ",@HSP_HISTORY_NO" _
                                  & ",@CH_NO" _
                                  & ",@LASTUPDUSER_CD" _
                                  & ",@LASTUPD_DT" _
                                  & ")"

    Public Const sqlUpd As String = "UPDATE MTW_SEARCH_CB SET " _
                                  & "PATIENT_NM				= b.PATIENT_NM" _
                                  & ",CB_DT					= i.CB_DT" _
                                  & ",GESTATIONAL_WEEK_COUNT	= i.GESTATIONAL_WEEK_COUNT" _
                                  & ",GESTATIONAL_DAY_COUNT	= i.GESTATIONAL_DAY_COUNT" _
                                  & ",CB_AGE					= i.CB_AGE" _
                                  & ",CHD_COUNT				= i.CHD_COUNT" _
                                  & ",CB_DIV1					= i.CB_DIV1" _
                                  & ",CB_DIV2					= i.CB_DIV2" _
                                  & ",GENDER_CD				= b.GENDER_CD" _
                                  & ",BIRTH_DT				= b.BIRTH_DT" _
                                  & ",PATIENT_AGE				= " _
                                  & "(CASE @ENV_AGE " _
                                  & "WHEN '1' THEN c.START_AGE       " _
                                  & "ELSE c.END_AGE       " _
                                  & "END)" _
                                  & ",PATIENT_MONTH_AGE		= " _
                                  & "(CASE @ENV_AGE " _
                                  & "WHEN '1' THEN c.START_MONTH_AGE " _
                                  & "ELSE c.END_MONTH_AGE " _
                                  & "END)" _
                                  & ",PATIENT_DAY_AGE			= " _
                                  & "(CASE @ENV_AGE " _
                                  & "WHEN '1' THEN c.START_DAY_AGE   " _
                                  & "ELSE c.END_DAY_AGE   " _
                                  & "END)" _
                                  & ",BYOREKI_NO				= c.BYOREKI_NO" _
                                  & ",DEPT_CD					= c.DEPT_CD" _
                                  & ",WARD_CD					= c.WARD_CD" _
                                  & ",DOCTOR_CD				= c.DOCTOR_CD" _
                                  & ",START_CNL_CD			= c.START_CNL_CD" _
                                  & ",START_DT				= c.START_DT" _
                                  & ",END_CNL_CD				= c.END_CNL_CD" _
                                  & ",END_OUTCOME_CD			= c.END_OUTCOME_CD" _
                                  & ",END_DT					= c.END_DT" _
                                  & ",HSP_DAYS				= c.HSP_DAYS" _
                                  & ",PREMATURE_BIRTH			= i.PREMATURE_BIRTH" _
                                  & ",MISCARRIAGE				= i.MISCARRIAGE" _
                                  & ",PATIENT_KNM				= b.PATIENT_KNM" _
                                  & ",CB_DIV3					= i.CB_DIV3" _
                                  & ",CB_DIV4					= i.CB_DIV4" _
                                  & ",CAESAREAN_OPE_CD		= i.CAESAREAN_OPE_CD" _
                                  & ",START_AGE				= c.START_AGE" _
                                  & ",START_MONTH_AGE			= c.START_MONTH_AGE" _
                                  & ",START_DAY_AGE			= c.START_DAY_AGE" _
                                  & ",END_AGE					= c.END_AGE" _
                                  & ",END_MONTH_AGE			= c.END_MONTH_AGE" _
                                  & ",END_DAY_AGE				= c.END_DAY_AGE" _
                                  & ",LASTUPDUSER_CD			= @LASTUPDUSER_CD" _
                                  & ",LASTUPD_DT				= @LASTUPD_DT " _
                                & "FROM MTW_SEARCH_CB AS w " _
                                & "      LEFT JOIN QUAVOTEC_BASICINFO AS B " _
                                & "                ON w.PATIENT_NO     = B.PATIENT_NO" _
                                & "      LEFT JOIN LORRIRIA_CH AS c " _
                                & "                ON w.PATIENT_NO     = c.PATIENT_NO " _
                                & "               AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
                                & "               AND w.CH_NO          = c.CH_NO" _
                                & "      LEFT JOIN LORRIRIA_CB AS i " _
                                & "                ON w.PATIENT_NO     = i.PATIENT_NO " _
                                & "               AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO " _
                                & "               AND w.CH_NO          = i.CH_NO " _
                                & "WHERE w.HOST_NM=@HOST_NM"

End Class
