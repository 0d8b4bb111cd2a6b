''' <summary>
''' 検索条件指定
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlMSR000F040

#Region "OP／レセ病名(レセ・OP病名テーブル、改行コード設定）"

    ''' <summary>
    ''' Key for the column that sqlSelMstOpe returns by renaming ICD9CM1_CD.
    ''' </summary>
    Public Const itmICD9CM_CD As String = "ICD9CM_CD"            'OP／レセ病名
    Public Const itmL_GRP_CD As String = "L_GRP_CD"            '大分類名コード
    Public Const itmM_GRP_CD As String = "M_GRP_CD"            '中分類名コード
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"        '3桁分類名コード

    ''' <summary>
    ''' Key for OPE_KANJI, which sqlSelMstOpe returns under the alias NAME.
    ''' </summary>
    Public Const itmNAME As String = "NAME"
    ''' <summary>
    ''' Key for K_CD, which sqlSelMstOpe returns under the alias SCORE_CD.
    ''' </summary>
    Public Const itmSCORE_CD As String = "SCORE_CD"         '点数コード
    Public Const itmINM10_NM As String = "ICD10_NM"                 'OP／レセ病名(漢字)
    ''' <summary>
    ''' Matches the one column that sqlSelGetMstOpe_L_GRP returns when looked up by an L_GRP_CD
    ''' taken from a sqlSelMstOpe row.
    ''' </summary>
    Public Const itmL_GRP_NM As String = "L_GRP_NM"                 '大分類名
    Public Const itmM_GRP_NM As String = "M_GRP_NM"                 '中分類名
    Public Const itmDIGS3_GRP_NM As String = "DIGS3_GRP_NM"        '3桁分類名
#End Region


#Region "OP／レセ病名（MTM_OPE_NM抽出)"

    ''' <summary>
    ''' Used by sqlSelMstOpeNM, where it is compared with M_GRP_CD in MTM_OPE_MGRP. The value passed
    ''' must be a middle-group code, and the query returns its large-group code.
    ''' </summary>
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"
    ''' <summary>
    ''' Along with the next two parameters, takes a code read from a sqlSelMstOpe row to fetch the
    ''' matching group name from its own master table.
    ''' </summary>
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"
    Public Const prmDISEASE_MNG_DIV As String = "@DISEASE_MNG_DIV"
    Public Const prmDISEASE_MNG_NO As String = "@DISEASE_MNG_NO"
    Public Const prmFIX_CD As String = "@FIX_CD"
#End Region

#Region "OP病名SQL文"
    ''' <summary>OP／レセ病名（MTM_OPE_NMより抽出)</summary>
    Public Const sqlSelMstOpe As String = " SELECT " &
                           "      ICD9CM1_CD AS ICD9CM_CD" &
                           "      ,OPE_KANJI AS NAME" &
                           "      ,L_GRP_CD" &
                           "      ,M_GRP_CD" &
                           "      ,DIGS3_GRP_CD" &
                           "      ,K_CD AS SCORE_CD " &
                           " FROM MTM_OPE_NM WHERE MNG_DIV  = @DISEASE_MNG_DIV" &
                           "   AND MNG_NO   = @DISEASE_MNG_NO"

#Region "OP病名大分類"
    ''' <summary>大分類コード取得</summary>
    Public Const sqlSelMstOpeNM As String = " SELECT " &
                               "       L_GRP_CD " &
                               " FROM MTM_OPE_MGRP WHERE M_GRP_CD =@ICD9CM_CD"

#End Region


#Region "OP病名大分類、中分類名、3桁分類名称取得"

    ''' <summary>OP病名大分類名称取得</summary>
    Public Const sqlSelGetMstOpe_L_GRP As String = " SELECT " &
                           "      L_GRP_NM " &
                           " FROM MTM_OPE_LGRP" &
                           " WHERE L_GRP_CD   = @L_GRP_CD" ' 大分類コード

    ''' <summary>OP病名中分類名称取得</summary>
    Public Const sqlSelGetMstOpe_M_GRP As String = " SELECT " &
                           "      M_GRP_NM " &
                           " FROM MTM_OPE_MGRP" &
                           " WHERE M_GRP_CD   = @M_GRP_CD" '中分類コード

    ''' <summary>OP病名3桁分類名称取得</summary>
    Public Const sqlSelGetMstS_GRP As String = " SELECT " &
                           "      OPE_3DIGS_GRP_NM " &
                           " FROM MTM_OPE_3DIG_GRP_NM" &
                           " WHERE OPE_3DIGS_CD   = @DIGS3_GRP_CD"
#End Region


#End Region

End Class
