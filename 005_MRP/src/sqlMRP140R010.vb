Public NotInheritable Class sqlMRP140R010

    '-----------------------------------
    'ワークテーブル登録SQL
    '-----------------------------------
#Region "ワークテーブル登録SQL"
    '登録SQL
    Public Const sqlIns As String =
  "INSERT INTO MTW_SEARCH_EMERGENCY ( " &
  "HOST_NM," &
  "DSPORDER," &
  "PATIENT_NO," &
  "HSP_HISTORY_NO," &
  "CH_NO," &
  "EMERGENCY_SERIAL_NO," &
  "LASTUPDUSER_CD," &
  "LASTUPD_DT" &
  ") VALUES ( " &
  "@HOST_NM," &
  "@DSPORDER," &
  "@PATIENT_NO," &
  "@HSP_HISTORY_NO," &
  "@CH_NO," &
  "@SERIAL_NO," &
  "@LASTUPDUSER_CD," &
  "@LASTUPD_DT" &
  ")"

    '更新（救急情報テーブル）
    Public Const sqlUpd As String =
    "UPDATE MTW_SEARCH_EMERGENCY SET " &
    "PATIENT_NM          =  b.PATIENT_NM," &
    "ENTERING_DT         =  i.ENTERING_DT," &
    "ENTERING_TIME       =  i.ENTERING_TIME," &
    "LEAVING_DT          =  i.LEAVING_DT," &
    "LEAVING_TIME        =  i.LEAVING_TIME," &
    "IN_ROOM_DAYS        =  i.IN_ROOM_DAYS," &
    "IN_METHOD_CD        =  i.IN_METHOD_CD," &
    "OUT_METHOD_CD       =  i.OUT_METHOD_CD," &
    "MED_REQUIRED_TIME   =  i.MED_REQUIRED_TIME," &
    "SEVERE_CD" & vbTab & vbTab & vbTab & "=  i.SEVERE_CD," &
    "GENDER_CD           =  b.GENDER_CD," &
    "BIRTH_DT            =  b.BIRTH_DT," &
    "PATIENT_AGE" & vbTab & vbTab & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," &
    "PATIENT_MONTH_AGE" & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," &
    "PATIENT_DAY_AGE" & vbTab & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," &
    "BYOREKI_NO          =  c.BYOREKI_NO," &
    "DEPT_CD             =  c.DEPT_CD," &
    "WARD_CD             =  c.WARD_CD," &
    "DOCTOR_CD           =  c.DOCTOR_CD," &
    "START_CNL_CD        =  c.START_CNL_CD," &
    "START_DT            =  c.START_DT," &
    "END_CNL_CD          =  c.END_CNL_CD," &
    "END_OUTCOME_CD      =  c.END_OUTCOME_CD," &
    "END_DT              =  c.END_DT," &
    "HSP_DAYS            =  c.HSP_DAYS," &
    "PATIENT_KNM" & vbTab & vbTab & vbTab & "=  b.PATIENT_KNM," &
    "START_AGE" & vbTab & vbTab & vbTab & "=  c.START_AGE," &
    "START_MONTH_AGE" & vbTab & vbTab & "=  c.START_MONTH_AGE," &
    "START_DAY_AGE" & vbTab & vbTab & "=  c.START_DAY_AGE," &
    "END_AGE" & vbTab & vbTab & vbTab & vbTab & "=  c.END_AGE," &
    "END_MONTH_AGE" & vbTab & vbTab & "=  c.END_MONTH_AGE," &
    "END_DAY_AGE" & vbTab & vbTab & vbTab & "=  c.END_DAY_AGE," &
    "LASTUPDUSER_CD" & vbTab & vbTab & "= @LASTUPDUSER_CD," &
    "LASTUPD_DT" & vbTab & vbTab & vbTab & "= @LASTUPD_DT" &
    " FROM MTW_SEARCH_EMERGENCY AS w" &
    "       LEFT JOIN QUAVOTEC_BASICINFO AS B" &
    "                 ON w.PATIENT_NO" & vbTab & vbTab & vbTab & " = B.PATIENT_NO" &
    "      LEFT JOIN LORRIRIA_CH AS c" &
    "                 ON w.PATIENT_NO" & vbTab & vbTab & vbTab & " = c.PATIENT_NO" &
    "                AND w.HSP_HISTORY_NO" & vbTab & vbTab & " = c.HSP_HISTORY_NO" &
    "                AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & " = c.CH_NO" &
    "      LEFT JOIN LORRIRIA_EMERGENCY AS i" &
    "                 ON w.PATIENT_NO" & vbTab & vbTab & vbTab & " = i.PATIENT_NO" &
    "                AND w.HSP_HISTORY_NO" & vbTab & vbTab & " = i.HSP_HISTORY_NO" &
    "                AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & " = i.CH_NO" &
    "                AND w.EMERGENCY_SERIAL_NO = i.EMERGENCY_SERIAL_NO" &
    " WHERE w.HOST_NM=@HOST_NM"

    '削除SQL
    Public Const sqlDel As String =
  "DELETE FROM MTW_SEARCH_EMERGENCY WHERE HOST_NM=@HOST_NM"

#End Region

End Class
