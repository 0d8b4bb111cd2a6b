<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL020F010
  Inherits BRIVIVEL000F010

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
    Me.grp001BRIVIVEL020F010 = New System.Windows.Forms.GroupBox()
    Me.cmb002BRIVIVEL020F010 = New TELREMEX.BT_MultiComboBox()
    Me.rdo004BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.rdo003BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.grp005BRIVIVEL020F010 = New System.Windows.Forms.GroupBox()
    Me.cmb006BRIVIVEL020F010 = New TELREMEX.BT_MultiComboBox()
    Me.rdo008BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.rdo007BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.grp009BRIVIVEL020F010 = New System.Windows.Forms.GroupBox()
    Me.cmb010BRIVIVEL020F010 = New TELREMEX.BT_MultiComboBox()
    Me.rdo012BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.rdo011BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.grp013BRIVIVEL020F010 = New System.Windows.Forms.GroupBox()
    Me.cmb014BRIVIVEL020F010 = New TELREMEX.BT_MultiComboBox()
    Me.rdo016BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.rdo015BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.grp017BRIVIVEL020F010 = New System.Windows.Forms.GroupBox()
    Me.cmb018BRIVIVEL020F010 = New TELREMEX.BT_MultiComboBox()
    Me.rdo020BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.rdo019BRIVIVEL020F010 = New System.Windows.Forms.RadioButton()
    Me.pnl001BRIVIVEL000F010.SuspendLayout()
    Me.grp001BRIVIVEL020F010.SuspendLayout()
    Me.grp005BRIVIVEL020F010.SuspendLayout()
    Me.grp009BRIVIVEL020F010.SuspendLayout()
    Me.grp013BRIVIVEL020F010.SuspendLayout()
    Me.grp017BRIVIVEL020F010.SuspendLayout()
    Me.SuspendLayout()
    '
    'btn005BRIVIVEL000F010
    '
    Me.btn005BRIVIVEL000F010.CausesValidation = False
    Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(369, 7)
    '
    'btn004BRIVIVEL000F010
    '
    Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(278, 7)
    '
    'lbl002BRIVIVEL000F010
    '
    Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
    Me.lbl002BRIVIVEL000F010.Text = "並 べ 替 え"
    '
    'pnl001BRIVIVEL000F010
    '
    Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(461, 55)
    '
    'grp001BRIVIVEL020F010
    '
    Me.grp001BRIVIVEL020F010.Controls.Add(Me.cmb002BRIVIVEL020F010)
    Me.grp001BRIVIVEL020F010.Controls.Add(Me.rdo004BRIVIVEL020F010)
    Me.grp001BRIVIVEL020F010.Controls.Add(Me.rdo003BRIVIVEL020F010)
    Me.grp001BRIVIVEL020F010.Location = New System.Drawing.Point(12, 65)
    Me.grp001BRIVIVEL020F010.Name = "grp001BRIVIVEL020F010"
    Me.grp001BRIVIVEL020F010.Size = New System.Drawing.Size(434, 59)
    Me.grp001BRIVIVEL020F010.TabIndex = 1
    Me.grp001BRIVIVEL020F010.TabStop = False
    Me.grp001BRIVIVEL020F010.Text = "最優先されるキー"
    '
    'cmb002BRIVIVEL020F010
    '
    Me.cmb002BRIVIVEL020F010.ColWidths = New String() {"0", "30"}
    Me.cmb002BRIVIVEL020F010.DisplayMemberEx = Nothing
    Me.cmb002BRIVIVEL020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb002BRIVIVEL020F010.DropDownWidth = 241
    Me.cmb002BRIVIVEL020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb002BRIVIVEL020F010.FormattingEnabled = True
    Me.cmb002BRIVIVEL020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.cmb002BRIVIVEL020F010.Location = New System.Drawing.Point(14, 22)
    Me.cmb002BRIVIVEL020F010.MaxLength = 50
    Me.cmb002BRIVIVEL020F010.Name = "cmb002BRIVIVEL020F010"
    Me.cmb002BRIVIVEL020F010.Size = New System.Drawing.Size(277, 23)
    Me.cmb002BRIVIVEL020F010.TabIndex = 1
    '
    'rdo004BRIVIVEL020F010
    '
    Me.rdo004BRIVIVEL020F010.Location = New System.Drawing.Point(368, 22)
    Me.rdo004BRIVIVEL020F010.Name = "rdo004BRIVIVEL020F010"
    Me.rdo004BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo004BRIVIVEL020F010.TabIndex = 3
    Me.rdo004BRIVIVEL020F010.Text = "降順"
    Me.rdo004BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'rdo003BRIVIVEL020F010
    '
    Me.rdo003BRIVIVEL020F010.Checked = True
    Me.rdo003BRIVIVEL020F010.Location = New System.Drawing.Point(302, 22)
    Me.rdo003BRIVIVEL020F010.Name = "rdo003BRIVIVEL020F010"
    Me.rdo003BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo003BRIVIVEL020F010.TabIndex = 2
    Me.rdo003BRIVIVEL020F010.TabStop = True
    Me.rdo003BRIVIVEL020F010.Text = "昇順"
    Me.rdo003BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'grp005BRIVIVEL020F010
    '
    Me.grp005BRIVIVEL020F010.Controls.Add(Me.cmb006BRIVIVEL020F010)
    Me.grp005BRIVIVEL020F010.Controls.Add(Me.rdo008BRIVIVEL020F010)
    Me.grp005BRIVIVEL020F010.Controls.Add(Me.rdo007BRIVIVEL020F010)
    Me.grp005BRIVIVEL020F010.Location = New System.Drawing.Point(13, 130)
    Me.grp005BRIVIVEL020F010.Name = "grp005BRIVIVEL020F010"
    Me.grp005BRIVIVEL020F010.Size = New System.Drawing.Size(434, 59)
    Me.grp005BRIVIVEL020F010.TabIndex = 2
    Me.grp005BRIVIVEL020F010.TabStop = False
    Me.grp005BRIVIVEL020F010.Text = "２番目に優先されるキー"
    '
    'cmb006BRIVIVEL020F010
    '
    Me.cmb006BRIVIVEL020F010.ColWidths = New String() {"0", "30"}
    Me.cmb006BRIVIVEL020F010.DisplayMemberEx = Nothing
    Me.cmb006BRIVIVEL020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb006BRIVIVEL020F010.DropDownWidth = 241
    Me.cmb006BRIVIVEL020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb006BRIVIVEL020F010.FormattingEnabled = True
    Me.cmb006BRIVIVEL020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.cmb006BRIVIVEL020F010.Location = New System.Drawing.Point(13, 22)
    Me.cmb006BRIVIVEL020F010.MaxLength = 50
    Me.cmb006BRIVIVEL020F010.Name = "cmb006BRIVIVEL020F010"
    Me.cmb006BRIVIVEL020F010.Size = New System.Drawing.Size(277, 23)
    Me.cmb006BRIVIVEL020F010.TabIndex = 1
    '
    'rdo008BRIVIVEL020F010
    '
    Me.rdo008BRIVIVEL020F010.Location = New System.Drawing.Point(368, 22)
    Me.rdo008BRIVIVEL020F010.Name = "rdo008BRIVIVEL020F010"
    Me.rdo008BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo008BRIVIVEL020F010.TabIndex = 3
    Me.rdo008BRIVIVEL020F010.Text = "降順"
    Me.rdo008BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'rdo007BRIVIVEL020F010
    '
    Me.rdo007BRIVIVEL020F010.Checked = True
    Me.rdo007BRIVIVEL020F010.Location = New System.Drawing.Point(302, 22)
    Me.rdo007BRIVIVEL020F010.Name = "rdo007BRIVIVEL020F010"
    Me.rdo007BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo007BRIVIVEL020F010.TabIndex = 2
    Me.rdo007BRIVIVEL020F010.TabStop = True
    Me.rdo007BRIVIVEL020F010.Text = "昇順"
    Me.rdo007BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'grp009BRIVIVEL020F010
    '
    Me.grp009BRIVIVEL020F010.Controls.Add(Me.cmb010BRIVIVEL020F010)
    Me.grp009BRIVIVEL020F010.Controls.Add(Me.rdo012BRIVIVEL020F010)
    Me.grp009BRIVIVEL020F010.Controls.Add(Me.rdo011BRIVIVEL020F010)
    Me.grp009BRIVIVEL020F010.Location = New System.Drawing.Point(13, 196)
    Me.grp009BRIVIVEL020F010.Name = "grp009BRIVIVEL020F010"
    Me.grp009BRIVIVEL020F010.Size = New System.Drawing.Size(434, 59)
    Me.grp009BRIVIVEL020F010.TabIndex = 2
    Me.grp009BRIVIVEL020F010.TabStop = False
    Me.grp009BRIVIVEL020F010.Text = "３番目に優先されるキー"
    '
    'cmb010BRIVIVEL020F010
    '
    Me.cmb010BRIVIVEL020F010.ColWidths = New String() {"0", "30"}
    Me.cmb010BRIVIVEL020F010.DisplayMemberEx = Nothing
    Me.cmb010BRIVIVEL020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb010BRIVIVEL020F010.DropDownWidth = 241
    Me.cmb010BRIVIVEL020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb010BRIVIVEL020F010.FormattingEnabled = True
    Me.cmb010BRIVIVEL020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.cmb010BRIVIVEL020F010.Location = New System.Drawing.Point(13, 22)
    Me.cmb010BRIVIVEL020F010.MaxLength = 50
    Me.cmb010BRIVIVEL020F010.Name = "cmb010BRIVIVEL020F010"
    Me.cmb010BRIVIVEL020F010.Size = New System.Drawing.Size(277, 23)
    Me.cmb010BRIVIVEL020F010.TabIndex = 1
    '
    'rdo012BRIVIVEL020F010
    '
    Me.rdo012BRIVIVEL020F010.Location = New System.Drawing.Point(368, 22)
    Me.rdo012BRIVIVEL020F010.Name = "rdo012BRIVIVEL020F010"
    Me.rdo012BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo012BRIVIVEL020F010.TabIndex = 3
    Me.rdo012BRIVIVEL020F010.Text = "降順"
    Me.rdo012BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'rdo011BRIVIVEL020F010
    '
    Me.rdo011BRIVIVEL020F010.Checked = True
    Me.rdo011BRIVIVEL020F010.Location = New System.Drawing.Point(302, 22)
    Me.rdo011BRIVIVEL020F010.Name = "rdo011BRIVIVEL020F010"
    Me.rdo011BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo011BRIVIVEL020F010.TabIndex = 2
    Me.rdo011BRIVIVEL020F010.TabStop = True
    Me.rdo011BRIVIVEL020F010.Text = "昇順"
    Me.rdo011BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'grp013BRIVIVEL020F010
    '
    Me.grp013BRIVIVEL020F010.Controls.Add(Me.cmb014BRIVIVEL020F010)
    Me.grp013BRIVIVEL020F010.Controls.Add(Me.rdo016BRIVIVEL020F010)
    Me.grp013BRIVIVEL020F010.Controls.Add(Me.rdo015BRIVIVEL020F010)
    Me.grp013BRIVIVEL020F010.Location = New System.Drawing.Point(13, 262)
    Me.grp013BRIVIVEL020F010.Name = "grp013BRIVIVEL020F010"
    Me.grp013BRIVIVEL020F010.Size = New System.Drawing.Size(434, 59)
    Me.grp013BRIVIVEL020F010.TabIndex = 4
    Me.grp013BRIVIVEL020F010.TabStop = False
    Me.grp013BRIVIVEL020F010.Text = "４番目に優先されるキー"
    '
    'cmb014BRIVIVEL020F010
    '
    Me.cmb014BRIVIVEL020F010.ColWidths = New String() {"0", "30"}
    Me.cmb014BRIVIVEL020F010.DisplayMemberEx = Nothing
    Me.cmb014BRIVIVEL020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb014BRIVIVEL020F010.DropDownWidth = 241
    Me.cmb014BRIVIVEL020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb014BRIVIVEL020F010.FormattingEnabled = True
    Me.cmb014BRIVIVEL020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.cmb014BRIVIVEL020F010.Location = New System.Drawing.Point(13, 22)
    Me.cmb014BRIVIVEL020F010.MaxLength = 50
    Me.cmb014BRIVIVEL020F010.Name = "cmb014BRIVIVEL020F010"
    Me.cmb014BRIVIVEL020F010.Size = New System.Drawing.Size(277, 23)
    Me.cmb014BRIVIVEL020F010.TabIndex = 1
    '
    'rdo016BRIVIVEL020F010
    '
    Me.rdo016BRIVIVEL020F010.Location = New System.Drawing.Point(368, 22)
    Me.rdo016BRIVIVEL020F010.Name = "rdo016BRIVIVEL020F010"
    Me.rdo016BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo016BRIVIVEL020F010.TabIndex = 3
    Me.rdo016BRIVIVEL020F010.Text = "降順"
    Me.rdo016BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'rdo015BRIVIVEL020F010
    '
    Me.rdo015BRIVIVEL020F010.Checked = True
    Me.rdo015BRIVIVEL020F010.Location = New System.Drawing.Point(302, 22)
    Me.rdo015BRIVIVEL020F010.Name = "rdo015BRIVIVEL020F010"
    Me.rdo015BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo015BRIVIVEL020F010.TabIndex = 2
    Me.rdo015BRIVIVEL020F010.TabStop = True
    Me.rdo015BRIVIVEL020F010.Text = "昇順"
    Me.rdo015BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'grp017BRIVIVEL020F010
    '
    Me.grp017BRIVIVEL020F010.Controls.Add(Me.cmb018BRIVIVEL020F010)
    Me.grp017BRIVIVEL020F010.Controls.Add(Me.rdo020BRIVIVEL020F010)
    Me.grp017BRIVIVEL020F010.Controls.Add(Me.rdo019BRIVIVEL020F010)
    Me.grp017BRIVIVEL020F010.Location = New System.Drawing.Point(13, 328)
    Me.grp017BRIVIVEL020F010.Name = "grp017BRIVIVEL020F010"
    Me.grp017BRIVIVEL020F010.Size = New System.Drawing.Size(434, 59)
    Me.grp017BRIVIVEL020F010.TabIndex = 5
    Me.grp017BRIVIVEL020F010.TabStop = False
    Me.grp017BRIVIVEL020F010.Text = "５番目に優先されるキー"
    '
    'cmb018BRIVIVEL020F010
    '
    Me.cmb018BRIVIVEL020F010.ColWidths = New String() {"0", "30"}
    Me.cmb018BRIVIVEL020F010.DisplayMemberEx = Nothing
    Me.cmb018BRIVIVEL020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmb018BRIVIVEL020F010.DropDownWidth = 241
    Me.cmb018BRIVIVEL020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmb018BRIVIVEL020F010.FormattingEnabled = True
    Me.cmb018BRIVIVEL020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.cmb018BRIVIVEL020F010.Location = New System.Drawing.Point(13, 22)
    Me.cmb018BRIVIVEL020F010.MaxLength = 50
    Me.cmb018BRIVIVEL020F010.Name = "cmb018BRIVIVEL020F010"
    Me.cmb018BRIVIVEL020F010.Size = New System.Drawing.Size(277, 23)
    Me.cmb018BRIVIVEL020F010.TabIndex = 1
    '
    'rdo020BRIVIVEL020F010
    '
    Me.rdo020BRIVIVEL020F010.Location = New System.Drawing.Point(368, 22)
    Me.rdo020BRIVIVEL020F010.Name = "rdo020BRIVIVEL020F010"
    Me.rdo020BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo020BRIVIVEL020F010.TabIndex = 3
    Me.rdo020BRIVIVEL020F010.Text = "降順"
    Me.rdo020BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'rdo019BRIVIVEL020F010
    '
    Me.rdo019BRIVIVEL020F010.Checked = True
    Me.rdo019BRIVIVEL020F010.Location = New System.Drawing.Point(302, 22)
    Me.rdo019BRIVIVEL020F010.Name = "rdo019BRIVIVEL020F010"
    Me.rdo019BRIVIVEL020F010.Size = New System.Drawing.Size(59, 21)
    Me.rdo019BRIVIVEL020F010.TabIndex = 2
    Me.rdo019BRIVIVEL020F010.TabStop = True
    Me.rdo019BRIVIVEL020F010.Text = "昇順"
    Me.rdo019BRIVIVEL020F010.UseVisualStyleBackColor = True
    '
    'BRIVIVEL020F010
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
    Me.ClientSize = New System.Drawing.Size(461, 420)
    Me.Controls.Add(Me.grp001BRIVIVEL020F010)
    Me.Controls.Add(Me.grp005BRIVIVEL020F010)
    Me.Controls.Add(Me.grp009BRIVIVEL020F010)
    Me.Controls.Add(Me.grp013BRIVIVEL020F010)
    Me.Controls.Add(Me.grp017BRIVIVEL020F010)
    Me.Name = "BRIVIVEL020F010"
    Me.Text = "並べ替え"
    Me.Title = "並 べ 替 え"
    Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
    Me.Controls.SetChildIndex(Me.grp017BRIVIVEL020F010, 0)
    Me.Controls.SetChildIndex(Me.grp013BRIVIVEL020F010, 0)
    Me.Controls.SetChildIndex(Me.grp009BRIVIVEL020F010, 0)
    Me.Controls.SetChildIndex(Me.grp005BRIVIVEL020F010, 0)
    Me.Controls.SetChildIndex(Me.grp001BRIVIVEL020F010, 0)
    Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
    Me.pnl001BRIVIVEL000F010.PerformLayout()
    Me.grp001BRIVIVEL020F010.ResumeLayout(False)
    Me.grp005BRIVIVEL020F010.ResumeLayout(False)
    Me.grp009BRIVIVEL020F010.ResumeLayout(False)
    Me.grp013BRIVIVEL020F010.ResumeLayout(False)
    Me.grp017BRIVIVEL020F010.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

#Region "コントロール宣言"
  Private WithEvents grp001BRIVIVEL020F010 As System.Windows.Forms.GroupBox
  Private WithEvents rdo004BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents rdo003BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents grp005BRIVIVEL020F010 As System.Windows.Forms.GroupBox
  Private WithEvents rdo008BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents rdo007BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents grp009BRIVIVEL020F010 As System.Windows.Forms.GroupBox
  Private WithEvents rdo012BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents rdo011BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents grp013BRIVIVEL020F010 As System.Windows.Forms.GroupBox
  Private WithEvents rdo016BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents rdo015BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents grp017BRIVIVEL020F010 As System.Windows.Forms.GroupBox
  Private WithEvents rdo020BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents rdo019BRIVIVEL020F010 As System.Windows.Forms.RadioButton
  Private WithEvents cmb002BRIVIVEL020F010 As TELREMEX.BT_MultiComboBox
  Private WithEvents cmb006BRIVIVEL020F010 As TELREMEX.BT_MultiComboBox
  Private WithEvents cmb010BRIVIVEL020F010 As TELREMEX.BT_MultiComboBox
  Private WithEvents cmb014BRIVIVEL020F010 As TELREMEX.BT_MultiComboBox
  Private WithEvents cmb018BRIVIVEL020F010 As TELREMEX.BT_MultiComboBox
#End Region


End Class
