Imports System.Xml.Serialization
Imports System.IO

''' <summary>
''' Plain serializable holder for the license fields that XmlSerializer writes and reads, one
''' element per property. All values are kept as strings, including the dates and counts.
''' </summary>
Public Class datLicConfContents

    Public Property STR_DT() As String
    Public Property END_DT() As String
    Public Property REQ_ACT() As String
    Public Property LIC_NUM() As String
    Public Property HASH_CD() As String
    Public Property HSP_NM() As String

    ''' <summary>
    ''' Resets every field to Nothing but keeps this instance, so existing references stay valid.
    ''' </summary>
    Public Sub Clear()
        STR_DT = Nothing
        END_DT = Nothing
        REQ_ACT = Nothing
        LIC_NUM = Nothing
        HASH_CD = Nothing
        HSP_NM = Nothing
    End Sub
End Class


Public NotInheritable Class datLicConf
    Private _FileName As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer stores 0, so a new instance starts with product number 0.
    ''' </summary>
    Private _PrdNo As Integer = Nothing
    Private _Conf As New datLicConfContents

    Public Property FILENAME() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Public Property PRDNO() As Integer
        Get
            Return _PrdNo
        End Get
        Set(ByVal value As Integer)
            _PrdNo = value
        End Set
    End Property
    Public Property CONF() As datLicConfContents
        Get
            Return _Conf
        End Get
        Set(ByVal value As datLicConfContents)
            _Conf = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the contents' Clear, this drops the contents object itself, so CONF returns Nothing
    ''' until a new one is assigned.
    ''' </summary>
    Public Sub Clear()
        _FileName = Nothing
        _PrdNo = Nothing
        _Conf = Nothing
    End Sub
End Class

Public Class clsLicConfig
    ''' <summary>
    ''' The {0} placeholder takes the product number. For example, PRDNO 5 gives "BT4License5.XML".
    ''' </summary>
    Public Const CST_CONF_NM As String = "BT4License{0}.XML"
    ''' <summary>
    ''' Here path is a folder, and the file name comes from the product number. FileMode.Create
    ''' overwrites any existing file. Only CONF is written, so FILENAME and PRDNO are not stored in
    ''' the XML.
    ''' </summary>
    Public Sub putConfig(ByVal path As String, ByVal cliLicConf As datLicConf)
        Try
            Dim xmlSerializer = New System.Xml.Serialization.XmlSerializer( _
                    GetType(datLicConfContents))

            Dim fullFilePath As String
            fullFilePath = My.Computer.FileSystem.CombinePath(path, _
                                   String.Format(CST_CONF_NM, cliLicConf.PRDNO.ToString))

            Dim objFileStream As FileStream = New FileStream( _
                    fullFilePath, FileMode.Create)
            Try
                'シリアライズ処理
                xmlSerializer.Serialize(objFileStream, cliLicConf.CONF)
            Catch ex As Exception
                Throw
            Finally
                objFileStream.Close()
                objFileStream = Nothing
                xmlSerializer = Nothing
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Here path is the full file path, not a folder as in putConfig. Returns Nothing when the file
    ''' does not exist. Parse and IO errors propagate to the caller.
    ''' </summary>
    Public Function getConfig(ByVal prdNo As Integer, ByVal path As String) As datLicConf
        Dim licConf As New datLicConf

        Dim conf As datLicConfContents = Nothing
        Try
            Dim fullFilePath As String = path


            If File.Exists(fullFilePath) Then
                Dim xmlSerializer = New System.Xml.Serialization.XmlSerializer( _
                GetType(datLicConfContents))

                Dim objFileStream As FileStream = New FileStream( _
                        fullFilePath, FileMode.Open)
                Try
                    ' PRDNO and FILENAME are set only after a successful parse. They come from the
                    ' arguments, not from the file.
                    licConf.CONF = CType(xmlSerializer.Deserialize(objFileStream), datLicConfContents)
                    licConf.PRDNO = prdNo
                    licConf.FILENAME = System.IO.Path.GetFileName(path)
                Catch ex As Exception
                    Throw
                Finally
                    ' The stream is closed in Finally, so a failed parse does not leave the file
                    ' locked.
                    objFileStream.Close()
                    objFileStream = Nothing
                    xmlSerializer = Nothing
                End Try
            Else
                licConf = Nothing

            End If
        Catch ex As Exception
            Throw
        End Try
        Return licConf
    End Function
End Class
