' 018_BRIVIVEL's common services: a CSV field that holds a double quote, a zip that zip could not make.
Imports System.IO
Imports BRIVIVEL
Imports Xunit

Partial Public Class ServiceTests

    ' A row whose name holds double quotes is read back as written (the quotes are doubled inside the field).
    <Fact>
    Public Sub CsvFieldWithAQuoteIsReadBack()
        Directory.CreateDirectory(Dir)
        Dim f = Path.Combine(Dir, "q.csv")
        File.Delete(f)
        Using csv As New clsCSV("q.csv", Dir)
            csv.putCSV(New String() {"0001", "山田 ""タロウ"" 太郎"})
        End Using
        Using csv As New clsCSV(f), p = csv.getCSV()
            Assert.Equal({"0001", "山田 ""タロウ"" 太郎"}, p.ReadFields())
        End Using
    End Sub

    ' The file to zip is gone: zip makes no archive, so exeMakeZip says False and leaves ToFileName as given.
    <Fact>
    Public Sub ZipOfAMissingFileIsNotReportedMade()
        BrivivelTest.StartUp()
        Directory.CreateDirectory(Dir)
        Dim f = Path.Combine(Dir, "gone.csv")
        File.Delete(f)
        Dim zipNm = "gone"
        Dim dll = Path.Combine(Application.StartupPath, "ZIP32J.DLL"), put = Not File.Exists(dll)
        If put Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZIP32J.DLL"), dll)
        Try
            Assert.False(New clsCom().exeMakeZip(f, zipNm))
        Finally
            If put Then File.Delete(dll)
        End Try
        Assert.Equal("gone", zipNm)
        Assert.False(File.Exists(Path.Combine(Dir, "gone.zip")))
    End Sub

End Class
