' Defines string constants naming patient and emergency-contact fields; the class holds only
' constants and cannot be inherited.
Option Strict On
Option Explicit On

Public NotInheritable Class sqlMRP000E010

    Public Const itmPATIENT_NM As String = "PATIENT_NM" '患者名称
    Public Const itmPATIENT_KNM As String = "PATIENT_KNM" 'ｶﾅ名称
    Public Const itmDOMICILE_ADDRESS As String = "DOMICILE_ADDRESS" '法定住所
    Public Const itmCONTACT_PATIENT_NM As String = "CONTACT_PATIENT_NM" '緊急連絡先
    Public Const itmCONTACT_TELNUMBER As String = "CONTACT_TELNUMBER" '緊急連絡先電話番号
    Public Const itmCONTACT_ADDRESS As String = "CONTACT_ADDRESS" '緊急連絡先住所

    ''' <summary>
    ''' The key text is ADDRESS_NM, not ADDRESS, so exact matches must use this value.
    ''' </summary>
    Public Const itmADDRESS As String = "ADDRESS_NM" '患者住所
    Public Const itmTELNUMBER As String = "TELNUMBER" '患者電話番号
    ''' <summary>
    ''' The value includes a leading asterisk, which any exact-text match must keep.
    ''' </summary>
    Public Const itmZIP_CD As String = "*ZIP_CD" '患者郵便番号

End Class
