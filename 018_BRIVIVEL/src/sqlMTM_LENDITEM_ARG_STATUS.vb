'薬品適用規格データクラス
Public NotInheritable Class sqlMTM_LENDITEM_ARG_STATUS
    '商品コード
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    '規格項目コード
    Public Const itmARG_STATUS_CD As String = "ARG_STATUS_CD"
    '固定区分
    Public Const itmFIXED_CD As String = "FIXED_CD"
    '規格項目名
    Public Const itmARG_STATUS_NM As String = "ARG_STATUS_NM"
    '規格項目略名
    Public Const itmARG_STATUS_RNM As String = "ARG_STATUS_RNM"
    '商品コード
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    '管理状況計コード
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"

    ''' <summary>
    ''' Reads every row of the table, with no WHERE clause, so none of the parameter names above is
    ''' bound. Rows are sorted by DSPORDER, and ties are broken by ARG_STATUS_CD. DSPORDER is used
    ''' only for sorting and is not returned.
    ''' </summary>
    Public Const sqlSelAll As String = _
"SELECT" & _
"  ARG_STATUS_CD," & _
"  ARG_STATUS_NM," & _
"  LENDITEM_CD," & _
"  ARG_STATUS_RNM," & _
"  FIXED_CD " & _
"FROM MTM_LENDITEM_ARG_STATUS " & _
"ORDER BY DSPORDER, ARG_STATUS_CD"
End Class
