' Declares the controls of a Windows form that derives from MSR.MSR000C020: radio buttons, labels,
' panels, picture boxes and a TELREMEX.BT_Number field, all as WithEvents fields so Handles
' clauses can bind their events. The constructor builds the form through InitializeComponent, and
' Dispose releases the designer's component container before the base form cleans up.
Option Strict Off
Imports XCM.BaseClass
Imports XCM.MainFrame
Imports MRP.MRPGlobal
Imports MSR.MSRGlobal
Imports XCM.CtlGlobals
Imports BRIVIVEL.SharedProcedure

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C120
    Inherits MSR.MSR000C020

#Region "Declarations"

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until a member assigns or ReDims it; code
    ''' reading it must allow for Nothing.
    ''' </summary>
    Private aryBitmap() As Bitmap

#End Region

#Region "Constructor and Destructor"

    ''' <summary>
    ''' InitializeComponent must run before any of the control fields below are used, since they are
    ''' Nothing until it does.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    'Diese Methode überschreibt den Löschvorgang der Form.
    'Wird vom Windows Form-Designer benötigt.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where other managed objects
        ' must not be touched, so the container is disposed only on an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the inherited form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rdo074MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo073MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo072MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo071MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl069MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents lbl075MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents lbl078MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents lbl077MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents num076MSR010C120 As TELREMEX.BT_Number
    Friend WithEvents lbl079MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents pic003MSR010C120 As System.Windows.Forms.PictureBox
    Friend WithEvents pic036MSR010C120 As System.Windows.Forms.PictureBox
    Friend WithEvents pic049MSR010C120 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms makes radio buttons mutually exclusive within their parent container, so the
    ''' panel each rdo control sits in decides which buttons clear each other.
    ''' </summary>
    Friend WithEvents pnl084MSR010C120 As System.Windows.Forms.Panel
    Friend WithEvents rdo087MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo086MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo085MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl083MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents lbl088MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents lbl093MSR010C120 As System.Windows.Forms.Label
    Friend WithEvents pnl089MSR010C120 As System.Windows.Forms.Panel
    Friend WithEvents rdo092MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo091MSR010C120 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo090MSR010C120 As System.Windows.Forms.RadioButton

End Class
