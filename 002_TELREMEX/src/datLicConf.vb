Imports System.Xml.Serialization


''' <summary>
''' License file contents written and read by clsLicConfig through XmlSerializer, which uses these
''' public read/write properties as its elements; every value is kept as a string.
''' </summary>
Public Class datLicConfContents

    ''' <summary>
    ''' REQ_ACT and LIC_NUM are stored as text although clsLicense.getHash takes those two values as
    ''' Integer.
    ''' </summary>
    Private _STR_DT, _END_DT, _REQ_ACT, _LIC_NUM, _HASH_CD, _HSP_NM As String

    Public Property STR_DT() As String
        Get
            Return Me._STR_DT
        End Get
        Set(ByVal Value As String)
            Me._STR_DT = Value
        End Set
    End Property
    Public Property END_DT() As String
        Get
            Return Me._END_DT
        End Get
        Set(ByVal Value As String)
            Me._END_DT = Value
        End Set
    End Property
    Public Property REQ_ACT() As String
        Get
            Return Me._REQ_ACT
        End Get
        Set(ByVal Value As String)
            Me._REQ_ACT = Value
        End Set
    End Property
    Public Property LIC_NUM() As String
        Get
            Return Me._LIC_NUM
        End Get
        Set(ByVal Value As String)
            Me._LIC_NUM = Value
        End Set
    End Property
    Public Property HASH_CD() As String
        Get
            Return Me._HASH_CD
        End Get
        Set(ByVal Value As String)
            Me._HASH_CD = Value
        End Set
    End Property
    Public Property HSP_NM() As String
        Get
            Return Me._HSP_NM
        End Get
        Set(ByVal Value As String)
            Me._HSP_NM = Value
        End Set
    End Property

    ''' <summary>
    ''' Resets every field to Nothing, so a later serialization carries no values.
    ''' </summary>
    Public Sub Clear()
        Me._STR_DT = Nothing
        Me._END_DT = Nothing
        Me._REQ_ACT = Nothing
        Me._LIC_NUM = Nothing
        Me._HASH_CD = Nothing
        Me._HSP_NM = Nothing
    End Sub

End Class
''' <summary>
''' Pairs the serialized contents with the product number and file name, which are not written into
''' the XML; getConfig fills them from its arguments.
''' </summary>
Public NotInheritable Class datLicConf

    Private _FileName As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer yields 0, so a new instance has product number 0.
    ''' </summary>
    Private _PrdNo As Integer = Nothing
    ''' <summary>
    ''' A new instance starts with an empty contents object, so CONF is not Nothing until Clear or
    ''' the setter replaces it.
    ''' </summary>
    Private _Conf As New datLicConfContents()

    Public Sub New()

    End Sub

    Public Property FILENAME() As String
        Get
            Return Me._FileName
        End Get
        Set(ByVal Value As String)
            Me._FileName = Value
        End Set
    End Property
    Public Property PRDNO() As Integer
        Get
            Return Me._PrdNo
        End Get
        Set(ByVal Value As Integer)
            Me._PrdNo = Value
        End Set
    End Property
    Public Property CONF() As datLicConfContents
        Get
            Return Me._Conf
        End Get
        Set(ByVal Value As datLicConfContents)
            Me._Conf = Value
        End Set
    End Property

    Public Sub Clear()
        Me._FileName = Nothing
        Me._PrdNo = Nothing
        ' Unlike the constructor, Clear leaves CONF as Nothing rather than an empty object, so
        ' CONF must be reassigned before its properties are used again.
        Me._Conf = Nothing
    End Sub

End Class
