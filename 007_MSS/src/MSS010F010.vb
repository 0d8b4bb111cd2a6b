' Declares the designer-side half of a form class that extends MSS.MSS000F010. It holds panels
' grouping TELREMEX check boxes, buttons and date controls, two standard Windows Forms buttons,
' and private slots for a helper object, a user record, two flags and a dictionary of clsCntItems
' keyed by string. Control fields are declared WithEvents so handlers elsewhere in the partial
' class can bind to them with Handles clauses. Dispose releases the designer component container
' before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSS010F010
    Inherits MSS.MSS000F010

    'Windowsフォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windowsフォーム デザイナーで必要です。
    'Windowsフォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents pnl003MSS010F010 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls, not only this form.
    ''' </summary>
    Friend WithEvents chk006MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn007MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents pnl004MSS010F010 As System.Windows.Forms.Panel
    Friend WithEvents dte005MSS010F010 As TELREMEX.BT_Date
    Friend WithEvents chk010MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk008MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn011MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn009MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents pnl012MSS010F010 As System.Windows.Forms.Panel
    Friend WithEvents chk037MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn040MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn038MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents pnl035MSS010F010 As System.Windows.Forms.Panel
    Friend WithEvents dte036MSS010F010 As TELREMEX.BT_Date
    Friend WithEvents btn046MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents chk045MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk039MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn044MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents chk041MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk043MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn042MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents chk026MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents pnl022MSS010F010 As System.Windows.Forms.Panel
    ''' <summary>
    ''' lbl024 is the only plain Label field; every other field in this block is a TELREMEX control,
    ''' a Panel or a standard Button.
    ''' </summary>
    Friend WithEvents lbl024MSS010F010 As System.Windows.Forms.Label
    Friend WithEvents dte025MSS010F010 As TELREMEX.BT_Date
    Friend WithEvents dte023MSS010F010 As TELREMEX.BT_Date
    Friend WithEvents btn031MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn033MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents chk032MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk028MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk030MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents btn029MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn027MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn020MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn016MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents btn018MSS010F010 As TELREMEX.BT_Button
    Friend WithEvents chk015MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents pnl013MSS010F010 As System.Windows.Forms.Panel
    Friend WithEvents chk017MSS010F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk019MSS010F010 As TELREMEX.BT_CheckBox
    ''' <summary>
    ''' These two are plain Windows Forms buttons, unlike the TELREMEX.BT_Button fields, so code typed
    ''' for TELREMEX.BT_Button cannot take them.
    ''' </summary>
    Friend WithEvents btn001MSS010F010 As System.Windows.Forms.Button
    Friend WithEvents btn002MSS010F010 As System.Windows.Forms.Button
    ''' <summary>
    ''' Panels only group and position their child controls, so they carry no input of their own.
    ''' </summary>
    Friend WithEvents pnl021MSS010F010 As System.Windows.Forms.Panel
    Friend WithEvents pnl034MSS010F010 As System.Windows.Forms.Panel

#Region "Private変数宣言"
    ''' <summary>
    ''' 共通関数(BRIVIVEL00000)格納
    ''' </summary>
    Private cliCom As BRIVIVEL.clsCom
    ''' <summary>
    ''' ログイン者情報格納
    ''' </summary>
    Private cliXTM_User As BRIVIVEL.clsXTM_USER
    ''' <summary>
    ''' 排他用フラグ保持領域
    ''' </summary>
    Private pbExclusive As Boolean
    ''' <summary>
    ''' 更新処理開始後キャンセルボタン押下判定用領域
    ''' </summary>
    Private cancelFlg As Boolean
    ''' <summary>
    ''' コンテナ用ディクショナリー
    ''' </summary>
    Private dicCntItems As Dictionary(Of String, clsCntItems) 'ディクショナリーの格納用
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' base form's resources are still released.
        Try
            ' components stays Nothing when the designer adds no non-control components, so the
            ' check avoids a NullReferenceException; when disposing is False, as on the finalizer
            ' path, managed objects are left alone because they may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the base form is torn down only after this class's container.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
