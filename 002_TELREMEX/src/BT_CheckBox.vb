' A check box that switches a set of other controls, named in LinkControls, on or off to match its
' own checked state, and can be made read-only to the user through CanInput. When the control is
' created, OnCreateControl calls setLinkEnabled so the linked controls start in the right state.
' On each check change, OnCheckedChanged calls setLinkEnabled and then setLinkFocus, which moves
' focus to the first linked control when the box becomes checked. Each name is looked up first
' under the parent and then across the whole top-level form. Errors from both helpers are rethrown
' and reported through the form's ErrorProc.
Option Explicit On

Public Class BT_CheckBox
    Inherits CheckBox
    ''' <summary>
    ''' Control names matched by Control.Name; starts empty so both helpers do nothing until it is
    ''' set, and it must not be set to Nothing because the For Each in setLinkEnabled would then
    ''' throw.
    ''' </summary>
    Private _linkcontrols() As String = New String() {}
    Private _caninput As Boolean = True
    Private _comment As String = Nothing

    <System.ComponentModel.Description("チェックボックスチェック時に有効／無効にするコントロールを指定します")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    Public Property LinkControls() As String()
        Get
            Return _linkcontrols
        End Get
        Set(ByVal value As String())
            _linkcontrols = value
        End Set
    End Property

    <System.ComponentModel.Description("True:入力可，False:入力不可")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            _caninput = value
            ' At design time only the value is stored, so the box stays clickable in the designer;
            ' at run time AutoCheck off means clicks no longer flip Checked, though code still
            ' can, and TabStop off drops it from the tab order.
            If Not Me.DesignMode Then
                If _caninput Then
                    Me.AutoCheck = True
                    Me.TabStop = True
                Else
                    Me.AutoCheck = False
                    Me.TabStop = False
                End If
            End If
        End Set
    End Property


    <System.ComponentModel.DefaultValue(CStr(Nothing))> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("項目説明")> _
    Public Property [Comment]() As String
        Get
            Return _comment
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property
    ''' <summary>
    ''' Sets Enabled = Checked on each named control, so with LinkControls {"txtA","txtB"}
    ''' unchecking disables both; empty names and names found nowhere are skipped.
    ''' </summary>
    Private Sub setLinkEnabled()
        ' The log call casts the top-level control to frmBase, so the box must sit on a
        ' frmBase-derived form once it is hosted.
        If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
            CType(TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setLinkEnabled", "リンクコントロールの有効／無効を設定 Start")
        End If
        Try
            Dim cln() As Control
            For Each ctlname As String In _linkcontrols
                If Not String.IsNullOrEmpty(ctlname) Then
                    ' Searching the parent first lets a nearby control win over a same-named one
                    ' elsewhere on the form; Find(…, True) searches all descendants and only the
                    ' first match is used.
                    cln = Me.Parent.Controls.Find(ctlname, True)
                    If cln.Length > 0 Then
                        cln(0).Enabled = Me.Checked
                    Else
                        cln = Me.TopLevelControl.Controls.Find(ctlname, True)
                        If cln.Length > 0 Then
                            cln(0).Enabled = Me.Checked
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub setLinkFocus()
        If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
            CType(TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setLinkFocus", "リンクコントロールへフォーカス移動 Start")
        End If
        Try
            ' Focus cannot be given before the window handle exists, so an early change of
            ' Checked, such as during form setup, moves no focus.
            If Not Me.IsHandleCreated Then Exit Sub
            Dim cln() As Control
            If Me.Checked Then
                ' Only the first name is tried, so an empty first entry means no focus move even
                ' when later names are valid.
                If _linkcontrols.GetLength(0) > 0 Then
                    If Not String.IsNullOrEmpty(_linkcontrols(0)) Then
                        cln = Me.Parent.Controls.Find(_linkcontrols(0), True)
                        If cln.Length > 0 Then
                            clsMisc.setParentTabSel(cln(0))
                            cln(0).Focus()
                        Else
                            cln = Me.TopLevelControl.Controls.Find(_linkcontrols(0), True)
                            If cln.Length > 0 Then
                                clsMisc.setParentTabSel(cln(0))
                                cln(0).Focus()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Base handlers run first, then linked controls are enabled, then focus moves; a control that
    ''' is still disabled cannot take focus, so the two calls must stay in this order.
    ''' </summary>
    Protected Overrides Sub OnCheckedChanged(ByVal e As System.EventArgs)
        If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
            CType(TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnCheckedChanged", "チェックボックスチェック処理 Start")
        End If
        Try
            MyBase.OnCheckedChanged(e)

            setLinkEnabled()

            setLinkFocus()
        Catch ex As Exception
            ' When the box is not on a form, the exception is dropped rather than reported.
            If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
                CType(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Applies the initial enabled state from Checked without moving focus; in the designer nothing
    ''' is disabled.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
            CType(TopLevelControl, frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "OnCreateControl", "リンクコントロールの有効／無効設定 Start")
        End If
        Try
            MyBase.OnCreateControl()

            If Not Me.DesignMode Then setLinkEnabled()
        Catch ex As Exception
            If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
                CType(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub
End Class
