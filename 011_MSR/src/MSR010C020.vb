' Holds the designer-side half of a Windows Forms class that extends MSR.MSR000C020, declaring
' references to its labels, check boxes, date fields, multi-selection combo boxes, text boxes,
' buttons and one tab page. Each control field is declared WithEvents, so handlers written in the
' other part of this partial class can subscribe to them through Handles clauses, and those
' handlers are rewired whenever a field is reassigned. Two private fields at the end keep
' references to BRIVIVEL objects for the class's own code.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C020
    Inherits MSR.MSR000C020

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope makes these controls reachable from any code in the same assembly, not only
    ''' this class, so renaming or removing one breaks any Handles clause or outside reference that
    ''' names it.
    ''' </summary>
    Friend WithEvents lbl551MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents chk549MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents dte548MSR010C020 As TELREMEX.BT_Date
    Friend WithEvents dte546MSR010C020 As TELREMEX.BT_Date
    Friend WithEvents lbl547MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents chk545MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents dte544MSR010C020 As TELREMEX.BT_Date
    Friend WithEvents dte542MSR010C020 As TELREMEX.BT_Date
    Friend WithEvents lbl543MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents chk541MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb529MSR010C020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl030MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lbl557MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lbl556MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lbl555MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lbl554MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lbl553MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lbl558MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents tpg553MSR010C020 As System.Windows.Forms.TabPage
    Friend WithEvents cmb577MSR010C020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb564MSR010C020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lik584MSR010C020 As TELREMEX.BT_Like
    Friend WithEvents txt583MSR010C020 As TELREMEX.BT_TextBox
    Friend WithEvents chk582MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl578MSR010C020 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Handles btn576MSR010C020.Click clause compiles only because this field is WithEvents;
    ''' without it, a handler would have to be attached with AddHandler instead.
    ''' </summary>
    Friend WithEvents btn576MSR010C020 As System.Windows.Forms.Button
    Friend WithEvents chk575MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents lik581MSR010C020 As TELREMEX.BT_Like
    Friend WithEvents txt580MSR010C020 As TELREMEX.BT_TextBox
    Friend WithEvents chk579MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk572MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb573MSR010C020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl574MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents lik571MSR010C020 As TELREMEX.BT_Like
    Friend WithEvents txt570MSR010C020 As TELREMEX.BT_TextBox
    Friend WithEvents chk569MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl565MSR010C020 As System.Windows.Forms.Label
    Friend WithEvents btn563MSR010C020 As System.Windows.Forms.Button
    Friend WithEvents chk562MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents lik568MSR010C020 As TELREMEX.BT_Like
    Friend WithEvents txt567MSR010C020 As TELREMEX.BT_TextBox
    Friend WithEvents chk566MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk559MSR010C020 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb560MSR010C020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl561MSR010C020 As System.Windows.Forms.Label

#Region "Declarations"

    ''' <summary>
    ''' These two references are private, so only this class can reach them. They hold Nothing until
    ''' assigned, so code that uses them must set them first or check for Nothing.
    ''' </summary>
    Private fBRIVIVEL010F010 As BRIVIVEL.BRIVIVEL010F010
    Private fBRIVIVEL100F010 As BRIVIVEL.BRIVIVEL100F010

#Region "Controls Information Arrays"

#End Region

#End Region

End Class
