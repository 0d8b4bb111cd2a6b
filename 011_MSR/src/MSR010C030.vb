' Declares the Windows Forms designer part of a class derived from MSR000C030. It holds the input
' controls as fields, the ReadOnly arrays of clsMSRSearchInp entries grouped by item, and two
' fields that carry state between the class's methods. Option Explicit On requires every variable
' to be declared, so a mistyped control name fails to compile instead of silently creating a new
' Object variable.
Option Explicit On

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C030
    Inherits MSR000C030

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is WithEvents, so a method whose Handles clause names the field receives
    ''' that control's events. Assigning a different control to the field moves those handlers to
    ''' the new instance. When renaming a field, rename it in each Handles clause too, or the
    ''' handler stops compiling.
    ''' </summary>
    Friend WithEvents num227MSR010C030 As TELREMEX.BT_Number
    Friend WithEvents chk226MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl236MSR010C030 As Label
    Friend WithEvents cmb235MSR010C030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk234MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents btn238MSR010C030 As Button
    Friend WithEvents lbl240MSR010C030 As System.Windows.Forms.Label
    Friend WithEvents cmb239MSR010C030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk237MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg241MSR010C030 As TabPage
    ''' <summary>
    ''' From here down to chk257 the fields come in numbered sets of four: a check box, a date
    ''' input, a label and a second date input (257–260, 261–264, 265–268), declared in reverse
    ''' order.
    ''' </summary>
    Friend WithEvents dte268MSR010C030 As TELREMEX.BT_Date
    Friend WithEvents dte266MSR010C030 As TELREMEX.BT_Date
    Friend WithEvents lbl267MSR010C030 As Label
    Friend WithEvents chk265MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents dte264MSR010C030 As TELREMEX.BT_Date
    Friend WithEvents dte262MSR010C030 As TELREMEX.BT_Date
    Friend WithEvents lbl263MSR010C030 As Label
    Friend WithEvents chk261MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents dte260MSR010C030 As TELREMEX.BT_Date
    Friend WithEvents dte258MSR010C030 As TELREMEX.BT_Date
    Friend WithEvents lbl259MSR010C030 As Label
    Friend WithEvents chk257MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk253MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb252MSR010C030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lik251MSR010C030 As TELREMEX.BT_Like
    Friend WithEvents txt250MSR010C030 As TELREMEX.BT_TextBox
    Friend WithEvents chk249MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents lik248MSR010C030 As TELREMEX.BT_Like
    Friend WithEvents txt247MSR010C030 As TELREMEX.BT_TextBox
    Friend WithEvents chk246MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents txt245MSR010C030 As TELREMEX.BT_TextBox
    Friend WithEvents txt243MSR010C030 As TELREMEX.BT_TextBox
    Friend WithEvents lbl244MSR010C030 As Label
    Friend WithEvents chk242MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents txt178MSR010C030 As TELREMEX.BT_TextBox
    Friend WithEvents txt176MSR010C030 As TELREMEX.BT_TextBox
    Friend WithEvents lbl177MSR010C030 As Label
    Friend WithEvents msk065MSR010C030 As TELREMEX.BT_Mask
    Friend WithEvents msk063MSR010C030 As TELREMEX.BT_Mask
    Friend WithEvents msk188MSR010C030 As TELREMEX.BT_Mask
    Friend WithEvents msk186MSR010C030 As TELREMEX.BT_Mask
    Friend WithEvents lbl187MSR010C030 As Label
    Friend WithEvents num256MSR010C030 As TELREMEX.BT_Number
    Friend WithEvents num254MSR010C030 As TELREMEX.BT_Number
    Friend WithEvents lbl255MSR010C030 As Label
    Friend WithEvents chk278MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk275MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk272MSR010C030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk269MSR010C030 As TELREMEX.BT_CheckBox

#Region "定数"

    '検索コントロール配列（項目001）
    Private ReadOnly CONTROLS_001() As clsMSRSearchInp

    '検索コントロール配列（項目002）
    Private ReadOnly CONTROLS_002() As clsMSRSearchInp

    '検索コントロール配列（項目003）
    Private ReadOnly CONTROLS_003() As clsMSRSearchInp

    '検索コントロール配列（項目004）
    Private ReadOnly CONTROLS_004() As clsMSRSearchInp

    '検索コントロール配列（項目005）
    Private ReadOnly CONTROLS_005() As clsMSRSearchInp

#End Region

#Region "変数"

    ''' <summary>
    ''' Holds a clsMSRCOMMON.Enum_Tbl_CD value shared across the class's methods. It is not set at
    ''' declaration, so it keeps the enum's default until a method assigns it.
    ''' </summary>
    Private _SearchTableCd As clsMSRCOMMON.Enum_Tbl_CD

    ''' <summary>
    ''' This String is not assigned at declaration, so it is Nothing until set. Code that compares,
    ''' trims or concatenates it before assignment must allow for Nothing.
    ''' </summary>
    Private DeathLctCd As String

#End Region

End Class
