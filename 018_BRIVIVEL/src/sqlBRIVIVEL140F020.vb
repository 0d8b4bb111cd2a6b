' Holds the SQL text and parameter names used to read one operation-name master row together with
' its group names, and to list the display items. The row query is bound through the two parameter
' constants, and each group table is left-joined, so a row whose group code has no match still
' returns, with null in that group's name column.
Option Strict On
Option Explicit On
'------------------------------------------------------------------------------
'機能：画面用SQL文定数定義
'------------------------------------------------------------------------------
Public NotInheritable Class sqlBRIVIVEL140F020

#Region "パラメータ"
    ''' <summary>
    ''' Spelled exactly as the placeholders in sqlMTM_OPE_NM, so binding by these constants fills
    ''' both conditions of its WHERE clause.
    ''' </summary>
    Public Const prmMNG_DIV As String = "@MNG_DIV"  '手術管理区分
    Public Const prmMNG_NO As String = "@MNG_NO"  '手術管理番号
#End Region

#Region "データ取得用"
    ''' <summary>
    ''' The joins are nested one per group table (large, middle, three-digit), and a master row
    ''' appears once for each matching group row, or once with nulls when there is none.
    ''' </summary>
    Public Const sqlMTM_OPE_NM As String = _
        "SELECT NM.MNG_DIV, NM.MNG_NO, NM.ICD9CM1_CD, NM.ICD9CM2_CD, NM.ICD9CM3_CD, NM.ICD9CM4_CD, NM.ICD9CM5_CD, " & _
        " NM.OPE_KANJI, NM.OPE_KNM, NM.SOCIETY_ENGLISH_NM, NM.SPT_STATUS_CD, NM.L_GRP_CD, NM.M_GRP_CD, NM.DIGS3_GRP_CD, " & _
        " NM.SUBDIVISION, NM.MODEL_CD, NM.REVISION_DT, NM.AUTHORITY_CD, NM.RECEIPT_MASTER, " & _
        " NM.GENDER_NM, NM.RECEIPT_CD, NM.K_CD, NM.HSP_OPE_CD, NM.LASTUPD_DT, NM.NONDSP_FLG, " & _
        " NM.DSP_GRP1_FLG, NM.DSP_GRP2_FLG, NM.DSP_GRP3_FLG, NM.DSP_GRP4_FLG, NM.DSP_GRP5_FLG, " & _
        " L.L_GRP_NM, M.M_GRP_NM, G.OPE_3DIGS_GRP_NM " & _
        " FROM (((MTM_OPE_NM NM LEFT JOIN MTM_OPE_LGRP L ON NM.L_GRP_CD=L.L_GRP_CD ) LEFT JOIN MTM_OPE_MGRP M ON NM.M_GRP_CD=M.M_GRP_CD ) LEFT JOIN MTM_OPE_3DIG_GRP_NM G ON NM.DIGS3_GRP_CD=G.OPE_3DIGS_CD ) WHERE MNG_DIV =@MNG_DIV AND MNG_NO =@MNG_NO"

    '表示設定項目に適した内容を取得するSQL文
    Public Const sqlMTM_OPE_NM_DIV_DSP_ITM As String = " SELECT ITEM_CD, ITEM_NM FROM MTM_OPE_GRP_DSP_ITM ORDER BY ITEM_CD"
#End Region

End Class
