' Holds one record as a set of string properties on a sealed subclass of clsRALMEVO_IMP_LOG, with
' each value kept in a private backing field. The constructor calls clear, which first resets the
' base class and then sets every field here to an empty string. A new or cleared object therefore
' reads as empty strings rather than Nothing. Dispose releases field references only when
' disposedValue is still False and disposing is True, and then always passes the call to the base
' Dispose.
Option Strict On

''' <summary>
''' NotInheritable, so no further subclass can override clear or Dispose again; disposedValue and
''' the base versions of both members come from the inherited type.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_EMERGENCY
    Inherits clsRALMEVO_IMP_LOG

    Public Sub New()
        ' Calling the overridable clear from the constructor runs this class's version, so the
        ' fields start as empty strings instead of Nothing.
        clear()
    End Sub

    Public Overloads Overrides Sub clear()
        ' The base reset runs first and this class's fields are set after it, so clear can be
        ' called again to reuse the object for another record.
        MyBase.clear()

        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        ENTERING_DT = String.Empty
        ENTERING_TIME = String.Empty
        LEAVING_DT = String.Empty
        LEAVING_TIME = String.Empty
        IN_METHOD_CD = String.Empty
        OUT_METHOD_CD = String.Empty
        SEVERE_CD = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
        SPARE03 = String.Empty
        SPARE04 = String.Empty
    End Sub


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue comes from the base class. A repeated Dispose skips the release here, and
        ' disposing False (the finalizer path) leaves managed references untouched.
        If Not Me.disposedValue Then
            If disposing Then
                DATA_TYPE = Nothing
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                ENTERING_DT = Nothing
                ENTERING_TIME = Nothing
                LEAVING_DT = Nothing
                LEAVING_TIME = Nothing
                IN_METHOD_CD = Nothing
                OUT_METHOD_CD = Nothing
                SEVERE_CD = Nothing
                SPARE01 = Nothing
                SPARE02 = Nothing

            End If
        End If
        ' Placed outside both checks so the base class runs its own disposal on every call,
        ' including when disposing is False.
        MyBase.Dispose(disposing)
    End Sub



    ''' <summary>
    ''' Each property below passes straight through to its private backing field with no validation,
    ''' so any string, including Nothing, is stored as given.
    ''' </summary>
    Public Property DATA_TYPE() As String
        Get
            Return _DATA_TYPE
        End Get
        Set(ByVal value As String)
            _DATA_TYPE = value
        End Set
    End Property
    Private _DATA_TYPE As String

    Public Property PATIENT_NO() As String
        Get
            Return _PATIENT_NO
        End Get
        Set(ByVal value As String)
            _PATIENT_NO = value
        End Set
    End Property
    Private _PATIENT_NO As String

    Public Property DEPT_CD() As String
        Get
            Return _DEPT_CD
        End Get
        Set(ByVal value As String)
            _DEPT_CD = value
        End Set
    End Property
    Private _DEPT_CD As String

    Public Property HSP_DT() As String
        Get
            Return _HSP_DT
        End Get
        Set(ByVal value As String)
            _HSP_DT = value
        End Set
    End Property
    Private _HSP_DT As String

    Public Property ENTERING_DT() As String
        Get
            Return _ENTERING_DT
        End Get
        Set(ByVal value As String)
            _ENTERING_DT = value
        End Set
    End Property
    Private _ENTERING_DT As String

    Public Property ENTERING_TIME() As String
        Get
            Return _ENTERING_TIME
        End Get
        Set(ByVal value As String)
            _ENTERING_TIME = value
        End Set
    End Property
    Private _ENTERING_TIME As String

    Public Property LEAVING_DT() As String
        Get
            Return _LEAVING_DT
        End Get
        Set(ByVal value As String)
            _LEAVING_DT = value
        End Set
    End Property
    Private _LEAVING_DT As String

    Public Property LEAVING_TIME() As String
        Get
            Return _LEAVING_TIME
        End Get
        Set(ByVal value As String)
            _LEAVING_TIME = value
        End Set
    End Property
    Private _LEAVING_TIME As String

    Public Property IN_METHOD_CD() As String
        Get
            Return _IN_METHOD_CD
        End Get
        Set(ByVal value As String)
            _IN_METHOD_CD = value
        End Set
    End Property
    Private _IN_METHOD_CD As String

    Public Property OUT_METHOD_CD() As String
        Get
            Return _OUT_METHOD_CD
        End Get
        Set(ByVal value As String)
            _OUT_METHOD_CD = value
        End Set
    End Property
    Private _OUT_METHOD_CD As String

    Public Property SEVERE_CD() As String
        Get
            Return _SEVERE_CD
        End Get
        Set(ByVal value As String)
            _SEVERE_CD = value
        End Set
    End Property
    Private _SEVERE_CD As String

    ''' <summary>
    ''' The SPARE properties follow the same pattern, and clear resets them to empty strings just
    ''' like the named fields.
    ''' </summary>
    Public Property SPARE01() As String
        Get
            Return _SPARE01
        End Get
        Set(ByVal value As String)
            _SPARE01 = value
        End Set
    End Property
    Private _SPARE01 As String

    Public Property SPARE02() As String
        Get
            Return _SPARE02
        End Get
        Set(ByVal value As String)
            _SPARE02 = value
        End Set
    End Property
    Private _SPARE02 As String


    Public Property SPARE03() As String
        Get
            Return _SPARE03
        End Get
        Set(ByVal value As String)
            _SPARE03 = value
        End Set
    End Property
    Private _SPARE03 As String


    Public Property SPARE04() As String
        Get
            Return _SPARE04
        End Get
        Set(ByVal value As String)
            _SPARE04 = value
        End Set
    End Property
    Private _SPARE04 As String


End Class
