''' <summary>
''' Two row holders for grid items that share SCREEN_CD, GRID_CD, KEY_NO, CHKSTATE and DSPORDER.
''' datXTM_ITEMLIST adds the display name DSP_NM, while datXTM_SELECTLIST adds USER_CD instead.
''' </summary>
Public NotInheritable Class datXTM_ITEMLIST

    Public SCREEN_CD As String = Nothing
    Public GRID_CD As String = Nothing
    Public KEY_NO As String = Nothing
    Public DSP_NM As String = Nothing
    Public CHKSTATE As Integer
    Public DSPORDER As Integer


End Class

Public NotInheritable Class datXTM_SELECTLIST
    Public USER_CD As String = Nothing
    Public SCREEN_CD As String = Nothing
    Public GRID_CD As String = Nothing
    Public KEY_NO As String = Nothing
    Public CHKSTATE As Integer
    Public DSPORDER As Integer

End Class
