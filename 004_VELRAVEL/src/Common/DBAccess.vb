' Runs table conversions in the background and chains them. Each ConvertWorker hands the DbAccess
' it was started with to doConvert on the worker thread, passing itself along. When that finishes,
' it takes the next table from the Manager's list and restarts itself. A table that throws is
' logged and the chain moves on; a cancelled one ends this worker's chain without updating
' progress. Once the list is exhausted, convertCompleted(False) is called only if isWorkerBusy
' returns False.
Imports System.ComponentModel

Namespace Common
''' <summary>
''' エラーログは画面に表示しない例外
''' </summary>
''' <remarks></remarks>
Public Class ConvertException
    Inherits ApplicationException
    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
End Class

Public Class ConvertWorker
    Inherits BackgroundWorker

    Private threadName As String
    Private _manager As Manager
    Public Sub New(ByVal threadName As String, ByVal manager As Manager)
        Me.threadName = threadName
        _manager = manager
        Me.WorkerSupportsCancellation = True
    End Sub

    Private Sub ConvertWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Me.DoWork

        Dim targetDb As DbAccess = e.Argument
        targetDb.doConvert(Me)
        If CancellationPending Then
            e.Cancel = True
        End If
    End Sub
    Private Sub ConvertWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Me.RunWorkerCompleted
        Dim nextDb As DbAccess
        If Not e.Error Is Nothing Then
            'ログに取る
            Logger.getInstance().Write(threadName + "でエラーが発生しました：" + e.Error.Message)
            My.Application.Log.WriteException(e.Error, TraceEventType.Error, e.Error.StackTrace)
        End If
        If Not e.Cancelled Then
            _manager.updateProgress()

            nextDb = _manager.tableList.nextTable()

            If nextDb Is Nothing Then

                If Not _manager.isWorkerBusy() Then
                    _manager.convertCompleted(False)
                End If

            Else
                ' Restarting from inside the completed handler works because a BackgroundWorker is
                ' no longer busy once RunWorkerCompleted is raised.
                Me.RunWorkerAsync(nextDb)

            End If

        End If

    End Sub

    Public Sub writeLog(ByVal msg As String)
        Logger.getInstance().Write(msg)
    End Sub

    ''' <summary>
    ''' ManagerはisWorkerBusy()で参照するため、ReadOnlyでのアクセスを提供する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Manager() As Manager
        Get
            Return _manager
        End Get
    End Property
End Class
End Namespace
