''' <summary>
''' Statement texts for LORRIRIA_EMERGENCY. Each is a constant built from the prm names, so the text and
''' the parameter names cannot drift apart. Values are passed as named parameters and are never
''' spliced into the text. The _Ch selects filter on the first three key columns and return rows
''' ordered by EMERGENCY_SERIAL_NO. The deletes narrow step by step: by patient, by stay, by course,
''' then by a single row.
''' </summary>
Public Class sqlLORRIRIA_EMERGENCY

    'テーブル・フィールド参照用
    Public Const prmPATIENT_NO = "@PATIENT_NO"
    ''' <summary>
    ''' The statement constants below contain these placeholders as literal text. A value bound at
    ''' run time must use exactly this string, @ included, or it will not fill the placeholder.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO = "@HSP_HISTORY_NO"
    Public Const prmCH_NO = "@CH_NO"
    ''' <summary>
    ''' Only the one-record select and delete statements and the insert use this placeholder. The
    ''' _Ch statements leave it out, so they match every serial within one course.
    ''' </summary>
    Public Const prmEMERGENCY_SERIAL_NO = "@EMERGENCY_SERIAL_NO"
    ''' <summary>
    ''' Of the statements here, only the insert uses this. The Plus select joins the stored code to
    ''' its master table to fetch the names.
    ''' </summary>
    Public Const prmIN_METHOD_CD = "@IN_METHOD_CD"
    Public Const prmOUT_METHOD_CD = "@OUT_METHOD_CD"
    ''' <summary>
    ''' Besides the insert, sqlSelEmergency_Key_From_Ward compares this with =, together with
    ''' LEAVING_DT and SEVERE_CD. A row matches only when both dates are exactly equal to the stored
    ''' values, not when they fall within a range.
    ''' </summary>
    Public Const prmENTERING_DT = "@ENTERING_DT"
    Public Const prmENTERING_TIME = "@ENTERING_TIME"
    Public Const prmLEAVING_DT = "@LEAVING_DT"
    Public Const prmLEAVING_TIME = "@LEAVING_TIME"
    Public Const prmENTERING_AGE = "@ENTERING_AGE"
    Public Const prmENTERING_MONTH_AGE = "@ENTERING_MONTH_AGE"
    Public Const prmENTERING_DAY_AGE = "@ENTERING_DAY_AGE"
    Public Const prmLEAVING_AGE = "@LEAVING_AGE"
    Public Const prmLEAVING_MONTH_AGE = "@LEAVING_MONTH_AGE"
    Public Const prmLEAVING_DAY_AGE = "@LEAVING_DAY_AGE"
    Public Const prmIN_ROOM_DAYS = "@IN_ROOM_DAYS"
    ''' <summary>
    ''' sqlSelEmergency_Key_From_Ward compares this with =. In SQL, = with a null is never true, so
    ''' a null value selects nothing, even for rows whose SEVERE_CD is null. Such rows can be
    ''' reached only through the key columns.
    ''' </summary>
    Public Const prmSEVERE_CD = "@SEVERE_CD"
    Public Const prmMED_REQUIRED_TIME = "@MED_REQUIRED_TIME"
    ''' <summary>
    ''' Among these statements, only the insert writes the last-update columns, and no select
    ''' filters on them.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT = "@LASTUPD_DT"
    'Item-Key
    Public Const itmPATIENT_NO = "PATIENT_NO"
    ''' <summary>
    ''' The deletes match fewer key columns as they widen. sqlDelEmergency_OneRec uses all four
    ''' columns. sqlDelEmergency_Ch uses the first three and removes every serial of that course.
    ''' sqlDelEmergency_Hsp removes every course of that stay, and sqlDelEmergency_Patient removes
    ''' every row of the patient.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO = "HSP_HISTORY_NO"
    Public Const itmCH_NO = "CH_NO"
    ''' <summary>
    ''' sqlSelMaxSerialNo_Ch gives MAX(EMERGENCY_SERIAL_NO) this same name as its alias, so this key
    ''' reads the highest serial. For a course holding serials 1, 2 and 5, it returns one row with
    ''' 5. A course with no rows returns no row at all, because GROUP BY has no group to report, so
    ''' the caller has to treat an empty result as the no-serial case.
    ''' </summary>
    Public Const itmEMERGENCY_SERIAL_NO = "EMERGENCY_SERIAL_NO"
    'Item-Others
    Public Const itmIN_METHOD_CD = "IN_METHOD_CD"
    ''' <summary>
    ''' In sqlSelect_Emergency_Plus, the A. prefix does not change the result column names. The same
    ''' item keys therefore read both plain and Plus results.
    ''' </summary>
    Public Const itmOUT_METHOD_CD = "OUT_METHOD_CD"
    Public Const itmENTERING_DT = "ENTERING_DT"
    Public Const itmENTERING_TIME = "ENTERING_TIME"
    Public Const itmLEAVING_DT = "LEAVING_DT"
    Public Const itmLEAVING_TIME = "LEAVING_TIME"
    ''' <summary>
    ''' The age and day-count columns are stored exactly as the caller supplies them. No statement
    ''' here derives them from ENTERING_DT or LEAVING_DT.
    ''' </summary>
    Public Const itmENTERING_AGE = "ENTERING_AGE"
    Public Const itmENTERING_MONTH_AGE = "ENTERING_MONTH_AGE"
    Public Const itmENTERING_DAY_AGE = "ENTERING_DAY_AGE"
    Public Const itmLEAVING_AGE = "LEAVING_AGE"
    Public Const itmLEAVING_MONTH_AGE = "LEAVING_MONTH_AGE"
    Public Const itmLEAVING_DAY_AGE = "LEAVING_DAY_AGE"
    Public Const itmIN_ROOM_DAYS = "IN_ROOM_DAYS"
    Public Const itmSEVERE_CD = "SEVERE_CD"
    Public Const itmMED_REQUIRED_TIME = "MED_REQUIRED_TIME"
    Public Const itmLASTUPDUSER_CD = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT = "LASTUPD_DT"
    'Item-Others Plus
    Public Const itmIN_METHOD_NM = "IN_METHOD_NM"
    ''' <summary>
    ''' These five columns appear only in results of sqlSelect_Emergency_Plus, where they come from
    ''' the LEFT OUTER JOINs. Rows read by sqlSelEmergency_Ch or sqlSelEmergency_OneRec do not have
    ''' them.
    ''' </summary>
    Public Const itmIN_METHOD_RNM = "IN_METHOD_RNM"
    Public Const itmOUT_METHOD_NM = "OUT_METHOD_NM"
    Public Const itmOUT_METHOD_RNM = "OUT_METHOD_RNM"
    ''' <summary>
    ''' This name comes from MTM_EMERGENCY_SEVERE_DIV, joined on SEVERE_CD = SEVERE_DIV_CD; this is
    ''' the one join where the two code columns have different names. If a master table holds
    ''' several rows for one code, the Plus select returns the emergency row once for each match.
    ''' </summary>
    Public Const itmSEVERE_DIV_NM = "SEVERE_DIV_NM"

    ''' <summary>共通情報取得用SQL文字列(SELECT)</summary>
    Private Const sqlSelect_Emergency = _
          "SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, EMERGENCY_SERIAL_NO, " & _
          "IN_METHOD_CD, OUT_METHOD_CD, ENTERING_DT, ENTERING_TIME, LEAVING_DT, LEAVING_TIME, " & _
          "ENTERING_AGE, ENTERING_MONTH_AGE, ENTERING_DAY_AGE, LEAVING_AGE, LEAVING_MONTH_AGE, LEAVING_DAY_AGE, " & _
          "IN_ROOM_DAYS, SEVERE_CD, MED_REQUIRED_TIME, LASTUPDUSER_CD, LASTUPD_DT " & _
          "FROM LORRIRIA_EMERGENCY"
    ''' <summary>共通情報取得用SQL文字列(SELECT)</summary>
    Public Const sqlSelect_Emergency_Plus = _
        "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.EMERGENCY_SERIAL_NO, " & _
        "A.IN_METHOD_CD, A.OUT_METHOD_CD, A.ENTERING_DT, A.ENTERING_TIME, A.LEAVING_DT, A.LEAVING_TIME, " & _
        "A.ENTERING_AGE, A.ENTERING_MONTH_AGE, A.ENTERING_DAY_AGE, A.LEAVING_AGE, A.LEAVING_MONTH_AGE, A.LEAVING_DAY_AGE, " & _
        "A.IN_ROOM_DAYS, A.SEVERE_CD, A.MED_REQUIRED_TIME, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
        "B.IN_METHOD_NM, B.IN_METHOD_RNM, C.OUT_METHOD_NM, C.OUT_METHOD_RNM, D.SEVERE_DIV_NM " & _
        "FROM LORRIRIA_EMERGENCY AS A LEFT OUTER JOIN MTM_EMERGENCY_IN_METHOD AS B ON A.IN_METHOD_CD = B.IN_METHOD_CD " & _
        "LEFT OUTER JOIN MTM_EMERGENCY_OUT_METHOD AS C ON A.OUT_METHOD_CD = C.OUT_METHOD_CD " & _
        "LEFT OUTER JOIN MTM_EMERGENCY_SEVERE_DIV AS D ON A.SEVERE_CD = D.SEVERE_DIV_CD"

    ''' <summary>救急CH情報取得用SQL文字列(SELECT)</summary>
    Public Const sqlSelEmergency_Ch = sqlSelect_Emergency & _
          " WHERE PATIENT_NO = " & prmPATIENT_NO & _
            " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
            " AND CH_NO = " & prmCH_NO & _
          " ORDER BY EMERGENCY_SERIAL_NO"

    ''' <summary>救急CH情報取得用SQL文字列(SELECT)</summary>
    Public Const sqlSelEmergency_OneRec = sqlSelect_Emergency & _
          " WHERE PATIENT_NO = " & prmPATIENT_NO & _
            " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
            " AND CH_NO = " & prmCH_NO & _
            " AND EMERGENCY_SERIAL_NO = " & prmEMERGENCY_SERIAL_NO

    ''' <summary>救急CH情報取得用SQL文字列(SELECT)</summary>
    Public Const sqlSelEmergency_Plus_Ch = sqlSelect_Emergency_Plus & _
          " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
            " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
            " AND A.CH_NO = " & prmCH_NO & _
          " ORDER BY A.EMERGENCY_SERIAL_NO"

    ''' <summary>救急CH情報取得用SQL文字列(SELECT)</summary>
    Public Const sqlSelEmergency_Plus_OneRec = sqlSelect_Emergency_Plus & _
          " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
            " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
            " AND A.CH_NO = " & prmCH_NO & _
            " AND A.EMERGENCY_SERIAL_NO = " & prmEMERGENCY_SERIAL_NO

    ''' <summary>最大連番取得(SELECT)</summary>
    Public Const sqlSelMaxSerialNo_Ch = _
    "SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, MAX(EMERGENCY_SERIAL_NO) AS EMERGENCY_SERIAL_NO " & _
    "FROM LORRIRIA_EMERGENCY " & _
    "WHERE PATIENT_NO = " & prmPATIENT_NO & _
      " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
      " AND CH_NO = " & prmCH_NO & _
    " GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO"

    ''' <summary>病棟搬送対象とする内訳取得用SQL文字列(SELECT)</summary>
    Public Const sqlSelEmergency_Key_From_Ward = _
    "SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, EMERGENCY_SERIAL_NO " & _
    "FROM LORRIRIA_EMERGENCY " & _
    "WHERE PATIENT_NO = " & prmPATIENT_NO & _
      " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
      " AND CH_NO = " & prmCH_NO & _
      " AND ENTERING_DT = " & prmENTERING_DT & _
      " AND LEAVING_DT = " & prmLEAVING_DT & _
      " AND SEVERE_CD = " & prmSEVERE_CD & _
    " ORDER BY EMERGENCY_SERIAL_NO"

    ''' <summary>指定した検体番号の救急CH情報を削除するSQL文字列(DELETE)</summary>
    Public Const sqlDelEmergency_Patient = _
          "DELETE FROM LORRIRIA_EMERGENCY WHERE PATIENT_NO = " & prmPATIENT_NO

    ''' <summary>指定した検体番号の救急CH情報を削除するSQL文字列(DELETE)</summary>
    Public Const sqlDelEmergency_Hsp = _
          "DELETE FROM LORRIRIA_EMERGENCY" & _
          " WHERE PATIENT_NO = " & prmPATIENT_NO & _
          " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO

    ''' <summary>指定した検体番号の救急CH情報を削除するSQL文字列(DELETE)</summary>
    Public Const sqlDelEmergency_Ch = _
          "DELETE FROM LORRIRIA_EMERGENCY" & _
          " WHERE PATIENT_NO = " & prmPATIENT_NO & _
          " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
          " AND CH_NO = " & prmCH_NO

    ''' <summary>指定した検体番号の救急CH情報を削除するSQL文字列(DELETE)</summary>
    Public Const sqlDelEmergency_OneRec = _
          "DELETE FROM LORRIRIA_EMERGENCY" & _
          " WHERE PATIENT_NO = " & prmPATIENT_NO & _
          " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
          " AND CH_NO = " & prmCH_NO & _
          " AND EMERGENCY_SERIAL_NO = " & prmEMERGENCY_SERIAL_NO

    ''' <summary>救急CH情報追加用SQL文字列(INSERT)</summary>
    Public Const sqlInsEmergency_OneRec = _
          "INSERT INTO LORRIRIA_EMERGENCY ( " & _
          "PATIENT_NO, HSP_HISTORY_NO, CH_NO, EMERGENCY_SERIAL_NO, " & _
          "IN_METHOD_CD, OUT_METHOD_CD, ENTERING_DT, ENTERING_TIME, LEAVING_DT, LEAVING_TIME, " & _
          "ENTERING_AGE, ENTERING_MONTH_AGE, ENTERING_DAY_AGE, LEAVING_AGE, LEAVING_MONTH_AGE, LEAVING_DAY_AGE, " & _
          "IN_ROOM_DAYS, SEVERE_CD, MED_REQUIRED_TIME, " & _
          "LASTUPDUSER_CD, LASTUPD_DT" & _
          ") VALUES (" & _
          prmPATIENT_NO & "," & prmHSP_HISTORY_NO & "," & prmCH_NO & "," & prmEMERGENCY_SERIAL_NO & "," & _
          prmIN_METHOD_CD & "," & prmOUT_METHOD_CD & "," & prmENTERING_DT & "," & prmENTERING_TIME & "," & prmLEAVING_DT & "," & prmLEAVING_TIME & "," & _
          prmENTERING_AGE & "," & prmENTERING_MONTH_AGE & "," & prmENTERING_DAY_AGE & "," & _
                                  prmLEAVING_AGE & "," & prmLEAVING_MONTH_AGE & "," & prmLEAVING_DAY_AGE & "," & _
          prmIN_ROOM_DAYS & "," & prmSEVERE_CD & "," & prmMED_REQUIRED_TIME & "," & _
          prmLASTUPDUSER_CD & "," & prmLASTUPD_DT & _
                ")"

End Class
