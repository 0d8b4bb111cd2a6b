' Wraps the Excel COM objects used for output (the Workbooks collection, one workbook and its
' Worksheets collection) so each one can be released on demand. They are built in a chain.
' clsExcelBooks takes Workbooks from a clsExcel application, clsExcelBook adds or opens a workbook
' through it, and clsExcelSheets takes the Worksheets of that book. Each wrapper holds its COM
' object with a normal GCHandle. On Dispose or Close it calls ReleaseComObject until the count
' reaches zero, then frees the handle. Every release path first checks IsAllocated, so once the
' handle is freed, later Dispose or Close calls do nothing.
Imports System.Runtime.ConstrainedExecution
Imports System.Runtime.InteropServices
Imports TELREMEX.clsSysMst
Imports Microsoft.Office.Interop

Public Class clsExcelBooks
    Inherits CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' Normal GCHandle on the Workbooks object; while it is allocated, the wrapper counts as not
    ''' yet released.
    ''' </summary>
    Private hWndBooks As GCHandle
    Private xlBooks As Object
    Private bFinarizeFlg As Boolean = True

    '-- 解放 ----------------------------------------------------------------
    Public Sub Dispose() Implements System.IDisposable.Dispose
        '-- オブジェクトの解放
        Me.Dispose(True)
        '-- =====================================================================
        '-- GC.SuppressFinalize()は、Finalizeによるオブジェクトの解放を抑止する
        '-- オーバーロードには以下があり、SupportsRegistrationRegisterlFinalize
        '-- Objects()も実装されるため、パフォーマンスが悪化するので注意が必要
        '-- （補足:CLRホストしか実装できない）。
        '--　無いよりは有る方がFinalize実行抑止に効果あり
        '-- =====================================================================
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Releases the COM collection whether disposing is True or False; the flag only decides
    ''' whether the handle target is cleared before Free.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        Const CRC_OBJ_FREE_ENABLE As Integer = 1 '解放可能

        Dim ReleaseValue As Integer = CRC_OBJ_FREE_ENABLE
        If hWndBooks.IsAllocated = True Then
            If hWndBooks.Target IsNot Nothing Then
                ' ReleaseComObject returns the remaining wrapper reference count, so the loop
                ' repeats until it reaches zero. For example, a count of 2 returns 1 and then 0,
                ' ending after two calls. A value that is not a COM object yields 0 and ends the
                ' loop at once.
                Do While ReleaseValue >= CRC_OBJ_FREE_ENABLE
                    ReleaseValue = If(Marshal.IsComObject(xlBooks), Marshal.ReleaseComObject(xlBooks), 0)
                Loop
                xlBooks = Nothing
                If disposing = True Then
                    '-- COM的には必要ないが、明示的に破棄する。
                    hWndBooks.Target = Nothing
                End If
            End If
            hWndBooks.Free()
        End If
    End Sub

    Public ReadOnly Property Workbooks() As Object
        Get
            Return Me.xlBooks
        End Get
    End Property
    ''' <summary>
    ''' Reads Workbooks from the given application wrapper, so that wrapper must already hold a live
    ''' Application.
    ''' </summary>
    Public Sub New(ByVal xlApp As clsExcel, ByVal pfinarizeflg As Boolean)
        Me.xlBooks = xlApp.Application.Workbooks
        Me.hWndBooks = GCHandle.Alloc(xlBooks)
        Me.bFinarizeFlg = pfinarizeflg
    End Sub
    Public Sub setError()
        Me.bFinarizeFlg = True
    End Sub

End Class

''' <summary>
''' Wraps one workbook; unlike the collection wrappers, its release path can close the workbook
''' before releasing it.
''' </summary>
Public Class clsExcelBook
    Inherits CriticalFinalizerObject
    Implements IDisposable

    Private hWndBook As GCHandle
    Private xlBook As Object
    ''' <summary>
    ''' Decides in Dispose() whether the workbook is closed before release: True closes it, False
    ''' only drops the reference. setError forces it back to True.
    ''' </summary>
    Private bFinarizeFlg As Boolean = True

    '-- 解放 ----------------------------------------------------------------
    Public Sub Dispose() Implements System.IDisposable.Dispose
        If Me.bFinarizeFlg = True Then
            '-- オブジェクトの解放
            Me.Dispose(True)
            '-- =====================================================================
            '-- GC.SuppressFinalize()は、Finalizeによるオブジェクトの解放を抑止する
            '-- オーバーロードには以下があり、SupportsRegistrationRegisterlFinalize
            '-- Objects()も実装されるため、パフォーマンスが悪化するので注意が必要
            '-- （補足:CLRホストしか実装できない）。
            '--　無いよりは有る方がFinalize実行抑止に効果あり
            '-- =====================================================================
        Else
            Me.Dispose(False)
        End If
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub Dispose(ByVal disposing As Boolean)
        Const CRC_OBJ_FREE_ENABLE As Integer = 1 '解放可能

        If hWndBook.IsAllocated = True Then
            If hWndBook.Target IsNot Nothing Then
                Try
                    If disposing Then

                        ' Close is tried at most three times, pausing 500 ms after each failure
                        ' except the last. For example, three failures give counts 1, 2 and 3, two
                        ' sleeps, then the loop stops. Failures are only logged, so release still
                        ' follows.
                        Const CLOSE_RETRY_MAX As Integer = 3
                        Dim bException As Boolean = False
                        Dim retryCount As Integer = 0
                        'クローズできるまで上限回数までリトライする
                        Do
                            bException = False
                            Try
                                xlBook.Close()
                            Catch ex As Exception
                                logEx(logLevel.ERR, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                                       System.Reflection.MethodBase.GetCurrentMethod.Name, "共通", "EXCEL出力", ex.ToString)
                                bException = True
                                retryCount += 1
                                If retryCount < CLOSE_RETRY_MAX Then System.Threading.Thread.Sleep(500)
                            End Try
                        Loop While bException AndAlso retryCount < CLOSE_RETRY_MAX
                    End If

                Finally
                    ' Runs even if the close step throws, so the COM reference is released and the
                    ' field cleared on this path.
                    Dim ReleaseValue As Integer = CRC_OBJ_FREE_ENABLE
                    Do While ReleaseValue >= CRC_OBJ_FREE_ENABLE
                        ReleaseValue = If(Marshal.IsComObject(xlBook), Marshal.ReleaseComObject(xlBook), 0)
                    Loop
                    xlBook = Nothing
                    If disposing Then
                        '-- COM的には必要ないが、明示的に破棄する。
                        hWndBook.Target = Nothing
                    End If
                End Try
            End If
            ' Freed even when Target was already Nothing, which turns any later Dispose or Close
            ' into a no-op.
            hWndBook.Free()
        End If
    End Sub

    Public ReadOnly Property Workbook() As Object
        Get
            Return Me.xlBook
        End Get
    End Property

    Public Sub New(ByVal xlBooks As clsExcelBooks, ByVal pfinarizeflg As Boolean)
        ' Adds a new blank workbook through the collection wrapper; the other constructor opens an
        ' existing file instead.
        Me.xlBook = xlBooks.Workbooks.Add
        Me.hWndBook = GCHandle.Alloc(xlBook)
        Me.bFinarizeFlg = pfinarizeflg
    End Sub
    ''' <summary>
    ''' Opens FileName as the workbook and, like the other constructor, pins the result with this
    ''' instance's own handle.
    ''' </summary>
    Public Sub New(ByVal xlBooks As clsExcelBooks, ByVal FileName As String, ByVal pfinarizeflg As Boolean)
        '-- テンプレートを開く
        Me.xlBook = xlBooks.Workbooks.Open(FileName)
        Me.hWndBook = GCHandle.Alloc(xlBook)
        Me.bFinarizeFlg = pfinarizeflg
    End Sub
    Public Sub setError()
        Me.bFinarizeFlg = True
    End Sub

    Public Function getName() As String
        Try
            Return CType(Me.Workbook, Excel.Workbook).Name
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Sub SaveAs(ByVal pFile As String)
        Try
            ' Saves with the xlWorkbookNormal file format to the path given.
            CType(Me.Workbook, Excel.Workbook).SaveAs(pFile, Excel.XlFileFormat.xlWorkbookNormal)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Goes straight to the retrying close path, without the bFinarizeFlg check that Dispose()
    ''' makes.
    ''' </summary>
    Public Sub Close()
        Me.Dispose(True)
    End Sub
    ''' <summary>
    ''' Closes with SaveChanges True and FileName as the target, then releases the reference. It
    ''' tries once, with no retry or logging, so a failure propagates after the Finally has released
    ''' the reference and cleared the handle target.
    ''' </summary>
    Public Sub Close(ByVal FileName As String)
        Const CRC_OBJ_FREE_ENABLE As Integer = 1 '解放可能

        If hWndBook.IsAllocated = True Then
            If hWndBook.Target IsNot Nothing Then
                Try
                    xlBook.Close(True, FileName)
                Finally
                    Dim ReleaseValue As Integer = CRC_OBJ_FREE_ENABLE
                    Do While ReleaseValue >= CRC_OBJ_FREE_ENABLE
                        ReleaseValue = If(Marshal.IsComObject(xlBook), Marshal.ReleaseComObject(xlBook), 0)
                    Loop
                    xlBook = Nothing
                    hWndBook.Target = Nothing
                End Try
            End If
            hWndBook.Free()
        End If
    End Sub
End Class
''' <summary>
''' Wraps the Worksheets collection of a clsExcelBook, so it must be built while that book still
''' holds its workbook.
''' </summary>
Public Class clsExcelSheets
    Inherits CriticalFinalizerObject
    Implements IDisposable

    Private hWndSheets As GCHandle
    Private xlSheets As Object

    '-- 解放 ----------------------------------------------------------------
    Public Sub Dispose() Implements System.IDisposable.Dispose
        '-- オブジェクトの解放
        Me.Dispose(True)
        '-- =====================================================================
        '-- GC.SuppressFinalize()は、Finalizeによるオブジェクトの解放を抑止する
        '-- オーバーロードには以下があり、SupportsRegistrationRegisterlFinalize
        '-- Objects()も実装されるため、パフォーマンスが悪化するので注意が必要
        '-- （補足:CLRホストしか実装できない）。
        '--　無いよりは有る方がFinalize実行抑止に効果あり
        '-- =====================================================================
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub Dispose(ByVal disposing As Boolean)
        Const CRC_OBJ_FREE_ENABLE As Integer = 1 '解放可能

        Dim ReleaseValue As Integer = CRC_OBJ_FREE_ENABLE
        If hWndSheets.IsAllocated = True Then
            If hWndSheets.Target IsNot Nothing Then
                Do While ReleaseValue >= CRC_OBJ_FREE_ENABLE
                    ReleaseValue = If(Marshal.IsComObject(xlSheets), Marshal.ReleaseComObject(xlSheets), 0)
                Loop
                xlSheets = Nothing
                If disposing = True Then
                    '-- COM的には必要ないが、明示的に破棄する。
                    hWndSheets.Target = Nothing
                End If
            End If
            hWndSheets.Free()
        End If
    End Sub

    Public Sub New(ByVal xlBook As clsExcelBook)
        xlSheets = xlBook.Workbook.Worksheets
        hWndSheets = GCHandle.Alloc(xlSheets)
    End Sub
    Public ReadOnly Property Worksheets() As Object
        Get
            Worksheets = xlSheets
        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            ' Count goes through the typed Excel.Sheets interface, while Add calls the same object
            ' through late binding.
            Return CType(xlSheets, Excel.Sheets).Count
        End Get
    End Property
    Public Sub Add()
        Me.xlSheets.Add()
    End Sub
    Public Sub CopyBeforeSheets(ByVal xlSheetBefore As clsExcelSheet)
        Try
            ' Copies every sheet in this collection and places the copies before the given sheet;
            ' CopyAfterSheets passes that sheet as the After argument instead.
            CType(xlSheets, Excel.Sheets).Copy(xlSheetBefore.Worksheet)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub CopyAfterSheets(ByVal xlSheetAfter As clsExcelSheet)
        Try
            CType(xlSheets, Excel.Sheets).Copy(, xlSheetAfter.Worksheet)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
