Partial Public Class MSR010C080
    Inherits MSR000C030

    ''' <summary>
    ''' Conditions for the record tab, which Load registers first through setSearchList. Each row
    ''' gives a checkbox, a table code, an optional label, a column and a kind, followed by its
    ''' linked controls. Rows on LORRIRIA_LENDITM use LORRIRIA_LEND_MR, and rows on LORRIRIA_LEND
    ''' use LORRIRIA_LEND_MR_C. Each Search_Range row links one cFROM and one cTO control. Each
    ''' Search_Like row pairs a text box with a cLIKE control. Load fills the cNOT combos from
    ''' getNotMatch, and a staff button fills the combo of each labelled row. The SLIP_CD bounds are
    ''' typed dbNVarChar rather than dbInt, so they are passed as text.
    ''' </summary>
    Private CONTROLS_001 As clsMSRSearchInp() = New clsMSRSearchInp() {
        New clsMSRSearchInp("chk002MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_RECEIPT_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte003MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte005MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk006MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_COUNT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("num007MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
            New clsMSRSearchInp.clsLinkControls("num009MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt)}),
        New clsMSRSearchInp("chk010MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_MNGSTATUS_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb011MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb013MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk014MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_KEEPLCT_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb015MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb017MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk018MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_ARG_STATUS_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb019MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb021MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk022MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, "受領者", "LORRIRIA_LENDITM.RECORD_RECIPIENT_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb024MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk028MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb029MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb031MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk032MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb033MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk035MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte036MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte038MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk039MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte040MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte042MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk043MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.URGEDBACK_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte044MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte046MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk047MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte048MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte050MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk051MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb052MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk054MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb056MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk058MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("txt059MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("lik060MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk061MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.TAKER_DIV", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb062MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk064MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, "帯出者氏名", "LORRIRIA_LEND.TAKER_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb066MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk068MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.TAKER_NM", "Search_Like", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("txt069MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("lik070MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk071MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("msk072MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("msk074MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk075MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, "貸出取扱者", "LORRIRIA_LEND.LENDCLERK_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb077MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk079MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, "返却取扱者", "LORRIRIA_LEND.BACKCLERK_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb081MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk083MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.REMARKS", "Search_Like", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("txt084MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("lik085MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk086MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.LASTUPD_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte087MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte089MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)})}

    ''' <summary>
    ''' Summary conditions. On the LORRIRIA_LEND side this array mirrors CONTROLS_001 row for row,
    ''' with the same columns, kinds and link shapes. The difference is that every row here uses
    ''' cLEND_SUMMARY or cLENDITM_SUMMARY in place of the record codes. The same LORRIRIA_LEND column
    ''' therefore appears in both arrays under different table codes. Keep the two in step if
    ''' both tabs are to offer the same lending conditions. The item rows differ: they read the
    ''' SUMMARY_ columns of LORRIRIA_LENDITM. Where the record side has RECORD_ARG_STATUS_CD and
    ''' RECORD_RECIPIENT_CD, this side has SUMMARY_MAKER_CD (label 作成者) and a
    ''' SUMMARY_APPROVAL_DT range. Every control name here (chk091 onward) is distinct from
    ''' those in CONTROLS_001, so no control is shared between the two arrays. Reusing a name
    ''' from the other array would tie one control to rows with two different table codes.
    ''' </summary>
    Private CONTROLS_002 As clsMSRSearchInp() = New clsMSRSearchInp() {
        New clsMSRSearchInp("chk091MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_RECEIPT_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte092MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte094MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk095MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_COUNT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("num096MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
            New clsMSRSearchInp.clsLinkControls("num098MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt)}),
        New clsMSRSearchInp("chk099MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb100MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb102MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk103MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_KEEPLCT_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb104MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb106MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk107MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, "作成者", "LORRIRIA_LENDITM.SUMMARY_MAKER_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb109MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk111MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_APPROVAL_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte112MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte114MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk117MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb118MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb120MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk121MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb122MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk124MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte125MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte127MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk128MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte129MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte131MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk132MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.URGEDBACK_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte133MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte135MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk136MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte137MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte139MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk140MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb141MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk143MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb145MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk147MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("txt148MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("lik149MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk150MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.TAKER_DIV", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb151MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk153MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, "帯出者氏名", "LORRIRIA_LEND.TAKER_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb155MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk157MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.TAKER_NM", "Search_Like", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("txt158MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("lik159MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk160MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("msk161MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("msk163MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk164MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, "貸出取扱者", "LORRIRIA_LEND.LENDCLERK_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb166MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk168MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, "返却取扱者", "LORRIRIA_LEND.BACKCLERK_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb170MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk172MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.REMARKS", "Search_Like", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("txt173MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("lik174MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk175MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.LASTUPD_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte176MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte178MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)})}

    ''' <summary>
    ''' Inspection conditions, all on LORRIRIA_INSPECT except the five Ins_Cnd rows, which have
    ''' table code NONE and no column. Load fills each Ins_Cnd row's combo (cmb199, cmb213, cmb227,
    ''' cmb241, cmb255) from the Enum_M_Inspect list. That combo is then linked as cITEM into the
    ''' four rows after it, so one combo appears in five rows. Those four rows use
    ''' Search_Normal_NoItem, and their column names contain a {0} placeholder, so the names are
    ''' incomplete until it is replaced. The FINISHING_FLG row declares dbInt for cmb181, whose list
    ''' holds the string codes built by getStateAudit.
    ''' </summary>
    Private CONTROLS_003 As clsMSRSearchInp() = New clsMSRSearchInp() {
        New clsMSRSearchInp("chk180MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.FINISHING_FLG", "Search_Normal_Inspect", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb181MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)}),
        New clsMSRSearchInp("chk182MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT1_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte183MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte185MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk186MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT2_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte187MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte189MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk190MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT3_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte191MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte193MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk194MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, "監査人", "LORRIRIA_INSPECT.AUDITOR_CD", "Search_Normal", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb196MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk198MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.NONE, "※監査１", Nothing, "Ins_Cnd", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb199MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk202MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_1", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb199MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb203MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk204MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_2", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb199MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb205MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk206MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_3", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb199MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb207MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk208MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, "医師", "LORRIRIA_INSPECT.DOCTOR{0}_CD", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb199MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb210MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk212MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.NONE, "※監査２", Nothing, "Ins_Cnd", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb213MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk216MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_1", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb213MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb217MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk218MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_2", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb213MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb219MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk220MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_3", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb213MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb221MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk222MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, "医師", "LORRIRIA_INSPECT.DOCTOR{0}_CD", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb213MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb224MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk226MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.NONE, "※監査３", Nothing, "Ins_Cnd", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb227MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk230MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_1", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb227MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb231MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk232MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_2", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb227MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb233MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk234MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_3", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb227MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb235MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk236MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, "医師", "LORRIRIA_INSPECT.DOCTOR{0}_CD", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb227MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb238MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk240MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.NONE, "※監査４", Nothing, "Ins_Cnd", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb241MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk244MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_1", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb241MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb245MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk246MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_2", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb241MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb247MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk248MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_3", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb241MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb249MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk250MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, "医師", "LORRIRIA_INSPECT.DOCTOR{0}_CD", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb241MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb252MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk254MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.NONE, "※監査５", Nothing, "Ins_Cnd", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb255MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk258MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_1", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb255MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb259MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk260MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_2", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb255MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb261MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk262MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, Nothing, "LORRIRIA_INSPECT.INSPECT{0}_3", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb255MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb263MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk264MSR010C080", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT, "医師", "LORRIRIA_INSPECT.DOCTOR{0}_CD", "Search_Normal_NoItem", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb255MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("cmb266MSR010C080", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)})}

    ''' <summary>
    ''' InitializeComponent has to run first. Designer-declared fields such as tpg001MSR010C080
    ''' and tpg090MSR010C080 stay Nothing until it creates them, so calling setTabName earlier
    ''' would pass Nothing for both tab pages. The call pairs each page with one value: tpg001
    ''' with cML_LENDITM and tpg090 with cSL_SUMMARY. The CONTROLS_ arrays are already filled by
    ''' the time this body runs, since field initializers run before it.
    ''' </summary>
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 画面表示用のタブ名変更。
        Me.setTabName(Me.tpg001MSR010C080, TELREMEX.clsConst.Enum_Lenditem.MedicalRecord, Me.tpg090MSR010C080, TELREMEX.clsConst.Enum_Lenditem.Summary)
    End Sub

End Class
