<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL240F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv002BRIVIVEL240F010 = New System.Windows.Forms.DataGridView()
        Me.x01002BRIVIVEL240F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02002BRIVIVEL240F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03002BRIVIVEL240F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04002BRIVIVEL240F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv001BRIVIVEL240F010 = New System.Windows.Forms.DataGridView()
        Me.c01001BRIVIVEL240F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02001BRIVIVEL240F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.dgv002BRIVIVEL240F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001BRIVIVEL240F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(528, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(437, 7)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(305, 35)
        Me.lbl002BRIVIVEL000F010.Text = "管理物グループ検索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(620, 55)
        '
        'dgv002BRIVIVEL240F010
        '
        Me.dgv002BRIVIVEL240F010.AllowUserToAddRows = False
        Me.dgv002BRIVIVEL240F010.AllowUserToDeleteRows = False
        Me.dgv002BRIVIVEL240F010.AllowUserToResizeRows = False
        Me.dgv002BRIVIVEL240F010.ColumnHeadersHeight = 21
        Me.dgv002BRIVIVEL240F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv002BRIVIVEL240F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.x01002BRIVIVEL240F010, Me.c02002BRIVIVEL240F010, Me.c03002BRIVIVEL240F010, Me.c04002BRIVIVEL240F010})
        Me.dgv002BRIVIVEL240F010.EnableHeadersVisualStyles = False
        Me.dgv002BRIVIVEL240F010.Location = New System.Drawing.Point(313, 66)
        Me.dgv002BRIVIVEL240F010.MultiSelect = False
        Me.dgv002BRIVIVEL240F010.Name = "dgv002BRIVIVEL240F010"
        Me.dgv002BRIVIVEL240F010.ReadOnly = True
        Me.dgv002BRIVIVEL240F010.RowHeadersVisible = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv002BRIVIVEL240F010.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgv002BRIVIVEL240F010.RowTemplate.Height = 21
        Me.dgv002BRIVIVEL240F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv002BRIVIVEL240F010.Size = New System.Drawing.Size(300, 590)
        Me.dgv002BRIVIVEL240F010.StandardTab = True
        Me.dgv002BRIVIVEL240F010.TabIndex = 2
        '
        'x01002BRIVIVEL240F010
        '
        Me.x01002BRIVIVEL240F010.DataPropertyName = "MNGITEM_GRP_CD"
        Me.x01002BRIVIVEL240F010.HeaderText = "グループコード"
        Me.x01002BRIVIVEL240F010.Name = "x01002BRIVIVEL240F010"
        Me.x01002BRIVIVEL240F010.ReadOnly = True
        Me.x01002BRIVIVEL240F010.Visible = False
        '
        'c02002BRIVIVEL240F010
        '
        Me.c02002BRIVIVEL240F010.DataPropertyName = "MNGITEM_CD"
        Me.c02002BRIVIVEL240F010.HeaderText = "コード"
        Me.c02002BRIVIVEL240F010.Name = "c02002BRIVIVEL240F010"
        Me.c02002BRIVIVEL240F010.ReadOnly = True
        Me.c02002BRIVIVEL240F010.Width = 80
        '
        'c03002BRIVIVEL240F010
        '
        Me.c03002BRIVIVEL240F010.DataPropertyName = "MNGITEM_NM"
        Me.c03002BRIVIVEL240F010.FillWeight = 350.0!
        Me.c03002BRIVIVEL240F010.HeaderText = "管理物"
        Me.c03002BRIVIVEL240F010.Name = "c03002BRIVIVEL240F010"
        Me.c03002BRIVIVEL240F010.ReadOnly = True
        Me.c03002BRIVIVEL240F010.Width = 200
        '
        'c04002BRIVIVEL240F010
        '
        Me.c04002BRIVIVEL240F010.DataPropertyName = "MNGITEM_RNM"
        Me.c04002BRIVIVEL240F010.HeaderText = "管理物略称名"
        Me.c04002BRIVIVEL240F010.Name = "c04002BRIVIVEL240F010"
        Me.c04002BRIVIVEL240F010.ReadOnly = True
        Me.c04002BRIVIVEL240F010.Visible = False
        '
        'dgv001BRIVIVEL240F010
        '
        Me.dgv001BRIVIVEL240F010.AllowUserToAddRows = False
        Me.dgv001BRIVIVEL240F010.AllowUserToDeleteRows = False
        Me.dgv001BRIVIVEL240F010.AllowUserToResizeRows = False
        Me.dgv001BRIVIVEL240F010.ColumnHeadersHeight = 21
        Me.dgv001BRIVIVEL240F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001BRIVIVEL240F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001BRIVIVEL240F010, Me.c02001BRIVIVEL240F010})
        Me.dgv001BRIVIVEL240F010.EnableHeadersVisualStyles = False
        Me.dgv001BRIVIVEL240F010.Location = New System.Drawing.Point(11, 66)
        Me.dgv001BRIVIVEL240F010.MultiSelect = False
        Me.dgv001BRIVIVEL240F010.Name = "dgv001BRIVIVEL240F010"
        Me.dgv001BRIVIVEL240F010.ReadOnly = True
        Me.dgv001BRIVIVEL240F010.RowHeadersVisible = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001BRIVIVEL240F010.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgv001BRIVIVEL240F010.RowTemplate.Height = 21
        Me.dgv001BRIVIVEL240F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001BRIVIVEL240F010.Size = New System.Drawing.Size(300, 590)
        Me.dgv001BRIVIVEL240F010.StandardTab = True
        Me.dgv001BRIVIVEL240F010.TabIndex = 3
        '
        'c01001BRIVIVEL240F010
        '
        Me.c01001BRIVIVEL240F010.DataPropertyName = "MNGITEM_GRP_CD"
        Me.c01001BRIVIVEL240F010.HeaderText = "コード"
        Me.c01001BRIVIVEL240F010.Name = "c01001BRIVIVEL240F010"
        Me.c01001BRIVIVEL240F010.ReadOnly = True
        Me.c01001BRIVIVEL240F010.Width = 80
        '
        'c02001BRIVIVEL240F010
        '
        Me.c02001BRIVIVEL240F010.DataPropertyName = "MNGITEM_GRP_NM"
        Me.c02001BRIVIVEL240F010.HeaderText = "管理物グループ"
        Me.c02001BRIVIVEL240F010.Name = "c02001BRIVIVEL240F010"
        Me.c02001BRIVIVEL240F010.ReadOnly = True
        Me.c02001BRIVIVEL240F010.Width = 200
        '
        'BRIVIVEL240F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 692)
        Me.Controls.Add(Me.dgv001BRIVIVEL240F010)
        Me.Controls.Add(Me.dgv002BRIVIVEL240F010)
        Me.Name = "BRIVIVEL240F010"
        Me.Text = "管理物グループ検索"
        Me.Title = "管理物グループ検索"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv002BRIVIVEL240F010, 0)
        Me.Controls.SetChildIndex(Me.dgv001BRIVIVEL240F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.dgv002BRIVIVEL240F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv001BRIVIVEL240F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv002BRIVIVEL240F010 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv001BRIVIVEL240F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01002BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01001BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02001BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents x01002BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02002BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03002BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04002BRIVIVEL240F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
