Partial Class MSR110F010
    Inherits MSR.MSR000F020

    ''' <summary>
    ''' Returns the grid rows for the current user's saved search. There is one row per saved result
    ''' row that also has an LORRIRIA_ASST2 row, ordered by PATIENT_NO, HSP_HISTORY_NO and CH_NO.
    ''' </summary>
    Protected Overrides Function getGridData() As DataTable
        '*------------------------------------------------------------------------------*
        '*  機能：一覧データの取得処理
        '*  引数：なし
        '*  戻値：取得データ一覧
        '*------------------------------------------------------------------------------*
        log(TELREMEX.clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")

        ' Any failure while building or running the query leaves this method through the Catch
        ' below.
        Try
            '-----------------------------------------------------------
            '画面の一覧に反映するデータを取得する。
            '-----------------------------------------------------------
            Using dtGrid = New DataTable '一覧Data Table
                ' cDB is disposed when the Using block ends, whether the method returns or throws.
                Using cDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                    ' The INNER JOIN to LORRIRIA_ASST2 drops any saved search row that has no LORRIRIA_ASST2
                    ' row, so the grid can show fewer rows than the search saved. Every other join
                    ' is LEFT, so missing patient, stay, death or master rows only leave those
                    ' columns NULL.
                    cDB.setSQLDa( _
                         "SELECT @SELECTED AS SELECTED," & _
                         "s.PATIENT_NO," & _
                         "s.HSP_HISTORY_NO," & _
                         "s.CH_NO," & _
                         "b.PATIENT_NM," & _
                         "b.PATIENT_KNM," & _
                         "XTM_GENDER.GENDER_NM," & _
                         "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                         "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                         "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                         "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                         "" & _
                         "(SELECT AREA_RNM   " & _
                         "FROM MTM_AREA  " & _
                         "WHERE AREA_CD = (  " & _
                         "SELECT TOP 1 AREA_CD " & _
                         "FROM LORRIRIA_CH  " & _
                         "WHERE PATIENT_NO = s.PATIENT_NO  " & _
                         "ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                         ")" & _
                         ") AS NEW_AREA_RNM," & _
                         "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                         "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                         "d.DEATH_AGE," & _
                         "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                         "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                         "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
                         "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                         "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                         "c.BYOREKI_NO," & _
                         "MTM_DEPT.DEPT_RNM," & _
                         "c.DEPT_CD," & _
                         "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                         "MTM_WARD.WARD_CD," & _
                         "MTM_WARD.WARD_RNM," & _
                         "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                         "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                         "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                         "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                         "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                         "MTM_HSP_CNL.HSP_CNL_RNM," & _
                         "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                         "c.END_AGE," & _
                         "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                         "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                         "c.HSP_DAYS," & _
                         "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," & _
                         "" & _
                         "i.TEXT1," & _
                         "i.TEXT2," & _
                         "i.TEXT3," & _
                         "i.TEXT4," & _
                         "i.TEXT5," & _
                         "i.TEXT6," & _
                         "i.TEXT7," & _
                         "i.TEXT8," & _
                         "i.TEXT9," & _
                         "i.TEXT10," & _
                         "i.NUMBER1," & _
                         "i.NUMBER2," & _
                         "i.NUMBER3," & _
                         "i.NUMBER4," & _
                         "i.NUMBER5," & _
                         "i.NUMBER6," & _
                         "i.NUMBER7," & _
                         "i.NUMBER8," & _
                         "i.NUMBER9," & _
                         "i.NUMBER10," & _
                         "CONVERT(VARCHAR,i.DATE1,111) AS DATE1," & _
                         "CONVERT(VARCHAR,i.DATE2,111) AS DATE2," & _
                         "CONVERT(VARCHAR,i.DATE3,111) AS DATE3," & _
                         "CONVERT(VARCHAR,i.DATE4,111) AS DATE4," & _
                         "a1.CNT_RNM AS CNT_RNM1," & _
                         "a2.CNT_RNM AS CNT_RNM2," & _
                         "a3.CNT_RNM AS CNT_RNM3," & _
                         "a4.CNT_RNM AS CNT_RNM4," & _
                         "a5.CNT_RNM AS CNT_RNM5," & _
                         "a6.CNT_RNM AS CNT_RNM6," & _
                         "a7.CNT_RNM AS CNT_RNM7," & _
                         "a8.CNT_RNM AS CNT_RNM8," & _
                         "a9.CNT_RNM AS CNT_RNM9," & _
                         "a10.CNT_RNM AS CNT_RNM10," & _
                         "a11.CNT_RNM AS CNT_RNM11," & _
                         "a12.CNT_RNM AS CNT_RNM12," & _
                         "" & _
                         "i.TEXT11," & _
                         "i.TEXT12," & _
                         "i.TEXT13," & _
                         "i.TEXT14," & _
                         "i.TEXT15," & _
                         "i.TEXT16," & _
                         "i.TEXT17," & _
                         "i.TEXT18," & _
                         "i.TEXT19," & _
                         "i.TEXT20," & _
                         "i.NUMBER11," & _
                         "i.NUMBER12," & _
                         "i.NUMBER13," & _
                         "i.NUMBER14," & _
                         "i.NUMBER15," & _
                         "i.NUMBER16," & _
                         "i.NUMBER17," & _
                         "i.NUMBER18," & _
                         "i.NUMBER19," & _
                         "i.NUMBER20," & _
                         "CONVERT(VARCHAR,i.DATE5,111) AS DATE5," & _
                         "CONVERT(VARCHAR,i.DATE6,111) AS DATE6," & _
                         "CONVERT(VARCHAR,i.DATE7,111) AS DATE7," & _
                         "CONVERT(VARCHAR,i.DATE8,111) AS DATE8," & _
                         "a13.CNT_RNM AS CNT_RNM13," & _
                         "a14.CNT_RNM AS CNT_RNM14," & _
                         "a15.CNT_RNM AS CNT_RNM15," & _
                         "a16.CNT_RNM AS CNT_RNM16," & _
                         "a17.CNT_RNM AS CNT_RNM17," & _
                         "a18.CNT_RNM AS CNT_RNM18," & _
                         "a19.CNT_RNM AS CNT_RNM19," & _
                         "a20.CNT_RNM AS CNT_RNM20," & _
                         "a21.CNT_RNM AS CNT_RNM21," & _
                         "a22.CNT_RNM AS CNT_RNM22," & _
                         "a23.CNT_RNM AS CNT_RNM23," & _
                         "a24.CNT_RNM AS CNT_RNM24," & _
                         "" & _
                         "i.TEXT21," & _
                         "i.TEXT22," & _
                         "i.TEXT23," & _
                         "i.TEXT24," & _
                         "i.TEXT25," & _
                         "i.TEXT26," & _
                         "i.TEXT27," & _
                         "i.TEXT28," & _
                         "i.TEXT29," & _
                         "i.TEXT30," & _
                         "i.NUMBER21," & _
                         "i.NUMBER22," & _
                         "i.NUMBER23," & _
                         "i.NUMBER24," & _
                         "i.NUMBER25," & _
                         "i.NUMBER26," & _
                         "i.NUMBER27," & _
                         "i.NUMBER28," & _
                         "i.NUMBER29," & _
                         "i.NUMBER30," & _
                         "CONVERT(VARCHAR,i.DATE9,111) AS DATE9," & _
                         "CONVERT(VARCHAR,i.DATE10,111) AS DATE10," & _
                         "CONVERT(VARCHAR,i.DATE11,111) AS DATE11," & _
                         "CONVERT(VARCHAR,i.DATE12,111) AS DATE12," & _
                         "a25.CNT_RNM AS CNT_RNM25," & _
                         "a26.CNT_RNM AS CNT_RNM26," & _
                         "a27.CNT_RNM AS CNT_RNM27," & _
                         "a28.CNT_RNM AS CNT_RNM28," & _
                         "a29.CNT_RNM AS CNT_RNM29," & _
                         "a30.CNT_RNM AS CNT_RNM30," & _
                         "a31.CNT_RNM AS CNT_RNM31," & _
                         "a32.CNT_RNM AS CNT_RNM32," & _
                         "a33.CNT_RNM AS CNT_RNM33," & _
                         "a34.CNT_RNM AS CNT_RNM34," & _
                         "a35.CNT_RNM AS CNT_RNM35," & _
                         "a36.CNT_RNM AS CNT_RNM36 " & _
                         "FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_ASST2 AS i" & _
                         "			 ON s.PATIENT_NO         = i.PATIENT_NO" & _
                         "										AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                         "										AND s.CH_NO              = i.CH_NO" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a1 " & _
                         " ON 'COMBO1'			 = a1.SPT_FIELD_NM" & _
                         "										AND i.COMBO1             = a1.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a2 " & _
                         " ON 'COMBO2'			 = a2.SPT_FIELD_NM" & _
                         "										AND i.COMBO2             = a2.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a3 " & _
                         " ON 'COMBO3'			 = a3.SPT_FIELD_NM" & _
                         "										AND i.COMBO3             = a3.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a4 " & _
                         " ON 'COMBO4'			 = a4.SPT_FIELD_NM" & _
                         "										AND i.COMBO4             = a4.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a5 " & _
                         " ON 'COMBO5'			 = a5.SPT_FIELD_NM" & _
                         "										AND i.COMBO5             = a5.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a6 " & _
                         " ON 'COMBO6'			 = a6.SPT_FIELD_NM" & _
                         "										AND i.COMBO6             = a6.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a7 " & _
                         " ON 'COMBO7'			 = a7.SPT_FIELD_NM" & _
                         "										AND i.COMBO7             = a7.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a8 " & _
                         " ON 'COMBO8'			 = a8.SPT_FIELD_NM" & _
                         "										AND i.COMBO8             = a8.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a9 " & _
                         " ON 'COMBO9'			 = a9.SPT_FIELD_NM" & _
                         "										AND i.COMBO9             = a9.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a10 " & _
                         "ON 'COMBO10'			 = a10.SPT_FIELD_NM" & _
                         "										AND i.COMBO10            = a10.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a11 " & _
                         "ON 'COMBO11'			 = a11.SPT_FIELD_NM" & _
                         "										AND i.COMBO11            = a11.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a12 " & _
                         "ON 'COMBO12'			 = a12.SPT_FIELD_NM" & _
                         "										AND i.COMBO12            = a12.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a13 " & _
                         "ON 'COMBO13'			 = a13.SPT_FIELD_NM" & _
                         "										AND i.COMBO13            = a13.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a14 " & _
                         "ON 'COMBO14'			 = a14.SPT_FIELD_NM" & _
                         "										AND i.COMBO14            = a14.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a15 " & _
                         "ON 'COMBO15'			 = a15.SPT_FIELD_NM" & _
                         "										AND i.COMBO15            = a15.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a16 " & _
                         "ON 'COMBO16'			 = a16.SPT_FIELD_NM" & _
                         "										AND i.COMBO16            = a16.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a17 " & _
                         "ON 'COMBO17'			 = a17.SPT_FIELD_NM" & _
                         "										AND i.COMBO17            = a17.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a18 " & _
                         "ON 'COMBO18'			 = a18.SPT_FIELD_NM" & _
                         "										AND i.COMBO18            = a18.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a19 " & _
                         "ON 'COMBO19'			 = a19.SPT_FIELD_NM" & _
                         "										AND i.COMBO19            = a19.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a20 " & _
                         "ON 'COMBO20'			 = a20.SPT_FIELD_NM" & _
                         "										AND i.COMBO20            = a20.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a21 " & _
                         "ON 'COMBO21'			 = a21.SPT_FIELD_NM" & _
                         "										AND i.COMBO21            = a21.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a22 " & _
                         "ON 'COMBO22'			 = a22.SPT_FIELD_NM" & _
                         "										AND i.COMBO22            = a22.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a23 " & _
                         "ON 'COMBO23'			 = a23.SPT_FIELD_NM" & _
                         "										AND i.COMBO23            = a23.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a24 " & _
                         "ON 'COMBO24'			 = a24.SPT_FIELD_NM" & _
                         "										AND i.COMBO24            = a24.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a25 " & _
                         "ON 'COMBO25'			 = a25.SPT_FIELD_NM" & _
                         "										AND i.COMBO25            = a25.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a26 " & _
                         "ON 'COMBO26'			 = a26.SPT_FIELD_NM" & _
                         "										AND i.COMBO26            = a26.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a27 " & _
                         "ON 'COMBO27'			 = a27.SPT_FIELD_NM" & _
                         "										AND i.COMBO27            = a27.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a28 " & _
                         "ON 'COMBO28'			 = a28.SPT_FIELD_NM" & _
                         "										AND i.COMBO28            = a28.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a29 " & _
                         "ON 'COMBO29'			 = a29.SPT_FIELD_NM" & _
                         "										AND i.COMBO29            = a29.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a30 " & _
                         "ON 'COMBO30'			 = a30.SPT_FIELD_NM" & _
                         "										AND i.COMBO30            = a30.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a31 " & _
                         "ON 'COMBO31'			 = a31.SPT_FIELD_NM" & _
                         "										AND i.COMBO31            = a31.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a32 " & _
                         "ON 'COMBO32'			 = a32.SPT_FIELD_NM" & _
                         "										AND i.COMBO32            = a32.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a33 " & _
                         "ON 'COMBO33'			 = a33.SPT_FIELD_NM" & _
                         "										AND i.COMBO33            = a33.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a34 " & _
                         "ON 'COMBO34'			 = a34.SPT_FIELD_NM" & _
                         "										AND i.COMBO34            = a34.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a35 " & _
                         "ON 'COMBO35'			 = a35.SPT_FIELD_NM" & _
                         "										AND i.COMBO35            = a35.CNT_CD" & _
                         " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM " & _
                         "FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 " & _
                         "WHERE m1.ITEM_CD = m2.ITEM_CD) AS a36 " & _
                         "ON 'COMBO36'			 = a36.SPT_FIELD_NM" & _
                         "										AND i.COMBO36            = a36.CNT_CD" & _
                         " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                         "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                         "                                   AND s.CH_NO          = c.CH_NO" & _
                         " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                         "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                         " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                         " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                         " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                         " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                         " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                         " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                         " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                         " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                         " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                         " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                         " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                         " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                         " WHERE s.USER_CD   = @USER_CD" & _
                         "   AND s.SEARCH_NO = @SEARCH_NO" & _
                         " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO" _
                        , False)

                    ' This is the only place in this method that can supply the @ parameters the
                    ' SQL names. It has to run after setSQLDa and before execQueryDa. A parameter
                    ' added to the SQL has to be supplied here as well.
                    setSearchDbParam(cDB, True)
                    ' The rows are loaded into dtGrid in the ORDER BY order. An empty search
                    ' returns a table with the columns but no rows.
                    cDB.execQueryDa(dtGrid)

                    ' The returned table has one column per SELECT alias, so callers read columns
                    ' such as SORT_SEQ, DEPT_DSPORDER or CNT_RNM12 by those names, and renaming an
                    ' alias in the SQL changes what they find. Date columns arrive as yyyy/mm/dd
                    ' strings from CONVERT style 111, not as dates. SORT_SEQ numbers rows from 1
                    ' on the same key as the ORDER BY: saved rows (P1,1,1), (P1,1,2) and (P2,1,1)
                    ' get 1, 2 and 3. Each CNT_RNM column is NULL when its COMBO code finds no
                    ' master row.
                    Return dtGrid

                End Using
            End Using

        Catch ex As Exception
            ' Every exception goes to the caller unchanged, with its original stack. The Using
            ' blocks still dispose cDB before it leaves this method.
            Throw
        End Try

    End Function

End Class
