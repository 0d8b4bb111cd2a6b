''' <summary>
''' These are the parameter names (prm*) and column names (itm*) for LORRIRIA_CB_SB, plus the query
''' texts. The queries spell out the @ names themselves, so renaming a prm constant does not rename
''' the placeholder in any query.
''' </summary>
Public Class sqlLORRIRIA_CB_SB
  Public Const prmPATIENT_NO As String = "@PATIENT_NO"
  Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
  Public Const prmCH_NO As String = "@CH_NO"
  Public Const prmCB_SERIAL_NO As String = "@CB_SERIAL_NO"
  Public Const prmSB_NO As String = "@SB_NO"
  Public Const prmSB_DT As String = "@SB_DT"
  Public Const prmSB_TIME As String = "@SB_TIME"
  Public Const prmWEEK_COUNT As String = "@WEEK_COUNT"
  Public Const prmSB_LCT As String = "@SB_LCT"
  Public Const prmAUTOPSY_CHK As String = "@AUTOPSY_CHK"
  Public Const prmAUTOPSY_NO As String = "@AUTOPSY_NO"
  Public Const prmINDUCED_ABORTION_CHK As String = "@INDUCED_ABORTION_CHK"
  Public Const prmMOTHER_CMPC_CHK As String = "@MOTHER_CMPC_CHK"
  Public Const prmREMARKS As String = "@REMARKS"
  Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
  Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
  ''' <summary>
  ''' Each itm value is the bare column name, identical to a name in the SELECT list, so a column
  ''' looked up by one of these names is one the base query returns.
  ''' </summary>
  Public Const itmPATIENT_NO As String = "PATIENT_NO"
  Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
  Public Const itmCH_NO As String = "CH_NO"
  Public Const itmCB_SERIAL_NO As String = "CB_SERIAL_NO"
  Public Const itmSB_NO As String = "SB_NO"
  Public Const itmSB_DT As String = "SB_DT"
  Public Const itmSB_TIME As String = "SB_TIME"
  Public Const itmWEEK_COUNT As String = "WEEK_COUNT"
  Public Const itmSB_LCT As String = "SB_LCT"
  Public Const itmAUTOPSY_CHK As String = "AUTOPSY_CHK"
  Public Const itmAUTOPSY_NO As String = "AUTOPSY_NO"
  Public Const itmINDUCED_ABORTION_CHK As String = "INDUCED_ABORTION_CHK"
  Public Const itmMOTHER_CMPC_CHK As String = "MOTHER_CMPC_CHK"
  Public Const itmREMARKS As String = "REMARKS"
  Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
  Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
  ''' <summary>
  ''' This private base query lists all sixteen columns in the same order as the INSERT and has no
  ''' WHERE; it is reached only through the two public selects that append one.
  ''' </summary>
  Private Const sqlSelect_Cb_Sb As String = _
  "SELECT " & _
      "PATIENT_NO, " & _
      "HSP_HISTORY_NO, " & _
      "CH_NO, " & _
      "CB_SERIAL_NO, " & _
      "SB_NO, " & _
      "SB_DT, " & _
      "SB_TIME, " & _
      "WEEK_COUNT, " & _
      "SB_LCT, " & _
      "AUTOPSY_CHK, " & _
      "AUTOPSY_NO, " & _
      "INDUCED_ABORTION_CHK, " & _
      "MOTHER_CMPC_CHK, " & _
      "REMARKS, " & _
      "LASTUPDUSER_CD, " & _
      "LASTUPD_DT " & _
  "FROM " & _
      "LORRIRIA_CB_SB"
  ''' <summary>
  ''' The " " joined after the base query keeps the table name apart from WHERE; without it the text
  ''' would read LORRIRIA_CB_SBWHERE and would not parse. The rows of one survey come back sorted by
  ''' CB_SERIAL_NO.
  ''' </summary>
  Public Const sqlSelCbSb_Ch As String = sqlSelect_Cb_Sb & " " & _
  "WHERE " & _
      "PATIENT_NO = @PATIENT_NO AND " & _
      "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
      "CH_NO = @CH_NO " & _
  "ORDER BY " & _
      "CB_SERIAL_NO"
  ''' <summary>
  ''' This adds CB_SERIAL_NO to the survey key and has no ORDER BY; if two rows share all four
  ''' values, both are returned in no fixed order.
  ''' </summary>
  Public Const sqlSelCbSb_OneRec As String = sqlSelect_Cb_Sb & " " & _
  "WHERE " & _
      "PATIENT_NO = @PATIENT_NO AND " & _
      "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
      "CH_NO = @CH_NO AND " & _
      "CB_SERIAL_NO = @CB_SERIAL_NO"
  ''' <summary>
  ''' Each delete below adds one key column to the one before: patient, then hospital history, then
  ''' survey, then CB_SERIAL_NO. This one, with PATIENT_NO alone, removes every row of the patient
  ''' across all hospital histories and surveys.
  ''' </summary>
  Public Const sqlDelCbSb_Patient As String = _
  "DELETE FROM " & _
      "LORRIRIA_CB_SB " & _
  "WHERE " & _
      "PATIENT_NO = @PATIENT_NO"
  Public Const sqlDelCbSb_Hsp As String = _
  "DELETE FROM " & _
      "LORRIRIA_CB_SB " & _
  "WHERE " & _
      "PATIENT_NO = @PATIENT_NO AND " & _
      "HSP_HISTORY_NO = @HSP_HISTORY_NO"
  Public Const sqlDelCbSb_Ch As String = _
  "DELETE FROM " & _
      "LORRIRIA_CB_SB " & _
  "WHERE " & _
      "PATIENT_NO = @PATIENT_NO AND " & _
      "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
      "CH_NO = @CH_NO"
  Public Const sqlDelCbSb_OneRec As String = _
  "DELETE FROM " & _
      "LORRIRIA_CB_SB " & _
  "WHERE " & _
      "PATIENT_NO = @PATIENT_NO AND " & _
      "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
      "CH_NO = @CH_NO AND " & _
      "CB_SERIAL_NO = @CB_SERIAL_NO"
  ''' <summary>
  ''' The column list and the VALUES list run in the same order, so the nth placeholder fills the
  ''' nth column; all sixteen placeholders appear in the statement, and each needs a bound value
  ''' before it runs.
  ''' </summary>
  Public Const sqlInsCbSb_OneRec As String = _
  "INSERT INTO " & _
      "LORRIRIA_CB_SB ( " & _
      "PATIENT_NO, " & _
      "HSP_HISTORY_NO, " & _
      "CH_NO, " & _
      "CB_SERIAL_NO, " & _
      "SB_NO, " & _
      "SB_DT, " & _
      "SB_TIME, " & _
      "WEEK_COUNT, " & _
      "SB_LCT, " & _
      "AUTOPSY_CHK, " & _
      "AUTOPSY_NO, " & _
      "INDUCED_ABORTION_CHK, " & _
      "MOTHER_CMPC_CHK, " & _
      "REMARKS, " & _
      "LASTUPDUSER_CD, " & _
      "LASTUPD_DT) " & _
  "VALUES (" & _
         "@PATIENT_NO," & _
         "@HSP_HISTORY_NO," & _
         "@CH_NO," & _
         "@CB_SERIAL_NO," & _
         "@SB_NO," & _
         "@SB_DT," & _
         "@SB_TIME," & _
         "@WEEK_COUNT," & _
         "@SB_LCT," & _
         "@AUTOPSY_CHK," & _
         "@AUTOPSY_NO," & _
         "@INDUCED_ABORTION_CHK," & _
         "@MOTHER_CMPC_CHK," & _
         "@REMARKS," & _
         "@LASTUPDUSER_CD," & _
         "@LASTUPD_DT)"
End Class
