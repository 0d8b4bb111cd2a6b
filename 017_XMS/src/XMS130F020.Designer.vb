<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XMS130F020
    Inherits XMS.XMS000F010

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl001XMS130F020 = New System.Windows.Forms.Label
        Me.txt002XMS130F020 = New TELREMEX.BT_TextBox
        Me.lbl003XMS130F020 = New System.Windows.Forms.Label
        Me.txt004XMS130F020 = New TELREMEX.BT_TextBox
        Me.lbl005XMS130F020 = New System.Windows.Forms.Label
        Me.num006XMS130F020 = New TELREMEX.BT_Number
        Me.lbl007XMS130F020 = New System.Windows.Forms.Label
        Me.dgv008XMS130F020 = New System.Windows.Forms.DataGridView
        Me.c01008XMS130F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02008XMS130F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03008XMS130F020 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl009XMS130F020 = New System.Windows.Forms.Label
        Me.lbl010XMS130F020 = New System.Windows.Forms.Label
        Me.pnl001XMS000F010.SuspendLayout()
        CType(Me.dgv008XMS130F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XMS000F010
        '
        Me.btn004XMS000F010.Location = New System.Drawing.Point(293, 7)
        Me.btn004XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004XMS000F010.TabIndex = 0
        '
        'btn008XMS000F010
        '
        Me.btn008XMS000F010.Location = New System.Drawing.Point(657, 7)
        Me.btn008XMS000F010.TabIndex = 0
        '
        'btn007XMS000F010
        '
        Me.btn007XMS000F010.Location = New System.Drawing.Point(566, 7)
        Me.btn007XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn007XMS000F010.TabIndex = 0
        '
        'btn006XMS000F010
        '
        Me.btn006XMS000F010.Location = New System.Drawing.Point(475, 7)
        Me.btn006XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006XMS000F010.TabIndex = 0
        '
        'btn005XMS000F010
        '
        Me.btn005XMS000F010.Location = New System.Drawing.Point(384, 7)
        Me.btn005XMS000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn005XMS000F010.TabIndex = 0
        '
        'lbl002XMS000F010
        '
        Me.lbl002XMS000F010.Size = New System.Drawing.Size(273, 35)
        Me.lbl002XMS000F010.Text = "医療機関グループ"
        '
        'pnl001XMS000F010
        '
        Me.pnl001XMS000F010.Size = New System.Drawing.Size(749, 55)
        Me.pnl001XMS000F010.TabIndex = 0
        '
        'lbl001XMS130F020
        '
        Me.lbl001XMS130F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl001XMS130F020.Location = New System.Drawing.Point(36, 66)
        Me.lbl001XMS130F020.Name = "lbl001XMS130F020"
        Me.lbl001XMS130F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl001XMS130F020.TabIndex = 0
        Me.lbl001XMS130F020.Text = "コード"
        '
        'txt002XMS130F020
        '
        Me.txt002XMS130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt002XMS130F020.Location = New System.Drawing.Point(105, 63)
        Me.txt002XMS130F020.MaxLength = 9
        Me.txt002XMS130F020.Name = "txt002XMS130F020"
        Me.txt002XMS130F020.Size = New System.Drawing.Size(82, 22)
        Me.txt002XMS130F020.TabIndex = 1
        '
        'lbl003XMS130F020
        '
        Me.lbl003XMS130F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl003XMS130F020.Location = New System.Drawing.Point(36, 93)
        Me.lbl003XMS130F020.Name = "lbl003XMS130F020"
        Me.lbl003XMS130F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl003XMS130F020.TabIndex = 0
        Me.lbl003XMS130F020.Text = "名称"
        '
        'txt004XMS130F020
        '
        Me.txt004XMS130F020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt004XMS130F020.Location = New System.Drawing.Point(105, 90)
        Me.txt004XMS130F020.MaxByteLength = 30
        Me.txt004XMS130F020.MaxLength = 30
        Me.txt004XMS130F020.Name = "txt004XMS130F020"
        Me.txt004XMS130F020.Size = New System.Drawing.Size(252, 22)
        Me.txt004XMS130F020.TabIndex = 2
        '
        'lbl005XMS130F020
        '
        Me.lbl005XMS130F020.Location = New System.Drawing.Point(36, 121)
        Me.lbl005XMS130F020.Name = "lbl005XMS130F020"
        Me.lbl005XMS130F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl005XMS130F020.TabIndex = 0
        Me.lbl005XMS130F020.Text = "表示順"
        '
        'num006XMS130F020
        '
        Me.num006XMS130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num006XMS130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num006XMS130F020.Location = New System.Drawing.Point(105, 117)
        Me.num006XMS130F020.Maximum = "999999999"
        Me.num006XMS130F020.MaxLength = 9
        Me.num006XMS130F020.Minimum = "0"
        Me.num006XMS130F020.Name = "num006XMS130F020"
        Me.num006XMS130F020.Size = New System.Drawing.Size(82, 22)
        Me.num006XMS130F020.TabIndex = 3
        Me.num006XMS130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl007XMS130F020
        '
        Me.lbl007XMS130F020.Location = New System.Drawing.Point(208, 117)
        Me.lbl007XMS130F020.Name = "lbl007XMS130F020"
        Me.lbl007XMS130F020.Size = New System.Drawing.Size(311, 30)
        Me.lbl007XMS130F020.TabIndex = 0
        Me.lbl007XMS130F020.Text = "統計作成時に横軸として使用する場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録件数を８０件以内にしてください！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'dgv008XMS130F020
        '
        Me.dgv008XMS130F020.AllowUserToAddRows = False
        Me.dgv008XMS130F020.AllowUserToDeleteRows = False
        Me.dgv008XMS130F020.AllowUserToResizeRows = False
        Me.dgv008XMS130F020.ColumnHeadersHeight = 21
        Me.dgv008XMS130F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv008XMS130F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008XMS130F020, Me.c02008XMS130F020, Me.c03008XMS130F020})
        Me.dgv008XMS130F020.EnableHeadersVisualStyles = False
        Me.dgv008XMS130F020.Location = New System.Drawing.Point(14, 153)
        Me.dgv008XMS130F020.MultiSelect = False
        Me.dgv008XMS130F020.Name = "dgv008XMS130F020"
        Me.dgv008XMS130F020.ReadOnly = True
        Me.dgv008XMS130F020.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv008XMS130F020.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv008XMS130F020.RowTemplate.Height = 21
        Me.dgv008XMS130F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv008XMS130F020.Size = New System.Drawing.Size(505, 201)
        Me.dgv008XMS130F020.StandardTab = True
        Me.dgv008XMS130F020.TabIndex = 4
        Me.dgv008XMS130F020.TabStop = False
        '
        'c01008XMS130F020
        '
        Me.c01008XMS130F020.DataPropertyName = "MED_AGENCY_GRP_CD"
        Me.c01008XMS130F020.FillWeight = 90.0!
        Me.c01008XMS130F020.HeaderText = "コード"
        Me.c01008XMS130F020.Name = "c01008XMS130F020"
        Me.c01008XMS130F020.ReadOnly = True
        Me.c01008XMS130F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01008XMS130F020.Width = 90
        '
        'c02008XMS130F020
        '
        Me.c02008XMS130F020.DataPropertyName = "MED_AGENCY_GRP_NM"
        Me.c02008XMS130F020.FillWeight = 300.0!
        Me.c02008XMS130F020.HeaderText = "医療機関グループ名"
        Me.c02008XMS130F020.Name = "c02008XMS130F020"
        Me.c02008XMS130F020.ReadOnly = True
        Me.c02008XMS130F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02008XMS130F020.Width = 300
        '
        'c03008XMS130F020
        '
        Me.c03008XMS130F020.DataPropertyName = "DSPORDER"
        Me.c03008XMS130F020.FillWeight = 90.0!
        Me.c03008XMS130F020.HeaderText = "表示順"
        Me.c03008XMS130F020.Name = "c03008XMS130F020"
        Me.c03008XMS130F020.ReadOnly = True
        Me.c03008XMS130F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03008XMS130F020.Width = 90
        '
        'lbl009XMS130F020
        '
        Me.lbl009XMS130F020.AutoEllipsis = True
        Me.lbl009XMS130F020.Location = New System.Drawing.Point(382, 358)
        Me.lbl009XMS130F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl009XMS130F020.Name = "lbl009XMS130F020"
        Me.lbl009XMS130F020.Size = New System.Drawing.Size(114, 15)
        Me.lbl009XMS130F020.TabIndex = 0
        Me.lbl009XMS130F020.Text = "0"
        Me.lbl009XMS130F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010XMS130F020
        '
        Me.lbl010XMS130F020.AutoSize = True
        Me.lbl010XMS130F020.Location = New System.Drawing.Point(496, 358)
        Me.lbl010XMS130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl010XMS130F020.Name = "lbl010XMS130F020"
        Me.lbl010XMS130F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl010XMS130F020.TabIndex = 0
        Me.lbl010XMS130F020.Text = "件"
        '
        'XMS130F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(749, 407)
        Me.Controls.Add(Me.lbl001XMS130F020)
        Me.Controls.Add(Me.txt002XMS130F020)
        Me.Controls.Add(Me.lbl010XMS130F020)
        Me.Controls.Add(Me.dgv008XMS130F020)
        Me.Controls.Add(Me.lbl009XMS130F020)
        Me.Controls.Add(Me.num006XMS130F020)
        Me.Controls.Add(Me.lbl005XMS130F020)
        Me.Controls.Add(Me.lbl007XMS130F020)
        Me.Controls.Add(Me.txt004XMS130F020)
        Me.Controls.Add(Me.lbl003XMS130F020)
        Me.Name = "XMS130F020"
        Me.Text = "医療機関グループ"
        Me.Title = "医療機関グループ"
        Me.Controls.SetChildIndex(Me.lbl003XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.txt004XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.lbl007XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.lbl005XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.num006XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.lbl009XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.dgv008XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.lbl010XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.txt002XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.lbl001XMS130F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001XMS000F010, 0)
        Me.pnl001XMS000F010.ResumeLayout(False)
        Me.pnl001XMS000F010.PerformLayout()
        CType(Me.dgv008XMS130F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001XMS130F020 As System.Windows.Forms.Label
    Friend WithEvents txt002XMS130F020 As TELREMEX.BT_TextBox
    Friend WithEvents lbl003XMS130F020 As System.Windows.Forms.Label
    Friend WithEvents txt004XMS130F020 As TELREMEX.BT_TextBox
    Friend WithEvents lbl005XMS130F020 As System.Windows.Forms.Label
    Friend WithEvents num006XMS130F020 As TELREMEX.BT_Number
    Friend WithEvents lbl007XMS130F020 As System.Windows.Forms.Label
    Friend WithEvents dgv008XMS130F020 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl009XMS130F020 As System.Windows.Forms.Label
    Friend WithEvents lbl010XMS130F020 As System.Windows.Forms.Label
    Friend WithEvents c01008XMS130F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02008XMS130F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03008XMS130F020 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
