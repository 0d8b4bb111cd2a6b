' A user control that offers four radio buttons for choosing how a search string is matched:
' prefix, backward, broad or exact. MatchingCriteria converts between the checked button and
' Enum_MatchingCriteria. CanInput can lock the buttons so the user cannot change them, while code
' can still read and set the value. When a button becomes checked, one shared handler moves focus
' to the control named by LinkNextFocusControl and then raises SelectChanged. Logging and error
' reporting go through the top-level form cast to frmBase, so the hosting form is expected to
' derive from it.
Imports System.ComponentModel
Public Class BT_Like
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' NoSelected stands for the state where none of the four buttons is checked. The other members
    ''' map one to one onto rdo002 through rdo005 in that order.
    ''' </summary>
    Public Enum Enum_MatchingCriteria
        NoSelected
        PrefixMatch
        BackwardMatch
        BroadMatch
        ExactMatch
    End Enum

    Private _caninput As Boolean = True
    Private _comment As String = Nothing

    Private _linknextfocuscontrol As String = Nothing

    ''' <summary>
    ''' The property is hidden from the property grid. Its DefaultValue of PrefixMatch matches the
    ''' value the constructor assigns.
    ''' </summary>
    <Description("一致条件 PrefixMatch:前方一致,BackwardMatch:後方一致,BroadMatch:部分一致,ExactMatch:完全一致,NoSelected:未選択")> _
    <Category("カスタムプロパティ")> _
    <DefaultValue(GetType(Enum_MatchingCriteria), "PrefixMatch")> _
    <System.ComponentModel.Browsable(False)> _
    Public Property MatchingCriteria As Enum_MatchingCriteria
        Get
            ' The buttons are tested in order from 002 to 005, and the first checked one decides
            ' the result. If none is checked, the result is NoSelected.
            Select Case True
                Case rdo002BT_LIKE.Checked : Return Enum_MatchingCriteria.PrefixMatch
                Case rdo003BT_LIKE.Checked : Return Enum_MatchingCriteria.BackwardMatch
                Case rdo004BT_LIKE.Checked : Return Enum_MatchingCriteria.BroadMatch
                Case rdo005BT_LIKE.Checked : Return Enum_MatchingCriteria.ExactMatch
                Case Else : Return Enum_MatchingCriteria.NoSelected
            End Select
        End Get
        Set(ByVal value As Enum_MatchingCriteria)
            ' Every button is set explicitly rather than relying on radio-group behaviour. A radio
            ' button only clears its siblings itself while AutoCheck is on, and CanInput may have
            ' turned AutoCheck off. Each assignment can fire CheckedChanged, but only the button
            ' turned on passes the Checked filter in the handler. A value outside the enum leaves
            ' the buttons unchanged.
            Select Case value
                Case Enum_MatchingCriteria.NoSelected
                    rdo002BT_LIKE.Checked = False
                    rdo003BT_LIKE.Checked = False
                    rdo004BT_LIKE.Checked = False
                    rdo005BT_LIKE.Checked = False
                Case Enum_MatchingCriteria.PrefixMatch
                    rdo002BT_LIKE.Checked = True
                    rdo003BT_LIKE.Checked = False
                    rdo004BT_LIKE.Checked = False
                    rdo005BT_LIKE.Checked = False
                Case Enum_MatchingCriteria.BackwardMatch
                    rdo002BT_LIKE.Checked = False
                    rdo003BT_LIKE.Checked = True
                    rdo004BT_LIKE.Checked = False
                    rdo005BT_LIKE.Checked = False
                Case Enum_MatchingCriteria.BroadMatch
                    rdo002BT_LIKE.Checked = False
                    rdo003BT_LIKE.Checked = False
                    rdo004BT_LIKE.Checked = True
                    rdo005BT_LIKE.Checked = False
                Case Enum_MatchingCriteria.ExactMatch
                    rdo002BT_LIKE.Checked = False
                    rdo003BT_LIKE.Checked = False
                    rdo004BT_LIKE.Checked = False
                    rdo005BT_LIKE.Checked = True
            End Select
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("True:入力可，False:入力不可")> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            _caninput = value
            ' In the designer only the field is stored, so the buttons stay clickable while the
            ' form is being laid out.
            If Not Me.DesignMode Then
                ' With AutoCheck off, clicks no longer toggle the buttons, and TabStop off removes
                ' them from the tab order. The value stays visible and can still be changed
                ' through MatchingCriteria.
                If _caninput Then
                    rdo002BT_LIKE.AutoCheck = True
                    rdo003BT_LIKE.AutoCheck = True
                    rdo004BT_LIKE.AutoCheck = True
                    rdo005BT_LIKE.AutoCheck = True
                    rdo002BT_LIKE.TabStop = True
                    rdo003BT_LIKE.TabStop = True
                    rdo004BT_LIKE.TabStop = True
                    rdo005BT_LIKE.TabStop = True
                Else
                    rdo002BT_LIKE.AutoCheck = False
                    rdo003BT_LIKE.AutoCheck = False
                    rdo004BT_LIKE.AutoCheck = False
                    rdo005BT_LIKE.AutoCheck = False
                    rdo002BT_LIKE.TabStop = False
                    rdo003BT_LIKE.TabStop = False
                    rdo004BT_LIKE.TabStop = False
                    rdo005BT_LIKE.TabStop = False
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Description("項目説明")> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(GetType(String), Nothing)> _
    <System.ComponentModel.Browsable(True)> _
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("選択変更後、自動選択するコントロールを指定します。")> _
    <System.ComponentModel.DefaultValue(GetType(String), Nothing)> _
    Public Property LinkNextFocusControl As String
        Get
            Return _linknextfocuscontrol
        End Get
        Set(value As String)
            _linknextfocuscontrol = value
        End Set
    End Property
    ''' <summary>
    ''' The named control is first searched for recursively among the parent's children, then across
    ''' the whole top-level form. The first match is selected and focused. For example, with
    ''' "txtCode", a textbox nested in a panel beside this control is found on the first search.
    ''' Nothing happens if this control is hidden, disabled, locked, disposed, in design mode,
    ''' unparented, or has no name set.
    ''' </summary>
    Private Sub setLinkNextFocusControl()
        Try
            If Not Visible _
                OrElse Not Enabled _
                OrElse Not CanInput _
                OrElse Me.IsDisposed _
                OrElse Me.DesignMode _
                OrElse Parent Is Nothing _
                OrElse String.IsNullOrEmpty(_linknextfocuscontrol) Then Exit Sub

            Dim ctr() As Control = Parent.Controls.Find(_linknextfocuscontrol, True)
            If ctr.Length > 0 Then
                ctr(0).Select()
                ctr(0).Focus()
            Else
                If TopLevelControl IsNot Nothing Then
                    ctr = TopLevelControl.Controls.Find(_linknextfocuscontrol, True)
                    If ctr.Length > 0 Then
                        ctr(0).Select()
                        ctr(0).Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is passed back to the CheckedChanged handler, which reports it through
            ' ErrorProc.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised with the newly checked RadioButton as Sender, after any focus move.
    ''' </summary>
    Public Event SelectChanged(ByVal Sender As Object, ByVal e As System.EventArgs)

    Private Sub rdo002BT_LIKE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles rdo002BT_LIKE.CheckedChanged, rdo003BT_LIKE.CheckedChanged, rdo004BT_LIKE.CheckedChanged, rdo005BT_LIKE.CheckedChanged
        If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "rdo002BT_LIKE_CheckedChanged", "ラジオボタン変更時 Start")
        End If
        Try
            ' CheckedChanged fires both for the button being cleared and for the one being
            ' checked. Filtering on Checked makes the focus move and SelectChanged happen once per
            ' selection change. The filter also applies when the change comes from the
            ' MatchingCriteria setter.
            If Not Me.DesignMode AndAlso DirectCast(sender, System.Windows.Forms.RadioButton).Checked Then

                '選択変更後、自動選択するコントロール
                setLinkNextFocusControl()

                RaiseEvent SelectChanged(sender, e)
            End If
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marks every key reported through OnAllowKeyDown by the four buttons as handled.
    ''' </summary>
    Private Sub rdo002BT_LIKE_OnAllowKeyDown(ByVal kevent As System.Windows.Forms.KeyEventArgs) _
     Handles rdo002BT_LIKE.OnAllowKeyDown, rdo003BT_LIKE.OnAllowKeyDown, rdo004BT_LIKE.OnAllowKeyDown, rdo005BT_LIKE.OnAllowKeyDown
        If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "rdo002BT_LIKE_CheckedChanged", "ラジオボタン変更時 Start")
        End If
        Try
            kevent.Handled = True
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The default is set after InitializeComponent, so the buttons already exist. At this point
    ''' there is no parent or top-level form, so no log is written and setLinkNextFocusControl exits
    ''' early. SelectChanged is raised before any outside handler can have subscribed.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        MatchingCriteria = Enum_MatchingCriteria.PrefixMatch


    End Sub
End Class
