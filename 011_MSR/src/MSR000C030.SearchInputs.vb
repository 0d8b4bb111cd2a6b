Option Strict On

Imports TELREMEX
Imports MST
Imports MRP
Imports MRP.MRPCOMMON

Partial Public Class MSR000C030
    Inherits MSR000C020

#Region " コントロールデータ設定 "
    ''' <summary>
    ''' The constructor fills CONTROLS_001, CONTROLS_002 and CONTROLS_003 with the search condition
    ''' definitions for the basic-information, hospital-stay and treatment sections. When the ZALVANO75
    ''' compilation constant is defined, none of these arrays is assigned here and only
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
#If Not ZALVANO75 Then
        '-----------------------------------------------------------------------------------------------
        ' 検索入力コントロールデータ設定（基本情報）
        '-----------------------------------------------------------------------------------------------
        CONTROLS_001 = New clsMSRSearchInp() _
        {
        New clsMSRSearchInp("chk002MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.PATIENT_NO", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("msk003MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("msk005MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk006MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.PATIENT_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_NM", "Search_PatientNm", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("txt007MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("lik008MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk009MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.PATIENT_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_KNM", "Search_PatientNm", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("txt010MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("lik011MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk012MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.GENDER_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb013MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk015MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing, "QUAVOTEC_BASICINFO.BIRTH_DT", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("dte016MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime), _
                                New clsMSRSearchInp.clsLinkControls("dte018MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime) _
                            }) _
        }
        '-----------------------------------------------------------------------------------------------
        ' 検索入力コントロールデータ設定（病歴情報）
        '-----------------------------------------------------------------------------------------------
        CONTROLS_002 = New clsMSRSearchInp() _
        {
        New clsMSRSearchInp("chk020MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.BYOREKI_NO", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("msk021MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("msk023MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk024MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.DEPT_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb025MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb027MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk028MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.WARD_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb029MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk031MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.DOCTOR_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb033MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk035MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HSP_CNL_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb036MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb038MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk039MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HSP_DT", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("dte040MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime), _
                                New clsMSRSearchInp.clsLinkControls("dte042MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime) _
                            }), _
        New clsMSRSearchInp("chk043MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_DT", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("dte044MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime), _
                                New clsMSRSearchInp.clsLinkControls("dte046MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime) _
                            }), _
        New clsMSRSearchInp("chk047MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_AGE/SEPARATOR/LORRIRIA_HSP.OUT_HSP_MONTH_AGE", "Search_Range2", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("num048MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num050MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num053MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num055MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk057MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_CNL_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb058MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb060MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk061MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.OUT_HSP_OUTCOME_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb062MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb064MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk065MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, Nothing, "LORRIRIA_HSP.HSP_DAYS", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("num066MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num068MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt) _
                            }) _
        }
        '-----------------------------------------------------------------------------------------------
        ' 検索入力コントロールデータ設定（診療情報）
        '-----------------------------------------------------------------------------------------------
        CONTROLS_003 = New clsMSRSearchInp() _
        {
        New clsMSRSearchInp("chk070MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.HSP_FLG", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb071MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk072MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.MAIN_DPM_FLG", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb073MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk074MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.OUT_HSP_FLG", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb075MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk076MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.BYOREKI_NO", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("msk077MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("msk079MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk080MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.DEPT_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb081MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb083MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk084MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD, Nothing, "LORRIRIA_WARD.MAIN_WARD_FLG", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb085MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk086MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.WARD_CD", "Search_Normal_Null", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb087MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk086MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD, Nothing, "LORRIRIA_WARD.WARD_CD", "Search_Normal_NotNull", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb087MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk089MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR, Nothing, "LORRIRIA_DOCTOR.MAIN_DOCTOR_FLG", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb090MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk091MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR, Nothing, "LORRIRIA_DOCTOR.DOCTOR_DIV", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb092MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk094MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, "医師", "LORRIRIA_CH.DOCTOR_CD", "Search_Normal_Null", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb096MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk094MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR, "医師", "LORRIRIA_DOCTOR.DOCTOR_CD", "Search_Normal_NotNull", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb096MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk098MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.START_CNL_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb099MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb101MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk102MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.START_DT", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("dte103MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime), _
                                New clsMSRSearchInp.clsLinkControls("dte105MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime) _
                            }), _
        New clsMSRSearchInp("chk106MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_DT", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("dte107MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime), _
                                New clsMSRSearchInp.clsLinkControls("dte109MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime) _
                            }), _
        New clsMSRSearchInp("chk110MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE", "Search_Range2", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("num111MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num113MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num116MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num118MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk120MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_CNL_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb121MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb123MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk124MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_OUTCOME_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb125MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar), _
                                New clsMSRSearchInp.clsLinkControls("cmb127MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk128MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.HSP_DAYS", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("num129MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt), _
                                New clsMSRSearchInp.clsLinkControls("num131MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbInt) _
                            }), _
        New clsMSRSearchInp("chk132MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.REG_STATUS_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb133MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }), _
        New clsMSRSearchInp("chk135MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.REG_FINISHED_DT", "Search_Range", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("dte136MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime), _
                                New clsMSRSearchInp.clsLinkControls("dte138MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, clsDB.Enum_dbType.dbDateTime) _
                            }), _
        New clsMSRSearchInp("chk139MSR000C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, "登録者", "LORRIRIA_CH.REG_PERSON_CD", "Search_Normal", _
                            New clsMSRSearchInp.clsLinkControls() _
                            { _
                                New clsMSRSearchInp.clsLinkControls("cmb141MSR000C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                            }) _
        }

        '-----------------------------------------------------------------------------------------------
#End If
        InitializeComponent()
    End Sub
#End Region

End Class
