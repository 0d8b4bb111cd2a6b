''' <summary>
''' Groups PATIENT_NO, HSP_HISTORY_NO and CH_NO as public fields that default to Nothing or 0.
''' </summary>
Public NotInheritable Class datLORRIRIA_CH_KeyRec
#Region "構造体変数定義"
    Public PATIENT_NO As String = Nothing             ' 患者番号
    Public HSP_HISTORY_NO As Integer = 0              ' 入院履歴番号
    Public CH_NO As Integer = 0 ' アセスメント番号
#End Region
End Class
