Partial Public Class MSR010C030
    Inherits MSR000C030

    '''-----------------------------------------------------------------------------------------------
    ''' <summary>
    '''   (クラス)   MSR010C030
    '''              Designer部
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me._SearchTableCd = clsMSRCOMMON.Enum_Tbl_CD.cELSE

        ReDim CONTROLS_001(11 - 1)
        ''''' chk002MSR010C030 
        CONTROLS_001(0) = New clsMSRSearchInp("chk002MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_LCT_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb003MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk002MSR010C030           
        CONTROLS_001(1) = New clsMSRSearchInp("chk002MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Nothing, "LORRIRIA_CH.END_OUTCOME_CD IN (SELECT OUT_HSP_OUTCOME_CD FROM MTM_OUT_HSP_OUTCOME WHERE FIXED_CD = '3')", "Search_Normal_DeathLct",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb003MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk005MSR010C030     
        CONTROLS_001(2) = New clsMSRSearchInp("chk005MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte006MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte008MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk009MSR010C030 
        CONTROLS_001(3) = New clsMSRSearchInp("chk009MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_AGE/SEPARATOR/LORRIRIA_DEATH.DEATH_MONTH_AGE", "Search_Range2",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("num010MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num012MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num015MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num017MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk019MSR010C030
        CONTROLS_001(4) = New clsMSRSearchInp("chk019MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_DIV", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb020MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk022MSR010C030 
        CONTROLS_001(5) = New clsMSRSearchInp("chk022MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.AFTER_OPE_DEATH_DIV", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb023MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk025MSR010C030 
        CONTROLS_001(6) = New clsMSRSearchInp("chk025MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.AUTOPSY_CHK", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb026MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk028MSR010C030  
        CONTROLS_001(7) = New clsMSRSearchInp("chk028MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.AUTOPSY_NO", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt029MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt031MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk032MSR010C030  
        CONTROLS_001(8) = New clsMSRSearchInp("chk032MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_DISEASE1_CD/SEPARATOR/LORRIRIA_DEATH.DEATH_DISEASE2_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt033MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt035MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk036MSR010C030 
        CONTROLS_001(9) = New clsMSRSearchInp("chk036MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_DISEASE1/SEPARATOR/LORRIRIA_DEATH.DEATH_DISEASE2", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt037MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik038MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk039MSR010C030  
        CONTROLS_001(10) = New clsMSRSearchInp("chk039MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH, Nothing, "LORRIRIA_DEATH.DEATH_REMARKS", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt040MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik041MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ReDim CONTROLS_002(24 - 1)
        ''''' chk044MSR010C030 
        CONTROLS_002(0) = New clsMSRSearchInp("chk044MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_DIV", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb045MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("cmb047MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk048MSR010C030
        CONTROLS_002(1) = New clsMSRSearchInp("chk048MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICD10_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt049MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt051MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk052MSR010C030
        CONTROLS_002(2) = New clsMSRSearchInp("chk052MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICD9_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt053MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt055MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk056MSR010C030
        CONTROLS_002(3) = New clsMSRSearchInp("chk056MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt057MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik058MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk059MSR010C030
        CONTROLS_002(4) = New clsMSRSearchInp("chk059MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_OUTCOME_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb060MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk062MSR010C030  
        CONTROLS_002(5) = New clsMSRSearchInp("chk062MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_MNG_NO", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("msk063MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("msk065MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk066MSR010C030  
        CONTROLS_002(6) = New clsMSRSearchInp("chk066MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.L_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt067MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt069MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk070MSR010C030  
        CONTROLS_002(7) = New clsMSRSearchInp("chk070MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.M_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt071MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt073MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk074MSR010C030  
        CONTROLS_002(8) = New clsMSRSearchInp("chk074MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.GRP300_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt075MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt077MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk078MSR010C030      
        CONTROLS_002(9) = New clsMSRSearchInp("chk078MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.A_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt079MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt081MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk082MSR010C030      
        CONTROLS_002(10) = New clsMSRSearchInp("chk082MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.B_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt083MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt085MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk086MSR010C030    
        CONTROLS_002(11) = New clsMSRSearchInp("chk086MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.C_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt087MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt089MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk090MSR010C030
        CONTROLS_002(12) = New clsMSRSearchInp("chk090MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.PLURAL_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt091MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt093MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk094MSR010C030    
        CONTROLS_002(13) = New clsMSRSearchInp("chk094MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.CAUSE_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt095MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt097MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk098MSR010C030    
        CONTROLS_002(14) = New clsMSRSearchInp("chk098MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICDO_FORM_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("msk099MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("msk101MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk102MSR010C030      
        CONTROLS_002(15) = New clsMSRSearchInp("chk102MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ICDO_FORM_NM", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt103MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik104MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk105MSR010C030
        CONTROLS_002(16) = New clsMSRSearchInp("chk105MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.HSP_CHANCE_DISEASE_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb106MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk107MSR010C030 
        CONTROLS_002(17) = New clsMSRSearchInp("chk107MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_MED_RES_FLG1", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb108MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk109MSR010C030   
        CONTROLS_002(18) = New clsMSRSearchInp("chk109MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DISEASE_MED_RES_FLG2", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb110MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk111MSR010C030 
        CONTROLS_002(19) = New clsMSRSearchInp("chk111MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.HSP_DISEASE_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb112MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk113MSR010C030 
        CONTROLS_002(20) = New clsMSRSearchInp("chk113MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.AFTER_HSP_DISEASE_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb114MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk115MSR010C030 
        CONTROLS_002(21) = New clsMSRSearchInp("chk115MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DEATH_DISEASE_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb116MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk117MSR010C030 
        CONTROLS_002(22) = New clsMSRSearchInp("chk117MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DEATH_CAUSE_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb118MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk119MSR010C030      
        CONTROLS_002(23) = New clsMSRSearchInp("chk119MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DIRECT_DEATH_DISEASE_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb120MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ReDim CONTROLS_003(10 - 1)
        ''''' chk122MSR010C030 
        CONTROLS_003(0) = New clsMSRSearchInp("chk122MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.CNR_REG_STATUS_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb123MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk125MSR010C030
        CONTROLS_003(1) = New clsMSRSearchInp("chk125MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, "がん登録抽出日", "LORRIRIA_DISEASE.CNR_REG_EXTRACT_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte126MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                              New clsMSRSearchInp.clsLinkControls("dte128MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk129MSR010C030 
        CONTROLS_003(2) = New clsMSRSearchInp("chk129MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.REMARKS1", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt130MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik131MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("cmb132MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk133MSR010C030 
        CONTROLS_003(3) = New clsMSRSearchInp("chk133MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.REMARKS2", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt134MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik135MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("cmb136MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk137MSR010C030 
        CONTROLS_003(4) = New clsMSRSearchInp("chk137MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DIAGNOSIS_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte138MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte140MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk141MSR010C030 
        CONTROLS_003(5) = New clsMSRSearchInp("chk141MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.ONSET_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte142MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte144MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk145MSR010C030 
        CONTROLS_003(6) = New clsMSRSearchInp("chk145MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.END_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte146MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte148MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk149MSR010C030   
        CONTROLS_003(7) = New clsMSRSearchInp("chk149MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.LASTUPD_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte150MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte152MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk153MSR010C030
        CONTROLS_003(8) = New clsMSRSearchInp("chk153MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.DATA_CAPTURE_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte154MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte156MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk157MSR010C030 
        CONTROLS_003(9) = New clsMSRSearchInp("chk157MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE, Nothing, "LORRIRIA_DISEASE.NEW_REG_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte158MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte160MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )


        ReDim CONTROLS_004(21 - 1)
        ''''' chk162MSR010C030 
        CONTROLS_004(0) = New clsMSRSearchInp("chk162MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_DIV", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb163MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("cmb165MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )
        ''''' chk166MSR010C030 
        CONTROLS_004(1) = New clsMSRSearchInp("chk166MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.PLAN_EMERGENCY_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb167MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )
        ''''' chk169MSR010C030 
        CONTROLS_004(2) = New clsMSRSearchInp("chk169MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.TIME_OUT_FLG", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb170MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )
        ''''' chk171MSR010C030 
        CONTROLS_004(3) = New clsMSRSearchInp("chk171MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ICD9CM_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt172MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt174MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk175MSR010C030 
        CONTROLS_004(4) = New clsMSRSearchInp("chk175MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.SCORE_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt176MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt178MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk179MSR010C030
        CONTROLS_004(5) = New clsMSRSearchInp("chk179MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_NM", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt180MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik181MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk182MSR010C030   
        CONTROLS_004(6) = New clsMSRSearchInp("chk182MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.MNG_DIV", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb183MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )
        ''''' chk185MSR010C030 
        CONTROLS_004(7) = New clsMSRSearchInp("chk185MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.MNG_NO", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("msk186MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("msk188MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk189MSR010C030 
        CONTROLS_004(8) = New clsMSRSearchInp("chk189MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.L_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt190MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt192MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk193MSR010C030 
        CONTROLS_004(9) = New clsMSRSearchInp("chk193MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.M_GRP_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt194MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt196MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk197MSR010C030 
        CONTROLS_004(10) = New clsMSRSearchInp("chk197MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.HSP_OPE_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt198MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk199MSR010C030    
        CONTROLS_004(11) = New clsMSRSearchInp("chk199MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte200MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte202MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk203MSR010C030 
        CONTROLS_004(12) = New clsMSRSearchInp("chk203MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_AGE/SEPARATOR/LORRIRIA_OPE.OPE_MONTH_AGE", "Search_Range2",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("num204MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num206MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM2, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num209MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num211MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO2, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )
        ''''' chk213MSR010C030     
        CONTROLS_004(13) = New clsMSRSearchInp("chk213MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, "手術時日齢", "LORRIRIA_OPE.OPE_DAY_AGE", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("num214MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNumeric),
                                            New clsMSRSearchInp.clsLinkControls("num216MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNumeric)}
                                            )

        ''''' chk217MSR010C030 
        CONTROLS_004(14) = New clsMSRSearchInp("chk217MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ASA_PS_GRP_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb218MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk220MSR010C030 
        CONTROLS_004(15) = New clsMSRSearchInp("chk220MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ANESTHESIA_DIV1/SEPARATOR/LORRIRIA_OPE.ANESTHESIA_DIV2", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb221MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk223MSR010C030 
        CONTROLS_004(16) = New clsMSRSearchInp("chk223MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.AFTER_OPE_CMPC_CHK", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb224MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk226MSR010C030   
        CONTROLS_004(17) = New clsMSRSearchInp("chk226MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.PRE_OPE_DAYS", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("num227MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("num229MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk230MSR010C030    
        CONTROLS_004(18) = New clsMSRSearchInp("chk230MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.AFTER_OPE_DAYS", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("num231MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("num233MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk234MSR010C030    
        CONTROLS_004(19) = New clsMSRSearchInp("chk234MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR, Nothing, "LORRIRIA_OPE_DOCTOR.OPE_DOCTOR_DIV", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb235MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk237MSR010C030 
        CONTROLS_004(20) = New clsMSRSearchInp("chk237MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR, "手術医師", "LORRIRIA_OPE_DOCTOR.DOCTOR_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb239MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ReDim CONTROLS_005(11 - 1)
        ''''' chk242MSR010C030    
        CONTROLS_005(0) = New clsMSRSearchInp("chk242MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.SPT_DISEASE_ICD10_CD", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt243MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("txt245MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk246MSR010C030 
        CONTROLS_005(1) = New clsMSRSearchInp("chk246MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.SPT_DISEASE_NM", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt247MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik248MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk269MSR010C030 
        CONTROLS_005(2) = New clsMSRSearchInp("chk269MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_COUNT_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb270MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk272MSR010C030 
        CONTROLS_005(3) = New clsMSRSearchInp("chk272MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.OPE_PART_CD", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb273MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk275MSR010C030     
        CONTROLS_005(4) = New clsMSRSearchInp("chk275MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ASST_DIV1", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb276MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk278MSR010C030    
        CONTROLS_005(5) = New clsMSRSearchInp("chk278MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.ASST_DIV2", "Search_Normal",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("cmb279MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk249MSR010C030   
        CONTROLS_005(6) = New clsMSRSearchInp("chk249MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.REMARKS1", "Search_Like",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("txt250MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNORMAL, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("lik251MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cLIKE, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("cmb252MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cNOT, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk253MSR010C030     
        CONTROLS_005(7) = New clsMSRSearchInp("chk253MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.REMARKS2", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("num254MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                            New clsMSRSearchInp.clsLinkControls("num256MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbNVarChar)}
                                            )

        ''''' chk257MSR010C030 
        CONTROLS_005(8) = New clsMSRSearchInp("chk257MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.LASTUPD_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                                  {New clsMSRSearchInp.clsLinkControls("dte258MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                                New clsMSRSearchInp.clsLinkControls("dte260MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                              )
        ''''' chk261MSR010C030 
        CONTROLS_005(9) = New clsMSRSearchInp("chk261MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.DATA_CAPTURE_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte262MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte264MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )

        ''''' chk265MSR010C030 
        CONTROLS_005(10) = New clsMSRSearchInp("chk265MSR010C030", clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, Nothing, "LORRIRIA_OPE.NEW_REG_DT", "Search_Range",
                                              New clsMSRSearchInp.clsLinkControls() _
                                              {New clsMSRSearchInp.clsLinkControls("dte266MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cFROM, TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                            New clsMSRSearchInp.clsLinkControls("dte268MSR010C030", clsMSRSearch.ENUM_SQL_CTYPE.cTO, TELREMEX.clsDB.Enum_dbType.dbDateTime)}
                                            )


        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

End Class
