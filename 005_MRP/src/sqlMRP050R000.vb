Public NotInheritable Class sqlMRP050R000
    ''' <summary>
    ''' Column name for the length of stay in MTW_SEARCH_CH, which is also the alias the key inserts
    ''' give their computed value.
    ''' </summary>
    Public Const itmHSP_DAYS As String = "HSP_DAYS"

    ''' <summary>
    ''' Parameter name for HSP_DAYS in sqlIns, where the caller supplies the length of stay directly
    ''' instead of having it computed.
    ''' </summary>
    Public Const prmHSP_DAYS As String = "@HSP_DAYS"
    ''' <summary>
    ''' Reference date for the three key inserts, used only in their HSP_DAYS CASE. The first branch
    ''' keeps the stored HSP_DAYS whenever it is nonzero or END_DT is set, so a closed stay stored
    ''' as 0 stays 0. When HSP_DAYS is NULL and END_DT is NULL, `HSP_DAYS &lt;&gt; 0` is unknown
    ''' rather than true, so the row falls through to the branches that use this date. The value is
    ''' bound by the caller, because the SQL never reads the server clock.
    ''' </summary>
    Public Const prmSYSDATE As String = "@SYSDATE"
    Public Const prmNISUU_INIT As String = "@NISUU_INIT"
    Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"

    ''' <summary>患者ワーク退院情報ワークテーブル：退院情報検索ワークの削除SQL</summary>
    ''' <remarks></remarks>
    Public Const sqlDel As String = "" _
                                  + "DELETE FROM MTW_SEARCH_CH" _
                                  + " WHERE HOST_NM=@HOST_NM"

    ''' <summary>患者ワーク退院情報ワークテーブル：退院情報検索ワークの登録SQL</summary>
    ''' <remarks></remarks>
    Public Const sqlIns As String = "" _
                                  + "INSERT INTO MTW_SEARCH_CH" _
                                  + " ( HOST_NM" _
                                  + ",DSPORDER" _
                                  + ",PATIENT_NO" _
                                  + ",HSP_HISTORY_NO" _
                                  + ",CH_NO" _
                                  + ",HSP_DAYS" _
                                  + ",LASTUPDUSER_CD" _
                                  + ",LASTUPD_DT" _
                                  + ")" _
                                  + " VALUES ( @HOST_NM" _
                                  + ",@DSPORDER" _
                                  + ",@PATIENT_NO" _
                                  + ",@HSP_HISTORY_NO" _
                                  + ",@CH_NO" _
                                  + ",@HSP_DAYS" _
                                  + ",@LASTUPDUSER_CD" _
                                  + ",@LASTUPD_DT" _
                                  + ")"

    ''' <summary>入院履歴票＿退院履歴：キーのみ登録SQL</summary>
    ''' <remarks>患者単位</remarks>
    Public Const sqlIns_Key_P As String = "" _
                                        + "INSERT INTO MTW_SEARCH_CH" _
                                        + " ( HOST_NM" _
                                        + ",DSPORDER" _
                                        + ",PATIENT_NO" _
                                        + ",HSP_HISTORY_NO" _
                                        + ",CH_NO" _
                                        + ",HSP_DAYS" _
                                        + ",LASTUPDUSER_CD" _
                                        + ",LASTUPD_DT" _
                                        + ")" _
                                        + " SELECT @HOST_NM" _
                                        + ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC) AS DSPORDER" _
                                        + ",PATIENT_NO" _
                                        + ",HSP_HISTORY_NO" _
                                        + ",CH_NO" _
                                        + ",CASE WHEN HSP_DAYS <> 0 OR NOT END_DT IS NULL THEN HSP_DAYS" _
                                        + "      WHEN START_DT = @SYSDATE THEN @NISUU_INIT" _
                                        + "      ELSE DATEDIFF(day,START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" _
                                        + ",@LASTUPDUSER_CD" _
                                        + ",@LASTUPD_DT " _
                                        + " FROM LORRIRIA_CH" _
                                        + " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>入院履歴票＿退院履歴：キーのみ登録SQL</summary>
    ''' <remarks>入院単位</remarks>
    Public Const sqlIns_Key_PH As String = "" _
                                        + "INSERT INTO MTW_SEARCH_CH" _
                                        + " ( HOST_NM" _
                                        + ",DSPORDER" _
                                        + ",PATIENT_NO" _
                                        + ",HSP_HISTORY_NO" _
                                        + ",CH_NO" _
                                        + ",HSP_DAYS" _
                                        + ",LASTUPDUSER_CD" _
                                        + ",LASTUPD_DT" _
                                        + ")" _
                                        + " SELECT @HOST_NM" _
                                        + ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC) AS DSPORDER" _
                                        + ",PATIENT_NO" _
                                        + ",HSP_HISTORY_NO" _
                                        + ",CH_NO" _
                                        + ",CASE WHEN HSP_DAYS <> 0 OR NOT END_DT IS NULL THEN HSP_DAYS" _
                                        + "      WHEN START_DT = @SYSDATE THEN @NISUU_INIT" _
                                        + "      ELSE DATEDIFF(day,START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" _
                                        + ",@LASTUPDUSER_CD" _
                                        + ",@LASTUPD_DT " _
                                        + " FROM LORRIRIA_CH" _
                                        + " WHERE PATIENT_NO = @PATIENT_NO " _
                                        + " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>入院履歴票＿転科・転室履歴：キーのみ登録SQL</summary>
    ''' <remarks>転科・転室単位</remarks>
    Public Const sqlIns_Key_PHC As String = "" _
                                          + "INSERT INTO MTW_SEARCH_CH" _
                                          + " ( HOST_NM" _
                                          + ",DSPORDER" _
                                          + ",PATIENT_NO" _
                                          + ",HSP_HISTORY_NO" _
                                          + ",CH_NO" _
                                          + ",HSP_DAYS" _
                                          + ",LASTUPDUSER_CD" _
                                          + ",LASTUPD_DT" _
                                          + ")" _
                                          + " SELECT @HOST_NM" _
                                          + ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC) AS DSPORDER" _
                                          + ",PATIENT_NO" _
                                          + ",HSP_HISTORY_NO" _
                                          + ",CH_NO" _
                                          + ",CASE WHEN HSP_DAYS <> 0 OR NOT END_DT IS NULL THEN HSP_DAYS" _
                                          + "      WHEN START_DT = @SYSDATE THEN @NISUU_INIT" _
                                          + "      ELSE DATEDIFF(day,START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" _
                                          + ",@LASTUPDUSER_CD" _
                                          + ",@LASTUPD_DT " _
                                          + " FROM LORRIRIA_CH" _
                                          + " WHERE PATIENT_NO = @PATIENT_NO " _
                                          + " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                                          + " AND CH_NO          = @CH_NO"

    ''' <summary>患者ワーク退院情報ワークテーブル：未集計検索ワークへ，退院情報を更新するSQL</summary>
    ''' <remarks></remarks>
    Public Const sqlUpd As String = "" _
                                  + "UPDATE w" _
                                  + " SET PATIENT_NM					= b.PATIENT_NM" _
                                  + ",GENDER_CD					= b.GENDER_CD" _
                                  + ",BYOREKI_NO					= c.BYOREKI_NO" _
                                  + ",DEPT_CD						= c.DEPT_CD" _
                                  + ",WARD_CD						= c.WARD_CD" _
                                  + ",START_DT					= c.START_DT" _
                                  + ",END_DT						= c.END_DT" _
                                  + ",DOCTOR_CD					= c.DOCTOR_CD" _
                                  + ",PATIENT_KNM					= b.PATIENT_KNM" _
                                  + ",BIRTH_DT					= b.BIRTH_DT" _
                                  + ",PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE" _
                                  + "       ELSE c.END_AGE" _
                                  + "       END)" _
                                  + ",PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE" _
                                  + " ELSE c.END_MONTH_AGE" _
                                  + " END)" _
                                  + ",PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE" _
                                  + "   ELSE c.END_DAY_AGE" _
                                  + "   END)" _
                                  + ",START_CNL_CD				= c.START_CNL_CD" _
                                  + ",END_CNL_CD					= c.END_CNL_CD" _
                                  + ",END_OUTCOME_CD				= c.END_OUTCOME_CD" _
                                  + ",OPE_CHK_CD		            = c.OPE_CHK" _
                                  + ",OTHER_DEPT_CHK		        = c.OTHER_DEPT_CHK" _
                                  + ",BLOOD_TRAN_CHK		        = c.BLOOD_TRAN_CHK" _
                                  + ",TOTAL_MED_COST			    = c.TOTAL_MED_COST" _
                                  + ",FIRST_DIAGNOSIS_DT			= c.FIRST_DIAGNOSIS_DT" _
                                  + ",START_AGE					= c.START_AGE" _
                                  + ",START_MONTH_AGE				= c.START_MONTH_AGE" _
                                  + ",START_DAY_AGE				= c.START_DAY_AGE" _
                                  + ",END_AGE						= c.END_AGE" _
                                  + ",END_MONTH_AGE				= c.END_MONTH_AGE" _
                                  + ",END_DAY_AGE					= c.END_DAY_AGE" _
                                  + ",HSP_AREA_CD	                = c.AREA_CD" _
                                  + ",LASTUPDUSER_CD				= @LASTUPDUSER_CD" _
                                  + ",LASTUPD_DT					= @LASTUPD_DT" _
                                  + " FROM MTW_SEARCH_CH AS w" _
                                  + "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                                  + "                 ON w.PATIENT_NO         = B.PATIENT_NO" _
                                  + "      LEFT JOIN LORRIRIA_CH AS c" _
                                  + "                 ON w.PATIENT_NO         = c.PATIENT_NO" _
                                  + "                AND w.HSP_HISTORY_NO     = c.HSP_HISTORY_NO" _
                                  + "                AND w.CH_NO = c.CH_NO" _
                                  + " WHERE w.HOST_NM=@HOST_NM"

    ''' <summary>未集計検索ワークへ，記録データを更新するSQL</summary>
    ''' <remarks></remarks>
    Public Const sqlUpd_REC As String = "" _
                                      + "UPDATE w" _
                                      + " SET RECORD_MNGSTATUS_CD         = m.RECORD_MNGSTATUS_CD" _
                                      + ",LASTUPDUSER_CD				= @LASTUPDUSER_CD" _
                                      + ",LASTUPD_DT					= @LASTUPD_DT" _
                                      + " FROM MTW_SEARCH_CH AS w" _
                                      + "       INNER JOIN LORRIRIA_LENDITM AS m" _
                                      + "                 ON w.PATIENT_NO         = m.PATIENT_NO" _
                                      + " {0}" _
                                      + " WHERE w.HOST_NM=@HOST_NM"
    ''' <summary>入院履歴貸出／返却テーブル：患者単位照合条件</summary>
    ''' <remarks></remarks>
    Public Const sqlJoin_Pat As String = _
        "                AND 0					= m.HSP_HISTORY_NO" _
        + "                AND 0					= m.CH_NO"

    ''' <summary>入院履歴貸出／返却テーブル：入院単位照合条件</summary>
    ''' <remarks></remarks>
    Public Const sqlJoin_Hsp As String = _
        "                AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" _
        + "                AND 0					= m.CH_NO"


    ''' <summary>入院履歴貸出／返却テーブル：転科・転室照合条件</summary>
    ''' <remarks></remarks>
    Public Const sqlJoin_Ch As String = _
        "                AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" _
   + "                AND w.CH_NO              = m.CH_NO"

    ''' <summary>未集計検索ワークへ，退出要約データを更新するSQL</summary>
    ''' <remarks></remarks>
    Public Const sqlUpd_SUM As String = "" _
                                      + "UPDATE w" _
                                      + " SET SUMMARY_MNGSTATUS_CD        = m.SUMMARY_MNGSTATUS_CD " _
                                      + ",LASTUPDUSER_CD				= @LASTUPDUSER_CD " _
                                      + ",LASTUPD_DT					= @LASTUPD_DT" _
                                      + " FROM MTW_SEARCH_CH AS w" _
                                      + "       INNER JOIN LORRIRIA_LENDITM AS m" _
                                      + "                 ON w.PATIENT_NO         = m.PATIENT_NO" _
                                      + "                AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" _
                                      + "                AND w.CH_NO              = m.CH_NO" _
                                      + " WHERE w.HOST_NM=@HOST_NM"

    ''' <summary>未集計検索ワークへ，転科元を更新するSQL</summary>
    ''' <remarks></remarks>
    Public Const sqlUpdFromDept As String = "" _
              + " UPDATE W SET" _
              + "   W.FROM_DEPT_CD                = IN_W.DEPT_CD  ,W.LASTUPDUSER_CD				= @LASTUPDUSER_CD  ,W.LASTUPD_DT					= @LASTUPD_DT" _
              + " FROM MTW_SEARCH_CH AS W " _
              + "      INNER JOIN  " _
              + " 	    (SELECT W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO,C1.DEPT_CD," _
              + "	             ROW_NUMBER() OVER(PARTITION BY W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO ORDER BY C1.CH_NO DESC) AS CNT" _
              + "	            FROM MTW_SEARCH_CH AS W1" _
              + "	                 INNER JOIN  LORRIRIA_CH AS C1" _
              + "	                    ON W1.PATIENT_NO = C1.PATIENT_NO" _
              + "	                   AND W1.HSP_HISTORY_NO = C1.HSP_HISTORY_NO" _
              + "	                 INNER JOIN MTM_OUT_HSP_CNL" _
              + "	                    ON C1.END_CNL_CD             = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
              + "	           WHERE W1.CH_NO > C1.CH_NO" _
              + "	             AND MTM_OUT_HSP_CNL.FIXED_CD  = @FIXED_CD" _
              + "              AND W1.HOST_NM        =@HOST_NM" _
              + "          ) AS IN_W " _
              + "   ON W.PATIENT_NO     = IN_W.PATIENT_NO" _
              + "   AND W.HSP_HISTORY_NO = IN_W.HSP_HISTORY_NO" _
              + "   AND W.CH_NO          = IN_W.CH_NO" _
              + " WHERE IN_W.CNT = 1 " _
              + "  AND w.HOST_NM        =@HOST_NM"

    ''' <summary>未集計検索ワークへ，転科先を更新するSQL</summary>
    ''' <remarks></remarks>
    Public Const sqlUpdToDept As String = "" _
            + " UPDATE W SET" _
            + "   W.TO_DEPT_CD                  = OUT_W.DEPT_CD  ,W.LASTUPDUSER_CD				= @LASTUPDUSER_CD  ,W.LASTUPD_DT					= @LASTUPD_DT" _
            + " FROM MTW_SEARCH_CH AS W " _
            + "     INNER JOIN " _
            + "	    (SELECT W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO,C1.DEPT_CD," _
            + "            ROW_NUMBER() OVER(PARTITION BY W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO ORDER BY C1.CH_NO) AS CNT" _
            + "           FROM MTW_SEARCH_CH AS W1" _
            + "                INNER JOIN  LORRIRIA_CH AS C1" _
            + "                   ON W1.PATIENT_NO     = C1.PATIENT_NO" _
            + "                  AND W1.HSP_HISTORY_NO = C1.HSP_HISTORY_NO" _
            + "                INNER JOIN MTM_HSP_CNL" _
            + "                   ON C1.START_CNL_CD   = MTM_HSP_CNL.HSP_CNL_CD" _
            + "          WHERE W1.CH_NO < C1.CH_NO" _
            + "            AND MTM_HSP_CNL.FIXED_CD    =@FIXED_CD" _
            + "            AND W1.HOST_NM              =@HOST_NM" _
            + "        ) AS OUT_W " _
            + " ON W.PATIENT_NO     = OUT_W.PATIENT_NO AND W.HSP_HISTORY_NO = OUT_W.HSP_HISTORY_NO AND W.CH_NO          = OUT_W.CH_NO" _
            + " WHERE OUT_W.CNT = 1 " _
            + "  AND W.HOST_NM        =@HOST_NM"

End Class
