' Holds the SQL text that lists and counts the emergency records tied to one user's saved search,
' and has no executing code of its own. The list query is built at compile time from private
' fragments: the patient, history and death column block, the emergency column block, the
' emergency joins placed ahead of the patient joins, and a fixed sort. Both public queries share
' the user and search filters and a {0} slot, so a caller formats both with the same extra
' condition and binds @USER_CD and @SEARCH_NO to each. The list query also needs @SELECTED and the
' four autopsy check parameters.
Imports System.Data.SqlClient

''' <summary>
''' The class holds only string constants, so it is used through its name and never needs an
''' instance. The private fragments can be declared below sqlSel_List because Visual Basic resolves
''' constant expressions regardless of declaration order. The column fragments depend on each other
''' for commas: sqlColBHC ends without a trailing comma and sqlColMe opens with one, so the two
''' lists join cleanly. Reordering them or inserting another block means moving that leading comma.
''' Each CONVERT with style 111 turns a date into year/month/day text separated by slashes, so those
''' columns arrive as strings, and a null date stays null.
''' </summary>
Public NotInheritable Class sqlMSR140F010

#Region "　定数定義"
    ''' <summary>
    ''' Table name and alias for the emergency records. The queries below spell out LORRIRIA_EMERGENCY
    ''' and i literally, so changing these constants leaves the SQL unchanged. Any extra condition
    ''' built from them must keep alias i to match.
    ''' </summary>
    Public Const LORRIRIA_EMERGENCY As String = "LORRIRIA_EMERGENCY"
    ''' <summary>患者緊急情報リテラル名</summary>
    Public Const LORRIRIA_EMERGENCY_RN As String = "i"
#End Region

#Region "　件数取得用SQL文"
    ''' <summary>
    ''' Counts emergency rows in one user's saved search. {0} is a String.Format slot placed after
    ''' the WHERE filters, so its text must start with AND; leaving it out keeps just the user and
    ''' search filters. Only aliases s and i exist here, so a condition on c, b, d or another list
    ''' alias fails in this query even though it runs in the list query. The count equals the list's
    ''' row total only while each LEFT JOIN in the list finds at most one row per key. LORRIRIA_DEATH is
    ''' joined on PATIENT_NO alone, so two death rows for one patient would list that patient's
    ''' visits twice.
    ''' </summary>
    Public Const sqlSel_Cnt _
            As String = "SELECT COUNT(*) AS CNT" _
                      & " FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_EMERGENCY AS i" _
                      & "    ON s.PATIENT_NO     = i.PATIENT_NO" _
                      & "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                      & "   AND s.CH_NO          = i.CH_NO" _
                      & " WHERE s.USER_CD   = @USER_CD" _
                      & "   AND s.SEARCH_NO = @SEARCH_NO" _
                      & " {0}"
#End Region

#Region "　一覧表示データ取得用SQL文"
    ''' <summary>
    ''' Returns a row for each emergency record whose patient, history number and CH_NO match a
    ''' saved search row. The INNER JOIN drops search rows that have no emergency record. Every
    ''' other join is a LEFT JOIN, so an unknown code gives NULL in its name column and the row is
    ''' kept. SORT_SEQ follows the same keys as sqlOrder because the join makes the s and i keys
    ''' equal: serials 1 and 2 of one CH_NO, then serial 1 of the next, give SORT_SEQ 1, 2, 3.
    ''' AUTOPSY_CHK_NM is NULL when AUTOPSY_CHK matches neither check code. NEW_AREA_RNM comes from
    ''' the patient's LORRIRIA_CH row with the highest history and CH numbers, not from the listed
    ''' row.
    ''' </summary>
    Public Const sqlSel_List _
            As String = "SELECT " & sqlColBHC _
                      & sqlColMe _
                      & " FROM MTT_SEARCH_RESULT AS s" _
                      & sqlTblMe _
                      & sqlTblBHC _
                      & " WHERE s.USER_CD   = @USER_CD" _
                      & "   AND s.SEARCH_NO = @SEARCH_NO" _
                      & " {0}" _
                      & sqlOrder
#End Region

#Region "　  部分SQL文"

    ''' <summary>基本情報・入院・患者死亡情報のテーブル結合部分（カラム部）</summary>
    Private Const sqlColBHC _
            As String = "@SELECTED AS SELECTED" _
                      & ",s.PATIENT_NO" _
                      & ",s.HSP_HISTORY_NO" _
                      & ",s.CH_NO" _
                      & ",b.PATIENT_NM" _
                      & ",b.PATIENT_KNM" _
                      & ",XTM_GENDER.GENDER_NM" _
                      & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
                      & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
                      & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
                      & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
                      & ",(SELECT AREA_RNM" _
                      & "   FROM MTM_AREA" _
                      & "  WHERE AREA_CD = (" _
                      & "  SELECT TOP 1 AREA_CD" _
                      & " FROM LORRIRIA_CH" _
                      & "  WHERE PATIENT_NO = s.PATIENT_NO" _
                      & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
                      & " )" _
                      & ")" _
                      & " AS NEW_AREA_RNM" _
                      & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                      & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
                      & ",d.DEATH_AGE" _
                      & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                      & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                      & ",CASE d.AUTOPSY_CHK" _
                      & " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                      & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" _
                      & " END AS AUTOPSY_CHK_NM" _
                      & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
                      & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
                      & ",c.BYOREKI_NO" _
                      & ",MTM_DEPT.DEPT_RNM" _
                      & ",c.DEPT_CD" _
                      & ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" _
                      & ",MTM_WARD.WARD_CD" _
                      & ",MTM_WARD.WARD_RNM" _
                      & ",MTM_WARD.DSPORDER AS WARD_DSPORDER" _
                      & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
                      & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
                      & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
                      & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
                      & ",MTM_HSP_CNL.HSP_CNL_RNM" _
                      & ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
                      & ",c.END_AGE" _
                      & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
                      & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                      & ",c.HSP_DAYS"

    ''' <summary>基本情報・入院・患者死亡情報のテーブル結合部分（テーブル部）</summary>
    Private Const sqlTblBHC _
            As String = " LEFT JOIN LORRIRIA_CH AS c" _
                      & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
                      & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                      & "                                   AND s.CH_NO          = c.CH_NO" _
                      & " LEFT JOIN LORRIRIA_HSP AS H" _
                      & "             ON s.PATIENT_NO     = h.PATIENT_NO" _
                      & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
                      & " LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                      & "       ON s.PATIENT_NO     = b.PATIENT_NO" _
                      & " LEFT JOIN LORRIRIA_DEATH AS d" _
                      & "           ON s.PATIENT_NO          = d.PATIENT_NO" _
                      & " LEFT JOIN XTM_GENDER" _
                      & "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                      & " LEFT JOIN MTM_DEATH_LCT" _
                      & "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                      & " LEFT JOIN MTM_DEATH_DIV" _
                      & "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                      & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                      & "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                      & " LEFT JOIN MTM_DEPT" _
                      & "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
                      & " LEFT JOIN MTM_WARD" _
                      & "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
                      & " LEFT JOIN XTM_STAFF AS C_STAFF" _
                      & "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
                      & " LEFT JOIN MTM_HSP_CNL" _
                      & "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
                      & " LEFT JOIN MTM_OUT_HSP_CNL" _
                      & "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
                      & " LEFT JOIN MTM_OUT_HSP_OUTCOME" _
                      & "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>緊急情報のテーブル結合部分（カラム部）</summary>
    Private Const sqlColMe _
            As String = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.EMERGENCY_SERIAL_NO) AS SORT_SEQ" _
                      & ",i.EMERGENCY_SERIAL_NO AS SERIAL_NO" _
                      & ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM" _
                      & ",CONVERT(VARCHAR,i.ENTERING_DT,111) AS ENTERING_DT" _
                      & ",i.ENTERING_TIME" _
                      & ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM" _
                      & ",CONVERT(VARCHAR,i.LEAVING_DT,111) AS LEAVING_DT" _
                      & ",i.LEAVING_TIME" _
                      & ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" _
                      & ",i.IN_ROOM_DAYS" _
                      & ",i.MED_REQUIRED_TIME"

    ''' <summary>緊急情報のテーブル結合部分（テーブル部）</summary>
    Private Const sqlTblMe _
            As String = " INNER JOIN LORRIRIA_EMERGENCY AS i" _
                      & "      ON s.PATIENT_NO		= i.PATIENT_NO" _
                      & "                                   AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" _
                      & "                                   AND s.CH_NO			= i.CH_NO" _
                      & " LEFT JOIN MTM_EMERGENCY_IN_METHOD" _
                      & "  ON i.IN_METHOD_CD	= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" _
                      & " LEFT JOIN MTM_EMERGENCY_OUT_METHOD" _
                      & " ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" _
                      & " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV" _
                      & " ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD"

    ''' <summary>並び順</summary>
    Private Const sqlOrder _
            As String = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.EMERGENCY_SERIAL_NO"

#End Region

End Class
