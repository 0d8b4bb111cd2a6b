' Wraps a late-bound Excel Application COM object: the constructor starts it and switches
' DisplayAlerts off, and Dispose restores that setting, optionally quits Excel, and releases the
' COM wrapper. A family of overloads turns 1-based positions, given relative to a top-left origin
' plus an optional row offset, into A1-style cell, range and row references. Each overload fills
' in a zero offset and defers to a fuller one, so all address arithmetic happens in the RectInfo
' versions and in getA1Style and getRowStyle. MacroRun and setVisible act on the same application
' instance, so both must be called before Dispose or Quit.
Imports System.Runtime.InteropServices
Imports TELREMEX.clsSysMst
Public Class clsExcel
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "Enum"
    ''' <summary>
    ''' Column (X) and row (Y) pair; getA1Style treats both as 1-based, so X = 1 maps to column A.
    ''' </summary>
    Public Structure PosInfo
        Private m_x As Integer
        Private m_y As Integer
        Public Sub New(initX As Integer, initY As Integer)
            'Xの初期化
            X = initX
            'Yの初期化
            Y = initY
        End Sub
        Public Sub New(initPos As PosInfo)
            Me.New(initPos.X, initPos.Y)
        End Sub
        Public Property X() As Integer
            Get
                Return m_x
            End Get
            Set(value As Integer)
                m_x = value
            End Set
        End Property
        Public Property Y() As Integer
            Get
                Return m_y
            End Get
            Set(value As Integer)
                m_y = value
            End Set
        End Property
    End Structure
    ''' <summary>
    ''' Serves both as a range size and as an offset; in the address overloads Width is added to the
    ''' column and Height to the row.
    ''' </summary>
    Public Structure RectInfo
        Private m_width As Integer
        Private m_height As Integer
        Public Sub New(initWidth As Integer, initHeight As Integer)
            'Widthの初期化
            Width = initWidth
            'Heightの初期化
            Height = initHeight
        End Sub
        Public Sub New(initSize As RectInfo)
            Me.New(initSize.Width, initSize.Height)
        End Sub
        Public Property Width() As Integer
            Get
                Return m_width
            End Get
            Set(value As Integer)
                m_width = value
            End Set
        End Property
        Public Property Height() As Integer
            Get
                Return m_height
            End Get
            Set(value As Integer)
                m_height = value
            End Set
        End Property
    End Structure
#End Region

    ''' <summary>
    ''' Allocated in the constructor around xlApp; Dispose uses IsAllocated as its "not yet
    ''' released" marker, and Free clears it, so a second Dispose does nothing.
    ''' </summary>
    Private hWndApp As System.Runtime.InteropServices.GCHandle 'Applicationハンドル取得用
    ''' <summary>
    ''' Untyped, so every member access on it is resolved at run time through COM late binding.
    ''' </summary>
    Private xlApp  ' Class Object
    ''' <summary>
    ''' Holds Excel's DisplayAlerts value from before the constructor switched it off, so Dispose
    ''' can put it back.
    ''' </summary>
    Private bDisplayAlerts As Boolean = False
    ''' <summary>
    ''' Chooses the path taken by the public Dispose: True quits Excel, False only releases the COM
    ''' reference and leaves the Excel process running.
    ''' </summary>
    Private bFinarizeFlg As Boolean = True
    Public Const ProgID As String = "Excel.Application"
    Public Const CST_FORMAT_STRING As String = "@"
    Public Const CST_FORMAT_DATE As String = "yyyy/MM/dd"
    Public Const CST_FORMAT_INTEGER As String = "General"
    Public Const CST_KAKUTYOUSI As String = ".xls"
    ''' <summary>
    ''' Last foreground window seen by setVisible; the focus hand-over runs only when the current
    ''' foreground window differs from this.
    ''' </summary>
    Private oldWindowHandle As IntPtr = IntPtr.Zero
    <DllImport("user32.dll")>
    Private Shared Function SetForegroundWindow(hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")>
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function

    'Windowの状態を設定する
    'nCmdShow：表示状態（SW_*）
    Private Declare Function ShowWindowAsync Lib "user32.dll" (
        ByVal hWnd As IntPtr,
        ByVal nCmdShow As Integer) As Boolean
    Private Const SW_RESTORE As Integer = 9    '元のサイズに戻す

    'Windowが最小化されているか調べる
    'true="はい"、false="いいえ"
    <DllImport("user32.dll")>
    Private Shared Function IsIconic(hWnd As IntPtr) As Boolean
    End Function

    'Windowを作成したスレッドID及び、プロセスIDを取得する
    'hwnd ：Windowのハンドル
    'lpdwProcessId：プロセスID（戻り値）
    '戻り値：スレッドＩＤ
    <DllImport("user32.dll")>
    Private Shared Function GetWindowThreadProcessId(
        ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    '入力を取り付けるスレッド
    '入力を取り付けられるスレッド
    '関連付け、または、関連付けの解除
    <DllImport("user32.dll")>
    Private Shared Function AttachThreadInput(
        ByVal idAttach As Integer,
        ByVal idAttachTo As Integer,
        ByVal fAttach As Boolean) As Boolean
    End Function

    ''' <summary>
    ''' The old DisplayAlerts value must be read before it is set to False, otherwise the value
    ''' restored in Dispose would be False.
    ''' </summary>
    Public Sub New(pfinarizeflg As Boolean)
        ''ProgIDからオブジェクト生成
        xlApp = CreateObject(ProgID)
        'オブジェクト用ハンドル取得
        hWndApp = Runtime.InteropServices.GCHandle.Alloc(xlApp)

        'セキュリティ警告を無効にする
        bDisplayAlerts = xlApp.DisplayAlerts
        xlApp.DisplayAlerts = False

        bFinarizeFlg = pfinarizeflg

    End Sub

    ''' <summary>
    ''' After the inner Dispose has run, IsAllocated is False, so a repeated call skips the release
    ''' work and only repeats the base Finalize and SuppressFinalize calls.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If bFinarizeFlg Then
            Dispose(True)
        Else
            Dispose(False)
        End If
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

    Public ReadOnly Property Application() As Object
        Get
            Return xlApp
        End Get
    End Property

    ''' <summary>
    ''' Always passes True, whatever bFinarizeFlg holds, so Excel is closed; a later Dispose then
    ''' finds the handle already freed.
    ''' </summary>
    Public Sub Quit()
        Dispose(True)
    End Sub

    ''' <summary>
    ''' Makes a later Dispose take the Quit path even when the instance was built with False.
    ''' </summary>
    Public Sub setError()
        bFinarizeFlg = True
    End Sub

    ''' <summary>
    ''' Order matters: restore alerts, quit if disposing, then release the COM object in Finally, so
    ''' the release still happens when restoring the alerts or Quit throws.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If hWndApp.IsAllocated() Then

            ' A target of Nothing means the handle was already cleared, so only Free is left to
            ' do.
            If hWndApp.Target IsNot Nothing Then

                Try
                    ' Restoring DisplayAlerts is tried once: a failure is logged and not retried, so an
                    ' application that has exited cannot keep the dispose running.
                    Try
                        'ダイアログ非表示状態に戻す
                        xlApp.DisplayAlerts = bDisplayAlerts

                    Catch ex As System.Exception
                        logEx(logLevel.ERR, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name,
                          "共通", "EXCEL出力", ex.ToString)
                    End Try

                    ' With disposing False, Excel is not told to quit; only this process's
                    ' reference is dropped below.
                    If disposing Then
                        'Excelを閉じる
                        xlApp.Quit()
                    End If
                Finally
                    'COM開放
                    Do While If(Runtime.InteropServices.Marshal.IsComObject(xlApp), Runtime.InteropServices.Marshal.ReleaseComObject(xlApp), 0) >= 1
                    Loop
                    'オブジェクト開放
                    xlApp = Nothing

                    ' The target is cleared only on the disposing path; Free below runs in both
                    ' cases.
                    If disposing Then
                        'ハンドル開放
                        hWndApp.Target = Nothing
                    End If

                End Try
            End If

            'ハンドル開放前により
            hWndApp.Free()

        End If


    End Sub

    Public Function getCellStyle(posTopLeft As PosInfo,
                               posTarget As PosInfo) As String

        ' Catch with a bare Throw rethrows the exception unchanged; the same pattern appears in
        ' every method here.
        Try
            Return getCellStyle(posTopLeft,
                                posTarget,
                                0)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' intOffset shifts rows only: it becomes the Height of a RectInfo whose Width is 0.
    ''' </summary>
    Public Function getCellStyle(posTopLeft As PosInfo,
                               posTarget As PosInfo,
                               intOffset As Integer) As String
        Try
            Dim rctOffset As New RectInfo(0,
                                          intOffset)
            Return getCellStyle(posTopLeft,
                                posTarget,
                                rctOffset)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' The target is 1-based inside the block starting at posTopLeft, hence the -1. Example:
    ''' topLeft (2,3), target (1,1), offset (0,2) gives X = 2+1+0-1 = 2 and Y = 3+1+2-1 = 5, so
    ''' "B5".
    ''' </summary>
    Public Function getCellStyle(posTopLeft As PosInfo,
                                        posTarget As PosInfo,
                               rctOffset As RectInfo) As String
        Try
            Dim posWork As New PosInfo(posTopLeft)
            posWork.X += (posTarget.X + rctOffset.Width - 1)
            posWork.Y += (posTarget.Y + rctOffset.Height - 1)
            Return getA1Style(posWork)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMultiCellStyle(posTopLeft As PosInfo,
                               posTargetStart As PosInfo,
                               posTargetEnd As PosInfo) As String

        Try
            Return getMultiCellStyle(posTopLeft,
                                     posTargetStart,
                                     posTargetEnd,
                                     0)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMultiCellStyle(posTopLeft As PosInfo,
                               posTargetStart As PosInfo,
                                posTargetEnd As PosInfo,
                              intOffset As Integer) As String
        Try
            Dim rctOffset As New RectInfo(0,
                                          intOffset)
            Return getMultiCellStyle(posTopLeft,
                               posTargetStart,
                               posTargetEnd,
                               rctOffset)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Structure Equals compares the X and Y fields, so equal start and end give a single cell such
    ''' as "B5", and otherwise a range such as "B5:D7".
    ''' </summary>
    Public Function getMultiCellStyle(posTopLeft As PosInfo,
                               posTargetStart As PosInfo,
                                posTargetEnd As PosInfo,
                              rctOffset As RectInfo) As String
        Try
            If posTargetEnd.Equals(posTargetStart) Then
                Return getCellStyle(posTopLeft,
                                    posTargetStart,
                                    rctOffset)
            Else
                Return getCellStyle(posTopLeft,
                                  posTargetStart,
                                  rctOffset) _
                        & ":" _
                        & getCellStyle(posTopLeft,
                                  posTargetEnd,
                                  rctOffset)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getRectCellStyle(posTopLeft As PosInfo,
                                     posTarget As PosInfo,
                                     rctSize As RectInfo) As String
        Try
            Return getRectCellStyle(posTopLeft, posTarget, rctSize, 0)
        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Function getRectCellStyle(posTopLeft As PosInfo,
                                      posTarget As PosInfo,
                                     rctSize As RectInfo,
                                     intOffset As Integer) As String
        Try
            Dim rctOffset As New RectInfo(0, intOffset)
            Return getRectCellStyle(posTopLeft,
                                    posTarget,
                                    rctSize,
                                    rctOffset)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Subtracting the sign turns a size into an inclusive end, so size 3 ends 2 cells after the
    ''' start, size 0 or 1 keeps the start, and -3 ends 2 cells before it. Example: topLeft (1,1),
    ''' target (1,1), size (3,2) gives end (3,2), so "A1:C2".
    ''' </summary>
    Public Function getRectCellStyle(posTopLeft As PosInfo,
                                     posTarget As PosInfo,
                                     rctSize As RectInfo,
                              rctOffset As RectInfo) As String
        Try
            Dim posEnd As New PosInfo(posTarget)

            posEnd.X += (rctSize.Width - Math.Sign(rctSize.Width))

            posEnd.Y += (rctSize.Height - Math.Sign(rctSize.Height))

            Return getMultiCellStyle(posTopLeft,
                                     posTarget,
                                     posEnd,
                                     rctOffset)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Supplies "10000", which MacroRun uses both when no arguments are given and as a replacement
    ''' for a numeric first argument above 10000.
    ''' </summary>
    Private Function getDefaultMacroArgs() As String
        Const intIterationRetry As Long = 10000
        Try
            Return intIterationRetry.ToString

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Arguments are joined with commas and split again below, so an argument that holds a comma
    ''' reaches the macro as two. A comma is added only once strArgs is non-empty, so ("", "a")
    ''' joins to "a" while ("a", "") joins to "a,".
    ''' </summary>
    Public Sub MacroRun(strMacro As String,
                        ParamArray Args() As String)

        Try
            Dim strArgs As String = String.Empty

            For Each strArg As String In Args

                If Not String.IsNullOrEmpty(strArgs) Then

                    strArgs &= ","

                End If

                strArgs &= strArg

            Next

            Dim bDefaultArgs As Boolean = String.IsNullOrEmpty(strArgs)
            If bDefaultArgs Then
                strArgs = getDefaultMacroArgs()

            End If

            Dim strSplitArgs() As String = Split(strArgs, ",")
            ' A numeric first argument above 10000 is replaced by the default. With the default
            ' "10000" the macro runs with no arguments; otherwise the arguments are passed.
            Dim lngFirst As Long
            ' With no arguments given, strSplitArgs(0) is "10000", which is not above 10000, so
            ' that case falls through to the argument-less Run in the ElseIf branch.
            If Long.TryParse(strSplitArgs(0), lngFirst) AndAlso lngFirst > 10000 Then
                strArgs = getDefaultMacroArgs()
                ' The macro still receives one argument here: the string "10000".
                CType(xlApp.Application, Microsoft.Office.Interop.Excel.Application).Run(strMacro, strArgs)
            ElseIf bDefaultArgs Then
                CType(xlApp.Application, Microsoft.Office.Interop.Excel.Application).Run(strMacro)
            Else
                ' VB array bounds are inclusive, so this holds Length + 1 slots: slot 0 takes the
                ' macro name and the split arguments follow, and CallByName passes each slot as a
                ' separate argument to Run.
                Dim objRunArgs(strSplitArgs.Length) As Object
                objRunArgs(0) = strMacro
                Array.Copy(strSplitArgs, 0, objRunArgs, 1, strSplitArgs.Length)
                CallByName(xlApp.Application, "Run", CallType.Method, objRunArgs)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' When a form is given, its thread is attached to Excel's input thread so SetForegroundWindow
    ''' is allowed to bring Excel's window to the front; Visible is set in every case.
    ''' </summary>
    Public Sub setVisible(pVisible As Boolean, pFromName As TELREMEX.frmBase)
        Dim h2 As Integer

        Try
            If pFromName IsNot Nothing Then
                ' A Static local keeps its value per instance across calls, but it is reassigned
                ' from the form's handle on each call before use.
                Static h As Integer = 0

                'スレッドIDを得る
                h = GetWindowThreadProcessId(CType(pFromName, Control).Handle, 0)

                '現在前面にあるウィンドウのハンドルを取得します
                Dim hNewWindowHandle = GetForegroundWindow()
                ' On the first call oldWindowHandle is IntPtr.Zero, so the hand-over runs unless
                ' no window is in the foreground.
                If hNewWindowHandle <> oldWindowHandle Then

                    'EXCELは表示の状態で起動しているため最前面となる。
                    h2 = GetWindowThreadProcessId(CType(Application, Microsoft.Office.Interop.Excel.Application).Hwnd, 0)

                    ' Attach and detach are paired around SetForegroundWindow, so the two threads
                    ' share input state only for that call.
                    AttachThreadInput(h, h2, True)

                    oldWindowHandle = hNewWindowHandle

                    '最前面に変更(呼び出しもとへ変更)
                    SetForegroundWindow(New IntPtr(CType(Application, Microsoft.Office.Interop.Excel.Application).Hwnd))

                    AttachThreadInput(h, h2, False)

                End If
            End If

            ' Runs even when pFromName is Nothing, so visibility can be changed without moving
            ' focus.
            CType(xlApp.Application, Microsoft.Office.Interop.Excel.Application).Visible = pVisible

        Catch ex As Exception
            Throw
        End Try

    End Sub

#Region "セル取得"


    ''' <summary>
    ''' 指定されたセルスタイルを獲得する
    ''' </summary>
    ''' <param name="posPosition">取得すべきPosInfo</param>
    ''' <returns>Excel上のCellStyle</returns>
    Public Function getA1Style(
        posPosition As PosInfo) As String
        ' Builds the column letters by bijective base 26, from the last letter to the first, then
        ' appends the row. Example: X = 28 gives index 27; the loop emits 27 Mod 26 = 1 ("B"), the
        ' index becomes 27 \ 26 - 1 = 0, and the final step prefixes "A", giving "AB" plus the
        ' row. X must be 1 or more.
        Try
            Const INT_26_BASE As Integer = 26
            Const ASC_ALPHABET As Integer = 65
            Dim intIndex As Integer = CInt(posPosition.X) - 1
            Dim strIndex As String = posPosition.Y.ToString
            Dim intPos As Integer
            While Not (intIndex < INT_26_BASE)
                intPos = intIndex Mod INT_26_BASE
                intIndex = (intIndex \ INT_26_BASE) - 1
                strIndex = CChar(Chr(intPos + ASC_ALPHABET)) & strIndex
            End While

            Return CChar(Chr(intIndex + ASC_ALPHABET)) & strIndex
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getRowStyle(intTop As Integer,
                               intTarget As Integer) As String
        Try
            Return getRowStyle(intTop,
                               intTarget,
                               0)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same arithmetic as the row part of getCellStyle. Example: top 5, target 1, offset 0 gives
    ''' "5".
    ''' </summary>
    Public Function getRowStyle(intTop As Integer,
                               intTarget As Integer,
                               intOffset As Integer) As String
        Try
            Return (intTop + intTarget + intOffset - 1).ToString
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMultiRowStyle(intTop As Integer,
                               intTargetStart As Integer,
                               intTargetEnd As Integer) As String
        Try
            Return getMultiRowStyle(intTop,
                                    intTargetStart,
                                    intTargetEnd,
                                    0)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns a single row number such as "5" or a whole-row range such as "5:7", which Excel
    ''' accepts as a row reference.
    ''' </summary>
    Public Function getMultiRowStyle(intTop As Integer,
                               intTargetStart As Integer,
                               intTargetEnd As Integer,
                               intOffset As Integer) As String

        Try
            If (intTargetStart = intTargetEnd) Then

                Return getRowStyle(intTop,
                                       intTargetStart,
                                       intOffset)

            End If

            Return getRowStyle(intTop,
                                    intTargetStart,
                                    intOffset) _
                    & ":" _
                    & getRowStyle(intTop,
                                    intTargetEnd,
                                    intOffset)

        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getCountRowStyle(intTop As Integer,
                                    intTarget As Integer,
                                        intCount As Integer) As String
        Try
            Return getCountRowStyle(intTop,
                                    intTarget,
                                        intCount,
                                    0)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Count works like a RectInfo size: from target 2, a count of 3 ends at 4, a count of 0 or 1
    ''' stays at 2, and a negative count extends upward.
    ''' </summary>
    Public Function getCountRowStyle(intTop As Integer,
                                     intTarget As Integer,
                                   intCount As Integer,
                              intOffset As Integer) As String
        Try
            Dim intTargetEnd As Integer = intTarget
            intTargetEnd += (intCount - Math.Sign(intCount))

            Return getMultiRowStyle(intTop,
                                   intTarget,
                                   intTargetEnd,
                              intOffset)

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
