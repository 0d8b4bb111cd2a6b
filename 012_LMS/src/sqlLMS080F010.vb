''' <summary>
''' Holds, as constants, the parameter names, column names and SQL Server statements for LTM_DIV1
''' and LTM_DIV2 (two parallel subdivision tables under a management item), their group tables, and
''' department reads. A single row is edited by reading it with sqlSel4Upd_PKey or sqlSel4Upd_PKey2,
''' whose UPDLOCK, ROWLOCK and NOWAIT hints make the read fail at once if another session holds the
''' row, then running the update or delete with the same key parameters. The lock lasts only as long
''' as the caller's transaction. Per-item statements select, delete and insert whole sets keyed only
''' by MNGITEM_CD.
''' </summary>
Public Class sqlLMS080F010
    '*************************************
    '   Const宣言：SQL文 パラメータ宣言
    '*************************************
    '地区項目マスタのパラメータ宣言
    Public Const prmMNGITEM_CD As String = "@" & itmMNGITEM_CD      '管理項目コード
    Public Const prmDIV1_CD As String = "@" & itmDIV1_CD            '細分類コード
    Public Const prmDIV1_NM As String = "@" & itmDIV1_NM            '細分類名
    Public Const prmDIV1_RNM As String = "@" & itmDIV1_RNM          '細分類略名
    Public Const prmDIV1_GRP_CD As String = "@" & itmDIV1_GRP_CD    'グループコード
    Public Const prmDSPORDER As String = "@" & itmDSPORDER          '表示順
    Public Const prmFIXED_CD1 As String = "@" & itmFIXED_CD1        '固定コード１
    ''' <summary>
    ''' The audit parameters have no itm counterpart and are spelled literally. sqlUpd, sqlIns and
    ''' every other insert or update here expect them bound.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    ''' <summary>
    ''' The LTM_DIV2 parameters are literal strings, and sqlUpd_DIV2 and sqlIns_DIV2 repeat the same
    ''' names inline, so both places must change together.
    ''' </summary>
    Public Const prmDIV2_CD As String = "@DIV2_CD" '細分類コード
    Public Const prmDIV2_NM As String = "@DIV2_NM" '細分類名
    Public Const prmDIV2_RNM As String = "@DIV2_RNM" '細分類略名
    Public Const prmDIV2_GRP_CD As String = "@DIV2_GRP_CD" 'グループコード


    '*************************************
    '   Const宣言：SQL文 項目（フィールド）宣言
    '*************************************
    '地区項目マスタの項目宣言
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"           '管理項目コード
    Public Const itmDIV1_CD As String = "DIV1_CD"                 '細分類コード
    Public Const itmDIV1_NM As String = "DIV1_NM"                 '細分類名
    Public Const itmDIV1_RNM As String = "DIV1_RNM"               '細分類略名
    Public Const itmDIV1_GRP_CD As String = "DIV1_GRP_CD"         'グループコード
    Public Const itmDSPORDER As String = "DSPORDER"               '表示順
    Public Const itmFIXED_CD1 As String = "FIXED_CD1"             '固定コード１

    ''' <summary>
    ''' These names match result columns or aliases of the SELECTs below (MNGITEM_NM, MNGITEM_RNM,
    ''' DIV_CD). No SQL text here is built from them.
    ''' </summary>
    Public Const itmMNGITEM_NM As String = "MNGITEM_NM"           '管理項目名
    Public Const itmFIXED_CD As String = "FIXED_CD"               '固定コード

    Public Const itmDIV_CD As String = "DIV_CD"
    Public Const itmMNGITEM_RNM As String = "MNGITEM_RNM"         '管理項目略名

    ''' <summary>
    ''' TITLE and KBN are aliases made by the UNION queries. sqlSel_All tags LTM_DIV1 rows with KBN
    ''' '1' and LTM_DIV2 rows with '2'. Without the tag, identical rows from the two tables would be
    ''' merged by UNION.
    ''' </summary>
    Public Const itmTITLE As String = "TITLE"
    Public Const itmKBN As String = "KBN"
    ''' <summary>
    ''' sqlSel_Mngcmb and sqlSel_AllMngcmb write these flag parameters inline. An item qualifies for
    ''' a division only when that division's title is not NULL and its text flag equals the bound
    ''' value.
    ''' </summary>
    Public Const prmDIV1TEXT_FLG As String = "@DIV1TEXT_FLG"
    Public Const prmDIV2TEXT_FLG As String = "@DIV2TEXT_FLG"

    ''' <summary>
    ''' The group name parameters are used by sqlIns_LTM_DIV1_GRP, which spells them literally.
    ''' </summary>
    Public Const prmDIV1_GRP_NM As String = "@DIV1_GRP_NM"         'グループ名
    Public Const prmDIV1_GRP_RNM As String = "@DIV1_GRP_RNM"               '細分類略名
    Public Const itmDIV1_GRP_NM As String = "DIV1_GRP_NM"         'グループ名
    Public Const itmDIV1_GRP_RNM As String = "DIV1_GRP_RNM"           '細分類略名

    Public Const prmDIV2_GRP_NM As String = "@DIV2_GRP_NM"         ''グループ名
    Public Const prmDIV2_GRP_RNM As String = "@DIV2_GRP_RNM"       '細分類略名
    ''' <summary>
    ''' sqlSel_Div2Grpcmb renames these DIV2 group columns to DIV1_GRP_CD and DIV1_GRP_NM, so the
    ''' DIV1 item names describe both group combo queries.
    ''' </summary>
    Public Const itmDIV2_GRP_CD As String = "DIV2_GRP_CD" 'グループコード
    Public Const itmDIV2_GRP_NM As String = "DIV2_GRP_NM"         'グループ名
    Public Const itmDIV2_GRP_RNM As String = "DIV2_GRP_RNM"       '細分類略名

    Public Const prmDEPT_CD As String = "@DEPT_CD"       '部署コード
    Public Const prmDEPT_NM As String = "@DEPT_NM"       '部署名
    Public Const prmDEPT_RNM As String = "@DEPT_RNM"       '部署名略名
    Public Const prmDEPT_GRP_CD As String = "@DEPT_GRP_CD"       '部署グループコード
    ''' <summary>
    ''' These column names match what sqlSel_MTM_DEPT returns. DEPT_NM and DEPT_RNM come back
    ''' already cut by SUBSTRING.
    ''' </summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"       '部署コード
    Public Const itmDEPT_NM As String = "DEPT_NM"       '部署名
    Public Const itmDEPT_RNM As String = "DEPT_RNM"       '部署名略名
    Public Const itmDEPT_GRP_CD As String = "DEPT_GRP_CD"       '部署グループコード

    Public Const prmDEPT_GRP_NM As String = "@DEPT_GRP_NM"       '部署グループ名
    Public Const prmDEPT_GRP_RNM As String = "@DEPT_GRP_RNM"       '部署グループ名略名
    ''' <summary>
    ''' DEPT_GRP_RNM is not a stored column. It is the alias that sqlSel_MTM_DEPT_GRP computes from
    ''' the first five characters of DEPT_GRP_NM.
    ''' </summary>
    Public Const itmDEPT_GRP_NM As String = "DEPT_GRP_NM"       '部署グループ名
    Public Const itmDEPT_GRP_RNM As String = "DEPT_GRP_RNM"       '部署グループ名略名
    '*************************************
    '   SQL文
    '*************************************

    '地区項目マスタの更新用
    Public Const sqlSel4Upd_PKey As String = _
       "SELECT MNGITEM_CD,DIV1_CD,DIV1_NM,DIV1_RNM,DIV1_GRP_CD,DSPORDER,FIXED_CD1 " _
     & "FROM LTM_DIV1 WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
     & " WHERE MNGITEM_CD=" & prmMNGITEM_CD _
     & " AND DIV1_CD=" & prmDIV1_CD


    ''' <summary>
    ''' Deletes the single LTM_DIV1 row that sqlSel4Upd_PKey locks, keyed by MNGITEM_CD and DIV1_CD.
    ''' If no row matches, nothing is deleted and no error is raised.
    ''' </summary>
    Public Const sqlDel As String = _
        "DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=" & prmMNGITEM_CD _
      & " AND DIV1_CD=" & prmDIV1_CD


    ''' <summary>
    ''' Overwrites every non-key column and both audit columns of one LTM_DIV1 row. All nine
    ''' parameters must be bound, including the two key parameters in the WHERE clause.
    ''' </summary>
    Public Const sqlUpd As String = _
        "UPDATE LTM_DIV1 SET " _
      & "DIV1_NM=" & prmDIV1_NM & "," _
      & "DIV1_RNM=" & prmDIV1_RNM & "," _
      & "DIV1_GRP_CD=" & prmDIV1_GRP_CD & "," _
      & "DSPORDER=" & prmDSPORDER & "," _
      & "FIXED_CD1=" & prmFIXED_CD1 & "," _
      & "LASTUPDUSER_CD=" & prmLASTUPDUSER_CD & "," _
      & "LASTUPD_DT=" & prmLASTUPD_DT _
      & "  WHERE MNGITEM_CD=" & prmMNGITEM_CD _
      & " AND DIV1_CD=" & prmDIV1_CD


    ''' <summary>
    ''' Inserts one LTM_DIV1 row with all nine columns. The VALUES list writes the @ names inline
    ''' rather than using the prm constants.
    ''' </summary>
    Public Const sqlIns As String = _
      "INSERT INTO LTM_DIV1 ( " _
      & " MNGITEM_CD, DIV1_CD, DIV1_NM, DIV1_RNM, DIV1_GRP_CD, DSPORDER, FIXED_CD1, LASTUPDUSER_CD, LASTUPD_DT" _
      & ") VALUES ( " _
      & "@MNGITEM_CD" _
      & ",@DIV1_CD" _
      & ",@DIV1_NM" _
      & ",@DIV1_RNM" _
      & ",@DIV1_GRP_CD" _
      & ",@DSPORDER" _
      & ",@FIXED_CD1" _
      & ",@LASTUPDUSER_CD" _
      & ",@LASTUPD_DT" _
      & ")"


    '地区管理細分類マスタ取得
    Public Const sqlSel_All As String = _
        "     SELECT LTM_DIV1.MNGITEM_CD" _
      & "       , MNGITEM_NM" _
      & "       , MNGITEM_RNM" _
      & "       , '1' AS KBN" _
      & "       , DIV1TITLE" _
      & "       , DIV1_CD" _
      & "       , DIV1_NM" _
      & "       , DIV1_RNM" _
      & "       , LTM_DIV1.DIV1_GRP_CD" _
      & "       , LTM_DIV1_GRP.DIV1_GRP_RNM" _
      & "       , LTM_DIV1.FIXED_CD1" _
      & "       , LTM_DIV1.DSPORDER" _
      & "    FROM LTM_DIV1" _
      & "    LEFT JOIN LTM_MNGITEM" _
      & "      ON LTM_DIV1.MNGITEM_CD = LTM_MNGITEM.MNGITEM_CD" _
      & "  LEFT JOIN LTM_DIV1_GRP" _
      & "    ON LTM_DIV1.MNGITEM_CD = LTM_DIV1_GRP.MNGITEM_CD" _
      & "    AND LTM_DIV1.DIV1_GRP_CD = LTM_DIV1_GRP.DIV1_GRP_CD" _
      & "   UNION" _
      & "  SELECT LTM_DIV2.MNGITEM_CD" _
      & "       , MNGITEM_NM" _
      & "       , MNGITEM_RNM" _
      & "       , '2' AS KBN" _
      & "       , DIV2TITLE" _
      & "       , DIV2_CD" _
      & "       , DIV2_NM" _
      & "       , DIV2_RNM" _
      & "       , LTM_DIV2.DIV2_GRP_CD" _
      & "       , LTM_DIV2_GRP.DIV2_GRP_RNM" _
      & "       , LTM_DIV2.FIXED_CD1" _
      & "       , LTM_DIV2.DSPORDER" _
      & "    FROM LTM_DIV2" _
      & "    LEFT JOIN LTM_MNGITEM" _
      & "      ON LTM_DIV2.MNGITEM_CD = LTM_MNGITEM.MNGITEM_CD" _
      & "    LEFT JOIN LTM_DIV2_GRP" _
      & "      ON LTM_DIV2.MNGITEM_CD = LTM_DIV2_GRP.MNGITEM_CD" _
      & "      AND LTM_DIV2.DIV2_GRP_CD = LTM_DIV2_GRP.DIV2_GRP_CD" _
      & "   ORDER BY MNGITEM_CD, KBN, DIV1_CD"

    '管理細分類マスタのCombo取得
    Public Const sqlSel_Mngcmb As String = " SELECT MNGITEM_CD" _
      & "      , MNGITEM_NM" _
      & "   FROM LTM_MNGITEM " _
      & " WHERE ( " _
      & "(DIV1TITLE IS NOT NULL) AND (DIV1TEXT_FLG = @DIV1TEXT_FLG) " _
      & ")" _
      & "     OR ( " _
      & "(DIV2TITLE IS NOT NULL) AND (DIV2TEXT_FLG = @DIV2TEXT_FLG) " _
      & ")"

    ''' <summary>
    ''' Returns one row per titled division of each management item, with DIV_CD '1' or '2'. The
    ''' TITLE alias is given only in the first branch, but a UNION takes its column names from the
    ''' first SELECT, so DIV2TITLE values also come back as TITLE. For example, an item with both
    ''' titles set and both flags matching yields two rows.
    ''' </summary>
    Public Const sqlSel_AllMngcmb As String = _
      "   SELECT '1' AS DIV_CD" _
      & "       , MNGITEM_CD" _
      & "       , DIV1TITLE AS TITLE" _
      & "   FROM  LTM_MNGITEM" _
      & "  WHERE  DIV1TITLE IS NOT NULL" _
      & "    AND  DIV1TEXT_FLG = @DIV1TEXT_FLG" _
      & "  UNION" _
      & " SELECT '2' AS DIV_CD" _
      & "       , MNGITEM_CD" _
      & "       , DIV2TITLE" _
      & "   FROM  LTM_MNGITEM" _
      & "  WHERE  DIV2TITLE IS NOT NULL" _
      & "    AND  DIV2TEXT_FLG = @DIV2TEXT_FLG"

    '地区細分類マスタ(from 定数マスタ）のData取得
    Public Const sqlSel4Upd_PKey2 As String = _
       "   SELECT MNGITEM_CD" _
     & "       , DIV2_CD" _
     & "       , DIV2_NM" _
     & "       , DIV2_RNM" _
     & "       , DIV2_GRP_CD" _
     & "       , DSPORDER" _
     & "       , FIXED_CD1" _
     & "    FROM LTM_DIV2  WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
     & "   WHERE MNGITEM_CD=" & prmMNGITEM_CD _
     & "     AND DIV2_CD=" & prmDIV2_CD


    'UPDATE
    Public Const sqlUpd_DIV2 As String = _
        "UPDATE LTM_DIV2 " _
    & "   SET DIV2_NM = @DIV2_NM" _
    & "     , DIV2_RNM=@DIV2_RNM" _
    & "     , DIV2_GRP_CD=@DIV2_GRP_CD" _
    & "     , DSPORDER=@DSPORDER" _
    & "     , FIXED_CD1=@FIXED_CD1" _
    & "     , LASTUPDUSER_CD=@LASTUPDUSER_CD" _
    & "     , LASTUPD_DT=@LASTUPD_DT" _
    & " WHERE MNGITEM_CD=@MNGITEM_CD" _
    & "   AND DIV2_CD=@DIV2_CD"


    ''' <summary>
    ''' Deletes the single LTM_DIV2 row that sqlSel4Upd_PKey2 locks, keyed by MNGITEM_CD and
    ''' DIV2_CD.
    ''' </summary>
    Public Const sqlDel_DIV2 As String = _
        "DELETE FROM " _
      & "      LTM_DIV2" _
      & " WHERE MNGITEM_CD=" & prmMNGITEM_CD _
      & "   AND DIV2_CD=" & prmDIV2_CD

    'INSERT
    Public Const sqlIns_DIV2 As String = _
        "INSERT INTO " _
      & "LTM_DIV2 ( " _
      & "          MNGITEM_CD " _
      & "       , DIV2_CD " _
      & "       , DIV2_NM " _
      & "       , DIV2_RNM " _
      & "       , DIV2_GRP_CD " _
      & "       , DSPORDER " _
      & "       , FIXED_CD1 " _
      & "       , LASTUPDUSER_CD " _
      & "       , LASTUPD_DT " _
    & ") VALUES (" _
    & "          @MNGITEM_CD" _
    & "        ,@DIV2_CD" _
    & "        ,@DIV2_NM" _
    & "        ,@DIV2_RNM" _
    & "        ,@DIV2_GRP_CD" _
    & "        ,@DSPORDER" _
    & "        ,@FIXED_CD1" _
    & "        ,@LASTUPDUSER_CD" _
    & "        ,@LASTUPD_DT)"

    ''' <summary>
    ''' Reads every LTM_DIV1 row of one management item without lock hints. It has no ORDER BY, so
    ''' the row order is not fixed. This and the other per-item statements below work on a whole
    ''' item's set rather than on one row.
    ''' </summary>
    Public Const sqlSel_LTM_DIV1 As String = _
        "   SELECT MNGITEM_CD" _
      & "       , DIV1_CD" _
      & "       , DIV1_NM" _
      & "       , DIV1_RNM" _
      & "       , DIV1_GRP_CD" _
      & "       , DSPORDER" _
      & "       , FIXED_CD1" _
      & " FROM LTM_DIV1" _
      & " WHERE MNGITEM_CD=" & prmMNGITEM_CD

    ''' <summary>
    ''' Removes every LTM_DIV1 row of the item. When the item has none, it affects zero rows and
    ''' does not fail.
    ''' </summary>
    Public Const sqlDel_LTM_DIV1 = "DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=" & prmMNGITEM_CD
    'SELECT
    Public Const sqlSel_LTM_DIV1_GRP As String = _
        "SELECT MNGITEM_CD, DIV1_GRP_CD, DIV1_GRP_NM, DIV1_GRP_RNM, DSPORDER FROM LTM_DIV1_GRP " _
        & "WHERE MNGITEM_CD=" & prmMNGITEM_CD

    'DELETE
    Public Const sqlDel_LTM_DIV1_GRP = "DELETE FROM LTM_DIV1_GRP WHERE MNGITEM_CD=" & prmMNGITEM_CD

    'INSERT 
    Public Const sqlIns_LTM_DIV1_GRP As String = _
          "INSERT INTO LTM_DIV1_GRP ( " _
        & " MNGITEM_CD, DIV1_GRP_CD, DIV1_GRP_NM, DIV1_GRP_RNM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT" _
        & ") VALUES ( " _
        & "@MNGITEM_CD" _
        & ",@DIV1_GRP_CD" _
        & ",@DIV1_GRP_NM" _
        & ",@DIV1_GRP_RNM" _
        & ",@DSPORDER" _
        & ",@LASTUPDUSER_CD" _
        & ",@LASTUPD_DT" _
        & ")"

    'SELECT
    Public Const sqlSel_LTM_DIV2 As String = _
 "SELECT MNGITEM_CD, DIV2_CD, DIV2_NM, DIV2_RNM, DIV2_GRP_CD, DSPORDER, FIXED_CD1 FROM LTM_DIV2 " _
        & "WHERE MNGITEM_CD=" & prmMNGITEM_CD
    'DELETE
    Public Const sqlDel_LTM_DIV2 = "DELETE FROM LTM_DIV2 WHERE MNGITEM_CD=" & prmMNGITEM_CD

    'SELECT
    Public Const sqlSel_LTM_DIV2_GRP As String = _
 "SELECT MNGITEM_CD, DIV2_GRP_CD, DIV2_GRP_NM, DIV2_GRP_RNM, DSPORDER FROM LTM_DIV2_GRP " _
        & "WHERE MNGITEM_CD=" & prmMNGITEM_CD

    'DELETE
    Public Const sqlDel_LTM_DIV2_GRP = "DELETE FROM LTM_DIV2_GRP WHERE MNGITEM_CD=" & prmMNGITEM_CD

    'INSERT 
    Public Const sqlIns_LTM_DIV2_GRP As String = _
          "INSERT INTO LTM_DIV2_GRP ( " _
        & " MNGITEM_CD, DIV2_GRP_CD, DIV2_GRP_NM, DIV2_GRP_RNM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT" _
        & ") VALUES ( " _
        & "@MNGITEM_CD" _
        & ",@DIV2_GRP_CD" _
        & ",@DIV2_GRP_NM" _
        & ",@DIV2_GRP_RNM" _
        & ",@DSPORDER" _
        & ",@LASTUPDUSER_CD" _
        & ",@LASTUPD_DT" _
        & ")"
    'SELECT
    Public Const sqlSel_Div1Grpcmb As String = _
    "SELECT  DIV1_GRP_CD, DIV1_GRP_NM FROM LTM_DIV1_GRP WHERE MNGITEM_CD=" & prmMNGITEM_CD
    'SELECT 
    Public Const sqlSel_Div2Grpcmb As String = _
    "SELECT  DIV2_GRP_CD AS DIV1_GRP_CD, DIV2_GRP_NM AS DIV1_GRP_NM FROM LTM_DIV2_GRP WHERE MNGITEM_CD=" & prmMNGITEM_CD

    ''' <summary>
    ''' SUBSTRING trims the returned values without touching the table. A 12-character DEPT_NM comes
    ''' back as its first 10 characters, and DEPT_RNM as at most 5. Shorter values are returned
    ''' whole.
    ''' </summary>
    Public Const sqlSel_MTM_DEPT As String = _
     "SELECT DEPT_CD," _
   & "     SUBSTRING(DEPT_NM,1,10) AS DEPT_NM," _
   & "     SUBSTRING(DEPT_RNM,1,5) AS DEPT_RNM," _
   & "     DEPT_GRP_CD," _
   & "     DSPORDER FROM MTM_DEPT"


    ''' <summary>
    ''' DEPT_GRP_NM is returned twice: once whole, and once as its first five characters under the
    ''' alias DEPT_GRP_RNM.
    ''' </summary>
    Public Const sqlSel_MTM_DEPT_GRP As String = _
        "SELECT DEPT_GRP_CD, " _
      & "      DEPT_GRP_NM, " _
      & "      SUBSTRING(DEPT_GRP_NM,1,5) AS  DEPT_GRP_RNM, " _
      & "      DSPORDER " _
      & " FROM MTM_DEPT_GRP"

End Class
