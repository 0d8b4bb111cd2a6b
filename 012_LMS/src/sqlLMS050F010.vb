''' <summary>
''' Holds the SQL text and parameter and column names for LTM_LENDAIM, one row per LENDAIM_CD with a
''' name, short name, LENDDAYS and display order. sqlSel4Upd_PKey locks one row with UPDLOCK and
''' ROWLOCK and fails at once under NOWAIT if that row is already locked. The lock covers a later
''' sqlUpd or sqlDel only inside the same transaction, and sqlSel_All lists every row ordered by
''' code.
''' </summary>
Public Class sqlLMS050F010
   '*******************************************
   '* パラメ`タ名定x(更新用パラメ`タ名)
   '*******************************************
   Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"                     '貸出目的_コード
   Public Const prmLENDAIM_NM As String = "@LENDAIM_NM"                     '貸出目的_名称
   Public Const prmLENDAIM_RNM As String = "@LENDAIM_RNM"                    '貸出目的_略称
   ''' <summary>
   ''' An integer day count on the record class, stored unchanged by sqlUpd and sqlIns.
   ''' </summary>
   Public Const prmLENDDAYS As String = "@LENDDAYS"                       '貸出日数
   Public Const prmDSPORDER As String = "@DSPORDER"                         '表示N
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                  '最后更新ユ`ザ`コード
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                       '最終更新日


   '*******************************************
   '* itemタイトルx
   '*******************************************
   Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
   ''' <summary>
   ''' These names match the five columns that sqlSel_All and sqlSel4Upd_PKey both return, one to
   ''' one.
   ''' </summary>
   Public Const itmLENDAIM_NM As String = "LENDAIM_NM"
   Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
   Public Const itmLENDDAYS As String = "LENDDAYS"
   Public Const itmDSPORDER As String = "DSPORDER"

   '*******************************************
   '* キ`を指定して、レコ`ドを直接取得するときに使用。
   '*
   '******************************************/

   '更新用
   Public Const sqlSel4Upd_PKey As String = "SELECT " & _
                                           "LENDAIM_CD," & _
                                           "LENDAIM_NM," & _
                                           "LENDAIM_RNM," & _
                                           "LENDDAYS," & _
                                           "DSPORDER" & _
                                           " FROM LTM_LENDAIM WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                           " WHERE LENDAIM_CD=@LENDAIM_CD"
   '*****************************************
   '* SQL文定x
   '*      (CONSTサフィックスで定x)
   '*****************************************

   '更新用ＳＱＬ
   Public Const sqlDel As String = "DELETE FROM LTM_LENDAIM WHERE LENDAIM_CD=@LENDAIM_CD"
   Public Const sqlDel_Lendaim_Lct As String = "DELETE FROM LTM_LENDAIM_LCT WHERE LENDAIM_CD=@LENDAIM_CD"
   ''' <summary>
   ''' Only LENDAIM_CD stays in WHERE. The other four columns and the audit pair are overwritten,
   ''' and an absent code updates zero rows.
   ''' </summary>
   Public Const sqlUpd As String = "UPDATE LTM_LENDAIM SET " & _
                                  "LENDAIM_NM=@LENDAIM_NM," & _
                                  "LENDAIM_RNM =@LENDAIM_RNM," & _
                                  "LENDDAYS=@LENDDAYS," & _
                                  "DSPORDER=@DSPORDER," & _
                                  "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                  "LASTUPD_DT=@LASTUPD_DT" & _
                                  " WHERE LENDAIM_CD=@LENDAIM_CD"
   ''' <summary>
   ''' Seven placeholders appear in column order, and all must be bound.
   ''' </summary>
   Public Const sqlIns As String = "INSERT INTO LTM_LENDAIM " & _
                                  "(  LENDAIM_CD," & _
                                        " LENDAIM_NM," & _
                                        " LENDAIM_RNM," & _
                                        " LENDDAYS," & _
                                        " DSPORDER," & _
                                        " LASTUPDUSER_CD," & _
                                        " LASTUPD_DT) VALUES ( @LENDAIM_CD,@LENDAIM_NM,@LENDAIM_RNM,@LENDDAYS,@DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"


   '参照用ＳＱＬ
   Public Const sqlSel_All As String = "SELECT LENDAIM_CD," & _
                                       "LENDAIM_NM," & _
                                       "LENDAIM_RNM," & _
                                       "LENDDAYS," & _
                                       "DSPORDER" & _
                                       " FROM LTM_LENDAIM ORDER BY LENDAIM_CD ASC"

End Class
