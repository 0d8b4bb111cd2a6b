''' <summary>
''' Statements for the saved-set list: listing, counts, saving, deleting, copying, and the ward
''' filter work table.
''' </summary>
Public Class sqlMSR010F010
    ''' <summary>
    ''' Inclusive range for SEARCH_NO. If FROM is greater than TO, no rows are returned.
    ''' </summary>
    Public Const prmSEARCH_NO_FROM As String = "@SEARCH_NO_FROM"
    ''' <summary>
    ''' Upper bound of the same range. BETWEEN includes both ends, so FROM 3 and TO 5 return sets 3,
    ''' 4 and 5, and FROM equal to TO returns at most one set.
    ''' </summary>
    Public Const prmSEARCH_NO_TO As String = "@SEARCH_NO_TO"

    ''' <summary>
    ''' Column names used to read result rows. Each must match a column or alias selected by the
    ''' statement being read.
    ''' </summary>
    Public Const itmSEARCH_NO As String = "SEARCH_NO"
    ''' <summary>
    ''' START_DT and END_DT are read as sqlSel_Info returns them, with no CONVERT applied, unlike
    ''' the text dates of the ward query below.
    ''' </summary>
    Public Const itmSTART_DT As String = "START_DT"
    Public Const itmEND_DT As String = "END_DT"
    Public Const itmPATIENT_NUM As String = "PATIENT_NUM"
    Public Const itmHSP_HISTORY_NUM As String = "HSP_HISTORY_NUM"
    Public Const itmCH_NUM As String = "CH_NUM"
    Public Const itmMAIN_TABLE_CD As String = "MAIN_TABLE_CD"
    ''' <summary>
    ''' The header's own CTRL_CD, separate from the per-row CTRL_CD values that sqlIns_Ctrl writes
    ''' to MTT_SEARCH_CTRL.
    ''' </summary>
    Public Const itmCTRL_CD As String = "CTRL_CD"
    ''' <summary>
    ''' Sets for one user within the number range. There is no ORDER BY, so callers must not rely on
    ''' row order.
    ''' </summary>
    Public Const sqlSel_Info As String = _
                        "SELECT SEARCH_NO," & _
                               "START_DT," & _
                               "END_DT," & _
                               "PATIENT_NUM," & _
                               "HSP_HISTORY_NUM," & _
                               "CH_NUM," & _
                               "MAIN_TABLE_CD," & _
                               "CTRL_CD " & _
                          " FROM MTT_SEARCH_INFO" & _
                         " WHERE USER_CD = @USER_CD" & _
                           "   AND SEARCH_NO BETWEEN @SEARCH_NO_FROM AND @SEARCH_NO_TO"

    ''' <summary>
    ''' Shared WHERE for the four deletes. The leading space is needed because it is appended
    ''' directly after the table name; without it the text would read MTT_SEARCH_INFOWHERE.
    ''' </summary>
    Private Const sqlDelPlus As String = _
                         " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO"

    Public Const sqlDel_Info As String = _
                "DELETE FROM MTT_SEARCH_INFO" & sqlDelPlus
    ''' <summary>
    ''' Removes every result row of the set, whatever its PATIENT_NO, HSP_HISTORY_NO and CH_NO.
    ''' </summary>
    Public Const sqlDel_Result As String = _
                "DELETE FROM MTT_SEARCH_RESULT" & sqlDelPlus
    ''' <summary>
    ''' Removes every control row of the set, whatever its SERIAL_NO.
    ''' </summary>
    Public Const sqlDel_Ctrl As String = _
                "DELETE FROM MTT_SEARCH_CTRL" & sqlDelPlus
    ''' <summary>
    ''' Removes every condition row of the set, whatever its SERIAL_NO.
    ''' </summary>
    Public Const sqlDel_Cnd As String = _
                "DELETE FROM MTT_SEARCH_CND" & sqlDelPlus


    Public Const prmCTRL_CD As String = "@CTRL_CD"
    Public Const prmCTRL_VAL As String = "@CTRL_VAL"
    Public Const sqlIns_Ctrl As String = _
                    "INSERT INTO MTT_SEARCH_CTRL( " & _
                                                  "USER_CD," & _
                                                  "SEARCH_NO," & _
                                                  "SERIAL_NO," & _
                                                  "CTRL_CD," & _
                                                  "CTRL_VAL," & _
                                                  "LASTUPDUSER_CD," & _
                                                  "LASTUPD_DT" & _
                                                ") " & _
                                         "VALUES ( @USER_CD," & _
                                                  "@SEARCH_NO," & _
                                                  "@SERIAL_NO," & _
                                                  "@CTRL_CD," & _
                                                  "@CTRL_VAL," & _
                                                  "@USER_CD," & _
                                                  "@LASTUPD_DT" & _
                                                 ")"


    Public Const prmTABLE_CD As String = "@TABLE_CD"
    Public Const prmSQL_SNT As String = "@SQL_SNT"
    Public Const prmTAB_NM As String = "@TAB_NM"
    Public Const prmITEM_NM As String = "@ITEM_NM"
    Public Const prmSQL_NM As String = "@SQL_NM"
    Public Const prmSQL_PLUS_NM As String = "@SQL_PLUS_NM"

    Public Const sqlIns_Cnd As String = _
                    "INSERT INTO MTT_SEARCH_CND( " & _
                                                  "USER_CD," & _
                                                  "SEARCH_NO," & _
                                                  "SERIAL_NO," & _
                                                  "TABLE_CD," & _
                                                  "SQL_SNT," & _
                                                  "TAB_NM," & _
                                                  "ITEM_NM," & _
                                                  "SQL_NM," & _
                                                  "SQL_PLUS_NM," & _
                                                  "LASTUPDUSER_CD," & _
                                                  "LASTUPD_DT" & _
                                                ") " & _
                                         "VALUES ( @USER_CD," & _
                                                  "@SEARCH_NO," & _
                                                  "@SERIAL_NO," & _
                                                  "@TABLE_CD," & _
                                                  "@SQL_SNT," & _
                                                  "@TAB_NM," & _
                                                  "@ITEM_NM," & _
                                                  "@SQL_NM," & _
                                                  "@SQL_PLUS_NM," & _
                                                  "@USER_CD," & _
                                                  "@LASTUPD_DT" & _
                                                 ")"

    ''' <summary>
    ''' Match the IDX and CNT aliases of sqlSel_ResultCnt.
    ''' </summary>
    Private Const itmIDX As String = "IDX"
    Private Const itmCNT As String = "CNT"
    ''' <summary>
    ''' Holds one row of sqlSel_ResultCnt. IDX 1 is patients, 2 is admissions, 3 is charts.
    ''' </summary>
    Public NotInheritable Class datResultCnt
        ''' <summary>
        ''' Level number taken from the IDX alias. The 0 default never comes from a row, because
        ''' sqlSel_ResultCnt yields only 1, 2 or 3.
        ''' </summary>
        Public IDX As Integer = 0
        ''' <summary>
        ''' Distinct count for that level. Each branch counts the groups of a derived table, so the
        ''' query always gives three rows in IDX order, with 0s for an empty or unknown set. For
        ''' rows (A,0,0), (A,1,0), (A,1,2) and (B,1,3), IDX 1 counts A and B as 2. IDX 2 drops
        ''' (A,0,0) and counts (A,1) and (B,1) as 2. IDX 3 also needs CH_NO &gt; 0 and counts
        ''' (A,1,2) and (B,1,3) as 2.
        ''' </summary>
        Public CNT As Integer = 0
    End Class
    ''' <summary>
    ''' Distinct counts per level for one set. Zero numbers mean "none" and are excluded.
    ''' </summary>
    Public Const sqlSel_ResultCnt As String = _
                        "SELECT 1        AS IDX," & _
                               "COUNT(*) AS CNT " & _
                          " FROM ( SELECT PATIENT_NO" & _
                                  "  FROM MTT_SEARCH_RESULT" & _
                                 " WHERE USER_CD    = @USER_CD" & _
                                   "   AND SEARCH_NO  = @SEARCH_NO" & _
                                   "   AND PATIENT_NO     IS NOT NULL" & _
                              " GROUP BY PATIENT_NO ) AS B" & _
                         " UNION ALL" & _
                        " SELECT 2        AS IDX," & _
                               "COUNT(*) AS CNT " & _
                          " FROM ( SELECT PATIENT_NO," & _
                                        "HSP_HISTORY_NO" & _
                                  "  FROM MTT_SEARCH_RESULT" & _
                                 " WHERE USER_CD    = @USER_CD" & _
                                   "   AND SEARCH_NO  = @SEARCH_NO" & _
                                   "   AND PATIENT_NO     IS NOT NULL" & _
                                   "   AND HSP_HISTORY_NO > 0 " & _
                              " GROUP BY PATIENT_NO," & _
                                        "HSP_HISTORY_NO ) AS H" & _
                         " UNION ALL" & _
                        " SELECT 3        AS IDX," & _
                               "COUNT(*) AS CNT " & _
                          " FROM ( SELECT PATIENT_NO," & _
                                        "HSP_HISTORY_NO," & _
                                        "CH_NO" & _
                                  "  FROM MTT_SEARCH_RESULT" & _
                                 " WHERE USER_CD    = @USER_CD" & _
                                   "   AND SEARCH_NO  = @SEARCH_NO" & _
                                   "   AND PATIENT_NO     IS NOT NULL" & _
                                   "   AND HSP_HISTORY_NO > 0 " & _
                                   "   AND CH_NO          > 0 " & _
                              " GROUP BY PATIENT_NO," & _
                                        "HSP_HISTORY_NO," & _
                                        "CH_NO ) AS C" & _
                     " ORDER BY IDX"

    Public Const prmSTART_DT As String = "@START_DT"
    Public Const prmEND_DT As String = "@END_DT"
    Public Const prmPATIENT_NUM As String = "@PATIENT_NUM"
    Public Const prmHSP_NUM As String = "@HSP_NUM"
    Public Const prmCH_NUM As String = "@CH_NUM"
    Public Const prmMAIN_TABLE_CD As String = "@MAIN_TABLE_CD"
    Public Const prmCND_NM As String = "@CND_NM"
    ''' <summary>
    ''' Same text as prmCTRL_CD; here it fills the header's CTRL_CD column.
    ''' </summary>
    Public Const prmCTRL_CD_I As String = "@CTRL_CD"
    Public Const sqlIns_Info As String = _
                "INSERT INTO MTT_SEARCH_INFO ( " & _
                                                "USER_CD," & _
                                                "SEARCH_NO," & _
                                                "START_DT," & _
                                                "END_DT," & _
                                                "PATIENT_NUM," & _
                                                "HSP_HISTORY_NUM," & _
                                                "CH_NUM," & _
                                                "MAIN_TABLE_CD," & _
                                                "CND_NM," & _
                                                "CTRL_CD," & _
                                                "LASTUPDUSER_CD," & _
                                                "LASTUPD_DT" & _
                                             ") " & _
                                       "VALUES ( @USER_CD," & _
                                                "@SEARCH_NO," & _
                                                "@START_DT," & _
                                                "@END_DT," & _
                                                "@PATIENT_NUM," & _
                                                "@HSP_NUM," & _
                                                "@CH_NUM," & _
                                                "@MAIN_TABLE_CD," & _
                                                "@CND_NM," & _
                                                "@CTRL_CD," & _
                                                "@USER_CD," & _
                                                "@LASTUPD_DT" & _
                                               ")"


    Public Const prmSEARCH_NO_MST As String = "@SEARCH_NO_MST"
    Public Const sqlCopy_Result As String = _
                "INSERT INTO MTT_SEARCH_RESULT ( " & _
                                                "USER_CD," & _
                                                "SEARCH_NO," & _
                                                "PATIENT_NO," & _
                                                "HSP_HISTORY_NO," & _
                                                "CH_NO," & _
                                                "SERIAL_NO," & _
                                                "LASTUPDUSER_CD," & _
                                                "LASTUPD_DT" & _
                                              ") " & _
                                        "SELECT USER_CD," & _
                                               "@SEARCH_NO_MST," & _
                                               "PATIENT_NO," & _
                                               "HSP_HISTORY_NO," & _
                                               "CH_NO," & _
                                               "SERIAL_NO," & _
                                               "USER_CD," & _
                                               "@LASTUPD_DT" & _
                                          " FROM MTT_SEARCH_RESULT" & _
                                         " WHERE USER_CD   =@USER_CD" & _
                                           "   AND SEARCH_NO =@SEARCH_NO"

    ''' <summary>
    ''' Copies the set header including TITLE and EXPLANATION.
    ''' </summary>
    Public Const sqlCopy_Info As String = _
                "INSERT INTO MTT_SEARCH_INFO ( " & _
                                                "USER_CD," & _
                                                "SEARCH_NO," & _
                                                "START_DT," & _
                                                "END_DT," & _
                                                "PATIENT_NUM," & _
                                                "HSP_HISTORY_NUM," & _
                                                "CH_NUM," & _
                                                "MAIN_TABLE_CD," & _
                                                "CND_NM," & _
                                                "CTRL_CD," & _
                                                "TITLE," & _
                                                "EXPLANATION," & _
                                                "LASTUPDUSER_CD," & _
                                                "LASTUPD_DT" & _
                                             ") " & _
                                      "SELECT  USER_CD," & _
                                              "@SEARCH_NO_MST," & _
                                              "START_DT," & _
                                              "END_DT," & _
                                              "PATIENT_NUM," & _
                                              "HSP_HISTORY_NUM," & _
                                              "CH_NUM," & _
                                              "MAIN_TABLE_CD," & _
                                              "CND_NM," & _
                                              "CTRL_CD," & _
                                              "TITLE," & _
                                              "EXPLANATION," & _
                                              "USER_CD," & _
                                              "@LASTUPD_DT" & _
                                         " FROM MTT_SEARCH_INFO" & _
                                        " WHERE USER_CD   =@USER_CD" & _
                                          "   AND SEARCH_NO =@SEARCH_NO"


    ''' <summary>
    ''' Copies the set's conditions with their original SERIAL_NO values.
    ''' </summary>
    Public Const sqlCopy_Cnd As String = _
                "INSERT INTO MTT_SEARCH_CND ( " & _
                                                "USER_CD," & _
                                                "SEARCH_NO," & _
                                                "SERIAL_NO," & _
                                                "TABLE_CD," & _
                                                "SQL_SNT," & _
                                                "TAB_NM," & _
                                                "ITEM_NM," & _
                                                "SQL_NM," & _
                                                "SQL_PLUS_NM," & _
                                                "LASTUPDUSER_CD," & _
                                                "LASTUPD_DT" & _
                                             ") " & _
                                      "SELECT USER_CD," & _
                                              "@SEARCH_NO_MST," & _
                                              "SERIAL_NO," & _
                                              "TABLE_CD," & _
                                              "SQL_SNT," & _
                                              "TAB_NM," & _
                                              "ITEM_NM," & _
                                              "SQL_NM," & _
                                              "SQL_PLUS_NM," & _
                                              "USER_CD," & _
                                              "@LASTUPD_DT" & _
                                         " FROM MTT_SEARCH_CND" & _
                                        " WHERE USER_CD   =@USER_CD" & _
                                          "   AND SEARCH_NO =@SEARCH_NO"
    ''' <summary>
    ''' One ward row from sqlSel_MSR010C0110_WARD. The date fields are text because the query
    ''' converts them with style 111 (yyyy/mm/dd).
    ''' </summary>
    Public NotInheritable Class datMSR010C0110_WARD
        ''' <summary>
        ''' Patient key kept as text, matching the PATIENT_NO column of the ward query; it stays
        ''' Nothing until filled.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        ''' <summary>
        ''' For an Integer field, Nothing means 0, so this field and the two below start at 0.
        ''' </summary>
        Public HSP_HISTORY_NO As Integer = Nothing
        Public CH_NO As Integer = Nothing
        Public WARD_SERIAL_NO As Integer = Nothing
        Public WARD_CD As String = Nothing
        ''' <summary>
        ''' These are text because of CONVERT style 111. The inner filter lets through wards whose
        ''' WARD_END_DT is NULL, so that column can arrive as a database null rather than a date
        ''' string.
        ''' </summary>
        Public WARD_START_DT As String = Nothing
        Public WARD_END_DT As String = Nothing
        ''' <summary>
        ''' HSP_DT and OUT_HSP_DT come from LORRIRIA_HSP, so every ward row of one admission carries
        ''' the same pair.
        ''' </summary>
        Public HSP_DT As String = Nothing
        Public OUT_HSP_DT As String = Nothing
    End Class
    Public Const sqlSel_MSR010C0110_WARD As String = _
    "SELECT  LORRIRIA_WARD.PATIENT_NO," & _
    "LORRIRIA_WARD.HSP_HISTORY_NO," & _
    "LORRIRIA_WARD.CH_NO," & _
    "LORRIRIA_WARD.WARD_SERIAL_NO," & _
    "LORRIRIA_WARD.WARD_CD," & _
    "CONVERT(VARCHAR,LORRIRIA_WARD.WARD_START_DT,111) AS WARD_START_DT," & _
    "CONVERT(VARCHAR,LORRIRIA_WARD.WARD_END_DT  ,111) AS WARD_END_DT," & _
    "CONVERT(VARCHAR,LORRIRIA_HSP.HSP_DT        ,111) AS HSP_DT," & _
    "CONVERT(VARCHAR,LORRIRIA_HSP.OUT_HSP_DT    ,111) AS OUT_HSP_DT " & _
 " FROM ( SELECT LORRIRIA_WARD.PATIENT_NO," & _
               "LORRIRIA_WARD.HSP_HISTORY_NO" & _
          "  FROM LORRIRIA_WARD" & _
          " WHERE  LORRIRIA_WARD.WARD_START_DT  <= @STANDARD_DATE" & _
           "   AND (LORRIRIA_WARD.WARD_END_DT IS NULL OR LORRIRIA_WARD.WARD_END_DT >= @STANDARD_DATE)" & _
          "{0} GROUP BY LORRIRIA_WARD.PATIENT_NO," & _
                      "LORRIRIA_WARD.HSP_HISTORY_NO ) AS r " & _
      "      INNER JOIN LORRIRIA_HSP " & _
      "      ON r.PATIENT_NO           = LORRIRIA_HSP.PATIENT_NO " & _
      "                              AND r.HSP_HISTORY_NO        = LORRIRIA_HSP.HSP_HISTORY_NO " & _
      "      INNER JOIN LORRIRIA_CH " & _
      "      ON  LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " & _
      "                              AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " & _
      "      INNER JOIN LORRIRIA_WARD     " & _
      "ON  LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " & _
      "                              AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " & _
      "                              AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO" & _
" ORDER BY  LORRIRIA_WARD.PATIENT_NO," & _
    "LORRIRIA_WARD.HSP_HISTORY_NO," & _
    "LORRIRIA_WARD.CH_NO," & _
    "LORRIRIA_WARD.WARD_SERIAL_NO"

    ''' <summary>
    ''' The work table is scoped per machine by HOST_NM. Clear it before refilling.
    ''' </summary>
    Public Const sqlDel_MSR010C0110_WARD As String = _
                                            "DELETE FROM MTW_SEARCH_SPECIAL_WARD" & _
                                             " WHERE HOST_NM = @HOST_NM"

    ''' <summary>
    ''' HSP_CH_NO, OUT_HSP_CH_NO, EACH_WARD_SERIAL_NO and OUT_HSP_WARD_FLG have no matching column
    ''' in the ward query, so they cannot be copied straight from a datMSR010C0110_WARD row.
    ''' </summary>
    Public Const prmWARD_CD As String = "@WARD_CD"
    Public Const prmWARD_START_DT As String = "@WARD_START_DT"
    Public Const prmWARD_END_DT As String = "@WARD_END_DT"
    Public Const prmHSP_CH_NO As String = "@HSP_CH_NO"
    Public Const prmOUT_CH_NO As String = "@OUT_CH_NO"
    Public Const prmEACH_WARD_SERIAL_NO As String = "@EACH_WARD_SERIAL_NO"
    Public Const prmHSP_DT As String = "@HSP_DT"
    Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
    Public Const prmOUT_HSP_WARD_FLG As String = "@OUT_HSP_WARD_FLG"

    Public Const sqlIns_MSR010C0110_WARD As String = _
    "INSERT INTO MTW_SEARCH_SPECIAL_WARD ( " & _
        "HOST_NM," &
        "PATIENT_NO," & _
        "HSP_HISTORY_NO," & _
        "CH_NO," & _
        "WARD_SERIAL_NO," & _
        "WARD_CD," & _
        "WARD_START_DT," & _
        "WARD_END_DT," & _
        "HSP_CH_NO," & _
        "OUT_HSP_CH_NO," & _
        "EACH_WARD_SERIAL_NO," & _
        "HSP_DT," & _
        "OUT_HSP_DT," & _
        "OUT_HSP_WARD_FLG," & _
        "LASTUPDUSER_CD," & _
        "LASTUPD_DT" & _
    ") VALUES ( " & _
        "@HOST_NM," & _
        "@PATIENT_NO," & _
        "@HSP_HISTORY_NO," & _
        "@CH_NO," & _
        "@SERIAL_NO," & _
        "@WARD_CD," & _
        "@WARD_START_DT," & _
        "@WARD_END_DT," & _
        "@HSP_CH_NO," & _
        "@OUT_CH_NO," & _
        "@EACH_WARD_SERIAL_NO," & _
        "@HSP_DT," & _
        "@OUT_HSP_DT," & _
        "@OUT_HSP_WARD_FLG," & _
        "@LASTUPDUSER_CD," & _
        "@LASTUPD_DT" & _
    ")"

End Class
