' Holds parameter names, item names and four statement texts, all as constants, for the loans of
' one patient. sqlSelLend reads every loan, returned or not, whose history and chart numbers equal
' the bound ones or 0. It also returns the full key, so a chosen row can be bound back into the
' delete or either update. Those three statements each match by equality on patient number,
' history number, chart number, item code and serial number. sqlUpdLendBack_Dt and
' sqlUpdCancelBack differ only in that the second also writes BACKCLERK_CD.
Option Explicit On

Public Class sqlBRIVIVEL080F060

    '-------------------------------------------------------------------------------
    ' 画面項目定数 
    '-------------------------------------------------------------------------------
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"
    ''' <summary>
    ''' In sqlSelLend, BACK_DT comes back as yyyy/mm/dd text, or '' for a loan not yet returned, so
    ''' an empty string rather than DBNull marks an open loan.
    ''' </summary>
    Public Const itmBACK_DT As String = "BACK_DT"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' sqlSelLend lists the newest issue date first and, among equal issue dates, the higher slip
    ''' code first.
    ''' </summary>
    Public Const itmISSUE_DT As String = "ISSUE_DT"
    Public Const itmBACKCLERK_CD As String = "BACKCLERK_CD"
    ''' <summary>
    ''' BACKCLERK_NM comes from a separate XTM_STAFF join on BACKCLERK_CD, apart from the one that
    ''' gives LENDCLERK_NM. It is null when no staff row matches, as for a loan with no back clerk.
    ''' </summary>
    Public Const itmBACKCLERK_NM As String = "BACKCLERK_NM"

    '-------------------------------------------------------------------------------
    ' SQL文パラメタ定数 
    '-------------------------------------------------------------------------------

    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Example: with 3 bound here and 5 for chart, sqlSelLend returns rows with (history, chart) of
    ''' (3,5), (0,5), (3,0) and (0,0), but not (2,5). A loan stored at level 0 therefore shows under
    ''' every history and chart of the patient.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    ''' <summary>
    ''' The delete and both updates need this together with the other four key parameters. When no
    ''' row matches all five, they change nothing and raise no error.
    ''' </summary>
    Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"
    ''' <summary>
    ''' Both updates set BACK_DT from this parameter. Binding DBNull clears the return date;
    ''' sqlUpdCancelBack also sets BACKCLERK_CD, while sqlUpdLendBack_Dt leaves the stored clerk as
    ''' it is.
    ''' </summary>
    Public Const prmBACK_DT As String = "@BACK_DT"
    Public Const prmBACKCLERK_CD As String = "@BACKCLERK_CD"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' LASTUPDUSER_CD and LASTUPD_DT are written from parameters rather than a server clock, so the
    ''' bound values are stored as given.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '-------------------------------------------------------------------------------
    ' SQL文定数 
    '-------------------------------------------------------------------------------

    ''' <summary>
    ''' SQL文定数：貸出情報取得(LORRIRIA_LEND)
    ''' </summary>
    Public Const sqlSelLend As String = _
            "SELECT " _
            & " L.SLIP_CD, " _
            & " L.LENDAIM_CD, " _
            & " LA.LENDAIM_RNM, " _
            & " L.LCT_CD, " _
            & " LIL.LCT_RNM, " _
            & " CASE WHEN L.ISSUE_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, L.ISSUE_DT, 111) " _
            & " END AS ISSUE_DT, " _
            & " CASE WHEN L.EXPECTBACK_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " _
            & " END AS EXPECTBACK_DT, " _
            & " CASE WHEN L.URGEDBACK_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " _
            & " END AS URGEDBACK_DT, " _
            & " CASE WHEN L.BACK_DT IS NULL  " _
            & " THEN ''  " _
            & " ELSE CONVERT(varchar, L.BACK_DT, 111) " _
            & " END AS BACK_DT, " _
            & " L.BORROWER_DIV, " _
            & " STDB.STAFFDIV_RNM AS BORROWER_DIV_RNM, " _
            & " L.BORROWER_CD, " _
            & " L.BORROWER_NM, " _
            & " L.TAKER_DIV, " _
            & " STDT.STAFFDIV_RNM AS TAKER_DIV_RNM, " _
            & " L.TAKER_CD, " _
            & " L.TAKER_NM, " _
            & " L.LENDCLERK_CD, " _
            & " STFL.STAFF_NM AS LENDCLERK_NM, " _
            & " L.BACKCLERK_CD, " _
            & " STFB.STAFF_NM AS BACKCLERK_NM, " _
            & " L.PATIENT_NO, " _
            & " L.HSP_HISTORY_NO, " _
            & " L.CH_NO, " _
            & " L.LENDITEM_CD, " _
            & " L.LENDSERIAL_NO " _
            & "FROM LORRIRIA_LEND L " _
            & "LEFT JOIN MTM_LENDAIM LA " _
            & " ON " _
            & " L.LENDAIM_CD = LA.LENDAIM_CD " _
            & "LEFT JOIN MTM_LENDITEM_LCT LIL " _
            & " ON " _
            & " L.LCT_CD = LIL.LCT_CD " _
            & "LEFT JOIN XTM_STAFFDIV STDB " _
            & " ON " _
            & " L.BORROWER_DIV = STDB.STAFFDIV_CD " _
            & "LEFT JOIN XTM_STAFFDIV STDT " _
            & " ON " _
            & " L.TAKER_DIV = STDT.STAFFDIV_CD " _
            & "LEFT JOIN XTM_STAFF STFL " _
            & " ON " _
            & " L.LENDCLERK_CD = STFL.STAFF_CD " _
            & "LEFT JOIN XTM_STAFF STFB " _
            & " ON " _
            & " L.BACKCLERK_CD = STFB.STAFF_CD " _
            & "WHERE PATIENT_NO = " & prmPATIENT_NO _
            & "   AND (HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
            & "    OR  HSP_HISTORY_NO = 0) " _
            & "  AND (CH_NO = " & prmCH_NO _
            & "    OR  CH_NO = 0) " _
            & "ORDER BY ISSUE_DT DESC, SLIP_CD DESC"


    ''' <summary>
    ''' SQL文定数：貸出情報削除(LORRIRIA_LEND)
    ''' </summary>
    Public Const sqlDelLend As String = _
        "DELETE" _
        & " FROM LORRIRIA_LEND" _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & "   AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & "   AND CH_NO = " & prmCH_NO _
        & "   AND LENDITEM_CD = " & prmLENDITEM_CD _
        & "   AND LENDSERIAL_NO = " & prmLENDSERIAL_NO


    ''' <summary>
    ''' SQL文定数：返却情報更新（返却日のみ時)
    ''' </summary>
    Public Const sqlUpdLendBack_Dt As String = _
        "UPDATE LORRIRIA_LEND SET " _
        & "  BACK_DT = " & prmBACK_DT _
        & ",   LASTUPDUSER_CD = " & prmLASTUPDUSER_CD _
        & ",   LASTUPD_DT = " & prmLASTUPD_DT _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & "   AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & "   AND CH_NO = " & prmCH_NO _
        & "   AND LENDITEM_CD = " & prmLENDITEM_CD _
        & "   AND LENDSERIAL_NO = " & prmLENDSERIAL_NO


    ''' <summary>
    ''' SQL文定数：返却情報更新（返却取消時)
    ''' </summary>
    Public Const sqlUpdCancelBack As String = _
        "UPDATE LORRIRIA_LEND SET " _
        & "  BACK_DT = " & prmBACK_DT _
        & ",   BACKCLERK_CD = " & prmBACKCLERK_CD _
        & ",   LASTUPDUSER_CD = " & prmLASTUPDUSER_CD _
        & ",   LASTUPD_DT = " & prmLASTUPD_DT _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & "   AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & "   AND CH_NO = " & prmCH_NO _
        & "   AND LENDITEM_CD = " & prmLENDITEM_CD _
        & "   AND LENDSERIAL_NO = " & prmLENDSERIAL_NO

End Class
