''' <summary>
''' SQLXSY050F010
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlXSY050F010

#Region "[一覧]"

    ''' <summary>運用設定管理CD</summary>
    Public Const itmOPERATING_SET_CD As String = "OPERATING_SET_CD"
    ''' <summary>プロダクト名称</summary>
    Public Const itmPRD_NM As String = "PRD_NM"
    ''' <summary>グループCD</summary>
    Public Const itmGRP_CD As String = "GRP_CD"
    ''' <summary>グループ名称</summary>
    Public Const itmGRP2_NM As String = "GRP2_NM"
    ''' <summary>項目名称</summary>
    Public Const itmSET_NM As String = "SET_NM"
    ''' <summary>項目説明</summary>
    Public Const itmEXPLANATION As String = "EXPLANATION"
    ''' <summary>設定値</summary>
    Public Const itmSET_VAL As String = "SET_VAL"
    ''' <summary>機能制限コントロール項目</summary>
    Public Const itmINPUT_DIV As String = "INPUT_DIV"

    ''' <summary>ハッシュコード</summary>
    Public Const itmHASH_CD As String = "HASH_CD"
    ''' <summary>ライセンス数</summary>
    Public Const itmLIC_NUM As String = "LIC_NUM"
    ''' <summary>プロダクト使用終了日</summary>
    Public Const itmPRD_END_DT As String = "PRD_END_DT"
    ''' <summary>プロダクトNO</summary>
    Public Const itmPRD_NO As String = "PRD_NO"
    ''' <summary>プロダクト使用開始日</summary>
    Public Const itmPRD_START_DT As String = "PRD_START_DT"
    ''' <summary>アクティベーション要求中</summary>
    Public Const itmREQ_ACTIVATION As String = "REQ_ACTIVATION"
    ''' <summary>項目表示順</summary>
    Public Const itmDSP_CD As String = "DSP_CD"


#End Region

#Region "[パラメータ]"
    Public Const prmOPERATING_SET_CD As String = "@OPERATING_SET_CD"        '運用設定管理CD
    ''' <summary>
    ''' Restricts sqlSelList to one group. A group code with no XTM_ENV rows gives an empty list.
    ''' </summary>
    Public Const prmGRP_CD As String = "@GRP_CD"                            ' グループCD
    ''' <summary>
    ''' Shared by sqlUpdEnv and the three sqlUpdByorekiNo statements, so one bound value can set
    ''' both the setting and the matching display names to the same text.
    ''' </summary>
    Public Const prmSET_VAL As String = "@SET_VAL"                          '設定値
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"            ' 最終更新者 
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                    ' 最終更新日時
    ''' <summary>
    ''' Fallback product name in sqlSelList. ISNULL puts it in place of B.PRD_NM when an XTM_ENV
    ''' row's PRD_CD has no XTM_PRODUCT row; the other B columns of that row then come back NULL.
    ''' </summary>
    Public Const prmPRD_NM As String = "@PRD_NM"                            'プロダクト名称
    Public Const prmHOST_NM As String = "@HOST_NM"                          'ホスト名
    Public Const prmJKNBYOREKI As String = "@JKNBYOREKI"
    Public Const prmJKNSCREEN As String = "@JKNSCREEN{0}"
    ''' <summary>
    ''' Screen code of the first of 23 SCREEN_CD, GRID_CD and KEY_NO triples in
    ''' sqlUpdByorekiNo_XTM_ITEMLIST. All 69 placeholders appear in that statement, so each needs a
    ''' bound value even when fewer triples are wanted.
    ''' </summary>
    Public Const prmJKNSCREEN01 As String = "@JKNSCREEN01"
    Public Const prmJKNSCREEN02 As String = "@JKNSCREEN02"
    Public Const prmJKNSCREEN03 As String = "@JKNSCREEN03"
    Public Const prmJKNSCREEN04 As String = "@JKNSCREEN04"
    Public Const prmJKNSCREEN05 As String = "@JKNSCREEN05"
    Public Const prmJKNSCREEN06 As String = "@JKNSCREEN06"
    Public Const prmJKNSCREEN07 As String = "@JKNSCREEN07"
    Public Const prmJKNSCREEN08 As String = "@JKNSCREEN08"
    Public Const prmJKNSCREEN09 As String = "@JKNSCREEN09"
    Public Const prmJKNSCREEN10 As String = "@JKNSCREEN10"
    Public Const prmJKNSCREEN11 As String = "@JKNSCREEN11"
    Public Const prmJKNSCREEN12 As String = "@JKNSCREEN12"
    Public Const prmJKNSCREEN13 As String = "@JKNSCREEN13"
    Public Const prmJKNSCREEN14 As String = "@JKNSCREEN14"
    Public Const prmJKNSCREEN15 As String = "@JKNSCREEN15"
    Public Const prmJKNSCREEN16 As String = "@JKNSCREEN16"
    Public Const prmJKNSCREEN17 As String = "@JKNSCREEN17"
    Public Const prmJKNSCREEN18 As String = "@JKNSCREEN18"
    Public Const prmJKNSCREEN19 As String = "@JKNSCREEN19"
    Public Const prmJKNSCREEN20 As String = "@JKNSCREEN20"
    Public Const prmJKNSCREEN21 As String = "@JKNSCREEN21"
    Public Const prmJKNSCREEN22 As String = "@JKNSCREEN22"
    Public Const prmJKNSCREEN23 As String = "@JKNSCREEN23"
    Public Const prmJKNGRID As String = "@JKNGRID{0}"
    Public Const prmJKNGRID01 As String = "@JKNGRID01"
    Public Const prmJKNGRID02 As String = "@JKNGRID02"
    Public Const prmJKNGRID03 As String = "@JKNGRID03"
    Public Const prmJKNGRID04 As String = "@JKNGRID04"
    Public Const prmJKNGRID05 As String = "@JKNGRID05"
    Public Const prmJKNGRID06 As String = "@JKNGRID06"
    Public Const prmJKNGRID07 As String = "@JKNGRID07"
    Public Const prmJKNGRID08 As String = "@JKNGRID08"
    Public Const prmJKNGRID09 As String = "@JKNGRID09"
    Public Const prmJKNGRID10 As String = "@JKNGRID10"
    Public Const prmJKNGRID11 As String = "@JKNGRID11"
    Public Const prmJKNGRID12 As String = "@JKNGRID12"
    Public Const prmJKNGRID13 As String = "@JKNGRID13"
    Public Const prmJKNGRID14 As String = "@JKNGRID14"
    Public Const prmJKNGRID15 As String = "@JKNGRID15"
    Public Const prmJKNGRID16 As String = "@JKNGRID16"
    Public Const prmJKNGRID17 As String = "@JKNGRID17"
    Public Const prmJKNGRID18 As String = "@JKNGRID18"
    Public Const prmJKNGRID19 As String = "@JKNGRID19"
    Public Const prmJKNGRID20 As String = "@JKNGRID20"
    Public Const prmJKNGRID21 As String = "@JKNGRID21"
    Public Const prmJKNGRID22 As String = "@JKNGRID22"
    Public Const prmJKNGRID23 As String = "@JKNGRID23"
    Public Const prmJKNKEY As String = "@JKNKEY{0}"
    ''' <summary>
    ''' Key number of the first triple. If any member of a triple is bound to DBNull, its equality
    ''' test is never true under default SQL null comparison, so that triple updates no row.
    ''' </summary>
    Public Const prmJKNKEY01 As String = "@JKNKEY01"
    Public Const prmJKNKEY02 As String = "@JKNKEY02"
    Public Const prmJKNKEY03 As String = "@JKNKEY03"
    Public Const prmJKNKEY04 As String = "@JKNKEY04"
    Public Const prmJKNKEY05 As String = "@JKNKEY05"
    Public Const prmJKNKEY06 As String = "@JKNKEY06"
    Public Const prmJKNKEY07 As String = "@JKNKEY07"
    Public Const prmJKNKEY08 As String = "@JKNKEY08"
    Public Const prmJKNKEY09 As String = "@JKNKEY09"
    Public Const prmJKNKEY10 As String = "@JKNKEY10"
    Public Const prmJKNKEY11 As String = "@JKNKEY11"
    Public Const prmJKNKEY12 As String = "@JKNKEY12"
    Public Const prmJKNKEY13 As String = "@JKNKEY13"
    Public Const prmJKNKEY14 As String = "@JKNKEY14"
    Public Const prmJKNKEY15 As String = "@JKNKEY15"
    Public Const prmJKNKEY16 As String = "@JKNKEY16"
    Public Const prmJKNKEY17 As String = "@JKNKEY17"
    Public Const prmJKNKEY18 As String = "@JKNKEY18"
    Public Const prmJKNKEY19 As String = "@JKNKEY19"
    Public Const prmJKNKEY20 As String = "@JKNKEY20"
    Public Const prmJKNKEY21 As String = "@JKNKEY21"
    Public Const prmJKNKEY22 As String = "@JKNKEY22"
    Public Const prmJKNKEY23 As String = "@JKNKEY23"

    ''' <summary>
    ''' Replaced as plain text in sqlSelList by the list placed inside IN (...). The list must not
    ''' be empty, since IN () is not valid SQL; for example, replacing it with "1,3" keeps only
    ''' settings of products 1 and 3.
    ''' </summary>
    Public Const strJouken As String = "#JOUKEN#"                             '展開用文字（データ取得）    
    ''' <summary>
    ''' Replaced inside NOT IN (...) in sqlSelList to drop the given setting codes. It also needs at
    ''' least one item, and a NULL in the list makes the NOT IN test exclude every row.
    ''' </summary>
    Public Const strJouken2 As String = "#JOUKEN2#"                           '展開用文字（データ取得２）   

    Public Const prmJknPRD_NO As String = "@PRD_NO"
    Public Const prmJkn2OPERATING_SET_CD As String = "@OPERATING_SET_CD"

#End Region

#Region "[SQL]"

    ''' <summary>[一覧データ取得SQL]</summary>
    ''' <remarks></remarks>
    Public Const sqlSelList As String _
    = "SELECT A.OPERATING_SET_CD,A.DSP_CD, A.GRP_CD, ISNULL(B.PRD_NM, @PRD_NM) AS PRD_NM, A.GRP2_NM,A.SET_NM,A.EXPLANATION,A.SET_VAL,A.INPUT_DIV, B.HASH_CD,B.LIC_NUM,B.PRD_END_DT,B.PRD_NO,B.PRD_START_DT,B.REQ_ACTIVATION FROM XTM_ENV AS A LEFT JOIN XTM_PRODUCT AS B ON A.PRD_CD=B.PRD_NO WHERE A.GRP_CD=@GRP_CD AND A.PRD_CD IN (#JOUKEN#) AND A.OPERATING_SET_CD NOT IN(#JOUKEN2#) ORDER BY A.DSPORDER"


#End Region

#Region "UPDATE XTM_ENV"
    ''' <summary>UPDATE XTM_ENV</summary>
    Public Const sqlUpdEnv As String _
               = " UPDATE XTM_ENV SET" _
               & " SET_VAL=@SET_VAL" _
               & " ," & "LASTUPDUSER_CD=@LASTUPDUSER_CD" _
               & " ," & "LASTUPD_DT=@LASTUPD_DT" _
               & " WHERE OPERATING_SET_CD=@OPERATING_SET_CD"

    Public Const sqlUpdByorekiNo_MTM_SEARCH_FIELD As String _
               = " UPDATE MTM_SEARCH_FIELD SET" _
               & " FIELDDSP_NM=@SET_VAL" _
               & " WHERE FIELD_NM=@JKNBYOREKI"

    ''' <summary>
    ''' Same rename in MTM_SEARCH_CSV_FIELD, but here the target column is DSP_FIELD_NM.
    ''' </summary>
    Public Const sqlUpdByorekiNo_MTM_SEARCH_CSV_FIELD As String _
               = "UPDATE MTM_SEARCH_CSV_FIELD SET" _
               & " DSP_FIELD_NM=@SET_VAL" _
               & " WHERE FIELD_NM=@JKNBYOREKI"

    Public Const sqlUpdByorekiNo_XTM_ITEMLIST As String _
               = "UPDATE XTM_ITEMLIST SET" _
               & " DSP_NM=@SET_VAL WHERE" _
               & " " _
               & " (SCREEN_CD=@JKNSCREEN01 AND GRID_CD=@JKNGRID01  AND KEY_NO=@JKNKEY01 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN02 AND GRID_CD=@JKNGRID02  AND KEY_NO=@JKNKEY02 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN03 AND GRID_CD=@JKNGRID03  AND KEY_NO=@JKNKEY03 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN04  AND GRID_CD=@JKNGRID04  AND KEY_NO=@JKNKEY04 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN05  AND GRID_CD=@JKNGRID05  AND KEY_NO=@JKNKEY05 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN06  AND GRID_CD=@JKNGRID06  AND KEY_NO=@JKNKEY06 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN07  AND GRID_CD=@JKNGRID07  AND KEY_NO=@JKNKEY07 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN08  AND GRID_CD=@JKNGRID08  AND KEY_NO=@JKNKEY08 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN09  AND GRID_CD=@JKNGRID09  AND KEY_NO=@JKNKEY09 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN10  AND GRID_CD=@JKNGRID10  AND KEY_NO=@JKNKEY10 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN11  AND GRID_CD=@JKNGRID11  AND KEY_NO=@JKNKEY11 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN12  AND GRID_CD=@JKNGRID12  AND KEY_NO=@JKNKEY12 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN13  AND GRID_CD=@JKNGRID13  AND KEY_NO=@JKNKEY13 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN14  AND GRID_CD=@JKNGRID14  AND KEY_NO=@JKNKEY14 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN15  AND GRID_CD=@JKNGRID15  AND KEY_NO=@JKNKEY15 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN16  AND GRID_CD=@JKNGRID16  AND KEY_NO=@JKNKEY16 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN17  AND GRID_CD=@JKNGRID17  AND KEY_NO=@JKNKEY17 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN18  AND GRID_CD=@JKNGRID18  AND KEY_NO=@JKNKEY18 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN19  AND GRID_CD=@JKNGRID19  AND KEY_NO=@JKNKEY19 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN20  AND GRID_CD=@JKNGRID20  AND KEY_NO=@JKNKEY20 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN21  AND GRID_CD=@JKNGRID21  AND KEY_NO=@JKNKEY21 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN22  AND GRID_CD=@JKNGRID22  AND KEY_NO=@JKNKEY22 )" _
               & " OR " _
               & " (SCREEN_CD=@JKNSCREEN23  AND GRID_CD=@JKNGRID23  AND KEY_NO=@JKNKEY23 )"

#End Region


End Class
