' Drives a separate Access instance through COM automation so the program can open a database,
' show reports and forms, run macros and print. The constructor starts Access and pins it in a
' GCHandle, and the other methods forward to OpenCurrentDatabase, DoCmd, RunCommand and
' CommandBars on that one instance. Call OpenDb first, then the report, form, macro or print
' methods, and finish with Quit or Dispose. Teardown closes any open database, quits Access saving
' all changes, releases the COM reference and frees the handle. Most methods rethrow failures, but
' setHide and setBarEnabled ignore them.
Imports Microsoft.Office.Interop
Imports System.Runtime.ConstrainedExecution
Imports System.Runtime.InteropServices
Imports TELREMEX

''' <summary>
''' Access起動クラス
''' </summary>
Public Class clsReport
    Inherits CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' Holds the Access object. Teardown only runs while IsAllocated is true, so a second Quit or
    ''' Dispose does nothing.
    ''' </summary>
    Private hWndApp As GCHandle
    Public Const ProgID As String = "Access.Application"
    Private oleAccess As Access.Application
    Private bDisplayAlerts As Boolean = False
    Private bFinarizeFlg As Boolean = True


    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' When disposing is True, the database is closed and Access is told to quit. When it is False,
    ''' only the COM release and handle free happen.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If Me.hWndApp.IsAllocated Then
            If Me.hWndApp.Target IsNot Nothing Then
                Try
                    If disposing Then
                        ' FullName is empty when no database has been opened, so
                        ' CloseCurrentDatabase is skipped in that case.
                        If Not String.IsNullOrEmpty(Me.oleAccess.CurrentProject.FullName) Then
                            'DBを開いている場合は閉じる
                            Me.oleAccess.CloseCurrentDatabase()
                        End If
                        ' acQuitSaveAll saves changed objects without prompting, so shutdown does
                        ' not stop at a dialog.
                        Me.oleAccess.Quit(Access.AcQuitOption.acQuitSaveAll)
                    End If
                Finally
                    Dim rc As Integer
                    Do
                        ' ReleaseComObject returns the remaining reference count, so the loop runs
                        ' until it reaches 0. For example, a count of 2 returns 1 and loops again,
                        ' then returns 0 and stops. A value that is not a COM object gives 0 at
                        ' once.
                        rc = If(Marshal.IsComObject(Me.oleAccess), Marshal.ReleaseComObject(Me.oleAccess), 0)
                    Loop While rc >= 1
                    Me.oleAccess = Nothing
                    If disposing Then
                        Me.hWndApp.Target = Nothing
                    End If
                End Try
            End If
            ' After Free, IsAllocated is false, which makes any later teardown call a no-op.
            Me.hWndApp.Free()
        End If
    End Sub

    ''' <summary>
    ''' Takes the window handle as Integer, the form in which setHide passes hWndAccessApp.
    ''' </summary>
    Private Declare Function ShowWindow Lib "USER32.DLL" (ByVal hWnd As Integer, ByVal iCmdShow As Integer) As Integer

    Private Const SW_MINIMIZE As Integer = 0
    Private Const SW_RESTORE As Integer = 9
    <DllImport("user32.dll")> Private Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")> Private Shared Function GetForegroundWindow() As IntPtr
    End Function
    <DllImport("user32.dll")> Private Shared Function ShowWindowAsync(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function
    <DllImport("user32.dll")> Private Shared Function IsIconic(ByVal hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")> Private Shared Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    <DllImport("user32.dll")> Private Shared Function AttachThreadInput(ByVal idAttach As Integer, ByVal idAttachTo As Integer, ByVal fAttach As Boolean) As Boolean
    End Function

    ''' <summary>
    ''' Creates the Access instance late-bound from its ProgID string, then allocates the handle
    ''' that teardown depends on.
    ''' </summary>
    Public Sub New(ByVal pfinarizeflg As Boolean)
        Dim oGuid As New Guid("73A4C9C1-D68D-11D0-98BF-00A0C90DC8D9")
        Me.oleAccess = DirectCast(CreateObject("Access.Application"), Access.Application)
        Me.hWndApp = GCHandle.Alloc(Me.oleAccess)
        Me.bFinarizeFlg = pfinarizeflg
    End Sub
    Public ReadOnly Property Application() As Access.Application
        Get
            Return (oleAccess)
        End Get
    End Property
    Public Sub Quit()
        Me.Dispose(True)
    End Sub

    Public Sub setError()
        Me.bFinarizeFlg = True
    End Sub

    ''' <summary>DB起動</summary>
    Public Sub OpenDb(ByVal pFilePath As String)
        Try
            ' The False argument opens the database in shared mode rather than exclusively.
            oleAccess.OpenCurrentDatabase(pFilePath, False, "<DB_PASSWORD>")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' メニューバーの変更を行う
    ''' </summary>
    Public Sub setWindow(ByVal pWindow As Access.AcCommand)
        Try
            oleAccess.RunCommand(pWindow)
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' レポートを開く
    ''' </summary>
    Public Sub OpenReport(ByVal pReport As String, ByVal pWindowType As Access.AcView)
        Try
            ' OpenArgs is the host-name constant, a comma and the report name. For example, host
            ' "H" and report "R" give "H,R".
            oleAccess.DoCmd.OpenReport(pReport, pWindowType, , , Access.AcWindowMode.acWindowNormal, clsConst.CST_HOST_NM & "," & pReport)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Accessが見えるか見えないか
    ''' </summary>
    Public Sub setVisible(ByVal pbln As Boolean)
        Try
            oleAccess.Application.Visible = pbln
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub setHide()
        Try
            ' Command 0 hides the Access window. Errors are ignored so the caller can continue.
            ShowWindow(Me.Application.hWndAccessApp(), 0)
        Catch ex As Exception
            'エラーでも終了する
        End Try
    End Sub

    ''' <summary>
    ''' フォームを開く
    ''' </summary>
    Public Sub OpenForm(ByVal pForm As String, ByVal pReport As String)
        Try
            ' acDialog makes this call block until the form is closed or hidden. The form gets the
            ' same "host,report" OpenArgs string as OpenReport.
            oleAccess.DoCmd.OpenForm(pForm, _
              Access.AcFormView.acNormal, , , Access.AcFormOpenDataMode.acFormPropertySettings, Access.AcWindowMode.acDialog, clsConst.CST_HOST_NM & "," & pReport)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' マクロを実行する
    ''' </summary>
    Public Sub ExecMacro(ByVal pMacro As String)
        Try
            Dim index As Integer
            ' The macro runs only if its name exactly matches one in AllMacros, and Exit For keeps
            ' it to a single run. An unknown name does nothing and raises no error.
            For index = 0 To oleAccess.Application.CurrentProject.AllMacros.Count - 1
                If oleAccess.Application.CurrentProject.AllMacros().Item(index).Name = pMacro Then
                    oleAccess.DoCmd.RunMacro(pMacro, , )
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 印刷を行う
    ''' </summary>
    Public Sub exePut(ByVal pCopies As Integer)
        Try
            'レポートの印刷
            oleAccess.DoCmd.PrintOut(Access.AcPrintRange.acPrintAll, , , Access.AcPrintQuality.acHigh, pCopies)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub setBarEnabled(ByVal strBar As String, ByVal setBln As Boolean)
        Try
            ' The command bar is looked up by name. A missing bar raises an error, which is
            ' ignored.
            oleAccess.CommandBars(strBar).Enabled = setBln
        Catch ex As Exception
            'エラーでも無視する
        End Try
    End Sub
End Class
