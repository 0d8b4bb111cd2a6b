Partial Public Class MSR010C050
    Inherits MSR000C030

    Private CONTROLS_001 As clsMSRSearchInp() = {
        New clsMSRSearchInp("chk002MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb003MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num004MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num006MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk007MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb008MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num009MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num011MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk012MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb013MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num014MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num016MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk017MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb018MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num019MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num021MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk022MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb023MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num024MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num026MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk027MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb028MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num029MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num031MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk032MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb033MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num034MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num036MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk037MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb038MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num039MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num041MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk042MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb043MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num044MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num046MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk047MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb048MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num049MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num051MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk052MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.LASTUPD_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte053MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte055MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk056MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.DATA_CAPTURE_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte057MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte059MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk060MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H, Nothing, "LORRIRIA_MED_COST.NEW_REG_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte061MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte063MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)})
    }

    Private CONTROLS_002 As clsMSRSearchInp() = {
        New clsMSRSearchInp("chk065MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb066MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num067MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num069MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk070MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb071MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num072MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num074MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk075MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb076MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num077MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num079MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk080MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb081MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num082MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num084MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk085MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb086MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num087MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num089MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk090MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb091MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num092MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num094MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk095MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb096MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num097MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num099MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk100MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb101MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num102MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num104MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk105MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb106MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num107MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num109MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk110MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.MED_COST{0}", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("cmb111MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cITEM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
            New clsMSRSearchInp.clsLinkControls("num112MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
            New clsMSRSearchInp.clsLinkControls("num114MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk115MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.LASTUPD_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte116MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte118MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk119MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.DATA_CAPTURE_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte120MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte122MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk123MSR010C050", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C, Nothing, "LORRIRIA_MED_COST.NEW_REG_DT", "Search_Range", New clsMSRSearchInp.clsLinkControls() {
            New clsMSRSearchInp.clsLinkControls("dte124MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
            New clsMSRSearchInp.clsLinkControls("dte126MSR010C050", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)})
    }

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
