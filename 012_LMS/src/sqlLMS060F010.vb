''' <summary>
''' Holds the SQL text and parameter and column names for LTM_MNGITEMLCT, whose rows are keyed by
''' LCT_CD alone; no statement here uses a MNGITEM_CD column. A row is locked with sqlSel4Upd_PKey
''' (UPDLOCK, ROWLOCK, NOWAIT) and then updated or deleted within the same transaction. sqlSel_All
''' lists every row ordered by code.
''' </summary>
Public Class sqlLMS060F010
   '*******************************************
   '* パラメ`タ名定x(更新用パラメ`タ名)
   '*******************************************
   Public Const prmLCT_CD As String = "@LCT_CD"                     '^域_コード
   Public Const prmLCT_NM As String = "@LCT_NM"                     '^域_名称
   Public Const prmLCT_RNM As String = "@LCT_RNM"                    '^域_略称
   Public Const prmDSPORDER As String = "@DSPORDER"                         '表示N
   ''' <summary>
   ''' The audit pair is written by sqlUpd and sqlIns only.
   ''' </summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                  '最后更新ユ`ザ`コード
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                       '最終更新日

   '*******************************************
   '* itemタイトルx
   '*******************************************
   Public Const itmLCT_CD As String = "LCT_CD"
   ''' <summary>
   ''' These are the same four column names that sqlSel_All and sqlSel4Upd_PKey return.
   ''' </summary>
   Public Const itmLCT_NM As String = "LCT_NM"
   Public Const itmLCT_RNM As String = "LCT_RNM"
   Public Const itmDSPORDER As String = "DSPORDER"

   '*******************************************
   '* キ`を指定して、レコ`ドを直接取得するときに使用。
   '*
   '******************************************/

   '更新用
   Public Const sqlSel4Upd_PKey As String = "SELECT " & _
                                           "LCT_CD," & _
                                           "LCT_NM," & _
                                           "LCT_RNM," & _
                                           "DSPORDER" & _
                                           " FROM LTM_MNGITEMLCT WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                           " WHERE LCT_CD=@LCT_CD"

   '*****************************************
   '* SQL文定x
   '*      (CONSTサフィックスで定x)
   '*****************************************

   '更新用ＳＱＬ
   Public Const sqlDel As String = "DELETE FROM LTM_MNGITEMLCT WHERE LCT_CD=@LCT_CD"
   Public Const sqlDel_Lendaim_Lct As String = "DELETE FROM LTM_LENDAIM_LCT WHERE LCT_CD=@LCT_CD"
   ''' <summary>
   ''' The key appears only in WHERE; name, short name, order and the audit pair are overwritten.
   ''' </summary>
   Public Const sqlUpd As String = "UPDATE LTM_MNGITEMLCT SET " & _
                                  "LCT_NM=@LCT_NM," & _
                                  "LCT_RNM=@LCT_RNM," & _
                                  "DSPORDER=@DSPORDER," & _
                                  "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                  "LASTUPD_DT=@LASTUPD_DT" & _
                                  " WHERE LCT_CD=@LCT_CD"
   ''' <summary>
   ''' Six placeholders appear in column order.
   ''' </summary>
   Public Const sqlIns As String = "INSERT INTO LTM_MNGITEMLCT " & _
                                  "(  LCT_CD," & _
                                        " LCT_NM," & _
                                        " LCT_RNM," & _
                                        " DSPORDER," & _
                                        " LASTUPDUSER_CD," & _
                                        " LASTUPD_DT) VALUES ( @LCT_CD,@LCT_NM,@LCT_RNM,@DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"


   '参照用ＳＱＬ
   Public Const sqlSel_All As String = "SELECT LCT_CD," & _
                                       "LCT_NM," & _
                                       "LCT_RNM," & _
                                       "DSPORDER" & _
                                       " FROM LTM_MNGITEMLCT ORDER BY LCT_CD ASC"
   
End Class
