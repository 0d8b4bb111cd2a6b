<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C080
    Inherits MSR000C030

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

#Region " 変数定義 "
#End Region

End Class
