''' <summary>
''' Holds, as string constants only, the SQL and the parameter and column names used to read and
''' maintain LTM_MNGITEMMNGSTATUS rows, keyed by MNGITEM_CD plus MNGSTATUS_CD. sqlSel4Upd_PKey takes
''' a row update lock through UPDLOCK and ROWLOCK, and NOWAIT makes SQL Server raise a lock error at
''' once instead of waiting when another session holds that row. The lock lasts only while its
''' transaction is open, so it covers a following sqlUpd or sqlDel only when both run in one
''' transaction. sqlSel_All and sqlSel_ColorCode return lists, and the last two statements copy a
''' lend item's statuses into a management item.
''' </summary>
Public Class sqlLMS030F010


   '*******************************************
   '* パラメ`タ名定x(更新用パラメ`タ名)
   '*******************************************
   Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"                     'Kanriky目_コード
   Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"                     '状況_コード
   Public Const prmMNGSTATUS_NM As String = "@MNGSTATUS_NM"                     '状況_名称
   Public Const prmMNGSTATUS_RNM As String = "@MNGSTATUS_RNM"                    '状況_略称
   Public Const prmCOLOR_CD_R As String = "@COLOR_CD_R"                       'RGBカラ`コード(R)
   Public Const prmCOLOR_CD_G As String = "@COLOR_CD_G"                       'RGBカラ`コード(G)
   Public Const prmCOLOR_CD_B As String = "@COLOR_CD_B"                       'RGBカラ`コード(B)
   Public Const prmDSPORDER As String = "@DSPORDER"                         '表示N
   Public Const prmFIXED_CD1 As String = "@FIXED_CD1"                        '固定コード1
   Public Const prmFIXED_CD2 As String = "@FIXED_CD2"                        '固定コード2
   Public Const prmFIXED_CD3 As String = "@FIXED_CD3"                        '固定コード3
   ''' <summary>
   ''' The audit pair LASTUPDUSER_CD and LASTUPD_DT is written by sqlUpd, sqlIns and the migration
   ''' insert, but no SELECT here returns it, so callers supply it on every write.
   ''' </summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                  '最后更新ユ`ザ`コード
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                       '最終更新日

   '*******************************************
   '* itemタイトルx
   '*******************************************
   Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
   ''' <summary>
   ''' The itm values name result columns for reading rows back, and each must equal a column name
   ''' or alias in a SELECT here, for example MNGSTATUS_CD from sqlSel_All or sqlSel4Upd_PKey.
   ''' </summary>
   Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
   Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
   Public Const itmMNGSTATUS_RNM As String = "MNGSTATUS_RNM"
   Public Const itmCOLOR_CD_R As String = "COLOR_CD_R"
   Public Const itmCOLOR_CD_G As String = "COLOR_CD_G"
   Public Const itmCOLOR_CD_B As String = "COLOR_CD_B"
   Public Const itmDSPORDER As String = "DSPORDER"
   Public Const itmFIXED_CD1 As String = "FIXED_CD1"
   Public Const itmFIXED_CD2 As String = "FIXED_CD2"
   Public Const itmFIXED_CD3 As String = "FIXED_CD3"
   ''' <summary>
   ''' MNGITEM_NM comes from the LEFT JOINed LTM_MNGITEM in sqlSel_All, so it is NULL for a status
   ''' row whose MNGITEM_CD has no matching item. That list is ordered by MNGITEM_CD and then
   ''' MNGSTATUS_CD, not by DSPORDER.
   ''' </summary>
   Public Const itmMNGITEM_NM As String = "MNGITEM_NM"
   Public Const itmFIXED_CD As String = "FIXED_CD"
   ''' <summary>
   ''' The BACKCOLOR aliases carry LTM_MNGITEM's own colour, separate from the status colour in
   ''' COLOR_CD_R/G/B. sqlSel_All returns both sets on each status row, with NULL background values
   ''' when the join finds no item. sqlSel_ColorCode returns one background row per management item,
   ''' with no filter or ordering.
   ''' </summary>
   Public Const itmBACKCOLOR_CD_R As String = "BACKCOLOR_CD_R"
   Public Const itmBACKCOLOR_CD_G As String = "BACKCOLOR_CD_G"
   Public Const itmBACKCOLOR_CD_B As String = "BACKCOLOR_CD_B"


   '参照用
   Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"                     'A品_コード
   Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
   Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
   ''' <summary>
   ''' These values drive the CASE expressions of the migration insert. A source FIXED_CD1 equal to
   ''' a bound MTM value is replaced by its paired LTM value, and any source value without a pair
   ''' becomes NULL.
   ''' </summary>
   Public Const prmLTMFIXED_CD3_1 As String = "@LTMFIXED_CD3_1"                  '固定コード3'1
   Public Const prmLTMFIXED_CD1_2 As String = "@LTMFIXED_CD1_2"                  '固定コード1'2
   Public Const prmLTMFIXED_CD1_3 As String = "@LTMFIXED_CD1_3"                  '固定コード1'3
   Public Const prmMTMFIXED_CD1_3 As String = "@MTMFIXED_CD1_3"                  '固定コード1'3
   Public Const prmMTMFIXED_CD1_4 As String = "@MTMFIXED_CD1_4"                  '固定コード1'4
   Public Const prmMTMFIXED_CD1_5 As String = "@MTMFIXED_CD1_5"                  '固定コード1'5
   '*******************************************
   '* キ`を指定して、レコ`ドを直接取得するときに使用。
   '*
   '******************************************/
   '更新用
   Public Const sqlSel4Upd_PKey As String = "SELECT " & _
                                           "MNGITEM_CD," & _
                                           "MNGSTATUS_CD," & _
                                           "MNGSTATUS_NM," & _
                                           "MNGSTATUS_RNM," & _
                                           "COLOR_CD_R," & _
                                           "COLOR_CD_G," & _
                                           "COLOR_CD_B," & _
                                           "DSPORDER," & _
                                           "FIXED_CD1," & _
                                           "FIXED_CD2," & _
                                           "FIXED_CD3" & _
                                           " FROM LTM_MNGITEMMNGSTATUS WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                           " WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD=@MNGSTATUS_CD"
   '*****************************************
   '* SQL文定x
   '*      (CONSTサフィックスで定x)
   '*****************************************

   '更新用ＳＱＬ
   Public Const sqlDel As String = "DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD=@MNGSTATUS_CD"
   ''' <summary>
   ''' Rewrites every non-key column of one row. MNGITEM_CD and MNGSTATUS_CD appear only in WHERE,
   ''' so a key change needs sqlDel followed by sqlIns, and a key with no row updates zero rows
   ''' without error.
   ''' </summary>
   Public Const sqlUpd As String = "UPDATE LTM_MNGITEMMNGSTATUS SET " & _
                                  "MNGSTATUS_NM =@MNGSTATUS_NM," & _
                                  "MNGSTATUS_RNM=@MNGSTATUS_RNM," & _
                                  "COLOR_CD_R=@COLOR_CD_R," & _
                                  "COLOR_CD_G=@COLOR_CD_G," & _
                                  "COLOR_CD_B=@COLOR_CD_B," & _
                                  "DSPORDER=@DSPORDER," & _
                                  "FIXED_CD1=@FIXED_CD1," & _
                                  "FIXED_CD2=@FIXED_CD2," & _
                                  "FIXED_CD3=@FIXED_CD3," & _
                                  "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                  "LASTUPD_DT=@LASTUPD_DT" & _
                                  " WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD=@MNGSTATUS_CD"
   ''' <summary>
   ''' Thirteen placeholders appear in the same order as the column list, and all of them, including
   ''' the audit pair, must be bound for the statement to run.
   ''' </summary>
   Public Const sqlIns As String = "INSERT INTO LTM_MNGITEMMNGSTATUS " & _
                                  "(  MNGITEM_CD," & _
                                        " MNGSTATUS_CD," & _
                                        " MNGSTATUS_NM," & _
                                        " MNGSTATUS_RNM," & _
                                        " COLOR_CD_R," & _
                                        " COLOR_CD_G," & _
                                        " COLOR_CD_B," & _
                                        " DSPORDER," & _
                                        " FIXED_CD1," & _
                                        " FIXED_CD2," & _
                                        " FIXED_CD3," & _
                                        " LASTUPDUSER_CD," & _
                                        " LASTUPD_DT) VALUES ( @MNGITEM_CD,@MNGSTATUS_CD,@MNGSTATUS_NM,@MNGSTATUS_RNM,@COLOR_CD_R,@COLOR_CD_G,@COLOR_CD_B,@DSPORDER,@FIXED_CD1,@FIXED_CD2,@FIXED_CD3,@LASTUPDUSER_CD,@LASTUPD_DT)"


   '参照用ＳＱＬ
   Public Const sqlSel_All As String = "SELECT S.MNGITEM_CD," & _
                                       " M.MNGITEM_NM," & _
                                       " M.MNGITEM_RNM," & _
                                       " S.MNGSTATUS_CD," & _
                                       " S.MNGSTATUS_NM," & _
                                       " S.MNGSTATUS_RNM," & _
                                       " S.COLOR_CD_R, " & _
                                       " S.COLOR_CD_G, " & _
                                       " S.COLOR_CD_B, " & _
                                       " S.DSPORDER," & _
                                       " S.FIXED_CD1," & _
                                       " S.FIXED_CD2," & _
                                       " S.FIXED_CD3," & _
                                       " M.COLOR_CD_R AS BACKCOLOR_CD_R," & _
                                       " M.COLOR_CD_G AS BACKCOLOR_CD_G," & _
                                       " M.COLOR_CD_B AS BACKCOLOR_CD_B" & _
                                       " FROM ( LTM_MNGITEMMNGSTATUS AS S LEFT JOIN LTM_MNGITEM AS M ON S.MNGITEM_CD=M.MNGITEM_CD ) ORDER BY S.MNGITEM_CD,S.MNGSTATUS_CD ASC"

   '20111213 START
   Public Const sqlSel_ColorCode As String = " SELECT MNGITEM_CD," & _
                                             " COLOR_CD_R AS BACKCOLOR_CD_R, " & _
                                             " COLOR_CD_G AS BACKCOLOR_CD_G, " & _
                                             " COLOR_CD_B AS BACKCOLOR_CD_B" & _
                                             " FROM LTM_MNGITEM"
   '20111213 END

   'データ移行
   Public Const sqlDel_LTM_MngStatus As String = "DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD =@MNGITEM_CD"      'LTM_Kanriky目_状況データ去

   Public Const sqlIns_MngStatus_FromMTM_MngStatus As String = "INSERT INTO LTM_MNGITEMMNGSTATUS" & _
                                                                " (MNGITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS_RNM,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,DSPORDER,FIXED_CD1,FIXED_CD2,FIXED_CD3,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                                              " SELECT @MNGITEM_CD" & _
                                                                    ",MNGSTATUS_CD" & _
                                                                    ",SUBSTRING(MNGSTATUS_NM,1,10)" & _
                                                                    ",SUBSTRING(MNGSTATUS1_RNM,1,5)" & _
                                                                    ",COLOR_CD_R" & _
                                                                    ",COLOR_CD_G" & _
                                                                    ",COLOR_CD_B" & _
                                                                    ",DSPORDER" & _
                                                                    ",FIXED_CD1" & _
                                                                        " =" & _
                                                                        " CASE WHEN FIXED_CD1 = @MTMFIXED_CD1_4 THEN @LTMFIXED_CD1_2" & _
                                                                        " WHEN FIXED_CD1 = @MTMFIXED_CD1_5 THEN @LTMFIXED_CD1_3" & _
                                                                        " ELSE NULL END" & _
                                                                    ",FIXED_CD2" & _
                                                                    ",FIXED_CD3" & _
                                                                        " =" & _
                                                                        " CASE WHEN FIXED_CD1 = @MTMFIXED_CD1_3 THEN @LTMFIXED_CD3_1" & _
                                                                        " ELSE NULL END" & _
                                                                        "," & _
                                                                    "@LASTUPDUSER_CD" & _
                                                                    ",@LASTUPD_DT" & _
                                                             " FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD= @LENDITEM_CD"

End Class
