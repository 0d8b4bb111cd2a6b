<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY010F010
    Inherits XSY.XSY000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl002XSY010F010 = New System.Windows.Forms.Label()
        Me.btn001XSY010F010 = New System.Windows.Forms.Button()
        Me.dgv003XSY010F010 = New System.Windows.Forms.DataGridView()
        Me.c01004XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10003XSY010F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001XSY000F010.SuspendLayout()
        CType(Me.dgv003XSY010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XSY000F010
        '
        Me.btn004XSY000F010.Location = New System.Drawing.Point(714, 7)
        Me.btn004XSY000F010.Margin = New System.Windows.Forms.Padding(3, 8, 8, 3)
        Me.btn004XSY000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002XSY000F010
        '
        Me.lbl002XSY000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002XSY000F010.Text = "起 動 状 況 確 認"
        '
        'pnl001XSY000F010
        '
        Me.pnl001XSY000F010.Size = New System.Drawing.Size(807, 55)
        '
        'lbl002XSY010F010
        '
        Me.lbl002XSY010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002XSY010F010.ForeColor = System.Drawing.Color.Red
        Me.lbl002XSY010F010.Location = New System.Drawing.Point(100, 70)
        Me.lbl002XSY010F010.Name = "lbl002XSY010F010"
        Me.lbl002XSY010F010.Size = New System.Drawing.Size(443, 37)
        Me.lbl002XSY010F010.TabIndex = 2
        Me.lbl002XSY010F010.Text = "下記一覧から削除するときは、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その処理が起動されていないことを確認" & _
    "してください。"
        '
        'btn001XSY010F010
        '
        Me.btn001XSY010F010.Location = New System.Drawing.Point(714, 67)
        Me.btn001XSY010F010.Name = "btn001XSY010F010"
        Me.btn001XSY010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn001XSY010F010.TabIndex = 1
        Me.btn001XSY010F010.TabStop = False
        Me.btn001XSY010F010.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn001XSY010F010.UseVisualStyleBackColor = True
        '
        'dgv003XSY010F010
        '
        Me.dgv003XSY010F010.AllowUserToAddRows = False
        Me.dgv003XSY010F010.AllowUserToDeleteRows = False
        Me.dgv003XSY010F010.AllowUserToResizeRows = False
        Me.dgv003XSY010F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv003XSY010F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01004XSY010F010, Me.c02003XSY010F010, Me.c03003XSY010F010, Me.c04003XSY010F010, Me.c05003XSY010F010, Me.c06003XSY010F010, Me.c07003XSY010F010, Me.c08003XSY010F010, Me.c09003XSY010F010, Me.c10003XSY010F010})
        Me.dgv003XSY010F010.EnableHeadersVisualStyles = False
        Me.dgv003XSY010F010.Location = New System.Drawing.Point(17, 120)
        Me.dgv003XSY010F010.MultiSelect = False
        Me.dgv003XSY010F010.Name = "dgv003XSY010F010"
        Me.dgv003XSY010F010.ReadOnly = True
        Me.dgv003XSY010F010.RowHeadersVisible = False
        Me.dgv003XSY010F010.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv003XSY010F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv003XSY010F010.RowTemplate.Height = 21
        Me.dgv003XSY010F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv003XSY010F010.Size = New System.Drawing.Size(775, 286)
        Me.dgv003XSY010F010.TabIndex = 3
        '
        'c01004XSY010F010
        '
        Me.c01004XSY010F010.DataPropertyName = "HOST_NM"
        Me.c01004XSY010F010.HeaderText = "コンピュータ名"
        Me.c01004XSY010F010.Name = "c01004XSY010F010"
        Me.c01004XSY010F010.ReadOnly = True
        Me.c01004XSY010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01004XSY010F010.ToolTipText = "コンピュータ名"
        Me.c01004XSY010F010.Width = 145
        '
        'c02003XSY010F010
        '
        Me.c02003XSY010F010.DataPropertyName = "START_DT"
        Me.c02003XSY010F010.HeaderText = "起動日時"
        Me.c02003XSY010F010.Name = "c02003XSY010F010"
        Me.c02003XSY010F010.ReadOnly = True
        Me.c02003XSY010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02003XSY010F010.ToolTipText = "起動日時"
        Me.c02003XSY010F010.Width = 140
        '
        'c03003XSY010F010
        '
        Me.c03003XSY010F010.DataPropertyName = "PRD_NO"
        Me.c03003XSY010F010.HeaderText = "製品コード"
        Me.c03003XSY010F010.Name = "c03003XSY010F010"
        Me.c03003XSY010F010.ReadOnly = True
        Me.c03003XSY010F010.ToolTipText = "製品コード"
        Me.c03003XSY010F010.Visible = False
        '
        'c04003XSY010F010
        '
        Me.c04003XSY010F010.DataPropertyName = "PRD_NM"
        Me.c04003XSY010F010.HeaderText = "製品名"
        Me.c04003XSY010F010.Name = "c04003XSY010F010"
        Me.c04003XSY010F010.ReadOnly = True
        Me.c04003XSY010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04003XSY010F010.ToolTipText = "製品名"
        Me.c04003XSY010F010.Width = 120
        '
        'c05003XSY010F010
        '
        Me.c05003XSY010F010.DataPropertyName = "FNC_CD"
        Me.c05003XSY010F010.HeaderText = "処理コード"
        Me.c05003XSY010F010.Name = "c05003XSY010F010"
        Me.c05003XSY010F010.ReadOnly = True
        Me.c05003XSY010F010.ToolTipText = "処理コード"
        Me.c05003XSY010F010.Visible = False
        Me.c05003XSY010F010.Width = 110
        '
        'c06003XSY010F010
        '
        Me.c06003XSY010F010.DataPropertyName = "FNC_NM"
        Me.c06003XSY010F010.HeaderText = "処理名"
        Me.c06003XSY010F010.Name = "c06003XSY010F010"
        Me.c06003XSY010F010.ReadOnly = True
        Me.c06003XSY010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06003XSY010F010.ToolTipText = "処理名"
        Me.c06003XSY010F010.Width = 120
        '
        'c07003XSY010F010
        '
        Me.c07003XSY010F010.DataPropertyName = "USER_CD"
        Me.c07003XSY010F010.HeaderText = "使用者"
        Me.c07003XSY010F010.Name = "c07003XSY010F010"
        Me.c07003XSY010F010.ReadOnly = True
        Me.c07003XSY010F010.ToolTipText = "使用者コード"
        Me.c07003XSY010F010.Visible = False
        Me.c07003XSY010F010.Width = 90
        '
        'c08003XSY010F010
        '
        Me.c08003XSY010F010.DataPropertyName = "STAFF_NM"
        Me.c08003XSY010F010.HeaderText = "使用者名"
        Me.c08003XSY010F010.Name = "c08003XSY010F010"
        Me.c08003XSY010F010.ReadOnly = True
        Me.c08003XSY010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08003XSY010F010.ToolTipText = "使用者名"
        Me.c08003XSY010F010.Width = 130
        '
        'c09003XSY010F010
        '
        Me.c09003XSY010F010.DataPropertyName = "PATIENT_NO"
        Me.c09003XSY010F010.HeaderText = "患者番号"
        Me.c09003XSY010F010.Name = "c09003XSY010F010"
        Me.c09003XSY010F010.ReadOnly = True
        Me.c09003XSY010F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09003XSY010F010.ToolTipText = "患者番号"
        '
        'c10003XSY010F010
        '
        Me.c10003XSY010F010.DataPropertyName = "PATIENT_NM"
        Me.c10003XSY010F010.HeaderText = "患者名"
        Me.c10003XSY010F010.Name = "c10003XSY010F010"
        Me.c10003XSY010F010.ReadOnly = True
        Me.c10003XSY010F010.ToolTipText = "患者名"
        Me.c10003XSY010F010.Visible = False
        '
        'XSY010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(807, 444)
        Me.Controls.Add(Me.dgv003XSY010F010)
        Me.Controls.Add(Me.lbl002XSY010F010)
        Me.Controls.Add(Me.btn001XSY010F010)
        Me.Name = "XSY010F010"
        Me.Text = "起動状況確認"
        Me.Title = "起 動 状 況 確 認"
        Me.Controls.SetChildIndex(Me.btn001XSY010F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002XSY010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv003XSY010F010, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        CType(Me.dgv003XSY010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl002XSY010F010 As System.Windows.Forms.Label
    Friend WithEvents btn001XSY010F010 As System.Windows.Forms.Button
    Friend WithEvents dgv003XSY010F010 As System.Windows.Forms.DataGridView
    Friend WithEvents c01004XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10003XSY010F010 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
