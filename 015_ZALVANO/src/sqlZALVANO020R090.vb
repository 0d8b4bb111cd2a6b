' Describes one row of the MTW_URGEDBACK_PREPARE table as 35 placeholder names (prm), 35 matching
' column names (itm) and an INSERT whose column and VALUES lists follow that same order. Each prm
' value is "@" plus the itm value at the same position. The class holds only shared constants and
' has no methods or state. Because OleDb binds by the order parameters are added, a caller must
' add values in the order of the prm declarations to store each one in its intended column.
Option Explicit On


Imports System.Data.OleDb


''' <summary>
''' Holds the parameter names, column names and insert statement for the MTW_URGEDBACK_PREPARE
''' work table. Many constants share names and values with sqlZALVANO020R080, but the column sets
''' differ. This table has LASTLEFTHSP_DT and LENDSERIAL_NO and no group, management status or
''' taker columns, so the two parameter sets cannot be swapped.
''' </summary>
Public NotInheritable Class sqlZALVANO020R090
    'Parameter定義
    Public Const prmHOST_NM As String = "@HOST_NM"
    ''' <summary>
    ''' The row begins with HOST_NM, PRT_ID and SORTKEY1 at positions 1 to 3, the same lead-in as
    ''' MTW_URGEDBACK_BACK. Every later shared name, however, sits at a different offset in this
    ''' table.
    ''' </summary>
    Public Const prmPRT_ID As String = "@PRT_ID"
    Public Const prmSORTKEY1 As String = "@SORTKEY1"
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    ''' <summary>
    ''' This table stores the item, aim and borrower-division text in two forms: the _NM columns
    ''' here and the _RNM columns further down. They are separate positions (10 and 23 for the
    ''' item), so each form must be bound to its own parameter.
    ''' </summary>
    Public Const prmLENDITEM_NM As String = "@LENDITEM_NM"
    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
    Public Const prmLENDAIM_NM As String = "@LENDAIM_NM"
    Public Const prmISSUE_DT As String = "@ISSUE_DT"
    Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"
    Public Const prmBORROWERDIV_NM As String = "@BORROWERDIV_NM"
    Public Const prmBORROWER_CD As String = "@BORROWER_CD"
    Public Const prmBORROWER_NM As String = "@BORROWER_NM"
    Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
    ''' <summary>
    ''' LASTLEFTHSP_DT is at position 19, between EXPECTBACK_DT and ERR_FLG in both INSERT lists.
    ''' </summary>
    Public Const prmLASTLEFTHSP_DT As String = "@LASTLEFTHSP_DT"
    Public Const prmERR_FLG As String = "@ERR_FLG"
    ''' <summary>
    ''' LENDSERIAL_NO is at position 21, directly after ERR_FLG and before SLIP_CD.
    ''' </summary>
    Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"
    Public Const prmSLIP_CD As String = "@SLIP_CD"
    Public Const prmLENDITEM_RNM As String = "@LENDITEM_RNM"
    Public Const prmDEPT_RNM As String = "@DEPT_RNM"
    Public Const prmLENDAIM_RNM As String = "@LENDAIM_RNM"
    Public Const prmBORROWERDIV_RNM As String = "@BORROWERDIV_RNM"
    ''' <summary>
    ''' Only three display-order columns exist here, at positions 27 to 29. A value meant for
    ''' another display-order column has no place in this row.
    ''' </summary>
    Public Const prmDEPT_DSPORDER As String = "@DEPT_DSPORDER"
    Public Const prmBORROWERDIV_DSPORDER As String = "@BORROWERDIV_DSPORDER"
    Public Const prmLENDAIM_DSPORDER As String = "@LENDAIM_DSPORDER"
    ''' <summary>
    ''' START_DT and END_DT are 30th and 31st here, but 23rd and 24th in sqlZALVANO020R080. Sharing
    ''' a constant name does not mean sharing a position, so binding order must follow this class's
    ''' own list.
    ''' </summary>
    Public Const prmSTART_DT As String = "@START_DT"
    Public Const prmEND_DT As String = "@END_DT"
    Public Const prmLCT_RNM As String = "@LCT_RNM"
    Public Const prmPATIENT_NM As String = "@PATIENT_NM"
    ''' <summary>
    ''' The audit pair closes the row at positions 34 and 35. The INSERT takes both as placeholders
    ''' and does not fill them in itself.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    'Item定義
    Public Const itmHOST_NM As String = "HOST_NM"
    ''' <summary>
    ''' The itm list walks the same 35 positions as the prm list, so the same index in each list
    ''' names the same column.
    ''' </summary>
    Public Const itmPRT_ID As String = "PRT_ID"
    Public Const itmSORTKEY1 As String = "SORTKEY1"
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    Public Const itmDEPT_CD As String = "DEPT_CD"
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
    Public Const itmLENDAIM_NM As String = "LENDAIM_NM"
    Public Const itmISSUE_DT As String = "ISSUE_DT"
    Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
    Public Const itmBORROWERDIV_NM As String = "BORROWERDIV_NM"
    Public Const itmBORROWER_CD As String = "BORROWER_CD"
    Public Const itmBORROWER_NM As String = "BORROWER_NM"
    Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
    Public Const itmLASTLEFTHSP_DT As String = "LASTLEFTHSP_DT"
    Public Const itmERR_FLG As String = "ERR_FLG"
    Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"
    Public Const itmSLIP_CD As String = "SLIP_CD"
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
    Public Const itmBORROWERDIV_RNM As String = "BORROWERDIV_RNM"
    Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
    Public Const itmBORROWERDIV_DSPORDER As String = "BORROWERDIV_DSPORDER"
    Public Const itmLENDAIM_DSPORDER As String = "LENDAIM_DSPORDER"
    Public Const itmSTART_DT As String = "START_DT"
    Public Const itmEND_DT As String = "END_DT"
    Public Const itmLCT_RNM As String = "LCT_RNM"
    Public Const itmPATIENT_NM As String = "PATIENT_NM"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    'SQL定義
    Public Const sqlIns_MTW_URGEDBACK_PREPARE As String = _
                "INSERT INTO MTW_URGEDBACK_PREPARE(" & _
                "HOST_NM ," & _
                "PRT_ID ," & _
                "SORTKEY1 ," & _
                "PATIENT_NO ," & _
                "HSP_HISTORY_NO ," & _
                "CH_NO ," & _
                "BYOREKI_NO ," & _
                "DEPT_CD ," & _
                "LENDITEM_CD ," & _
                "LENDITEM_NM ," & _
                "LENDAIM_CD ," & _
                "LENDAIM_NM ," & _
                "ISSUE_DT ," & _
                "BORROWER_DIV ," & _
                "BORROWERDIV_NM ," & _
                "BORROWER_CD ," & _
                "BORROWER_NM ," & _
                "EXPECTBACK_DT ," & _
                "LASTLEFTHSP_DT ," & _
                "ERR_FLG ," & _
                "LENDSERIAL_NO ," & _
                "SLIP_CD ," & _
                "LENDITEM_RNM ," & _
                "DEPT_RNM ," & _
                "LENDAIM_RNM ," & _
                "BORROWERDIV_RNM ," & _
                "DEPT_DSPORDER ," & _
                "BORROWERDIV_DSPORDER ," & _
                "LENDAIM_DSPORDER ," & _
                "START_DT ," & _
                "END_DT ," & _
                "LCT_RNM ," & _
                "PATIENT_NM ," & _
                "LASTUPDUSER_CD ," & _
                "LASTUPD_DT " & _
                " )VALUES(" & _
                "@HOST_NM," & _
                "@PRT_ID," & _
                "@SORTKEY1," & _
                "@PATIENT_NO," & _
                "@HSP_HISTORY_NO," & _
                "@CH_NO," & _
                "@BYOREKI_NO," & _
                "@DEPT_CD," & _
                "@LENDITEM_CD," & _
                "@LENDITEM_NM," & _
                "@LENDAIM_CD," & _
                "@LENDAIM_NM," & _
                "@ISSUE_DT," & _
                "@BORROWER_DIV," & _
                "@BORROWERDIV_NM," & _
                "@BORROWER_CD," & _
                "@BORROWER_NM," & _
                "@EXPECTBACK_DT," & _
                "@LASTLEFTHSP_DT," & _
                "@ERR_FLG," & _
                "@LENDSERIAL_NO," & _
                "@SLIP_CD," & _
                "@LENDITEM_RNM," & _
                "@DEPT_RNM," & _
                "@LENDAIM_RNM," & _
                "@BORROWERDIV_RNM," & _
                "@DEPT_DSPORDER," & _
                "@BORROWERDIV_DSPORDER," & _
                "@LENDAIM_DSPORDER," & _
                "@START_DT," & _
                "@END_DT," & _
                "@LCT_RNM," & _
                "@PATIENT_NM," & _
                "@LASTUPDUSER_CD," & _
                "@LASTUPD_DT)"

End Class
