''' <summary>
''' Holds the SQL text and parameter and column names for LTM_LENDCMB entries, keyed by MNGITEM_CD,
''' DIV_CD and CMB_CD, plus the lookups that supply their titles. DIV_CD '1' and '2' take titles
''' from LTM_MNGITEM's MNGITEMCMB1TITLE and MNGITEMCMB2TITLE. DIV_CD '3' and '4' take them from
''' LTM_LENDFREEITEM's LENDCMB1TITLE_NM and LENDCMB2TITLE_NM. sqlSel4Upd locks one entry, failing at
''' once under NOWAIT if it is held, for a following update or delete in the same transaction.
''' </summary>
Public Class sqlLMS070F010
   ''' <summary>
   ''' MNGITEM_CD, DIV_CD and CMB_CD form the three-part key that sqlSel4Upd, sqlDel and sqlUpd
   ''' bind, while sqlDel_Div binds only the first two.
   ''' </summary>
   Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
   Public Const prmDIV_CD As String = "@DIV_CD"
   Public Const prmCMB_CD As String = "@CMB_CD"
   Public Const prmCMBCNT_NM As String = "@CMBCNT_NM"
   Public Const prmCMBCNT_RNM As String = "@CMBCNT_RNM"
   Public Const prmDSPORDER As String = "@DSPORDER"

   ''' <summary>
   ''' The audit pair is written by sqlUpd and sqlIns, and no SELECT here returns it.
   ''' </summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                  '最后更新ユ`ザ`コード
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                       '最終更新日

   '*******************************************
   '* itemタイトルx
   '*******************************************
   Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
   ''' <summary>
   ''' Each itm value must equal a column name or alias of a SELECT here.
   ''' </summary>
   Public Const itmDIV_CD As String = "DIV_CD"
   Public Const itmCMB_CD As String = "CMB_CD"
   Public Const itmCMBCNT_NM As String = "CMBCNT_NM"
   Public Const itmCMBCNT_RNM As String = "CMBCNT_RNM"
   Public Const itmDSPORDER As String = "DSPORDER"

   Public Const itmMNGITEM_NM As String = "MNGITEM_NM"
   Public Const itmLENDCMB1TITLE_NM As String = "LENDCMB1TITLE_NM"
   ''' <summary>
   ''' TITLE is the alias in the first branch of sqlSel_AllMngcmb. A UNION takes its column names
   ''' from the first SELECT, so the unaliased second branch is still read as TITLE.
   ''' </summary>
   Public Const itmTITLE As String = "TITLE"

   ''' <summary>
   ''' In sqlSel_All, MNGITEM_RNM actually carries B.MNGITEM_NM and is NULL for DIV_CD '3' or '4'.
   ''' DIV_NM picks a title by DIV_CD, and any other code gives NULL. The CROSS JOIN repeats each
   ''' entry once per LTM_LENDFREEITEM row: with one such row, 5 entries give 5 rows; with two rows,
   ''' 10; with none, none.
   ''' </summary>
   Public Const itmMNGITEM_RNM As String = "MNGITEM_RNM"

   ''' <summary>
   ''' These are the columns of sqlSel_MTM_DEPT, which returns every MTM_DEPT row in no fixed order,
   ''' with DEPT_NM cut to 10 characters and DEPT_RNM to 5.
   ''' </summary>
   Public Const itmDEPT_CD As String = "DEPT_CD"
   Public Const itmDEPT_NM As String = "DEPT_NM"
   Public Const itmDEPT_RNM As String = "DEPT_RNM"

   '*******************************************
   '* キ`を指定して、レコ`ドを直接取得するときに使用。
   '*
   '******************************************/
   '更新用
   Public Const sqlSel4Upd As String = "SELECT " & _
                                           "MNGITEM_CD," & _
                                           "DIV_CD," & _
                                           "CMB_CD," & _
                                           "CMBCNT_NM," & _
                                           "CMBCNT_RNM," & _
                                           "DSPORDER" & _
                                           " FROM LTM_LENDCMB WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                           " WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD AND CMB_CD=@CMB_CD"

   '*****************************************
   '* SQL文定x
   '*      (CONSTサフィックスで定x)
   '*****************************************
   '更新用ＳＱＬ
   Public Const sqlDel As String = "DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD AND CMB_CD=@CMB_CD"
   ''' <summary>
   ''' Removes every CMB_CD under one item and division, for example all division '2' entries of one
   ''' item. Zero matches is not an error.
   ''' </summary>
   Public Const sqlDel_Div As String = "DELETE FROM LTM_LENDCMB WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD"
   ''' <summary>
   ''' Key columns appear only in WHERE, so changing CMB_CD needs a delete plus an insert.
   ''' </summary>
   Public Const sqlUpd As String = "UPDATE LTM_LENDCMB SET " & _
                                  "CMBCNT_NM=@CMBCNT_NM," & _
                                  "CMBCNT_RNM=@CMBCNT_RNM," & _
                                  "DSPORDER=@DSPORDER," & _
                                  "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                  "LASTUPD_DT=@LASTUPD_DT" & _
                                  " WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD AND CMB_CD=@CMB_CD"
   ''' <summary>
   ''' Eight placeholders appear in column order.
   ''' </summary>
   Public Const sqlIns As String = "INSERT INTO LTM_LENDCMB " & _
                                  "(  MNGITEM_CD," & _
                                        " DIV_CD," & _
                                        " CMB_CD," & _
                                        " CMBCNT_NM," & _
                                        " CMBCNT_RNM," & _
                                        " DSPORDER," & _
                                        " LASTUPDUSER_CD," & _
                                        " LASTUPD_DT) VALUES ( @MNGITEM_CD,@DIV_CD,@CMB_CD,@CMBCNT_NM,@CMBCNT_RNM,@DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"


   '参照用ＳＱＬ
   Public Const sqlSel_All As String = "SELECT A.MNGITEM_CD, A.DIV_CD," & _
                                       " CASE A.DIV_CD" & _
                                       " WHEN '3' THEN NULL" & _
                                       " WHEN '4' THEN NULL" & _
                                       " ELSE B.MNGITEM_NM END AS MNGITEM_RNM," & _
                                       " A.CMB_CD, A.CMBCNT_NM, A.CMBCNT_RNM, A.DSPORDER," & _
                                       " CASE A.DIV_CD" & _
                                       " WHEN '1' THEN B.MNGITEMCMB1TITLE" & _
                                       " WHEN '2' THEN B.MNGITEMCMB2TITLE" & _
                                       " WHEN '3' THEN C.LENDCMB1TITLE_NM" & _
                                       " WHEN '4' THEN C.LENDCMB2TITLE_NM END AS DIV_NM" & _
                                       " FROM dbo.LTM_LENDCMB AS A" & _
                                       " LEFT OUTER JOIN dbo.LTM_MNGITEM AS B" & _
                                       " ON B.MNGITEM_CD = A.MNGITEM_CD" & _
                                       " CROSS JOIN dbo.LTM_LENDFREEITEM AS C" & _
                                       " ORDER BY A.MNGITEM_CD, A.DIV_CD, A.CMB_CD"

   '参照用ＳＱＬ（管理ItemTitleの取得SQL　ComboBoxに使用）
   Public Const sqlSel_AllMngcmb As String = " SELECT '1' AS DIV_CD, MNGITEM_CD, MNGITEMCMB1TITLE AS TITLE" & _
                                             " FROM LTM_MNGITEM" & _
                                             " WHERE MNGITEMCMB1TITLE IS NOT NULL" & _
                                             " UNION" & _
                                             " SELECT '2' AS DIV_CD, MNGITEM_CD, MNGITEMCMB2TITLE" & _
                                             " FROM LTM_MNGITEM" & _
                                             " WHERE MNGITEMCMB2TITLE IS NOT NULL"
   ''' <summary>
   ''' Mirrors the three columns of sqlSel_AllMngcmb for DIV_CD '3' and '4', with a constant
   ''' MNGITEM_CD because these titles come from LTM_LENDFREEITEM rather than from any management
   ''' item. NULL titles are filtered out, and UNION drops exact duplicate rows.
   ''' </summary>
   Public Const sqlSel_AllLendcmb As String = " SELECT '3' AS DIV_CD, '' AS MNGITEM_CD, LENDCMB1TITLE_NM AS TITLE" & _
                                             " FROM LTM_LENDFREEITEM" & _
                                             " WHERE LENDCMB1TITLE_NM IS NOT NULL" & _
                                             " UNION" & _
                                             " SELECT '4' AS DIV_CD, '' AS MNGITEM_CD, LENDCMB2TITLE_NM AS TITLE" & _
                                             " FROM LTM_LENDFREEITEM" & _
                                             " WHERE LENDCMB2TITLE_NM IS NOT NULL"
   ''' <summary>
   ''' Lists each management item that has at least one non-NULL combo title. For example, an item
   ''' with only MNGITEMCMB2TITLE set still appears, once.
   ''' </summary>
   Public Const sqlSel_Mngcmb As String = " SELECT MNGITEM_CD" & _
                                          "      , MNGITEM_NM" & _
                                          "   FROM LTM_MNGITEM" & _
                                          "  WHERE MNGITEMCMB1TITLE IS NOT NULL" & _
                                          "     OR MNGITEMCMB2TITLE IS NOT NULL"
   'コンボボックスに使用
   Public Const sqlSel_MTM_DEPT As String = "SELECT " & _
                                          "DEPT_CD," & _
                                          "     SUBSTRING(DEPT_NM,1,10) AS DEPT_NM," & _
                                          "     SUBSTRING(DEPT_RNM,1,5) AS DEPT_RNM," & _
                                          "     DEPT_GRP_CD," & _
                                          "     DSPORDER " & _
                                          "FROM MTM_DEPT"
End Class
