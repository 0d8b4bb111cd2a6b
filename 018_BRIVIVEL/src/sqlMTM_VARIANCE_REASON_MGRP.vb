''' <summary>
''' Reads every MTM_VARIANCE_REASON_MGRP row with its name and last-update columns, ordered by
''' DSPORDER and then by M_GRP_CD to break ties.
''' </summary>
Public NotInheritable Class sqlMTM_VARIANCE_REASON_MGRP
#Region "Item"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"                 ''中グループコード
    Public Const itmDSPORDER As String = "DSPORDER"                 ''表示順序
#End Region

#Region "SQL文"
    ' 不備理由マスタリスト
    Public Const sqlReasonMGrpList _
        = " SELECT M_GRP_CD, M_GRP_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT " _
        & "FROM MTM_VARIANCE_REASON_MGRP " _
        & " ORDER BY DSPORDER, M_GRP_CD"

#End Region
End Class
