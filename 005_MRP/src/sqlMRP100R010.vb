''' <summary>
''' Holds the SQL for a search work table whose rows are separated by host name. Each host's rows
''' are cleared, then rows are inserted per patient, hospitalization and chart number, and a single
''' UPDATE fills in the remaining columns from the basic-info, chart and ASST1 tables. The item
''' query pages through the item master.
''' </summary>
Public NotInheritable Class sqlMRP100R010
    Public Const prmSTARTROW As String = "@STARTROW"
    Public Const prmENDROW As String = "@ENDROW"
    Public Const itmITEM_RNM As String = "ITEM_RNM"
    Public Const itmITEM_CD As String = "ITEM_CD"

    Public Const sqlDel As String = _
           "DELETE FROM MTW_SEARCH_ASST1 WHERE HOST_NM=@HOST_NM"
    Public Const sqlIns As String = _
           "INSERT INTO MTW_SEARCH_ASST1 ( " _
  + " HOST_NM" _
  + ",DSPORDER" _
  + ",PATIENT_NO" _
  + ",HSP_HISTORY_NO" _
  + ",CH_NO" _
  + ",LASTUPDUSER_CD" _
  + ",LASTUPD_DT" _
  + ") VALUES ( " _
  + " @HOST_NM" _
  + ",@DSPORDER" _
  + ",@PATIENT_NO" _
  + ",@HSP_HISTORY_NO" _
  + ",@CH_NO" _
  + ",@LASTUPDUSER_CD" _
  + ",@LASTUPD_DT" _
  + ")"

    Public Const sqlSel_Asst1_ITM As String = _
           " SELECT " _
  + "   Itm.ITEM_CD " _
  + " ,Itm.ITEM_RNM " _
  + " ,Itm.CNT FROM " _
  + "  (SELECT" _
  + "     ITEM_CD" _
  + "    ,DSPORDER" _
  + "    ,ITEM_RNM" _
  + "    ,ROW_NUMBER() OVER(ORDER BY DSPORDER,ITEM_CD) AS CNT" _
  + "    FROM MTM_ASST1_ITM " _
  + "  WHERE ITEM_NM<>'') AS Itm" _
  + " WHERE Itm.CNT BETWEEN @STARTROW AND @ENDROW" _
  + " ORDER BY DSPORDER,ITEM_CD "

    Public Const sqlUpd As String = _
"UPDATE MTW_SEARCH_ASST1" _
 + " SET" _
 + " PATIENT_NM          =  b.PATIENT_NM{0}" _
 + ",GENDER_CD           =  b.GENDER_CD" _
 + ",BIRTH_DT            =  b.BIRTH_DT" _
 + ",PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" _
 + ",PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" _
 + ",PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" _
 + ",BYOREKI_NO          =  c.BYOREKI_NO" _
 + ",DEPT_CD             =  c.DEPT_CD" _
 + ",WARD_CD             =  c.WARD_CD" _
 + ",DOCTOR_CD           =  c.DOCTOR_CD" _
 + ",START_CNL_CD        =  c.START_CNL_CD" _
 + ",START_DT            =  c.START_DT" _
 + ",END_CNL_CD          =  c.END_CNL_CD" _
 + ",END_OUTCOME_CD      =  c.END_OUTCOME_CD" _
 + ",END_DT              =  c.END_DT" _
 + ",HSP_DAYS            =  c.HSP_DAYS" _
 + ",PATIENT_KNM         =  b.PATIENT_KNM" _
 + ",START_AGE           =  c.START_AGE" _
 + ",START_MONTH_AGE     =  c.START_MONTH_AGE" _
 + ",START_DAY_AGE       =  c.START_DAY_AGE" _
 + ",END_AGE             =  c.END_AGE" _
 + ",END_MONTH_AGE       =  c.END_MONTH_AGE" _
 + ",END_DAY_AGE         =  c.END_DAY_AGE" _
 + ",LASTUPDUSER_CD	    = @LASTUPDUSER_CD" _
 + ",LASTUPD_DT			= @LASTUPD_DT" _
 + " FROM MTW_SEARCH_ASST1 AS w" _
 + "      INNER JOIN LORRIRIA_ASST1 AS a" _
 + "                 ON w.PATIENT_NO     = a.PATIENT_NO" _
 + "                AND w.HSP_HISTORY_NO = a.HSP_HISTORY_NO" _
 + "                AND w.CH_NO          = a.CH_NO" _
 + "      LEFT JOIN QUAVOTEC_BASICINFO AS b" _
 + "                 ON w.PATIENT_NO     = b.PATIENT_NO" _
 + "      LEFT JOIN LORRIRIA_CH AS c" _
 + "                 ON w.PATIENT_NO     = c.PATIENT_NO" _
 + "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
 + "                AND w.CH_NO          = c.CH_NO" _
 + " WHERE w.HOST_NM=@HOST_NM"

    ''' <summary>
    ''' Starts with a comma so it can follow PATIENT_NM at {0}. For example,
    ''' String.Format(sqlColAsst1, 3, 5) yields ",ASST_ITM3 = a.ASST_ITM5".
    ''' </summary>
    Public Const sqlColAsst1 As String = ",ASST_ITM{0}        =  a.ASST_ITM{1}"
    Public Const sqlColAsst1_Null As String = ",ASST_ITM{0}        =  Null"

End Class
