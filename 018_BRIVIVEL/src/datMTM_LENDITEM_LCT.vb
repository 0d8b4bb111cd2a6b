''' <summary>
''' 薬品場所マスタデータクラス
''' </summary>
Public NotInheritable Class datMTM_LENDITEM_LCT
    ''' <summary>
    ''' 場所コード
    ''' </summary>
    Public LCT_CD As String = Nothing
    ''' <summary>
    ''' 場所名
    ''' </summary>
    Public LCT_NM As String = Nothing
    ''' <summary>
    ''' 場所略名
    ''' </summary>
    Public LCT_RNM As String = Nothing
    ''' <summary>
    ''' 固定区分
    ''' </summary>
    Public FIXED_CD As String = Nothing
    ''' <summary>
    ''' 表示順
    ''' </summary>
    Public DSPORDER As Integer = 0
End Class
''' <summary>
''' 薬品場所マスタSQL
''' </summary>
Public NotInheritable Class sqlMTM_LENDITEM_LCT
    ''' <summary>
    ''' The column order matches the fields of datMTM_LENDITEM_LCT, and DSPORDER is selected so
    ''' it can fill that field. LCT_CD breaks ties between equal display orders.
    ''' </summary>
    Public Const sqlSelAll As String = "SELECT LCT_CD,LCT_NM,LCT_RNM,FIXED_CD,DSPORDER FROM MTM_LENDITEM_LCT ORDER BY DSPORDER,LCT_CD"
End Class
