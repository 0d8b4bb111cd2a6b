''' <summary>
''' Holds the three SQL texts that manage MTW_SEARCH_OPE, a work table whose rows are partitioned by
''' HOST_NM so each workstation keeps its own result set. The insert writes only the key columns of
''' each row, and the update then fills every other column of that host's rows by joining to
''' QUAVOTEC_BASICINFO, LORRIRIA_CH and LORRIRIA_OPE. Because the update touches only rows that
''' already exist for the host, it has to run after the inserts. The delete clears the host's
''' earlier rows so they are not refilled alongside the new ones.
''' </summary>
Public NotInheritable Class sqlMRP070R000

#Region "INSERT文"
    Public Const sqlIns As String = _
                    "INSERT INTO MTW_SEARCH_OPE ( " _
                         & "HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO" _
                         & ",LASTUPDUSER_CD,LASTUPD_DT) " _
                    & "VALUES ( " _
                         & "@HOST_NM,@DSPORDER,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO" _
                         & ",@LASTUPDUSER_CD,@LASTUPD_DT)"
#End Region

#Region "DELETE文"
    ''' <summary>
    ''' Removes every row of the given host in one statement; rows of other workstations are left
    ''' alone.
    ''' </summary>
    Public Const sqlDel As String = _
                    "DELETE FROM MTW_SEARCH_OPE" _
                    & " WHERE HOST_NM=@HOST_NM"
#End Region

#Region "UPDATE文"
    Public Const sqlUpd As String = _
                    "UPDATE MTW_SEARCH_OPE SET" _
                    & " PATIENT_NM          =  b.PATIENT_NM" _
                    & ",OPE_DIV             =  i.OPE_DIV" _
                    & ",OPE_NM              =  i.OPE_NM" _
                    & ",OPE_DT              =  i.OPE_DT" _
                    & ",ANESTHESIA_DIV1     =  i.ANESTHESIA_DIV1" _
                    & ",GENDER_CD           =  b.GENDER_CD" _
                    & ",BIRTH_DT            =  b.BIRTH_DT" _
                    & ",PATIENT_AGE" _
                    & "			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" _
                    & ",PATIENT_MONTH_AGE" _
                    & "	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" _
                    & ",PATIENT_DAY_AGE" _
                    & "		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" _
                    & ",BYOREKI_NO          =  c.BYOREKI_NO" _
                    & ",DEPT_CD             =  c.DEPT_CD" _
                    & ",WARD_CD             =  c.WARD_CD" _
                    & ",DOCTOR_CD           =  c.DOCTOR_CD" _
                    & ",START_CNL_CD        =  c.START_CNL_CD" _
                    & ",START_DT            =  c.START_DT" _
                    & ",END_CNL_CD          =  c.END_CNL_CD" _
                    & ",END_OUTCOME_CD      =  c.END_OUTCOME_CD" _
                    & ",END_DT              =  c.END_DT" _
                    & ",HSP_DAYS            =  c.HSP_DAYS" _
                    & ",OPE_TIME            =  i.OPE_TIME" _
                    & ",OPE_REQUIRED_TIME   =  i.OPE_REQUIRED_TIME" _
                    & ",ANESTHESIA_TIME     =  i.ANESTHESIA_TIME" _
                    & ",ANESTHESIA_DIV2     =  i.ANESTHESIA_DIV2" _
                    & ",ASST_DIV1           =  i.ASST_DIV1" _
                    & ",ASST_DIV2           =  i.ASST_DIV2" _
                    & ",REMARKS1            =  i.REMARKS1" _
                    & ",REMARKS2            =  i.REMARKS2" _
                    & ",ICD9CM_CD           =  i.ICD9CM_CD" _
                    & ",PATIENT_KNM         =  b.PATIENT_KNM" _
                    & ",ICD10_CD            =  i.SPT_DISEASE_ICD10_CD" _
                    & ",DISEASE             =  i.SPT_DISEASE_NM" _
                    & ",START_AGE           =  c.START_AGE" _
                    & ",START_MONTH_AGE     =  c.START_MONTH_AGE" _
                    & ",START_DAY_AGE       =  c.START_DAY_AGE" _
                    & ",END_AGE             =  c.END_AGE" _
                    & ",END_MONTH_AGE       =  c.END_MONTH_AGE" _
                    & ",END_DAY_AGE         =  c.END_DAY_AGE" _
                    & ",OPE_AGE             =  i.OPE_AGE" _
                    & ",OPE_MONTH_AGE       =  i.OPE_MONTH_AGE" _
                    & ",OPE_DAY_AGE         =  i.OPE_DAY_AGE" _
                    & ",SCORE_CD            =  i.SCORE_CD" _
                    & ",LASTUPDUSER_CD	    = @LASTUPDUSER_CD" _
                    & ",LASTUPD_DT			= @LASTUPD_DT" _
                    & " FROM MTW_SEARCH_OPE AS w" _
                    & "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                    & "                 ON w.PATIENT_NO     = B.PATIENT_NO " _
                    & "       LEFT JOIN LORRIRIA_CH AS c" _
                    & "                 ON w.PATIENT_NO     = c.PATIENT_NO" _
                    & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                    & "                AND w.CH_NO          = c.CH_NO " _
                    & "       LEFT JOIN LORRIRIA_OPE AS i " _
                    & "                 ON w.PATIENT_NO     = i.PATIENT_NO" _
                    & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                    & "                AND w.CH_NO          = i.CH_NO" _
                    & "                AND w.OPE_SERIAL_NO  = i.OPE_SERIAL_NO" _
                    & " WHERE w.HOST_NM=@HOST_NM"
#End Region

End Class
