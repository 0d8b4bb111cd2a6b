''' <summary>
''' Field-only record matching the LTM_LENDAIM columns that sqlLMS050F010.sqlSel4Upd_PKey selects;
''' LENDAIM_CD alone identifies a row.
''' </summary>
Public NotInheritable Class datLMS050F010_Rec
    Public LENDAIM_CD As String                     '貸出目的_ コード
    Public LENDAIM_NM As String                   '貸出目的_名称 
    Public LENDAIM_RNM As String                  '貸出目的_略称 
    Public LENDDAYS As Integer                    '貸出日数
    Public DSPORDER As Integer                                '表示N 
End Class
