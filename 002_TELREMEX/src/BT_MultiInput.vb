' A composite input control that holds a text box, a date editor, a multi-column combo box with a
' name label, and a number editor, and shows only the one chosen by ControlType. Setting
' ControlType switches which editor is visible and then passes the stored CanInput value to the
' editor now in use. Load applies the visibility and the font, FontChanged pushes the font to the
' editors again, and HandleCreated sets the combo's dropdown width when the combo type is active.
' The event handlers send exceptions to the top-level form's ErrorProc, while the private helpers
' rethrow to whoever called them.
Imports System.ComponentModel

Public Class BT_MultiInput

    Public Enum Enum_ControlType
        BT_TextBox = 1
        BT_Date
        BT_MultiComboBox
        BT_Number
    End Enum

    ''' <summary>
    ''' Starts as BT_TextBox, whose value is 1, which matches DefaultValue(1), so the designer
    ''' treats this as the default and does not write it out.
    ''' </summary>
    Private _ControlType As Enum_ControlType = Enum_ControlType.BT_TextBox
    <DefaultValue(1)> _
    <Category("カスタムプロパティ")> _
    <Description("コントロールタイプを取得、設定します。")> _
    <Browsable(True)> _
    Public Property ControlType As Enum_ControlType
        Set(ByVal value As Enum_ControlType)
            _ControlType = value
            ' Visibility must be updated before CanInput is set again. Setting CanInput through
            ' its property sends the stored mode to the editor for the new type. For example, if
            ' CanInput is False and the type changes from TextBox to Date, the date editor is set
            ' to False; the text box keeps whatever it had.
            setControlVisible()
            CanInput = _CanInput
        End Set
        Get
            Return _ControlType
        End Get
    End Property


    ''' <summary>
    ''' These properties expose the inner editors in the property grid. Each setter only replaces
    ''' the field reference. It does not update visibility, font or CanInput; those reach the new
    ''' object only the next time ControlType, CanInput or Font is set, or when Load runs.
    ''' </summary>
    <Category("カスタムプロパティ")> _
    <Description("テキストボックスコントロールを取得、設定します。")> _
    <Browsable(True)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property IN_TextBox As BT_TextBox
        Set(ByVal value As BT_TextBox)
            BT_InputTextBox = value
        End Set
        Get
            Return BT_InputTextBox
        End Get
    End Property

    <Category("カスタムプロパティ")> _
    <Description("日付コントロールを取得、設定します。")> _
    <Browsable(True)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property IN_Date As BT_Date
        Set(ByVal value As BT_Date)
            BT_InputDate = value
        End Set
        Get
            Return BT_InputDate
        End Get
    End Property

    <Category("カスタムプロパティ")> _
    <Description("マルチカラムコンボボックスコントロールを取得、設定します。")> _
    <Browsable(True)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property IN_MultiComboBox As BT_MultiComboBox
        Set(ByVal value As BT_MultiComboBox)
            BT_InputMultiComboBox = value
        End Set
        Get
            Return BT_InputMultiComboBox
        End Get
    End Property


    <Category("カスタムプロパティ")> _
    <Description("コンボ名称ラベルコントロールを取得、設定します。")> _
    <Browsable(True)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property IN_Label As Label
        Set(ByVal value As Label)
            BT_InputLabel = value
        End Set
        Get
            Return BT_InputLabel
        End Get
    End Property

    <Category("カスタムプロパティ")> _
    <Description("数字コントロールを取得、設定します。")> _
    <Browsable(True)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property IN_Number As BT_Number
        Set(ByVal value As BT_Number)
            BT_InputNumber = value
        End Set
        Get
            Return BT_InputNumber
        End Get
    End Property

    ''' <summary>
    ''' Kept separately so the mode can be given again to whichever editor becomes active later. It
    ''' starts as True, which matches DefaultValue(True).
    ''' </summary>
    Private _CanInput As Boolean = True
    <Category("カスタムプロパティ")> _
    <Description("更新、参照モードの切替値を取得、設定します。　True:入力可、False:入力不可")> _
    <Browsable(True)> _
    <DefaultValue(True)> _
    Public Property CanInput As Boolean
        Set(ByVal value As Boolean)
            _CanInput = value
            ' Only the editor chosen at this moment receives the value; changing ControlType later
            ' passes CanInput on to the newly shown editor.
            Select Case _ControlType
                Case Enum_ControlType.BT_TextBox
                    BT_InputTextBox.CanInput = _CanInput
                Case Enum_ControlType.BT_Date
                    BT_InputDate.CanInput = _CanInput
                Case Enum_ControlType.BT_MultiComboBox
                    BT_InputMultiComboBox.CanInput = _CanInput
                Case Enum_ControlType.BT_Number
                    BT_InputNumber.CanInput = _CanInput
            End Select
        End Set
        Get
            Return _CanInput
        End Get
    End Property

    Private Sub BT_MultiInput_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        Try
            ' The dropdown width is set only when the combo type is active at the time the handle
            ' is created. Changing ControlType to the combo type afterwards does not call this
            ' again.
            If _ControlType = Enum_ControlType.BT_MultiComboBox Then
                BT_InputMultiComboBox.setDropDownWidth()
            End If
        Catch ex As Exception
            ' In design mode, or before the control is placed on a form, the exception is silently
            ' swallowed. DirectCast expects the top-level form to be frmBase; any other form makes
            ' the catch block itself throw.
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub BT_MultiInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' ControlType may have been set before the child controls were laid out, so visibility
            ' is applied again here, together with the font.
            setControlVisible()
            setControlFont()
        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Private Sub BT_MultiInput_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FontChanged
        Try
            setControlFont()
        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub


    Private Sub BT_InputMultiComboBox_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_InputMultiComboBox.Resize
        Try
            ' The label's Left is the combo's width plus the label's left margin. For example, a
            ' width of 120 and a margin of 3 give Left 123. This puts the label right after the
            ' combo only when the combo starts at Left 0.
            BT_InputLabel.Left = BT_InputMultiComboBox.Width + BT_InputLabel.Margin.Left
        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each case shows exactly one editor. The label is shown only together with the combo box.
    ''' Errors are rethrown so that the calling event handler reports them.
    ''' </summary>
    Private Sub setControlVisible()
        Try
            Select Case _ControlType
                Case Enum_ControlType.BT_TextBox
                    BT_InputTextBox.Visible = True
                    BT_InputDate.Visible = False
                    BT_InputMultiComboBox.Visible = False
                    BT_InputLabel.Visible = False
                    BT_InputNumber.Visible = False
                Case Enum_ControlType.BT_Date
                    BT_InputTextBox.Visible = False
                    BT_InputDate.Visible = True
                    BT_InputMultiComboBox.Visible = False
                    BT_InputLabel.Visible = False
                    BT_InputNumber.Visible = False
                Case Enum_ControlType.BT_MultiComboBox
                    BT_InputTextBox.Visible = False
                    BT_InputDate.Visible = False
                    BT_InputMultiComboBox.Visible = True
                    BT_InputLabel.Visible = True
                    BT_InputNumber.Visible = False
                Case Enum_ControlType.BT_Number
                    BT_InputTextBox.Visible = False
                    BT_InputDate.Visible = False
                    BT_InputMultiComboBox.Visible = False
                    BT_InputLabel.Visible = False
                    BT_InputNumber.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub setControlFont()
        Try
            '複合入力コントロールのフォントNULL（空）クリア
            BT_InputTextBox.Font = Nothing
            ' Every editor's Font is reset to Nothing first, and then all of them are given this
            ' control's Font in the same order.
            BT_InputDate.Font = Nothing
            BT_InputMultiComboBox.Font = Nothing
            BT_InputLabel.Font = Nothing
            BT_InputNumber.Font = Nothing
            '複合入力コントロールのフォントを複合入力コントロールへ設定
            BT_InputTextBox.Font = Me.Font
            BT_InputDate.Font = Me.Font
            BT_InputMultiComboBox.Font = Me.Font
            BT_InputLabel.Font = Me.Font
            BT_InputNumber.Font = Me.Font

            ' Sets the combo's selection length to 0 after the font is reapplied, so that no text
            ' in it stays highlighted.
            BT_InputMultiComboBox.SelectionLength = 0

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
