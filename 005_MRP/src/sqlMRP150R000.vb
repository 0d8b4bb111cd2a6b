Public NotInheritable Class sqlMRP150R000

    '新規作成
    Public Const sqlIns As String = _
      "INSERT INTO MTW_SEARCH_PATH (" _
    & " HOST_NM" _
    & ",DSPORDER" _
    & ",PATIENT_NO" _
    & ",HSP_HISTORY_NO" _
    & ",CH_NO" _
    & ",PATH_SERIAL_NO" _
    & ",LASTUPDUSER_CD" _
    & ",LASTUPD_DT" _
    & ") VALUES (" _
    & " @HOST_NM" _
    & ",@DSPORDER" _
    & ",@PATIENT_NO" _
    & ",@HSP_HISTORY_NO" _
    & ",@CH_NO" _
    & ",@SERIAL_NO" _
    & ",@LASTUPDUSER_CD" _
    & ",@LASTUPD_DT" _
    & ")"

    '更新
    Public Const sqlUpd As String = _
        "UPDATE MTW_SEARCH_PATH" _
        & " SET PATIENT_NM				=  b.PATIENT_NM" _
        & ",PATH_CD					=  i.PATH_CD" _
        & ",PATH_NM					=  p.PATH_NM" _
        & ",INDICATION_START_DT		=  i.START_DT" _
        & ",INDICATION_END_DT		=  i.END_DT" _
        & ",MED_INDICATOR_CD		=  x.STAFF_CD" _
        & ",VARIANCE_DAY			=  i.VARIANCE_DAY" _
        & ",CHK_CD					=  i.CHK_CD" _
        & ",TYPE_CD					=  i.TYPE_CD" _
        & ",REASON1_CD				=  i.REASON1_CD" _
        & ",REASON2_CD				=  i.REASON2_CD" _
        & ",REASON3_CD				=  i.REASON3_CD" _
        & ",REASON4_CD				=  i.REASON4_CD" _
        & ",REMARKS					=  i.REMARKS" _
    & ",GENDER_CD				=  b.GENDER_CD," _
    & "BIRTH_DT				=  b.BIRTH_DT," _
    & "PATIENT_AGE				= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," _
    & "PATIENT_MONTH_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," _
    & "PATIENT_DAY_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," _
    & "BYOREKI_NO				=  c.BYOREKI_NO," _
    & "DEPT_CD					=  c.DEPT_CD," _
    & "WARD_CD					=  c.WARD_CD," _
    & "DOCTOR_CD				=  c.DOCTOR_CD," _
    & "START_CNL_CD			=  c.START_CNL_CD," _
    & "START_DT				=  c.START_DT," _
    & "END_CNL_CD				=  c.END_CNL_CD," _
    & "END_OUTCOME_CD			=  c.END_OUTCOME_CD," _
    & "END_DT					=  c.END_DT," _
    & "HSP_DAYS				=  c.HSP_DAYS," _
    & "PATIENT_KNM				=  b.PATIENT_KNM," _
    & "START_AGE				=  c.START_AGE," _
    & "START_MONTH_AGE			=  c.START_MONTH_AGE," _
    & "START_DAY_AGE			=  c.START_DAY_AGE," _
    & "END_AGE					=  c.END_AGE," _
    & "END_MONTH_AGE			=  c.END_MONTH_AGE," _
    & "END_DAY_AGE				=  c.END_DAY_AGE," _
    & "LASTUPDUSER_CD			= @LASTUPDUSER_CD," _
    & "LASTUPD_DT				= @LASTUPD_DT" _
        & " FROM MTW_SEARCH_PATH AS w" _
        & "       LEFT JOIN QUAVOTEC_BASICINFO AS B " _
        & "                 ON w.PATIENT_NO     = B.PATIENT_NO" _
        & "      LEFT JOIN LORRIRIA_CH AS c " _
        & "                 ON w.PATIENT_NO     = c.PATIENT_NO" _
        & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
        & "                AND w.CH_NO          = c.CH_NO" _
        & "      LEFT JOIN LORRIRIA_PATH AS i" _
        & "                 ON w.PATIENT_NO     = i.PATIENT_NO" _
        & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
        & "                AND w.CH_NO          = i.CH_NO" _
        & "                AND w.PATH_SERIAL_NO = i.PATH_SERIAL_NO" _
        & "      LEFT JOIN MTM_PATH	AS p					" _
        & "ON i.PATH_CD		= p.PATH_CD" _
        & "      LEFT JOIN XTM_STAFF AS x					" _
        & "ON i.DOCTOR_CD		= x.STAFF_CD" _
        & " WHERE w.HOST_NM=@HOST_NM"

    '削除
    Public Const sqlDel As String =
        "DELETE FROM MTW_SEARCH_PATH" _
        & " WHERE HOST_NM=@HOST_NM"

End Class
