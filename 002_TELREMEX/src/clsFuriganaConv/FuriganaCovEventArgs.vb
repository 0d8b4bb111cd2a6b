Namespace clsFuriganaConv
''' <summary>
''' Immutable event payload: both strings are fixed in the constructor and exposed only through
''' read-only properties.
''' </summary>
Public Class FuriganaCovEventArgs
    Inherits EventArgs
    Private _Furigana As String
    Private _Result As String
    ''' <summary>
    ''' f becomes FuriganaString and r becomes ResultString; neither is checked, so Nothing passes
    ''' through.
    ''' </summary>
    Public Sub New(ByVal f As String, ByVal r As String)
        Me._Furigana = f
        Me._Result = r
    End Sub

    ''' <summary>ふりがな変換済み文字列</summary>
    Public ReadOnly Property FuriganaString() As String
        Get
            Return _Furigana
        End Get
    End Property

    ''' <summary>推定読み仮名</summary>
    Public ReadOnly Property ResultString() As String
        Get
            Return _Result
        End Get
    End Property
End Class
End Namespace
