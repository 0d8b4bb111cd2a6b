<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR070F030
    Inherits MSR.MSR000F040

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
        Me.chk001MSR070F030 = New TELREMEX.BT_CheckBox()
        Me.chk002MSR070F030 = New TELREMEX.BT_CheckBox()
        Me.chk007MSR070F030 = New TELREMEX.BT_CheckBox()
        Me.chk012MSR070F030 = New TELREMEX.BT_CheckBox()
        Me.grp003MSR070F030 = New System.Windows.Forms.GroupBox()
        Me.rdo006MSR070F030 = New System.Windows.Forms.RadioButton()
        Me.rdo005MSR070F030 = New System.Windows.Forms.RadioButton()
        Me.rdo004MSR070F030 = New System.Windows.Forms.RadioButton()
        Me.grp008MSR070F030 = New System.Windows.Forms.GroupBox()
        Me.rdo011MSR070F030 = New System.Windows.Forms.RadioButton()
        Me.rdo010MSR070F030 = New System.Windows.Forms.RadioButton()
        Me.rdo009MSR070F030 = New System.Windows.Forms.RadioButton()
        Me.grp014MSR070F030 = New System.Windows.Forms.GroupBox()
        Me.lbl020MSR070F030 = New System.Windows.Forms.Label()
        Me.cmb019MSR070F030 = New TELREMEX.BT_MultiComboBox()
        Me.btn018MSR070F030 = New TELREMEX.BT_Button()
        Me.lbl017MSR070F030 = New System.Windows.Forms.Label()
        Me.cmb016MSR070F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl015MSR070F030 = New System.Windows.Forms.Label()
        Me.lbl013MSR070F030 = New System.Windows.Forms.Label()
        Me.grp005MSR000F040.SuspendLayout()
        Me.grp013MSR000F040.SuspendLayout()
        Me.grp028MSR000F040.SuspendLayout()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.grp003MSR070F030.SuspendLayout()
        Me.grp008MSR070F030.SuspendLayout()
        Me.grp014MSR070F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp002MSR000F040
        '
        Me.grp002MSR000F040.Enabled = False
        Me.grp002MSR000F040.TabIndex = 2
        '
        'grp005MSR000F040
        '
        Me.grp005MSR000F040.Enabled = False
        Me.grp005MSR000F040.TabIndex = 3
        '
        'lbl012MSR000F040
        '
        Me.lbl012MSR000F040.Size = New System.Drawing.Size(71, 15)
        Me.lbl012MSR000F040.Text = "手術名を"
        '
        'lbl001MSR000F040
        '
        Me.lbl001MSR000F040.Visible = False
        '
        'chk001MSR070F030
        '
        Me.chk001MSR070F030.LinkControls = New String(-1) {}
        Me.chk001MSR070F030.Location = New System.Drawing.Point(16, 71)
        Me.chk001MSR070F030.Name = "chk001MSR070F030"
        Me.chk001MSR070F030.Size = New System.Drawing.Size(58, 19)
        Me.chk001MSR070F030.TabIndex = 1
        Me.chk001MSR070F030.Text = "手術"
        Me.chk001MSR070F030.UseVisualStyleBackColor = True
        '
        'chk002MSR070F030
        '
        Me.chk002MSR070F030.LinkControls = New String() {"grp003MSR070F030"}
        Me.chk002MSR070F030.Location = New System.Drawing.Point(16, 312)
        Me.chk002MSR070F030.Name = "chk002MSR070F030"
        Me.chk002MSR070F030.Size = New System.Drawing.Size(90, 19)
        Me.chk002MSR070F030.TabIndex = 4
        Me.chk002MSR070F030.Text = "術前日数"
        Me.chk002MSR070F030.UseVisualStyleBackColor = True
        '
        'chk007MSR070F030
        '
        Me.chk007MSR070F030.LinkControls = New String() {"grp008MSR070F030"}
        Me.chk007MSR070F030.Location = New System.Drawing.Point(16, 424)
        Me.chk007MSR070F030.Name = "chk007MSR070F030"
        Me.chk007MSR070F030.Size = New System.Drawing.Size(90, 19)
        Me.chk007MSR070F030.TabIndex = 6
        Me.chk007MSR070F030.Text = "術後日数"
        Me.chk007MSR070F030.UseVisualStyleBackColor = True
        '
        'chk012MSR070F030
        '
        Me.chk012MSR070F030.LinkControls = New String() {"grp014MSR070F030"}
        Me.chk012MSR070F030.Location = New System.Drawing.Point(13, 537)
        Me.chk012MSR070F030.Name = "chk012MSR070F030"
        Me.chk012MSR070F030.Size = New System.Drawing.Size(122, 19)
        Me.chk012MSR070F030.TabIndex = 8
        Me.chk012MSR070F030.Text = "手術医師追加"
        Me.chk012MSR070F030.UseVisualStyleBackColor = True
        '
        'grp003MSR070F030
        '
        Me.grp003MSR070F030.Controls.Add(Me.rdo006MSR070F030)
        Me.grp003MSR070F030.Controls.Add(Me.rdo005MSR070F030)
        Me.grp003MSR070F030.Controls.Add(Me.rdo004MSR070F030)
        Me.grp003MSR070F030.Location = New System.Drawing.Point(13, 329)
        Me.grp003MSR070F030.Name = "grp003MSR070F030"
        Me.grp003MSR070F030.Size = New System.Drawing.Size(909, 90)
        Me.grp003MSR070F030.TabIndex = 5
        Me.grp003MSR070F030.TabStop = False
        '
        'rdo006MSR070F030
        '
        Me.rdo006MSR070F030.Location = New System.Drawing.Point(19, 64)
        Me.rdo006MSR070F030.Name = "rdo006MSR070F030"
        Me.rdo006MSR070F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo006MSR070F030.TabIndex = 3
        Me.rdo006MSR070F030.TabStop = True
        Me.rdo006MSR070F030.Text = "すべての術前日数を０日"
        Me.rdo006MSR070F030.UseVisualStyleBackColor = True
        '
        'rdo005MSR070F030
        '
        Me.rdo005MSR070F030.Location = New System.Drawing.Point(19, 39)
        Me.rdo005MSR070F030.Name = "rdo005MSR070F030"
        Me.rdo005MSR070F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo005MSR070F030.TabIndex = 2
        Me.rdo005MSR070F030.TabStop = True
        Me.rdo005MSR070F030.Text = "すべての術前日数を計算"
        Me.rdo005MSR070F030.UseVisualStyleBackColor = True
        '
        'rdo004MSR070F030
        '
        Me.rdo004MSR070F030.Checked = True
        Me.rdo004MSR070F030.Location = New System.Drawing.Point(19, 14)
        Me.rdo004MSR070F030.Name = "rdo004MSR070F030"
        Me.rdo004MSR070F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo004MSR070F030.TabIndex = 1
        Me.rdo004MSR070F030.TabStop = True
        Me.rdo004MSR070F030.Text = "術前日数が０日のみ計算"
        Me.rdo004MSR070F030.UseVisualStyleBackColor = True
        '
        'grp008MSR070F030
        '
        Me.grp008MSR070F030.Controls.Add(Me.rdo011MSR070F030)
        Me.grp008MSR070F030.Controls.Add(Me.rdo010MSR070F030)
        Me.grp008MSR070F030.Controls.Add(Me.rdo009MSR070F030)
        Me.grp008MSR070F030.Location = New System.Drawing.Point(13, 441)
        Me.grp008MSR070F030.Name = "grp008MSR070F030"
        Me.grp008MSR070F030.Size = New System.Drawing.Size(909, 90)
        Me.grp008MSR070F030.TabIndex = 7
        Me.grp008MSR070F030.TabStop = False
        '
        'rdo011MSR070F030
        '
        Me.rdo011MSR070F030.Location = New System.Drawing.Point(19, 64)
        Me.rdo011MSR070F030.Name = "rdo011MSR070F030"
        Me.rdo011MSR070F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo011MSR070F030.TabIndex = 3
        Me.rdo011MSR070F030.TabStop = True
        Me.rdo011MSR070F030.Text = "すべての術後日数を０日"
        Me.rdo011MSR070F030.UseVisualStyleBackColor = True
        '
        'rdo010MSR070F030
        '
        Me.rdo010MSR070F030.Location = New System.Drawing.Point(19, 39)
        Me.rdo010MSR070F030.Name = "rdo010MSR070F030"
        Me.rdo010MSR070F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo010MSR070F030.TabIndex = 2
        Me.rdo010MSR070F030.TabStop = True
        Me.rdo010MSR070F030.Text = "すべての術後日数を計算"
        Me.rdo010MSR070F030.UseVisualStyleBackColor = True
        '
        'rdo009MSR070F030
        '
        Me.rdo009MSR070F030.Checked = True
        Me.rdo009MSR070F030.Location = New System.Drawing.Point(19, 14)
        Me.rdo009MSR070F030.Name = "rdo009MSR070F030"
        Me.rdo009MSR070F030.Size = New System.Drawing.Size(201, 19)
        Me.rdo009MSR070F030.TabIndex = 1
        Me.rdo009MSR070F030.TabStop = True
        Me.rdo009MSR070F030.Text = "術後日数が０日のみ計算"
        Me.rdo009MSR070F030.UseVisualStyleBackColor = True
        '
        'grp014MSR070F030
        '
        Me.grp014MSR070F030.Controls.Add(Me.lbl020MSR070F030)
        Me.grp014MSR070F030.Controls.Add(Me.cmb019MSR070F030)
        Me.grp014MSR070F030.Controls.Add(Me.btn018MSR070F030)
        Me.grp014MSR070F030.Controls.Add(Me.lbl017MSR070F030)
        Me.grp014MSR070F030.Controls.Add(Me.cmb016MSR070F030)
        Me.grp014MSR070F030.Controls.Add(Me.lbl015MSR070F030)
        Me.grp014MSR070F030.Location = New System.Drawing.Point(13, 554)
        Me.grp014MSR070F030.Name = "grp014MSR070F030"
        Me.grp014MSR070F030.Size = New System.Drawing.Size(909, 85)
        Me.grp014MSR070F030.TabIndex = 9
        Me.grp014MSR070F030.TabStop = False
        '
        'lbl020MSR070F030
        '
        Me.lbl020MSR070F030.AutoEllipsis = True
        Me.lbl020MSR070F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR070F030.Location = New System.Drawing.Point(240, 49)
        Me.lbl020MSR070F030.Name = "lbl020MSR070F030"
        Me.lbl020MSR070F030.Size = New System.Drawing.Size(170, 23)
        Me.lbl020MSR070F030.TabIndex = 37
        Me.lbl020MSR070F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb019MSR070F030
        '
        Me.cmb019MSR070F030.ColWidths = New String() {"8", "30"}
        Me.cmb019MSR070F030.DisplayMember = "STAFF_CD"
        Me.cmb019MSR070F030.DisplayMemberEx = "STAFF_NM"
        Me.cmb019MSR070F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MSR070F030.DropDownWidth = 312
        Me.cmb019MSR070F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019MSR070F030.LinkControl = "lbl020MSR070F030"
        Me.cmb019MSR070F030.Location = New System.Drawing.Point(138, 49)
        Me.cmb019MSR070F030.MaxLength = 8
        Me.cmb019MSR070F030.Name = "cmb019MSR070F030"
        Me.cmb019MSR070F030.Size = New System.Drawing.Size(99, 23)
        Me.cmb019MSR070F030.StaffCombo = True
        Me.cmb019MSR070F030.TabIndex = 2
        Me.cmb019MSR070F030.ValueMember = "STAFF_CD"
        '
        'btn018MSR070F030
        '
        Me.btn018MSR070F030.ButtonText = "医師"
        Me.btn018MSR070F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn018MSR070F030.Location = New System.Drawing.Point(19, 49)
        Me.btn018MSR070F030.Name = "btn018MSR070F030"
        Me.btn018MSR070F030.Size = New System.Drawing.Size(103, 23)
        Me.btn018MSR070F030.TabIndex = 0
        Me.btn018MSR070F030.TabStop = False
        '
        'lbl017MSR070F030
        '
        Me.lbl017MSR070F030.AutoEllipsis = True
        Me.lbl017MSR070F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017MSR070F030.Location = New System.Drawing.Point(186, 17)
        Me.lbl017MSR070F030.Name = "lbl017MSR070F030"
        Me.lbl017MSR070F030.Size = New System.Drawing.Size(110, 23)
        Me.lbl017MSR070F030.TabIndex = 34
        Me.lbl017MSR070F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb016MSR070F030
        '
        Me.cmb016MSR070F030.ColWidths = New String() {"2", "10"}
        Me.cmb016MSR070F030.DisplayMember = "OPE_DOCTOR_DIV_CD"
        Me.cmb016MSR070F030.DisplayMemberEx = "OPE_DOCTOR_DIV_NM"
        Me.cmb016MSR070F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb016MSR070F030.DropDownWidth = 409
        Me.cmb016MSR070F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb016MSR070F030.LinkControl = "lbl017MSR070F030"
        Me.cmb016MSR070F030.Location = New System.Drawing.Point(138, 17)
        Me.cmb016MSR070F030.MaxLength = 2
        Me.cmb016MSR070F030.Name = "cmb016MSR070F030"
        Me.cmb016MSR070F030.Size = New System.Drawing.Size(45, 23)
        Me.cmb016MSR070F030.TabIndex = 1
        Me.cmb016MSR070F030.ValueMember = "OPE_DOCTOR_DIV_CD"
        '
        'lbl015MSR070F030
        '
        Me.lbl015MSR070F030.Location = New System.Drawing.Point(50, 20)
        Me.lbl015MSR070F030.Name = "lbl015MSR070F030"
        Me.lbl015MSR070F030.Size = New System.Drawing.Size(39, 15)
        Me.lbl015MSR070F030.TabIndex = 0
        Me.lbl015MSR070F030.Text = "区分"
        '
        'lbl013MSR070F030
        '
        Me.lbl013MSR070F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl013MSR070F030.Location = New System.Drawing.Point(165, 541)
        Me.lbl013MSR070F030.Name = "lbl013MSR070F030"
        Me.lbl013MSR070F030.Size = New System.Drawing.Size(295, 15)
        Me.lbl013MSR070F030.TabIndex = 34
        Me.lbl013MSR070F030.Text = "各手術に選択した手術医師を追加します"
        '
        'MSR070F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 683)
        Me.Controls.Add(Me.lbl013MSR070F030)
        Me.Controls.Add(Me.grp014MSR070F030)
        Me.Controls.Add(Me.grp008MSR070F030)
        Me.Controls.Add(Me.grp003MSR070F030)
        Me.Controls.Add(Me.chk012MSR070F030)
        Me.Controls.Add(Me.chk007MSR070F030)
        Me.Controls.Add(Me.chk002MSR070F030)
        Me.Controls.Add(Me.chk001MSR070F030)
        Me.Name = "MSR070F030"
        Me.Controls.SetChildIndex(Me.lbl001MSR000F040, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.grp005MSR000F040, 0)
        Me.Controls.SetChildIndex(Me.grp002MSR000F040, 0)
        Me.Controls.SetChildIndex(Me.chk001MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.chk002MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.chk007MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.chk012MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.grp003MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.grp008MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.grp014MSR070F030, 0)
        Me.Controls.SetChildIndex(Me.lbl013MSR070F030, 0)
        Me.grp005MSR000F040.ResumeLayout(False)
        Me.grp005MSR000F040.PerformLayout()
        Me.grp013MSR000F040.ResumeLayout(False)
        Me.grp028MSR000F040.ResumeLayout(False)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.grp003MSR070F030.ResumeLayout(False)
        Me.grp008MSR070F030.ResumeLayout(False)
        Me.grp014MSR070F030.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk001MSR070F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk002MSR070F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk007MSR070F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk012MSR070F030 As TELREMEX.BT_CheckBox
    Friend WithEvents grp003MSR070F030 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo006MSR070F030 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo005MSR070F030 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo004MSR070F030 As System.Windows.Forms.RadioButton
    Friend WithEvents grp008MSR070F030 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo011MSR070F030 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo010MSR070F030 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo009MSR070F030 As System.Windows.Forms.RadioButton
    Friend WithEvents grp014MSR070F030 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl015MSR070F030 As System.Windows.Forms.Label
    Friend WithEvents lbl017MSR070F030 As System.Windows.Forms.Label
    Friend WithEvents cmb016MSR070F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl020MSR070F030 As System.Windows.Forms.Label
    Friend WithEvents cmb019MSR070F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn018MSR070F030 As TELREMEX.BT_Button
    Friend WithEvents lbl013MSR070F030 As System.Windows.Forms.Label
End Class
