''' <summary>
''' Returns a new copy of a resource bitmap with fuchsia pixels made transparent. The enum value is
''' used as the index into the private array, so the enum members and array entries must stay in the
''' same order. Each call allocates a new Bitmap that the caller should dispose.
''' </summary>
Public Class clsMELTANIABmp
    ''' <summary>
    ''' コントロール用のBMP取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_BmpType
        OpenFolder
    End Enum
    ''' <summary>
    ''' private宣言(ロジックからの使用を防止するため)
    ''' </summary>
    ''' <remarks></remarks>
    Private Bmps As Bitmap() = {My.Resources.Resources.OpenFolder}

    ''' <summary>
    ''' ボタン用BMP取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Function getBmp(ByVal BmpType As Enum_BmpType) As Bitmap
        Dim bmp As Bitmap = Nothing
        Try
            bmp = New Bitmap(Bmps(BmpType))
            bmp.MakeTransparent(Color.Fuchsia)
        Catch ex As Exception
            Throw
        End Try
        Return bmp
    End Function

End Class
