''' <summary>
''' コントロール用のBMP取得（003_MELTANIA clsMELTANIABmp と同じもの）
''' </summary>
Public Class clsVELRAVELBmp
    Public Enum Enum_BmpType
        OpenFolder
    End Enum
    Private Bmps As Bitmap() = {My.Resources.OpenFolder}

    Public Function getBmp(ByVal BmpType As Enum_BmpType) As Bitmap
        ' New Bitmap copies the resource, so MakeTransparent alters only the returned image; the
        ' enum value indexes Bmps.
        Dim bmp As New Bitmap(Bmps(BmpType))
        bmp.MakeTransparent(Color.Fuchsia)
        Return bmp
    End Function
End Class
