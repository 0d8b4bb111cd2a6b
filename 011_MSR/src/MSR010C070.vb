' Declares the control fields of a Windows Forms class derived from MSR000C030, as the
' designer-managed half of a partial class. The controls repeat in small numbered groups. Each
' group is a BT_CheckBox with one or two BT_MultiComboBox fields, and some groups add two BT_Date
' or two BT_Number fields with a Label numbered between them. The groups are spread over several
' TabPage fields. Every control field is Friend and WithEvents, so other parts of the class can
' attach handlers with Handles clauses. A DataTable field and four read-only clsMSRSearchInp
' arrays hold the remaining state.
Imports TELREMEX
Imports BRIVIVEL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C070
    Inherits MSR000C030

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The numeric infix in each name orders the controls, counting down in this list. Here chk058,
    ''' cmb059 and num060 form one group, and num055 and num057 sit around lbl056 in the next one.
    ''' Keep this numbering when adding or removing a group so the pattern stays readable.
    ''' </summary>
    Friend WithEvents num060MSR010C070 As TELREMEX.BT_Number
    Friend WithEvents cmb059MSR010C070 As TELREMEX.BT_MultiComboBox
    ''' <summary>
    ''' Because this field is WithEvents, assigning a new instance to it unhooks any Handles-bound
    ''' handlers from the old control and hooks them to the new one. Replacing the control at run
    ''' time therefore keeps those handlers wired.
    ''' </summary>
    Friend WithEvents chk058MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents num057MSR010C070 As TELREMEX.BT_Number
    Friend WithEvents lbl056MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents num055MSR010C070 As TELREMEX.BT_Number
    Friend WithEvents cmb054MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk053MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents num052MSR010C070 As TELREMEX.BT_Number
    Friend WithEvents lbl051MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents num050MSR010C070 As TELREMEX.BT_Number
    Friend WithEvents cmb049MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk048MSR010C070 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' A TabPage shows only the controls added to its own Controls collection. Declaring a control
    ''' after this field does not by itself place it on this page.
    ''' </summary>
    Friend WithEvents tpg093MSR010C070 As System.Windows.Forms.TabPage
    Friend WithEvents cmb095MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk094MSR010C070 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' dte141 and dte143 surround lbl142, and each date pair follows the checkbox and combo box
    ''' numbered just below it. Here that is chk139 with cmb140. The same five-field shape repeats
    ''' down to dte096, lbl097 and dte098.
    ''' </summary>
    Friend WithEvents dte143MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte141MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl142MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb140MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk139MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte138MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte136MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl137MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb135MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk134MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte133MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte131MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl132MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb130MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk129MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte128MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte126MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl127MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb125MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk124MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte123MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte121MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl122MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb120MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk119MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte118MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte116MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl117MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb115MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk114MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte113MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte111MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl112MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb110MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk109MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte108MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte106MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl107MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb105MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk104MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte103MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte101MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl102MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents cmb100MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk099MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents dte098MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte096MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl097MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents tpg144MSR010C070 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' On this page the groups have no dates. Each checkbox has the two combo boxes numbered
    ''' directly above it, here chk172 with cmb173 and cmb174, repeating down to chk145 with cmb146
    ''' and cmb147.
    ''' </summary>
    Friend WithEvents cmb174MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb173MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk172MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb171MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb170MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk169MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb168MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb167MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk166MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb165MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb164MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk163MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb162MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb161MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk160MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb159MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb158MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk157MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb156MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb155MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk154MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb153MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb152MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk151MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb150MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb149MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk148MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb147MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb146MSR010C070 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk145MSR010C070 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' chk175 pairs with the dates dte176 and dte178, which surround lbl177. This is the same
    ''' checkbox-and-date-range shape used on the earlier page, but without a combo box.
    ''' </summary>
    Friend WithEvents dte178MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents dte176MSR010C070 As TELREMEX.BT_Date
    Friend WithEvents lbl177MSR010C070 As System.Windows.Forms.Label
    Friend WithEvents chk175MSR010C070 As TELREMEX.BT_CheckBox
    Friend WithEvents tpg001MSR010C070 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' This field has no initializer, so it is Nothing until some code assigns a DataTable to it.
    ''' Anything reading its rows must run after that assignment.
    ''' </summary>
    Private cmbDt As DataTable

#Region "Searchコントロール"

    ''' <summary>
    ''' Searchコントロール定義用配列（テキスト、コード、ラベル）
    ''' </summary>
    Private ReadOnly CONTROLS_001() As clsMSRSearchInp

    ''' <summary>
    ''' ReadOnly fixes only which array the field refers to, and it can be set only in its
    ''' declaration or in a constructor of this class. The elements of the array can still be
    ''' replaced later.
    ''' </summary>
    Private ReadOnly CONTROLS_002() As clsMSRSearchInp

    ''' <summary>
    ''' Until a constructor assigns this array, the field is Nothing, and indexing it or taking its
    ''' Length throws a NullReferenceException.
    ''' </summary>
    Private ReadOnly CONTROLS_003() As clsMSRSearchInp

    Private ReadOnly CONTROLS_004() As clsMSRSearchInp

#End Region

End Class
