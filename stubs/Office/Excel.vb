' Stand-in for Microsoft.Office.Interop.Excel, which can't be had here (no Excel, no COM). Plain classes
' with the members the parts call, for typed and late-bound code alike: CreateObject("Excel.Application")
' finds Application through its ProgId. Workbooks are really opened, filled and saved through NPOI (.xls
' and .xlsx). Template macros (Run) do nothing but are named in Application.Ran; PrintOut prints nothing and
' keeps the sheet in Application.Printed. Both, and showing Excel (Visible = True, a preview), write the workbook as
' filled at that moment to the output folder (BT4_OFFICE_OUT, else Output beside the exe) as <time>_<n>_<book>, so
' that the printed list can be opened.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
        xlOpenXMLWorkbook = 51
    End Enum

    Public Enum XlPlacement
        xlFreeFloating = 3
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        ''' <summary>Every sheet PrintOut was called on, in order (nothing is printed here).</summary>
        Public Shared ReadOnly Printed As New List(Of Worksheet)
        ''' <summary>Every macro Run was asked for, in order (none runs here).</summary>
        Public Shared ReadOnly Ran As New List(Of String)

        Public Sub New()
            Workbooks = New Workbooks()
        End Sub

        Public Property DisplayAlerts As Boolean = True
        ''' <summary>Set True, Excel shows its workbooks (the preview of a list): each is written as it is then to the
        ''' output folder, as PrintOut writes it.</summary>
        Public Property Visible As Boolean
            Get
                Return shown
            End Get
            Set(value As Boolean)
                shown = value
                If value Then
                    For Each wb As Workbook In Workbooks.List
                        wb.WriteOutput()
                    Next
                End If
            End Set
        End Property
        Private shown As Boolean
        Public ReadOnly Property Hwnd As Integer = 1
        Public ReadOnly Property Workbooks As Workbooks

        Public ReadOnly Property Application As Global.Microsoft.Office.Interop.Excel.Application
            Get
                Return Me
            End Get
        End Property

        ''' <summary>Runs a template's VBA macro in Excel; there is none here.</summary>
        Public Function Run(Macro As Object, ParamArray Args() As Object) As Object
            SyncLock Ran
                Ran.Add(CStr(Macro))
            End SyncLock
            For Each wb As Workbook In Workbooks.List
                If CStr(Macro).StartsWith(wb.Name & "!") Then wb.WriteOutput()
            Next
            Return Nothing
        End Function

        Public Sub Quit()
            Workbooks.List.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly List As New List(Of Workbook)
        Private count As Integer

        ''' <summary>A new workbook with one empty sheet.</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            count += 1
            Dim book As IWorkbook = New HSSFWorkbook()
            book.CreateSheet("Sheet1")
            Dim wb As New Workbook(Me, book, Nothing, "Book" & count)
            List.Add(wb)
            Return wb
        End Function

        Public Function Open(Filename As String, ParamArray Rest() As Object) As Workbook
            Dim book As IWorkbook
            Using ms As New MemoryStream(File.ReadAllBytes(Filename))
                book = WorkbookFactory.Create(ms)
            End Using
            Dim wb As New Workbook(Me, book, Filename, Path.GetFileName(Filename))
            List.Add(wb)
            Return wb
        End Function
    End Class

    Public Class Workbook
        Friend Book As IWorkbook
        Friend FilePath As String
        Private ReadOnly owner As Workbooks
        Private ReadOnly styles As New Dictionary(Of String, ICellStyle)

        Friend Sub New(owner As Workbooks, book As IWorkbook, filePath As String, name As String)
            Me.owner = owner
            Me.Book = book
            Me.FilePath = filePath
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        ''' <summary>Writes the workbook: FileFormat xlWorkbookNormal as .xls, xlOpenXMLWorkbook as
        ''' .xlsx, none by the file's extension.</summary>
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing)
            Dim file As String = If(IsGiven(Filename), CStr(Filename), FilePath)
            Dim xlsx As Boolean
            If IsGiven(FileFormat) Then
                xlsx = CInt(FileFormat) = XlFileFormat.xlOpenXMLWorkbook
            Else
                Dim ext As String = Path.GetExtension(file).ToLowerInvariant()
                xlsx = ext = ".xlsx" OrElse ext = ".xlsm"
            End If
            If xlsx <> (TypeOf Book Is XSSFWorkbook) Then Convert(xlsx)
            WriteTo(file)
            FilePath = file
        End Sub

        ''' <summary>Writes the book to the file, its formulas worked out first, as Excel keeps them up to date.</summary>
        Private Sub WriteTo(file As String)
            If Book.ActiveSheetIndex >= Book.NumberOfSheets Then Book.SetActiveSheet(0)
            Book.GetCreationHelper().CreateFormulaEvaluator().EvaluateAll()
            Using fs As New FileStream(file, FileMode.Create, FileAccess.Write)
                Book.Write(fs)
            End Using
        End Sub

        Private Shared outputs As Integer

        ''' <summary>Writes the workbook as it is now, its formulas worked out (as Excel recalculates before it prints or shows),
        ''' to the output folder (the file it was opened from is left as it is).</summary>
        Friend Sub WriteOutput()
            Dim n As Integer = Threading.Interlocked.Increment(outputs)
            WriteTo(Path.Combine(Global.Microsoft.Office.Core.PrintOutput.Folder(), Now.ToString("yyyyMMdd-HHmmss") & "_" & n & "_" &
                                 Path.GetFileNameWithoutExtension(Name) & If(TypeOf Book Is XSSFWorkbook, ".xlsx", ".xls")))
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If IsGiven(SaveChanges) AndAlso CBool(SaveChanges) Then SaveAs(Filename)
            owner.List.Remove(Me)
        End Sub

        ''' <summary>True when no sheet holds a row yet (a new workbook).</summary>
        Friend Function IsBlank() As Boolean
            For i As Integer = 0 To Book.NumberOfSheets - 1
                If Book.GetSheetAt(i).PhysicalNumberOfRows > 0 Then Return False
            Next
            Return True
        End Function

        ''' <summary>Rebuilds the workbook in the other file format, sheet by sheet.</summary>
        Friend Sub Convert(xlsx As Boolean)
            Dim old As IWorkbook = Book
            Book = If(xlsx, CType(New XSSFWorkbook(), IWorkbook), New HSSFWorkbook())
            styles.Clear()
            For i As Integer = 0 To old.NumberOfSheets - 1
                CopySheet(old.GetSheetAt(i), Me, old.GetSheetName(i), i)
            Next
        End Sub

        ''' <summary>A style of this workbook like src (from this or another workbook) with format fmt
        ''' (Nothing keeps src's).</summary>
        Friend Function StyleLike(src As ICellStyle, srcBook As IWorkbook, fmt As String) As ICellStyle
            If srcBook Is Book AndAlso fmt Is Nothing Then Return src
            Dim key As String = RuntimeHelpers.GetHashCode(srcBook) & "|" & src.Index & "|" & fmt
            Dim st As ICellStyle = Nothing
            If styles.TryGetValue(key, st) Then Return st
            st = Book.CreateCellStyle()
            If srcBook Is Book OrElse srcBook.GetType() Is Book.GetType() Then
                st.CloneStyleFrom(src)
            Else
                CopyStyle(src, srcBook, st)
            End If
            If fmt IsNot Nothing Then st.DataFormat = Book.CreateDataFormat().GetFormat(fmt)
            styles(key) = st
            Return st
        End Function

        ''' <summary>Copies a style between an .xls and an .xlsx workbook: format, alignment, borders, fill
        ''' and font.</summary>
        Private Sub CopyStyle(src As ICellStyle, srcBook As IWorkbook, st As ICellStyle)
            st.DataFormat = Book.CreateDataFormat().GetFormat(src.GetDataFormatString())
            st.Alignment = src.Alignment
            st.VerticalAlignment = src.VerticalAlignment
            st.WrapText = src.WrapText
            st.BorderTop = src.BorderTop
            st.BorderBottom = src.BorderBottom
            st.BorderLeft = src.BorderLeft
            st.BorderRight = src.BorderRight
            st.FillPattern = src.FillPattern
            st.FillForegroundColor = src.FillForegroundColor
            Dim sf As IFont = src.GetFont(srcBook)
            Dim f As IFont = Book.CreateFont()
            f.FontName = sf.FontName
            f.FontHeight = sf.FontHeight
            f.IsBold = sf.IsBold
            f.IsItalic = sf.IsItalic
            f.Underline = sf.Underline
            f.Color = sf.Color
            st.SetFont(f)
        End Sub

        ''' <summary>Copies a sheet (cells, styles, widths, heights, merged cells) into wb at position pos,
        ''' under name or "name (2)" when the name is taken.</summary>
        Friend Shared Function CopySheet(src As ISheet, wb As Workbook, name As String, pos As Integer) As ISheet
            Dim unique As String = name
            Dim n As Integer = 1
            While wb.Book.GetSheet(unique) IsNot Nothing
                n += 1
                unique = name & " (" & n & ")"
            End While
            Dim dst As ISheet = wb.Book.CreateSheet(unique)
            wb.Book.SetSheetOrder(unique, Math.Min(pos, wb.Book.NumberOfSheets - 1))
            dst.DefaultColumnWidth = src.DefaultColumnWidth
            dst.DefaultRowHeight = src.DefaultRowHeight
            Dim maxCol As Integer = 0
            For r As Integer = src.FirstRowNum To src.LastRowNum
                Dim row As IRow = src.GetRow(r)
                If row IsNot Nothing Then
                    maxCol = Math.Max(maxCol, row.LastCellNum)
                    CopyCells(src, wb, dst, row.RowNum, row.RowNum, 0, row.LastCellNum - 1, row.RowNum, 0)
                End If
            Next
            For c As Integer = 0 To maxCol
                dst.SetColumnWidth(c, src.GetColumnWidth(c))
                If src.IsColumnHidden(c) Then dst.SetColumnHidden(c, True)
            Next
            For i As Integer = 0 To src.NumMergedRegions - 1
                dst.AddMergedRegion(src.GetMergedRegion(i))
            Next
            dst.Footer.Right = src.Footer.Right
            dst.PrintSetup.Landscape = src.PrintSetup.Landscape
            dst.PrintSetup.PaperSize = src.PrintSetup.PaperSize
            Return dst
        End Function

        ''' <summary>Copies the cells of rows r1..r2, columns c1..c2 (0-based) of src to dst at (tr, tc), with
        ''' their styles and row heights.</summary>
        Friend Shared Sub CopyCells(src As ISheet, wb As Workbook, dst As ISheet, r1 As Integer, r2 As Integer, c1 As Integer, c2 As Integer, tr As Integer, tc As Integer)
            For r As Integer = r1 To r2
                Dim row As IRow = src.GetRow(r)
                If row Is Nothing Then Continue For
                Dim nrow As IRow = If(dst.GetRow(tr + r - r1), dst.CreateRow(tr + r - r1))
                nrow.Height = row.Height
                For c As Integer = Math.Max(c1, row.FirstCellNum) To Math.Min(c2, row.LastCellNum - 1)
                    Dim cell As ICell = row.GetCell(c)
                    If cell Is Nothing Then Continue For
                    Dim nc As ICell = If(nrow.GetCell(tc + c - c1), nrow.CreateCell(tc + c - c1))
                    nc.CellStyle = wb.StyleLike(cell.CellStyle, src.Workbook, Nothing)
                    Select Case cell.CellType
                        Case CellType.Numeric : nc.SetCellValue(cell.NumericCellValue)
                        Case CellType.String : nc.SetCellValue(cell.StringCellValue)
                        Case CellType.Boolean : nc.SetCellValue(cell.BooleanCellValue)
                        Case CellType.Formula
                            Try
                                nc.SetCellFormula(cell.CellFormula)
                            Catch ex As Exception
                                nc.SetCellValue(cell.ToString())
                            End Try
                        Case Else : nc.SetBlank()
                    End Select
                Next
            Next
        End Sub

        Friend Shared Function IsGiven(o As Object) As Boolean
            Return o IsNot Nothing AndAlso Not TypeOf o Is Missing
        End Function
    End Class

    Public Class Sheets
        Friend ReadOnly Wb As Workbook

        Friend Sub New(wb As Workbook)
            Me.Wb = wb
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Wb.Book.NumberOfSheets
            End Get
        End Property

        ''' <summary>A sheet by 1-based index or by name.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim sh As ISheet
                If TypeOf Index Is String Then
                    sh = Wb.Book.GetSheet(CStr(Index))
                    If sh Is Nothing Then Throw New COMException("No sheet named " & CStr(Index), &H8002000B)
                Else
                    sh = Wb.Book.GetSheetAt(CInt(Index) - 1)
                End If
                Return New Worksheet(Wb, sh)
            End Get
        End Property

        ''' <summary>Adds an empty sheet before the first one (or before/after the given sheet).</summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            Dim n As Integer = Wb.Book.NumberOfSheets + 1
            While Wb.Book.GetSheet("Sheet" & n) IsNot Nothing
                n += 1
            End While
            Dim sh As ISheet = Wb.Book.CreateSheet("Sheet" & n)
            Wb.Book.SetSheetOrder(sh.SheetName, Position(Before, After, 0))
            Return New Worksheet(Wb, sh)
        End Function

        ''' <summary>Copies every sheet of this workbook before or after a sheet of another workbook. A new
        ''' (still empty) target workbook takes this workbook's file format first.</summary>
        Public Sub Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing)
            Dim target As Worksheet = CType(If(Workbook.IsGiven(Before), Before, After), Worksheet)
            Dim pos As Integer = Position(Before, After, 0)
            If target.Wb IsNot Wb AndAlso target.Wb.IsBlank() AndAlso
               (TypeOf target.Wb.Book Is XSSFWorkbook) <> (TypeOf Wb.Book Is XSSFWorkbook) Then
                target.Wb.Convert(TypeOf Wb.Book Is XSSFWorkbook)
            End If
            Dim sources As New List(Of ISheet)
            For i As Integer = 0 To Wb.Book.NumberOfSheets - 1
                sources.Add(Wb.Book.GetSheetAt(i))
            Next
            For Each s As ISheet In sources
                Workbook.CopySheet(s, target.Wb, s.SheetName, pos)
                pos += 1
            Next
        End Sub

        ''' <summary>0-based insert position from a Before or After sheet.</summary>
        Friend Shared Function Position(Before As Object, After As Object, def As Integer) As Integer
            If Workbook.IsGiven(Before) Then Return CType(Before, Worksheet).Index
            If Workbook.IsGiven(After) Then Return CType(After, Worksheet).Index + 1
            Return def
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Wb As Workbook
        Friend ReadOnly Sheet As ISheet

        Friend Sub New(wb As Workbook, sheet As ISheet)
            Me.Wb = wb
            Me.Sheet = sheet
        End Sub

        ''' <summary>The workbook of the sheet.</summary>
        Public ReadOnly Property Parent As Workbook
            Get
                Return Wb
            End Get
        End Property

        Friend ReadOnly Property Index As Integer
            Get
                Return Wb.Book.GetSheetIndex(Sheet)
            End Get
        End Property

        Public Property Name As String
            Get
                Return Sheet.SheetName
            End Get
            Set(value As String)
                Wb.Book.SetSheetName(Index, value)
            End Set
        End Property

        ''' <summary>The VBA code name where the file has one (.xlsx), else the sheet name.</summary>
        Public ReadOnly Property _CodeName As String
            Get
                Dim x As XSSFSheet = TryCast(Sheet, XSSFSheet)
                If x IsNot Nothing AndAlso x.GetCTWorksheet().sheetPr IsNot Nothing AndAlso
                   Not String.IsNullOrEmpty(x.GetCTWorksheet().sheetPr.codeName) Then Return x.GetCTWorksheet().sheetPr.codeName
                Return Sheet.SheetName
            End Get
        End Property

        Public Sub [Select](Optional Replace As Object = Nothing)
            Wb.Book.SetActiveSheet(Index)
            Wb.Book.SetSelectedTab(Index)
        End Sub

        ''' <summary>Nothing is printed here; the sheet is kept in Application.Printed.</summary>
        Public Sub PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing,
                            Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing,
                            Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing)
            SyncLock Application.Printed
                Application.Printed.Add(Me)
            End SyncLock
            Wb.WriteOutput()
        End Sub

        Public Sub Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing)
            Dim target As Worksheet = CType(If(Workbook.IsGiven(Before), Before, After), Worksheet)
            Workbook.CopySheet(Sheet, target.Wb, Sheet.SheetName, Sheets.Position(Before, After, 0))
        End Sub

        Public Sub Delete()
            Wb.Book.RemoveSheetAt(Index)
        End Sub

        ''' <summary>All cells, or the cell at (RowIndex, ColumnIndex), 1-based.</summary>
        Public ReadOnly Property Cells(Optional RowIndex As Object = Nothing, Optional ColumnIndex As Object = Nothing) As Range
            Get
                If Workbook.IsGiven(RowIndex) Then
                    Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
                End If
                Return New Range(Me, 1, 1, MaxRows, MaxCols)
            End Get
        End Property

        ''' <summary>The range at an address ("B5", "A2:C7", "5:7") or between two cells; setting it sets
        ''' its Value.</summary>
        Public Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Object
            Get
                Dim a As Range = ToRange(Cell1)
                If Not Workbook.IsGiven(Cell2) Then Return a
                Dim b As Range = ToRange(Cell2)
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End Get
            Set(value As Object)
                CType(Range(Cell1, Cell2), Range).Value = value
            End Set
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, MaxCols) With {.IsRows = True}
            End Get
        End Property

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(Sheet)
            End Get
        End Property

        Public ReadOnly Property Shapes As Shapes
            Get
                Return New Shapes()
            End Get
        End Property

        Friend ReadOnly Property MaxRows As Integer
            Get
                Return Wb.Book.SpreadsheetVersion.MaxRows
            End Get
        End Property

        Friend ReadOnly Property MaxCols As Integer
            Get
                Return Wb.Book.SpreadsheetVersion.MaxColumns
            End Get
        End Property

        Private Function ToRange(o As Object) As Range
            If TypeOf o Is Range Then Return CType(o, Range)
            Dim parts() As String = CStr(o).Replace("$", "").ToUpperInvariant().Split(":"c)
            Dim a() As Integer = ParseRef(parts(0))
            Dim b() As Integer = ParseRef(parts(parts.Length - 1))
            Dim rows As Boolean = a(1) = 0
            Return New Range(Me, If(a(0) = 0, 1, a(0)), If(a(1) = 0, 1, a(1)), If(b(0) = 0, MaxRows, b(0)), If(b(1) = 0, MaxCols, b(1))) With {.IsRows = rows}
        End Function

        ''' <summary>"B5" to {5, 2}; "5" to {5, 0}; "B" to {0, 2}.</summary>
        Private Shared Function ParseRef(s As String) As Integer()
            Dim col As Integer = 0
            Dim i As Integer = 0
            While i < s.Length AndAlso Char.IsLetter(s(i))
                col = col * 26 + (AscW(s(i)) - AscW("A"c) + 1)
                i += 1
            End While
            Return {If(i < s.Length, Integer.Parse(s.Substring(i), CultureInfo.InvariantCulture), 0), col}
        End Function
    End Class

    ''' <summary>A block of cells, rows R1..R2 and columns C1..C2 (1-based).</summary>
    Public Class Range
        Friend ReadOnly Ws As Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer
        Friend IsRows As Boolean

        Friend Sub New(ws As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.Ws = ws
            Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
        End Sub

        ''' <summary>Of Rows: the rows "5", "5:7" or 5. Otherwise the cell (RowIndex, ColumnIndex) counted
        ''' from the range's corner.</summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If IsRows AndAlso Not Workbook.IsGiven(ColumnIndex) Then
                    Dim p() As String = CStr(RowIndex).Split(":"c)
                    Return New Range(Ws, R1 + CInt(p(0)) - 1, C1, R1 + CInt(p(p.Length - 1)) - 1, C2) With {.IsRows = True}
                End If
                Dim r As Integer = R1 + CInt(RowIndex) - 1
                Dim c As Integer = C1 + If(Workbook.IsGiven(ColumnIndex), CInt(ColumnIndex), 1) - 1
                Return New Range(Ws, r, c, r, c)
            End Get
            Set(value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ''' <summary>One cell: its value (String, Double, Date, Boolean or Nothing). More cells: a 1-based
        ''' Object(,). Setting: a 2-D array fills the range from its corner; anything else goes in every
        ''' cell. A string becomes a number or a date, as Excel makes it, unless the cell's format is
        ''' text ("@").</summary>
        Public Property Value As Object
            Get
                If R1 = R2 AndAlso C1 = C2 Then Return GetCell(Cell(R1, C1, False))
                Dim rr As Integer = Math.Min(R2, Ws.Sheet.LastRowNum + 1)
                Dim a As Array = Array.CreateInstance(GetType(Object), {R2 - R1 + 1, C2 - C1 + 1}, {1, 1})
                For r As Integer = R1 To rr
                    For c As Integer = C1 To C2
                        a.SetValue(GetCell(Cell(r, c, False)), r - R1 + 1, c - C1 + 1)
                    Next
                Next
                Return a
            End Get
            Set(value As Object)
                Dim a As Array = TryCast(value, Array)
                If a IsNot Nothing AndAlso a.Rank = 2 Then
                    Dim b0 As Integer = a.GetLowerBound(0), b1 As Integer = a.GetLowerBound(1)
                    For r As Integer = R1 To Math.Min(R2, R1 + a.GetLength(0) - 1)
                        For c As Integer = C1 To Math.Min(C2, C1 + a.GetLength(1) - 1)
                            SetCell(Cell(r, c, True), a.GetValue(b0 + r - R1, b1 + c - C1))
                        Next
                    Next
                ElseIf a IsNot Nothing AndAlso a.Rank = 1 Then
                    For c As Integer = C1 To Math.Min(C2, C1 + a.Length - 1)
                        SetCell(Cell(R1, c, True), a.GetValue(a.GetLowerBound(0) + c - C1))
                    Next
                Else
                    For Each cl As ICell In CellList(True)
                        SetCell(cl, value)
                    Next
                End If
            End Set
        End Property

        ''' <summary>The number format of the first cell; setting it formats every cell.</summary>
        Public Property NumberFormat As Object
            Get
                Return Cell(R1, C1, False)?.CellStyle.GetDataFormatString()
            End Get
            Set(value As Object)
                For Each cl As ICell In CellList(True)
                    cl.CellStyle = Ws.Wb.StyleLike(cl.CellStyle, Ws.Wb.Book, CStr(value))
                Next
            End Set
        End Property

        ''' <summary>Position and size in points.</summary>
        Public ReadOnly Property Left As Object
            Get
                Return ColsWidth(1, C1 - 1)
            End Get
        End Property

        Public ReadOnly Property Top As Object
            Get
                Return RowsHeight(1, R1 - 1)
            End Get
        End Property

        Public ReadOnly Property Width As Object
            Get
                Return ColsWidth(C1, C2)
            End Get
        End Property

        Public ReadOnly Property Height As Object
            Get
                Return RowsHeight(R1, R2)
            End Get
        End Property

        ''' <summary>Copies the cells (values and styles) to the Destination range's corner.</summary>
        Public Sub Copy(Optional Destination As Object = Nothing)
            Dim d As Range = CType(Destination, Range)
            Workbook.CopyCells(Ws.Sheet, d.Ws.Wb, d.Ws.Sheet, R1 - 1, Math.Min(R2, Ws.Sheet.LastRowNum + 1) - 1,
                               C1 - 1, Math.Min(C2, Ws.MaxCols) - 1, d.R1 - 1, d.C1 - 1)
        End Sub

        ''' <summary>Deletes the range's rows; the rows below move up.</summary>
        Public Sub Delete(Optional Shift As Object = Nothing)
            Dim last As Integer = Ws.Sheet.LastRowNum
            For r As Integer = R1 - 1 To Math.Min(R2 - 1, last)
                Dim row As IRow = Ws.Sheet.GetRow(r)
                If row IsNot Nothing Then Ws.Sheet.RemoveRow(row)
            Next
            If R2 <= last Then Ws.Sheet.ShiftRows(R2, last, -(R2 - R1 + 1))
        End Sub

        ''' <summary>Inserts as many empty rows as the range has, at its first row.</summary>
        Public Sub Insert(Optional Shift As Object = Nothing, Optional CopyOrigin As Object = Nothing)
            If R1 - 1 <= Ws.Sheet.LastRowNum Then Ws.Sheet.ShiftRows(R1 - 1, Ws.Sheet.LastRowNum, R2 - R1 + 1)
        End Sub

        Public Sub ClearContents()
            For Each cl As ICell In CellList(False)
                cl.SetBlank()
            Next
        End Sub

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders()
            End Get
        End Property

        ''' <summary>The cells of the range; with create False only those that exist, else all of them
        ''' (only the existing ones when the range is whole rows or the whole sheet).</summary>
        Private Function CellList(create As Boolean) As List(Of ICell)
            Dim l As New List(Of ICell)
            If create AndAlso CLng(R2 - R1 + 1) * (C2 - C1 + 1) <= 1000000 Then
                For r As Integer = R1 To R2
                    For c As Integer = C1 To C2
                        l.Add(Cell(r, c, True))
                    Next
                Next
                Return l
            End If
            For r As Integer = R1 To Math.Min(R2, Ws.Sheet.LastRowNum + 1)
                Dim row As IRow = Ws.Sheet.GetRow(r - 1)
                If row Is Nothing Then Continue For
                For Each cl As ICell In row.Cells
                    If cl.ColumnIndex + 1 >= C1 AndAlso cl.ColumnIndex + 1 <= C2 Then l.Add(cl)
                Next
            Next
            Return l
        End Function

        Private Function Cell(r As Integer, c As Integer, create As Boolean) As ICell
            Dim row As IRow = Ws.Sheet.GetRow(r - 1)
            If row Is Nothing Then
                If Not create Then Return Nothing
                row = Ws.Sheet.CreateRow(r - 1)
            End If
            Dim cl As ICell = row.GetCell(c - 1)
            If cl Is Nothing AndAlso create Then
                cl = row.CreateCell(c - 1)
                Dim colStyle As ICellStyle = Ws.Sheet.GetColumnStyle(c - 1)
                If colStyle IsNot Nothing Then cl.CellStyle = colStyle
            End If
            Return cl
        End Function

        ''' <summary>A cell's value; a formula is worked out first, as Excel keeps it up to date.</summary>
        Private Function GetCell(cl As ICell) As Object
            If cl Is Nothing Then Return Nothing
            If cl.CellType = CellType.Formula Then
                Try
                    Dim v As CellValue = Ws.Wb.Book.GetCreationHelper().CreateFormulaEvaluator().Evaluate(cl)
                    Select Case v.CellType
                        Case CellType.Numeric
                            If DateUtil.IsCellDateFormatted(cl) Then Return DateUtil.GetJavaDate(v.NumberValue)
                            Return v.NumberValue
                        Case CellType.String
                            Return v.StringValue
                        Case CellType.Boolean
                            Return v.BooleanValue
                        Case Else
                            Return Nothing
                    End Select
                Catch ex As Exception
                End Try
            End If
            Dim t As CellType = If(cl.CellType = CellType.Formula, cl.CachedFormulaResultType, cl.CellType)
            Select Case t
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cl) Then Return DateUtil.GetJavaDate(cl.NumericCellValue)
                    Return cl.NumericCellValue
                Case CellType.String
                    Return cl.StringCellValue
                Case CellType.Boolean
                    Return cl.BooleanCellValue
                Case Else
                    Return Nothing
            End Select
        End Function

        Private Shared ReadOnly DateForms() As String = {"yyyy/M/d", "yyyy-M-d", "yyyy/M/d H:mm", "yyyy/M/d H:mm:ss", "yyyy-M-d H:mm:ss"}

        Private Sub SetCell(cl As ICell, v As Object)
            If v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                cl.SetBlank()
                Return
            End If
            If TypeOf v Is String Then
                Dim s As String = CStr(v)
                Dim d As Double, dt As Date
                If cl.CellStyle.GetDataFormatString() = "@" Then
                    cl.SetCellValue(s)
                ElseIf Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                    cl.SetCellValue(d)
                ElseIf Date.TryParseExact(s.Trim(), DateForms, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then
                    SetDate(cl, dt)
                Else
                    cl.SetCellValue(s)
                End If
            ElseIf TypeOf v Is Date Then
                SetDate(cl, CDate(v))
            ElseIf TypeOf v Is Boolean Then
                cl.SetCellValue(CBool(v))
            ElseIf IsNumeric(v) AndAlso Not TypeOf v Is Char Then
                cl.SetCellValue(CDbl(v))
            Else
                cl.SetCellValue(v.ToString())
            End If
        End Sub

        ''' <summary>A date; a cell in General format gets a date format, as in Excel.</summary>
        Private Sub SetDate(cl As ICell, dt As Date)
            cl.SetCellValue(dt)
            If cl.CellStyle.DataFormat = 0 Then cl.CellStyle = Ws.Wb.StyleLike(cl.CellStyle, Ws.Wb.Book, If(dt.TimeOfDay.Ticks = 0, "yyyy/m/d", "yyyy/m/d h:mm"))
        End Sub

        Private Function ColsWidth(a As Integer, b As Integer) As Double
            Dim w As Double = 0
            For c As Integer = a To b
                w += Ws.Sheet.GetColumnWidthInPixels(c - 1) * 0.75
            Next
            Return w
        End Function

        Private Function RowsHeight(a As Integer, b As Integer) As Double
            Dim h As Double = 0
            For r As Integer = a To b
                Dim row As IRow = Ws.Sheet.GetRow(r - 1)
                h += If(row IsNot Nothing, row.HeightInPoints, Ws.Sheet.DefaultRowHeightInPoints)
            Next
            Return h
        End Function
    End Class

    Public Class PageSetup
        Private ReadOnly sheet As ISheet

        Friend Sub New(sheet As ISheet)
            Me.sheet = sheet
        End Sub

        Public Property RightFooter As String
            Get
                Return sheet.Footer.Right
            End Get
            Set(value As String)
                sheet.Footer.Right = value
            End Set
        End Property
    End Class

    ''' <summary>Borders of a range. No caller sets them in a job; the values are kept only.</summary>
    Public Class Borders
        Private ReadOnly items As New Dictionary(Of Integer, Border)

        Default Public ReadOnly Property Item(Index As Object) As Border
            Get
                If Not items.ContainsKey(CInt(Index)) Then items(CInt(Index)) = New Border
                Return items(CInt(Index))
            End Get
        End Property
    End Class

    Public Class Border
        Public Property LineStyle As Object
        Public Property Weight As Object
    End Class

    ''' <summary>Pictures of a sheet. No caller adds one in a job; the picture is not placed in the file.</summary>
    Public Class Shapes
        Public Function AddPicture(Filename As String, LinkToFile As Object, SaveWithDocument As Object,
                                   Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Return New Shape()
        End Function
    End Class

    Public Class Shape
        Public Property LockAspectRatio As Object
        Public Property Placement As Object
    End Class

End Namespace
