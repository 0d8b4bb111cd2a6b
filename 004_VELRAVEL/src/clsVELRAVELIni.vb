' Reads and writes keys in BT3.INI inside a directory the caller chooses, using the Win32
' profile-string functions. Both methods do their work only when the directory is given and the
' file already exists there, so neither one creates the file. If the file is missing, GetIni
' returns Nothing and PutIni does nothing. A missing section or key is different: GetIni then
' returns the caller's default value.
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' BT3.INIからINI項目を取得・設定を行う
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsVELRAVELIni

    Public Const CST_BT3INI_FILENAME As String = "BT3.INI"

    ''' <summary>
    ''' CharSet.Auto binds to the Unicode (W) entry point on current Windows, so strings are passed
    ''' as UTF-16.
    ''' </summary>
    <DllImport("KERNEL32.DLL", CharSet:=CharSet.Auto)> _
    Private Shared Function GetPrivateProfileString(ByVal lpAppName As String, _
                                                    ByVal lpKeyName As String, _
                                                    ByVal lpDefault As String, _
                                                    ByVal lpReturnedString As StringBuilder, _
                                                    ByVal nSize As Integer, _
                                                    ByVal lpFileName As String) As Integer
    End Function

    <DllImport("KERNEL32.DLL", CharSet:=CharSet.Auto)> _
    Private Shared Function WritePrivateProfileString(ByVal lpAppName As String, _
                                                      ByVal lpKeyName As String, _
                                                      ByVal lpString As String, _
                                                      ByVal lpFileName As String) As Integer
    End Function

    ''' <summary>
    ''' Iniファイルからの読み込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetIni(path As String, apname As String, keyname As String, defaults As String) As String

        Dim retvalue As New StringBuilder()
        ' This capacity is also passed as nSize, so at most 255 characters plus the terminating
        ' null are copied and longer values are cut off.
        retvalue.Capacity = 256

        Try
            'パスにファイルが存在した場合のみ処理を行う
            If Not String.IsNullOrEmpty(path) AndAlso _
               IO.File.Exists(My.Computer.FileSystem.CombinePath(path, CST_BT3INI_FILENAME)) Then

                ' When the section or key is absent, the API copies defaults into the buffer. The
                ' returned character count is not used.
                GetPrivateProfileString(apname, keyname, defaults, retvalue, retvalue.Capacity, _
                                        My.Computer.FileSystem.CombinePath(path, CST_BT3INI_FILENAME))
                Return retvalue.ToString
            Else
                ' Nothing here means the file itself is missing, which callers can tell apart from
                ' a missing key.
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Iniファイルへの書き込み処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PutIni(path As String, apname As String, keyname As String, value As String)

        Try
            'パスにファイルが存在した場合のみ処理を行う
            If Not String.IsNullOrEmpty(path) AndAlso _
               File.Exists(My.Computer.FileSystem.CombinePath(path, CST_BT3INI_FILENAME)) Then
                ' Adds the section or key if it is absent and overwrites an existing value. By
                ' Win32 behavior, a Nothing value deletes the key.
                WritePrivateProfileString(apname, keyname, value, _
                                          My.Computer.FileSystem.CombinePath(path, CST_BT3INI_FILENAME))
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
