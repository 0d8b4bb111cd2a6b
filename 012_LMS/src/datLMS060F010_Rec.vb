''' <summary>
''' Field-only record for the LTM_MNGITEMLCT columns that sqlLMS060F010 selects, keyed by LCT_CD
''' alone.
''' </summary>
Public NotInheritable Class datLMS060F010_Rec
    Public LCT_CD As String                     '^域_ コード 
    Public LCT_NM As String                 '^域_名称 
    Public LCT_RNM As String                   '^域_略称 
    Public DSPORDER As Integer                      '表示N
End Class
