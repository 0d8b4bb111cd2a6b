' Supplies the SQL to select, delete and insert LORRIRIA_CB rows, plus the parameter and column
' names that go with it. The selects return a full row at patient, admission or child scope, and
' the deletes remove rows at those same three scopes. The single insert writes a full row. Unlike
' the LORRIRIA_CARE statements, nothing here joins another table and there is no fourth key, so
' the child-level statements are the single-row ones. The insert's column and parameter order
' follows the field order of datLORRIRIA_CB_OneRec, so a record maps onto it field by field.
Option Explicit On 

''' <summary>
''' Parameter names, column names and SQL for LORRIRIA_CB, keyed by patient, admission and child number.
''' Unlike sqlLORRIRIA_CARE there is no ORDER_BY placeholder. The patient select orders by highest
''' admission and child number first, the admission select by highest child number, so the text can
''' run as is.
''' </summary>
Public Class sqlLORRIRIA_CB

#Region "Parameters"
    ''' <summary>
    ''' Placeholder names written into the statements below; each needs a parameter of exactly this
    ''' name on the command. The key names match those of sqlLORRIRIA_CARE, so one set of key
    ''' parameters works for both tables.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmCB_DT As String = "@CB_DT"
    Public Const prmCB_AGE As String = "@CB_AGE"
    Public Const prmCB_MONTH_AGE As String = "@CB_MONTH_AGE"
    ''' <summary>
    ''' Both gestational counts and BLEEDING_VOLUME are the only fields of datLORRIRIA_CB_OneRec
    ''' that can be empty. The other numeric and date fields always hold a number or a date, 0 or
    ''' Date.MinValue when never set.
    ''' </summary>
    Public Const prmGESTATIONAL_WEEK_COUNT As String = "@GESTATIONAL_WEEK_COUNT"
    Public Const prmGESTATIONAL_DAY_COUNT As String = "@GESTATIONAL_DAY_COUNT"
    Public Const prmCHD_COUNT As String = "@CHD_COUNT"
    Public Const prmCB_DIV1 As String = "@CB_DIV1"
    Public Const prmCB_DIV2 As String = "@CB_DIV2"
    Public Const prmCB_DIV3 As String = "@CB_DIV3"
    Public Const prmCB_DIV4 As String = "@CB_DIV4"
    ''' <summary>
    ''' Fills the 14th column of the insert, between CB_DIV4 and MISCARRIAGE, matching its place in
    ''' the select lists and in datLORRIRIA_CB_OneRec.
    ''' </summary>
    Public Const prmPREMATURE_BIRTH As String = "@PREMATURE_BIRTH" 'Add 2013/11/26
    Public Const prmMISCARRIAGE As String = "@MISCARRIAGE"
    Public Const prmBLEEDING_VOLUME As String = "@BLEEDING_VOLUME"
    Public Const prmCAESAREAN_OPE_CD As String = "@CAESAREAN_OPE_CD"
    Public Const prmCB_CHK1 As String = "@CB_CHK1"
    Public Const prmCB_CHK2 As String = "@CB_CHK2"
    Public Const prmCB_CHK3 As String = "@CB_CHK3"
    Public Const prmREMARKS As String = "@REMARKS"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

#Region "Item Name"
    ''' <summary>
    ''' Column names as returned by every select in this class. All selects return the same 25
    ''' columns, in the same order as the fields of datLORRIRIA_CB_OneRec.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmCB_DT As String = "CB_DT"
    Public Const itmCB_AGE As String = "CB_AGE"
    Public Const itmCB_MONTH_AGE As String = "CB_MONTH_AGE"
    Public Const itmGESTATIONAL_WEEK_COUNT As String = "GESTATIONAL_WEEK_COUNT"
    Public Const itmGESTATIONAL_DAY_COUNT As String = "GESTATIONAL_DAY_COUNT"
    Public Const itmCHD_COUNT As String = "CHD_COUNT"
    Public Const itmCB_DIV1 As String = "CB_DIV1"
    Public Const itmCB_DIV2 As String = "CB_DIV2"
    Public Const itmCB_DIV3 As String = "CB_DIV3"
    Public Const itmCB_DIV4 As String = "CB_DIV4"
    Public Const itmPREMATURE_BIRTH As String = "PREMATURE_BIRTH"   'Add 2013/11/26
    Public Const itmMISCARRIAGE As String = "MISCARRIAGE"
    Public Const itmBLEEDING_VOLUME As String = "BLEEDING_VOLUME"
    Public Const itmCAESAREAN_OPE_CD As String = "CAESAREAN_OPE_CD"
    Public Const itmCB_CHK1 As String = "CB_CHK1"
    Public Const itmCB_CHK2 As String = "CB_CHK2"
    Public Const itmCB_CHK3 As String = "CB_CHK3"
    Public Const itmREMARKS As String = "REMARKS"
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
#End Region

#Region "SQLï∂ÇÃí«â¡"
    ' SQLï∂ê∂ê¨
    Private Const sqlSelect_Cb As String = _
    "SELECT PATIENT_NO" & _
    ", HSP_HISTORY_NO" & _
    ", CH_NO" & _
    ", CB_DT" & _
    ", CB_AGE" & _
    ", CB_MONTH_AGE" & _
    ", GESTATIONAL_WEEK_COUNT" & _
    ", GESTATIONAL_DAY_COUNT" & _
    ", CHD_COUNT" & _
    ", CB_DIV1" & _
    ", CB_DIV2" & _
    ", CB_DIV3" & _
    ", CB_DIV4" & _
    ", PREMATURE_BIRTH" & _
    ", MISCARRIAGE" & _
    ", BLEEDING_VOLUME" & _
    ", CAESAREAN_OPE_CD" & _
    ", CB_CHK1" & _
    ", CB_CHK2" & _
    ", CB_CHK3" & _
    ", REMARKS" & _
    ", DATA_CAPTURE_DT" & _
    ", NEW_REG_DT" & _
    ", LASTUPDUSER_CD" & _
    ", LASTUPD_DT" & _
    " FROM LORRIRIA_CB"
#End Region

#Region "SELECT QA-5  2013/08/26"
    ' sqlSelCb_Patient
    Public Const sqlSelCb_Patient As String = _
     "SELECT PATIENT_NO" & _
     ", HSP_HISTORY_NO" & _
     ", CH_NO" & _
     ", CB_DT" & _
     ", CB_AGE" & _
     ", CB_MONTH_AGE" & _
     ", GESTATIONAL_WEEK_COUNT" & _
     ", GESTATIONAL_DAY_COUNT" & _
     ", CHD_COUNT" & _
     ", CB_DIV1" & _
     ", CB_DIV2" & _
     ", CB_DIV3" & _
     ", CB_DIV4" & _
     ", PREMATURE_BIRTH" & _
     ", MISCARRIAGE" & _
     ", BLEEDING_VOLUME" & _
     ", CAESAREAN_OPE_CD" & _
     ", CB_CHK1" & _
     ", CB_CHK2" & _
     ", CB_CHK3" & _
     ", REMARKS" & _
     ", DATA_CAPTURE_DT" & _
     ", NEW_REG_DT" & _
     ", LASTUPDUSER_CD" & _
     ", LASTUPD_DT" & _
     " FROM LORRIRIA_CB" & _
     " WHERE PATIENT_NO = " & prmPATIENT_NO & _
     " ORDER BY HSP_HISTORY_NO DESC, CH_NO DESC"

    ' sqlSelCb_Hsp
    Public Const sqlSelCb_Hsp As String = _
     "SELECT PATIENT_NO" & _
     ", HSP_HISTORY_NO" & _
     ", CH_NO" & _
     ", CB_DT" & _
     ", CB_AGE" & _
     ", CB_MONTH_AGE" & _
     ", GESTATIONAL_WEEK_COUNT" & _
     ", GESTATIONAL_DAY_COUNT" & _
     ", CHD_COUNT" & _
     ", CB_DIV1" & _
     ", CB_DIV2" & _
     ", CB_DIV3" & _
     ", CB_DIV4" & _
     ", PREMATURE_BIRTH" & _
     ", MISCARRIAGE" & _
     ", BLEEDING_VOLUME" & _
     ", CAESAREAN_OPE_CD" & _
     ", CB_CHK1" & _
     ", CB_CHK2" & _
     ", CB_CHK3" & _
     ", REMARKS" & _
     ", DATA_CAPTURE_DT" & _
     ", NEW_REG_DT" & _
     ", LASTUPDUSER_CD" & _
     ", LASTUPD_DT" & _
     " FROM LORRIRIA_CB" & _
     " WHERE PATIENT_NO = " & prmPATIENT_NO & _
     " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
     " ORDER BY CH_NO DESC"

    ' sqlSelCb_OneRec
    Public Const sqlSelCb_OneRec As String = _
     "SELECT PATIENT_NO" & _
     ", HSP_HISTORY_NO" & _
     ", CH_NO" & _
     ", CB_DT" & _
     ", CB_AGE" & _
     ", CB_MONTH_AGE" & _
     ", GESTATIONAL_WEEK_COUNT" & _
     ", GESTATIONAL_DAY_COUNT" & _
     ", CHD_COUNT" & _
     ", CB_DIV1" & _
     ", CB_DIV2" & _
     ", CB_DIV3" & _
     ", CB_DIV4" & _
     ", PREMATURE_BIRTH" & _
     ", MISCARRIAGE" & _
     ", BLEEDING_VOLUME" & _
     ", CAESAREAN_OPE_CD" & _
     ", CB_CHK1" & _
     ", CB_CHK2" & _
     ", CB_CHK3" & _
     ", REMARKS" & _
     ", DATA_CAPTURE_DT" & _
     ", NEW_REG_DT" & _
     ", LASTUPDUSER_CD" & _
     ", LASTUPD_DT" & _
     " FROM LORRIRIA_CB" & _
     " WHERE PATIENT_NO = " & prmPATIENT_NO & _
     " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
     " AND CH_NO = " & prmCH_NO

#End Region

#Region "sqlDelCb_Patient"
    ''' <summary>
    ''' Deletes the patient's birth rows in all admissions. Rows in LORRIRIA_CARE for the same patient
    ''' are not removed by this statement.
    ''' </summary>
    Public Const sqlDelCb_Patient As String = _
    "DELETE FROM LORRIRIA_CB" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO
#End Region

#Region "sqlDelCb_Hsp"
    ''' <summary>
    ''' Removes every child row of one admission. Like the patient delete, it leaves the
    ''' LORRIRIA_CARE rows with the same keys in place; sqlDelCare_Hsp takes the same two
    ''' parameters.
    ''' </summary>
    Public Const sqlDelCb_Hsp As String = _
    "DELETE FROM LORRIRIA_CB" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO & _
    " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO
#End Region

#Region "sqlDelCb_OneRec"
    ''' <summary>
    ''' Removes one child's row, the finest scope for this table since it has no serial number. That
    ''' child's care rows are addressed by sqlDelCare_Ch with the same three parameters.
    ''' </summary>
    Public Const sqlDelCb_OneRec As String = _
    "DELETE FROM LORRIRIA_CB" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO & _
    " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND CH_NO = " & prmCH_NO
#End Region

#Region "sqlInsCb_OneRec"
    Public Const sqlInsCb_OneRec As String = _
    "INSERT INTO LORRIRIA_CB (" & _
    " PATIENT_NO" & _
    ", HSP_HISTORY_NO" & _
    ", CH_NO" & _
    ", CB_DT" & _
    ", CB_AGE" & _
    ", CB_MONTH_AGE" & _
    ", GESTATIONAL_WEEK_COUNT" & _
    ", GESTATIONAL_DAY_COUNT" & _
    ", CHD_COUNT" & _
    ", CB_DIV1" & _
    ", CB_DIV2" & _
    ", CB_DIV3" & _
    ", CB_DIV4" & _
    ", PREMATURE_BIRTH" & _
    ", MISCARRIAGE" & _
    ", BLEEDING_VOLUME" & _
    ", CAESAREAN_OPE_CD" & _
    ", CB_CHK1" & _
    ", CB_CHK2" & _
    ", CB_CHK3" & _
    ", REMARKS" & _
    ", DATA_CAPTURE_DT" & _
    ", NEW_REG_DT" & _
    ", LASTUPDUSER_CD" & _
    ", LASTUPD_DT" & _
    ") VALUES (" & _
    "" & prmPATIENT_NO & "" & _
    "," & prmHSP_HISTORY_NO & "" & _
    "," & prmCH_NO & "" & _
    "," & prmCB_DT & "" & _
    "," & prmCB_AGE & "" & _
    "," & prmCB_MONTH_AGE & "" & _
    "," & prmGESTATIONAL_WEEK_COUNT & "" & _
    "," & prmGESTATIONAL_DAY_COUNT & "" & _
    "," & prmCHD_COUNT & "" & _
    "," & prmCB_DIV1 & "" & _
    "," & prmCB_DIV2 & "" & _
    "," & prmCB_DIV3 & "" & _
    "," & prmCB_DIV4 & "" & _
    "," & prmPREMATURE_BIRTH & "" & _
    "," & prmMISCARRIAGE & "" & _
    "," & prmBLEEDING_VOLUME & "" & _
    "," & prmCAESAREAN_OPE_CD & "" & _
    "," & prmCB_CHK1 & "" & _
    "," & prmCB_CHK2 & "" & _
    "," & prmCB_CHK3 & "" & _
    "," & prmREMARKS & "" & _
    "," & prmDATA_CAPTURE_DT & "" & _
    "," & prmNEW_REG_DT & "" & _
    "," & prmLASTUPDUSER_CD & "" & _
    "," & prmLASTUPD_DT & "" & _
    ")"
#End Region

End Class
