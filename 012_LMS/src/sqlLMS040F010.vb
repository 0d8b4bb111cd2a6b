''' <summary>
''' Holds the SQL text and parameter and column names for LTM_MNGITEMKEEPLCT rows, keyed by
''' MNGITEM_CD plus KEEPLCT_CD. sqlSel4Upd_PKey takes a row update lock that fails at once under
''' NOWAIT if another session holds it. That lock lasts only while its transaction is open, so
''' sqlUpd or sqlDel are covered only inside that same transaction. sqlDel_LendAim_KeepLct takes the
''' same two keys as sqlDel, and the last pair of statements rebuilds an item's rows from a lend
''' item's MTM_LENDITEM_KEEPLCT rows.
''' </summary>
Public Class sqlLMS040F010
   '*******************************************
   '* パラメ`タ名定x(更新用パラメ`タ名)
   '*******************************************
   Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"                     'Kanriky目_コード
   ''' <summary>
   ''' Placeholders must match these names exactly. MNGITEM_CD and KEEPLCT_CD form the key bound by
   ''' sqlSel4Upd_PKey, sqlDel, sqlDel_LendAim_KeepLct and sqlUpd.
   ''' </summary>
   Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"                     '保管^域_コード
   Public Const prmKEEPLCT_NM As String = "@KEEPLCT_NM"
   Public Const prmKEEPLCT_RNM As String = "@KEEPLCT_RNM"
   Public Const prmDSPORDER As String = "@DSPORDER"                         '表示N
   Public Const prmFIXED_CD1 As String = "@FIXED_CD1"
   Public Const prmFIXED_CD2 As String = "@FIXED_CD2"
   ''' <summary>
   ''' The audit pair is written by sqlUpd, sqlIns and the migration insert, and no SELECT in this
   ''' class returns it.
   ''' </summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                  '最后更新ユ`ザ`コード
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                       '最終更新日
   '参照用
   Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"                     'A品_コード

   '*******************************************
   '* itemタイトルx
   '*******************************************
   Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
   ''' <summary>
   ''' Each itm value must equal a result column name. sqlSel_All also returns MNGITEM_NM and
   ''' MNGITEM_RNM from the LEFT JOINed LTM_MNGITEM, which are NULL when no item matches, and it
   ''' orders by MNGITEM_CD then KEEPLCT_CD rather than DSPORDER.
   ''' </summary>
   Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
   Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
   Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
   Public Const itmDSPORDER As String = "DSPORDER"
   Public Const itmFIXED_CD1 As String = "FIXED_CD1"
   Public Const itmFIXED_CD2 As String = "FIXED_CD2"

   '参照用
   Public Const itmMNGITEM_NM As String = "MNGITEM_NM"
   Public Const itmFIXED_CD As String = "FIXED_CD"

   '*******************************************
   '* キ`を指定して、レコ`ドを直接取得するときに使用。
   '*
   '******************************************/

   '更新用
   Public Const sqlSel4Upd_PKey As String = "SELECT " & _
                                           "MNGITEM_CD," & _
                                           "KEEPLCT_CD," & _
                                           "KEEPLCT_NM," & _
                                           "KEEPLCT_RNM," & _
                                           "DSPORDER," & _
                                           "FIXED_CD1," & _
                                           "FIXED_CD2" & _
                                           " FROM LTM_MNGITEMKEEPLCT WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                           " WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD"
   '*****************************************
   '* SQL文定x
   '*      (CONSTサフィックスで定x)
   '*****************************************

   '更新用ＳＱＬ
   Public Const sqlDel As String = "DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD"
   ''' <summary>
   ''' Uses the same key pair as sqlDel but on LTM_LENDAIM_KEEPLCT, removing every row there for
   ''' that location. Deleting zero rows is not an error.
   ''' </summary>
   Public Const sqlDel_LendAim_KeepLct As String = "DELETE FROM LTM_LENDAIM_KEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD"
   ''' <summary>
   ''' Rewrites all non-key columns while the key stays in WHERE only. Renumbering a location
   ''' therefore means delete plus insert, and an absent key updates nothing.
   ''' </summary>
   Public Const sqlUpd As String = "UPDATE LTM_MNGITEMKEEPLCT SET " & _
                                  "KEEPLCT_NM =@KEEPLCT_NM," & _
                                  "KEEPLCT_RNM=@KEEPLCT_RNM," & _
                                  "DSPORDER=@DSPORDER," & _
                                  "FIXED_CD1=@FIXED_CD1," & _
                                  "FIXED_CD2=@FIXED_CD2," & _
                                  "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                  "LASTUPD_DT=@LASTUPD_DT " & _
                                  " WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD"
   ''' <summary>
   ''' Nine placeholders appear in column order, and all of them must be bound.
   ''' </summary>
   Public Const sqlIns As String = "INSERT INTO LTM_MNGITEMKEEPLCT " & _
                                  "(  MNGITEM_CD," & _
                                        " KEEPLCT_CD," & _
                                        " KEEPLCT_NM," & _
                                        " KEEPLCT_RNM," & _
                                        " DSPORDER," & _
                                        " FIXED_CD1," & _
                                        " FIXED_CD2," & _
                                        " LASTUPDUSER_CD," & _
                                        " LASTUPD_DT) VALUES ( @MNGITEM_CD,@KEEPLCT_CD,@KEEPLCT_NM,@KEEPLCT_RNM,@DSPORDER,@FIXED_CD1,@FIXED_CD2,@LASTUPDUSER_CD,@LASTUPD_DT)"


   '参照用ＳＱＬ
   Public Const sqlSel_All As String = "SELECT S.MNGITEM_CD," & _
                                       "M.MNGITEM_NM," & _
                                       "M.MNGITEM_RNM," & _
                                       "S.KEEPLCT_CD," & _
                                       "S.KEEPLCT_NM," & _
                                       "S.KEEPLCT_RNM," & _
                                       "S.DSPORDER," & _
                                       "S.FIXED_CD1," & _
                                       "S.FIXED_CD2" & _
                                       " FROM ( LTM_MNGITEMKEEPLCT AS S LEFT JOIN LTM_MNGITEM AS M ON S.MNGITEM_CD=M.MNGITEM_CD ) ORDER BY S.MNGITEM_CD,S.KEEPLCT_CD ASC"

   'データ移行
   Public Const sqlDel_LTM_MngKeepLct As String = "DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD =@MNGITEM_CD"      'LTM_Kanriky目_Keep_Lct去

   Public Const sqlIns_KeepLct_FromMTM_MngKeepLCt As String = "INSERT INTO LTM_MNGITEMKEEPLCT " & _
                                                            "      (MNGITEM_CD" & _
                                                            "       ,KEEPLCT_CD" & _
                                                            "       ,KEEPLCT_NM" & _
                                                            "       ,KEEPLCT_RNM" & _
                                                            "       ,DSPORDER" & _
                                                            "       ,FIXED_CD1" & _
                                                            "       ,FIXED_CD2" & _
                                                            "       ,LASTUPDUSER_CD" & _
                                                            "       ,LASTUPD_DT)" & _
                                                          " SELECT @MNGITEM_CD" & _
                                                                " ,KEEPLCT_CD" & _
                                                                " ,SUBSTRING(KEEPLCT_NM,1,10)" & _
                                                                " ,SUBSTRING(KEEPLCT_RNM,1,5)" & _
                                                                " ,DSPORDER" & _
                                                                " ,NULL" & _
                                                                " FIXED_CD1" & _
                                                                " ,CASE WHEN FIXED_CD='3' THEN '1' ELSE NULL END" & _
                                                                " FIXED_CD2" & _
                                                                " ,@LASTUPDUSER_CD" & _
                                                                " ,@LASTUPD_DT" & _
                                                            " FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD=@LENDITEM_CD"
End Class
