''' <summary>
''' CSV出力003レポートのデータアクセス関連の定数定義を行う
''' </summary>
Public Class sqlMSR200F010

#Region "パラメータ"
    Public Const prmSCREEN_CD As String = "@SCREEN_CD"

    Public Const prmUNIT_CD As String = "@UNIT_CD"

    Public Const prmPTN_NO As String = "@PTN_NO"

    Public Const prmPTN_NM As String = "@PTN_NM"

    Public Const prmREPEAT_COUNT As String = "@REPEAT_COUNT{0}"

    Public Const prmOPT_FLG As String = "@OPT{0}_FLG"

    Public Const prmTABLE_CD As String = "@TABLE_CD"

    Public Const prmFIELD_CD As String = "@FIELD_CD"

    Public Const prmCSV_NO As String = "@CSV_NO"

#End Region

#Region "項目"
    ''' <summary>
    ''' The itm constants are result-column names without the "@" prefix, used to read columns back
    ''' from query results. They must match the column names or aliases produced by the SELECT
    ''' statements below.
    ''' </summary>
    Public Const itmTABLE_CD As String = "TABLE_CD"

    Public Const itmSEL_TABLE_CD As String = "SEL_TABLE_CD"

    Public Const itmTABLE_DSP_NM As String = "TABLE_DSP_NM"

    Public Const itmFIELD_CD As String = "FIELD_CD"

    Public Const itmFIELD_NM As String = "FIELD_NM"

    Public Const itmCSV_NO As String = "CSV_NO"

    ''' <summary>
    ''' This template is formatted like prmREPEAT_COUNT, so 31 gives "REPEAT_COUNT31". sqlSel_PTN
    ''' returns the columns REPEAT_COUNT1 to REPEAT_COUNT23 plus REPEAT_COUNT31.
    ''' </summary>
    Public Const itmREPEAT_COUNT As String = "REPEAT_COUNT{0}"

    Public Const itmMASTER_NM As String = "MASTER_NM"

    Public Const itmOPT_FLG As String = "OPT{0}_FLG"


    ''' <summary>
    ''' This matches the alias given to the aggregate in sqlSel_MAX_PTN_NO.
    ''' </summary>
    Public Const itmMAX_PTN_NO As String = "MAX_PTN_NO"

    ''' <summary>
    ''' This is a comma-separated column list in priority order. DSPORDER_FIELD is not a stored
    ''' column; it is the constant-0 alias produced by sqlSel_FIELD, so the list only applies to
    ''' rows shaped like that query's result.
    ''' </summary>
    Public Const itmLST_SORT As String = "DSPORDER,DSPORDER_FIELD,TABLE_CD,FIELD_CD"

    ''' <summary>
    ''' This has the same shape as itmLST_SORT, but it orders by SEL_TABLE_CD and CSV_NO ahead of
    ''' TABLE_CD and FIELD_CD. Both of those are columns that sqlSel_FIELD emits (SEL_TABLE_CD
    ''' copies TABLE_CD and CSV_NO is 0).
    ''' </summary>
    Public Const itmSEL_SORT As String = "DSPORDER,SEL_TABLE_CD,CSV_NO,TABLE_CD,FIELD_CD"

#End Region

#Region "SQLパーツ"

#Region "SELECT句用"


    ''' <summary>
    ''' This lists saved patterns for one screen and unit, ordered by number. The PTN_NO &gt; 0 test
    ''' keeps rows numbered 0 or below out of the list, although sqlSel_PTN and sqlSel_MAX_PTN_NO
    ''' can still reach them.
    ''' </summary>
    Public Const sqlSel_PTN_LIST As String = "" _
                                           & "SELECT PTN_NO,PTN_NM " _
                                           & " FROM MTM_SEARCH_CSV_PATTERN" _
                                           & " WHERE SCREEN_CD = @SCREEN_CD " _
                                           & "  AND UNIT_CD   = @UNIT_CD " _
                                           & "  AND PTN_NO    > 0" _
                                           & " ORDER BY PTN_NO"

    ''' <summary>
    ''' The correlated EXISTS keeps only tables that have at least one row in MTM_SEARCH_CSV_FIELD.
    ''' It does not test NONDSP_FLG, so a table appears here even when sqlSel_FIELD would return
    ''' none of its fields.
    ''' </summary>
    Public Const sqlSel_TBL As String = "" _
                                      & "SELECT TABLE_CD,TABLE_DSP_NM " _
                                      & " FROM MTM_SEARCH_CSV_TBL" _
                                      & " WHERE EXISTS ( SELECT *" _
                                      & " FROM MTM_SEARCH_CSV_FIELD" _
                                      & "                 WHERE TABLE_CD = MTM_SEARCH_CSV_TBL.TABLE_CD)" _
                                      & " ORDER BY DSPORDER,TABLE_CD"


    Public Const sqlSel_FIELD As String = "" _
                                        & "SELECT @SELECTED AS SELECTED" _
                                        & ",t.DSPORDER" _
                                        & ",0 AS DSPORDER_FIELD" _
                                        & ",0 AS CSV_NO" _
                                        & ",f.TABLE_CD" _
                                        & ",f.FIELD_CD" _
                                        & ",f.TABLE_CD AS SEL_TABLE_CD" _
                                        & ",f.DSP_FIELD_NM" _
                                        & ",t.TABLE_DSP_NM" _
                                        & ",t.TABLE_DSP_NM + REPLICATE( '　', 8 - LEN(t.TABLE_DSP_NM) ) + '|' + f.DSP_FIELD_NM AS DSP_NM" _
                                        & ",f.FIELD_NM" _
                                        & ",f.MASTER_NM " _
                                        & " FROM MTM_SEARCH_CSV_TBL AS t" _
                                        & " INNER JOIN MTM_SEARCH_CSV_FIELD AS f" _
                                        & "	ON t.TABLE_CD = f.TABLE_CD" _
                                        & " WHERE f.NONDSP_FLG = 0" _
                                        & " ORDER BY t.DSPORDER,f.TABLE_CD,f.FIELD_CD"

    ''' <summary>
    ''' This reads the settings of one pattern, identified by screen, unit and pattern number. The
    ''' repeat counts come back as REPEAT_COUNT1 to REPEAT_COUNT23 and REPEAT_COUNT31, and the
    ''' option flags as OPT1_FLG to OPT3_FLG, so readers build column names from the itmREPEAT_COUNT
    ''' and itmOPT_FLG templates. A missing key returns no row.
    ''' </summary>
    Public Const sqlSel_PTN As String = "" _
                                      & "SELECT REPEAT_COUNT1 " _
                                      & ",REPEAT_COUNT2 " _
                                      & ",REPEAT_COUNT3 " _
                                      & ",REPEAT_COUNT4 " _
                                      & ",REPEAT_COUNT5" _
                                      & ",REPEAT_COUNT6 " _
                                      & ",REPEAT_COUNT7 " _
                                      & ",REPEAT_COUNT8 " _
                                      & ",REPEAT_COUNT9 " _
                                      & ",REPEAT_COUNT10" _
                                      & ",REPEAT_COUNT11" _
                                      & ",REPEAT_COUNT12" _
                                      & ",REPEAT_COUNT13" _
                                      & ",REPEAT_COUNT14" _
                                      & ",REPEAT_COUNT15" _
                                      & ",REPEAT_COUNT16" _
                                      & ",REPEAT_COUNT17" _
                                      & ",REPEAT_COUNT18" _
                                      & ",REPEAT_COUNT19" _
                                      & ",REPEAT_COUNT20" _
                                      & ",REPEAT_COUNT21" _
                                      & ",REPEAT_COUNT22" _
                                      & ",REPEAT_COUNT23" _
                                      & ",REPEAT_COUNT31" _
                                      & ",OPT1_FLG" _
                                      & ",OPT2_FLG" _
                                      & ",OPT3_FLG " _
                                      & " FROM MTM_SEARCH_CSV_PATTERN" _
                                      & " WHERE SCREEN_CD = @SCREEN_CD " _
                                      & "  AND UNIT_CD   = @UNIT_CD " _
                                      & "  AND PTN_NO    = @PTN_NO"


    ''' <summary>
    ''' This returns the fields saved for one pattern, sorted by table, then output position CSV_NO,
    ''' then field code. Each row names a field by TABLE_CD and FIELD_CD, which are the same keys
    ''' sqlSel_FIELD returns.
    ''' </summary>
    Public Const sqlSel_PTN_FIELD As String = "" _
                                            & "SELECT TABLE_CD" _
                                            & ",FIELD_CD" _
                                            & ",CSV_NO " _
                                            & " FROM MTM_SEARCH_CSV_PTN_FIELD AS p" _
                                            & " WHERE SCREEN_CD = @SCREEN_CD " _
                                            & "  AND UNIT_CD   = @UNIT_CD " _
                                            & "  AND PTN_NO    = @PTN_NO" _
                                            & " ORDER BY TABLE_CD,CSV_NO,FIELD_CD"


    ''' <summary>
    ''' The highest pattern number for the screen and unit, including numbers that sqlSel_PTN_LIST
    ''' filters out. The MAX aggregate always returns one row, and MAX_PTN_NO is NULL when the pair
    ''' has no patterns at all.
    ''' </summary>
    Public Const sqlSel_MAX_PTN_NO As String = "" _
                                            & "SELECT MAX(PTN_NO) AS MAX_PTN_NO " _
                                            & " FROM MTM_SEARCH_CSV_PATTERN" _
                                            & " WHERE SCREEN_CD = @SCREEN_CD " _
                                            & "  AND UNIT_CD   = @UNIT_CD"

#End Region

#Region "INSERT,UPDATE句用"

    Public Const sqlIns_PTN As String = "" _
                        & "INSERT INTO MTM_SEARCH_CSV_PATTERN(" _
                        & " SCREEN_CD" _
                        & ",UNIT_CD" _
                        & ",PTN_NO" _
                        & ",PTN_NM" _
                        & ",REPEAT_COUNT1 " _
                        & ",REPEAT_COUNT2 " _
                        & ",REPEAT_COUNT3 " _
                        & ",REPEAT_COUNT4 " _
                        & ",REPEAT_COUNT5" _
                        & ",REPEAT_COUNT6 " _
                        & ",REPEAT_COUNT7 " _
                        & ",REPEAT_COUNT8 " _
                        & ",REPEAT_COUNT9 " _
                        & ",REPEAT_COUNT10" _
                        & ",REPEAT_COUNT11" _
                        & ",REPEAT_COUNT12" _
                        & ",REPEAT_COUNT13" _
                        & ",REPEAT_COUNT14" _
                        & ",REPEAT_COUNT15" _
                        & ",REPEAT_COUNT16" _
                        & ",REPEAT_COUNT17" _
                        & ",REPEAT_COUNT18" _
                        & ",REPEAT_COUNT19" _
                        & ",REPEAT_COUNT20" _
                        & ",REPEAT_COUNT21" _
                        & ",REPEAT_COUNT22" _
                        & ",REPEAT_COUNT23" _
                        & ",OPT1_FLG" _
                        & ",OPT2_FLG" _
                        & ",OPT3_FLG" _
                        & ",LASTUPDUSER_CD" _
                        & ",LASTUPD_DT" _
                        & ") VALUES (" _
                        & " @SCREEN_CD" _
                        & ",@UNIT_CD" _
                        & ",@PTN_NO" _
                        & ",@PTN_NM" _
                        & ",@REPEAT_COUNT1 " _
                        & ",@REPEAT_COUNT2 " _
                        & ",@REPEAT_COUNT3 " _
                        & ",@REPEAT_COUNT4 " _
                        & ",@REPEAT_COUNT5" _
                        & ",@REPEAT_COUNT6 " _
                        & ",@REPEAT_COUNT7 " _
                        & ",@REPEAT_COUNT8 " _
                        & ",@REPEAT_COUNT9 " _
                        & ",@REPEAT_COUNT10" _
                        & ",@REPEAT_COUNT11" _
                        & ",@REPEAT_COUNT12" _
                        & ",@REPEAT_COUNT13" _
                        & ",@REPEAT_COUNT14" _
                        & ",@REPEAT_COUNT15" _
                        & ",@REPEAT_COUNT16" _
                        & ",@REPEAT_COUNT17" _
                        & ",@REPEAT_COUNT18" _
                        & ",@REPEAT_COUNT19" _
                        & ",@REPEAT_COUNT20" _
                        & ",@REPEAT_COUNT21" _
                        & ",@REPEAT_COUNT22" _
                        & ",@REPEAT_COUNT23" _
                        & ",@OPT1_FLG" _
                        & ",@OPT2_FLG" _
                        & ",@OPT3_FLG" _
                        & ",@LASTUPDUSER_CD" _
                        & ",@LASTUPD_DT" _
                        & ")"

    ''' <summary>
    ''' This rewrites the name, repeat counts and flags of an existing pattern, along with
    ''' REPEAT_COUNT31 and the last-update columns. It matches on the same three key parameters as
    ''' sqlSel_PTN. The key columns are never changed, and if no row matches, nothing is updated.
    ''' </summary>
    Public Const sqlUpd_PTN As String = "" _
                        & "UPDATE MTM_SEARCH_CSV_PATTERN" _
                        & " SET PTN_NM			=@PTN_NM" _
                        & ",REPEAT_COUNT1	= @REPEAT_COUNT1" _
                        & ",REPEAT_COUNT2	= @REPEAT_COUNT2" _
                        & ",REPEAT_COUNT3	= @REPEAT_COUNT3" _
                        & ",REPEAT_COUNT4	= @REPEAT_COUNT4" _
                        & ",REPEAT_COUNT5	= @REPEAT_COUNT5" _
                        & ",REPEAT_COUNT6	= @REPEAT_COUNT6" _
                        & ",REPEAT_COUNT7	= @REPEAT_COUNT7" _
                        & ",REPEAT_COUNT8	= @REPEAT_COUNT8" _
                        & ",REPEAT_COUNT9	= @REPEAT_COUNT9" _
                        & ",REPEAT_COUNT10	= @REPEAT_COUNT10" _
                        & ",REPEAT_COUNT11	= @REPEAT_COUNT11" _
                        & ",REPEAT_COUNT12	= @REPEAT_COUNT12" _
                        & ",REPEAT_COUNT13	= @REPEAT_COUNT13" _
                        & ",REPEAT_COUNT14	= @REPEAT_COUNT14" _
                        & ",REPEAT_COUNT15	= @REPEAT_COUNT15" _
                        & ",REPEAT_COUNT16	= @REPEAT_COUNT16" _
                        & ",REPEAT_COUNT17	= @REPEAT_COUNT17" _
                        & ",REPEAT_COUNT18	= @REPEAT_COUNT18" _
                        & ",REPEAT_COUNT19	= @REPEAT_COUNT19" _
                        & ",REPEAT_COUNT20	= @REPEAT_COUNT20" _
                        & ",REPEAT_COUNT21	= @REPEAT_COUNT21" _
                        & ",REPEAT_COUNT22	= @REPEAT_COUNT22" _
                        & ",REPEAT_COUNT23	= @REPEAT_COUNT23" _
                        & ",REPEAT_COUNT31	= @REPEAT_COUNT31" _
                        & ",OPT1_FLG		= @OPT1_FLG" _
                        & ",OPT2_FLG		= @OPT2_FLG" _
                        & ",OPT3_FLG		= @OPT3_FLG" _
                        & ",LASTUPDUSER_CD	=@LASTUPDUSER_CD" _
                        & ",LASTUPD_DT		=@LASTUPD_DT" _
                        & " WHERE SCREEN_CD	= @SCREEN_CD " _
                        & "  AND UNIT_CD   = @UNIT_CD " _
                        & "  AND PTN_NO    = @PTN_NO"


    ''' <summary>
    ''' This inserts one row per field in a pattern. CSV_NO is the field's output position and is
    ''' stored beside the same three pattern keys plus TABLE_CD and FIELD_CD. sqlSel_PTN_FIELD reads
    ''' these rows back in CSV_NO order within each table.
    ''' </summary>
    Public Const sqlIns_PTN_FIELD As String = "" _
                        & "INSERT INTO MTM_SEARCH_CSV_PTN_FIELD(" _
                        & " SCREEN_CD" _
                        & ",UNIT_CD" _
                        & ",PTN_NO" _
                        & ",TABLE_CD" _
                        & ",FIELD_CD" _
                        & ",CSV_NO" _
                        & ",LASTUPDUSER_CD" _
                        & ",LASTUPD_DT" _
                        & ") VALUES (" _
                        & " @SCREEN_CD" _
                        & ",@UNIT_CD" _
                        & ",@PTN_NO" _
                        & ",@TABLE_CD" _
                        & ",@FIELD_CD" _
                        & ",@CSV_NO" _
                        & ",@LASTUPDUSER_CD" _
                        & ",@LASTUPD_DT" _
                        & ")"


    ''' <summary>
    ''' This removes the header row of one pattern only. Its field rows live in
    ''' MTM_SEARCH_CSV_PTN_FIELD and are removed by sqlDel_PTN_FIELD, which takes the same three
    ''' parameters.
    ''' </summary>
    Public Const sqlDel_PATTERN As String = "" _
                        & "DELETE FROM MTM_SEARCH_CSV_PATTERN" _
                        & " WHERE SCREEN_CD = @SCREEN_CD " _
                        & "  AND UNIT_CD   = @UNIT_CD " _
                        & "  AND PTN_NO    = @PTN_NO"


    ''' <summary>
    ''' This deletes all field rows of one pattern at once, keyed by screen, unit and pattern
    ''' number. Deleting zero rows is not an error.
    ''' </summary>
    Public Const sqlDel_PTN_FIELD As String = "" _
                        & "DELETE FROM MTM_SEARCH_CSV_PTN_FIELD" _
                        & " WHERE SCREEN_CD = @SCREEN_CD " _
                        & "  AND UNIT_CD   = @UNIT_CD " _
                        & "  AND PTN_NO    = @PTN_NO"


#End Region

#End Region

End Class


''' <summary>
''' SQLマッパー 共通
''' </summary>
''' <remarks>SQLパーツ保持クラス。</remarks>
Public NotInheritable Class sqlMSRCOMMON

#Region "定数定義 itm用"

    ''' <summary>
    ''' These are shared result-column names. The trailing comments give the meaning of each column.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"  '・患者番号
    Public Const itmHSP_NO As String = "HSP_HISTORY_NO"  '・入院履歴番号
    Public Const itmCH_NO As String = "CH_NO"  '・チャート番号
    Public Const itmSERIAL_NO As String = "SERIAL_NO"  '・検診連番
    Public Const itmCNT As String = "CNT"  '・件数
    Public Const itmSELECTED As String = "SELECTED"  '・選択
    Public Const itmSORT_SEQ As String = "SORT_SEQ"  '・ソート順
    Public Const itmITEM_CD As String = "ITEM_CD"  '・項目コード
    Public Const itmITEM_RNM As String = "ITEM_RNM"  '・項目略称
    Public Const itmITEM_NM As String = "ITEM_NM"  '・項目名称

#End Region

#Region "定数定義 prm用"

    ''' <summary>
    ''' This is bound into sqlSel_FIELD as the SELECTED value shared by every returned row.
    ''' </summary>
    Public Const prmSELECTED As String = "@SELECTED"  '・選択
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"  '・患者番号
    Public Const prmHSP_NO As String = "@HSP_HISTORY_NO"  '・入院履歴番号
    Public Const prmCH_NO As String = "@CH_NO"  '・チャート番号
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"  '・検診連番
    Public Const prmUSER_CD As String = "@USER_CD"  '・ユーザーコード
    Public Const prmSEARCH_NO As String = "@SEARCH_NO"  '・SEARCH_NO
    Public Const prmHOST_NM As String = "@HOST_NM"  '・HOST_NM
    ''' <summary>
    ''' These two last-update placeholders appear in every INSERT and UPDATE above and in
    ''' sqlIns_SEARCH_WORK, so callers must add them to each of those statements.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"  '・最終更新年月日
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"  '・最終更新ユーザコード

    Public Const prmFLG_ON As String = "@FLG_ON"
    Public Const prmFLG_OFF As String = "@FLG_OFF"

    ''' <summary>
    ''' In sqlIns_SEARCH_WORK this placeholder is written to the OUT_ORDER column and not to a
    ''' column named DSPORDER.
    ''' </summary>
    Public Const prmDSPORDER As String = "@DSPORDER"

    Public Const prmFIXED_CD As String = "@FIXED_CD"
    ''' <summary>
    ''' These placeholders are only used inside the CASE fragments sqlCHK_NM_E and sqlFLG_NM_E
    ''' below.
    ''' </summary>
    Public Const prmCHK_CD_ON As String = "@CHK_CD_ON"
    Public Const prmCHK_CD_OFF As String = "@CHK_CD_OFF"
    Public Const prmCHK_NM_ON As String = "@CHK_NM_ON"
    Public Const prmCHK_NM_OFF As String = "@CHK_NM_OFF"
    Public Const prmFLG_CD_ON As String = "@FLG_CD_ON"
    Public Const prmFLG_NM_ON As String = "@FLG_NM_ON"

#End Region

#Region "定数定義 sql用"

    Public Const sqlCHK_NM_S As String = "CASE "
    Public Const sqlCHK_NM_E As String = " WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
                                                & " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS "

    ''' <summary>
    ''' This works the same way as the CHK pair, but only the ON code is mapped. Any other value,
    ''' including the value used for off, produces NULL under the alias.
    ''' </summary>
    Public Const sqlFLG_NM_S As String = "CASE "
    Public Const sqlFLG_NM_E As String = " WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS "


    '---------------------------------------------------------------------------
    ' WORK_TABLE： MTW_SEARCH_WORK
    '---------------------------------------------------------------------------
    Public Const sqlDel_SEARCH_WORK As String =
          "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"

    Public Const sqlIns_SEARCH_WORK As String =
          "INSERT INTO MTW_SEARCH_WORK(HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,OUT_ORDER,LASTUPDUSER_CD,LASTUPD_DT )" _
        & " VALUES ( @HOST_NM,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO,@DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"

#End Region

#Region "フィル出し"

    ''' <summary>
    ''' This returns at most one DEATH_LCT_CD for the given fixed code, or no row when nothing
    ''' matches. There is no ORDER BY to choose among several matching rows.
    ''' </summary>
    Public Const sqlSel_MTM_DEATH_LCT As String =
          "SELECT TOP 1 DEATH_LCT_CD FROM MTM_DEATH_LCT WHERE FIXED_CD = @FIXED_CD"

#End Region

#Region "証明レンダリングサーバーセット"

    ''' <summary>
    ''' This placeholder and these column names serve the two MTM_LENDITEM queries below.
    ''' itmLENDUNIT_CD reads that table's UNIT_CD column.
    ''' </summary>
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    Public Const itmLENDUNIT_CD As String = "UNIT_CD" 'マスタのユニットコード(MTM_LENDITEM)
    ''' <summary>
    ''' This looks up the unit code of one item and returns at most one row. A missing item returns
    ''' no row.
    ''' </summary>
    Public Const sqlSel_MTM_LENDITEM As String =
          "SELECT TOP 1 UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD"
    ''' <summary>
    ''' This lists every item with its unit code. The &lt;&gt; '' test also drops rows whose
    ''' LENDITEM_NM is NULL, because a comparison with NULL is never true.
    ''' </summary>
    Public Const sqlSelAll_MTM_LENDITEM As String =
          "SELECT LENDITEM_CD,UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_NM <> ''"

#End Region


End Class
