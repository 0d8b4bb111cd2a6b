Public Class sqlRALMEVO030R030

    Public Const prmERR_FLG As String = "@ERR_FLG"                '作成済みフラグ
    Public Const sqlSel_MTT_IMP_LOG_MNGITEMINFO As String = _
            " SELECT SERIAL_NO FROM LTT_IMP_LOG_MNGITEMINFO WHERE ERR_FLG     = @ERR_FLG"

End Class
