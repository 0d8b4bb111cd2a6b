' 018_BRIVIVEL services other parts call: clsCSV (Shift-JIS), clsIni (KERNEL32 stand-in), clsCom.exeMakeZip
' (Zip32j stand-in), clsXTM_PRODUCT (the licence check stays in force).
Imports System.IO
Imports System.Text
Imports BRIVIVEL
Imports Xunit

Public Class ServiceTests
    ''' <summary>
    ''' Shared temporary folder used by every fact in this partial class. Each fact creates it
    ''' first, because the order facts run in is not fixed.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "brivivel-tests")

    <Fact>
    Public Sub CsvIsWrittenAndReadAsShiftJis()
        Directory.CreateDirectory(Dir)
        Dim f = Path.Combine(Dir, "a.csv")
        ' Clearing the file first means the exact-text assertion below sees only the two rows
        ' written here.
        File.Delete(f)
        Using csv As New clsCSV("a.csv", Dir)
            csv.putCSV(New String() {"患者番号", "氏名"})
            csv.putCSV(New String() {"0001", "山田　太郎"})
        End Using
        ' Every field is written quoted and each row ends in CRLF. Reading with code page 932
        ' checks that the bytes on disk are Shift-JIS.
        Assert.Equal("""患者番号"",""氏名""" & vbCrLf & """0001"",""山田　太郎""" & vbCrLf, File.ReadAllText(f, Encoding.GetEncoding(932)))
        Using csv As New clsCSV(f), p = csv.getCSV()
            ' This skips the header row, so the next ReadFields returns the data row.
            p.ReadFields()
            Assert.Equal({"0001", "山田　太郎"}, p.ReadFields())
        End Using
    End Sub

    <Fact>
    Public Sub IniValueIsReadAndWritten()
        Directory.CreateDirectory(Dir)
        Dim f = Path.Combine(Dir, "BT3.INI")
        File.WriteAllText(f, "[PRINT]" & vbCrLf & "PRINTER=事務室" & vbCrLf, Encoding.GetEncoding(932))
        Dim ini As New clsIni
        Assert.Equal("事務室", ini.GetIni(f, "PRINT", "PRINTER", ""))
        ' A key absent from an existing section yields the default passed in.
        Assert.Equal("既定", ini.GetIni(f, "PRINT", "NONE", "既定"))
        ini.PutIni(f, "PRINT", "COPIES", "2")
        Assert.Equal("2", ini.GetIni(f, "PRINT", "COPIES", ""))
        ' A missing file yields Nothing, not the supplied default.
        Assert.Null(ini.GetIni(Path.Combine(Dir, "none.ini"), "PRINT", "PRINTER", ""))
    End Sub

    <Fact>
    Public Sub ZipListsTheFileGiven()
        BrivivelTest.StartUp()
        Directory.CreateDirectory(Dir)
        Dim f = Path.Combine(Dir, "z.csv")
        File.WriteAllText(f, "1,2" & vbCrLf)
        Dim zipNm = "z"
        ' Removing an earlier archive means the checks below see only the one made now.
        File.Delete(Path.Combine(Dir, "z.zip"))
        'the program's check for ZIP32J.DLL beside it (Application.StartupPath: here the test host's folder)
        Dim dll = Path.Combine(Application.StartupPath, "ZIP32J.DLL"), put = Not File.Exists(dll)
        ' The DLL is copied only when absent, and the Finally deletes only a copy this test
        ' placed. An existing DLL is left alone.
        If put Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZIP32J.DLL"), dll)
        Try
            Assert.True(New clsCom().exeMakeZip(f, zipNm))
        Finally
            If put Then File.Delete(dll)
        End Try
        ' exeMakeZip rewrites zipNm in place. The bare name "z" becomes Dir\z.zip, beside the
        ' source file.
        Assert.Equal(Path.Combine(Dir, "z.zip"), zipNm)
        Using z = New ICSharpCode.SharpZipLib.Zip.ZipFile(zipNm)
            Assert.Equal(1L, z.Count)
            Assert.EndsWith("z.csv", z(0).Name)
        End Using
    End Sub

    <Fact>
    Public Sub ProductWithoutValidHashIsRefused()
        ' Deleting first keeps a row left by an interrupted run from breaking the insert.
        BrivivelTest.Exec("DELETE FROM XTM_PRODUCT WHERE PRD_NO=4")
        BrivivelTest.Exec("INSERT INTO XTM_PRODUCT (PRD_NO,PRD_NM,REQ_ACTIVATION,LIC_NUM,HASH_CD,DSPORDER,LASTUPDUSER_CD) VALUES (4,@NM,0,1,@HASH,8,'ZZZZ')",
               "@NM", "試験", "@HASH", New String("A"c, 128))
        Try
            Dim p As New clsXTM_PRODUCT
            ' The 128-character hash is not null, so the row passes this filter. Neither product
            ' passes chkLicense, and getLicense returns an empty list.
            Assert.Equal(1, p.getPrdDataNotHashNull().Select("PRD_NO=4").Length)
            Assert.False(p.chkLicense(clsXTM_PRODUCT.Enum_Product_No.CASEFINDER))
            Assert.False(p.chkLicense(clsXTM_PRODUCT.Enum_Product_No.LEND))
            Assert.Empty(p.getLicense())
        Finally
            BrivivelTest.Exec("DELETE FROM XTM_PRODUCT WHERE PRD_NO=4")
        End Try
    End Sub
End Class
