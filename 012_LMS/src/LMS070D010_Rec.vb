''' <summary>
''' Field-only record classes with no behaviour. datLMS070F010_Rec has the same fields as the
''' LTM_LENDCMB columns that sqlLMS070F010.sqlSel4Upd selects. The other three classes hold combo
''' title names kept on LTM_MNGITEM and LTM_LENDFREEITEM.
''' </summary>
Public NotInheritable Class datLMS070F010_Rec
    Public MNGITEM_CD As String
    Public DIV_CD As String
    Public CMB_CD As String
    Public CMBCNT_NM As String
    Public CMBCNT_RNM As String
    Public DSPORDER As Integer
End Class
'表示区分_名称取得に使います
Public NotInheritable Class datLMS070F010_getDivCode_MngItemRec
    Public MNGITEM_CD As String
    Public MNGITEMCMB1TITLE As String
    Public MNGITEMCMB2TITLE As String
End Class
Public NotInheritable Class datLMS070F010_getDivCode_LendFreeItemRec
    Public LENDCMB1TITLE_NM As String
    Public LENDCMB2TITLE_NM As String
End Class
''' <summary>
''' Carries the fields of both getDivCode records, plus DIV_CD and MNGITEM_NM, so one object holds
''' titles from both sources.
''' </summary>
Public NotInheritable Class datLMS070F010_CmbCon
    Public MNGITEM_CD As String
    Public DIV_CD As String
    Public MNGITEM_NM As String
    Public MNGITEMCMB1TITLE As String
    Public MNGITEMCMB2TITLE As String
    Public LENDCMB1TITLE_NM As String
    Public LENDCMB2TITLE_NM As String
End Class
