Option Strict On
Option Explicit On
Partial Public Class MSR010C010
    Inherits MSR000C020

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
	Public Sub New()
		' MyBase.New must stay the first statement of this constructor, so the base class
		' MSR000C020 is fully constructed before anything below runs. The twelve arrays
		' CONTROLS_001 through CONTROLS_012 are assigned after it returns, so code reached from
		' the base constructor cannot see them yet. All twelve are also filled before
		' InitializeComponent. The setTabName call is passed tpg423MSR010C010 and
		' tpg478MSR010C010, so it has to stay after InitializeComponent, the designer call that
		' builds the form's controls.
		MyBase.New()

		'___________________________________________________
		'' インスタンス生成
		'___________________________________________________

		'検索条件号数指定
		CONTROLS_001 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk002MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.PATIENT_NO", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk003MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk005MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk006MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.PATIENT_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_NM", "Search_PatientNm",
				New clsMSRSearchInp.clsLinkControls("txt007MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik008MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk009MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.PATIENT_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_KNM", "Search_PatientNm",
				New clsMSRSearchInp.clsLinkControls("txt010MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik011MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk012MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.GENDER_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb013MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk015MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.BIRTH_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte016MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte018MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk019MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "substring(convert(varchar,QUAVOTEC_BASICINFO.BIRTH_DT,111),6,5)", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte020MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("dte022MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		' This is the admission tab, and every row uses LORRIRIA_HSP. The DEPT_CD, HSP_CNL_CD,
		' OUT_HSP_CNL_CD and OUT_HSP_OUTCOME_CD rows have a second combo of kind cNOT beside the
		' cNORMAL one, giving include and exclude choices on the same column. Rows with a single
		' combo offer only a match. The OUT_HSP_AGE row uses Search_Range2 with cAGE over two
		' columns. Its four inputs are cFROM and cFROM2 for the lower bound and cTO and cTO2 for
		' the upper. For example, 2 years 6 months to 4 years 0 months is entered as 2, 6, 4, 0.
		' The column order in the /SEPARATOR/ list and the FROM/FROM2 and TO/TO2 roles must stay
		' matched. HSP_DAYS is typed dbInt and TOTAL_MED_COST is typed dbNumeric.
		CONTROLS_002 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk024MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.BYOREKI_NO", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk025MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk027MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk028MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.DEPT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb029MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb031MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk032MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.WARD_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb033MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk035MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, "医師(代表)", "LORRIRIA_HSP.DOCTOR_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb037MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk039MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HSP_CNL_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb040MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb042MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk043MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HSP_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte044MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte046MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk047MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte048MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte050MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk051MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_AGE/SEPARATOR/LORRIRIA_HSP.OUT_HSP_MONTH_AGE", "Search_Range2", clsMSRSearch.ENUM_RANGE2_TYPE.AGE,
				New clsMSRSearchInp.clsLinkControls("num052MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num054MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num057MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num059MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk061MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_CNL_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb062MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb064MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk065MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_OUTCOME_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb066MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb068MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk069MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HSP_DAYS", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num070MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num072MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk073MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.CHANGE_DEPT_CHK", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb074MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk076MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HOLD_DEPT_CHK", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb077MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk079MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.TOTAL_MED_COST", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num080MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
				New clsMSRSearchInp.clsLinkControls("num082MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)),
			New clsMSRSearchInp("chk083MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.DPC_NO", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("txt084MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		' Two checkboxes here each drive a pair of entries: chk102MSR010C010 with
		' cmb103MSR010C010, and chk110MSR010C010 with cmb112MSR010C010. In each pair, the LORRIRIA_CH
		' entry uses Search_Normal_Null and the LORRIRIA_WARD or LORRIRIA_DOCTOR entry uses
		' Search_Normal_NotNull. One tick and one selected code therefore produce conditions on
		' two tables. Both entries of a pair must carry the same checkbox and combo names, and
		' changing only one splits the condition. The tab mixes the cCH, cWARD and cDOCTOR table
		' codes, so the table code on each entry, not the tab, decides where it belongs.
		' Neighbouring flag rows differ in value type: HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG and
		' MAIN_DOCTOR_FLG are dbInt, while MAIN_WARD_FLG is dbNVarChar. Keep each type as declared
		' when copying a row.
		CONTROLS_003 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk086MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.HSP_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb087MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk088MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.MAIN_DPM_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb089MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk090MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.OUT_HSP_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb091MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk092MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.BYOREKI_NO", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk093MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk095MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk096MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.DEPT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb097MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb099MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk100MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD, Nothing, "LORRIRIA_WARD.MAIN_WARD_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb101MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk102MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.WARD_CD", "Search_Normal_Null",
				New clsMSRSearchInp.clsLinkControls("cmb103MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk102MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD, Nothing, "LORRIRIA_WARD.WARD_CD", "Search_Normal_NotNull",
				New clsMSRSearchInp.clsLinkControls("cmb103MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk105MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR, Nothing, "LORRIRIA_DOCTOR.MAIN_DOCTOR_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb106MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk107MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR, Nothing, "LORRIRIA_DOCTOR.DOCTOR_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb108MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk110MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, "医師", "LORRIRIA_CH.DOCTOR_CD", "Search_Normal_Null",
				New clsMSRSearchInp.clsLinkControls("cmb112MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk110MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR, Nothing, "LORRIRIA_DOCTOR.DOCTOR_CD", "Search_Normal_NotNull",
				New clsMSRSearchInp.clsLinkControls("cmb112MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk114MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.ZIP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk115MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk117MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk118MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.AREA_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb119MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb121MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk122MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.CNR_REG_COUNT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num123MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
				New clsMSRSearchInp.clsLinkControls("num125MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)),
			New clsMSRSearchInp("chk126MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.START_CNL_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb127MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb129MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk130MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.START_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte131MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte133MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk134MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte135MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte137MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk138MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE", "Search_Range2", clsMSRSearch.ENUM_RANGE2_TYPE.AGE,
				New clsMSRSearchInp.clsLinkControls("num139MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num141MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num144MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num146MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk148MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_CNL_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb149MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb151MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk152MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_OUTCOME_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb153MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb155MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk156MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.HSP_DAYS", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num157MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num159MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk160MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.TOTAL_MED_COST", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num161MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
				New clsMSRSearchInp.clsLinkControls("num163MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)),
			New clsMSRSearchInp("chk164MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.REG_STATUS_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb165MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk167MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.REG_FINISHED_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte168MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte170MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk171MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, "登録者", "LORRIRIA_CH.REG_PERSON_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb173MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk175MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.LASTUPD_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte176MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte178MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk179MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.DATA_CAPTURE_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte180MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte182MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime))
		}

		' Checkbox chk184MSR010C010 and combo cmb185MSR010C010 appear in two entries in this tab.
		' The first filters LORRIRIA_DEATH.DEATH_LCT_CD directly. The second puts a whole SQL predicate
		' in the column slot instead of a column name. That predicate tests LORRIRIA_CH.END_OUTCOME_CD
		' against the codes selected from MTM_OUT_HSP_OUTCOME, and it uses its own kind,
		' Search_Normal_DeathLct. This text is a plain string, so the compiler never checks it.
		' Renaming END_OUTCOME_CD, OUT_HSP_OUTCOME_CD, FIXED_CD or MTM_OUT_HSP_OUTCOME therefore
		' shows up only when the search runs. Keep both entries and their shared checkbox and
		' combo names in step. If one is removed or renamed, the other half of the condition is
		' left on its own.
		CONTROLS_004 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk184MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_LCT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb185MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk184MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_OUTCOME_CD IN (SELECT OUT_HSP_OUTCOME_CD FROM MTM_OUT_HSP_OUTCOME WHERE FIXED_CD = '3')", "Search_Normal_DeathLct",
				New clsMSRSearchInp.clsLinkControls("cmb185MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk187MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte188MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte190MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk191MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb192MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk194MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.AFTER_OPE_DEATH_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb195MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		' This is the disease tab. The code ranges (ICD10_CD, ICD9_CD, L_GRP_CD, PLURAL_GRP_CD,
		' CAUSE_GRP_CD and ICDO_FORM_CD) are typed dbNVarChar, so their bounds compare character by
		' character. For example, "C9" sorts after "C18", and "C20.1" sorts after "C20". Range
		' inputs therefore need the same length and format as the stored codes. DISEASE uses
		' Search_Like: the txt control holds the text and the lik control, of kind cLIKE, supplies
		' the match kind. The Y/N-style flag rows are dbInt, while DISEASE_OUTCOME_CD and
		' CNR_REG_STATUS_CD are dbNVarChar. DISEASE_DIV is the only row here with an exclude combo.
		CONTROLS_005 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk199MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb200MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb202MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk203MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICD10_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt204MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt206MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk207MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICD9_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt208MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt210MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk211MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt212MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik213MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk214MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_OUTCOME_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb215MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk217MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.L_GRP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt218MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt220MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk221MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.PLURAL_GRP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt222MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt224MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk225MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.CAUSE_GRP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt226MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt228MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk229MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICDO_FORM_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk230MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk232MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk233MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb234MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk235MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_MED_RES_FLG1", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb236MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk237MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_MED_RES_FLG2", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb238MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk239MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DEATH_DISEASE_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb240MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk241MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DEATH_CAUSE_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb242MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk243MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLG", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb244MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk245MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.CNR_REG_STATUS_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb246MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk248MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, "がん登録抽出日", "LORRIRIA_DISEASE.CNR_REG_EXTRACT_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte249MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte251MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime))
		}

		' This is the surgery tab. Most rows use cOPE, but the OPE_DOCTOR_DIV and DOCTOR_CD rows
		' use cOPE_DOCTOR, a separate table code. The anesthesia row matches one combo value
		' against both ANESTHESIA_DIV1 and ANESTHESIA_DIV2 through /SEPARATOR/. PRE_OPE_DAYS and
		' AFTER_OPE_DAYS are typed dbNumeric, while the day counts on the admission, course and
		' emergency tabs are dbInt. ICD9CM_CD, SCORE_CD and L_GRP_CD are text ranges, with the
		' same character-by-character ordering as the disease codes. The supporting-disease code
		' and name repeat the disease-tab pattern on LORRIRIA_OPE columns.
		CONTROLS_006 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk253MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb254MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb256MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk257MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ICD9CM_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt258MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt260MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk261MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.SCORE_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt262MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt264MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk265MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_NM", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt266MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik267MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk268MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.L_GRP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt269MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt271MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk272MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte273MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte275MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk276MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ANESTHESIA_DIV1/SEPARATOR/LORRIRIA_OPE.ANESTHESIA_DIV2", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb277MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk279MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.PRE_OPE_DAYS", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num280MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
				New clsMSRSearchInp.clsLinkControls("num282MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)),
			New clsMSRSearchInp("chk283MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.AFTER_OPE_DAYS", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num284MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
				New clsMSRSearchInp.clsLinkControls("num286MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)),
			New clsMSRSearchInp("chk287MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR, Nothing, "LORRIRIA_OPE_DOCTOR.OPE_DOCTOR_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb288MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk290MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR, "手術医師", "LORRIRIA_OPE_DOCTOR.DOCTOR_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb292MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk294MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.SPT_DISEASE_ICD10_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt295MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt297MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk298MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.SPT_DISEASE_NM", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt299MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik300MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		' This is the treatment tab, on LORRIRIA_CARE. It mirrors the test tab row for row, differing
		' only in table code, column prefix and control names.
		CONTROLS_007 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk302MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.CARE_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb303MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb305MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk306MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.ICD9CM_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt307MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt309MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk310MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.SCORE_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt311MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt313MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk314MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.CARE_NM", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt315MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik316MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk317MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, Nothing, "LORRIRIA_CARE.CARE_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte318MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte320MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime))
		}

		' This is the test tab. It has the same five-row shape as the treatment tab: the division
		' with include and exclude combos, ICD9CM_CD and SCORE_CD text ranges, the name with
		' Search_Like, and a date range. Keep the two arrays aligned when either changes.
		CONTROLS_008 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk322MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.TEST_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb323MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb325MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk326MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.ICD9CM_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt327MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt329MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk330MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.SCORE_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("txt331MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("txt333MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk334MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.TEST_NM", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt335MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik336MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk337MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, Nothing, "LORRIRIA_TEST.TEST_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte338MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte340MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime))
		}

		' This is the birth tab. Rows on the delivery itself use cCB, and rows per newborn
		' (gender, weight, IMMATURE, DEFORMITY, STILLBIRTH) use cCB_CHILD. Gestation uses
		' Search_Range2 with cWEEK over the week and day columns. For example, 36 weeks 5 days to
		' 41 weeks 6 days is entered as 36, 5, 41, 6 across cFROM, cFROM2, cTO and cTO2. The
		' CB_AGE row above it has the same four-input layout but uses cAGE. When one is copied to
		' make the other, both the range type and the column pair must change. NEWBORN_WEIGHT and
		' CHD_COUNT are integer ranges.
		CONTROLS_009 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk342MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte343MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte345MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk346MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CB_AGE/SEPARATOR/LORRIRIA_CB.CB_MONTH_AGE", "Search_Range2", clsMSRSearch.ENUM_RANGE2_TYPE.AGE,
				New clsMSRSearchInp.clsLinkControls("num347MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num349MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num352MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num354MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk356MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.GESTATIONAL_WEEK_COUNT/SEPARATOR/LORRIRIA_CB.GESTATIONAL_DAY_COUNT", "Search_Range2", clsMSRSearch.ENUM_RANGE2_TYPE.WEEK,
				New clsMSRSearchInp.clsLinkControls("num357MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num359MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num362MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num364MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk366MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CHD_COUNT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num367MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num369MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk370MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.CAESAREAN_OPE_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb371MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk373MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.PREMATURE_BIRTH", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb374MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk375MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, Nothing, "LORRIRIA_CB.MISCARRIAGE", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb376MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk378MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.GENDER_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb379MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk381MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.NEWBORN_WEIGHT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num382MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num384MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk385MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.IMMATURE", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb386MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk387MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.DEFORMITY", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb388MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk389MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, Nothing, "LORRIRIA_CB_CHILD.STILLBIRTH", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb390MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		' This is the emergency tab. LEAVING_AGE with LEAVING_MONTH_AGE follows the same
		' four-input cAGE layout as the admission and course age rows. IN_ROOM_DAYS is an integer
		' range.
		CONTROLS_010 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk392MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.IN_METHOD_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb393MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk395MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.ENTERING_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte396MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte398MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk399MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.OUT_METHOD_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb400MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk402MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.LEAVING_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte403MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte405MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk406MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.LEAVING_AGE/SEPARATOR/LORRIRIA_EMERGENCY.LEAVING_MONTH_AGE", "Search_Range2", clsMSRSearch.ENUM_RANGE2_TYPE.AGE,
				New clsMSRSearchInp.clsLinkControls("num407MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num409MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num412MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num414MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbInt)),
			New clsMSRSearchInp("chk416MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.SEVERE_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb417MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk419MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, Nothing, "LORRIRIA_EMERGENCY.IN_ROOM_DAYS", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("num420MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbInt),
				New clsMSRSearchInp.clsLinkControls("num422MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbInt))
		}

		' This is the record-lending tab. LORRIRIA_LENDITM rows use cLENDITM_RECORD and LORRIRIA_LEND rows
		' use cLEND_RECORD. CONTROLS_012 filters the same LORRIRIA_LEND columns (LENDAIM_CD, LCT_CD,
		' ISSUE_DT, EXPECTBACK_DT, BACK_DT, BORROWER_DIV, BORROWER_CD, BORROWER_NM, SLIP_CD) under
		' cLEND_SUMMARY. Only the table code and control names tell the two tabs apart, so a row
		' copied between them needs both changed. A borrower can be matched by code through a
		' combo, or by name with Search_Like. SLIP_CD is a masked text range compared as a string.
		CONTROLS_011 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk424MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_RECEIPT_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte425MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte427MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk428MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_MNGSTATUS_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb429MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb431MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk432MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_KEEPLCT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb433MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb435MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk436MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, Nothing, "LORRIRIA_LENDITM.RECORD_ARG_STATUS_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb437MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb439MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk440MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR, "受領者", "LORRIRIA_LENDITM.RECORD_RECIPIENT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb442MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk445MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb446MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb448MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk449MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb450MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk452MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte453MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte455MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk456MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte457MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte459MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk460MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte461MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte463MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk464MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb465MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk467MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb469MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk471MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt472MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik473MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk474MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk475MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk477MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		' This is the summary-lending tab. Its LORRIRIA_LENDITM columns are the SUMMARY_ counterparts
		' of the RECORD_ columns in CONTROLS_011, under cLENDITM_SUMMARY. It adds
		' SUMMARY_APPROVAL_DT and has no recipient-code row of its own. The LORRIRIA_LEND rows repeat
		' CONTROLS_011 with cLEND_SUMMARY, so changes to the shared lending columns have to be
		' made in both arrays. The tab page tpg478MSR010C010 gets its caption from setTabName with
		' cSummary, and tpg423MSR010C010 gets cLendAim, after InitializeComponent.
		CONTROLS_012 = New clsMSRSearchInp() {
			New clsMSRSearchInp("chk479MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_RECEIPT_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte480MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte482MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk483MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb484MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb486MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk487MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_KEEPLCT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb488MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb490MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk491MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, "受領者", "LORRIRIA_LENDITM.SUMMARY_MAKER_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb493MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk495MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU, Nothing, "LORRIRIA_LENDITM.SUMMARY_APPROVAL_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte496MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte498MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk500MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.LENDAIM_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb501MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("cmb503MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk504MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.LCT_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb505MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk507MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.ISSUE_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte508MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte510MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk511MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.EXPECTBACK_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte512MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte514MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk515MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.BACK_DT", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("dte516MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
				New clsMSRSearchInp.clsLinkControls("dte518MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)),
			New clsMSRSearchInp("chk519MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.BORROWER_DIV", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb520MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk522MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, "借用者氏名", "LORRIRIA_LEND.BORROWER_CD", "Search_Normal",
				New clsMSRSearchInp.clsLinkControls("cmb524MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk526MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.BORROWER_NM", "Search_Like",
				New clsMSRSearchInp.clsLinkControls("txt527MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("lik528MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)),
			New clsMSRSearchInp("chk529MSR010C010", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C, Nothing, "LORRIRIA_LEND.SLIP_CD", "Search_Range",
				New clsMSRSearchInp.clsLinkControls("msk530MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
				New clsMSRSearchInp.clsLinkControls("msk532MSR010C010", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar))
		}

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化を追加します。

		'___________________________________________________
		'' その他の設定
		'___________________________________________________
		Me.setTabName(Me.tpg423MSR010C010, TELREMEX.clsConst.Enum_Lenditem.MedicalRecord,
		              Me.tpg478MSR010C010, TELREMEX.clsConst.Enum_Lenditem.Summary)

	End Sub ' New

End Class
