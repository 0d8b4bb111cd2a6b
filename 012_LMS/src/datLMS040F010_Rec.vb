''' <summary>
''' Field-only record matching the LTM_MNGITEMKEEPLCT columns that sqlLMS040F010.sqlSel4Upd_PKey
''' selects, keyed by MNGITEM_CD plus KEEPLCT_CD.
''' </summary>
Public NotInheritable Class datLMS040F010_Rec
    Public MNGITEM_CD As String                     'Kanriky目_ コード
    Public KEEPLCT_CD As String                     '保管^域_ コード 
    Public KEEPLCT_NM As String
    Public KEEPLCT_RNM As String
    Public DSPORDER As Integer                      '表示N
    Public FIXED_CD1 As String
    Public FIXED_CD2 As String
End Class
