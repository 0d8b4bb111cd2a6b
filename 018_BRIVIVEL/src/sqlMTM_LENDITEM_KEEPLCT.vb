'薬品保管場所ファイルデータクラス
Public NotInheritable Class sqlMTM_LENDITEM_KEEPLCT
    '商品コード
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    '保管場所コード
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    '固定区分
    Public Const itmFIXED_CD As String = "FIXED_CD"
    '保管場所名
    Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
    '保管場所略名
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
    '商品コード
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    '管理状況計コード
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"

    ''' <summary>
    ''' Reads every row, with no filter, sorted by DSPORDER and then by KEEPLCT_CD. It also returns
    ''' FIXED_CD2, which has no item-name constant in this class, so a reader must fetch it by its
    ''' literal column name.
    ''' </summary>
    Public Const sqlSelAll As String = _
"SELECT" & _
"  KEEPLCT_CD," & _
"  KEEPLCT_NM," & _
"  LENDITEM_CD," & _
"  KEEPLCT_RNM," & _
"  FIXED_CD," & _
"  FIXED_CD2 " & _
"FROM MTM_LENDITEM_KEEPLCT " & _
"ORDER BY DSPORDER, KEEPLCT_CD"
End Class
