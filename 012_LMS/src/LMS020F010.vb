' Declares the form LMS020F010, which inherits LMS000F010: its labels, BT text boxes, check boxes,
' group boxes, panel, multi-column combo box and a data grid with thirteen text columns. Alongside
' the controls it holds constants for caption text, three grid-column names for the red, green and
' blue colour codes, and a pair of enable-state values. It also holds fields for the
' management-item master operation objects, their DataTables, two sub-forms and values passed in
' from the calling screen. Dispose is the only method here: it frees the designer's component
' container, then hands off to the base form.
Imports XCM.Cl00_Initialize
Imports XCM.Cl01_LMS_Initialize
Imports XCM.Cl03_KeyItemCheck
Imports XCM.Cl04_Gamen
Imports XCM.Cl05_Gamen_Initialize
Imports XCM.Cl06_Gamen_Lock
Imports XCM.Cl07_Gamen_KeyControl
Imports XCM.Cl08_Gamen_ExcuteControl
Imports XCM.Cl09_SysDate
Imports XCM.Cl10_StringChk
Imports XCM.Cl11_Message
Imports XCM.Cl12_ComDivType
Imports XCM.Cl14_ComKanriKanren
Imports LMS_FUNCTION_LIBRARY.FuncModule.Gyoumu
Imports LMS_FUNCTION_LIBRARY.FuncModule.MSG
Imports BRIVIVEL
Imports TELREMEX
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LMS020F010
    Inherits LMS000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container stays Nothing when the designer adds no non-visual components, so the
        ' check avoids a NullReferenceException; it is disposed only on an explicit Dispose call,
        ' not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, even when disposing is False, so the inherited form
        ' always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that methods with Handles clauses can bind to their
    ''' events, and Friend so that code elsewhere in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents lbl003LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl005LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl007LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl010LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl014LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl019LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl023LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl032LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl056LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl063LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl075LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl068LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl080LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl087LMS020F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' The thirteen DataGridViewTextBoxColumn fields declared below are this grid's columns; three
    ''' of them are also named by the colour-code constants.
    ''' </summary>
    Friend WithEvents dgv101LMS020F010 As System.Windows.Forms.DataGridView
    Friend WithEvents btn093LMS020F010 As System.Windows.Forms.Button
    Friend WithEvents lbl095LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl098LMS020F010 As System.Windows.Forms.Label

    Friend WithEvents chk037LMS020F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk061LMS020F010 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl094LMS020F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' Uses the TELREMEX multi-column combo box instead of the standard ComboBox.
    ''' </summary>
    Friend WithEvents cmb099LMS020F010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents grp002LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp009LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp018LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp031LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp055LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp027LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp038LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp050LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp062LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp074LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp043LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp067LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp079LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp086LMS020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl034LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl041LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl039LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl051LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl046LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl044LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl053LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl021LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl058LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl065LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl077LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl070LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl082LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl089LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents pnl001LMS020F010 As System.Windows.Forms.Panel
    Friend WithEvents lbl012LMS020F010 As System.Windows.Forms.Label
    Friend WithEvents grp097LMS020F010 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The TELREMEX BT_TextBox type is used for every text input field on this form.
    ''' </summary>
    Friend WithEvents txt004LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt006LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt008LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt013LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt011LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt022LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt020LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt035LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt033LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt059LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt057LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt040LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt042LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt066LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt064LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt078LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt076LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt045LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents txt069LMS020F010 As TELREMEX.BT_TextBox
    Friend WithEvents c37101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54101LMS020F010 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "定数定義"

#Region "管理項目追加ボタン"

    ''' <summary>
    ''' Caption strings meaning item name, abbreviation and one-character abbreviation, grouped
    ''' under the add-management-item-button region.
    ''' </summary>
    Private Const Titles As String = "項目名"
    Private Const TitleRNM As String = "略称"
    Private Const TitleChar As String = "１文字略称"

    ''' <summary>
    ''' Management item code value "XX" for the same add-button feature.
    ''' </summary>
    Private Const Mng_CD_XX As String = "XX" '管理項目CD

#End Region

#End Region

#Region "構造体定義"

#End Region

#Region "列挙定義"
    ''' <summary>
    ''' Each string equals the field name of a grid column (c39101, c40101, c41101), so a lookup by
    ''' column name finds it only if that column's Name is set to the same text.
    ''' </summary>
    Const Row_NM_COLOR_CD_R As String = "c39101LMS020F010"
    Const Row_NM_COLOR_CD_G As String = "c40101LMS020F010"
    Const Row_NM_COLOR_CD_B As String = "c41101LMS020F010"

    ''' <summary>
    ''' The numbering is inverted from what the names might suggest: 0 stands for enabled and 1 for
    ''' disabled, so comparisons must use these constants rather than a Boolean cast.
    ''' </summary>
    Private Const DivType_Enable_True As Integer = 0
    Private Const DivType_Enable_False As Integer = 1

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Dim at class level makes this field Private; it is typed as the TELREMEX base form.
    ''' </summary>
    Dim pFrm As TELREMEX.frmBase
#Region "管理項目追加ボタン"

    '画面からの遷移データを参照
    Private MngItem_tmp As String '管理項目CD
    ''' <summary>
    ''' These String fields hold values taken from the screen that opened this form; they are
    ''' Nothing until something assigns them.
    ''' </summary>
    Private Div1_Nm_tmp As String '区分名
    Private Div2_Nm_tmp As String '区分２
    Private MngItemGrp_tmp As String '使用区分
    Private ByoRekiTitle_tmp As String '備考欄タイトル
    Private ByoRekiTitleRnm_tmp As String '備考欄タイトル略称
#End Region

    '--------
    '変数
    '--------
    Private cliGridStyle As BRIVIVEL.clsGridStyle

#Region "クラス定義"
    'ローカル区分マスタオペレーションクラス
    Private m_cliLTM_MNGITEM_GRP As clsLTM_MNGITEM_GRP

    'テーブル定義
    Private m_dtMngItemGrp As DataTable

#End Region

    '管理区分グリッドのコンボボックス内にコード参照区分追加フォーム
    Private frmLMS020F020 As LMS020F020
    'ローカル管理項目マスタオペレーションクラス
    Private m_cliLTM_MNGITEM As BRIVIVEL.clsLTM_MNGITEM
    ''' <summary>
    ''' DataTable for management-item rows, separate from m_dtMngItemGrp, which holds the group
    ''' table.
    ''' </summary>
    Private m_dtMngItem As DataTable
    ''' <summary>
    ''' A single-record holder for the local management-item master, typed from BRIVIVEL.
    ''' </summary>
    Private datLtm_Mngitem As BRIVIVEL.datLTM_MNGITEM_OneRec
    ''' <summary>
    ''' Sub-form field; it stays Nothing until an instance is created and assigned.
    ''' </summary>
    Private frmLMS020F030 As LMS020F030

    ''' <summary>
    ''' The flag is a String rather than a Boolean, so it has to be compared against its expected
    ''' text value.
    ''' </summary>
    Private rPatinetNoSetFlg As String
    ''' <summary>
    ''' Both Integer fields start at 0 until assigned, so code that reads them before they are set
    ''' gets a start position and digit count of zero.
    ''' </summary>
    Private rPatinetNoStaPos As Integer
    Private rPatinetNoDigits As Integer

    ''' <summary>
    ''' Another String-typed flag; it is Nothing until assigned, so comparisons made before it is
    ''' set will not match a non-empty value.
    ''' </summary>
    Private rDupliCationChkFlg As String

#End Region

#Region "処理定義"


#End Region

End Class
