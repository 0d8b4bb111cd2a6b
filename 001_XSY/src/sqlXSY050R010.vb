''' <summary>
''' SQLXSY050R010
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlXSY050R010

#Region "[パラメータ]"
    Public Const prmHOST_NM As String = "@HOST_NM"                          'ホスト名
    Public Const prmPRT_ID As String = "@PRT_ID"                            'プリントID
    Public Const prmSORTKEY1 As String = "@SORTKEY1"                        'ソートキー1
    ''' <summary>
    ''' Written by sqlInsWork only. Unlike sqlXSY050F010.sqlSelList, the list query here has no
    ''' group filter and returns every group.
    ''' </summary>
    Public Const prmGRP_CD As String = "@GRP_CD"                            ' グループCD
    Public Const prmGRP_NM As String = "@GRP_NM"                            ' グループ名称
    Public Const prmPRD_NO As String = "@PRD_NO"                            'プロダクトNO
    Public Const prmPRD_NM As String = "@PRD_NM"                            'プロダクト名称
    Public Const prmGRP2_NM As String = "@GRP2_NM"
    Public Const prmSET_NM As String = "@SET_NM"
    Public Const prmEXPLANATION As String = "@EXPLANATION"
    Public Const prmOPERATING_SET_CD As String = "@OPERATING_SET_CD"        '運用設定管理CD
    Public Const prmSET_VAL As String = "@SET_VAL"                          '設定値
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"            ' 最終更新者 
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                    ' 最終更新日時

    ''' <summary>
    ''' Replaced as plain text inside IN (...) of sqlSelList, so it needs a non-empty list, as in
    ''' sqlXSY050F010. #JOUKEN2# goes inside NOT IN (...) in the same way.
    ''' </summary>
    Public Const strJouken As String = "#JOUKEN#"                             '展開用文字（データ取得）    
    Public Const strJouken2 As String = "#JOUKEN2#"                           '展開用文字（データ取得２）   

#End Region

#Region "DELETE XTW_XXXX_WORK"

    ''' <summary>
    ''' Removes earlier rows of the same host and print ID, so running it before sqlInsWork keeps
    ''' repeated runs from piling up rows.
    ''' </summary>
    Public Const sqlDelWork As String _
               = "DELETE FROM XTW_ENV_WORK WHERE HOST_NM=@HOST_NM AND PRT_ID=@PRT_ID"

#End Region

#Region "INSERT XTW_XXXX_WORK"

    ''' <summary>
    ''' Writes one work row. The 14 columns and the 14 placeholders are listed in the same order and
    ''' must stay paired position by position.
    ''' </summary>
    Public Const sqlInsWork As String _
               = "INSERT INTO XTW_ENV_WORK(" _
               & "HOST_NM" _
               & ",PRT_ID" _
               & ",SORTKEY1 " _
               & ",GRP_CD" _
               & ",GRP_NM" _
               & ",PRD_NO" _
               & ",PRD_NM" _
               & ",GRP2_NM " _
               & ",OPERATING_SET_CD" _
               & ",SET_NM" _
               & ",EXPLANATION" _
               & ",SET_VAL " _
               & ",LASTUPDUSER_CD" _
               & ",LASTUPD_DT)" _
               & " VALUES(" _
               & "@HOST_NM" _
                & ",@PRT_ID" _
                & ",@SORTKEY1" _
                & ",@GRP_CD" _
                & ",@GRP_NM" _
                & ",@PRD_NO" _
                & ",@PRD_NM" _
                & ",@GRP2_NM" _
                & ",@OPERATING_SET_CD" _
                & ",@SET_NM" _
                & ",@EXPLANATION" _
                & ",@SET_VAL" _
                & ",@LASTUPDUSER_CD" _
                & ",@LASTUPD_DT" _
               & ")"

#End Region

#Region "[一覧データ取得SQL]"
    ''' <summary>[一覧データ取得SQL]</summary>
    ''' <remarks></remarks>
    Public Const sqlSelList As String _
    = "SELECT A.OPERATING_SET_CD,A.DSP_CD, A.GRP_CD, ISNULL(B.PRD_NM, @PRD_NM) AS PRD_NM, A.GRP2_NM,A.SET_NM,A.EXPLANATION,A.SET_VAL,A.INPUT_DIV, B.HASH_CD,B.LIC_NUM,B.PRD_END_DT,B.PRD_NO,B.PRD_START_DT,B.REQ_ACTIVATION FROM XTM_ENV AS A LEFT JOIN XTM_PRODUCT AS B ON A.PRD_CD=B.PRD_NO WHERE A.PRD_CD IN (#JOUKEN#) AND A.OPERATING_SET_CD NOT IN(#JOUKEN2#) ORDER BY A.DSPORDER"

#End Region

End Class
