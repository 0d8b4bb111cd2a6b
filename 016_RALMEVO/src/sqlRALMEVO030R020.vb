Public Class sqlRALMEVO030R020

    Public Const prmERR_FLG As String = "@ERR_FLG"                '作成済みフラグ
    Public Const sqlSel_LTT_IMP_LOG_BASIC As String = _
            " SELECT SERIAL_NO FROM LTT_IMP_LOG_BASIC WHERE ERR_FLG     = @ERR_FLG"

End Class
