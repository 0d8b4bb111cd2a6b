<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR160F030
    Inherits MSR.MSR000F010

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
        Me.lbl001MSR160F030 = New System.Windows.Forms.Label()
        Me.cmb003MSR160F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl004MSR160F030 = New System.Windows.Forms.Label()
        Me.chk002MSR160F030 = New TELREMEX.BT_CheckBox()
        Me.chk005MSR160F030 = New TELREMEX.BT_CheckBox()
        Me.grp006MSR160F030 = New System.Windows.Forms.GroupBox()
        Me.rdo010MSR160F030 = New TELREMEX.BT_RadioButton()
        Me.dte008MSR160F030 = New TELREMEX.BT_Date()
        Me.rdo009MSR160F030 = New TELREMEX.BT_RadioButton()
        Me.rdo007MSR160F030 = New TELREMEX.BT_RadioButton()
        Me.cmb012MSR160F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl013MSR160F030 = New System.Windows.Forms.Label()
        Me.chk011MSR160F030 = New TELREMEX.BT_CheckBox()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.grp006MSR160F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "検 索 結 果 更 新"
        '
        'lbl001MSR160F030
        '
        Me.lbl001MSR160F030.AutoSize = True
        Me.lbl001MSR160F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MSR160F030.Location = New System.Drawing.Point(140, 80)
        Me.lbl001MSR160F030.Name = "lbl001MSR160F030"
        Me.lbl001MSR160F030.Size = New System.Drawing.Size(98, 21)
        Me.lbl001MSR160F030.TabIndex = 0
        Me.lbl001MSR160F030.Text = "管理物名"
        '
        'cmb003MSR160F030
        '
        Me.cmb003MSR160F030.ColWidths = New String() {"2", "20"}
        Me.cmb003MSR160F030.DisplayMember = "MNGSTATUS_CD"
        Me.cmb003MSR160F030.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb003MSR160F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MSR160F030.DropDownWidth = 188
        Me.cmb003MSR160F030.FirstValue = Nothing
        Me.cmb003MSR160F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MSR160F030.FormattingEnabled = True
        Me.cmb003MSR160F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MSR160F030.LinkControl = "lbl004MSR160F030"
        Me.cmb003MSR160F030.Location = New System.Drawing.Point(314, 123)
        Me.cmb003MSR160F030.MaxLength = 2
        Me.cmb003MSR160F030.Name = "cmb003MSR160F030"
        Me.cmb003MSR160F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb003MSR160F030.TabIndex = 2
        Me.cmb003MSR160F030.ValueMember = "MNGSTATUS_CD"
        '
        'lbl004MSR160F030
        '
        Me.lbl004MSR160F030.AutoEllipsis = True
        Me.lbl004MSR160F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MSR160F030.Location = New System.Drawing.Point(383, 123)
        Me.lbl004MSR160F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl004MSR160F030.Name = "lbl004MSR160F030"
        Me.lbl004MSR160F030.Size = New System.Drawing.Size(170, 23)
        Me.lbl004MSR160F030.TabIndex = 0
        Me.lbl004MSR160F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk002MSR160F030
        '
        Me.chk002MSR160F030.AutoSize = True
        Me.chk002MSR160F030.Comment = ""
        Me.chk002MSR160F030.LinkControls = New String() {"cmb003MSR160F030"}
        Me.chk002MSR160F030.Location = New System.Drawing.Point(192, 125)
        Me.chk002MSR160F030.Name = "chk002MSR160F030"
        Me.chk002MSR160F030.Size = New System.Drawing.Size(90, 19)
        Me.chk002MSR160F030.TabIndex = 1
        Me.chk002MSR160F030.Text = "管理状況"
        Me.chk002MSR160F030.UseVisualStyleBackColor = True
        '
        'chk005MSR160F030
        '
        Me.chk005MSR160F030.AutoSize = True
        Me.chk005MSR160F030.Comment = ""
        Me.chk005MSR160F030.LinkControls = New String(-1) {}
        Me.chk005MSR160F030.Location = New System.Drawing.Point(192, 165)
        Me.chk005MSR160F030.Name = "chk005MSR160F030"
        Me.chk005MSR160F030.Size = New System.Drawing.Size(74, 19)
        Me.chk005MSR160F030.TabIndex = 3
        Me.chk005MSR160F030.Text = "受領日"
        Me.chk005MSR160F030.UseVisualStyleBackColor = True
        '
        'grp006MSR160F030
        '
        Me.grp006MSR160F030.Controls.Add(Me.rdo010MSR160F030)
        Me.grp006MSR160F030.Controls.Add(Me.dte008MSR160F030)
        Me.grp006MSR160F030.Controls.Add(Me.rdo009MSR160F030)
        Me.grp006MSR160F030.Controls.Add(Me.rdo007MSR160F030)
        Me.grp006MSR160F030.Location = New System.Drawing.Point(314, 149)
        Me.grp006MSR160F030.Name = "grp006MSR160F030"
        Me.grp006MSR160F030.Size = New System.Drawing.Size(204, 92)
        Me.grp006MSR160F030.TabIndex = 4
        Me.grp006MSR160F030.TabStop = False
        '
        'rdo010MSR160F030
        '
        Me.rdo010MSR160F030.AutoSize = True
        Me.rdo010MSR160F030.BackColorLinkControls = New String(-1) {}
        Me.rdo010MSR160F030.Enabled = False
        Me.rdo010MSR160F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo010MSR160F030.LinkControls = New String(-1) {}
        Me.rdo010MSR160F030.Location = New System.Drawing.Point(5, 65)
        Me.rdo010MSR160F030.Name = "rdo010MSR160F030"
        Me.rdo010MSR160F030.Size = New System.Drawing.Size(59, 16)
        Me.rdo010MSR160F030.TabIndex = 3
        Me.rdo010MSR160F030.TabStop = True
        Me.rdo010MSR160F030.Text = "退院日"
        Me.rdo010MSR160F030.UseVisualStyleBackColor = True
        '
        'dte008MSR160F030
        '
        Me.dte008MSR160F030.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
        Me.dte008MSR160F030.DateValue = New Date(CType(0, Long))
        Me.dte008MSR160F030.Enabled = False
        Me.dte008MSR160F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte008MSR160F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte008MSR160F030.Location = New System.Drawing.Point(77, 12)
        Me.dte008MSR160F030.Margin = New System.Windows.Forms.Padding(0)
        Me.dte008MSR160F030.Name = "dte008MSR160F030"
        Me.dte008MSR160F030.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte008MSR160F030.Size = New System.Drawing.Size(111, 24)
        Me.dte008MSR160F030.TabIndex = 1
        '
        'rdo009MSR160F030
        '
        Me.rdo009MSR160F030.AutoSize = True
        Me.rdo009MSR160F030.BackColorLinkControls = New String(-1) {}
        Me.rdo009MSR160F030.Enabled = False
        Me.rdo009MSR160F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo009MSR160F030.LinkControls = New String(-1) {}
        Me.rdo009MSR160F030.Location = New System.Drawing.Point(5, 40)
        Me.rdo009MSR160F030.Name = "rdo009MSR160F030"
        Me.rdo009MSR160F030.Size = New System.Drawing.Size(59, 16)
        Me.rdo009MSR160F030.TabIndex = 2
        Me.rdo009MSR160F030.TabStop = True
        Me.rdo009MSR160F030.Text = "終了日"
        Me.rdo009MSR160F030.UseVisualStyleBackColor = True
        '
        'rdo007MSR160F030
        '
        Me.rdo007MSR160F030.AutoSize = True
        Me.rdo007MSR160F030.BackColorLinkControls = New String(-1) {}
        Me.rdo007MSR160F030.Checked = True
        Me.rdo007MSR160F030.Enabled = False
        Me.rdo007MSR160F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo007MSR160F030.LinkControls = New String(-1) {}
        Me.rdo007MSR160F030.Location = New System.Drawing.Point(5, 15)
        Me.rdo007MSR160F030.Name = "rdo007MSR160F030"
        Me.rdo007MSR160F030.Size = New System.Drawing.Size(47, 16)
        Me.rdo007MSR160F030.TabIndex = 0
        Me.rdo007MSR160F030.TabStop = True
        Me.rdo007MSR160F030.Text = "指定"
        Me.rdo007MSR160F030.UseVisualStyleBackColor = True
        '
        'cmb012MSR160F030
        '
        Me.cmb012MSR160F030.ColWidths = New String() {"3", "20"}
        Me.cmb012MSR160F030.DisplayMember = "KEEPLCT_CD"
        Me.cmb012MSR160F030.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb012MSR160F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb012MSR160F030.DropDownWidth = 196
        Me.cmb012MSR160F030.FirstValue = Nothing
        Me.cmb012MSR160F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb012MSR160F030.FormattingEnabled = True
        Me.cmb012MSR160F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb012MSR160F030.LinkControl = "lbl013MSR160F030"
        Me.cmb012MSR160F030.Location = New System.Drawing.Point(314, 249)
        Me.cmb012MSR160F030.MaxLength = 3
        Me.cmb012MSR160F030.Name = "cmb012MSR160F030"
        Me.cmb012MSR160F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb012MSR160F030.TabIndex = 6
        Me.cmb012MSR160F030.ValueMember = "KEEPLCT_CD"
        '
        'lbl013MSR160F030
        '
        Me.lbl013MSR160F030.AutoEllipsis = True
        Me.lbl013MSR160F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013MSR160F030.Location = New System.Drawing.Point(383, 249)
        Me.lbl013MSR160F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl013MSR160F030.Name = "lbl013MSR160F030"
        Me.lbl013MSR160F030.Size = New System.Drawing.Size(170, 23)
        Me.lbl013MSR160F030.TabIndex = 0
        Me.lbl013MSR160F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk011MSR160F030
        '
        Me.chk011MSR160F030.AutoSize = True
        Me.chk011MSR160F030.Comment = ""
        Me.chk011MSR160F030.LinkControls = New String() {"cmb012MSR160F030"}
        Me.chk011MSR160F030.Location = New System.Drawing.Point(192, 251)
        Me.chk011MSR160F030.Name = "chk011MSR160F030"
        Me.chk011MSR160F030.Size = New System.Drawing.Size(90, 19)
        Me.chk011MSR160F030.TabIndex = 5
        Me.chk011MSR160F030.Text = "保管場所"
        Me.chk011MSR160F030.UseVisualStyleBackColor = True
        '
        'MSR160F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(794, 332)
        Me.Controls.Add(Me.cmb012MSR160F030)
        Me.Controls.Add(Me.lbl013MSR160F030)
        Me.Controls.Add(Me.chk011MSR160F030)
        Me.Controls.Add(Me.grp006MSR160F030)
        Me.Controls.Add(Me.chk005MSR160F030)
        Me.Controls.Add(Me.cmb003MSR160F030)
        Me.Controls.Add(Me.lbl004MSR160F030)
        Me.Controls.Add(Me.chk002MSR160F030)
        Me.Controls.Add(Me.lbl001MSR160F030)
        Me.Name = "MSR160F030"
        Me.Text = "検索結果更新"
        Me.Title = "検 索 結 果 更 新"
        Me.Controls.SetChildIndex(Me.lbl001MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.chk002MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.lbl004MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.cmb003MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.chk005MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.grp006MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.chk011MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.lbl013MSR160F030, 0)
        Me.Controls.SetChildIndex(Me.cmb012MSR160F030, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.grp006MSR160F030.ResumeLayout(False)
        Me.grp006MSR160F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001MSR160F030 As System.Windows.Forms.Label
    Friend WithEvents cmb003MSR160F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl004MSR160F030 As System.Windows.Forms.Label
    Friend WithEvents chk002MSR160F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk005MSR160F030 As TELREMEX.BT_CheckBox
    Friend WithEvents grp006MSR160F030 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo009MSR160F030 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo007MSR160F030 As TELREMEX.BT_RadioButton
    Friend WithEvents dte008MSR160F030 As TELREMEX.BT_Date
    Friend WithEvents rdo010MSR160F030 As TELREMEX.BT_RadioButton
    Friend WithEvents cmb012MSR160F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl013MSR160F030 As System.Windows.Forms.Label
    Friend WithEvents chk011MSR160F030 As TELREMEX.BT_CheckBox
End Class
