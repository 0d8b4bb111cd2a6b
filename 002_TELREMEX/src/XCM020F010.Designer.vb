<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XCM020F010
    Inherits TELREMEX.XCM000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv002XCM020F010 = New System.Windows.Forms.DataGridView()
        Me.c01002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001XCM000F010.SuspendLayout()
        CType(Me.pct003XCM000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv002XCM020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001XCM000F010
        '
        Me.pnl001XCM000F010.Size = New System.Drawing.Size(810, 55)
        '
        'btn005XCM000F010
        '
        Me.btn005XCM000F010.Location = New System.Drawing.Point(718, 7)
        '
        'btn004XCM000F010
        '
        Me.btn004XCM000F010.Enabled = False
        Me.btn004XCM000F010.Location = New System.Drawing.Point(627, 7)
        Me.btn004XCM000F010.Visible = False
        '
        'lbl002XCM000F010
        '
        Me.lbl002XCM000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002XCM000F010.Text = "エ ラ ー メ ッ セ ー ジ"
        '
        'pct003XCM000F010
        '
        Me.pct003XCM000F010.Size = New System.Drawing.Size(385, 35)
        '
        'dgv002XCM020F010
        '
        Me.dgv002XCM020F010.AllowUserToAddRows = False
        Me.dgv002XCM020F010.AllowUserToDeleteRows = False
        Me.dgv002XCM020F010.AllowUserToResizeRows = False
        Me.dgv002XCM020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv002XCM020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01002XCM020F010, Me.c02002XCM020F010, Me.c03002XCM020F010, Me.c04002XCM020F010, Me.c05002XCM020F010, Me.c06002XCM020F010})
        Me.dgv002XCM020F010.EnableHeadersVisualStyles = False
        Me.dgv002XCM020F010.Location = New System.Drawing.Point(14, 76)
        Me.dgv002XCM020F010.MultiSelect = False
        Me.dgv002XCM020F010.Name = "dgv002XCM020F010"
        Me.dgv002XCM020F010.ReadOnly = True
        Me.dgv002XCM020F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv002XCM020F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv002XCM020F010.RowTemplate.Height = 21
        Me.dgv002XCM020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv002XCM020F010.Size = New System.Drawing.Size(783, 286)
        Me.dgv002XCM020F010.TabIndex = 2
        '
        'c01002XCM020F010
        '
        Me.c01002XCM020F010.DataPropertyName = "ERR_NO"
        Me.c01002XCM020F010.HeaderText = "No."
        Me.c01002XCM020F010.Name = "c01002XCM020F010"
        Me.c01002XCM020F010.ReadOnly = True
        Me.c01002XCM020F010.ToolTipText = "No."
        Me.c01002XCM020F010.Width = 40
        '
        'c02002XCM020F010
        '
        Me.c02002XCM020F010.DataPropertyName = "ERR_CTL_NM"
        Me.c02002XCM020F010.HeaderText = "戻り先コントロール名"
        Me.c02002XCM020F010.Name = "c02002XCM020F010"
        Me.c02002XCM020F010.ReadOnly = True
        Me.c02002XCM020F010.ToolTipText = "戻り先コントロール名"
        Me.c02002XCM020F010.Visible = False
        '
        'c03002XCM020F010
        '
        Me.c03002XCM020F010.DataPropertyName = "ERR_CTL_KNM"
        Me.c03002XCM020F010.HeaderText = "エラー箇所"
        Me.c03002XCM020F010.Name = "c03002XCM020F010"
        Me.c03002XCM020F010.ReadOnly = True
        Me.c03002XCM020F010.ToolTipText = "エラー箇所"
        Me.c03002XCM020F010.Width = 173
        '
        'c04002XCM020F010
        '
        Me.c04002XCM020F010.DataPropertyName = "ERR_MESSAGE"
        Me.c04002XCM020F010.HeaderText = "メッセージ"
        Me.c04002XCM020F010.Name = "c04002XCM020F010"
        Me.c04002XCM020F010.ReadOnly = True
        Me.c04002XCM020F010.ToolTipText = "メッセージ"
        Me.c04002XCM020F010.Width = 470
        '
        'c05002XCM020F010
        '
        Me.c05002XCM020F010.DataPropertyName = "ERR_CD"
        Me.c05002XCM020F010.HeaderText = "コード"
        Me.c05002XCM020F010.Name = "c05002XCM020F010"
        Me.c05002XCM020F010.ReadOnly = True
        Me.c05002XCM020F010.ToolTipText = "コード"
        Me.c05002XCM020F010.Width = 80
        '
        'c06002XCM020F010
        '
        Me.c06002XCM020F010.DataPropertyName = "ERR_CTL_PARENT_NM"
        Me.c06002XCM020F010.HeaderText = "戻り先親コントロール名"
        Me.c06002XCM020F010.Name = "c06002XCM020F010"
        Me.c06002XCM020F010.ReadOnly = True
        Me.c06002XCM020F010.Visible = False
        Me.c06002XCM020F010.Width = 5
        '
        'XCM020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(810, 404)
        Me.Controls.Add(Me.dgv002XCM020F010)
        Me.Name = "XCM020F010"
        Me.Text = "エラーメッセージ"
        Me.Title = "エ ラ ー メ ッ セ ー ジ"
        Me.Controls.SetChildIndex(Me.dgv002XCM020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XCM000F010, 0)
        Me.pnl001XCM000F010.ResumeLayout(False)
        Me.pnl001XCM000F010.PerformLayout()
        CType(Me.pct003XCM000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv002XCM020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv002XCM020F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
