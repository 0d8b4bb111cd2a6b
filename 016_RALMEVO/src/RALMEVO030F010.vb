' Declares the designer half of a Windows Forms screen that derives from RALMEVO000F010. It holds
' the screen's controls, the constants that name its CSV files and grid columns, and form-level
' fields that keep data between event handlers. Dispose releases the designer's component
' container before handing off to the base class. Two grids are described by parallel constant
' sets, one ending in 044 and one ending in 086, which match dgv086RALMEVO030F010 and its columns
' c11 through c19. Code can therefore reach a column by name instead of by index. Each grid has
' one image-button column for printing and one for preview.
Imports System.Data.SqlClient
Imports BRIVIVEL
Imports TELREMEX

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RALMEVO030F010
    Inherits RALMEVO.RALMEVO000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when disposing the container throws, so
        ' the base form's resources are still released.
        Try
            ' The container is only disposed when called with disposing True, not from
            ' finalization. It stays Nothing when the form owns no designer components, so the
            ' Nothing check is required.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>印刷列</summary>
    Friend c08044RALMEVO030F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    ''' <summary>プレビュー列</summary>
    Friend c09044RALMEVO030F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    ''' <summary>
    ''' WithEvents lets handlers in the rest of the class bind to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents lbl077RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents chk050RALMEVO030F010 As TELREMEX.BT_CheckBox
    Friend WithEvents txt051RALMEVO030F010 As TELREMEX.BT_TextBox
    Friend WithEvents btn052RALMEVO030F010 As System.Windows.Forms.Button
    Friend WithEvents lbl056RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl053RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl054RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents btn057RALMEVO030F010 As System.Windows.Forms.Button
    Friend WithEvents btn058RALMEVO030F010 As System.Windows.Forms.Button
    Friend WithEvents lbl055RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents rdo066RALMEVO030F010 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo065RALMEVO030F010 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl063RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl067RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents rdo070RALMEVO030F010 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo069RALMEVO030F010 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl060RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl091RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl059RALMEVO030F010 As System.Windows.Forms.Label
    Friend WithEvents btn061RALMEVO030F010 As System.Windows.Forms.Button
    Friend WithEvents btn062RALMEVO030F010 As System.Windows.Forms.Button
    Friend WithEvents dgv086RALMEVO030F010 As TELREMEX.BT_DataGridView
    Friend WithEvents grp064RALMEVO010F010 As System.Windows.Forms.GroupBox
    Friend WithEvents grp068RALMEVO010F010 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl071RALMEVO010F010 As System.Windows.Forms.Label
    ''' <summary>
    ''' The names of columns c11 to c17 equal the values of the CST_COL_HSP_*1 constants below, so
    ''' renaming a column breaks every lookup that goes through those constants.
    ''' </summary>
    Friend WithEvents c11086RALMEVO030F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c12086RALMEVO030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13086RALMEVO030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14086RALMEVO030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15086RALMEVO030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16086RALMEVO030F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17086RALMEVO030F010 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>印刷列</summary>
    Friend c18086RALMEVO030F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    ''' <summary>プレビュー列</summary>
    Friend c19086RALMEVO030F010 As TELREMEX.BT_DataGridView.DataGridViewImageButtonColumn
    Friend WithEvents lbl078RALMEVO030F010 As System.Windows.Forms.Label

    '///////////////////////////////////////////////////////////////////////
    '///定数定義/////////////////////////////////////////////////////////////
    Private Const CST_FILE_KSDS2 As String = "BT4LKSDS0.CSV" '///「基本項目」ファイル名
    ''' <summary>
    ''' These file names are plain String constants, so any code that opens or writes the files
    ''' depends on these exact names and extensions.
    ''' </summary>
    Private Const CST_FILE_KJNY1 As String = "BT4KJNY1L.CSV" '///「特別項目」ファイル名
    Private Const CST_FILE_KJ As String = "BT4KJ.CSV" '///「患者データ」ファイル名
    Private Const CST_FILE_KSDS3 As String = "BT4LKSDS1.CSV"
    Private Const CST_FILE_LKJ As String = "BT4KJL.CSV" '///「患者データ」ファイル名
    Private Const CST_PRE_CD_HSP As String = "1" '///病院コードの先頭1文字
    Private Const CST_PRE_CD_PATIENT As String = "2" '///患者コードの先頭1文字

    ''' <summary>
    ''' Each value is used as a key into a grid's Columns collection and must equal that column's
    ''' Name exactly.
    ''' </summary>
    Private Const CST_COL_HSP_SELECTED = "c01044RALMEVO030F010" '///選択
    Private Const CST_COL_HSP_MNGITEM_NM = "c03044RALMEVO030F010" '///管理項目名
    Private Const CST_COL_HSP_ALL_COUNT = "c04044RALMEVO030F010" '///全体件数
    Private Const CST_COL_HSP_NORMAL_COUNT = "c05044RALMEVO030F010" '///正常件数
    Private Const CST_COL_HSP_ERROR_COUNT = "c06044RALMEVO030F010" '///エラー件数
    Private Const CST_COL_HSP_SLIGHT_COUNT = "c07044RALMEVO030F010" '///一致件数
    Private Const CST_COL_HSP_PRINT = "c08044RALMEVO030F010" '///印刷
    Private Const CST_COL_HSP_PRINTPREVIEW = "c09044RALMEVO030F010" '///プレビュー

    ''' <summary>
    ''' {0} is a String.Format placeholder. For example, String.Format(CST_TITLE_KJNY, "x") puts x
    ''' inside the full-width brackets to form the displayed title.
    ''' </summary>
    Private Const CST_TITLE_KJNY As String = "患者入退院歴から（{0}）"

    Private Const CST_TITLE_KJL As String = "患者基本情報から（{0}）"

    '/// <summary>入力不能列背景色グレー色設定</summary>

    '/// <summary>入力不能列前景色黒色設定</summary>

    Private Const CST_BACKUP_DIRECTORYNAME_ROOT = "BackUp"
    Private Const CST_BACKUP_DIRECTORYNAME_NOMAL = "RenkeiBackup"

    '****************************************************************
    Private Const CST_COL_HSP_SELECTED1 = "c11086RALMEVO030F010" '///選択
    ''' <summary>
    ''' This set mirrors the 044 set for the second grid and adds a management item number column,
    ''' c12, which the first set lacks.
    ''' </summary>
    Private Const CST_COL_HSP_MNGITEM_CD1 = "c12086RALMEVO030F010" '///管理項目番号
    Private Const CST_COL_HSP_MNGITEM_NM1 = "c13086RALMEVO030F010" '///管理項目名
    Private Const CST_COL_HSP_ALL_COUNT1 = "c14086RALMEVO030F010" '///全体件数
    Private Const CST_COL_HSP_NORMAL_COUNT1 = "c15086RALMEVO030F010" '///正常件数
    Private Const CST_COL_HSP_ERROR_COUNT1 = "c16086RALMEVO030F010" '///エラー件数
    Private Const CST_COL_HSP_SLIGHT_COUNT1 = "c17086RALMEVO030F010" '///一致件数
    Private Const CST_COL_HSP_PRINT1 = "c18086RALMEVO030F010" '///印刷
    Private Const CST_COL_HSP_PRINTPREVIEW1 = "c19086RALMEVO030F010" '///プレビュー

    Private Const CST_MOD_CNT_1000 As Integer = 1000

    '/// <summary>データ抽出タイプ  病院</summary>
    Public Const CST_DATATYPE_HSP As String = "A"
    '/// <summary>データ抽出タイプ  外来</summary>
    Public Const CST_DATATYPE_OUT_HSP As String = "B"
    '/// <summary>データ抽出タイプ  退去</summary>
    Public Const CST_DATATYPE_MOVE As String = "C"

    ''' <summary>
    ''' The flag is a String "1", so comparisons must be made against text, not the number 1.
    ''' </summary>
    Private Const CST_FLAG_ON As String = "1"

#Region "フィールド"

    Private cliCom As clsCom '／／／共通クラスオブジェクト

    Private lstLendInfo As List(Of clsLendInfo)

    '2012/08/22 初回表示メモリ化対策
    Private dtLTM_MNGITEM_ALL As DataTable
    Private dtLTM_MNGITEM_DEFINITION_HSP As DataTable
    Private dtLTM_MNGITEM_DEFINITION_HSP2 As DataTable '2012/10/02 追加会議20120925

    Private dtLTM_MNGITEMMNGSTATUS As DataTable
    Private dtLTM_MNGITEMKEEPLCT As DataTable

    '2012/10/02 初期化値格納CTL カード追加会議20120925

    Private openFileObjCol As ArrayList '保持ファイル名
    ''' <summary>
    ''' ArrayList is untyped, so items read back come out as Object and must be cast by the caller.
    ''' </summary>
    Private printObjCol As ArrayList '印刷ファイル名

    Private aryChangeControls As ArrayList

    ''' <summary>
    ''' Long elements allow counts beyond the Integer range. The array is Public, so other code can
    ''' read or replace it.
    ''' </summary>
    Public aryAllCount() As Long

    ''' <summary>
    ''' Arrays of Button keep references to print and preview buttons, so the same handlers can find
    ''' them later.
    ''' </summary>
    Private printBtnCol() As Button '印刷ボタン

    Private PreviewBtnCol() As Button 'プレビューボタン

#End Region

End Class
