' Holds one imported record as a flat set of string properties layered on the inherited log
' fields, with clear and Dispose as its only behavior. A new instance starts with each of its own
' properties set to an empty string, because the constructor runs clear, which resets the base
' fields first. Dispose later sets these properties and several inherited ones to Nothing, then
' hands off to the base implementation. A disposed instance therefore holds Nothing rather than
' empty strings.
Imports TELREMEX
#Region "masterTMP_MTT_IMP_LOG_BASIC"
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_BASIC
    Inherits clsRALMEVO_IMP_LOG
    ''' <summary>
    ''' Dates such as BIRTH_DT and LASTHSPVST_DT are kept as plain strings, so this class does no
    ''' parsing or format checking on them.
    ''' </summary>
    Public Property DATA_TYPE As String
    Public Property PATIENT_NO As String
    Public Property PATIENT_NM As String
    Public Property PATIENT_KNM As String
    Public Property GENDER_CD As String
    Public Property BIRTH_DT As String
    Public Property LASTHSPVST_DT As String
    Public Property LASTDEPT_CD As String
    Public Property REMARKS As String
    Public Property OUT_HSP_DEATH_DT As String
    Public Property OUT_HSP_DEATH_LCT As String
    Public Property DOMICILE_ADDRESS As String
    Public Property CONTACT_PATIENT_NM As String
    Public Property CONTACT_ZIP_CD As String
    Public Property CONTACT_ADDRESS As String
    Public Property CONTACT_TELNUMBER As String
    Public Property CONTACT_RELATION As String
    Public Property SPARE01 As String
    Public Property SPARE02 As String
    Public Property SPARE03 As String
    Public Property FIRSTHSPVST_DT As String
    Public Property LASTLEFTHSP_DT As String
    Public Property DEATH_REMARKS As String
    Public Property NATIONALITY_CD As String
    Public Property DOMICILE_ADDRESS_CD As String
    ''' <summary>
    ''' Since the class is NotInheritable, the overridable clear call always resolves to the
    ''' override below, so no property of this class is Nothing after construction.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' The base fields are reset before this class's own, so one instance can be reused for another
    ''' record by calling clear.
    ''' </summary>
    Public Overrides Sub clear()
        MyBase.clear()
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        PATIENT_NM = String.Empty
        PATIENT_KNM = String.Empty
        GENDER_CD = String.Empty
        BIRTH_DT = String.Empty
        LASTHSPVST_DT = String.Empty
        LASTDEPT_CD = String.Empty
        REMARKS = String.Empty
        OUT_HSP_DEATH_DT = String.Empty
        OUT_HSP_DEATH_LCT = String.Empty
        DOMICILE_ADDRESS = String.Empty
        CONTACT_PATIENT_NM = String.Empty
        CONTACT_ZIP_CD = String.Empty
        CONTACT_ADDRESS = String.Empty
        CONTACT_TELNUMBER = String.Empty
        CONTACT_RELATION = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        FIRSTHSPVST_DT = String.Empty
        LASTLEFTHSP_DT = String.Empty
        DEATH_REMARKS = String.Empty
        NATIONALITY_CD = String.Empty
        DOMICILE_ADDRESS_CD = String.Empty
    End Sub
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' When disposedValue is already set, this check skips the field reset, but the base
        ' Dispose below is still called.
        If Not Me.disposedValue Then
            ' The fields are released only on an explicit Dispose, not when disposing is False.
            If disposing Then
                ' SERIAL_NO, ERR_FLG, MODULE_CD, ERR_CD and MESSAGE are not declared in this
                ' class, so inherited members are set to Nothing here alongside this class's own
                ' properties.
                Me.SERIAL_NO = Nothing
                Me.ERR_FLG = Nothing
                Me.DATA_TYPE = Nothing
                Me.PATIENT_NO = Nothing
                Me.PATIENT_NM = Nothing
                Me.PATIENT_KNM = Nothing
                Me.GENDER_CD = Nothing
                Me.BIRTH_DT = Nothing
                Me.LASTHSPVST_DT = Nothing
                Me.LASTDEPT_CD = Nothing
                Me.REMARKS = Nothing
                Me.OUT_HSP_DEATH_DT = Nothing
                Me.OUT_HSP_DEATH_LCT = Nothing
                Me.DOMICILE_ADDRESS = Nothing
                Me.CONTACT_PATIENT_NM = Nothing
                Me.CONTACT_ZIP_CD = Nothing
                Me.CONTACT_ADDRESS = Nothing
                Me.CONTACT_TELNUMBER = Nothing
                Me.CONTACT_RELATION = Nothing
                Me.SPARE01 = Nothing
                Me.SPARE02 = Nothing
                Me.SPARE03 = Nothing
                Me.MODULE_CD = Nothing
                Me.ERR_CD = Nothing
                Me.MESSAGE = Nothing
                Me.FIRSTHSPVST_DT = Nothing
                Me.LASTLEFTHSP_DT = Nothing
                Me.DEATH_REMARKS = Nothing
                Me.NATIONALITY_CD = Nothing
                Me.DOMICILE_ADDRESS_CD = Nothing
            End If
        End If
        ' This call sits outside both checks, so it runs on every Dispose call whatever the flag's
        ' value.
        MyBase.Dispose(disposing)
    End Sub
End Class
#End Region
