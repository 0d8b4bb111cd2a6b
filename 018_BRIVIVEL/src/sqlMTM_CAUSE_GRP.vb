''' <summary>
''' Reads one MTM_CAUSE_GRP row by CAUSE_GRP_CD, bound through prmCAUSE_GRP_CD, with columns in
''' datMTM_CAUSE_GRP_OneRec's field order.
''' </summary>
Public NotInheritable Class sqlMTM_CAUSE_GRP
    'SQL parameter
    '---MTM_CAUSE_GRP---(
    Public Const prmCAUSE_GRP_CD As String = "@CAUSE_GRP_CD"
    '---MTM_CAUSE_GRP---)

    '---MTM_CAUSE_GRP---(
    Public Const sqlMTM_CAUSE_GRP_OneRec As String = _
        "SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
        " FROM MTM_CAUSE_GRP " & _
        " WHERE CAUSE_GRP_CD =@CAUSE_GRP_CD"
    '---MTM_CAUSE_GRP---)

End Class
