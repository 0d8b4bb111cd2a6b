' Holds the SQL text for a screen that lists one user's saved search results, joined to patient,
' admission, chart, death and master data and to a wide set of extra item values. sqlSel_List is
' assembled at compile time from private column and join pieces. sqlSel_Cnt counts the rows
' through the same inner join on LORRIRIA_ASST2. sqlSel_Header_Mtm_Asst2_Itm reads the item
' captions. Both sqlSel_Cnt and sqlSel_List need @USER_CD and @SEARCH_NO. The list also needs
' @SELECTED, @CHK_CD_ON, @CHK_CD_OFF, @CHK_NM_ON and @CHK_NM_OFF. The class holds no state and no
' methods.
Option Strict Off
Option Explicit On

''' <summary>
''' Has only Const members, so it is used through the class name and never needs an instance. The
''' private fragments are folded into the public constants when compiled, so editing any fragment
''' changes sqlSel_List as well.
''' </summary>
Public NotInheritable Class sqlMSR110F010

#Region "定数定義：SQL"

    Private Const sqlColBHC As String = _
        "@SELECTED AS SELECTED," & _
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
        "(SELECT AREA_RNM  " & _
        " FROM MTM_AREA " & _
        " WHERE AREA_CD = ( " & _
        " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
        " WHERE PATIENT_NO = s.PATIENT_NO " & _
        " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," & _
        "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
        "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
        "d.DEATH_AGE," & _
        "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
        "CASE d.AUTOPSY_CHK" & _
        " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
        " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
        " END AS AUTOPSY_CHK_NM," & _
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
        "c.HSP_DAYS"

    ''' <summary>
    ''' All LEFT JOINs, so missing basic, admission, death or master data leaves columns null
    ''' without dropping the row. LORRIRIA_DEATH joins on PATIENT_NO alone and LORRIRIA_HSP on patient and
    ''' history only. More than one matching row, or a repeated master code, repeats the result row.
    ''' </summary>
    Private Const sqlTblBHC As String = _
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
        " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' Starts with a comma so it can be appended to sqlColBHC. ROW_NUMBER runs over the joined
    ''' result, so rows repeated by the joins each get their own SORT_SEQ. The columns repeat a
    ''' block of 10 texts, 10 numbers, 4 dates and 12 combo names three times. That gives TEXT1–30,
    ''' NUMBER1–30, DATE1–12 and CNT_RNM1–36. Adding a block means adding a matching set of aN joins
    ''' in sqlTblMe. DATE columns use style 111 text, as in sqlColBHC.
    ''' </summary>
    Private Const sqlColMe As String = _
        ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," & _
        "i.TEXT1,i.TEXT2,i.TEXT3,i.TEXT4,i.TEXT5,i.TEXT6,i.TEXT7,i.TEXT8,i.TEXT9,i.TEXT10," & _
        "i.NUMBER1,i.NUMBER2,i.NUMBER3,i.NUMBER4,i.NUMBER5,i.NUMBER6,i.NUMBER7,i.NUMBER8,i.NUMBER9,i.NUMBER10," & _
        "CONVERT(VARCHAR,i.DATE1,111) AS DATE1,CONVERT(VARCHAR,i.DATE2,111) AS DATE2,CONVERT(VARCHAR,i.DATE3,111) AS DATE3,CONVERT(VARCHAR,i.DATE4,111) AS DATE4," & _
        "a1.CNT_RNM AS CNT_RNM1,a2.CNT_RNM AS CNT_RNM2,a3.CNT_RNM AS CNT_RNM3,a4.CNT_RNM AS CNT_RNM4,a5.CNT_RNM AS CNT_RNM5,a6.CNT_RNM AS CNT_RNM6,a7.CNT_RNM AS CNT_RNM7,a8.CNT_RNM AS CNT_RNM8,a9.CNT_RNM AS CNT_RNM9,a10.CNT_RNM AS CNT_RNM10,a11.CNT_RNM AS CNT_RNM11,a12.CNT_RNM AS CNT_RNM12," & _
        "i.TEXT11,i.TEXT12,i.TEXT13,i.TEXT14,i.TEXT15,i.TEXT16,i.TEXT17,i.TEXT18,i.TEXT19,i.TEXT20,i.NUMBER11,i.NUMBER12,i.NUMBER13,i.NUMBER14,i.NUMBER15,i.NUMBER16,i.NUMBER17,i.NUMBER18,i.NUMBER19,i.NUMBER20,CONVERT(VARCHAR,i.DATE5,111) AS DATE5,CONVERT(VARCHAR,i.DATE6,111) AS DATE6,CONVERT(VARCHAR,i.DATE7,111) AS DATE7,CONVERT(VARCHAR,i.DATE8,111) AS DATE8," & _
        "a13.CNT_RNM AS CNT_RNM13,a14.CNT_RNM AS CNT_RNM14,a15.CNT_RNM AS CNT_RNM15,a16.CNT_RNM AS CNT_RNM16,a17.CNT_RNM AS CNT_RNM17,a18.CNT_RNM AS CNT_RNM18,a19.CNT_RNM AS CNT_RNM19,a20.CNT_RNM AS CNT_RNM20,a21.CNT_RNM AS CNT_RNM21,a22.CNT_RNM AS CNT_RNM22,a23.CNT_RNM AS CNT_RNM23,a24.CNT_RNM AS CNT_RNM24," & _
        "i.TEXT21,i.TEXT22,i.TEXT23,i.TEXT24,i.TEXT25,i.TEXT26,i.TEXT27,i.TEXT28,i.TEXT29,i.TEXT30,i.NUMBER21,i.NUMBER22,i.NUMBER23,i.NUMBER24,i.NUMBER25,i.NUMBER26,i.NUMBER27,i.NUMBER28,i.NUMBER29,i.NUMBER30,CONVERT(VARCHAR,i.DATE9,111) AS DATE9,CONVERT(VARCHAR,i.DATE10,111) AS DATE10,CONVERT(VARCHAR,i.DATE11,111) AS DATE11,CONVERT(VARCHAR,i.DATE12,111) AS DATE12," & _
        "a25.CNT_RNM AS CNT_RNM25,a26.CNT_RNM AS CNT_RNM26,a27.CNT_RNM AS CNT_RNM27,a28.CNT_RNM AS CNT_RNM28,a29.CNT_RNM AS CNT_RNM29,a30.CNT_RNM AS CNT_RNM30,a31.CNT_RNM AS CNT_RNM31,a32.CNT_RNM AS CNT_RNM32,a33.CNT_RNM AS CNT_RNM33,a34.CNT_RNM AS CNT_RNM34,a35.CNT_RNM AS CNT_RNM35,a36.CNT_RNM AS CNT_RNM36"

    ''' <summary>
    ''' Inner join, so a search result with no LORRIRIA_ASST2 row is dropped from the list. sqlSel_Cnt
    ''' uses the same inner join, which keeps its count equal to the list's row count. Each aN
    ''' matches the literal 'COMBOn' against SPT_FIELD_NM and COMBOn against CNT_CD, so alias
    ''' number, field name and CNT_RNMn must stay aligned. A null or unknown code gives a null name.
    ''' If two items share one SPT_FIELD_NM with the same CNT_CD, that result row is repeated.
    ''' </summary>
    Private Const sqlTblMe As String = _
        " INNER JOIN LORRIRIA_ASST2 AS i" & _
        "			 ON s.PATIENT_NO         = i.PATIENT_NO" & _
        "										AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
        "										AND s.CH_NO              = i.CH_NO" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a1" & _
        "  ON 'COMBO1'			 = a1.SPT_FIELD_NM" & _
        "										AND i.COMBO1             = a1.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a2" & _
        "  ON 'COMBO2'			 = a2.SPT_FIELD_NM" & _
        "										AND i.COMBO2             = a2.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a3" & _
        "  ON 'COMBO3'			 = a3.SPT_FIELD_NM" & _
        "										AND i.COMBO3             = a3.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a4" & _
        "  ON 'COMBO4'			 = a4.SPT_FIELD_NM" & _
        "										AND i.COMBO4             = a4.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a5" & _
        "  ON 'COMBO5'			 = a5.SPT_FIELD_NM" & _
        "										AND i.COMBO5             = a5.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a6" & _
        "  ON 'COMBO6'			 = a6.SPT_FIELD_NM" & _
        "										AND i.COMBO6             = a6.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a7" & _
        "  ON 'COMBO7'			 = a7.SPT_FIELD_NM" & _
        "										AND i.COMBO7             = a7.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a8" & _
        "  ON 'COMBO8'			 = a8.SPT_FIELD_NM" & _
        "										AND i.COMBO8             = a8.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a9" & _
        "  ON 'COMBO9'			 = a9.SPT_FIELD_NM" & _
        "										AND i.COMBO9             = a9.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a10" & _
        " ON 'COMBO10'			 = a10.SPT_FIELD_NM" & _
        "										AND i.COMBO10            = a10.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a11" & _
        " ON 'COMBO11'			 = a11.SPT_FIELD_NM" & _
        "										AND i.COMBO11            = a11.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a12" & _
        " ON 'COMBO12'			 = a12.SPT_FIELD_NM" & _
        "										AND i.COMBO12            = a12.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a13" & _
        " ON 'COMBO13'			 = a13.SPT_FIELD_NM" & _
        "										AND i.COMBO13            = a13.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a14" & _
        " ON 'COMBO14'			 = a14.SPT_FIELD_NM" & _
        "										AND i.COMBO14            = a14.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a15" & _
        " ON 'COMBO15'			 = a15.SPT_FIELD_NM" & _
        "										AND i.COMBO15            = a15.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a16" & _
        " ON 'COMBO16'			 = a16.SPT_FIELD_NM" & _
        "										AND i.COMBO16            = a16.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a17" & _
        " ON 'COMBO17'			 = a17.SPT_FIELD_NM" & _
        "										AND i.COMBO17            = a17.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a18" & _
        " ON 'COMBO18'			 = a18.SPT_FIELD_NM" & _
        "										AND i.COMBO18            = a18.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a19" & _
        " ON 'COMBO19'			 = a19.SPT_FIELD_NM" & _
        "										AND i.COMBO19            = a19.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a20" & _
        " ON 'COMBO20'			 = a20.SPT_FIELD_NM" & _
        "										AND i.COMBO20            = a20.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a21" & _
        " ON 'COMBO21'			 = a21.SPT_FIELD_NM" & _
        "										AND i.COMBO21            = a21.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a22" & _
        " ON 'COMBO22'			 = a22.SPT_FIELD_NM" & _
        "										AND i.COMBO22            = a22.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a23" & _
        " ON 'COMBO23'			 = a23.SPT_FIELD_NM" & _
        "										AND i.COMBO23            = a23.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a24" & _
        " ON 'COMBO24'			 = a24.SPT_FIELD_NM" & _
        "										AND i.COMBO24            = a24.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a25" & _
        " ON 'COMBO25'			 = a25.SPT_FIELD_NM" & _
        "										AND i.COMBO25            = a25.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a26" & _
        " ON 'COMBO26'			 = a26.SPT_FIELD_NM" & _
        "										AND i.COMBO26            = a26.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a27" & _
        " ON 'COMBO27'			 = a27.SPT_FIELD_NM" & _
        "										AND i.COMBO27            = a27.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a28" & _
        " ON 'COMBO28'			 = a28.SPT_FIELD_NM" & _
        "										AND i.COMBO28            = a28.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a29" & _
        " ON 'COMBO29'			 = a29.SPT_FIELD_NM" & _
        "										AND i.COMBO29            = a29.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a30" & _
        " ON 'COMBO30'			 = a30.SPT_FIELD_NM" & _
        "										AND i.COMBO30            = a30.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a31" & _
        " ON 'COMBO31'			 = a31.SPT_FIELD_NM" & _
        "										AND i.COMBO31            = a31.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a32" & _
        " ON 'COMBO32'			 = a32.SPT_FIELD_NM" & _
        "										AND i.COMBO32            = a32.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a33" & _
        " ON 'COMBO33'			 = a33.SPT_FIELD_NM" & _
        "										AND i.COMBO33            = a33.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a34" & _
        " ON 'COMBO34'			 = a34.SPT_FIELD_NM" & _
        "										AND i.COMBO34            = a34.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a35" & _
        " ON 'COMBO35'			 = a35.SPT_FIELD_NM" & _
        "										AND i.COMBO35            = a35.CNT_CD" & _
        " LEFT JOIN (SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2 WHERE m1.ITEM_CD = m2.ITEM_CD) AS a36" & _
        " ON 'COMBO36'			 = a36.SPT_FIELD_NM" & _
        "										AND i.COMBO36            = a36.CNT_CD"

    ''' <summary>
    ''' Lists each option code with its display name and the SPT_FIELD_NM of its item. It uses a
    ''' comma join filtered on ITEM_CD, which acts as an inner join, so options whose ITEM_CD has no
    ''' MTM_ASST2_ITM row are left out. The text matches the derived table repeated for every aN
    ''' alias in sqlTblMe.
    ''' </summary>
    Private Const sqlTblMst As String = _
        "SELECT m1.ITEM_CD,m1.CNT_CD,m1.CNT_RNM,m2.SPT_FIELD_NM" & _
        " FROM MTM_ASST2_CNT m1, MTM_ASST2_ITM m2" & _
        " WHERE m1.ITEM_CD = m2.ITEM_CD"

    ''' <summary>
    ''' Uses the i alias, so it only fits a query that joins LORRIRIA_ASST2 as i. Because the inner join
    ''' makes the i keys equal the s keys, this order matches SORT_SEQ.
    ''' </summary>
    Private Const sqlOrder As String = _
        " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    ''' <summary>
    ''' The column named ITEM_CD actually carries SPT_FIELD_NM. That is the value sqlTblMe compares
    ''' with 'COMBOn', not MTM_ASST2_ITM.ITEM_CD. ITEM_NM &lt;&gt; '' drops rows whose ITEM_NM
    ''' equals '', and it also drops rows where ITEM_NM is null, because a comparison with null is
    ''' not true. There is no ORDER BY, so the database may return the rows in any order.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Asst2_Itm As String = _
        "SELECT SPT_FIELD_NM AS ITEM_CD,ITEM_RNM,ITEM_NM" & _
        " FROM MTM_ASST2_ITM" & _
        " WHERE ITEM_NM <> ''"

    Public Const sqlSel_Cnt As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM MTT_SEARCH_RESULT AS s" & _
        " INNER JOIN LORRIRIA_ASST2 AS i" & _
        "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
        "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
        "   AND s.CH_NO          = i.CH_NO" & _
        " WHERE s.USER_CD   = @USER_CD" & _
        "   AND s.SEARCH_NO = @SEARCH_NO"

    ''' <summary>
    ''' The pieces are joined in this order: SELECT, sqlColBHC, sqlColMe, FROM s, sqlTblMe,
    ''' sqlTblBHC, WHERE, sqlOrder. Each join only refers to s or to an alias joined before it. The
    ''' select list refers to c, h, b, d, i and a1–a36, so removing a join breaks the columns that
    ''' use it. For example, three result rows where one has no LORRIRIA_ASST2 row give two list
    ''' rows with SORT_SEQ 1 and 2, and sqlSel_Cnt returns 2. Rows repeated by the joins share the
    ''' same ORDER BY keys, so their relative order is not fixed.
    ''' </summary>
    Public Const sqlSel_List As String = "SELECT " & sqlColBHC & sqlColMe & _
        " FROM MTT_SEARCH_RESULT AS s" & sqlTblMe & sqlTblBHC & _
        " WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO" & _
        sqlOrder

#End Region

End Class
