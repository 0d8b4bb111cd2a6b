''' <summary>
''' Holds one log row of text fields, adding its own string properties to those inherited from
''' clsRALMEVO_IMP_LOG_L. The constructor calls clear, which first resets the base class and then
''' sets each property declared here to String.Empty, so a new instance starts with no Nothing
''' values in these fields. The default Item property lets callers read or write any of these fields
''' from a name string through reflection, so code can fill a row from column names without naming
''' each property.
''' </summary>
Public Class clsRALMEVO_LTT_IMP_LOG_BASIC_HSP
    Inherits clsRALMEVO_IMP_LOG_L

    ''' <summary>
    ''' Every field, including dates, times, flags and codes, is kept as plain text, and nothing in
    ''' this class parses, trims or checks the values.
    ''' </summary>
    Public Property REG_DT As String
    Public Property DATA_TYPE As String
    Public Property MNGITEM_CD As String
    Public Property PATIENT_NO As String
    Public Property PATIENT_NM As String
    Public Property PATIENT_KNM As String
    Public Property GENDER_CD As String
    Public Property BIRTH_DT As String
    Public Property BLOODTYPE_CD As String
    Public Property RH_CD As String
    Public Property BYOREKI_NO As String
    Public Property DEPT_CD As String
    Public Property MAIN_DPM_FLG As String
    Public Property HSP_CNL_CD As String
    Public Property HSP_DT As String
    Public Property HSP_FLG As String
    Public Property HSP_TIME As String
    Public Property OUT_HSP_DT As String
    Public Property OUT_HSP_FLG As String
    Public Property OUT_HSP_TIME As String
    Public Property OUT_HSP_CNL_CD As String
    Public Property OUT_HSP_OUTCOME_CD As String
    Public Property WARD_CD As String
    Public Property MAIN_WARD_FLG As String
    Public Property DOCTOR_DIV As String
    Public Property DOCTOR_CD As String
    Public Property ATTEND_START_DT As String
    Public Property ATTEND_END_DT As String
    Public Property TAKE_AMBULANCE_CHK As String
    Public Property INTRODUCTION_CHK As String
    Public Property ZIP_CD As String
    Public Property AREA_CD As String
    Public Property ADDRESS_NM As String
    Public Property TELNUMBER As String
    Public Property NATIONALITY_CD As String
    Public Property DOMICILE_ADDRESS_CD As String
    Public Property DOMICILE_ADDRESS As String
    Public Property INSURANCE_CD1 As String
    Public Property INSURANCE_CD2 As String
    Public Property INSURANCE_CD3 As String
    Public Property FIRST_DIAGNOSIS_DT As String
    Public Property RELATION_PATIENT_NO As String
    Public Property HOUSEHOLDER_NM As String
    Public Property RELATION_CD As String
    Public Property TO_DEPT_DOCTOR_DIV As String
    Public Property TO_DEPT_DOCTOR_CD As String
    Public Property TO_DEPT_BYOREKI_NO As String
    Public Property DPC_HSP As String
    Public Property SPARE01 As String
    Public Property SPARE02 As String
    Public Property SPARE03 As String
    Public Property SPARE04 As String
    Public Property LASTUPDUSER_CD As String
    Public Property LASTUPD_DT As String

    ''' <summary>
    ''' Because this is the default property, a caller can write row("PATIENT_NO") = "123"; the name
    ''' "PATIENT_NO" is resolved with GetProperty and "123" is assigned to that property.
    ''' </summary>
    Default Public Property Item(ByVal name As String) As String
        Set(ByVal value As String)
            ' Public properties inherited from clsRALMEVO_IMP_LOG_L can be reached by name as
            ' well.
            Dim T As Type = GetType(clsRALMEVO_LTT_IMP_LOG_BASIC_HSP)
            Dim P As System.Reflection.PropertyInfo = T.GetProperty(name)
            ' SetValue passes a String, so a target property of another type raises
            ' ArgumentException instead of converting the value.
            P.SetValue(Me, value, Nothing)
        End Set
        Get
            Dim T As Type = GetType(clsRALMEVO_LTT_IMP_LOG_BASIC_HSP)
            Dim P As System.Reflection.PropertyInfo = T.GetProperty(name)
            ' GetValue returns Object, which is converted to String on return.
            Return P.GetValue(Me, Nothing)
        End Get
    End Property

    Public Sub New()
        ' Running clear here gives every field a defined empty value before any caller reads it.
        Call clear()
    End Sub
    Public Overrides Sub clear()
        ' The base reset runs first, so the base fields are also empty after a call, and one
        ' instance can be reused across rows by calling clear between them.
        MyBase.clear()
        REG_DT = String.Empty
        DATA_TYPE = String.Empty
        MNGITEM_CD = String.Empty
        PATIENT_NO = String.Empty
        PATIENT_NM = String.Empty
        PATIENT_KNM = String.Empty
        GENDER_CD = String.Empty
        BIRTH_DT = String.Empty
        BLOODTYPE_CD = String.Empty
        RH_CD = String.Empty
        BYOREKI_NO = String.Empty
        DEPT_CD = String.Empty
        MAIN_DPM_FLG = String.Empty
        HSP_CNL_CD = String.Empty
        HSP_DT = String.Empty
        HSP_FLG = String.Empty
        HSP_TIME = String.Empty
        OUT_HSP_DT = String.Empty
        OUT_HSP_FLG = String.Empty
        OUT_HSP_TIME = String.Empty
        OUT_HSP_CNL_CD = String.Empty
        OUT_HSP_OUTCOME_CD = String.Empty
        WARD_CD = String.Empty
        MAIN_WARD_FLG = String.Empty
        DOCTOR_DIV = String.Empty
        DOCTOR_CD = String.Empty
        ATTEND_START_DT = String.Empty
        ATTEND_END_DT = String.Empty
        TAKE_AMBULANCE_CHK = String.Empty
        INTRODUCTION_CHK = String.Empty
        ZIP_CD = String.Empty
        AREA_CD = String.Empty
        ADDRESS_NM = String.Empty
        TELNUMBER = String.Empty
        NATIONALITY_CD = String.Empty
        DOMICILE_ADDRESS_CD = String.Empty
        DOMICILE_ADDRESS = String.Empty
        INSURANCE_CD1 = String.Empty
        INSURANCE_CD2 = String.Empty
        INSURANCE_CD3 = String.Empty
        FIRST_DIAGNOSIS_DT = String.Empty
        RELATION_PATIENT_NO = String.Empty
        HOUSEHOLDER_NM = String.Empty
        RELATION_CD = String.Empty
        TO_DEPT_DOCTOR_DIV = String.Empty
        TO_DEPT_DOCTOR_CD = String.Empty
        TO_DEPT_BYOREKI_NO = String.Empty
        DPC_HSP = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty
        LASTUPDUSER_CD = String.Empty
        LASTUPD_DT = String.Empty
    End Sub

End Class
