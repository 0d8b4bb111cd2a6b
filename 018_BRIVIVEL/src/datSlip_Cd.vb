'*************************************************************
''' <summary>伝票番号パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datSlip_Cd
    ''' <summary>
    ''' Starts as Nothing and holds the slip code as text.
    ''' </summary>
    Public SLIP_CD As String = Nothing      '伝票番号
End Class
