' Designer-side part of a form derived from MMS000F010: it releases its component container on
' disposal, fixes the tab positions of two tabs as constants, and declares two hashtable fields.
Option Strict On
Option Explicit On

Imports TELREMEX

' MODULE_NAME : メインメニュー (MMS010F010)
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MMS010F010
    Inherits MMS000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and only if one was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is released after this form's own components.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数定義"

#Region "Tabインデックス"
    ' 【Tabインデックス】
    '   ※印は順番に意味があるため、途中に追加するときは要注意
    ' -----------------------------------------------------------------------------------
    ' 0   履歴
    ' 1   定期混合
    ' 2   重篤患者対応
    ' 3   日程調整
    ' 4   情報共有
    ' 5 ★他科受診情報
    ' 6 ★がん登録情報
    ' 7   栄養指導
    ' -----------------------------------------------------------------------------------
    Private Const Tab_Cancer_Order As Integer = 5   ' ※TabのOrderプロパティを宣言すればIndexが逆になる
    ''' <summary>
    ''' Both values must match the tab positions listed above, so inserting a tab ahead of them
    ''' shifts both.
    ''' </summary>
    Private Const Tab_DPC_Order As Integer = 6      ' ※
#End Region


#End Region

#Region "メンバ変数定義"
    Private HashAccessForm As Hashtable
    Private HashNetForm As Hashtable
#End Region

End Class
