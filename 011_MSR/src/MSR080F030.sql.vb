''' <summary>
'''MSR080F030で使用するＳＱＬ作成
''' </summary>
Public NotInheritable Class sqlMSR080F030

    '---------------------------------------------------------------------------------------
    ' MSR080F030で使用する変数宣言
    '---------------------------------------------------------------------------------------
#Region "Param"
    ' コントロール項目
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"              '処置名ＩＣＤ９ＣＭコード
    ''' <summary>
    ''' These three names must match the placeholders in sqlUpdData exactly, because the large,
    ''' medium and small group columns are set on every update.
    ''' </summary>
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"                '処置名分類コード（大）
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"                '処置名分類コード（中）
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"        '処置名分類コード（小）
    Public Const prmMNG_DIV As String = "@MNG_DIV"                  '疾患管理区分
    Public Const prmMNG_NO As String = "@MNG_NO"                    '項目ＮＯ
    Public Const prmFIX_CD As String = "@FIX_CD"
    Public Const prmCARE_NM As String = "@CARE_NM"                  '診療行為名
    Public Const prmSCORE_CD As String = "@SCORE_CD"                'スコアコード
#End Region

#Region "　定数定義　"

    ''' <summary>抽出処理で使用</summary>
    Public Const sqlSel_RepSet As String = "@@SQL_REPSET@@"                '随時置換項目

    ''' <summary>高点数更新処理共通部分</summary>
    Public Const sqlUpdData As String = " UPDATE c SET    c.ICD9CM_CD                         = @ICD9CM_CD   ,c.L_GRP_CD                          = @L_GRP_CD   ,c.M_GRP_CD                          = @M_GRP_CD   ,c.DIGS3_GRP_CD                      = @DIGS3_GRP_CD@@SQL_REPSET@@   ,c.LASTUPD_DT                        =@LASTUPD_DT   ,c.LASTUPDUSER_CD                    =@LASTUPDUSER_CD  " & _
                                           "FROM MTW_SEARCH_WORK  INNER JOIN LORRIRIA_CARE AS c    ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO   AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO   AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO   AND MTW_SEARCH_WORK.SERIAL_NO        = c.CARE_SERIAL_NO " & _
                                           "WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
    ''' <summary>更新：診療行為名で使用</summary>
    Public Const sqlUpdNM As String = " ,c.CARE_NM                             = @CARE_NM"
    ''' <summary>更新：スコアコードで使用</summary>
    Public Const sqlUpdSCORE As String = " ,c.SCORE_CD                            = @SCORE_CD"
    ''' <summary>更新：管理区分・項目番号で使用</summary>
    Public Const sqlUpdKANRI As String = " ,c.MNG_DIV                             = @MNG_DIV " & _
                                            ",c.MNG_NO                              = @MNG_NO"


#End Region

End Class
