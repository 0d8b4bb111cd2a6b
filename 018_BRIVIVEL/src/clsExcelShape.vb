' Wraps one Excel picture shape. SetPicture calls the inherited SetShapes with the sheet, releases
' any shape this instance already holds, then adds an embedded picture through the inherited
' Shapes collection, sized to a range. The COM shape is kept in xlShape and pinned by a GCHandle,
' and Dispose releases both, so each instance holds at most one picture.
Option Strict Off
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
''' <summary>
''' 從clsExcelShapes類別衍生，每個Shape(Picture, Line, ...)都有各自的class，
''' 目前有Picture, Line及Textbox，但Textbox有Excel 2003樣式及Excel 2007樣式。
''' </summary>
''' <remarks>Shape只需SetShapes取出Excel的物件給Shapes；
''' Excel 2003樣式的第一個Shape是Listbox，Picture是第二個；
''' Excel 2007樣式的Shape是直接的Picture(不需How use)。
''' 2013-08-28</remarks>
Partial Public Class clsExcelShape
    Inherits clsExcelShapes
    
    ''' <summary>
    ''' Allocated only in SetPicture; IsAllocated tells Dispose whether there is a shape to release.
    ''' </summary>
    Private hWndShape As GCHandle
    Private xlShape As Object  '-- Object type
    

    Public Overrides Sub Dispose()
        
        Dispose(True)
        MyBase.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    Private Overloads Sub Dispose(ByVal disposing As Boolean)

        If Me.hWndShape.IsAllocated Then
            Dim ret As Int32
            If Not Me.hWndShape.Target Is Nothing Then

                Do
                    ' ReleaseComObject returns the remaining reference count, so the loop repeats
                    ' until it reaches 0; a non-COM value yields 0 and ends the loop at once.
                    ret = If(Marshal.IsComObject(Me.xlShape), Marshal.ReleaseComObject(Me.xlShape), 0)
                Loop While ret >= 1

                'Following line are important!!
                'In order to release COM object from RCW(runtime callable wrapper)
                Me.xlShape = Nothing
                If disposing Then Me.hWndShape.Target = Nothing
            End If
            Me.hWndShape.Free()
        End If

    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public ReadOnly Property Shape() As Object
        Get
            Return Me.xlShape
        End Get
    End Property

    ''' <summary>
    ''' 加入picture的方法
    ''' </summary>
    ''' <param name="xlSheet">表格的物件，此物件會有shapes當作父節點，所以就可以依此加入各式</param>
    ''' <param name="xlRange">若要將picture放到表格的指定位置，就要傳入range物件(clsExcelRange)</param>
    ''' <param name="FileName">檔名必須是***存在的***圖片檔，ex: D:\BRIVIVEL\Report\error.JPG</param>
    ''' <remarks>使用格式：
    ''' xlSheet.Shapes.SetPicture(xlSheet, xlSheet.Cells(xx), FileName)</remarks>
    Public Sub SetPicture(ByVal xlSheet As clsExcelSheet, ByVal xlRange As clsExcelRange, ByVal FileName As String)

        Try
            SetShapes(xlSheet)
            ' Releases the previous picture before xlShape and the handle are overwritten, so the
            ' old handle is not left allocated.
            Dispose(True)
            ' LinkToFile false and SaveWithDocument true embed the image in the workbook, placed
            ' at the range's Left and Top and sized to its Width and Height.
            Me.xlShape = CType(Me.Shapes.AddPicture(FileName, MsoTriState.msoFalse, MsoTriState.msoTrue, xlRange.Left, xlRange.Top, xlRange.Width, xlRange.Height), Excel.Shape)
            Me.hWndShape = GCHandle.Alloc(Me.xlShape)
            With xlShape
                ' Without the aspect lock the image stretches to the exact range size, and free
                ' floating keeps it from moving or resizing with the cells.
                .LockAspectRatio = MsoTriState.msoFalse
                .Placement = Excel.XlPlacement.xlFreeFloating
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub
End Class
