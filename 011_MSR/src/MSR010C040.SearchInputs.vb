' Declares six arrays of search-condition definitions for a class derived from MSR000C030, one
' array per table code. Each entry ties a checkbox name to a table code, an optional caption, a
' table-qualified column, a search mode string, and the names of one or more input controls. Each
' input control is tagged with an ENUM_SQL_CTYPE role and a parameter type. Search_Range entries
' pair a cFROM control with a cTO control. Search_Range2 entries name two columns joined by
' /SEPARATOR/ and take cFROM, cFROM2, cTO and cTO2 controls; the gestational entry also passes
' ENUM_RANGE2_TYPE.WEEK. Only the DOCTOR_CD entry supplies a caption instead of Nothing.
Imports XCM.clsCommon
Imports XCM.clsComFnc
Imports TELREMEX.clsDB
Imports XCM.clsProc
Imports XCM.CommonConst
Imports BRIVIVEL.clsBRIVIVELDataUtility

Imports MST
Imports ZALVANO
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class MSR010C040
    Inherits MSR000C030

    ''' <summary>
    ''' VB runs the field initializers that build the six definition arrays after the implicit base
    ''' constructor call and before InitializeComponent in this body. That order causes no problem,
    ''' because each entry holds control names as plain strings rather than references to control
    ''' objects. So the arrays can be built before InitializeComponent runs without touching any
    ''' control it may create. Renaming a control therefore means changing the matching string here
    ''' by hand, since nothing in these initializers checks that the named control exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


#Region "コントロール情報"


    ''' <summary>
    ''' コントロール定義(配列１)
    ''' </summary>
    Private CONTROLS_001() As clsMSRSearchInp = {
        New clsMSRSearchInp("chk002MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.CARE_DIV", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb003MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("cmb005MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk006MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.ICD9CM_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt007MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt009MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk010MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.SCORE_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt011MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt013MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk014MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.CARE_NM", "Search_Like", _
            {New clsMSRSearchInp.clsLinkControls("txt015MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("lik016MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk017MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.MNG_DIV", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb018MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk020MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.MNG_NO", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("msk021MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("msk023MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk024MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.L_GRP_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt025MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt027MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk028MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.M_GRP_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt029MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt031MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk032MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.HSP_OPE_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt033MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt035MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk036MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.CARE_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte037MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte039MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk040MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.ASST_DIV", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb041MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk043MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.REMARKS1", "Search_Like", _
            {New clsMSRSearchInp.clsLinkControls("txt044MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("lik045MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("cmb046MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk047MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.REMARKS2", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num048MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num050MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk051MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.LASTUPD_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte052MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte054MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk055MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.DATA_CAPTURE_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte056MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte058MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk059MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.NEW_REG_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte060MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte062MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})
    }

    ''' <summary>
    ''' コントロール定義(配列２)
    ''' </summary>
    Private CONTROLS_002() As clsMSRSearchInp = {
        New clsMSRSearchInp("chk064MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.TEST_DIV", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb065MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("cmb067MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk068MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.ICD9CM_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt069MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt071MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk072MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.SCORE_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt073MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt075MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk076MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.TEST_NM", "Search_Like", _
            {New clsMSRSearchInp.clsLinkControls("txt077MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("lik078MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk079MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.MNG_DIV", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb080MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk082MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.MNG_NO", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("msk083MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("msk085MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk086MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.L_GRP_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt087MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt089MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk090MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.M_GRP_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt091MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt093MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk094MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.HSP_OPE_CD", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt095MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt097MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk098MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.TEST_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte099MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte101MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk102MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.ASST_DIV", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb103MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk105MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.REMARKS1", "Search_Like", _
            {New clsMSRSearchInp.clsLinkControls("txt106MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("lik107MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("cmb108MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk109MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.REMARKS2", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num110MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num112MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk113MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.LASTUPD_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte114MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte116MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk117MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.DATA_CAPTURE_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte118MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte120MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk121MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.NEW_REG_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte122MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte124MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})
    }

    ''' <summary>
    ''' コントロール定義(配列３)
    ''' </summary>
    Private CONTROLS_003() As clsMSRSearchInp = {
        New clsMSRSearchInp("chk126MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte127MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte129MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk130MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_AGE/SEPARATOR/LORRIRIA_CB.CB_MONTH_AGE", "Search_Range2", _
            {New clsMSRSearchInp.clsLinkControls("num131MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num133MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num136MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num138MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk140MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.GESTATIONAL_WEEK_COUNT/SEPARATOR/LORRIRIA_CB.GESTATIONAL_DAY_COUNT", "Search_Range2", clsMSRSearch.ENUM_RANGE2_TYPE.WEEK, _
            {New clsMSRSearchInp.clsLinkControls("num141MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num143MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num146MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num148MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk150MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.REMARKS", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("txt151MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk152MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_DIV1", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb153MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk155MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_DIV2", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb156MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk158MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_DIV3", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb159MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk161MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_DIV4", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb162MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk164MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CHD_COUNT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num165MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num167MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk168MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CAESAREAN_OPE_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb169MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk171MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.PREMATURE_BIRTH", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb172MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk173MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.MISCARRIAGE", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb174MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk175MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_CHK1", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb176MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk177MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_CHK2", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb178MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk179MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_CHK3", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb180MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk181MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.LASTUPD_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte182MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte184MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk185MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.DATA_CAPTURE_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte186MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte188MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk189MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.NEW_REG_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte190MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte192MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})
    }

    ''' <summary>
    ''' コントロール定義(配列４)
    ''' </summary>
    Private CONTROLS_004() As clsMSRSearchInp = {
        New clsMSRSearchInp("chk194MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.GENDER_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb195MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk197MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_CB_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte198MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte200MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk201MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_BLOODTYPE_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb202MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk204MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_RH_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb205MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk207MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.NEWBORN_NO", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("txt208MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("txt210MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk211MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_PATIENT_NO", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("msk212MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk213MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.NEWBORN_STATURE", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num214MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num216MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk217MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.NEWBORN_WEIGHT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num218MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num220MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk221MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.APGARSCORE_1MIN", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb222MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk224MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.APGARSCORE_5MIN", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb225MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk227MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.IMMATURE", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb228MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk229MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.DEFORMITY", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb230MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk231MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.STILLBIRTH", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb232MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk233MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_CB_CHK1", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb234MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk235MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_CB_CHK2", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb236MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk237MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_CB_CHK3", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb238MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk239MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_CB_CHK4", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb240MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk241MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_CB_CHK5", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb242MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk243MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CB_PTN1", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb244MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk246MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CB_PTN2", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb247MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk249MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CB_PTN3", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb250MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk252MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CB_PTN4", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb253MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk255MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.CHD_REMARKS", "Search_Like", _
            {New clsMSRSearchInp.clsLinkControls("txt256MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("lik257MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("cmb258MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk259MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.LASTUPD_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte260MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte262MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})
    }

    ''' <summary>
    ''' コントロール定義(配列５)
    ''' </summary>
    Private CONTROLS_005() As clsMSRSearchInp = {
        New clsMSRSearchInp("chk264MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.IN_METHOD_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb265MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk267MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.ENTERING_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte268MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte270MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk271MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.ENTERING_AGE/SEPARATOR/LORRIRIA_EMERGENCY.ENTERING_MONTH_AGE", "Search_Range2", _
            {New clsMSRSearchInp.clsLinkControls("num272MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num274MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num277MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num279MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk281MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.ENTERING_DAY_AGE", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num282MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num284MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk285MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.OUT_METHOD_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb286MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk288MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.LEAVING_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte289MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte291MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk292MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.LEAVING_AGE/SEPARATOR/LORRIRIA_EMERGENCY.LEAVING_MONTH_AGE", "Search_Range2", _
            {New clsMSRSearchInp.clsLinkControls("num293MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num295MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num298MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num300MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk302MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.LEAVING_DAY_AGE", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num303MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num305MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk306MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.SEVERE_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb307MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk309MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.IN_ROOM_DAYS", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("num310MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric),
             New clsMSRSearchInp.clsLinkControls("num312MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNumeric)}),
        New clsMSRSearchInp("chk313MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.LASTUPD_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte314MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte316MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})
    }

    ''' <summary>
    ''' コントロール定義(配列６)
    ''' </summary>
    Private CONTROLS_006() As clsMSRSearchInp = {
        New clsMSRSearchInp("chk318MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.PATH_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb319MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk321MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.START_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte322MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte324MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk325MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.END_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte326MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte328MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk329MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, "指示医", "LORRIRIA_PATH.DOCTOR_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb331MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk333MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.VARIANCE_DAY", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte334MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte336MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)}),
        New clsMSRSearchInp("chk337MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.CHK_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb338MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk340MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.TYPE_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb341MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk343MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.REASON1_CD", "Search_Normal", _
            {New clsMSRSearchInp.clsLinkControls("cmb344MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk346MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.REMARKS", "Search_Like", _
            {New clsMSRSearchInp.clsLinkControls("txt347MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar),
             New clsMSRSearchInp.clsLinkControls("lik348MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar)}),
        New clsMSRSearchInp("chk349MSR010C040", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, Nothing, "LORRIRIA_PATH.LASTUPD_DT", "Search_Range", _
            {New clsMSRSearchInp.clsLinkControls("dte350MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime),
             New clsMSRSearchInp.clsLinkControls("dte352MSR010C040", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime)})
    }

#End Region


End Class
