' Keeps the database directory path, which stays Nothing until setDbDir is called, and supplies
' the fixed Jet 4.0 OLE DB provider name used to open .mdb files.
Option Explicit On
Option Strict On

Imports System.Data.OleDb
Imports VELRAVEL.Common

''' <summary>
''' 医事起動用パラメーター・医事情報の取得クラス
''' </summary>
''' <remarks></remarks>
Public Class clsTCVV3

    Private dbDir As String

    Public Sub New()

        '' Mdbディレクトリパス
        dbDir = Nothing

    End Sub

    Public Function getDbDir() As String

        Try
            Return dbDir
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The same provider string is returned on every call, whatever dbDir holds.
    ''' </summary>
    Public Function getProvider() As String

        Try
            Return "Microsoft.Jet.OLEDB.4.0"
        Catch ex As Exception

            Throw
        End Try
    End Function


    Public Sub setDbDir(ByVal str As String)

        dbDir = str

    End Sub

    Public Function tableCheck(ByVal tableList As TableList) As String
        Return ""
    End Function

End Class
