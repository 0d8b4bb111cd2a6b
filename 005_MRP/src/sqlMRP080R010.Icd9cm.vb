''' <summary>
''' Holds the SQL texts for MTW_SEARCH_CARE, a work table whose rows are kept apart by HOST_NM for
''' each workstation. The insert stores only the keys, ending in CARE_SERIAL_NO. The update then
''' fills the remaining columns of that host's rows from QUAVOTEC_BASICINFO, LORRIRIA_CH and
''' LORRIRIA_CARE, so it has an effect only after the inserts. The delete empties the host's earlier
''' rows first, so that stale keys are not refilled.
''' </summary>
Public NotInheritable Class sqlMRP080R010

#Region "INSERT文"
    Public Const sqlIns As String = _
                    "INSERT INTO MTW_SEARCH_CARE ( " _
                         & "HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,CARE_SERIAL_NO" _
                         & ",LASTUPDUSER_CD,LASTUPD_DT) " _
                    & "VALUES ( " _
                         & "@HOST_NM,@DSPORDER,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO" _
                         & ",@LASTUPDUSER_CD,@LASTUPD_DT)"
#End Region

#Region "DELETE文"
    ''' <summary>
    ''' Clears all rows of one workstation; rows of other hosts stay.
    ''' </summary>
    Public Const sqlDel As String = _
                    "DELETE FROM MTW_SEARCH_CARE" _
                    & " WHERE HOST_NM=@HOST_NM"
#End Region

#Region "UPDATE文"
    Public Const sqlUpd As String = _
                    "UPDATE MTW_SEARCH_CARE SET" _
                    & " PATIENT_NM          =  b.PATIENT_NM" _
                    & ",CARE_DIV            =  i.CARE_DIV" _
                    & ",CARE_NM             =  i.CARE_NM" _
                    & ",CARE_DT             =  i.CARE_DT" _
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
                    & ",ICD9CM_CD			=  i.ICD9CM_CD" _
                    & ",PATIENT_KNM			=  b.PATIENT_KNM" _
                    & ",START_AGE			=  c.START_AGE" _
                    & ",START_MONTH_AGE		=  c.START_MONTH_AGE" _
                    & ",START_DAY_AGE		=  c.START_DAY_AGE" _
                    & ",END_AGE				=  c.END_AGE" _
                    & ",END_MONTH_AGE		=  c.END_MONTH_AGE" _
                    & ",END_DAY_AGE			=  c.END_DAY_AGE" _
                    & ",LASTUPDUSER_CD		= @LASTUPDUSER_CD" _
                    & ",LASTUPD_DT			= @LASTUPD_DT" _
                    & " FROM MTW_SEARCH_CARE AS w" _
                    & "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                    & "                 ON w.PATIENT_NO     = B.PATIENT_NO " _
                    & "       LEFT JOIN LORRIRIA_CH AS c" _
                    & "                 ON w.PATIENT_NO     = c.PATIENT_NO" _
                    & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                    & "                AND w.CH_NO          = c.CH_NO " _
                    & "       LEFT JOIN LORRIRIA_CARE AS i " _
                    & "                 ON w.PATIENT_NO     = i.PATIENT_NO" _
                    & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                    & "                AND w.CH_NO          = i.CH_NO" _
                    & "                AND w.CARE_SERIAL_NO = i.CARE_SERIAL_NO" _
                    & " WHERE w.HOST_NM=@HOST_NM"
#End Region

End Class
