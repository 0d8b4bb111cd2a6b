' Designer-generated half of a form class that derives from MSR000F010 and declares its panels,
' BT_CheckBox and BT_MultiComboBox controls, buttons, and PowerPacks line shapes. Each is a Friend
' WithEvents field, so event handlers in the same class can attach with Handles clauses. Disposal
' goes through the components container first and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR020F010
    Inherits MSR000F010

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents rebinds any Handles-clause handlers each time the field is assigned a new
    ''' control, so replacing these fields at run time keeps event wiring intact.
    ''' </summary>
    Friend WithEvents pnl077MSR020F010 As System.Windows.Forms.Panel
    Friend WithEvents chk089MSR020F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk082MSR020F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk081MSR020F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk080MSR020F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk079MSR020F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk078MSR020F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn088MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents btn087MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents btn086MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents btn085MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents btn084MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents btn083MSR020F010 As System.Windows.Forms.Button
    ''' <summary>
    ''' PowerPacks LineShape objects cannot sit directly in a control collection; they are drawn
    ''' inside a ShapeContainer, so the lin fields below depend on this container being in the form.
    ''' </summary>
    Friend WithEvents sha000MSR020F010 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lin075MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin074MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin073MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin072MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin071MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin070MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin068MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin069MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btn067MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents pnl065MSR020F010 As System.Windows.Forms.Panel
    Friend WithEvents btn062MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents cmb061MSR020F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn063MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents btn064MSR020F010 As System.Windows.Forms.Button
    Friend WithEvents pnl059MSR020F010 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The order of these field declarations has no effect on layout, z-order or tab order; those
    ''' follow the order controls are added and their property settings.
    ''' </summary>
    Friend WithEvents lin0100MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin099MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin098MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin097MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin096MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin095MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin094MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin093MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin092MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin090MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lin091MSR020F010 As Microsoft.VisualBasic.PowerPacks.LineShape

    'Form 固有変数
    ''' <summary>
    ''' An Integer field starts at 0, so SearchNo reads 0 until it is assigned. The LastValueCtl
    ''' array above stays Nothing until it is sized, and indexing it before then throws.
    ''' </summary>
    Private SearchNo As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (finalizer path) managed objects must not be touched, so the
        ' container is released only on an explicit Dispose; AndAlso skips the call when no
        ' container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and whether or not components exists, so MSR000F010 and
        ' the Form chain still free their own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
