' Reads and writes Windows INI values through the kernel32 profile-string API. One overload pair
' targets BT3.INI in the folder returned by clsCom.setReportPath(String.Empty). The other pair
' takes an explicit file path. Both readers use a 256-character buffer and return Nothing when the
' file is absent. Both writers do nothing in that case.
Imports System.Runtime.InteropServices, System.Text

Public NotInheritable Class clsIni
    ''' <summary>
    ''' Declared Auto, while the writer below uses the default ANSI marshalling of Declare.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" ( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) As Integer

    Private Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" ( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) As Int32

    Function GetIni(ByVal apname As String, ByVal keyname As String, ByVal defaults As String) As String
        Dim rr As StringBuilder
        Dim cls As clsCom = Nothing

        Try
            rr = New StringBuilder
            cls = New clsCom

            ' Values longer than the buffer come back truncated to fit it.
            rr.Capacity = 256
            ' A missing file returns Nothing rather than the supplied default, and the API's
            ' character count is ignored.
            If IO.File.Exists(My.Computer.FileSystem.CombinePath(cls.setReportPath(String.Empty), "BT3.INI")) Then
                GetPrivateProfileString(apname, keyname, defaults, rr, rr.Capacity, My.Computer.FileSystem.CombinePath(cls.setReportPath(String.Empty), "BT3.INI"))
                Return rr.ToString
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            cls = Nothing
        End Try
    End Function

    Sub PutIni(ByVal apname As String, ByVal keyname As String, ByVal value As String)
        Dim cls As clsCom = Nothing

        Try
            cls = New clsCom
            ' Writes only to a file that already exists, so BT3.INI is never created here.
            If IO.File.Exists(My.Computer.FileSystem.CombinePath(cls.setReportPath(String.Empty), "BT3.INI")) Then
                WritePrivateProfileString(apname, keyname, value, My.Computer.FileSystem.CombinePath(cls.setReportPath(String.Empty), "BT3.INI"))
            End If
        Catch ex As Exception
            Throw
        Finally
            cls = Nothing
        End Try
    End Sub

    Function GetIni(ByVal filename As String, ByVal apname As String, ByVal keyname As String, ByVal defaults As String) As String
        Dim rr As StringBuilder

        Try
            rr = New StringBuilder
            rr.Capacity = 256

            ' The default is returned only when the file exists but the key or section does not.
            If IO.File.Exists(filename) Then
                GetPrivateProfileString(apname, keyname, defaults, rr, rr.Capacity, filename)
                Return rr.ToString
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Sub PutIni(ByVal filename As String, ByVal apname As String, ByVal keyname As String, ByVal value As String)
        Try
            ' The API result is discarded, so a failed write passes silently.
            If IO.File.Exists(filename) Then
                WritePrivateProfileString(apname, keyname, value, filename)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
