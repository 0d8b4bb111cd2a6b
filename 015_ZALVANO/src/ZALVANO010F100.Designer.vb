<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZALVANO010F100
    Inherits ZALVANO000F010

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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001ZALVANO010F100 = New System.Windows.Forms.DataGridView()
        Me.c01001ZALVANO010F100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02001ZALVANO010F100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03001ZALVANO010F100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001ZALVANO010F100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001ZALVANO010F100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001ZALVANO010F100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001ZALVANO000F010.SuspendLayout()
        CType(Me.dgv001ZALVANO010F100, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004ZALVANO000F010
        '
        Me.btn004ZALVANO000F010.Location = New System.Drawing.Point(896, 8)
        Me.btn004ZALVANO000F010.Visible = False
        '
        'btn005ZALVANO000F010
        '
        Me.btn005ZALVANO000F010.CausesValidation = False
        Me.btn005ZALVANO000F010.Location = New System.Drawing.Point(987, 8)
        Me.btn005ZALVANO000F010.TabIndex = 999
        Me.btn005ZALVANO000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002ZALVANO000F010
        '
        Me.lbl002ZALVANO000F010.Location = New System.Drawing.Point(11, 6)
        Me.lbl002ZALVANO000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002ZALVANO000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002ZALVANO000F010.Text = "エ ラ ー メ ッ セ ー ジ"
        '
        'pnl001ZALVANO000F010
        '
        Me.pnl001ZALVANO000F010.Size = New System.Drawing.Size(1079, 55)
        '
        'dgv001ZALVANO010F100
        '
        Me.dgv001ZALVANO010F100.AllowUserToAddRows = False
        Me.dgv001ZALVANO010F100.AllowUserToDeleteRows = False
        Me.dgv001ZALVANO010F100.AllowUserToResizeRows = False
        Me.dgv001ZALVANO010F100.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001ZALVANO010F100.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001ZALVANO010F100, Me.c02001ZALVANO010F100, Me.c03001ZALVANO010F100, Me.c04001ZALVANO010F100, Me.c05001ZALVANO010F100, Me.c06001ZALVANO010F100})
        Me.dgv001ZALVANO010F100.EnableHeadersVisualStyles = False
        Me.dgv001ZALVANO010F100.Location = New System.Drawing.Point(2, 58)
        Me.dgv001ZALVANO010F100.MultiSelect = False
        Me.dgv001ZALVANO010F100.Name = "dgv001ZALVANO010F100"
        Me.dgv001ZALVANO010F100.ReadOnly = True
        Me.dgv001ZALVANO010F100.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001ZALVANO010F100.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv001ZALVANO010F100.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001ZALVANO010F100.RowTemplate.Height = 21
        Me.dgv001ZALVANO010F100.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001ZALVANO010F100.Size = New System.Drawing.Size(1078, 333)
        Me.dgv001ZALVANO010F100.TabIndex = 0
        '
        'c01001ZALVANO010F100
        '
        Me.c01001ZALVANO010F100.DataPropertyName = "ERR_NO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = "0"
        Me.c01001ZALVANO010F100.DefaultCellStyle = DataGridViewCellStyle5
        Me.c01001ZALVANO010F100.FillWeight = 50.0!
        Me.c01001ZALVANO010F100.HeaderText = "No"
        Me.c01001ZALVANO010F100.Name = "c01001ZALVANO010F100"
        Me.c01001ZALVANO010F100.ReadOnly = True
        Me.c01001ZALVANO010F100.ToolTipText = "No"
        Me.c01001ZALVANO010F100.Width = 50
        '
        'c02001ZALVANO010F100
        '
        Me.c02001ZALVANO010F100.DataPropertyName = "ERR_PATIENT_NO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c02001ZALVANO010F100.DefaultCellStyle = DataGridViewCellStyle6
        Me.c02001ZALVANO010F100.FillWeight = 95.0!
        Me.c02001ZALVANO010F100.HeaderText = "患者番号"
        Me.c02001ZALVANO010F100.Name = "c02001ZALVANO010F100"
        Me.c02001ZALVANO010F100.ReadOnly = True
        Me.c02001ZALVANO010F100.ToolTipText = "患者番号"
        Me.c02001ZALVANO010F100.Width = 95
        '
        'c03001ZALVANO010F100
        '
        Me.c03001ZALVANO010F100.DataPropertyName = "ERR_HISTORY_NO"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c03001ZALVANO010F100.DefaultCellStyle = DataGridViewCellStyle1
        Me.c03001ZALVANO010F100.FillWeight = 70.0!
        Me.c03001ZALVANO010F100.HeaderText = "歴番号"
        Me.c03001ZALVANO010F100.Name = "c03001ZALVANO010F100"
        Me.c03001ZALVANO010F100.ReadOnly = True
        Me.c03001ZALVANO010F100.ToolTipText = "歴番号"
        Me.c03001ZALVANO010F100.Width = 70
        '
        'c04001ZALVANO010F100
        '
        Me.c04001ZALVANO010F100.DataPropertyName = "ERR_LENDITEM_RNM"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c04001ZALVANO010F100.DefaultCellStyle = DataGridViewCellStyle2
        Me.c04001ZALVANO010F100.FillWeight = 65.0!
        Me.c04001ZALVANO010F100.HeaderText = "貸出物"
        Me.c04001ZALVANO010F100.Name = "c04001ZALVANO010F100"
        Me.c04001ZALVANO010F100.ReadOnly = True
        Me.c04001ZALVANO010F100.ToolTipText = "貸出物略称"
        Me.c04001ZALVANO010F100.Width = 65
        '
        'c05001ZALVANO010F100
        '
        Me.c05001ZALVANO010F100.DataPropertyName = "ERR_MSG"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001ZALVANO010F100.DefaultCellStyle = DataGridViewCellStyle3
        Me.c05001ZALVANO010F100.FillWeight = 700.0!
        Me.c05001ZALVANO010F100.HeaderText = "メッセージ"
        Me.c05001ZALVANO010F100.Name = "c05001ZALVANO010F100"
        Me.c05001ZALVANO010F100.ReadOnly = True
        Me.c05001ZALVANO010F100.ToolTipText = "メッセージ"
        Me.c05001ZALVANO010F100.Width = 700
        '
        'c06001ZALVANO010F100
        '
        Me.c06001ZALVANO010F100.DataPropertyName = "ERR_CD"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c06001ZALVANO010F100.DefaultCellStyle = DataGridViewCellStyle7
        Me.c06001ZALVANO010F100.FillWeight = 75.0!
        Me.c06001ZALVANO010F100.HeaderText = "コード"
        Me.c06001ZALVANO010F100.Name = "c06001ZALVANO010F100"
        Me.c06001ZALVANO010F100.ReadOnly = True
        Me.c06001ZALVANO010F100.ToolTipText = "コード"
        Me.c06001ZALVANO010F100.Width = 75
        '
        'ZALVANO010F100
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1083, 423)
        Me.Controls.Add(Me.dgv001ZALVANO010F100)
        Me.Name = "ZALVANO010F100"
        Me.Text = "エラーメッセージ"
        Me.Title = "エ ラ ー メ ッ セ ー ジ"
        Me.Controls.SetChildIndex(Me.pnl001ZALVANO000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv001ZALVANO010F100, 0)
        Me.pnl001ZALVANO000F010.ResumeLayout(False)
        Me.pnl001ZALVANO000F010.PerformLayout()
        CType(Me.dgv001ZALVANO010F100, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv001ZALVANO010F100 As System.Windows.Forms.DataGridView
    Friend WithEvents c01001ZALVANO010F100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02001ZALVANO010F100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03001ZALVANO010F100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04001ZALVANO010F100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05001ZALVANO010F100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06001ZALVANO010F100 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
