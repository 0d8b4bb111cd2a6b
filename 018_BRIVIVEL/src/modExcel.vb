' Wraps late-bound Excel interop objects (worksheet, range, rows and row, borders and border,
' shapes) so that each wrapper holds one COM object in an Object field together with a GCHandle
' allocated on it. Callers build a chain: a clsExcelSheet is taken from clsExcelSheets, ranges,
' rows and shapes are resolved from that sheet's Worksheet property, and borders come from a
' range. The methods that point a wrapper at a new object (SetSheet, SetRange, SetRangeValue,
' SetRows, SetRow, SetBorders, SetBorder, SetShapes) first run the private Dispose(True), so the
' previous COM object is released before the next one is fetched. clsExcelRow and clsExcelBorder
' refresh their base collection first and then index into it, and their Dispose releases the item
' before the collection. The Try blocks rethrow errors to the caller as they are.
Option Explicit On

Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports TELREMEX

''' <summary>
'''同時に使用可能なbook数は１冊
''' </summary>
''' <remarks></remarks>
Public Class clsExcelSheet
    Inherits Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' メンバー変数定義
    ''' </summary>
    ''' <remarks></remarks>
    Private hWndSheet As GCHandle
    ''' <summary>
    ''' Late-bound worksheet: Name and the copy, delete and clear calls dispatch on it at run time,
    ''' while the other methods cast it to Excel.Worksheet.
    ''' </summary>
    Private xlSheet As Object

#Region "終了処理(GC)"
    ''' <summary>
    ''' ガーベジコレクションによる削除処理の時に呼び出される
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releases the COM sheet and frees the handle, then calls Finalize directly and suppresses
        ' the runtime finalizer so it is not queued again. A second call skips the release because
        ' IsAllocated is then False.
        Dispose(True)
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Private Sub Dispose(ByVal disposing As Boolean)
        ' The handle also serves as the flag that an object is held: after the empty constructor,
        ' or after disposal, no handle is allocated and nothing is released.
        If hWndSheet.IsAllocated Then
            If Not (hWndSheet.Target Is Nothing) Then
                Dim i As Integer
                Do
                    ' ReleaseComObject returns the remaining count of the runtime callable
                    ' wrapper, so the loop repeats until that count hits zero; a count of 3 gives
                    ' 2, 1, 0 over three calls. A non-COM value yields 0 and ends the loop after
                    ' one pass. Afterwards, any object handed out earlier through Worksheet for
                    ' this sheet can no longer be used.
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlSheet), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlSheet), 0)
                Loop While i >= 1
                xlSheet = Nothing
                If disposing Then
                    hWndSheet.Target = Nothing
                End If
            End If
            ' Freed whether or not the target was set, so a later SetSheet can allocate a fresh
            ' handle.
            hWndSheet.Free()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' コンストラクタの名称作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="xlSheets"></param>
    ''' <param name="Index"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal xlSheets As clsExcelSheets, ByVal Index As Integer)
        SetSheet(xlSheets, Index)
    End Sub

#Region "メソッド(Property)"
    ''' <summary>
    ''' 読込みのみのプロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Worksheet() As Object
        Get
            Return xlSheet
        End Get
    End Property

    ''' <summary>
    ''' シート名のプロパティ
    ''' </summary>
    ''' <value></value>
    Public Property Name() As String
        Get
            ' Late-bound read of the tab caption, the same value getSheetName returns; the setter
            ' renames the tab in the workbook.
            Return CType(xlSheet.Name, String)
        End Get
        Set(ByVal value As String)
            xlSheet.Name = value
        End Set
    End Property
#End Region
#Region "メソッド"
    ''' <summary>
    ''' シートを選択状態にする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SheetSelect()
        Try
            ' With no sheet set, the cast yields Nothing and the call fails with a
            ' NullReferenceException.
            CType(Worksheet, Excel.Worksheet).Select()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub putPrintOut(Optional ByVal pCopyBusuu As Integer = 1)
        Try
            ' Zero or negative counts fall back to one copy, so 0 prints 1 copy; Collate keeps
            ' each copy's pages together.
            If pCopyBusuu <= 0 Then pCopyBusuu = 1
            'スプールで印刷処理
            CType(Worksheet, Excel.Worksheet).PrintOut(Copies:=pCopyBusuu, Collate:=True)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' シートのコード名を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getName() As String
        Try
            ' _CodeName returns the sheet's code name, not the tab caption, so renaming through
            ' Name does not change what this returns.
            Return CType(Worksheet, Excel.Worksheet)._CodeName
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' シートのタイトルを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getSheetName() As String
        Try
            Return CType(Worksheet, Excel.Worksheet).Name
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' シートのインスタンスを生成（Worksheetクラス）
    ''' </summary>
    ''' <param name="xlSheets"></param>
    ''' <param name="Index"></param>
    ''' <remarks></remarks>
    Public Sub SetSheet(ByVal xlSheets As clsExcelSheets, ByVal Index As Integer)
        Try
            ' Releases whatever sheet this wrapper held before, so one instance can be re-pointed
            ' repeatedly without the earlier handle being overwritten while still allocated.
            Dispose(True)
            ' The CType fails with InvalidCastException if the item found is not a worksheet, and
            ' by then the old sheet has already been released.
            xlSheet = CType(xlSheets.Worksheets(Index), Excel.Worksheet)
            ' Allocated last, so a failed lookup leaves the wrapper empty and a later Dispose does
            ' nothing.
            hWndSheet = GCHandle.Alloc(xlSheet)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' シートのインスタンスを生成（Worksheetクラス）
    ''' </summary>
    ''' <param name="xlSheets"></param>
    ''' <param name="SheetName"></param>
    ''' <remarks></remarks>
    Public Sub SetSheet(ByVal xlSheets As clsExcelSheets, ByVal SheetName As String)
        Try
            Dispose(True)
            ' Same sequence as the index overload, with the sheet looked up by tab name instead.
            xlSheet = CType(xlSheets.Worksheets(SheetName), Excel.Worksheet)
            hWndSheet = GCHandle.Alloc(xlSheet)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The copy is placed before the given sheet; this wrapper keeps pointing at the original
    ''' sheet, not at the new copy.
    ''' </summary>
    Public Sub CopyBefore(ByVal xlSheetBefore As clsExcelSheet)
        Try
            xlSheet.Copy(xlSheetBefore.Worksheet)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub CopyAfter(ByVal xlSheetAfter As clsExcelSheet)
        Try
            ' The empty first argument skips Before so the sheet goes into After, placing the copy
            ' directly after the given sheet.
            xlSheet.Copy(, xlSheetAfter.Worksheet)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Delete()
        Try
            ' The wrapper still holds its reference after deletion, so call Dispose or SetSheet
            ' before using it again.
            xlSheet.Delete()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' クリアコンテスト
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearContents()
        Try
            ' Clears the values and formulas of every cell on the sheet and leaves formats and
            ' page setup in place.
            xlSheet.Cells.ClearContents()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' RightFooter（部長名）をセットする
    ''' </summary>
    ''' <param name="strDpmNm">部長名</param>
    ''' <remarks></remarks>
    Public Sub setRightFooter(Optional strDpmNm As String = Nothing)
        Try
            ' An environment setting controls the footer: only the value 1 lets a name be used or
            ' looked up, and any other value blanks the argument so that nothing is written.
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00174) = 1 Then
                If String.IsNullOrEmpty(strDpmNm) = True Then
                    Dim clsHspName As New clsXTM_HSPNAME
                    Dim OneRec As datHspName_OneRec = Nothing
                    Try
                        ' With no name passed, the name comes from DPM_NM of the record read
                        ' through clsXTM_HSPNAME; if the record is missing or DPM_NM is empty,
                        ' strDpmNm stays empty.
                        OneRec = clsHspName.getHspName_OneRec_DataClass
                        If OneRec IsNot Nothing AndAlso String.IsNullOrEmpty(OneRec.DPM_NM) = False Then
                            strDpmNm = OneRec.DPM_NM
                        End If
                    Catch ex As Exception
                        Throw
                    Finally
                        clsHspName = Nothing
                        OneRec = Nothing
                    End Try
                End If
            Else
                strDpmNm = String.Empty
            End If
            ' An empty name never writes, so the existing right footer stays. For example, setting
            ' 1 with no argument and DPM_NM "X" writes "X", while setting 0 with argument "X"
            ' writes nothing.
            If String.IsNullOrEmpty(strDpmNm) = False Then
                xlSheet.PageSetup.RightFooter = strDpmNm
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class

''' <summary>
''' Wraps one Excel Range resolved from a clsExcelSheet by an address key and uses the same
''' handle-and-release lifecycle as clsExcelSheet; the bulk-write and number-format helpers act on
''' the sheet passed to them, not on the held range.
''' </summary>
Public Class clsExcelRange
    Inherits Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private hWndRange As GCHandle
    Private xlRange As Object

#Region "終了処理(GC)"
    ''' <summary>
    ''' Same release sequence as clsExcelSheet.Dispose; any object obtained through the Range
    ''' property becomes unusable afterwards.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    Private Sub Dispose(ByVal disposing As Boolean)
        If hWndRange.IsAllocated Then
            If Not (hWndRange.Target Is Nothing) Then
                Dim i As Integer
                Do
                    ' Calls ReleaseComObject until the reference count reaches zero, as the sheet
                    ' wrapper does.
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlRange), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlRange), 0)
                Loop While i >= 1
                xlRange = Nothing
                If disposing Then
                    hWndRange.Target = Nothing
                End If
            End If
            hWndRange.Free()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' コンストラクタの名称作成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="Key"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal xlSheet As clsExcelSheet, ByVal Key As String)
        SetRange(xlSheet, Key)
    End Sub

#Region "メソッド(Property)"
    ''' <summary>
    ''' Rangeオブジェクトのプロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Left() As Object
        Get
            ' Position and size are read through Excel.Range and reported in points; a range must
            ' be set first.
            Return CType(xlRange, Excel.Range).Left
        End Get
    End Property
    ''' <summary>
    ''' Rangeオブジェクトのプロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Top() As Object
        Get
            Return CType(xlRange, Excel.Range).Top
        End Get
    End Property
    ''' <summary>
    ''' Rangeオブジェクトのプロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Width() As Object
        Get
            Return CType(xlRange, Excel.Range).Width
        End Get
    End Property
    ''' <summary>
    ''' Rangeオブジェクトのプロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Height() As Object
        Get
            Return CType(xlRange, Excel.Range).Height
        End Get
    End Property
    ''' <summary>
    ''' Rangeオブジェクトのプロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property Range() As Object
        Get
            Return xlRange
        End Get
    End Property
    ''' <summary>
    ''' Rangeオブジェクトのプロパティ
    ''' </summary>
    ''' <value></value>
    Public Property Value() As Object
        Get
            ' Late-bound: a single cell gives a scalar and a multi-cell range gives a
            ' two-dimensional array.
            Return xlRange.Value
        End Get
        Set(ByVal value As Object)
            xlRange.Value = value
        End Set
    End Property
#End Region
#Region "メソッド"
    Public Sub SetRange(ByVal xlSheet As clsExcelSheet, ByVal Key As String)
        Try
            Dispose(True)
            ' Key is any address Worksheet.Range accepts, such as "A1" or "B2:D5"; the previous
            ' range was already released by Dispose(True).
            xlRange = CType(xlSheet.Worksheet.Range(Key), Excel.Range)
            hWndRange = GCHandle.Alloc(xlRange)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rangeオブジェクトに値をセットする
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="Key"></param>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Public Sub SetRangeValue(ByVal xlSheet As clsExcelSheet, ByVal Key As String, ByVal Value As String)
        Try
            Dispose(True)
            xlRange = CType(xlSheet.Worksheet.Range(Key), Excel.Range)
            hWndRange = GCHandle.Alloc(xlRange)
            ' Me is needed because the parameter Value hides the property; the string goes through
            ' the late-bound setter.
            Me.Value = Value
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Copy(ByVal xlRangeCopyTo As clsExcelRange)
        Try
            ' Range.Copy with a destination pastes contents and formats straight into that range
            ' without using the clipboard.
            xlRange.Copy(xlRangeCopyTo.Range)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' セル範囲に配列をセットする（高速処理用）
    ''' </summary>
    ''' <param name="col1">開始列インデックス</param>
    ''' <param name="row1">開始行インデックス</param>
    ''' <param name="col2">終了列インデックス</param>
    ''' <param name="row2">終了行インデックス</param>
    ''' <param name="arrValue">セルにセットする値（２次元配列)</param>
    ''' <remarks></remarks>
    Public Sub SetAreaValue(ByRef xlSheet As Object, col1 As Integer, row1 As Integer, col2 As Integer, row2 As Integer, arrValue As Object(,))
        ' Cells takes row then column, so the parameters are swapped here. The sheet argument must
        ' be a raw Excel worksheet, not a clsExcelSheet, because Cells is called on it late-bound.
        Dim start As Object = xlSheet.Cells(row1, col1)
        Dim ends As Object = xlSheet.Cells(row2, col2)
        Try
            ' One assignment writes the whole block in a single cross-process call. The array
            ' should be (row2-row1+1) by (col2-col1+1), so rows 2 to 4 and columns 1 to 3 need a 3
            ' by 3 array.
            xlSheet.Range(start, ends) = arrValue
            ' The two corner cells are COM objects created only for this call, so they are
            ' released right after the write.
            If Marshal.IsComObject(start) Then Marshal.ReleaseComObject(start)
            If Marshal.IsComObject(ends) Then Marshal.ReleaseComObject(ends)
        Catch ex As Exception
            Throw
        Finally
            start = Nothing
            ends = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 書式設定を行う
    ''' </summary>
    ''' <param name="xlSheet"></param>
    ''' <param name="arRangeCellStyle"></param>
    ''' <param name="arFormatValue"></param>
    ''' <remarks></remarks>
    Public Sub SetMultiFormat(ByRef xlSheet As Object, arRangeCellStyle As String, arFormatValue As String)
        Try
            ' Unlike SetAreaValue, this expects a clsExcelSheet passed as Object; any other type
            ' fails the CType with InvalidCastException.
            Dim sh As Excel.Worksheet = DirectCast(CType(xlSheet, clsExcelSheet).Worksheet, Excel.Worksheet)
            ' Applies one format string, such as "#,##0", to every cell of an address such as
            ' "A1:C10".
            sh.Range(arRangeCellStyle).NumberFormat = arFormatValue
        Catch ex As Exception
            Throw
        End Try
    End Sub


#End Region

End Class

''' <summary>
''' Base for row access: it holds the whole-sheet Rows collection so that a subclass can index a
''' single row out of it, and it exposes that collection only to subclasses.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> _
Public MustInherit Class clsExcelRows
    Inherits Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private hWndRows As GCHandle
    Private xlRows As Object

#Region "終了処理(GC)"
    ''' <summary>
    ''' Overridable so that clsExcelRow can release its row first and then call this to release the
    ''' collection.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    Private Sub Dispose(ByVal disposing As Boolean)
        If hWndRows.IsAllocated Then
            If Not (hWndRows.Target Is Nothing) Then
                Dim i As Integer
                Do
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlRows), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlRows), 0)
                Loop While i >= 1
                xlRows = Nothing
                If disposing Then
                    hWndRows.Target = Nothing
                End If
            End If
            hWndRows.Free()
        End If
    End Sub
#End Region

    Public Sub New()
    End Sub

    Protected ReadOnly Property Rows() As Object
        Get
            Return xlRows
        End Get
    End Property

    Protected Sub SetRows(ByVal xlSheet As clsExcelSheet)
        Try
            Dispose(True)
            ' Worksheet.Rows covers every row of the sheet; it is fetched again on each call,
            ' after the previous collection has been released.
            xlRows = CType(xlSheet.Worksheet.Rows, Excel.Range)
            hWndRows = GCHandle.Alloc(xlRows)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

''' <summary>
''' A single row or span of rows taken from the base Rows collection, with copy, delete and insert
''' on it.
''' </summary>
Public Class clsExcelRow
    Inherits clsExcelRows

    Private hWndRow As GCHandle
    Private xlRow As Object

#Region "終了処理(GC)"
    ''' <summary>
    ''' Releases the row before the base collection it came from, then suppresses finalization.
    ''' </summary>
    Public Overrides Sub Dispose()
        Dispose(True)
        MyBase.Dispose()
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Handles only xlRow and its handle; the collection is released by the base class through
    ''' MyBase.Dispose.
    ''' </summary>
    Private Overloads Sub Dispose(ByVal disposing As Boolean)
        If hWndRow.IsAllocated Then
            If Not (hWndRow.Target Is Nothing) Then
                Dim i As Integer
                Do
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlRow), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlRow), 0)
                Loop While i >= 1
                xlRow = Nothing
                If disposing Then
                    hWndRow.Target = Nothing
                End If
            End If
            hWndRow.Free()
        End If
    End Sub
#End Region

    Public Sub New()
    End Sub
    Public Sub New(ByVal xlSheet As clsExcelSheet, ByVal Key As String)
        SetRow(xlSheet, Key)
    End Sub

    Public ReadOnly Property Row() As Object
        Get
            Return xlRow
        End Get
    End Property

    Public Sub SetRow(ByVal xlSheet As clsExcelSheet, ByVal Key As String)
        Try
            ' Order matters: the base Rows collection is refreshed from the sheet, then the old
            ' row is released, and only after that is the new row indexed from Rows.
            SetRows(xlSheet)
            Dispose(True)
            ' Key is a row indexer such as "3" or "3:5".
            xlRow = CType(Rows(Key), Excel.Range)
            hWndRow = GCHandle.Alloc(xlRow)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Copy(ByVal xlRowCopy As clsExcelRow)
        Try
            ' Copies the row, contents and formats included, onto the destination row.
            xlRow.Copy(xlRowCopy.Row)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Delete()
        Try
            ' Rows below move up, and this wrapper still references the deleted row.
            xlRow.Delete()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Insert()
        Try
            ' Inserts a blank row above this one, pushing this row and those below it down.
            xlRow.Insert()
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

''' <summary>
''' Base holding the Borders collection of a clsExcelRange so that clsExcelBorder can pick one edge
''' from it.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> _
Public MustInherit Class clsExcelBorders
    Inherits Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private hWndBorders As GCHandle
    Private xlBorders As Object

#Region "終了処理(GC)"
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    Private Sub Dispose(ByVal disposing As Boolean)
        If hWndBorders.IsAllocated Then
            If Not (hWndBorders.Target Is Nothing) Then
                Dim i As Integer
                Do
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlBorders), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlBorders), 0)
                Loop While i >= 1
                xlBorders = Nothing
                If disposing Then
                    hWndBorders.Target = Nothing
                End If
            End If
            hWndBorders.Free()
        End If
    End Sub
#End Region

    Public Sub New()
    End Sub

    Protected ReadOnly Property Borders() As Object
        Get
            Return xlBorders
        End Get
    End Property

    Protected Sub SetBorders(ByVal xlRange As clsExcelRange)
        Try
            Dispose(True)
            ' Taken from the range currently held by the clsExcelRange, after the previous
            ' collection has been released.
            xlBorders = CType(xlRange.Range.Borders, Excel.Borders)
            hWndBorders = GCHandle.Alloc(xlBorders)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
''' <summary>
''' One border of a range, chosen by edge index, with typed line-style and weight properties.
''' </summary>
Public Class clsExcelBorder
    Inherits clsExcelBorders

    ''' <summary>
    ''' Values mirror Excel's XlLineStyle constants, so they can be assigned directly to the
    ''' late-bound Border.
    ''' </summary>
    Public Enum Enum_LineStyle
        xlContinuous = 1
        xlDash = -4115
        xlDashDot = 4
        xlDashDotDot = 5
        xlDot = -4118
        xlDouble = -4119
        xlLineStyleNone = -4142
        xlSlantDashDot = 13
    End Enum
    ''' <summary>
    ''' Values mirror Excel's XlBorderWeight constants and are passed to Excel unchanged.
    ''' </summary>
    Public Enum Enum_BorderWeight
        xlHairline = 1
        xlMedium = -4138
        xlThick = 4
        xlThin = 2
    End Enum
    ''' <summary>
    ''' XlBordersIndex values: the edge indexes address the outer sides of the range, the inside
    ''' ones the lines between its cells, and the diagonal ones the lines across each cell.
    ''' </summary>
    Public Enum Enum_BordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeBottom = 9
        xlEdgeLeft = 7
        xlEdgeRight = 10
        xlEdgeTop = 8
        xlInsideHorizontal = 12
        xlInsideVertical = 11
    End Enum

    Private hWndBorder As GCHandle
    Private xlBorder As Object

#Region "終了処理(GC)"
    ''' <summary>
    ''' Releases the single border first, then the Borders collection through the base class.
    ''' </summary>
    Public Overrides Sub Dispose()
        Dispose(True)
        MyBase.Dispose()
        GC.SuppressFinalize(Me)
    End Sub
    Private Overloads Sub Dispose(ByVal disposing As Boolean)
        If hWndBorder.IsAllocated Then
            If Not (hWndBorder.Target Is Nothing) Then
                Dim i As Integer
                Do
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlBorder), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlBorder), 0)
                Loop While i >= 1
                xlBorder = Nothing
                If disposing Then
                    hWndBorder.Target = Nothing
                End If
            End If
            hWndBorder.Free()
        End If
    End Sub
#End Region

    Public Sub New()
    End Sub
    Public Sub New(ByVal xlRange As clsExcelRange, ByVal Index As Enum_BordersIndex)
        SetBorder(xlRange, Index)
    End Sub

    Public ReadOnly Property Border() As Object
        Get
            Return xlBorder
        End Get
    End Property

    Public Property LineStyle() As Enum_LineStyle
        Get
            ' Excel's number is cast to the enum; a number outside the enum still converts, but it
            ' has no name.
            Return CType(xlBorder.LineStyle, Enum_LineStyle)
        End Get
        Set(ByVal value As Enum_LineStyle)
            xlBorder.LineStyle = value
        End Set
    End Property

    Public Property Weight() As Enum_BorderWeight
        Get
            Return CType(xlBorder.Weight, Enum_BorderWeight)
        End Get
        Set(ByVal value As Enum_BorderWeight)
            xlBorder.Weight = value
        End Set
    End Property

    Public Sub SetBorder(ByVal xlRange As clsExcelRange, ByVal Index As Enum_BordersIndex)
        Try
            ' Refreshes the Borders collection from the range, releases the old border and then
            ' indexes the requested edge, the same order as clsExcelRow.SetRow.
            SetBorders(xlRange)
            Dispose(True)
            xlBorder = CType(Borders(Index), Excel.Border)
            hWndBorder = GCHandle.Alloc(xlBorder)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

''' <summary>
''' Base holding a worksheet's Shapes collection for subclasses, released on Dispose like the other
''' wrappers.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> _
Public MustInherit Class clsExcelShapes
    Inherits Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private hWndShapes As GCHandle
    Private xlShapes As Object

#Region "終了処理(GC)"
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub
    Private Sub Dispose(ByVal disposing As Boolean)
        If hWndShapes.IsAllocated Then
            If Not (hWndShapes.Target Is Nothing) Then
                Dim i As Integer
                Do
                    i = If(System.Runtime.InteropServices.Marshal.IsComObject(xlShapes), System.Runtime.InteropServices.Marshal.ReleaseComObject(xlShapes), 0)
                Loop While i >= 1
                xlShapes = Nothing
                If disposing Then
                    hWndShapes.Target = Nothing
                End If
            End If
            hWndShapes.Free()
        End If
    End Sub
#End Region

    Public Sub New()
    End Sub

    Protected ReadOnly Property Shapes() As Object
        Get
            Return xlShapes
        End Get
    End Property

    Protected Sub SetShapes(ByVal xlSheet As clsExcelSheet)
        Try
            Dispose(True)
            ' Fetched again from the sheet on each call, after the previous collection has been
            ' released.
            xlShapes = CType(xlSheet.Worksheet.Shapes, Excel.Shapes)
            hWndShapes = GCHandle.Alloc(xlShapes)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
