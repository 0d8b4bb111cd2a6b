''' <summary>
''' Holds SQL text for two statements: a lookup of a lend item's name by code, and a templated
''' UPDATE of LORRIRIA_LENDITM rows matched through the MTW_SEARCH_WORK rows of one host. The caller
''' fills slot {0} of sqlUpd with column fragments. Each fragment starts with a comma, so it appends
''' after LASTUPDUSER_CD. Slot {1} takes a join fragment or an empty string. The RECORD, SUMMARY and
''' OTHER1 to OTHER3 groups each offer a receipt-date, a status and a keep-location fragment, and
''' the receipt-date fragments need their own {0} filled first.
''' </summary>
Public NotInheritable Class sqlMSR160F030
    Public Const sqlSel_MTM_LENDITEM As String = "" _
        + "SELECT LENDITEM_NM FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD"

    Public Const sqlUpd As String = "" _
        + "UPDATE LORRIRIA_LENDITM " _
        + "SET LASTUPD_DT		=@LASTUPD_DT," _
        + "LASTUPDUSER_CD	=@LASTUPDUSER_CD{0} " _
        + "FROM MTW_SEARCH_WORK AS w " _
        + "INNER JOIN LORRIRIA_LENDITM " _
        + "   ON w.PATIENT_NO		= LORRIRIA_LENDITM.PATIENT_NO " _
        + "  AND w.HSP_HISTORY_NO	= LORRIRIA_LENDITM.HSP_HISTORY_NO " _
        + "  AND w.CH_NO			= LORRIRIA_LENDITM.CH_NO{1} " _
        + "WHERE w.HOST_NM			= @HOST_NM"

    Public Const prmRECEIPT_DT As String = "@RECEIPT_DT"
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
    Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"

    ''' <summary>
    ''' {0} takes prmRECEIPT_DT, sqlCol_H_EndDt or sqlCol_C_EndDt; an end-date column needs its
    ''' matching join in slot {1} of sqlUpd to resolve.
    ''' </summary>
    Public Const sqlCol_ReceiptDt_M As String = _
        ",RECORD_RECEIPT_DT = {0}"
    Public Const sqlCol_MngStatus_M As String = _
        ",RECORD_MNGSTATUS_CD = @MNGSTATUS_CD"
    Public Const sqlCol_KeepLct_M As String = _
        ",RECORD_KEEPLCT_CD = @KEEPLCT_CD"

    Public Const sqlCol_ReceiptDt_S As String = _
        ",SUMMARY_RECEIPT_DT = {0}"
    Public Const sqlCol_MngStatus_S As String = _
        ",SUMMARY_MNGSTATUS_CD = @MNGSTATUS_CD"
    Public Const sqlCol_KeepLct_S As String = _
        ",SUMMARY_KEEPLCT_CD = @KEEPLCT_CD"

    Public Const sqlCol_ReceiptDt_1 As String = _
        ",OTHER1_RECEIPT_DT = {0}"
    Public Const sqlCol_MngStatus_1 As String = _
        ",OTHER1_MNGSTATUS_CD = @MNGSTATUS_CD"
    Public Const sqlCol_KeepLct_1 As String = _
        ",OTHER1_KEEPLCT_CD = @KEEPLCT_CD"

    Public Const sqlCol_ReceiptDt_2 As String = _
        ",OTHER2_RECEIPT_DT = {0}"
    Public Const sqlCol_MngStatus_2 As String = _
        ",OTHER2_MNGSTATUS_CD = @MNGSTATUS_CD"
    Public Const sqlCol_KeepLct_2 As String = _
        ",OTHER2_KEEPLCT_CD = @KEEPLCT_CD"

    Public Const sqlCol_ReceiptDt_3 As String = _
        ",OTHER3_RECEIPT_DT = {0}"
    Public Const sqlCol_MngStatus_3 As String = _
        ",OTHER3_MNGSTATUS_CD = @MNGSTATUS_CD"
    Public Const sqlCol_KeepLct_3 As String = _
        ",OTHER3_KEEPLCT_CD = @KEEPLCT_CD"

    ''' <summary>
    ''' Formatting sqlCol_ReceiptDt_S with this gives ",SUMMARY_RECEIPT_DT =
    ''' LORRIRIA_HSP.OUT_HSP_DT", which copies the end date from the joined row rather than from a
    ''' parameter.
    ''' </summary>
    Public Const sqlCol_H_EndDt As String = _
        " LORRIRIA_HSP.OUT_HSP_DT"
    Public Const sqlCol_C_EndDt As String = _
        " LORRIRIA_CH.END_DT"

    ''' <summary>
    ''' As an inner join, it skips work rows with no LORRIRIA_HSP match. The leading space keeps it apart
    ''' from the CH_NO condition.
    ''' </summary>
    Public Const sqlJoin_H As String = " " _
        + "INNER JOIN LORRIRIA_HSP " _
        + "   ON w.PATIENT_NO		= LORRIRIA_HSP.PATIENT_NO " _
        + "  AND w.HSP_HISTORY_NO	= LORRIRIA_HSP.HSP_HISTORY_NO"
    ''' <summary>
    ''' This join also matches on CH_NO, so each work row pairs only with its own LORRIRIA_CH row.
    ''' </summary>
    Public Const sqlJoin_C As String = " " _
        + "INNER JOIN LORRIRIA_CH " _
        + "   ON w.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO " _
        + "  AND w.HSP_HISTORY_NO	= LORRIRIA_CH.HSP_HISTORY_NO " _
        + "  AND w.CH_NO			= LORRIRIA_CH.CH_NO"
End Class
