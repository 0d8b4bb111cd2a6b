Option Explicit On 

''' <summary>
''' Holds parameter names, result column names and SQL text for LORRIRIA_CARE. Selects and deletes come
''' in four scopes: patient, admission, child and single row. Each scope adds one more key column to
''' the WHERE clause.
''' </summary>
Public Class sqlLORRIRIA_CARE

#Region "Parameters"
    ''' <summary>
    ''' Each name is written into the SQL text below, so a command must carry a parameter of exactly
    ''' this name for every placeholder the chosen statement contains. The key names are the same
    ''' strings used by sqlLORRIRIA_CB, so one set of key parameters fits the statements of both
    ''' classes.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' The fourth key column. Only the _OneRec selects, sqlDelCare_OneRec and the insert use it;
    ''' the insert takes it from the caller rather than generating it.
    ''' </summary>
    Public Const prmCARE_SERIAL_NO As String = "@CARE_SERIAL_NO"
    Public Const prmCARE_DIV As String = "@CARE_DIV"
    Public Const prmCARE_NM As String = "@CARE_NM"
    Public Const prmCARE_DT As String = "@CARE_DT"
    Public Const prmASST_DIV As String = "@ASST_DIV"
    Public Const prmREMARKS1 As String = "@REMARKS1"
    Public Const prmREMARKS2 As String = "@REMARKS2"
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    Public Const prmMNG_NO As String = "@MNG_NO"
    Public Const prmSCORE_CD As String = "@SCORE_CD"
    Public Const prmHSP_OPE_CD As String = "@HSP_OPE_CD"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

#Region "Item Name"
    ''' <summary>
    ''' Column names of the select results, used to read values out of a returned row. They match
    ''' the selected column names, including the aliases given by AS.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmCARE_SERIAL_NO As String = "CARE_SERIAL_NO"
    Public Const itmCARE_DIV As String = "CARE_DIV"
    Public Const itmCARE_NM As String = "CARE_NM"
    Public Const itmCARE_DT As String = "CARE_DT"
    Public Const itmASST_DIV As String = "ASST_DIV"
    Public Const itmREMARKS1 As String = "REMARKS1"
    Public Const itmREMARKS2 As String = "REMARKS2"
    Public Const itmICD9CM_CD As String = "ICD9CM_CD"
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"
    Public Const itmMNG_DIV As String = "MNG_DIV"
    Public Const itmMNG_NO As String = "MNG_NO"
    Public Const itmSCORE_CD As String = "SCORE_CD"
    Public Const itmHSP_OPE_CD As String = "HSP_OPE_CD"
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' The four CARE_DIV_ names exist only in the _Plus results; the plain selects do not return
    ''' them. Because the join is a LEFT JOIN, they are NULL for a care row whose CARE_DIV has no
    ''' match in MTM_CARE_DIV. CARE_DIV_FIXED_CD and CARE_DIV_DSPORDER are aliases for B.FIXED_CD
    ''' and B.DSPORDER.
    ''' </summary>
    Public Const itmCARE_DIV_NM As String = "CARE_DIV_NM"
    Public Const itmCARE_DIV_RNM As String = "CARE_DIV_RNM"
    Public Const itmCARE_DIV_FIXED_CD As String = "CARE_DIV_FIXED_CD"
    Public Const itmCARE_DIV_DSPORDER As String = "CARE_DIV_DSPORDER"
#End Region

    ' ORDER BY,WHERE ëOîıï∂éöóÒ
    Public Const strORDER_BY As String = "/* ORDER_BY */"

#Region "SQL ORDER BY ï∂íËã`"
    Public Const sqlOrder_By_Default As String = "A.CARE_SERIAL_NO"
    ''' <summary>
    ''' Gives the same text as sqlOrder_By_Default: serial number only, with no date or division
    ''' order.
    ''' </summary>
    Public Const sqlOrder_By_NoSort As String = "A.CARE_SERIAL_NO"
    ''' <summary>
    ''' Date first, then the division's display order from the joined B table, then division code.
    ''' B.DSPORDER is reachable here because every select, not only the _Plus ones, joins
    ''' MTM_CARE_DIV as B.
    ''' </summary>
    Public Const sqlOrder_By_Sort As String = "A.CARE_DT, B.DSPORDER, A.CARE_DIV, A.CARE_SERIAL_NO"
    ''' <summary>
    ''' Groups by division before date: display order and division code first, then date, then
    ''' serial number.
    ''' </summary>
    Public Const sqlOrder_By_SortDivDt As String = "B.DSPORDER, A.CARE_DIV, A.CARE_DT, A.CARE_SERIAL_NO"
#End Region

#Region "SQLï∂ÇÃí«â¡"
    ' SQLï∂ê∂ê¨
    Private Const sqlSelect_Care As String = _
     "SELECT A.PATIENT_NO" & _
     ", A.HSP_HISTORY_NO" & _
     ", A.CH_NO" & _
     ", A.CARE_SERIAL_NO" & _
     ", A.CARE_DIV" & _
     ", A.CARE_NM" & _
     ", A.CARE_DT" & _
     ", A.ASST_DIV" & _
     ", A.REMARKS1" & _
     ", A.REMARKS2" & _
     ", A.ICD9CM_CD" & _
     ", A.L_GRP_CD" & _
     ", A.M_GRP_CD" & _
     ", A.DIGS3_GRP_CD" & _
     ", A.MNG_DIV" & _
     ", A.MNG_NO" & _
     ", A.SCORE_CD" & _
     ", A.HSP_OPE_CD" & _
     ", A.DATA_CAPTURE_DT" & _
     ", A.NEW_REG_DT" & _
     ", A.LASTUPDUSER_CD" & _
     ", A.LASTUPD_DT" & _
     " FROM LORRIRIA_CARE AS A" & _
     " LEFT JOIN MTM_CARE_DIV AS B" & _
     " ON A.CARE_DIV = B.CARE_DIV_CD"

    ' LEFT JOINê√ì°(SUM,COOUNTÇë†Ç‚Ç∑ã@î\ÇÕÇﬂÇ´íèÅÅ)
    Private Const sqlSelect_Care_Plus As String = _
     "SELECT A.PATIENT_NO" & _
     ", A.HSP_HISTORY_NO" & _
     ", A.CH_NO" & _
     ", A.CARE_SERIAL_NO" & _
     ", A.CARE_DIV" & _
     ", A.CARE_NM" & _
     ", A.CARE_DT" & _
     ", A.ASST_DIV" & _
     ", A.REMARKS1" & _
     ", A.REMARKS2" & _
     ", A.ICD9CM_CD" & _
     ", A.L_GRP_CD" & _
     ", A.M_GRP_CD" & _
     ", A.DIGS3_GRP_CD" & _
     ", A.MNG_DIV" & _
     ", A.MNG_NO" & _
     ", A.SCORE_CD" & _
     ", A.HSP_OPE_CD" & _
     ", A.DATA_CAPTURE_DT" & _
     ", A.NEW_REG_DT" & _
     ", A.LASTUPDUSER_CD" & _
     ", A.LASTUPD_DT" & _
     ", B.CARE_DIV_NM" & _
     ", B.CARE_DIV_RNM" & _
     ", B.FIXED_CD AS CARE_DIV_FIXED_CD" & _
     ", B.DSPORDER AS CARE_DIV_DSPORDER" & _
     " FROM LORRIRIA_CARE AS A" & _
     " LEFT JOIN MTM_CARE_DIV AS B" & _
     " ON A.CARE_DIV = B.CARE_DIV_CD"
#End Region

#Region "sqlSelCare_Xxx"
#Region "sqlSelCare_Patient"
    ''' <summary>
    ''' All of one patient's care rows across admissions and children. The fixed prefix puts the
    ''' highest admission number first, then the highest child number, so the replaced marker only
    ''' orders rows inside one child. Returns only A's columns even though B is joined.
    ''' </summary>
    Public Const sqlSelCare_Patient As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, " & strORDER_BY
#End Region

#Region "sqlSelCare_Hsp"
    ''' <summary>
    ''' One admission's rows. The prefix puts the highest child number first, ahead of the marker's
    ''' order.
    ''' </summary>
    Public Const sqlSelCare_Hsp As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " ORDER BY A.CH_NO DESC, " & strORDER_BY
#End Region

#Region "sqlSelCare_Ch"
    ''' <summary>
    ''' One child's rows. The marker text is the whole ORDER BY list, so here it alone decides the
    ''' order.
    ''' </summary>
    Public Const sqlSelCare_Ch As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND A.CH_NO = " & prmCH_NO & _
    " ORDER BY " & strORDER_BY
#End Region

#Region "sqlSelCare_OneRec"
    ''' <summary>
    ''' Matches on all four key columns and has no ORDER BY and no marker, so it runs without any
    ''' text replacement.
    ''' </summary>
    Public Const sqlSelCare_OneRec As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND A.CH_NO = " & prmCH_NO & _
    " AND A.CARE_SERIAL_NO = " & prmCARE_SERIAL_NO
#End Region
#End Region

#Region "sqlSelCare_Plus_Patient"
    ''' <summary>
    ''' Same rows and order as sqlSelCare_Patient, with the four division columns from B added.
    ''' </summary>
    Public Const sqlSelCare_Plus_Patient As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    ", B.CARE_DIV_NM" & _
    ", B.CARE_DIV_RNM" & _
    ", B.FIXED_CD AS CARE_DIV_FIXED_CD" & _
    ", B.DSPORDER AS CARE_DIV_DSPORDER" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, " & strORDER_BY
#End Region

#Region "sqlSelCare_Plus_Hsp"
    ''' <summary>
    ''' Same as sqlSelCare_Hsp with the division columns: highest child number first, then the
    ''' marker's order.
    ''' </summary>
    Public Const sqlSelCare_Plus_Hsp As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    ", B.CARE_DIV_NM" & _
    ", B.CARE_DIV_RNM" & _
    ", B.FIXED_CD AS CARE_DIV_FIXED_CD" & _
    ", B.DSPORDER AS CARE_DIV_DSPORDER" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " ORDER BY A.CH_NO DESC, " & strORDER_BY
#End Region

#Region "sqlSelCare_Plus_Ch"
    ''' <summary>
    ''' Same as sqlSelCare_Ch with the division columns; the marker text is the whole sort.
    ''' </summary>
    Public Const sqlSelCare_Plus_Ch As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    ", B.CARE_DIV_NM" & _
    ", B.CARE_DIV_RNM" & _
    ", B.FIXED_CD AS CARE_DIV_FIXED_CD" & _
    ", B.DSPORDER AS CARE_DIV_DSPORDER" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND A.CH_NO = " & prmCH_NO & _
    " ORDER BY " & strORDER_BY
#End Region

#Region "sqlSelCare_Plus_OneRec"
    ''' <summary>
    ''' Single-row select with the division columns. Like sqlSelCare_OneRec, it needs no marker
    ''' replacement.
    ''' </summary>
    Public Const sqlSelCare_Plus_OneRec As String = _
    "SELECT A.PATIENT_NO" & _
    ", A.HSP_HISTORY_NO" & _
    ", A.CH_NO" & _
    ", A.CARE_SERIAL_NO" & _
    ", A.CARE_DIV" & _
    ", A.CARE_NM" & _
    ", A.CARE_DT" & _
    ", A.ASST_DIV" & _
    ", A.REMARKS1" & _
    ", A.REMARKS2" & _
    ", A.ICD9CM_CD" & _
    ", A.L_GRP_CD" & _
    ", A.M_GRP_CD" & _
    ", A.DIGS3_GRP_CD" & _
    ", A.MNG_DIV" & _
    ", A.MNG_NO" & _
    ", A.SCORE_CD" & _
    ", A.HSP_OPE_CD" & _
    ", A.DATA_CAPTURE_DT" & _
    ", A.NEW_REG_DT" & _
    ", A.LASTUPDUSER_CD" & _
    ", A.LASTUPD_DT" & _
    ", B.CARE_DIV_NM" & _
    ", B.CARE_DIV_RNM" & _
    ", B.FIXED_CD AS CARE_DIV_FIXED_CD" & _
    ", B.DSPORDER AS CARE_DIV_DSPORDER" & _
    " FROM LORRIRIA_CARE AS A" & _
    " LEFT JOIN MTM_CARE_DIV AS B" & _
    " ON A.CARE_DIV = B.CARE_DIV_CD" & _
    " WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
    " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND A.CH_NO = " & prmCH_NO & _
    " AND A.CARE_SERIAL_NO = " & prmCARE_SERIAL_NO
#End Region

#Region "sqlDelCare_Xxx"
#Region "sqlDelCare_Patient"
    ''' <summary>
    ''' Removes every care row of the patient in all admissions and children. The deletes work on
    ''' LORRIRIA_CARE alone and never touch MTM_CARE_DIV.
    ''' </summary>
    Public Const sqlDelCare_Patient As String = _
    "DELETE FROM LORRIRIA_CARE" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO
#End Region

#Region "sqlDelCare_Hsp"
    ''' <summary>
    ''' Removes the care rows of one admission, for all its children.
    ''' </summary>
    Public Const sqlDelCare_Hsp As String = _
    "DELETE FROM LORRIRIA_CARE" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO & _
    " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO
#End Region

#Region "sqlDelCare_Ch"
    ''' <summary>
    ''' Removes the care rows of one child, across all serial numbers. It takes the same three
    ''' parameters as sqlDelCb_OneRec in sqlLORRIRIA_CB.
    ''' </summary>
    Public Const sqlDelCare_Ch As String = _
    "DELETE FROM LORRIRIA_CARE" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO & _
    " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND CH_NO = " & prmCH_NO
#End Region

#Region "sqlDelCare_OneRec"
    ''' <summary>
    ''' Removes only the row with the given serial number; other serials of the same child stay.
    ''' </summary>
    Public Const sqlDelCare_OneRec As String = _
    "DELETE FROM LORRIRIA_CARE" & _
    " WHERE PATIENT_NO = " & prmPATIENT_NO & _
    " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO & _
    " AND CH_NO = " & prmCH_NO & _
    " AND CARE_SERIAL_NO = " & prmCARE_SERIAL_NO
#End Region
#End Region

#Region "sqlInsCare_XXX"
#Region "sqlInsCare_OneRec"
    ''' <summary>
    ''' Inserts one row with 22 columns. The column list and the VALUES list are in the same order,
    ''' so a column added to one must be added at the same position in the other, with a matching
    ''' prm constant. All values, including CARE_SERIAL_NO and the timestamps, come from parameters;
    ''' the statement fills nothing in itself.
    ''' </summary>
    Public Const sqlInsCare_OneRec As String = _
    "INSERT INTO LORRIRIA_CARE (" & _
    " PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO" & _
    ", CARE_DIV, CARE_NM, CARE_DT, ASST_DIV, REMARKS1, REMARKS2" & _
    ", ICD9CM_CD, L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, MNG_DIV,MNG_NO" & _
    ", SCORE_CD" & _
    ", HSP_OPE_CD" & _
    ", DATA_CAPTURE_DT" & _
    ", NEW_REG_DT" & _
    ", LASTUPDUSER_CD" & _
    ", LASTUPD_DT" & _
    ") VALUES (" & _
     prmPATIENT_NO & _
    "," & prmHSP_HISTORY_NO & _
    "," & prmCH_NO & _
    "," & prmCARE_SERIAL_NO & _
    "," & prmCARE_DIV & _
    "," & prmCARE_NM & _
    "," & prmCARE_DT & _
    "," & prmASST_DIV & _
    "," & prmREMARKS1 & _
    "," & prmREMARKS2 & _
    "," & prmICD9CM_CD & _
    "," & prmL_GRP_CD & _
    "," & prmM_GRP_CD & _
    "," & prmDIGS3_GRP_CD & _
    "," & prmMNG_DIV & _
    "," & prmMNG_NO & _
    "," & prmSCORE_CD & _
    "," & prmHSP_OPE_CD & _
    "," & prmDATA_CAPTURE_DT & _
    "," & prmNEW_REG_DT & _
    "," & prmLASTUPDUSER_CD & _
    "," & prmLASTUPD_DT & _
    ")"
#End Region
#End Region

End Class
