' Runs a data check on one table at a time in the background and chains through the manager's
' table list. RunWorkerAsync must be given a DbAccess, whose doCheckData receives this worker so
' it can log through writeLog. When a run finishes, RunWorkerCompleted logs any error, updates the
' manager's progress, takes the next table and restarts this same worker. Once the list returns
' Nothing, completion is reported to the manager.
Namespace Common
Public Class CheckDataWorker
    Inherits System.ComponentModel.BackgroundWorker
    Private threadName As String
    
    Private _manager As Manager
    Public ReadOnly Property Manager() As Manager
        Get
            Return _manager
        End Get
    End Property
    Public Sub New(ByVal threadName As String, ByVal manager As Manager)
        MyBase.New()
        Me.threadName = threadName
        Me._manager = manager
        ' Needed so that CancelAsync can set CancellationPending; without it a cancel request
        ' throws instead.
        Me.WorkerSupportsCancellation = True
    End Sub

    Private Sub CheckDataWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Me.DoWork
        Dim targetDb As DbAccess = CType(e.Argument, DbAccess)
        targetDb.doCheckData(Me)
        ' Marking the run cancelled makes RunWorkerCompleted stop the chain instead of fetching
        ' another table.
        If Me.CancellationPending Then
            e.Cancel = True
        End If

    End Sub

    Private Sub CheckDataWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Me.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            '' エラーだったら
            Logger.getInstance.Write(Me.threadName & "でエラーが発生しました：" & e.Error.Message)
            My.Application.Log.WriteException(e.Error, TraceEventType.Error, e.Error.StackTrace)
        End If
        ' An error does not stop the chain: after logging, the next table is still processed
        ' unless the run was cancelled.
        If Not e.Cancelled Then
            _manager.updateProgress()
            Dim targetDb As DbAccess = _manager.tableList.nextTable()
            If targetDb Is Nothing Then
                If Not _manager.isCWorkerBusy Then
                    _manager.checkDataCompleted(False)
                End If
            Else
                ' Restarting from inside this handler works because BackgroundWorker is no longer
                ' busy when RunWorkerCompleted is raised.
                Me.RunWorkerAsync(targetDb)
            End If
        End If
    End Sub

    Public Sub writeLog(ByVal msg As String)
        Logger.getInstance.Write(msg)
    End Sub
End Class
End Namespace
