''' <summary>
''' Holds one record as a sealed subclass of clsRALMEVO_IMP_LOG, with every field kept as a plain
''' string property. The constructor calls the base constructor and then clear, so a new instance
''' starts with String.Empty in every property rather than Nothing. The clear method resets base
''' state first and then this class's own fields, so the same object can be reset and reused for
''' another record. Dispose(True) sets each property to Nothing, but only while disposedValue is
''' False, and then passes the call to the base Dispose. Each property appears in both clear and
''' Dispose, so a new property must be added to both methods.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_BASIC_HSP
    Inherits clsRALMEVO_IMP_LOG
    ''' <summary>
    ''' Every property is auto-implemented with no checks, so a value is stored exactly as assigned;
    ''' date, time, flag and code fields stay strings and are never parsed here.
    ''' </summary>
    Public Property DATA_TYPE As String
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
    Public Property ZIP_CD As String
    Public Property AREA_CD As String
    Public Property ADDRESS_NM As String
    Public Property TELNUMBER As String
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
    Public Property TAKE_AMBULANCE_CHK As String
    Public Property INTRODUCTION_CHK As String
    Public Property NATIONALITY_CD As String
    Public Property DOMICILE_ADDRESS_CD As String
    Public Property DPC_HSP As String
    ''' <summary>
    ''' SPARE01 to SPARE04 are reset and disposed in the same way as every other property.
    ''' </summary>
    Public Property SPARE01 As String
    Public Property SPARE02 As String
    Public Property SPARE03 As String
    Public Property SPARE04 As String


    ''' <summary>
    ''' The class is NotInheritable, so the overridable clear called here always runs this class's
    ''' override. That guarantees that no property is Nothing on a new instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' The base fields are reset before this class's fields. After clear returns, every property in
    ''' both the base and this class has been reset.
    ''' </summary>
    Public Overrides Sub clear()
        MyBase.clear()

        ' Every declared property gets String.Empty here. A property left out of this list would
        ' keep its earlier value when the object is reused, and a new instance would start with
        ' that property as Nothing.
        DATA_TYPE = String.Empty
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
        ZIP_CD = String.Empty
        AREA_CD = String.Empty
        ADDRESS_NM = String.Empty
        TELNUMBER = String.Empty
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
        TAKE_AMBULANCE_CHK = String.Empty
        INTRODUCTION_CHK = String.Empty
        NATIONALITY_CD = String.Empty
        DOMICILE_ADDRESS_CD = String.Empty
        DPC_HSP = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty

    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' This override never sets disposedValue itself. Whether a repeated call skips the property
    ''' wipe depends on the value it holds when the call starts.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            ' When disposing is False, the properties keep their values and only the base Dispose
            ' runs.
            If disposing Then
                ' After a wipe the properties hold Nothing instead of String.Empty, so code that
                ' reads a disposed instance gets Nothing. Calling clear would restore empty
                ' strings.
                Me.DATA_TYPE = Nothing
                Me.PATIENT_NO = Nothing
                Me.PATIENT_NM = Nothing
                Me.PATIENT_KNM = Nothing
                Me.GENDER_CD = Nothing
                Me.BIRTH_DT = Nothing
                Me.BLOODTYPE_CD = Nothing
                Me.RH_CD = Nothing
                Me.BYOREKI_NO = Nothing
                Me.DEPT_CD = Nothing
                Me.MAIN_DPM_FLG = Nothing
                Me.HSP_CNL_CD = Nothing
                Me.HSP_DT = Nothing
                Me.HSP_FLG = Nothing
                Me.HSP_TIME = Nothing
                Me.OUT_HSP_DT = Nothing
                Me.OUT_HSP_FLG = Nothing
                Me.OUT_HSP_TIME = Nothing
                Me.OUT_HSP_CNL_CD = Nothing
                Me.OUT_HSP_OUTCOME_CD = Nothing
                Me.WARD_CD = Nothing
                Me.MAIN_WARD_FLG = Nothing
                Me.DOCTOR_DIV = Nothing
                Me.DOCTOR_CD = Nothing
                Me.ATTEND_START_DT = Nothing
                Me.ATTEND_END_DT = Nothing
                Me.ZIP_CD = Nothing
                Me.AREA_CD = Nothing
                Me.ADDRESS_NM = Nothing
                Me.TELNUMBER = Nothing
                Me.DOMICILE_ADDRESS = Nothing
                Me.INSURANCE_CD1 = Nothing
                Me.INSURANCE_CD2 = Nothing
                Me.INSURANCE_CD3 = Nothing
                Me.FIRST_DIAGNOSIS_DT = Nothing
                Me.RELATION_PATIENT_NO = Nothing
                Me.HOUSEHOLDER_NM = Nothing
                Me.RELATION_CD = Nothing
                Me.TO_DEPT_DOCTOR_DIV = Nothing
                Me.TO_DEPT_DOCTOR_CD = Nothing
                Me.TO_DEPT_BYOREKI_NO = Nothing
                Me.TAKE_AMBULANCE_CHK = Nothing
                Me.INTRODUCTION_CHK = Nothing
                Me.NATIONALITY_CD = Nothing
                Me.DOMICILE_ADDRESS_CD = Nothing
                Me.DPC_HSP = Nothing
                Me.SPARE01 = Nothing
                Me.SPARE02 = Nothing
                Me.SPARE03 = Nothing
                Me.SPARE04 = Nothing

            End If
        End If
        ' This call sits outside both If blocks, so the base Dispose runs on every call: the first
        ' call, repeated calls, and calls with disposing False.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
