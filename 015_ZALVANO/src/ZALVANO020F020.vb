' Declares the designer-maintained half of a form derived from ZALVANO000F010: its controls, its
' Dispose override, and the private state and message texts used by its other partial code.
' Dispose releases the components container and then hands off to the base form. The instance
' fields hold the run mode, a lend unit, the calling parent form and the values returned to the
' caller. Two constants give the messages for a receipt-oriented search and a return-oriented
' search.
Option Strict Off
Option Explicit On

Imports BRIVIVEL
Imports TELREMEX
Imports TELREMEX.clsConst
Imports XCM.clsFnc
Imports XCM.clsConvert
Imports XCM.clsDBCom
Imports XCM.clsAppSetup
Imports BRIVIVEL.clsExcel
Imports XCM.driDataGridView
Imports XCM.dstDataGridView
Imports TELREMEX.frmBase
Imports XCM.pblFnc
Imports XCM.pblFrm
Imports XCM.pblMsgDisp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZALVANO020F020
    Inherits ZALVANO.ZALVANO000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's Dispose run even if disposing the components
        ' container throws.
        Try
            ' components stays Nothing when no designer components were created. When disposing is
            ' False the call comes from finalization, so managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the designer-created components so that Dispose can release them together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the form's other partial code attach to these controls with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents chk084ZALVANO020F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk003ZALVANO020F020 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl005ZALVANO020F020 As System.Windows.Forms.Label
    Friend WithEvents pnl002ZALVANO020F020 As System.Windows.Forms.Panel
    Friend WithEvents btn093ZALVANO020F020 As System.Windows.Forms.Button
    Friend WithEvents nud004ZALVANO020F020 As TELREMEX.BT_NumericUpDown
    Friend WithEvents dte025ZALVANO020F020 As TELREMEX.BT_Date
    Friend WithEvents dte027ZALVANO020F020 As TELREMEX.BT_Date
    Friend WithEvents lbl026ZALVANO020F020 As System.Windows.Forms.Label
    Friend WithEvents chk024ZALVANO020F020 As TELREMEX.BT_CheckBox
    Friend WithEvents dte021ZALVANO020F020 As TELREMEX.BT_Date
    Friend WithEvents dte023ZALVANO020F020 As TELREMEX.BT_Date
    Friend WithEvents lbl022ZALVANO020F020 As System.Windows.Forms.Label
    Friend WithEvents chk020ZALVANO020F020 As TELREMEX.BT_CheckBox
    Friend WithEvents dte017ZALVANO020F020 As TELREMEX.BT_Date
    Friend WithEvents dte019ZALVANO020F020 As TELREMEX.BT_Date
    Friend WithEvents lbl018ZALVANO020F020 As System.Windows.Forms.Label
    Friend WithEvents chk016ZALVANO020F020 As TELREMEX.BT_CheckBox
    Friend WithEvents lik012ZALVANO020F020 As TELREMEX.BT_Like
    Friend WithEvents nud064ZALVANO020F020 As TELREMEX.BT_NumericUpDown

    '======================================================================
    '共通クラス式インスタンス化
    '======================================================================
    Private cliCom As BRIVIVEL.clsCom
    Private cliCombo As BRIVIVEL.clsComboCom
    Private cliStaff As BRIVIVEL.clsStaff

    '======================================================================
    '列挙体宣言
    '======================================================================
#If False Then ' 重複定義（別ピースのものを使う）
    ''' <summary>
    ''' The constant False condition keeps this enum out of compilation, so the Enum_SrchExeMode
    ''' type of pExeMode resolves to a declaration outside this block.
    ''' </summary>
    Private Enum Enum_SrchExeMode
        stExecSelect 'メニューからの呼出フォーム検索
        stSelect     '選択ボタン押下時検索
    End Enum
#End If

    '======================================================================
    'Privateフィールド
    '======================================================================
    '起動モード（実行モード）
    Private pExeMode As Enum_SrchExeMode
    '明細貸出単位
    Private pLendUnitTab As TELREMEX.clsConst.Enum_LendUnit
    '親フォーム
    Private pFrm As TELREMEX.frmBase
    '戻り値
    Private rFormReturn As TELREMEX.frmBase.Enum_FormReturn
    Private rDtSelect As System.Data.DataTable
    '梱包番号用タイトル
    Private pByorekiNoTitle As String

    '======================================================================
    'Const定数
    '======================================================================
    Private Const C_RECIPT As String = "受領可能なもの（=受領日が未入力のもの）を対象に検索します。"
    ''' <summary>
    ''' Translated, C_RECIPT says the search covers items that can still be received, meaning their
    ''' receipt date is empty. C_BACK says it covers items on loan, meaning their return date is
    ''' empty.
    ''' </summary>
    Private Const C_BACK As String = "貸出中のもの（=返却日が未入力のもの）を対象に検索します。"

    ''' <summary>
    ''' These form IDs are held as plain text, so the compiler does not tie them to the ZALVANO010F010
    ''' and ZALVANO020F010 classes. Renaming either form leaves these literals unchanged.
    ''' </summary>
    Private Const CST_ZALVANO010F010_ID As String = "ZALVANO010F010"
    Private Const CST_ZALVANO020F010_ID As String = "ZALVANO020F010"

End Class
