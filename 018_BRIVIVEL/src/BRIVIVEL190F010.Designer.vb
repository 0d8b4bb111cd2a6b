<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL190F010
    Inherits BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn001BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn002BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn003BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn004BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn005BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn006BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn007BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn008BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn009BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn010BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn011BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn012BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn013BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn014BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn015BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn016BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents grp017BRIVIVEL190F010 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo018BRIVIVEL190F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo019BRIVIVEL190F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo020BRIVIVEL190F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo021BRIVIVEL190F010 As TELREMEX.BT_RadioButton
    Friend WithEvents lbl022BRIVIVEL190F010 As System.Windows.Forms.Label
    Friend WithEvents txt023BRIVIVEL190F010 As TELREMEX.BT_TextBox
    Friend WithEvents lbl024BRIVIVEL190F010 As System.Windows.Forms.Label
    Friend WithEvents lik025BRIVIVEL190F010 As TELREMEX.BT_Like
    Friend WithEvents btn026BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents dgv027BRIVIVEL190F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10027BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl028BRIVIVEL190F010 As System.Windows.Forms.Label
    Friend WithEvents dgv029BRIVIVEL190F010 As System.Windows.Forms.DataGridView
    Friend WithEvents btn030BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn031BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn032BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn033BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn034BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn035BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents lbl036BRIVIVEL190F010 As System.Windows.Forms.Label
    Friend WithEvents dgv037BRIVIVEL190F010 As System.Windows.Forms.DataGridView
    Friend WithEvents btn038BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn039BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents btn040BRIVIVEL190F010 As System.Windows.Forms.Button
    Friend WithEvents c01029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07029BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07037BRIVIVEL190F010 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Const WILDCARDCHAR As String = "%"
    Private _MDFRNo As String
    Private _MDFROneRec As DictionaryEntry
    Private _OwnerCtl As String
    Private fret As TELREMEX.frmBase.Enum_FormReturn
    Private OwnerForm As TELREMEX.frmBase
    Private cliGridSort As clsGridSort
    Private cliGridStyle As clsGridStyle
    Private cliBmp As TELREMEX.clsBmp
    Private DataMTM_DISEASE_MDFR_HEAD As DataTable
    Private DataMTM_DISEASE_MDFR_TAIL As DataTable
    Private cliCom As clsCom
    Private key1 As String
    Private key2 As String
    Private key3 As String
    Private key4 As String
    Private key5 As String
    Private key6 As String
    Private key7 As String
    Private key8 As String
    Private Shown_Flg As Boolean
End Class
