''' <summary>
''' A record type mirrors XTM_PREMISES rows keyed by SCREEN_CD, SCREEN_DISCRIMI_NO, USER_CD and
''' TITLE_NO, and a companion class holds the parameter names, column names and SQL used to read and
''' write them. The two selects take UPDLOCK, ROWLOCK and NOWAIT, so a read made inside a
''' transaction holds the rows for a later update in that transaction, and the read fails at once
''' instead of waiting when another session holds them. Only the insert sets the last-updated
''' columns, and the record type has no fields for them.
''' </summary>
Public NotInheritable Class datBRIVIVEL050F010_Rec
    Public SCREEN_CD As String 'スクリーンコード DB型：C(12)s
    Public SCREEN_DISCRIMI_NO As Integer 'スクリーン識別番号 DB型：i
    Public USER_CD As String 'ユーザコード DB型：C(7)
    Public TITLE_NO As Integer 'タイトル番号 DB型：i
    Public TITLE_NM As String 'タイトル名 DB型：C(84)
    Public COMMENT_TOP As String 'コメント上部 DB型：C(168)
    Public COMMENT_LEFT As String 'コメント左側 DB型：C(6000)
    Public COMMENT_RIGHT As String 'コメント右側 DB型：C(6000)
    Public COMMENT1 As String 'コメント１ DB型：C(6000)
    Public COMMENT2 As String 'コメント２ DB型：C(6000)
    Public SELECT_FLG As Integer '選択フラグ DB型：i
End Class
Public Class sqlBRIVIVEL050F010
#Region "パラメータ定義"
    Public Const prmSCREEN_CD As String = "@SCREEN_CD" 'スクリーンコード DB型：C(12)s
    Public Const prmSCREEN_DISCRIMI_NO As String = "@SCREEN_DISCRIMI_NO" 'スクリーン識別番号 DB型：i
    Public Const prmUSER_CD As String = "@USER_CD" 'ユーザコード DB型：C(7)
    Public Const prmTITLE_NO As String = "@TITLE_NO" 'タイトル番号 DB型：i
    Public Const prmTITLE_NM As String = "@TITLE_NM" 'タイトル名 DB型：C(84)
    Public Const prmCOMMENT_TOP As String = "@COMMENT_TOP" 'コメント上部 DB型：C(168)
    Public Const prmCOMMENT_LEFT As String = "@COMMENT_LEFT" 'コメント左側 DB型：C(6000)
    Public Const prmCOMMENT_RIGHT As String = "@COMMENT_RIGHT" 'コメント右側 DB型：C(6000)
    Public Const prmCOMMENT1 As String = "@COMMENT1" 'コメント１ DB型：C(6000)
    Public Const prmCOMMENT2 As String = "@COMMENT2" 'コメント２ DB型：C(6000)
    Public Const prmSELECT_FLG As String = "@SELECT_FLG" '選択フラグ DB型：i
    ''' <summary>
    ''' Used only by sqlIns, so sqlUpd leaves the last-updated columns as they were.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD" '最終更新者コード DB型：C(7)-
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT" '最終更新日時 DB型：TM-   
#End Region
#Region "行列定義"
    Public Const itmSCREEN_CD As String = "SCREEN_CD" 'スクリーンコード DB型：C(12)s
    Public Const itmSCREEN_DISCRIMI_NO As String = "SCREEN_DISCRIMI_NO" 'スクリーン識別番号 DB型：i
    Public Const itmUSER_CD As String = "USER_CD" 'ユーザコード DB型：C(7)
    Public Const itmTITLE_NO As String = "TITLE_NO" 'タイトル番号 DB型：i
    Public Const itmTITLE_NM As String = "TITLE_NM" 'タイトル名 DB型：C(84)
    Public Const itmCOMMENT_TOP As String = "COMMENT_TOP" 'コメント上部 DB型：C(168)
    Public Const itmCOMMENT_LEFT As String = "COMMENT_LEFT" 'コメント左側 DB型：C(6000)
    Public Const itmCOMMENT_RIGHT As String = "COMMENT_RIGHT" 'コメント右側 DB型：C(6000)
    Public Const itmCOMMENT1 As String = "COMMENT1" 'コメント１ DB型：C(6000)
    Public Const itmCOMMENT2 As String = "COMMENT2" 'コメント２ DB型：C(6000)
    Public Const itmSELECT_FLG As String = "SELECT_FLG" '選択フラグ DB型：i
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD" '最終更新者コード DB型：C(7)-
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT" '最終更新日時 DB型：TM-    
#End Region

#Region "画面ID"
    Public Const itmSCREEN_CD_Received_Rent = "LMN010F010"         '受領（レンタル）のスクリーンコード
    Public Const itmSCREEN_CD_Dunning = "LMN020F010"                '督促のスクリーンコード
#End Region


#Region "SQL文"
    ''' <summary>
    ''' Returns every title stored for one screen and user, without the key columns. Outside an
    ''' explicit transaction, the update lock ends with the statement.
    ''' </summary>
    Public Const sqlSel = " SELECT TITLE_NO, TITLE_NM, COMMENT_TOP, COMMENT_LEFT, COMMENT_RIGHT, COMMENT1, COMMENT2, SELECT_FLG FROM XTM_PREMISES" & _
        " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
        " WHERE SCREEN_CD=@SCREEN_CD AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO AND USER_CD=@USER_CD"
    ''' <summary>
    ''' Fetches a single title by adding TITLE_NO to the filter, and also returns the key columns,
    ''' matching the fields of datBRIVIVEL050F010_Rec.
    ''' </summary>
    Public Const sqlSel5rcd = "SELECT " & _
              " SCREEN_CD, SCREEN_DISCRIMI_NO, USER_CD, TITLE_NO, TITLE_NM, COMMENT_TOP, COMMENT_LEFT, COMMENT_RIGHT, COMMENT1, COMMENT2, SELECT_FLG FROM XTM_PREMISES" & _
              " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
        " WHERE SCREEN_CD=@SCREEN_CD AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO AND USER_CD=@USER_CD AND TITLE_NO=@TITLE_NO"
    ''' <summary>
    ''' The SET list rewrites the four key columns with the same values the WHERE matched on, so in
    ''' effect only the title, comments and SELECT_FLG change. When no row matches, nothing changes
    ''' and no error is raised.
    ''' </summary>
    Public Const sqlUpd = "UPDATE XTM_PREMISES SET" & _
        " SCREEN_CD=@SCREEN_CD,SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO,USER_CD=@USER_CD,TITLE_NO=@TITLE_NO,TITLE_NM=@TITLE_NM,COMMENT_TOP=@COMMENT_TOP,COMMENT_LEFT=@COMMENT_LEFT,COMMENT_RIGHT=@COMMENT_RIGHT,COMMENT1=@COMMENT1,COMMENT2=@COMMENT2,SELECT_FLG=@SELECT_FLG  WHERE SCREEN_CD=@SCREEN_CD AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO AND USER_CD=@USER_CD AND TITLE_NO=@TITLE_NO"
    Public Const sqlIns = "INSERT INTO XTM_PREMISES (" & _
        "  SCREEN_CD, SCREEN_DISCRIMI_NO, USER_CD, TITLE_NO, TITLE_NM, COMMENT_TOP, COMMENT_LEFT, COMMENT_RIGHT, COMMENT1, COMMENT2, SELECT_FLG, LASTUPDUSER_CD, LASTUPD_DT) VALUES (" & _
        " @SCREEN_CD,@SCREEN_DISCRIMI_NO,@USER_CD,@TITLE_NO,@TITLE_NM,@COMMENT_TOP,@COMMENT_LEFT,@COMMENT_RIGHT,@COMMENT1,@COMMENT2,@SELECT_FLG,@LASTUPDUSER_CD,@LASTUPD_DT)"

#End Region 'SQL文
End Class
