' Declares the designer-side fields of a form class derived from MSR000C020. These are TELREMEX
' input controls (check boxes, BT_MultiComboBox, date, number and text controls, and a BT_Like),
' Windows Forms labels, a button and a tab page, plus a string and twelve clsMSRSearchInp arrays.
' No methods appear here, so these fields only hold state that other code of the partial class
' sets and reads. Each control field is WithEvents, so Handles clauses follow whichever instance
' the field holds.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C010
    Inherits MSR000C020

#Region " Fields "

    ''' <summary>
    ''' In the Windows Forms designer pattern, this container collects design-time components so
    ''' they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Friend gives other code in the same assembly direct access to these controls. Because they
    ''' are WithEvents, assigning a new control detaches the Handles-bound handlers from the old one
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents chk229MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb234MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk233MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb236MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk235MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb238MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk237MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb242MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk241MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb240MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk239MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb244MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk243MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk245MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb246MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl247MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents dte251MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte249MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl250MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk248MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg252MSR010C010 As System.Windows.Forms.TabPage
    Friend WithEvents num282MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl281MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num286MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl285MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num284MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk283MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk287MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb288MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl289MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents btn291MSR010C010 As System.Windows.Forms.Button
    Friend WithEvents lbl293MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents cmb292MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk290MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt297MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents txt295MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl296MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk294MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents lik300MSR010C010 As TELREMEX.BT_Like
    Friend WithEvents txt299MSR010C010 As TELREMEX.BT_TextBox
    Friend WithEvents chk298MSR010C010 As TELREMEX.BT_CheckBox
#End Region

    ''' <summary>
    ''' A String with no initializer starts as Nothing, so reads before it is assigned must allow
    ''' for that.
    ''' </summary>
    Private DeathLctCd As String

    ''' <summary>
    ''' ReadOnly allows these to be assigned only in a declaration or a constructor of this class,
    ''' and each is Nothing until then. It fixes only the array reference, so elements can still be
    ''' replaced.
    ''' </summary>
    Private ReadOnly CONTROLS_001 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_002 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_003 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_004 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_005 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_006 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_007 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_008 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_009 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_010 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_011 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_012 As clsMSRSearchInp()

#End Region

End Class
