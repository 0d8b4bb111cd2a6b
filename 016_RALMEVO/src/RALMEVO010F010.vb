Partial Public Class sqlRALMEVO010F010
End Class

#Region "sqlRALMEVO010R010 病名一般保険その1"

''' <summary>
''' sqlRALMEVO010R010 病名一般保険その1
''' </summary>
Public Class sqlRALMEVO010R010

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_BASIC_HSP WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_BASIC_HSP As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_BASIC_HSP" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R020 病名一般保険その2"

''' <summary>
''' sqlRALMEVO010R020 病名一般保険その2
''' </summary>
Public Class sqlRALMEVO010R020

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_DISEASE WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_DISEASE As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_DISEASE" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R030 手術"

''' <summary>
''' sqlRALMEVO010R030 手術
''' </summary>
Public Class sqlRALMEVO010R030

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_OPE WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_OPE As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_OPE" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R040 公費保険"

''' <summary>
''' sqlRALMEVO010R040 公費保険
''' </summary>
Public Class sqlRALMEVO010R040

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_ASST WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_ASST As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_ASST" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R050 救急保険"

''' <summary>
''' sqlRALMEVO010R050 救急保険
''' </summary>
Public Class sqlRALMEVO010R050

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_EMERGENCY WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_EMERGENCY As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_EMERGENCY" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R060 後期保険"

''' <summary>
''' sqlRALMEVO010R060 後期保険
''' </summary>
Public Class sqlRALMEVO010R060

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_CB WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_CB As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_CB" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R070 入院補助"

''' <summary>
''' sqlRALMEVO010R070 入院補助
''' </summary>
Public Class sqlRALMEVO010R070

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_HSP_ASST WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_HSP_ASST As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_HSP_ASST" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R080 基本"

''' <summary>
''' sqlRALMEVO010R080 基本
''' </summary>
Public Class sqlRALMEVO010R080

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_BASIC WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_BASIC As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_BASIC" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R090 患者氏名"

''' <summary>
''' sqlRALMEVO010R090 患者氏名
''' </summary>
Public Class sqlRALMEVO010R090

    ''' <summary>@DERIMI_CD</summary>
    Public Const prmDERIMI_CD As String = "@DERIMI_CD"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_PATIENT_NM WHERE DERIMI_CD   = @DERIMI_CD </summary>
    Public Const sqlSel_MTT_IMP_LOG_PATIENT_NM As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_PATIENT_NM" _
                   & " WHERE DERIMI_CD   = @DERIMI_CD" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R100 食事・生活"

''' <summary>
''' sqlRALMEVO010R100 食事・生活
''' </summary>
Public Class sqlRALMEVO010R100

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_MED_COST WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_MED_COST As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_MED_COST" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region


#Region "sqlRALMEVO010R110 貸出物1"

''' <summary>
''' sqlRALMEVO010R110 貸出物1
''' </summary>
Public Class sqlRALMEVO010R110

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_LENDITM WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_LENDITM As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_LENDITM" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "sqlRALMEVO010R120 貸与履歴"

''' <summary>
''' sqlRALMEVO010R120 貸与履歴
''' </summary>
Public Class sqlRALMEVO010R120

    ''' <summary>@ERR_FLG</summary>
    Public Const prmERR_FLG As String = "@ERR_FLG"

    ''' <summary> SELECT SERIAL_NO FROM MTT_IMP_LOG_LEND WHERE ERR_FLG     = @ERR_FLG </summary>
    Public Const sqlSel_MTT_IMP_LOG_LEND As String = _
                     " SELECT SERIAL_NO FROM MTT_IMP_LOG_LEND" _
                   & " WHERE ERR_FLG     = @ERR_FLG" _
                   & ""

End Class
#End Region

#Region "datRALMEVO020F010_HSP"
''' <summary>
''' 入院Information格納クラス(sqlRALMEVO020R010用)
''' </summary>
Friend NotInheritable Class datRALMEVO020F010_HSP

    ''' <summary>
    ''' 患者番号
    ''' </summary>
    Public PATIENT_NO As String

    ''' <summary>
    ''' 入院履歴番号
    ''' </summary>
    Public HSP_HISTORY_NO As Integer

    ''' <summary>
    ''' 入院日付
    ''' </summary>
    Public HSP_DT As DateTime

    ''' <summary>
    ''' 退院日付
    ''' </summary>
    Public OUT_HSP_DT As DateTime

End Class
#End Region

#Region "datRALMEVO020F010_CH"
''' <summary>
''' 部屋Information格納クラス(sqlRALMEVO020R010用)
''' </summary>
Friend NotInheritable Class datRALMEVO020F010_CH

    ''' <summary>
    ''' 患者番号
    ''' </summary>
    Public PATIENT_NO As String

    ''' <summary>
    ''' 入院履歴番号
    ''' </summary>
    Public HSP_HISTORY_NO As Integer

    ''' <summary>
    ''' 部屋番号
    ''' </summary>
    Public CH_NO As Integer

    ''' <summary>
    ''' 入院日付
    ''' </summary>
    Public START_DT As DateTime

    ''' <summary>
    ''' 退院日付
    ''' </summary>
    Public END_DT As DateTime

End Class
#End Region

#Region "datRALMEVO020F010_MED_COST_INFO"
''' <summary>
''' 食事Information格納クラス(sqlRALMEVO020R010用)
''' </summary>
Friend NotInheritable Class datRALMEVO020F010_MED_COST_INFO

    ''' <summary>
    ''' 患者番号
    ''' </summary>
    Public PATIENT_NO As String

    ''' <summary>
    ''' 食事日付
    ''' </summary>
    Public MED_COST_DATE As DateTime

    ''' <summary>
    ''' 食数
    ''' </summary>
    Public SERIAL_NO As Integer

End Class
#End Region

#Region "datRALMEVO020F010_TOTALCOST"
''' <summary>
''' 食数合計格納クラス(sqlRALMEVO020R010用)
''' </summary>
Friend NotInheritable Class datRALMEVO020F010_TOTALCOST

    ''' <summary>
    ''' 患者番号
    ''' </summary>
    Public PATIENT_NO As String

    ''' <summary>
    ''' 入院履歴番号
    ''' </summary>
    Public HSP_HISTORY_NO As Integer

    ''' <summary>
    ''' 部屋番号
    ''' </summary>
    Public CH_NO As Integer

    ''' <summary>
    ''' 食数
    ''' </summary>
    Public COST As Integer

    ''' <summary>
    ''' 件数
    ''' </summary>
    Public CNT As Integer

End Class
#End Region
