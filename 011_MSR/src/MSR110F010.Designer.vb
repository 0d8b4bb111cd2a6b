<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR110F010
    Inherits MSR000F020

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgv001MSR110F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001MSR110F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c02001MSR110F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c03001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd9001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c32001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c33001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c34001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c35001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c36001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c37001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c38001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c39001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c40001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c41001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c42001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c43001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c44001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c45001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c46001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c47001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c48001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c49001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c50001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c51001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c52001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c53001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c54001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c55001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c56001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c57001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c58001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c59001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c60001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c61001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c62001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c63001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c64001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c65001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c66001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c67001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c68001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c69001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c70001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c71001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c72001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c73001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c74001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c75001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c76001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c77001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c78001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c79001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c80001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c81001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c82001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c83001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c84001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c85001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c86001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c87001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c88001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c89001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c90001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c91001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c92001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c93001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c94001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c95001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c96001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c97001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c98001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c99001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca0001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca1001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca2001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca3001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca4001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca5001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca6001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca7001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca8001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca9001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb0001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb1001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb2001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb3001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb4001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb5001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb6001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb7001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb8001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb9001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc0001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc1001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc2001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc3001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc4001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc5001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc6001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc7001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc8001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cc9001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd0001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd1001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd2001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd3001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd4001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd5001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd6001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd7001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cd8001MSR110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
