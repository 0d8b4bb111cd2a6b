' A DataGridView with double buffering switched on, a HeadSort flag that is cleared whenever a
' bound DataTable has no rows, and nested column and cell types that draw an image button. The
' column fixes a 24-pixel width and uses the image-button cell as its template, pushing its
' ImageIdx into that template so the grid's cloned cells carry it. The cell paints a 24-pixel
' button centred in its bounds with a 16-pixel image from clsSysMst.haIcon, drawn disabled,
' pressed or normal. DataSource and DefaultCellStyle are shadowed to handle Mono's grid; being
' Shadows, they take effect only when the grid is accessed through a BT_DataGridView reference.
Option Explicit On
Imports System.ComponentModel

Public Class BT_DataGridView
    Inherits DataGridView
    ''' <summary>
    ''' Nothing in this class sets this flag True; both OnRowsRemoved and OnDataSourceChanged only
    ''' clear it.
    ''' </summary>
    Private _headSort As Boolean = False

    Public Class DataGridViewImageButtonColumn
        Inherits System.Windows.Forms.DataGridViewButtonColumn
        Private _imageidx As clsBmp.Enum_BmpType = clsBmp.Enum_BmpType.OpenFolder

        Public Sub New()
            ' Matches the cell's 24-pixel button so the button fills the column.
            Me.Width = 24
            Me.CellTemplate = New DataGridViewImageButtonCell
        End Sub

        <Description("イメージ種別設定")> _
        <Browsable(True)> _
        <Category("カスタムプロパティ")> _
        <DefaultValue(0)> _
        Public Property ImageIdx() As clsBmp.Enum_BmpType
            Get
                Return _imageidx
            End Get
            Set(ByVal value As clsBmp.Enum_BmpType)
                _imageidx = value
                ' The constructor installs a DataGridViewImageButtonCell as the template;
                ' assigning another cell type as CellTemplate would make this CType throw.
                Dim buttonColumnTemplate As DataGridViewImageButtonCell = CType(Me.CellTemplate, DataGridViewImageButtonCell)
                ' New cells are cloned from the template, so this reaches rows added afterwards;
                ' cells that already exist keep their previous ImageIdx.
                buttonColumnTemplate.ImageIdx = value
                Dim classBmp As New clsBmp
                Dim img As Bitmap
                Try
                    img = classBmp.getBmp(value)
                Catch ex As Exception
                Finally
                    classBmp = Nothing
                    img = Nothing
                End Try
            End Set
        End Property

        Public Overrides Function Clone() As Object
            Try
                ' MyBase.Clone builds a copy of the same runtime type with the base column
                ' settings, and ImageIdx is copied by hand because the base knows nothing of it;
                ' any failure makes Clone return Nothing.
                Dim dataCopy As DataGridViewImageButtonColumn = CType(MyBase.Clone, DataGridViewImageButtonColumn)
                dataCopy.ImageIdx = Me._imageidx
                Return dataCopy
            Catch ex As Exception
            End Try
            Clone = Nothing
        End Function
    End Class

    Public Class DataGridViewImageButtonCell
        Inherits DataGridViewButtonCell
        ''' <summary>
        ''' Pixel sides of the square image (16) and button (24) drawn inside the cell.
        ''' </summary>
        Private Const CST_IMAGE_LENGTH = 16
        Private Const CST_BUTTON_LENGTH = 24
        Private _imageidx As clsBmp.Enum_BmpType = clsBmp.Enum_BmpType.OpenFolder
        Private _Enabled As Boolean = True
        Public Sub New()
        End Sub

        <Description("イメージ種別設定")> _
        <Browsable(True)> _
        <Category("カスタムプロパティ")> _
        <DefaultValue(0)> _
        Public Property ImageIdx() As clsBmp.Enum_BmpType
            Get
                Return _imageidx
            End Get
            Set(ByVal value As clsBmp.Enum_BmpType)
                _imageidx = value
            End Set
        End Property

        <Description("使用可／不可を設定、取得します。")> _
        <Browsable(True)> _
        <Category("カスタムプロパティ")> _
        <DefaultValue(True)> _
        Public Property Enabled() As Boolean
            Get
                Return _Enabled
            End Get
            Set(ByVal Value As Boolean)
                _Enabled = Value
                If Me.DataGridView IsNot Nothing Then
                    ' Repaints the cell straight away so the disabled look appears; a cell not yet
                    ' in a grid just stores the value.
                    Me.DataGridView.InvalidateCell(Me)
                End If
            End Set
        End Property

        Public Overrides Function Clone() As Object
            Try
                Dim dataCopy As DataGridViewImageButtonCell = CType(MyBase.Clone, DataGridViewImageButtonCell)
                dataCopy.ImageIdx = Me._imageidx
                ' Assigned to the field rather than the property, so the copy requests no repaint.
                dataCopy._Enabled = Me._Enabled
                Return dataCopy
            Catch ex As Exception
            End Try
            Clone = Nothing
        End Function

        ''' <summary>
        ''' With ImageIdx None nothing at all is drawn, not even the background or border.
        ''' </summary>
        Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal paintRowIndex As Integer, ByVal elementState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)
            If _imageidx <> clsBmp.Enum_BmpType.None Then
                Dim rImage As Rectangle
                rImage = cellBounds
                ' Inflate by a negative half-difference centres a 16×16 box: a 100×22 cell gives
                ' (-42,-3), leaving 16×16; Int floors, so a 25-wide cell gives -5 on each side and
                ' a 15-wide image.
                rImage.Inflate(CInt(Int((CST_IMAGE_LENGTH - cellBounds.Width) / 2)), CInt(Int((CST_IMAGE_LENGTH - cellBounds.Height) / 2)))
                Dim rButton As Rectangle
                rButton = cellBounds
                ' Same centring for the 24×24 button; a 22-high cell gives +1 each way, so the
                ' button extends one pixel above and below the cell.
                rButton.Inflate(CInt(Int((CST_BUTTON_LENGTH - cellBounds.Width) / 2)), CInt(Int((CST_BUTTON_LENGTH - cellBounds.Height) / 2)))

                ' Background and border are painted before the button so the area around the
                ' button shows the cell's own back color.
                Using backBrush As New SolidBrush(cellStyle.BackColor)
                    graphics.FillRectangle(backBrush, cellBounds)
                End Using
                PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
                If _Enabled = False Then
                    ' haIcon is indexed by the ImageIdx enum value and cast to Image for the
                    ' button face.
                    ButtonRenderer.DrawButton(graphics, rButton, CType(TELREMEX.clsSysMst.haIcon(Me.ImageIdx), Image), rImage, False, VisualStyles.PushButtonState.Disabled)
                Else
                    ' Pressed only while the left button is held and this is the current cell;
                    ' with no current cell the button paints as normal.
                    If Control.MouseButtons = Windows.Forms.MouseButtons.Left AndAlso _
                           Me.DataGridView.CurrentCell IsNot Nothing AndAlso _
                           Me.RowIndex = Me.DataGridView.CurrentCell.RowIndex AndAlso _
                           Me.ColumnIndex = Me.DataGridView.CurrentCell.ColumnIndex Then
                        ButtonRenderer.DrawButton(graphics, rButton, CType(TELREMEX.clsSysMst.haIcon(Me.ImageIdx), Image), rImage, False, VisualStyles.PushButtonState.Pressed)
                    Else
                        ButtonRenderer.DrawButton(graphics, rButton, CType(TELREMEX.clsSysMst.haIcon(Me.ImageIdx), Image), rImage, False, VisualStyles.PushButtonState.Normal)
                    End If
                End If
            End If
        End Sub
    End Class

    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("ソート中")> _
    <System.ComponentModel.DefaultValue(0)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property HeadSort() As Boolean
        Get
            Return _headSort
        End Get
        Set(ByVal value As Boolean)
            _headSort = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' DoubleBuffered is non-public, so it is set through reflection; double buffering cuts
        ' flicker while many cells repaint.
        Dim TGT As Type = GetType(DataGridView)
        Dim p As System.Reflection.PropertyInfo = TGT.GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        p.SetValue(Me, True, Nothing)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    ''' <summary>
    ''' Example: deleting the last row of a bound DataTable clears HeadSort; a source that is not a
    ''' DataTable, such as a DataView, leaves the flag as it is.
    ''' </summary>
    Protected Overrides Sub OnRowsRemoved(ByVal e As DataGridViewRowsRemovedEventArgs)
        MyBase.OnRowsRemoved(e)
        Try
            If Not Me.DataSource Is Nothing AndAlso TypeOf Me.DataSource Is DataTable Then
                If CType(Me.DataSource, DataTable).Rows.Count = 0 Then
                    HeadSort = False
                End If
            End If
        Catch ex As Exception
            ' The cast needs a frmBase top-level form; otherwise the catch block itself throws.
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The bound source. Mono's DataGridView does not map its columns again when the bound table gains
    ''' columns (a table bound empty, then filled); there, setting the same table again binds it anew.
    ''' Mono also keeps the current cell on a row the bound table has cleared, and unbinding then leaves
    ''' that row and fails; there, a current cell past the rows is dropped first.
    ''' </summary>
    Public Shadows Property DataSource As Object
        Get
            Return MyBase.DataSource
        End Get
        Set(value As Object)
            ' Mono is detected by its runtime type and is the only runtime whose private fields
            ' are written here; for example, a current cell on row 5 after the table is cleared to
            ' 0 rows (5 >= 0) is reset to (-1,-1), while no current cell (Y = -1) is left alone.
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso CurrentCellAddress.Y >= Rows.Count Then
                GetType(DataGridView).GetField("currentCellAddress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Me, New Point(-1, -1))
                GetType(DataGridView).GetField("currentCell", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Me, Nothing)
            End If
            ' Setting Nothing first forces Mono to bind the same table afresh; a different or
            ' Nothing value goes straight through.
            If value IsNot Nothing AndAlso value Is MyBase.DataSource AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then MyBase.DataSource = Nothing
            MyBase.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' The grid's default cell style. A style given without a font takes the grid's font, as .NET's grid
    ''' fills it in when it reads the style; Mono's leaves it empty and then fails to paint the cells.
    ''' </summary>
    Public Shadows Property DefaultCellStyle As DataGridViewCellStyle
        Get
            Return MyBase.DefaultCellStyle
        End Get
        Set(value As DataGridViewCellStyle)
            ' The grid's current Font is written into the caller's style object, so a later change
            ' of the grid's font does not reach this style.
            If value IsNot Nothing AndAlso value.Font Is Nothing Then value.Font = Font
            MyBase.DefaultCellStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Also catches a table that is already empty when it is bound; setting DataSource to Nothing
    ''' leaves HeadSort unchanged.
    ''' </summary>
    Protected Overrides Sub OnDataSourceChanged(ByVal e As System.EventArgs)
        MyBase.OnDataSourceChanged(e)
        Try
            If Not Me.DataSource Is Nothing AndAlso TypeOf Me.DataSource Is DataTable Then
                If CType(Me.DataSource, DataTable).Rows.Count = 0 Then
                    HeadSort = False
                End If
            End If
        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

End Class
