''' <summary>
''' Field-only record matching the LTM_MNGITEMMNGSTATUS columns that sqlLMS030F010.sqlSel4Upd_PKey
''' selects. MNGITEM_CD plus MNGSTATUS_CD identify a row, and the colour is kept as three separate
''' integer channels rather than one packed value.
''' </summary>
Public NotInheritable Class datLMS030F010_Rec
    Public MNGITEM_CD As String                     'Kanriky目_ コード
    Public MNGSTATUS_CD As String                   '状況_コード 
    Public MNGSTATUS_NM As String                   '状況_名称 
    Public MNGSTATUS_RNM As String                  '状況_略称 
    Public COLOR_CD_R As Integer                              'RGBカラ`コード(R) 
    Public COLOR_CD_G As Integer                              'RGBカラ`コード(G) 
    Public COLOR_CD_B As Integer                              'RGBカラ`コード(B) 
    Public DSPORDER As Integer                                '表示N 
    Public FIXED_CD1 As String                      '固定コード1 
    Public FIXED_CD2 As String                      '固定コード2 
    Public FIXED_CD3 As String                      '固定コード3 
End Class
