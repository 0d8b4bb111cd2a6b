' Designer-side half of a form derived from MSR000C010 that lays out a grid of twelve rows, each
' built from the same kinds of input control: a check box, a button, three labels, a text box, a
' masked box, a date box, a number box and a multi-select combo box. The controls are WithEvents
' fields, so handlers can bind to them with Handles clauses. CTL_LIST records the controls by name
' as ten arrays of twelve entries, one array per control kind in the order check box, button,
' label, label, text box, mask, date, number, combo, label, so one row index picks that row's
' control from every array. CndDt holds a DataTable for the condition-setting screen and stays
' Nothing until assigned. Dispose releases the designer's component container before handing over
' to the base form.
Option Strict On
Option Explicit On
Imports MRP.MRPM00T
Imports MRP.MRPM00C

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C100
    Inherits MSR000C010

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked before use; when disposing is False the call
        ' comes from finalization and managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form also releases its own resources; keep it after the
        ' container cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control's number places it in CTL_LIST: row n uses numbers n*10+2 through n*10+10, plus
    ''' a date box at n*10+11. For row 7 that gives chk072, btn073, lbl074 and so on.
    ''' </summary>
    Friend WithEvents lbl074MSR010C100 As System.Windows.Forms.Label
    ''' <summary>
    ''' Row 7's button, found at CTL_LIST(1)(7).
    ''' </summary>
    Friend WithEvents btn073MSR010C100 As System.Windows.Forms.Button
    ''' <summary>
    ''' Row 7's check box, found at CTL_LIST(0)(7); each row's check box ends in digit 2 (chk002 for
    ''' row 0 up to chk112 for row 11).
    ''' </summary>
    Friend WithEvents chk072MSR010C100 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' Row 8's date box, CTL_LIST(6)(8), even though its number 091 follows row 8's last label
    ''' lbl090; date boxes sit one past the row's own range (8*10+11 = 91).
    ''' </summary>
    Friend WithEvents dte091MSR010C100 As TELREMEX.BT_Date
    ''' <summary>
    ''' Row 8's final label, CTL_LIST(9)(8), the tenth inner array.
    ''' </summary>
    Friend WithEvents lbl090MSR010C100 As System.Windows.Forms.Label
    ''' <summary>
    ''' Row 8's multi-select combo, CTL_LIST(8)(8); in both numbering and CTL_LIST the number box
    ''' precedes it.
    ''' </summary>
    Friend WithEvents cmb089MSR010C100 As TELREMEX.BT_MultiComboBox
    ''' <summary>
    ''' Row 8's number box, CTL_LIST(7)(8); the date array sits before the number array in CTL_LIST
    ''' even though the date box has the higher number.
    ''' </summary>
    Friend WithEvents num088MSR010C100 As TELREMEX.BT_Number
    ''' <summary>
    ''' Row 8's masked input box, CTL_LIST(5)(8).
    ''' </summary>
    Friend WithEvents msk087MSR010C100 As TELREMEX.BT_Mask
    ''' <summary>
    ''' CTL_LIST refers to controls such as this one only by string, so renaming a field in the
    ''' designer does not update the table; both must change together or the name stops matching.
    ''' </summary>
    Friend WithEvents txt086MSR010C100 As TELREMEX.BT_TextBox
    Friend WithEvents lbl085MSR010C100 As System.Windows.Forms.Label
    ''' <summary>
    ''' Row 8's first label; together with lbl085 it forms the two consecutive label entries
    ''' CTL_LIST(2) and CTL_LIST(3) at index 8.
    ''' </summary>
    Friend WithEvents lbl084MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents btn083MSR010C100 As System.Windows.Forms.Button
    Friend WithEvents chk082MSR010C100 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' Row 9's date box, CTL_LIST(6)(9) (9*10+11 = 101), declared ahead of row 9's last label
    ''' lbl100 just as row 8's date box precedes lbl090.
    ''' </summary>
    Friend WithEvents dte101MSR010C100 As TELREMEX.BT_Date
    Friend WithEvents lbl100MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents cmb099MSR010C100 As TELREMEX.BT_MultiComboBox
    Friend WithEvents num098MSR010C100 As TELREMEX.BT_Number
    Friend WithEvents msk097MSR010C100 As TELREMEX.BT_Mask
    Friend WithEvents txt096MSR010C100 As TELREMEX.BT_TextBox
    Friend WithEvents lbl095MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents lbl094MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents btn093MSR010C100 As System.Windows.Forms.Button
    Friend WithEvents chk092MSR010C100 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' Row 10's date box, CTL_LIST(6)(10); its number 111 overlaps row 11's numbering range, so go
    ''' by CTL_LIST rather than the digits when matching controls to rows.
    ''' </summary>
    Friend WithEvents dte111MSR010C100 As TELREMEX.BT_Date
    Friend WithEvents lbl110MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents cmb109MSR010C100 As TELREMEX.BT_MultiComboBox
    Friend WithEvents num108MSR010C100 As TELREMEX.BT_Number
    Friend WithEvents msk107MSR010C100 As TELREMEX.BT_Mask
    Friend WithEvents txt106MSR010C100 As TELREMEX.BT_TextBox
    Friend WithEvents lbl105MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents lbl104MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents btn103MSR010C100 As System.Windows.Forms.Button
    Friend WithEvents chk102MSR010C100 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' Row 11's date box, CTL_LIST(6)(11), the highest-numbered control in the grid.
    ''' </summary>
    Friend WithEvents dte121MSR010C100 As TELREMEX.BT_Date
    Friend WithEvents lbl120MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents cmb119MSR010C100 As TELREMEX.BT_MultiComboBox
    Friend WithEvents num118MSR010C100 As TELREMEX.BT_Number
    Friend WithEvents msk117MSR010C100 As TELREMEX.BT_Mask
    Friend WithEvents txt116MSR010C100 As TELREMEX.BT_TextBox
    Friend WithEvents lbl115MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents lbl114MSR010C100 As System.Windows.Forms.Label
    Friend WithEvents btn113MSR010C100 As System.Windows.Forms.Button
    ''' <summary>
    ''' Row 11's check box, CTL_LIST(0)(11), the last index of every inner array; adding a row means
    ''' extending all ten arrays so each keeps twelve-plus entries in step.
    ''' </summary>
    Friend WithEvents chk112MSR010C100 As TELREMEX.BT_CheckBox

    ''' <summary>グリッド包含用リスト</summary>
    ''' <remarks>Chk名, Btn名, ラベル名, Txt名, Msk名, Dte名, Num名, Cmb名のリスト</remarks>
    Private ReadOnly CTL_LIST As String()() = New String()() _
                                 {New String() {"chk002MSR010C100", "chk012MSR010C100",
                                                "chk022MSR010C100", "chk032MSR010C100",
                                                "chk042MSR010C100", "chk052MSR010C100",
                                                "chk062MSR010C100", "chk072MSR010C100",
                                                "chk082MSR010C100", "chk092MSR010C100",
                                                "chk102MSR010C100", "chk112MSR010C100"},
                                  New String() {"btn003MSR010C100", "btn013MSR010C100",
                                                "btn023MSR010C100", "btn033MSR010C100",
                                                "btn043MSR010C100", "btn053MSR010C100",
                                                "btn063MSR010C100", "btn073MSR010C100",
                                                "btn083MSR010C100", "btn093MSR010C100",
                                                "btn103MSR010C100", "btn113MSR010C100"},
                                  New String() {"lbl004MSR010C100", "lbl014MSR010C100",
                                                "lbl024MSR010C100", "lbl034MSR010C100",
                                                "lbl044MSR010C100", "lbl054MSR010C100",
                                                "lbl064MSR010C100", "lbl074MSR010C100",
                                                "lbl084MSR010C100", "lbl094MSR010C100",
                                                "lbl104MSR010C100", "lbl114MSR010C100"},
                                  New String() {"lbl005MSR010C100", "lbl015MSR010C100",
                                                "lbl025MSR010C100", "lbl035MSR010C100",
                                                "lbl045MSR010C100", "lbl055MSR010C100",
                                                "lbl065MSR010C100", "lbl075MSR010C100",
                                                "lbl085MSR010C100", "lbl095MSR010C100",
                                                "lbl105MSR010C100", "lbl115MSR010C100"},
                                  New String() {"txt006MSR010C100", "txt016MSR010C100",
                                                "txt026MSR010C100", "txt036MSR010C100",
                                                "txt046MSR010C100", "txt056MSR010C100",
                                                "txt066MSR010C100", "txt076MSR010C100",
                                                "txt086MSR010C100", "txt096MSR010C100",
                                                "txt106MSR010C100", "txt116MSR010C100"},
                                  New String() {"msk007MSR010C100", "msk017MSR010C100",
                                                "msk027MSR010C100", "msk037MSR010C100",
                                                "msk047MSR010C100", "msk057MSR010C100",
                                                "msk067MSR010C100", "msk077MSR010C100",
                                                "msk087MSR010C100", "msk097MSR010C100",
                                                "msk107MSR010C100", "msk117MSR010C100"},
                                  New String() {"dte011MSR010C100", "dte021MSR010C100",
                                                "dte031MSR010C100", "dte041MSR010C100",
                                                "dte051MSR010C100", "dte061MSR010C100",
                                                "dte071MSR010C100", "dte081MSR010C100",
                                                "dte091MSR010C100", "dte101MSR010C100",
                                                "dte111MSR010C100", "dte121MSR010C100"},
                                  New String() {"num008MSR010C100", "num018MSR010C100",
                                                "num028MSR010C100", "num038MSR010C100",
                                                "num048MSR010C100", "num058MSR010C100",
                                                "num068MSR010C100", "num078MSR010C100",
                                                "num088MSR010C100", "num098MSR010C100",
                                                "num108MSR010C100", "num118MSR010C100"},
                                  New String() {"cmb009MSR010C100", "cmb019MSR010C100",
                                                "cmb029MSR010C100", "cmb039MSR010C100",
                                                "cmb049MSR010C100", "cmb059MSR010C100",
                                                "cmb069MSR010C100", "cmb079MSR010C100",
                                                "cmb089MSR010C100", "cmb099MSR010C100",
                                                "cmb109MSR010C100", "cmb119MSR010C100"},
                                  New String() {"lbl010MSR010C100", "lbl020MSR010C100",
                                                "lbl030MSR010C100", "lbl040MSR010C100",
                                                "lbl050MSR010C100", "lbl060MSR010C100",
                                                "lbl070MSR010C100", "lbl080MSR010C100",
                                                "lbl090MSR010C100", "lbl100MSR010C100",
                                                "lbl110MSR010C100", "lbl120MSR010C100"}
                                 }

    ''' <summary>条件設定画面のデータテーブル</summary>
    Private CndDt As DataTable

    ''' <summary>
    ''' InitializeComponent runs first so the designer-built controls exist; any constructor code
    ''' that touches controls or CTL_LIST lookups must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
