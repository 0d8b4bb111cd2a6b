''' <summary>
''' Gathers, as compile-time string constants, the SQL text for reading, inserting, updating and
''' deleting LORRIRIA_DPC rows and for the yearly item-definition reads, plus the parameter and
''' column names that go with them. Each statement is built by concatenating the prm constants into
''' its text, so the placeholder a caller binds and the name inside the SQL come from one
''' definition. The itm constants name result columns as the SELECTs return them, so fields can be
''' looked up by name instead of by position. The class holds no state and runs nothing: callers
''' pick a statement, bind its parameters by these names and execute it themselves.
''' </summary>
Public NotInheritable Class sqlLORRIRIA_DPC
    ''' <summary>
    ''' The values 1 to 5 line up by year with the five strSqlSelDPCItemInfo constants. Nothing in
    ''' this class maps a value to its text, so a new year needs both a member here and a matching
    ''' constant, kept in the same order.
    ''' </summary>
    Public Enum Enum_SqlNo
        ''' <summary>
        ''' Zero is the value an unassigned variable of this enum type holds, so it can stand for
        ''' "no query chosen" without any explicit initialisation.
        ''' </summary>
        sqlNull = 0
        ''' <summary>
        ''' Each item-definition query LEFT JOINs the _ASST table on S_ITM_CD. An item with no _ASST
        ''' row still returns, with INPUT_FLG null. An item with several _ASST rows comes back once
        ''' per match. None of these queries takes parameters.
        ''' </summary>
        sqlSelDPCItemInfo2006 = 1
        sqlSelDPCItemInfo2008 = 2
        ''' <summary>
        ''' The numbering follows the year in two-year steps, so a value equals (year − 2004) / 2.
        ''' For example, (2010 − 2004) / 2 = 3 and (2014 − 2004) / 2 = 5.
        ''' </summary>
        sqlSelDPCItemInfo2010 = 3
        sqlSelDPCItemInfo2012 = 4
        sqlSelDPCItemInfo2014 = 5
    End Enum

#Region "LORRIRIA_DPC"
    '**************************************
    ' LORRIRIA_DPC 定数
    '**************************************
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Bound only as a value in strSqlInsDPCInfo. None of the WHERE clauses filters on it, so rows
    ''' that differ only in HSP_HISTORY_NO share one key for the select, update and delete
    ''' statements.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmHSP_DT As String = "@HSP_DT"
    Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
    ''' <summary>
    ''' Key parameter in the four-column match. In the UPDATE it must carry the department the row
    ''' holds before the change.
    ''' </summary>
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    ''' <summary>
    ''' Present in every filtered statement. It is also one of only two filters in
    ''' strSqlSelDPC_Plus_ModelYear, which returns all of a patient's rows for one model year
    ''' whatever their dates or departments.
    ''' </summary>
    Public Const prmMODEL_YEAR As String = "@MODEL_YEAR"
    Public Const prmDPC_001 As String = "@DPC_001"
    Public Const prmDPC_002 As String = "@DPC_002"
    Public Const prmDPC_003 As String = "@DPC_003"
    Public Const prmDPC_004 As String = "@DPC_004"
    Public Const prmDPC_005 As String = "@DPC_005"
    Public Const prmDPC_006 As String = "@DPC_006"
    Public Const prmDPC_007 As String = "@DPC_007"
    Public Const prmDPC_008 As String = "@DPC_008"
    Public Const prmDPC_009 As String = "@DPC_009"
    Public Const prmDPC_010 As String = "@DPC_010"
    Public Const prmDPC_011 As String = "@DPC_011"
    Public Const prmDPC_012 As String = "@DPC_012"
    Public Const prmDPC_013 As String = "@DPC_013"
    Public Const prmDPC_014 As String = "@DPC_014"
    Public Const prmDPC_015 As String = "@DPC_015"
    Public Const prmDPC_016 As String = "@DPC_016"
    Public Const prmDPC_017 As String = "@DPC_017"
    Public Const prmDPC_018 As String = "@DPC_018"
    Public Const prmDPC_019 As String = "@DPC_019"
    Public Const prmDPC_020 As String = "@DPC_020"
    Public Const prmDPC_021 As String = "@DPC_021"
    Public Const prmDPC_022 As String = "@DPC_022"
    Public Const prmDPC_023 As String = "@DPC_023"
    Public Const prmDPC_024 As String = "@DPC_024"
    Public Const prmDPC_025 As String = "@DPC_025"
    Public Const prmDPC_026 As String = "@DPC_026"
    Public Const prmDPC_027 As String = "@DPC_027"
    Public Const prmDPC_028 As String = "@DPC_028"
    Public Const prmDPC_029 As String = "@DPC_029"
    Public Const prmDPC_030 As String = "@DPC_030"
    Public Const prmDPC_031 As String = "@DPC_031"
    Public Const prmDPC_032 As String = "@DPC_032"
    Public Const prmDPC_033 As String = "@DPC_033"
    Public Const prmDPC_034 As String = "@DPC_034"
    Public Const prmDPC_035 As String = "@DPC_035"
    Public Const prmDPC_036 As String = "@DPC_036"
    Public Const prmDPC_037 As String = "@DPC_037"
    Public Const prmDPC_038 As String = "@DPC_038"
    Public Const prmDPC_039 As String = "@DPC_039"
    Public Const prmDPC_040 As String = "@DPC_040"
    Public Const prmDPC_041 As String = "@DPC_041"
    Public Const prmDPC_042 As String = "@DPC_042"
    Public Const prmDPC_043 As String = "@DPC_043"
    Public Const prmDPC_044 As String = "@DPC_044"
    Public Const prmDPC_045 As String = "@DPC_045"
    Public Const prmDPC_046 As String = "@DPC_046"
    Public Const prmDPC_047 As String = "@DPC_047"
    Public Const prmDPC_048 As String = "@DPC_048"
    Public Const prmDPC_049 As String = "@DPC_049"
    Public Const prmDPC_050 As String = "@DPC_050"
    Public Const prmDPC_051 As String = "@DPC_051"
    Public Const prmDPC_052 As String = "@DPC_052"
    Public Const prmDPC_053 As String = "@DPC_053"
    Public Const prmDPC_054 As String = "@DPC_054"
    Public Const prmDPC_055 As String = "@DPC_055"
    Public Const prmDPC_056 As String = "@DPC_056"
    Public Const prmDPC_057 As String = "@DPC_057"
    Public Const prmDPC_058 As String = "@DPC_058"
    Public Const prmDPC_059 As String = "@DPC_059"
    Public Const prmDPC_060 As String = "@DPC_060"
    Public Const prmDPC_061 As String = "@DPC_061"
    Public Const prmDPC_062 As String = "@DPC_062"
    Public Const prmDPC_063 As String = "@DPC_063"
    Public Const prmDPC_064 As String = "@DPC_064"
    Public Const prmDPC_065 As String = "@DPC_065"
    Public Const prmDPC_066 As String = "@DPC_066"
    Public Const prmDPC_067 As String = "@DPC_067"
    Public Const prmDPC_068 As String = "@DPC_068"
    Public Const prmDPC_069 As String = "@DPC_069"
    Public Const prmDPC_070 As String = "@DPC_070"
    Public Const prmDPC_071 As String = "@DPC_071"
    Public Const prmDPC_072 As String = "@DPC_072"
    Public Const prmDPC_073 As String = "@DPC_073"
    Public Const prmDPC_074 As String = "@DPC_074"
    Public Const prmDPC_075 As String = "@DPC_075"
    Public Const prmDPC_076 As String = "@DPC_076"
    Public Const prmDPC_077 As String = "@DPC_077"
    Public Const prmDPC_078 As String = "@DPC_078"
    Public Const prmDPC_079 As String = "@DPC_079"
    Public Const prmDPC_080 As String = "@DPC_080"
    Public Const prmDPC_081 As String = "@DPC_081"
    Public Const prmDPC_082 As String = "@DPC_082"
    Public Const prmDPC_083 As String = "@DPC_083"
    Public Const prmDPC_084 As String = "@DPC_084"
    Public Const prmDPC_085 As String = "@DPC_085"
    Public Const prmDPC_086 As String = "@DPC_086"
    Public Const prmDPC_087 As String = "@DPC_087"
    Public Const prmDPC_088 As String = "@DPC_088"
    Public Const prmDPC_089 As String = "@DPC_089"
    Public Const prmDPC_090 As String = "@DPC_090"
    Public Const prmDPC_091 As String = "@DPC_091"
    Public Const prmDPC_092 As String = "@DPC_092"
    Public Const prmDPC_093 As String = "@DPC_093"
    Public Const prmDPC_094 As String = "@DPC_094"
    Public Const prmDPC_095 As String = "@DPC_095"
    Public Const prmDPC_096 As String = "@DPC_096"
    Public Const prmDPC_097 As String = "@DPC_097"
    Public Const prmDPC_098 As String = "@DPC_098"
    Public Const prmDPC_099 As String = "@DPC_099"
    ''' <summary>
    ''' Last of the hundred. A DPC_101 would mean adding a column and a placeholder at matching
    ''' positions in the INSERT, and the column to each of the four full-row SELECT lists.
    ''' </summary>
    Public Const prmDPC_100 As String = "@DPC_100"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    ''' <summary>
    ''' Bound by both the INSERT and the UPDATE under this one name. It needs no UPD_ twin because
    ''' LASTUPDUSER_CD is never matched in a WHERE clause.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' Its value comes entirely from the caller. None of these statements asks the database for the
    ''' current time, so LASTUPD_DT records whatever the caller binds.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    Public Const prmUPD_PATIENT_NO As String = "@UPD_PATIENT_NO"
    Public Const prmUPD_HSP_HISTORY_NO As String = "@UPD_HSP_HISTORY_NO"
    Public Const prmUPD_HSP_DT As String = "@UPD_HSP_DT"
    ''' <summary>
    ''' OUT_HSP_DT is written on every UPDATE, so a caller that means to keep it must bind its
    ''' current value rather than leave it empty.
    ''' </summary>
    Public Const prmUPD_OUT_HSP_DT As String = "@UPD_OUT_HSP_DT"
    ''' <summary>
    ''' Changing the department also changes which MTM_DEPT row the joined queries attach, since
    ''' they join on DEPT_CD.
    ''' </summary>
    Public Const prmUPD_DEPT_CD As String = "@UPD_DEPT_CD"
    ''' <summary>
    ''' A row updated to a new model year drops out of strSqlSelDPC_Plus_ModelYear results for the
    ''' old year and appears under the new one.
    ''' </summary>
    Public Const prmUPD_MODEL_YEAR As String = "@UPD_MODEL_YEAR"

    '**************************************
    ' LORRIRIA_DPC 項目定数
    '**************************************
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' These names match the unqualified result column names. The A. and B. prefixes in the joined
    ''' SELECTs do not become part of the returned names, so the same constant works for the plain
    ''' and the joined queries.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>
    ''' In strSqlSelDPC_Plus_ModelYear this column is returned but plays no part in the ordering, so
    ''' two rows with the same history number come back in no defined date order.
    ''' </summary>
    Public Const itmHSP_DT As String = "HSP_DT"
    ''' <summary>
    ''' Written by both the INSERT and the UPDATE, but never used to match rows, so it can change
    ''' freely without affecting any lookup key.
    ''' </summary>
    Public Const itmOUT_HSP_DT As String = "OUT_HSP_DT"
    ''' <summary>
    ''' Join key to MTM_DEPT in both joined queries. sqlSelect_Dpc_Plus ends right after "ON
    ''' A.DEPT_CD = B.DEPT_CD" with no trailing space, so any clause appended to it must begin with
    ''' a space.
    ''' </summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"
    ''' <summary>
    ''' strSqlSelDPC_Plus_ModelYear both filters on MODEL_YEAR and sorts by it second. Because the
    ''' filter pins it to one value, that secondary sort never reorders rows, and HSP_HISTORY_NO
    ''' DESC alone decides the order. Rows with history numbers 1, 2 and 3 return as 3, 2, 1.
    ''' </summary>
    Public Const itmMODEL_YEAR As String = "MODEL_YEAR"
    ''' <summary>
    ''' By position, the full-row SELECTs return PATIENT_NO through MODEL_YEAR at ordinals 0 to 5,
    ''' so DPC_nnn sits at ordinal 5 + nnn. DPC_001 is at 6 and DPC_050 at 55.
    ''' </summary>
    Public Const itmDPC_001 As String = "DPC_001"
    Public Const itmDPC_002 As String = "DPC_002"
    Public Const itmDPC_003 As String = "DPC_003"
    Public Const itmDPC_004 As String = "DPC_004"
    Public Const itmDPC_005 As String = "DPC_005"
    Public Const itmDPC_006 As String = "DPC_006"
    Public Const itmDPC_007 As String = "DPC_007"
    Public Const itmDPC_008 As String = "DPC_008"
    Public Const itmDPC_009 As String = "DPC_009"
    Public Const itmDPC_010 As String = "DPC_010"
    Public Const itmDPC_011 As String = "DPC_011"
    Public Const itmDPC_012 As String = "DPC_012"
    Public Const itmDPC_013 As String = "DPC_013"
    Public Const itmDPC_014 As String = "DPC_014"
    Public Const itmDPC_015 As String = "DPC_015"
    Public Const itmDPC_016 As String = "DPC_016"
    Public Const itmDPC_017 As String = "DPC_017"
    Public Const itmDPC_018 As String = "DPC_018"
    Public Const itmDPC_019 As String = "DPC_019"
    Public Const itmDPC_020 As String = "DPC_020"
    Public Const itmDPC_021 As String = "DPC_021"
    Public Const itmDPC_022 As String = "DPC_022"
    Public Const itmDPC_023 As String = "DPC_023"
    Public Const itmDPC_024 As String = "DPC_024"
    Public Const itmDPC_025 As String = "DPC_025"
    Public Const itmDPC_026 As String = "DPC_026"
    Public Const itmDPC_027 As String = "DPC_027"
    Public Const itmDPC_028 As String = "DPC_028"
    Public Const itmDPC_029 As String = "DPC_029"
    Public Const itmDPC_030 As String = "DPC_030"
    Public Const itmDPC_031 As String = "DPC_031"
    Public Const itmDPC_032 As String = "DPC_032"
    Public Const itmDPC_033 As String = "DPC_033"
    Public Const itmDPC_034 As String = "DPC_034"
    Public Const itmDPC_035 As String = "DPC_035"
    Public Const itmDPC_036 As String = "DPC_036"
    Public Const itmDPC_037 As String = "DPC_037"
    Public Const itmDPC_038 As String = "DPC_038"
    Public Const itmDPC_039 As String = "DPC_039"
    Public Const itmDPC_040 As String = "DPC_040"
    Public Const itmDPC_041 As String = "DPC_041"
    Public Const itmDPC_042 As String = "DPC_042"
    Public Const itmDPC_043 As String = "DPC_043"
    Public Const itmDPC_044 As String = "DPC_044"
    Public Const itmDPC_045 As String = "DPC_045"
    Public Const itmDPC_046 As String = "DPC_046"
    Public Const itmDPC_047 As String = "DPC_047"
    Public Const itmDPC_048 As String = "DPC_048"
    Public Const itmDPC_049 As String = "DPC_049"
    Public Const itmDPC_050 As String = "DPC_050"
    Public Const itmDPC_051 As String = "DPC_051"
    Public Const itmDPC_052 As String = "DPC_052"
    Public Const itmDPC_053 As String = "DPC_053"
    Public Const itmDPC_054 As String = "DPC_054"
    Public Const itmDPC_055 As String = "DPC_055"
    Public Const itmDPC_056 As String = "DPC_056"
    Public Const itmDPC_057 As String = "DPC_057"
    Public Const itmDPC_058 As String = "DPC_058"
    Public Const itmDPC_059 As String = "DPC_059"
    Public Const itmDPC_060 As String = "DPC_060"
    Public Const itmDPC_061 As String = "DPC_061"
    Public Const itmDPC_062 As String = "DPC_062"
    Public Const itmDPC_063 As String = "DPC_063"
    Public Const itmDPC_064 As String = "DPC_064"
    Public Const itmDPC_065 As String = "DPC_065"
    Public Const itmDPC_066 As String = "DPC_066"
    Public Const itmDPC_067 As String = "DPC_067"
    Public Const itmDPC_068 As String = "DPC_068"
    Public Const itmDPC_069 As String = "DPC_069"
    Public Const itmDPC_070 As String = "DPC_070"
    Public Const itmDPC_071 As String = "DPC_071"
    Public Const itmDPC_072 As String = "DPC_072"
    Public Const itmDPC_073 As String = "DPC_073"
    Public Const itmDPC_074 As String = "DPC_074"
    Public Const itmDPC_075 As String = "DPC_075"
    Public Const itmDPC_076 As String = "DPC_076"
    Public Const itmDPC_077 As String = "DPC_077"
    Public Const itmDPC_078 As String = "DPC_078"
    Public Const itmDPC_079 As String = "DPC_079"
    Public Const itmDPC_080 As String = "DPC_080"
    Public Const itmDPC_081 As String = "DPC_081"
    Public Const itmDPC_082 As String = "DPC_082"
    Public Const itmDPC_083 As String = "DPC_083"
    Public Const itmDPC_084 As String = "DPC_084"
    Public Const itmDPC_085 As String = "DPC_085"
    Public Const itmDPC_086 As String = "DPC_086"
    Public Const itmDPC_087 As String = "DPC_087"
    Public Const itmDPC_088 As String = "DPC_088"
    Public Const itmDPC_089 As String = "DPC_089"
    Public Const itmDPC_090 As String = "DPC_090"
    Public Const itmDPC_091 As String = "DPC_091"
    Public Const itmDPC_092 As String = "DPC_092"
    Public Const itmDPC_093 As String = "DPC_093"
    Public Const itmDPC_094 As String = "DPC_094"
    Public Const itmDPC_095 As String = "DPC_095"
    Public Const itmDPC_096 As String = "DPC_096"
    Public Const itmDPC_097 As String = "DPC_097"
    Public Const itmDPC_098 As String = "DPC_098"
    Public Const itmDPC_099 As String = "DPC_099"
    ''' <summary>
    ''' Ordinal 105, the last of the 106 leading columns (6 key and header columns plus 100 DPC
    ''' columns) that every full-row SELECT here returns in this order.
    ''' </summary>
    Public Const itmDPC_100 As String = "DPC_100"
    ''' <summary>
    ''' Every LORRIRIA_DPC SELECT reads this column, yet neither the INSERT nor the UPDATE writes it. A
    ''' row added by strSqlInsDPCInfo gets whatever the table itself supplies for it.
    ''' </summary>
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' Ordinal 108, the final column of sqlSelect_Dpc and strSqlSelDPCInfo, which therefore return
    ''' 109 columns.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' DEPT_NM and the other MTM_DEPT columns are filled only by the two queries that LEFT JOIN
    ''' MTM_DEPT. When a row's DEPT_CD has no MTM_DEPT entry, these come back null while the LORRIRIA_DPC
    ''' columns still return.
    ''' </summary>
    Public Const itmDEPT_NM As String = "DEPT_NM"
    ''' <summary>
    ''' In the joined queries the MTM_DEPT columns follow LASTUPD_DT, so DEPT_NM is at ordinal 109
    ''' and DEPT_RNM at 110.
    ''' </summary>
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    Public Const itmDEPT_RESPONSIBLE_PERSON As String = "DEPT_RESPONSIBLE_PERSON"
    ''' <summary>
    ''' Ordinal 112. Like the other MTM_DEPT columns, it is null for a row whose DEPT_CD matches no
    ''' department.
    ''' </summary>
    Public Const itmDEPT_GRP_CD As String = "DEPT_GRP_CD"
    ''' <summary>
    ''' Ordinal 113, the last of 114 columns in the joined queries. Neither joined query filters on
    ''' this flag, so rows come back whatever its value, and any hiding is left to whoever reads the
    ''' result.
    ''' </summary>
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"

    '**************************************
    ' LORRIRIA_DPC SELECT文
    '**************************************
    ''' <summary>
    ''' DPC項目定義(2006)取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' 無し
    ''' </remarks>
    Public Const strSqlSelDPCItemInfo2006 As String = _
            "SELECT MTM_DPC2006_ITM.L_ITM_CD, MTM_DPC2006_ITM.S_ITM_CD, MTM_DPC2006_ITM.CONTENT" & _
                ", MTM_DPC2006_ITM.ASST_FLG, " & _
                " MTM_DPC2006_ASST.INPUT_FLG " & _
            "FROM MTM_DPC2006_ITM LEFT JOIN MTM_DPC2006_ASST" & _
            " ON MTM_DPC2006_ITM.S_ITM_CD = MTM_DPC2006_ASST.S_ITM_CD " & _
            "ORDER BY MTM_DPC2006_ITM.S_ITM_CD"


    ''' <summary>
    ''' DPC項目定義(2008)取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' 無し
    ''' </remarks>
    Public Const strSqlSelDPCItemInfo2008 As String = _
            "SELECT MTM_DPC2008_ITM.L_ITM_CD, MTM_DPC2008_ITM.S_ITM_CD, MTM_DPC2008_ITM.CONTENT" & _
                ", MTM_DPC2008_ITM.ASST_FLG, " & _
                " MTM_DPC2008_ASST.INPUT_FLG " & _
            "FROM MTM_DPC2008_ITM LEFT JOIN MTM_DPC2008_ASST" & _
            " ON MTM_DPC2008_ITM.S_ITM_CD = MTM_DPC2008_ASST.S_ITM_CD " & _
            "ORDER BY MTM_DPC2008_ITM.S_ITM_CD"

    ''' <summary>
    ''' DPC項目定義(2010)取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' 無し
    ''' </remarks>
    Public Const strSqlSelDPCItemInfo2010 As String = _
            "SELECT MTM_DPC2010_ITM.L_ITM_CD, MTM_DPC2010_ITM.S_ITM_CD, MTM_DPC2010_ITM.CONTENT" & _
                ", MTM_DPC2010_ITM.ASST_FLG, " & _
                " MTM_DPC2010_ASST.INPUT_FLG " & _
            "FROM MTM_DPC2010_ITM LEFT JOIN MTM_DPC2010_ASST" & _
            " ON MTM_DPC2010_ITM.S_ITM_CD = MTM_DPC2010_ASST.S_ITM_CD " & _
            "ORDER BY MTM_DPC2010_ITM.S_ITM_CD"

    ''' <summary>
    ''' DPC項目定義(2012)取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' 無し
    ''' </remarks>
    Public Const strSqlSelDPCItemInfo2012 As String = _
            "SELECT MTM_DPC2012_ITM.L_ITM_CD, MTM_DPC2012_ITM.S_ITM_CD, MTM_DPC2012_ITM.CONTENT" & _
                ", MTM_DPC2012_ITM.ASST_FLG, " & _
                " MTM_DPC2012_ASST.INPUT_FLG " & _
            "FROM MTM_DPC2012_ITM LEFT JOIN MTM_DPC2012_ASST" & _
            " ON MTM_DPC2012_ITM.S_ITM_CD = MTM_DPC2012_ASST.S_ITM_CD " & _
            "ORDER BY MTM_DPC2012_ITM.S_ITM_CD"

    ''' <summary>
    ''' DPC項目定義(2014)取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' 無し
    ''' </remarks>
    Public Const strSqlSelDPCItemInfo2014 As String = _
            "SELECT MTM_DPC2014_ITM.L_ITM_CD, MTM_DPC2014_ITM.S_ITM_CD, MTM_DPC2014_ITM.CONTENT" & _
                ", MTM_DPC2014_ITM.ASST_FLG, " & _
                " MTM_DPC2014_ASST.INPUT_FLG " & _
            "FROM MTM_DPC2014_ITM LEFT JOIN MTM_DPC2014_ASST" & _
            " ON MTM_DPC2014_ITM.S_ITM_CD = MTM_DPC2014_ASST.S_ITM_CD " & _
            "ORDER BY MTM_DPC2014_ITM.S_ITM_CD"

    ''' <summary>
    ''' An unfiltered read of every LORRIRIA_DPC column. The text ends with a space after the table name,
    ''' so a WHERE or ORDER BY clause can be appended directly. Its column order matches
    ''' strSqlSelDPCInfo and the first part of the joined queries, so reads by position line up
    ''' across them.
    ''' </summary>
    Public Const sqlSelect_Dpc As String = _
        "SELECT PATIENT_NO, HSP_HISTORY_NO, HSP_DT, OUT_HSP_DT, DEPT_CD, MODEL_YEAR, " & _
            " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " & _
            " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " & _
            " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " & _
            " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " & _
            " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " & _
            " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " & _
            " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " & _
            " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " & _
            " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " & _
            " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " & _
            " DATA_CAPTURE_DT, LASTUPDUSER_CD, LASTUPD_DT " & _
        "FROM LORRIRIA_DPC "

    ''' <summary>
    ''' DPC情報取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' 無し
    ''' </remarks>
    Public Const sqlSelect_Dpc_Plus As String = _
        "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.HSP_DT, A.OUT_HSP_DT, A.DEPT_CD, A.MODEL_YEAR, " & _
            " A.DPC_001, A.DPC_002, A.DPC_003, A.DPC_004, A.DPC_005, A.DPC_006, A.DPC_007, A.DPC_008, A.DPC_009, A.DPC_010, " & _
            " A.DPC_011, A.DPC_012, A.DPC_013, A.DPC_014, A.DPC_015, A.DPC_016, A.DPC_017, A.DPC_018, A.DPC_019, A.DPC_020, " & _
            " A.DPC_021, A.DPC_022, A.DPC_023, A.DPC_024, A.DPC_025, A.DPC_026, A.DPC_027, A.DPC_028, A.DPC_029, A.DPC_030, " & _
            " A.DPC_031, A.DPC_032, A.DPC_033, A.DPC_034, A.DPC_035, A.DPC_036, A.DPC_037, A.DPC_038, A.DPC_039, A.DPC_040, " & _
            " A.DPC_041, A.DPC_042, A.DPC_043, A.DPC_044, A.DPC_045, A.DPC_046, A.DPC_047, A.DPC_048, A.DPC_049, A.DPC_050, " & _
            " A.DPC_051, A.DPC_052, A.DPC_053, A.DPC_054, A.DPC_055, A.DPC_056, A.DPC_057, A.DPC_058, A.DPC_059, A.DPC_060, " & _
            " A.DPC_061, A.DPC_062, A.DPC_063, A.DPC_064, A.DPC_065, A.DPC_066, A.DPC_067, A.DPC_068, A.DPC_069, A.DPC_070, " & _
            " A.DPC_071, A.DPC_072, A.DPC_073, A.DPC_074, A.DPC_075, A.DPC_076, A.DPC_077, A.DPC_078, A.DPC_079, A.DPC_080, " & _
            " A.DPC_081, A.DPC_082, A.DPC_083, A.DPC_084, A.DPC_085, A.DPC_086, A.DPC_087, A.DPC_088, A.DPC_089, A.DPC_090, " & _
            " A.DPC_091, A.DPC_092, A.DPC_093, A.DPC_094, A.DPC_095, A.DPC_096, A.DPC_097, A.DPC_098, A.DPC_099, A.DPC_100, " & _
            " A.DATA_CAPTURE_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
            " B.DEPT_NM, " & _
            "B.DEPT_RNM, " & _
            "B.DEPT_RESPONSIBLE_PERSON, " & _
            "B.DEPT_GRP_CD, " & _
            "B.NONDSP_FLG " & _
        "FROM LORRIRIA_DPC AS A " & _
        "LEFT JOIN MTM_DEPT AS B " & _
            "ON A.DEPT_CD = B.DEPT_CD"

    ''' <summary>
    ''' DPC情報取得用SELECT文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' @PATIENT_NO: 患者番号
    ''' @HSP_DT: 入院日
    ''' @DEPT_CD: 診療科コード
    ''' @MODEL_YEAR: 適用年度
    ''' </remarks>
    Public Const strSqlSelDPCInfo As String = _
        "SELECT PATIENT_NO, HSP_HISTORY_NO, HSP_DT, OUT_HSP_DT, DEPT_CD, MODEL_YEAR, " & _
            " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " & _
            " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " & _
            " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " & _
            " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " & _
            " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " & _
            " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " & _
            " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " & _
            " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " & _
            " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " & _
            " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " & _
            " DATA_CAPTURE_DT, LASTUPDUSER_CD, LASTUPD_DT " & _
        "FROM LORRIRIA_DPC " & _
        " WHERE PATIENT_NO = " & prmPATIENT_NO & _
        "   AND HSP_DT = " & prmHSP_DT & _
        "   AND DEPT_CD = " & prmDEPT_CD & _
        "   AND MODEL_YEAR = " & prmMODEL_YEAR


    ''' <summary>
    ''' DPC情報取得用SELECT文(適用年度)
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' @PATIENT_NO: 患者番号
    ''' @MODEL_YEAR: 適用年度
    ''' </remarks>
    Public Const strSqlSelDPC_Plus_ModelYear As String = _
        "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.HSP_DT, A.OUT_HSP_DT, A.DEPT_CD, A.MODEL_YEAR, " & _
            " A.DPC_001, A.DPC_002, A.DPC_003, A.DPC_004, A.DPC_005, A.DPC_006, A.DPC_007, A.DPC_008, A.DPC_009, A.DPC_010, " & _
            " A.DPC_011, A.DPC_012, A.DPC_013, A.DPC_014, A.DPC_015, A.DPC_016, A.DPC_017, A.DPC_018, A.DPC_019, A.DPC_020, " & _
            " A.DPC_021, A.DPC_022, A.DPC_023, A.DPC_024, A.DPC_025, A.DPC_026, A.DPC_027, A.DPC_028, A.DPC_029, A.DPC_030, " & _
            " A.DPC_031, A.DPC_032, A.DPC_033, A.DPC_034, A.DPC_035, A.DPC_036, A.DPC_037, A.DPC_038, A.DPC_039, A.DPC_040, " & _
            " A.DPC_041, A.DPC_042, A.DPC_043, A.DPC_044, A.DPC_045, A.DPC_046, A.DPC_047, A.DPC_048, A.DPC_049, A.DPC_050, " & _
            " A.DPC_051, A.DPC_052, A.DPC_053, A.DPC_054, A.DPC_055, A.DPC_056, A.DPC_057, A.DPC_058, A.DPC_059, A.DPC_060, " & _
            " A.DPC_061, A.DPC_062, A.DPC_063, A.DPC_064, A.DPC_065, A.DPC_066, A.DPC_067, A.DPC_068, A.DPC_069, A.DPC_070, " & _
            " A.DPC_071, A.DPC_072, A.DPC_073, A.DPC_074, A.DPC_075, A.DPC_076, A.DPC_077, A.DPC_078, A.DPC_079, A.DPC_080, " & _
            " A.DPC_081, A.DPC_082, A.DPC_083, A.DPC_084, A.DPC_085, A.DPC_086, A.DPC_087, A.DPC_088, A.DPC_089, A.DPC_090, " & _
            " A.DPC_091, A.DPC_092, A.DPC_093, A.DPC_094, A.DPC_095, A.DPC_096, A.DPC_097, A.DPC_098, A.DPC_099, A.DPC_100, " & _
            " A.DATA_CAPTURE_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
            " B.DEPT_NM, " & _
            "B.DEPT_RNM, " & _
            "B.DEPT_RESPONSIBLE_PERSON, " & _
            "B.DEPT_GRP_CD, " & _
            "B.NONDSP_FLG " & _
        "FROM LORRIRIA_DPC AS A " & _
        "LEFT JOIN MTM_DEPT AS B " & _
            "ON A.DEPT_CD = B.DEPT_CD " & _
        "WHERE A.PATIENT_NO = " & prmPATIENT_NO & _
        "   AND A.MODEL_YEAR = " & prmMODEL_YEAR & _
        " ORDER BY A.HSP_HISTORY_NO DESC, A.MODEL_YEAR"

#End Region

#Region "LORRIRIA_DPC DELETE文"
    '**************************************
    ' LORRIRIA_DPC DELETE文
    '**************************************
    ''' <summary>
    ''' DPC情報削除用DELETE文
    ''' </summary>
    ''' <remarks>
    ''' パラメータは以下
    ''' @PATIENT_NO: 患者番号
    ''' </remarks>
    Public Const strSqlDelDPC_Patient As String = _
        "DELETE FROM LORRIRIA_DPC" & _
        " WHERE PATIENT_NO = " & prmPATIENT_NO

    ''' <summary>
    ''' Matches the same four-column key as strSqlSelDPCInfo and the UPDATE, so all four parameters
    ''' must be bound. Because HSP_HISTORY_NO is not part of that key, two rows differing only in
    ''' history number are both removed. strSqlDelDPC_Patient, by contrast, removes every row for
    ''' the patient across all dates, departments and model years.
    ''' </summary>
    Public Const strSqlDelDPC_Hsp_Dt As String = _
        "DELETE FROM LORRIRIA_DPC" & _
        " WHERE PATIENT_NO = " & prmPATIENT_NO & _
        "   AND HSP_DT = " & prmHSP_DT & _
        "   AND DEPT_CD = " & prmDEPT_CD & _
        "   AND MODEL_YEAR = " & prmMODEL_YEAR
#End Region

#Region "LORRIRIA_DPC INSERT文"
    '**************************************
    ' LORRIRIA_DPC INSERT文
    '**************************************
    ''' <summary>
    ''' DPC情報挿入用INSERT文
    ''' </summary>
    ''' <remarks></remarks>
    Public Const strSqlInsDPCInfo As String = _
        "INSERT INTO LORRIRIA_DPC ( " & _
            " PATIENT_NO, HSP_HISTORY_NO, HSP_DT, OUT_HSP_DT, DEPT_CD, MODEL_YEAR, " & _
            " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " & _
            " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " & _
            " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " & _
            " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " & _
            " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " & _
            " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " & _
            " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " & _
            " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " & _
            " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " & _
            " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " & _
            " LASTUPDUSER_CD, LASTUPD_DT)" & _
        " VALUES (" & prmPATIENT_NO & ", " & prmHSP_HISTORY_NO & ", " & prmHSP_DT & ", " & prmOUT_HSP_DT & ", " & prmDEPT_CD & "," & prmMODEL_YEAR & "," & _
         prmDPC_001 & ", " & prmDPC_002 & ", " & prmDPC_003 & ", " & prmDPC_004 & ", " & prmDPC_005 & ", " & prmDPC_006 & ", " & prmDPC_007 & ", " & prmDPC_008 & ", " & prmDPC_009 & ", " & prmDPC_010 & ", " & _
         prmDPC_011 & ", " & prmDPC_012 & ", " & prmDPC_013 & ", " & prmDPC_014 & ", " & prmDPC_015 & ", " & prmDPC_016 & ", " & prmDPC_017 & ", " & prmDPC_018 & ", " & prmDPC_019 & ", " & prmDPC_020 & ", " & _
         prmDPC_021 & ", " & prmDPC_022 & ", " & prmDPC_023 & ", " & prmDPC_024 & ", " & prmDPC_025 & ", " & prmDPC_026 & ", " & prmDPC_027 & ", " & prmDPC_028 & ", " & prmDPC_029 & ", " & prmDPC_030 & ", " & _
         prmDPC_031 & ", " & prmDPC_032 & ", " & prmDPC_033 & ", " & prmDPC_034 & ", " & prmDPC_035 & ", " & prmDPC_036 & ", " & prmDPC_037 & ", " & prmDPC_038 & ", " & prmDPC_039 & ", " & prmDPC_040 & ", " & _
         prmDPC_041 & ", " & prmDPC_042 & ", " & prmDPC_043 & ", " & prmDPC_044 & ", " & prmDPC_045 & ", " & prmDPC_046 & ", " & prmDPC_047 & ", " & prmDPC_048 & ", " & prmDPC_049 & ", " & prmDPC_050 & ", " & _
         prmDPC_051 & ", " & prmDPC_052 & ", " & prmDPC_053 & ", " & prmDPC_054 & ", " & prmDPC_055 & ", " & prmDPC_056 & ", " & prmDPC_057 & ", " & prmDPC_058 & ", " & prmDPC_059 & ", " & prmDPC_060 & ", " & _
         prmDPC_061 & ", " & prmDPC_062 & ", " & prmDPC_063 & ", " & prmDPC_064 & ", " & prmDPC_065 & ", " & prmDPC_066 & ", " & prmDPC_067 & ", " & prmDPC_068 & ", " & prmDPC_069 & ", " & prmDPC_070 & ", " & _
         prmDPC_071 & ", " & prmDPC_072 & ", " & prmDPC_073 & ", " & prmDPC_074 & ", " & prmDPC_075 & ", " & prmDPC_076 & ", " & prmDPC_077 & ", " & prmDPC_078 & ", " & prmDPC_079 & ", " & prmDPC_080 & ", " & _
         prmDPC_081 & ", " & prmDPC_082 & ", " & prmDPC_083 & ", " & prmDPC_084 & ", " & prmDPC_085 & ", " & prmDPC_086 & ", " & prmDPC_087 & ", " & prmDPC_088 & ", " & prmDPC_089 & ", " & prmDPC_090 & ", " & _
         prmDPC_091 & ", " & prmDPC_092 & ", " & prmDPC_093 & ", " & prmDPC_094 & ", " & prmDPC_095 & ", " & prmDPC_096 & ", " & prmDPC_097 & ", " & prmDPC_098 & ", " & prmDPC_099 & ", " & prmDPC_100 & ", " & _
         prmLASTUPDUSER_CD & ", " & prmLASTUPD_DT & ")"


#End Region

#Region "LORRIRIA_DPC UPDATE文"
    '**************************************
    ' LORRIRIA_DPC UPDATE文
    '**************************************
    Public Const strSqlUpdDPCInfo As String = _
        "UPDATE LORRIRIA_DPC SET " & _
            " HSP_HISTORY_NO = " & prmUPD_HSP_HISTORY_NO & ", " & _
            " HSP_DT = " & prmUPD_HSP_DT & ", " & _
            " OUT_HSP_DT = " & prmUPD_OUT_HSP_DT & ", " & _
            " DEPT_CD = " & prmUPD_DEPT_CD & ", " & _
            " MODEL_YEAR = " & prmUPD_MODEL_YEAR & ", " & _
            " LASTUPDUSER_CD = " & prmLASTUPDUSER_CD & ", " & _
            " LASTUPD_DT = " & prmLASTUPD_DT & _
        " WHERE PATIENT_NO = " & prmPATIENT_NO & _
        "   AND HSP_DT = " & prmHSP_DT & _
        "   AND DEPT_CD = " & prmDEPT_CD & _
        "   AND MODEL_YEAR = " & prmMODEL_YEAR

#End Region

End Class
