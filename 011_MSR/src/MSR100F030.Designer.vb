<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR100F030
    Inherits MSR000F010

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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp001MSR100F030 = New System.Windows.Forms.GroupBox()
        Me.lbl006MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl015MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl011MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl008MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl002MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl010MSR100F030 = New System.Windows.Forms.Label()
        Me.cmb009MSR100F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl007MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl018MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl014MSR100F030 = New System.Windows.Forms.Label()
        Me.lbl005MSR100F030 = New System.Windows.Forms.Label()
        Me.cmb017MSR100F030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb013MSR100F030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb004MSR100F030 = New TELREMEX.BT_MultiComboBox()
        Me.rdo016MSR100F030 = New TELREMEX.BT_RadioButton()
        Me.rdo012MSR100F030 = New TELREMEX.BT_RadioButton()
        Me.rdo003MSR100F030 = New TELREMEX.BT_RadioButton()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.grp001MSR100F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(770, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "検 索 結 果 更 新"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(863, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(680, 8)
        '
        'grp001MSR100F030
        '
        Me.grp001MSR100F030.Controls.Add(Me.lbl006MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl015MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl011MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl008MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl002MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl010MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.cmb009MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl007MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl018MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl014MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.lbl005MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.cmb017MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.cmb013MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.cmb004MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.rdo016MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.rdo012MSR100F030)
        Me.grp001MSR100F030.Controls.Add(Me.rdo003MSR100F030)
        Me.grp001MSR100F030.Location = New System.Drawing.Point(13, 70)
        Me.grp001MSR100F030.Name = "grp001MSR100F030"
        Me.grp001MSR100F030.Size = New System.Drawing.Size(842, 305)
        Me.grp001MSR100F030.TabIndex = 1
        Me.grp001MSR100F030.TabStop = False
        '
        'lbl006MSR100F030
        '
        Me.lbl006MSR100F030.AutoSize = True
        Me.lbl006MSR100F030.Location = New System.Drawing.Point(351, 29)
        Me.lbl006MSR100F030.Name = "lbl006MSR100F030"
        Me.lbl006MSR100F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl006MSR100F030.TabIndex = 16
        Me.lbl006MSR100F030.Text = "チェック有"
        '
        'lbl015MSR100F030
        '
        Me.lbl015MSR100F030.AutoSize = True
        Me.lbl015MSR100F030.Location = New System.Drawing.Point(74, 216)
        Me.lbl015MSR100F030.Name = "lbl015MSR100F030"
        Me.lbl015MSR100F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl015MSR100F030.TabIndex = 15
        Me.lbl015MSR100F030.Text = "チェック"
        '
        'lbl011MSR100F030
        '
        Me.lbl011MSR100F030.AutoSize = True
        Me.lbl011MSR100F030.Location = New System.Drawing.Point(74, 124)
        Me.lbl011MSR100F030.Name = "lbl011MSR100F030"
        Me.lbl011MSR100F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl011MSR100F030.TabIndex = 14
        Me.lbl011MSR100F030.Text = "クリア"
        '
        'lbl008MSR100F030
        '
        Me.lbl008MSR100F030.AutoSize = True
        Me.lbl008MSR100F030.Location = New System.Drawing.Point(485, 29)
        Me.lbl008MSR100F030.Name = "lbl008MSR100F030"
        Me.lbl008MSR100F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl008MSR100F030.TabIndex = 13
        Me.lbl008MSR100F030.Text = "移動先"
        '
        'lbl002MSR100F030
        '
        Me.lbl002MSR100F030.AutoSize = True
        Me.lbl002MSR100F030.Location = New System.Drawing.Point(74, 29)
        Me.lbl002MSR100F030.Name = "lbl002MSR100F030"
        Me.lbl002MSR100F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl002MSR100F030.TabIndex = 12
        Me.lbl002MSR100F030.Text = "移動元"
        '
        'lbl010MSR100F030
        '
        Me.lbl010MSR100F030.AutoEllipsis = True
        Me.lbl010MSR100F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MSR100F030.Location = New System.Drawing.Point(557, 49)
        Me.lbl010MSR100F030.Name = "lbl010MSR100F030"
        Me.lbl010MSR100F030.Size = New System.Drawing.Size(169, 23)
        Me.lbl010MSR100F030.TabIndex = 11
        Me.lbl010MSR100F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb009MSR100F030
        '
        Me.cmb009MSR100F030.ColWidths = New String() {"3", "12", "20"}
        Me.cmb009MSR100F030.DisplayMember = "ITEM_CD"
        Me.cmb009MSR100F030.DisplayMemberEx = "ITEM_NM"
        Me.cmb009MSR100F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb009MSR100F030.DropDownWidth = 196
        Me.cmb009MSR100F030.FirstValue = Nothing
        Me.cmb009MSR100F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb009MSR100F030.FormattingEnabled = True
        Me.cmb009MSR100F030.LinkControl = "lbl010MSR100F030"
        Me.cmb009MSR100F030.Location = New System.Drawing.Point(488, 49)
        Me.cmb009MSR100F030.MaxLength = 3
        Me.cmb009MSR100F030.Name = "cmb009MSR100F030"
        Me.cmb009MSR100F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb009MSR100F030.TabIndex = 3
        Me.cmb009MSR100F030.ValueMember = "ITEM_CD"
        '
        'lbl007MSR100F030
        '
        Me.lbl007MSR100F030.AutoSize = True
        Me.lbl007MSR100F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MSR100F030.Location = New System.Drawing.Point(379, 29)
        Me.lbl007MSR100F030.Name = "lbl007MSR100F030"
        Me.lbl007MSR100F030.Size = New System.Drawing.Size(93, 64)
        Me.lbl007MSR100F030.TabIndex = 9
        Me.lbl007MSR100F030.Text = "→"
        '
        'lbl018MSR100F030
        '
        Me.lbl018MSR100F030.AutoEllipsis = True
        Me.lbl018MSR100F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018MSR100F030.Location = New System.Drawing.Point(146, 233)
        Me.lbl018MSR100F030.Name = "lbl018MSR100F030"
        Me.lbl018MSR100F030.Size = New System.Drawing.Size(169, 23)
        Me.lbl018MSR100F030.TabIndex = 8
        Me.lbl018MSR100F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014MSR100F030
        '
        Me.lbl014MSR100F030.AutoEllipsis = True
        Me.lbl014MSR100F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MSR100F030.Location = New System.Drawing.Point(146, 141)
        Me.lbl014MSR100F030.Name = "lbl014MSR100F030"
        Me.lbl014MSR100F030.Size = New System.Drawing.Size(169, 23)
        Me.lbl014MSR100F030.TabIndex = 7
        Me.lbl014MSR100F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MSR100F030
        '
        Me.lbl005MSR100F030.AutoEllipsis = True
        Me.lbl005MSR100F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MSR100F030.Location = New System.Drawing.Point(146, 50)
        Me.lbl005MSR100F030.Name = "lbl005MSR100F030"
        Me.lbl005MSR100F030.Size = New System.Drawing.Size(169, 23)
        Me.lbl005MSR100F030.TabIndex = 6
        Me.lbl005MSR100F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb017MSR100F030
        '
        Me.cmb017MSR100F030.ColWidths = New String() {"3", "12", "20"}
        Me.cmb017MSR100F030.DisplayMember = "ITEM_CD"
        Me.cmb017MSR100F030.DisplayMemberEx = "ITEM_NM"
        Me.cmb017MSR100F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017MSR100F030.DropDownWidth = 196
        Me.cmb017MSR100F030.FirstValue = Nothing
        Me.cmb017MSR100F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017MSR100F030.FormattingEnabled = True
        Me.cmb017MSR100F030.LinkControl = "lbl018MSR100F030"
        Me.cmb017MSR100F030.Location = New System.Drawing.Point(77, 234)
        Me.cmb017MSR100F030.MaxLength = 3
        Me.cmb017MSR100F030.Name = "cmb017MSR100F030"
        Me.cmb017MSR100F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb017MSR100F030.TabIndex = 6
        Me.cmb017MSR100F030.ValueMember = "ITEM_CD"
        '
        'cmb013MSR100F030
        '
        Me.cmb013MSR100F030.ColWidths = New String() {"3", "12", "20"}
        Me.cmb013MSR100F030.DisplayMember = "ITEM_CD"
        Me.cmb013MSR100F030.DisplayMemberEx = "ITEM_NM"
        Me.cmb013MSR100F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR100F030.DropDownWidth = 196
        Me.cmb013MSR100F030.FirstValue = Nothing
        Me.cmb013MSR100F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MSR100F030.FormattingEnabled = True
        Me.cmb013MSR100F030.LinkControl = "lbl014MSR100F030"
        Me.cmb013MSR100F030.Location = New System.Drawing.Point(77, 142)
        Me.cmb013MSR100F030.MaxLength = 3
        Me.cmb013MSR100F030.Name = "cmb013MSR100F030"
        Me.cmb013MSR100F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb013MSR100F030.TabIndex = 5
        Me.cmb013MSR100F030.ValueMember = "ITEM_CD"
        '
        'cmb004MSR100F030
        '
        Me.cmb004MSR100F030.ColWidths = New String() {"3", "12", "20"}
        Me.cmb004MSR100F030.DisplayMember = "ITEM_CD"
        Me.cmb004MSR100F030.DisplayMemberEx = "ITEM_NM"
        Me.cmb004MSR100F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb004MSR100F030.DropDownWidth = 196
        Me.cmb004MSR100F030.FirstValue = Nothing
        Me.cmb004MSR100F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb004MSR100F030.FormattingEnabled = True
        Me.cmb004MSR100F030.LinkControl = "lbl005MSR100F030"
        Me.cmb004MSR100F030.Location = New System.Drawing.Point(77, 50)
        Me.cmb004MSR100F030.MaxLength = 3
        Me.cmb004MSR100F030.Name = "cmb004MSR100F030"
        Me.cmb004MSR100F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb004MSR100F030.TabIndex = 2
        Me.cmb004MSR100F030.ValueMember = "ITEM_CD"
        '
        'rdo016MSR100F030
        '
        Me.rdo016MSR100F030.AutoSize = True
        Me.rdo016MSR100F030.BackColorLinkControls = New String(-1) {}
        Me.rdo016MSR100F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo016MSR100F030.LinkControls = New String(-1) {}
        Me.rdo016MSR100F030.Location = New System.Drawing.Point(46, 238)
        Me.rdo016MSR100F030.Name = "rdo016MSR100F030"
        Me.rdo016MSR100F030.Size = New System.Drawing.Size(14, 13)
        Me.rdo016MSR100F030.TabIndex = 6
        Me.rdo016MSR100F030.TabStop = True
        Me.rdo016MSR100F030.UseVisualStyleBackColor = True
        '
        'rdo012MSR100F030
        '
        Me.rdo012MSR100F030.AutoSize = True
        Me.rdo012MSR100F030.BackColorLinkControls = New String(-1) {}
        Me.rdo012MSR100F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo012MSR100F030.LinkControls = New String(-1) {}
        Me.rdo012MSR100F030.Location = New System.Drawing.Point(46, 146)
        Me.rdo012MSR100F030.Name = "rdo012MSR100F030"
        Me.rdo012MSR100F030.Size = New System.Drawing.Size(14, 13)
        Me.rdo012MSR100F030.TabIndex = 4
        Me.rdo012MSR100F030.TabStop = True
        Me.rdo012MSR100F030.UseVisualStyleBackColor = True
        '
        'rdo003MSR100F030
        '
        Me.rdo003MSR100F030.AutoSize = True
        Me.rdo003MSR100F030.BackColorLinkControls = New String(-1) {}
        Me.rdo003MSR100F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo003MSR100F030.LinkControls = New String(-1) {}
        Me.rdo003MSR100F030.Location = New System.Drawing.Point(46, 54)
        Me.rdo003MSR100F030.Name = "rdo003MSR100F030"
        Me.rdo003MSR100F030.Size = New System.Drawing.Size(14, 13)
        Me.rdo003MSR100F030.TabIndex = 1
        Me.rdo003MSR100F030.TabStop = True
        Me.rdo003MSR100F030.UseVisualStyleBackColor = True
        '
        'MSR100F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(866, 402)
        Me.Controls.Add(Me.grp001MSR100F030)
        Me.Name = "MSR100F030"
        Me.Text = "検索結果更新"
        Me.Title = "検 索 結 果 更 新"
        Me.Controls.SetChildIndex(Me.grp001MSR100F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.grp001MSR100F030.ResumeLayout(False)
        Me.grp001MSR100F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp001MSR100F030 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb017MSR100F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb013MSR100F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb004MSR100F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents rdo016MSR100F030 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo012MSR100F030 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo003MSR100F030 As TELREMEX.BT_RadioButton
    Friend WithEvents lbl006MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl015MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl011MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl008MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl002MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl010MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents cmb009MSR100F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl007MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl018MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl014MSR100F030 As System.Windows.Forms.Label
    Friend WithEvents lbl005MSR100F030 As System.Windows.Forms.Label

End Class
