''' <summary>
''' Holds one import-log record as a set of string properties layered on the base log record. The
''' constructor calls clear, so every property, both inherited and declared here, starts as Nothing.
''' Calling clear again later resets an instance in the same way.
''' </summary>
Public Class clsRALMEVO_MTT_IMP_LOG_L_MNGITEMINFO
    Inherits clsRALMEVO_IMP_LOG_L
    Public Property DATATYPE As String
    Public Property PATIENT_NO As String
    Public Property MNGITEM_CD As String
    Public Property DIV1_CD As String
    Public Property DIV2_CD As String
    Public Property VOLUMEKEY As String
    Public Property FIRSTRECEIVING_DT As String
    Public Property LASTRECEIVING_DT As String
    Public Property RECIPIENT_CD As String
    Public Property KEEPLCT_CD As String
    Public Property MNGSTATUS_CD As String
    Public Property PERM_PRESERV_FLG As String
    Public Property BYOREKI_NO As String
    Public Property DATE1 As String
    Public Property DATE2 As String
    Public Property DOCTOR_CD As String
    Public Property MNGITEMCMB1 As String
    Public Property MNGITEMCMB2 As String
    Public Property MNGITEMTEXT1 As String
    Public Property MNGITEMTEXT2 As String
    Public Property REMARKS As String
    Public Property MNGITEMCHK1 As String
    Public Property MNGITEMCHK2 As String
    Public Property MNGITEMCHK3 As String
    Public Property MNGITEMCHK4 As String
    Public Property YOBI1 As String
    Public Property YOBI2 As String
    Public Property YOBI3 As String
    Public Property YOBI4 As String
    Public Property YOBI5 As String

    Public Sub New()
        MyBase.New()
        ' Because clear is an override, this call runs the version below, which resets both the
        ' base fields and these properties.
        Call clear()
    End Sub

    Public Overrides Sub clear()
        ' The base part is reset first so the inherited fields are cleared as well. Without this
        ' call, values from an earlier record would stay in the inherited fields.
        MyBase.clear()
        ' Each property is set to Nothing rather than an empty string, so an unset field stays
        ' distinguishable from one assigned an empty value.
        DATATYPE = Nothing
        PATIENT_NO = Nothing
        MNGITEM_CD = Nothing
        DIV1_CD = Nothing
        DIV2_CD = Nothing
        VOLUMEKEY = Nothing
        FIRSTRECEIVING_DT = Nothing
        LASTRECEIVING_DT = Nothing
        RECIPIENT_CD = Nothing
        KEEPLCT_CD = Nothing
        MNGSTATUS_CD = Nothing
        PERM_PRESERV_FLG = Nothing
        BYOREKI_NO = Nothing
        DATE1 = Nothing
        DATE2 = Nothing
        DOCTOR_CD = Nothing
        MNGITEMCMB1 = Nothing
        MNGITEMCMB2 = Nothing
        MNGITEMTEXT1 = Nothing
        MNGITEMTEXT2 = Nothing
        REMARKS = Nothing
        MNGITEMCHK1 = Nothing
        MNGITEMCHK2 = Nothing
        MNGITEMCHK3 = Nothing
        MNGITEMCHK4 = Nothing
        YOBI1 = Nothing
        YOBI2 = Nothing
        YOBI3 = Nothing
        YOBI4 = Nothing
        YOBI5 = Nothing
    End Sub

End Class
