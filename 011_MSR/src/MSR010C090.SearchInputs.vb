' Defines the search conditions for a three-tab lending search form and links each tab page to a
' lending-item kind when the form is built. Each of the three read-only tables holds 21
' clsMSRSearchInp entries in the same order. Each entry names an enable checkbox, a table code, a
' database column, a search kind ("Search_Range", "Search_Normal" or "Search_Like") and linked
' input controls with their SQL role and parameter type. Columns starting "LORRIRIA_LENDITM." use
' the tab's plain item code, and "LORRIRIA_LEND." columns use the code ending in _C. The
' constructor pairs tab pages with LendItem3, LendItem4 and LendItem5, matching codes I3, I4 and
' I5.
Imports TELREMEX

Partial Public Class MSR010C090
    Inherits MSR000C030

#Region "コントロール定義(検索条件)"
    'チェックボックス,コントロール,テーブルID,項目ID,オーダー,型
    ReadOnly CONTROLS_001 As clsMSRSearchInp() = {
         New clsMSRSearchInp("chk002MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3, Nothing, "LORRIRIA_LENDITM.OTHER1_RECEIPT_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte003MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte005MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
         New clsMSRSearchInp("chk006MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3, Nothing, "LORRIRIA_LENDITM.OTHER1_COUNT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("num007MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt),
                              New clsMSRSearchInp.clsLinkControls("num009MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt)}),
         New clsMSRSearchInp("chk010MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3, Nothing, "LORRIRIA_LENDITM.OTHER1_MNGSTATUS_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb011MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb013MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
         New clsMSRSearchInp("chk014MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3, Nothing, "LORRIRIA_LENDITM.OTHER1_KEEPLCT_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb015MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb017MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk020MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb021MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb023MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk024MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb025MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk027MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte028MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte030MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk031MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte032MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte034MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk035MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.URGEDBACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte036MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte038MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk039MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte040MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte042MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk043MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb044MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk046MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb048MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk050MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt051MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik052MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk053MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.TAKER_DIV", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb054MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk056MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, "帯出者氏名", "LORRIRIA_LEND.TAKER_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb058MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk060MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.TAKER_NM", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt061MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik062MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk063MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("msk064MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("msk066MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk067MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, "貸出取扱者", "LORRIRIA_LEND.LENDCLERK_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb069MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk071MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, "返却取扱者", "LORRIRIA_LEND.BACKCLERK_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb073MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk075MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.REMARKS", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt076MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik077MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk078MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C, Nothing, "LORRIRIA_LEND.LASTUPD_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte079MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte081MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})}

    ''' <summary>
    ''' This table drives the second tab and has the same 21 conditions in the same order as
    ''' CONTROLS_001. The item-table entries differ from tab one only in the OTHER2_ column prefix
    ''' and the LORRIRIA_LENDITM2 table code. The lending-table entries keep the same "LORRIRIA_LEND." column
    ''' strings and differ only in the LORRIRIA_LEND2 table code, so changing the table code alone moves
    ''' a condition onto a different table. Control numbers run on from the first tab (083 to 162),
    ''' with 082 taken by the tab page itself. Control names must stay unique across the whole form,
    ''' so any new control on this tab needs a number that no other tab uses. The linked-control
    ''' layout follows the same rules as tab one. Range conditions give a cFROM control and then a
    ''' cTO control. Code combos give cNORMAL and, where present, a cNOT combo. Like conditions pair
    ''' a text box with a cLIKE control. The slip number range is typed dbNVarChar, not dbInt like
    ''' the count range.
    ''' </summary>
    ReadOnly CONTROLS_002 As clsMSRSearchInp() = {
         New clsMSRSearchInp("chk083MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4, Nothing, "LORRIRIA_LENDITM.OTHER2_RECEIPT_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte084MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte086MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
         New clsMSRSearchInp("chk087MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4, Nothing, "LORRIRIA_LENDITM.OTHER2_COUNT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("num088MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt),
                              New clsMSRSearchInp.clsLinkControls("num090MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt)}),
         New clsMSRSearchInp("chk091MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4, Nothing, "LORRIRIA_LENDITM.OTHER2_MNGSTATUS_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb092MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb094MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
         New clsMSRSearchInp("chk095MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4, Nothing, "LORRIRIA_LENDITM.OTHER2_KEEPLCT_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb096MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb098MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk101MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb102MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb104MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk105MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb106MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk108MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte109MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte111MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk112MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte113MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte115MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk116MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.URGEDBACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte117MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte119MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk120MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte121MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte123MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk124MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb125MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk127MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb129MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk131MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt132MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik133MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk134MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.TAKER_DIV", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb135MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk137MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, "帯出者氏名", "LORRIRIA_LEND.TAKER_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb139MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk141MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.TAKER_NM", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt142MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik143MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk144MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("msk145MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("msk147MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk148MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, "貸出取扱者", "LORRIRIA_LEND.LENDCLERK_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb150MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk152MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, "返却取扱者", "LORRIRIA_LEND.BACKCLERK_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb154MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk156MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.REMARKS", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt157MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik158MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk159MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C, Nothing, "LORRIRIA_LEND.LASTUPD_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte160MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte162MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})}

    ''' <summary>
    ''' This table drives the third tab and mirrors CONTROLS_001 and CONTROLS_002 entry for entry:
    ''' 21 conditions, OTHER3_ item columns, and the LORRIRIA_LENDITM3 and LORRIRIA_LEND3 table codes. Its
    ''' control numbers run from 164 to 243, following tab page 163. A condition added or removed
    ''' here has no counterpart on the other two tabs unless the same change is made to each table.
    ''' Only the borrower code, taker code, lending clerk and return clerk entries pass a text as
    ''' the third argument; every other entry passes Nothing there, and a new code entry should
    ''' follow whichever of those two patterns applies.
    ''' </summary>
    ReadOnly CONTROLS_003 As clsMSRSearchInp() = {
        New clsMSRSearchInp("chk164MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5, Nothing, "LORRIRIA_LENDITM.OTHER3_RECEIPT_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte165MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte167MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
         New clsMSRSearchInp("chk168MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5, Nothing, "LORRIRIA_LENDITM.OTHER3_COUNT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("num169MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt),
                              New clsMSRSearchInp.clsLinkControls("num171MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt)}),
         New clsMSRSearchInp("chk172MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5, Nothing, "LORRIRIA_LENDITM.OTHER3_MNGSTATUS_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb173MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb175MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
         New clsMSRSearchInp("chk176MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5, Nothing, "LORRIRIA_LENDITM.OTHER3_KEEPLCT_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb177MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb179MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk182MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb183MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("cmb185MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk186MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb187MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk189MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte190MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte192MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk193MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte194MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte196MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk197MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.URGEDBACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte198MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte200MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk201MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte202MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte204MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}) _
         , New clsMSRSearchInp("chk205MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb206MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk208MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb210MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk212MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt213MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik214MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk215MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.TAKER_DIV", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb216MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk218MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, "帯出者氏名", "LORRIRIA_LEND.TAKER_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb220MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk222MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.TAKER_NM", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt223MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik224MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk225MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("msk226MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("msk228MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk229MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, "貸出取扱者", "LORRIRIA_LEND.LENDCLERK_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb231MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk233MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, "返却取扱者", "LORRIRIA_LEND.BACKCLERK_CD", "Search_Normal",
                             {New clsMSRSearchInp.clsLinkControls("cmb235MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk237MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.REMARKS", "Search_Like",
                             {New clsMSRSearchInp.clsLinkControls("txt238MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
                              New clsMSRSearchInp.clsLinkControls("lik239MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}) _
         , New clsMSRSearchInp("chk240MSR010C090", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C, Nothing, "LORRIRIA_LEND.LASTUPD_DT", "Search_Range",
                             {New clsMSRSearchInp.clsLinkControls("dte241MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
                              New clsMSRSearchInp.clsLinkControls("dte243MSR010C090", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})}

#End Region

    ''' <summary>
    ''' The constructor builds the form in a fixed order: base constructor, designer controls, then
    ''' tab registration. setTabName gets one flat Object array in which tab pages and lending-item
    ''' values alternate. Page 001 is paired with LendItem3, page 082 with LendItem4 and page 163
    ''' with LendItem5, the same kinds as the I3, I4 and I5 table codes in CONTROLS_001,
    ''' CONTROLS_002 and CONTROLS_003. To add a tab, put its page and value next to each other in
    ''' that array. The setTabName call has to stay after InitializeComponent, because the designer
    ''' code there fills the tab page fields.
    ''' </summary>
    Public Sub New()
        ' In Visual Basic the instance field initializers, including the three condition tables,
        ' run right after this base call and before InitializeComponent. For that reason the
        ' tables hold control names as plain strings and not references to control objects. If a
        ' designer control is renamed, the matching string in the table has to be changed by hand.
        ' The compiler does not check that these strings match any control.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '新しい "InitializeComponent()" 呼び出しの下の初期化を追加します。
        Call Me.setTabName(New Object() {Me.tpg001MSR010C090, TELREMEX.clsConst.Enum_Lenditem.LendItem3, Me.tpg082MSR010C090, TELREMEX.clsConst.Enum_Lenditem.LendItem4, Me.tpg163MSR010C090, TELREMEX.clsConst.Enum_Lenditem.LendItem5})
    End Sub

End Class
