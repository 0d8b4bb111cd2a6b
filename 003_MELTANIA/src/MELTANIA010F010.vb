' Partial Windows Forms class for a data-entry form (its header reads "general information
' input"), holding the designer-generated setup and the form's declarations. The constructor
' builds the controls, and Dispose releases the component container before the base form. It
' declares eight masked text boxes, ten check boxes, labels, a button, a panel and a picture box
' as WithEvents fields, so Handles clauses can bind their events. It also declares user32 imports
' for the window menu, helper-object fields, check-box lookup tables and two keyboard message
' constants.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MELTANIA010F010
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------------------------------------------
    ' 機能      : 全般情報入力　処理
    '
    ' 返り値    : なし
    '
    ' 備考      : なし
    '------------------------------------------------------------------------------------------------------------------------------
#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' The base Form constructor runs first, then InitializeComponent sets up the controls declared
    ''' below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so the component container is left
        ' alone on the finalizer path.
        If disposing Then
            ' The check avoids a NullReferenceException when no designer component was ever added
            ' to the container.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Called on both paths so the base form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The masked text box names are numbered 016 to 051 in steps of 5.
    ''' </summary>
    Friend WithEvents msk051MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk046MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk041MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk036MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk031MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk026MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk021MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk016MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' The check box names are numbered 014 to 059 in steps of 5, though they are not declared in
    ''' that order.
    ''' </summary>
    Friend WithEvents chk059MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk054MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk049MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk039MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk044MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk034MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk029MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk019MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk024MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk014MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents txt009MELTANIA010F010 As System.Windows.Forms.TextBox
    Friend WithEvents lbl008MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl012MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl011MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents btn010MELTANIA010F010 As System.Windows.Forms.Button
    Friend WithEvents lbl062MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl057MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl052MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl047MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl042MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl037MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl032MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl027MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl022MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl017MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents pnl001MELTANIA010F010 As System.Windows.Forms.Panel
    Friend WithEvents pct003MELTANIA010F010 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl002MELTANIA010F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' Win32 GetSystemMenu with bRevert set to zero returns a modifiable handle to the window's
    ''' system menu; a nonzero value resets the menu instead.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("USER32.DLL", EntryPoint:="GetSystemMenu")> _
    Private Shared Function GetSystemMenu(ByVal hWnd As IntPtr, ByVal bRevert As Integer) As IntPtr
    End Function

    ''' <summary>
    ''' Win32 RemoveMenu deletes an item from that menu; wFlags decides whether nPosition is a
    ''' command ID or a zero-based position.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("USER32.DLL", EntryPoint:="RemoveMenu")> _
    Private Shared Function RemoveMenu(ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    End Function
#End Region

#Region "変数の定義"
    ''' <summary>
    ''' These helper objects start as Nothing and must be assigned before any member is called on
    ''' them.
    ''' </summary>
    Private cliCom As clsMELTANIACom = Nothing
    Private cliMELTANIA010F010 As clsMELTANIA010F010 = Nothing
    Private cliLicConfig As clsLicConfig = Nothing

    Private chkCtl() As System.Windows.Forms.CheckBox = Nothing
    ''' <summary>
    ''' Hashtable keys and values are untyped, so each lookup returns Object and needs a cast.
    ''' </summary>
    Private chkCtl_PrdNo As Hashtable = Nothing
    Private chkCtl_ReqAct As Hashtable = Nothing

#End Region

#Region "定数の定義"
    ''' <summary>
    ''' Win32 WM_KEYDOWN (&amp;H100) is sent for ordinary key presses, while WM_SYSKEYDOWN
    ''' (&amp;H104) is sent for F10 and keys held with Alt.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104
#End Region

End Class
