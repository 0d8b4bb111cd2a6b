' Started from its built exe's folder, the tool writes its log into log beside that folder, which the build makes.
Imports System.IO
Imports System.Threading
Imports Xunit

Public Class LogFolderTests
    <Fact>
    Public Sub StartedFromItsFolder_LogsIntoTheBuildsLogFolder()
        Dim exeDir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "006_ZALROREN", "src", "bin", "Debug")
        Dim logDir = Path.Combine(exeDir, "..", "log")
        Dim before = If(Directory.Exists(logDir), Directory.GetFiles(logDir), {})
        ' the shipped BT4.config beside it: any start (level-up not needed, or no database) logs its message before showing it
        Using p = Process.Start(New ProcessStartInfo("mono", "ZALROREN.exe") With {.WorkingDirectory = exeDir, .UseShellExecute = False})
            Dim until = Now.AddMinutes(1)
            Do Until (Directory.Exists(logDir) AndAlso Directory.GetFiles(logDir).Except(before).Any()) OrElse p.HasExited OrElse Now > until
                Thread.Sleep(200)
            Loop
            If Not p.HasExited Then p.Kill()
        End Using
        Assert.True(Directory.Exists(logDir), logDir & " is not made by the build")
        Dim log = Assert.Single(Directory.GetFiles(logDir, "BT4ZALROREN_*.log").Except(before))
        Assert.NotEmpty(File.ReadAllText(log))
        File.Delete(log)
    End Sub
End Class
