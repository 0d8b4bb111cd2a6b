' Supplies parameter names, item names and one select text, all as compile-time constants with no
' methods. sqlSelExist filters on patient, history and chart number only, so just those three
' parameters must be bound. Its result columns have the same names and order as the fields of
' datLORRIRIA_LENDITM_CHK, so each column name matches a field name. With no item or date
' condition in the filter, zero rows means no LENDITM row is stored for that patient, history and
' chart.
Option Explicit On

''' <summary>
''' Reads the LORRIRIA_LENDITM row for one patient, history number and chart number. The five receipt
''' dates come back as yyyy/mm/dd text, or '' when null, which fits the String fields of
''' datLORRIRIA_LENDITM_CHK. The management status codes are returned as stored.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL080F020

    '-------------------------------------------------------------------------------
    ' 画面項目定数 
    '-------------------------------------------------------------------------------

    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    ''' <summary>
    ''' None of these item names is a column of sqlSelExist's result; that query's columns carry the
    ''' field names of datLORRIRIA_LENDITM_CHK instead.
    ''' </summary>
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
    Public Const itmARG_STATUS_CD As String = "ARG_STATUS_CD"
    Public Const itmARG_STATUS_RNM As String = "ARG_STATUS_RNM"
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"

    '-------------------------------------------------------------------------------
    ' SQL文パラメタ定数 
    '-------------------------------------------------------------------------------

    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' HSP_HISTORY_NO and CH_NO are compared exactly here, unlike sqlBRIVIVEL080F060.sqlSelLend,
    ''' which also accepts 0. A row stored with level 0 is found here only when 0 is bound.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' These ten receipt-date and status-code names are the result column names with an @ prefix.
    ''' sqlSelExist has no placeholder for any of them, so they play no part in that query.
    ''' </summary>
    Public Const prmRECORD_RECEIPT_DT As String = "@RECORD_RECEIPT_DT"
    Public Const prmRECORD_MNGSTATUS_CD As String = "@RECORD_MNGSTATUS_CD"
    Public Const prmSUMMARY_RECEIPT_DT As String = "@SUMMARY_RECEIPT_DT"
    Public Const prmSUMMARY_MNGSTATUS_CD As String = "@SUMMARY_MNGSTATUS_CD"
    Public Const prmOTHER1_RECEIPT_DT As String = "@OTHER1_RECEIPT_DT"
    Public Const prmOTHER1_MNGSTATUS_CD As String = "@OTHER1_MNGSTATUS_CD"
    Public Const prmOTHER2_RECEIPT_DT As String = "@OTHER2_RECEIPT_DT"
    Public Const prmOTHER2_MNGSTATUS_CD As String = "@OTHER2_MNGSTATUS_CD"
    Public Const prmOTHER3_RECEIPT_DT As String = "@OTHER3_RECEIPT_DT"
    Public Const prmOTHER3_MNGSTATUS_CD As String = "@OTHER3_MNGSTATUS_CD"

    '-------------------------------------------------------------------------------
    ' SQL文定数 
    '-------------------------------------------------------------------------------

    ''' <summary>
    ''' SQL文定数：受入情報取得
    ''' </summary>
    Public Const sqlSelExist As String = _
        "SELECT " _
            & " PATIENT_NO, " _
            & " HSP_HISTORY_NO, " _
            & " CH_NO, " _
            & " CASE WHEN RECORD_RECEIPT_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
            & " END AS RECORD_RECEIPT_DT, " _
            & " RECORD_MNGSTATUS_CD, " _
            & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
            & " END AS SUMMARY_RECEIPT_DT, " _
            & " SUMMARY_MNGSTATUS_CD, " _
            & " CASE WHEN OTHER1_RECEIPT_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " _
            & " END AS OTHER1_RECEIPT_DT, " _
            & " OTHER1_MNGSTATUS_CD, " _
            & " CASE WHEN OTHER2_RECEIPT_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " _
            & " END AS OTHER2_RECEIPT_DT, " _
            & " OTHER2_MNGSTATUS_CD, " _
            & " CASE WHEN OTHER3_RECEIPT_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " _
            & " END AS OTHER3_RECEIPT_DT, " _
            & " OTHER3_MNGSTATUS_CD" _
        & " FROM LORRIRIA_LENDITM" _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & "   AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & "   AND CH_NO = " & prmCH_NO

End Class
