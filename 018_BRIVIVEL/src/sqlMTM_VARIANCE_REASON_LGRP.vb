''' <summary>
''' Reads every MTM_VARIANCE_REASON_LGRP row with its name and last-update columns, ordered by
''' DSPORDER and then by L_GRP_CD to break ties.
''' </summary>
Public NotInheritable Class sqlMTM_VARIANCE_REASON_LGRP

#Region "Item"
    Public Const itmL_GRP_CD As String = "L_GRP_CD"                 ''大グループコード
    Public Const itmDSPORDER As String = "DSPORDER"                 ''表示順序
#End Region

#Region "SQL文"
    ' 不備理由マスタリスト
    Public Const sqlReasonLGrpList _
        = " SELECT L_GRP_CD, L_GRP_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " _
        & "FROM MTM_VARIANCE_REASON_LGRP " _
        & " ORDER BY DSPORDER, L_GRP_CD"

#End Region
End Class
