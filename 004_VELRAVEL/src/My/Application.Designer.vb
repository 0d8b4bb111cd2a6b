' The start the repo lacks: the main form of this program (My.Application, MyType WindowsForms).
Namespace My
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
            ' My.Application is one per thread (the 10 workers each log through their own). Mono's file log writer
            ' cannot share one file between them as .NET's does ("Sharing violation"): one file per thread.
            Me.Log.DefaultFileLogWriter.BaseFileName &= "-" & Global.System.Threading.Thread.CurrentThread.ManagedThreadId
        End Sub
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.VELRAVEL.VELRAVEL010F010
        End Sub
    End Class
End Namespace
