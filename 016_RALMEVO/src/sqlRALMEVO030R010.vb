''' <summary>
''' Holds a query selecting SERIAL_NO from LTT_IMP_LOG_BASIC_HSP by management item code and
''' ERR_FLG, with their parameter names.
''' </summary>
Public Class sqlRALMEVO030R010

    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"      '管理項目コード
    Public Const prmERR_FLG As String = "@ERR_FLG"                '作成済みフラグ
    Public Const sqlSel_MTT_IMP_LOG_BASIC_HSP As String = _
            " SELECT SERIAL_NO FROM LTT_IMP_LOG_BASIC_HSP WHERE MNGITEM_CD   = @MNGITEM_CD" & _
            " AND ERR_FLG     = @ERR_FLG"

End Class
