Imports TELREMEX

Partial Public Class MSR010C020
    Inherits MSR.MSR000C020

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "検索条件"
    Private CONTROLS_001() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            new clsMSRSearchInp("chk002MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, Nothing , "QUAVOTEC_BASICINFO.PATIENT_NO", "Search_Range" _
                                    , New clsMSRSearchInp.clsLinkControls() { _
                                          New clsMSRSearchInp.clsLinkControls("msk003MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                        , New clsMSRSearchInp.clsLinkControls("msk005MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                    } _
            ) _
           ,New clsMSRSearchInp("chk006MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.PATIENT_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_NM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_NM" _
                                 ,"Search_PatientNm" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt007MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik008MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk009MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.PATIENT_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS1_KNM/SEPARATOR/QUAVOTEC_BASICINFO.PREVIOUS2_KNM" _
                                 ,"Search_PatientNm" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt010MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik011MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk012MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.GENDER_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb013MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk015MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.BIRTH_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte016MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte018MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk019MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.BLOODTYPE_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb020MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk022MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.RH_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb023MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk025MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.BLOOD_TRAN_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb026MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk027MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,"関連患者","QUAVOTEC_BASICINFO.RELATION_PATIENT_NO" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk029MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk031MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.NATIONALITY_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb032MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk034MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb035MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk037MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.DOMICILE_ADDRESS" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt038MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik039MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb040MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk041MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.SMOKING_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb042MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk043MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.DRINKING_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb044MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk045MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.PREGNANCY_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb046MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk047MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.CB_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb048MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk049MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.REMARKS" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt050MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik051MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb052MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk053MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.FIRSTHSPVST_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte054MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte056MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk057MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.LASTHSPVST_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte058MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte060MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk061MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.LASTDEPT_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb062MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb064MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk065MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.LASTLEFTHSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte066MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte068MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk069MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.LASTUPD_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte070MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte072MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk073MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.DATA_CAPTURE_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte074MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte076MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk077MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO,Nothing,"QUAVOTEC_BASICINFO.NEW_REG_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte078MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte080MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
        } '項目と条件の配列初期化

    Private CONTROLS_002() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk082MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_HISTORY_NO" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num083MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num085MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk086MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.BYOREKI_NO" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk087MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk089MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk090MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.DEPT_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb091MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb093MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk094MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.WARD_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb095MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk097MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"医師(代表)","LORRIRIA_HSP.DOCTOR_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb099MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk101MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_CNL_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb102MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb104MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk105MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.PLAN_EMERGENCY_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb106MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk108MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.TIME_OUT_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb109MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk110MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.TAKE_AMBULANCE_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb111MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk113MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_AIM_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb114MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk116MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FORM_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb117MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk119MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte120MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte122MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk123MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_TIME" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk124MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk126MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk127MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_AGE/SEPARATOR/LORRIRIA_HSP.HSP_MONTH_AGE" _
                                 ,"Search_Range2" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num128MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num130MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num133MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO   , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num135MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO2  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk137MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.OUT_HSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte138MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte140MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk141MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.OUT_HSP_TIME" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk142MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk144MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk145MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.OUT_HSP_AGE/SEPARATOR/LORRIRIA_HSP.OUT_HSP_MONTH_AGE" _
                                 ,"Search_Range2" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num146MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num148MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num151MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO   , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num153MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO2  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk155MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.OUT_HSP_DAY_AGE" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num156MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num158MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk159MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.OUT_HSP_CNL_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb160MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb162MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk163MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.OUT_HSP_OUTCOME_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb164MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb166MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk167MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_DAYS" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num168MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num170MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
        }

    Private CONTROLS_003() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk172MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.READMISSION_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb173MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk174MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.LAST_SELF_OTHER_HSP_DIV" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb175MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk177MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.LAST_OUT_HSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte178MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte180MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk181MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.DISEASE_READMISSION_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb182MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk183MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.SAME_DISEASE_LAST_HSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte184MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte186MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk187MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.CHANGE_DEPT_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb188MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk190MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HOLD_DEPT_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb191MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk193MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.CLINICAL_TRIAL_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb194MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk196MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_INFECTION_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb197MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk199MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.TOTAL_MED_COST" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num200MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric) _
                                      , New clsMSRSearchInp.clsLinkControls("num202MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNumeric) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk203MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.DPC_NO" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt204MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk205MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.REMARKS" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt206MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik207MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb208MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk209MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FREEITEM{0}" _
                                 ,"Search_Normal_Item" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb210MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk212MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FREEITEM{0}" _
                                 ,"Search_Normal_Item" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb213MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk215MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FREEITEM{0}" _
                                 ,"Search_Normal_Item" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb216MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk218MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FREEITEM{0}" _
                                 ,"Search_Normal_Item" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb219MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk221MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FREEITEM{0}" _
                                 ,"Search_Normal_Item" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb222MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk224MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.HSP_FREEITEM{0}" _
                                 ,"Search_Normal_Item" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb225MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk227MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.EXCLUDE_STATISTICS_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb228MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk229MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.LASTUPD_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte230MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte232MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk233MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.DATA_CAPTURE_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte234MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte236MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk237MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"LORRIRIA_HSP.NEW_REG_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte238MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte240MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
        }

    Private CONTROLS_004() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk242MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.CH_NO" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num243MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num245MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk246MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.HSP_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb247MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk248MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.MAIN_DPM_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb249MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk250MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.OUT_HSP_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb251MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk252MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.BYOREKI_NO" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk253MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk255MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk256MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"DEPT_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_CH.DEPT_CD IN (SELECT DEPT_CD FROM MTM_DEPT WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb257MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb259MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk260MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.DEPT_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb261MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb263MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk264MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD,Nothing,"LORRIRIA_WARD.MAIN_WARD_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb265MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk266MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD,Nothing,"WARD_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_WARD.WARD_CD IN (SELECT WARD_CD FROM MTM_WARD WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb267MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk269MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.WARD_CD" _
                                 ,"Search_Normal_Null" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb270MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk269MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD,Nothing,"LORRIRIA_WARD.WARD_CD" _
                                 ,"Search_Normal_NotNull" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb270MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk272MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR,Nothing,"LORRIRIA_DOCTOR.MAIN_DOCTOR_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb273MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk274MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR,Nothing,"LORRIRIA_DOCTOR.DOCTOR_DIV" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb275MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk277MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"医師","LORRIRIA_CH.DOCTOR_CD" _
                                 ,"Search_Normal_Null" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb279MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk277MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR,"医師","LORRIRIA_DOCTOR.DOCTOR_CD" _
                                 ,"Search_Normal_NotNull" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb279MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk281MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR,Nothing,"STAFFDIV_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_DOCTOR.DOCTOR_CD IN (SELECT STAFF_CD FROM XTM_STAFF WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb282MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk284MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.START_CNL_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb285MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb287MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk288MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.START_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte289MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte291MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk292MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.START_TIME" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk293MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk295MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk296MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.START_AGE/SEPARATOR/LORRIRIA_CH.START_MONTH_AGE" _
                                 ,"Search_Range2" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num297MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num299MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num302MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO   , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num304MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO2  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk306MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.START_DAY_AGE" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num307MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num309MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk310MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.END_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte311MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte313MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk314MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.END_TIME" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk315MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk317MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk318MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE" _
                                 ,"Search_Range2" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num319MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num321MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num324MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO   , clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num326MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO2  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk328MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.END_DAY_AGE" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num329MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num331MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk332MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.END_CNL_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb333MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk335MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.END_OUTCOME_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb336MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk338MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.HSP_DAYS" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num339MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num341MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk342MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.COMMENT" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt343MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik344MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb345MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
        }

    Private CONTROLS_005() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk347MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.PLAN_EMERGENCY_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb348MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk350MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.TIME_OUT_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb351MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk352MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.TAKE_AMBULANCE_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb353MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk355MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.HSP_AIM_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb356MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk358MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.HSP_FORM_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb359MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk361MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.READMISSION_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb362MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk363MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb364MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk366MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.LAST_OUT_HSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte367MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte369MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk370MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.DISEASE_READMISSION_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb371MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk372MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte373MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte375MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk376MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.TOTAL_MED_COST" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num377MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric) _
                                      , New clsMSRSearchInp.clsLinkControls("num379MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNumeric) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk380MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.BLOOD_TRAN_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb381MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk383MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.OPE_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb384MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk386MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.CLINICAL_TRIAL_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb387MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk389MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.HSP_INFECTION_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb390MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk392MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.OTHER_DEPT_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb393MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk395MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.FIRST_DIAGNOSIS_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte396MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte398MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk399MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.ZIP_CD" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("msk400MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("msk402MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk403MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.ADDRESS_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt404MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik405MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk406MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.TELNUMBER" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt407MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("txt409MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk410MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"AREA_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_CH.AREA_CD IN (SELECT AREA_CD FROM MTM_AREA WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb411MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb413MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk414MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.AREA_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb415MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb417MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
        }

    Private CONTROLS_006() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk419MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INTRODUCTION_CHK" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb420MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk421MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"MED_AGENCY_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_CH.INTRODUCED_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb422MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk424MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"紹介元医療機関","LORRIRIA_CH.INTRODUCED_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb426MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk428MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"紹介元医療機関名","LORRIRIA_CH.INTRODUCED_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt429MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik430MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk431MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"紹介元医師名","LORRIRIA_CH.INTRODUCED_DOCTOR_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt432MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik433MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk434MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"MED_AGENCY_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_CH.REFERENCE_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb435MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk437MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"紹介先医療機関","LORRIRIA_CH.REFERENCE_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb439MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk441MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"紹介先医療機関名","LORRIRIA_CH.REFERENCE_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt442MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik443MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk444MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"紹介先医師名","LORRIRIA_CH.REFERENCE_DOCTOR_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt445MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik446MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk447MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INSURANCE_CD1/SEPARATOR/LORRIRIA_CH.INSURANCE_CD2/SEPARATOR/LORRIRIA_CH.INSURANCE_CD3" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb448MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk450MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INFECTION1" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb451MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk453MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INFECTION2" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb454MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk456MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INFECTION3" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb457MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk459MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INFECTION4" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb460MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk462MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INFECTION5" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb463MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk465MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.INFECTION6" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb466MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk468MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.OTHER_INFECTION" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt469MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik470MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk471MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.ALLERGY1/SEPARATOR/LORRIRIA_CH.ALLERGY2/SEPARATOR/LORRIRIA_CH.ALLERGY3/SEPARATOR/LORRIRIA_CH.ALLERGY4/SEPARATOR/LORRIRIA_CH.ALLERGY5/SEPARATOR/LORRIRIA_CH.ALLERGY6" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb472MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk474MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.OTHER_ALLERGY" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt475MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik476MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk477MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.CURRENT_JOB_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb478MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk480MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.PAST_JOB_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb481MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk483MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.REMARKS" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt484MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik485MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("cmb486MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNOT  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
        }

    Private CONTROLS_007() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk488MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.DISEASE_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num489MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num491MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk492MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.OPE_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num493MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num495MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk496MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.CARE_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num497MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num499MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk500MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.TEST_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num501MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num503MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk504MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.ASST_ITM1_COUNT" _
                                 ,"Search_Count" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb505MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk506MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.ASST_ITM2_COUNT" _
                                 ,"Search_Count" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb507MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk508MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.CB_COUNT" _
                                 ,"Search_Count" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb509MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk510MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.EMERGENCY_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num511MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbInt) _
                                      , New clsMSRSearchInp.clsLinkControls("num513MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbInt) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk514MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.MED_COST_COUNT" _
                                 ,"Search_Count" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb515MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk516MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.PATH_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num517MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric) _
                                      , New clsMSRSearchInp.clsLinkControls("num519MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNumeric) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk520MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.CNR_REG_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num521MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric) _
                                      , New clsMSRSearchInp.clsLinkControls("num523MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNumeric) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk524MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,"がん登録予定数","LORRIRIA_CH.CNR_REG_EXPECTED_COUNT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("num525MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbNumeric) _
                                      , New clsMSRSearchInp.clsLinkControls("num527MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbNumeric) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk528MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.REG_STATUS_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb529MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk531MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.REG_FINISHED_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte532MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte534MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk535MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.REG_PERSON_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb537MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk539MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.EXCLUDE_STATISTICS_FLG" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb540MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbInt) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk541MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.LASTUPD_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte542MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte544MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk545MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.DATA_CAPTURE_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte546MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte548MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk549MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH,Nothing,"LORRIRIA_CH.NEW_REG_DT" _
                                 ,"Search_Range" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("dte550MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cFROM, clsDB.Enum_dbType.dbDateTime) _
                                      , New clsMSRSearchInp.clsLinkControls("dte552MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cTO  , clsDB.Enum_dbType.dbDateTime) _
                                  } _
           ) _
        }

    Private CONTROLS_008() As clsMSRSearchInp = New clsMSRSearchInp() _
    {
            New clsMSRSearchInp("chk559MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"MED_AGENCY_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_HSP.INTRODUCED_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb560MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk562MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"紹介元医療機関","LORRIRIA_HSP.INTRODUCED_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb564MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk566MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"紹介元医療機関名","LORRIRIA_HSP.INTRODUCED_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt567MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik568MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk569MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"紹介元医師名","LORRIRIA_HSP.INTRODUCED_DOCTOR_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt570MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik571MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk572MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,Nothing,"MED_AGENCY_GRP_CD" _
                                 ,"Search_Normal" _
                                 ,"LORRIRIA_HSP.REFERENCE_CD IN (SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE {0})" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb573MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk575MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"紹介先医療機関","LORRIRIA_HSP.REFERENCE_CD" _
                                 ,"Search_Normal" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("cmb577MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                    } _
           ) _
           ,New clsMSRSearchInp("chk579MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"紹介先医療機関名","LORRIRIA_HSP.REFERENCE_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt580MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik581MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
           ,New clsMSRSearchInp("chk582MSR010C020", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP,"紹介先医師名","LORRIRIA_HSP.REFERENCE_DOCTOR_NM" _
                                 ,"Search_Like" _
                                 ,New clsMSRSearchInp.clsLinkControls() { _
                                        New clsMSRSearchInp.clsLinkControls("txt583MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, clsDB.Enum_dbType.dbNVarChar) _
                                      , New clsMSRSearchInp.clsLinkControls("lik584MSR010C020",clsMSRSearch.ENUM_SQL_CTYPE.cLIKE  , clsDB.Enum_dbType.dbNVarChar) _
                                  } _
           ) _
        }
#End Region
End Class
