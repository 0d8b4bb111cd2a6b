' Declares the designer-generated half of a partial Windows Forms class based on MSR000C020: its
' labels, panels, radio buttons, tab page and TELREMEX number and date inputs, some fixed caption
' strings, and read-only arrays of clsMSRSearchInp grouped per tab under the region titled 検索条件.
Option Explicit On

Imports XCM, MRP, BRIVIVEL

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MSR010C110
    Inherits MSR000C020

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these fields receive the controls' events,
    ''' and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lbl251MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents pnl247MSR010C110 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Standard WinForms radio buttons clear one another only when they share the same parent
    ''' container.
    ''' </summary>
    Friend WithEvents rdo250MSR010C110 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo249MSR010C110 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo248MSR010C110 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl246MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl257MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl259MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents num258MSR010C110 As TELREMEX.BT_Number
    Friend WithEvents num256MSR010C110 As TELREMEX.BT_Number
    Friend WithEvents tpg260MSR010C110 As System.Windows.Forms.TabPage
    Friend WithEvents lbl261MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents pnl262MSR010C110 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These two are TELREMEX.BT_RadioButton, so within this tab page the radio type differs from the
    ''' buttons declared a few lines above.
    ''' </summary>
    Friend WithEvents rdo269MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo263MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents dte264MSR010C110 As TELREMEX.BT_Date
    Friend WithEvents lbl265MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl267MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents num266MSR010C110 As TELREMEX.BT_Number
    Friend WithEvents lbl268MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl274MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents dte273MSR010C110 As TELREMEX.BT_Date
    Friend WithEvents lbl272MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents dte271MSR010C110 As TELREMEX.BT_Date
    Friend WithEvents lbl270MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl275MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl252MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents rdo008MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo009MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo023MSR010C110 As TELREMEX.BT_RadioButton

#Region "定数"

    ''' <summary>区分　病名区分</summary>
    Private Const CST_CND_DISEASE_DIV As String = "病名区分"
    ''' <summary>区分　ＩＣＤ１０</summary>
    Private Const CST_CND_ICD10 As String = "ＩＣＤ１０"
    ''' <summary>転退院　終了日</summary>
    Private Const CST_6_END As String = "終了日"

    ''' <summary>
    ''' Holds the literal 退院日 (discharge date), declared beside CST_6_END with the same prefix but
    ''' without its own summary.
    ''' </summary>
    Private Const CST_6_OUT As String = "退院日"

#End Region

#Region "検索条件（TAB）"

    ''' <summary>
    ''' Being ReadOnly, each array can be assigned only at declaration or in this class's
    ''' constructor and stays Nothing until then; its elements can still be replaced.
    ''' </summary>
    Private ReadOnly TAB_1_2() As clsMSRSearchInp
    Private ReadOnly TAB_1_3() As clsMSRSearchInp

    Private ReadOnly TAB_4_1() As clsMSRSearchInp
    Private ReadOnly TAB_4_2() As clsMSRSearchInp
    Private ReadOnly TAB_4_3() As clsMSRSearchInp
    Private ReadOnly TAB_6() As clsMSRSearchInp
    Private ReadOnly TAB_7_2() As clsMSRSearchInp

#End Region

End Class
