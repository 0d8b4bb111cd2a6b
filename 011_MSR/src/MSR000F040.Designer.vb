<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR000F040
    Inherits MSR.MSR000F010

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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp002MSR000F040 = New System.Windows.Forms.GroupBox()
        Me.rdo004MSR000F040 = New TELREMEX.BT_RadioButton()
        Me.rdo003MSR000F040 = New TELREMEX.BT_RadioButton()
        Me.grp005MSR000F040 = New System.Windows.Forms.GroupBox()
        Me.lbl027MSR000F040 = New System.Windows.Forms.Label()
        Me.grp028MSR000F040 = New System.Windows.Forms.GroupBox()
        Me.rdo030MSR000F040 = New System.Windows.Forms.RadioButton()
        Me.rdo029MSR000F040 = New System.Windows.Forms.RadioButton()
        Me.lbl024MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl021MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl018MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl023MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl020MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl017MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl012MSR000F040 = New System.Windows.Forms.Label()
        Me.grp013MSR000F040 = New System.Windows.Forms.GroupBox()
        Me.rdo015MSR000F040 = New System.Windows.Forms.RadioButton()
        Me.rdo014MSR000F040 = New System.Windows.Forms.RadioButton()
        Me.txt026MSR000F040 = New TELREMEX.BT_TextBox()
        Me.lbl025MSR000F040 = New System.Windows.Forms.Label()
        Me.txt011MSR000F040 = New TELREMEX.BT_TextBox()
        Me.lbl022MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl019MSR000F040 = New System.Windows.Forms.Label()
        Me.lbl016MSR000F040 = New System.Windows.Forms.Label()
        Me.btn008MSR000F040 = New TELREMEX.BT_Button()
        Me.btn006MSR000F040 = New TELREMEX.BT_Button()
        Me.lbl010MSR000F040 = New System.Windows.Forms.Label()
        Me.txt009MSR000F040 = New TELREMEX.BT_TextBox()
        Me.msk007MSR000F040 = New TELREMEX.BT_Mask()
        Me.lbl001MSR000F040 = New System.Windows.Forms.Label()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.grp002MSR000F040.SuspendLayout()
        Me.grp005MSR000F040.SuspendLayout()
        Me.grp028MSR000F040.SuspendLayout()
        Me.grp013MSR000F040.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(838, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "検 索 結 果 更 新"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(931, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(748, 8)
        '
        'grp002MSR000F040
        '
        Me.grp002MSR000F040.Controls.Add(Me.rdo004MSR000F040)
        Me.grp002MSR000F040.Controls.Add(Me.rdo003MSR000F040)
        Me.grp002MSR000F040.Location = New System.Drawing.Point(154, 62)
        Me.grp002MSR000F040.Name = "grp002MSR000F040"
        Me.grp002MSR000F040.Size = New System.Drawing.Size(280, 37)
        Me.grp002MSR000F040.TabIndex = 1
        Me.grp002MSR000F040.TabStop = False
        '
        'rdo004MSR000F040
        '
        Me.rdo004MSR000F040.BackColorLinkControls = New String() {}
        Me.rdo004MSR000F040.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo004MSR000F040.LinkControls = New String() {"txt009MSR000F040", "btn008MSR000F040"}
        Me.rdo004MSR000F040.Location = New System.Drawing.Point(150, 11)
        Me.rdo004MSR000F040.Name = "rdo004MSR000F040"
        Me.rdo004MSR000F040.Size = New System.Drawing.Size(124, 19)
        Me.rdo004MSR000F040.TabIndex = 2
        Me.rdo004MSR000F040.TabStop = True
        Me.rdo004MSR000F040.Text = "ＩＣＤ９ＣＭ"
        Me.rdo004MSR000F040.UseVisualStyleBackColor = True
        '
        'rdo003MSR000F040
        '
        Me.rdo003MSR000F040.BackColorLinkControls = New String() {}
        Me.rdo003MSR000F040.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo003MSR000F040.LinkControls = New String() {"msk007MSR000F040", "btn006MSR000F040"}
        Me.rdo003MSR000F040.Location = New System.Drawing.Point(15, 11)
        Me.rdo003MSR000F040.Name = "rdo003MSR000F040"
        Me.rdo003MSR000F040.Size = New System.Drawing.Size(111, 19)
        Me.rdo003MSR000F040.TabIndex = 1
        Me.rdo003MSR000F040.TabStop = True
        Me.rdo003MSR000F040.Text = "管理番号"
        Me.rdo003MSR000F040.UseVisualStyleBackColor = True
        '
        'grp005MSR000F040
        '
        Me.grp005MSR000F040.Controls.Add(Me.lbl027MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.grp028MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl024MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl021MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl018MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl023MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl020MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl017MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl012MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.grp013MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.txt026MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl025MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.txt011MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl022MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl019MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl016MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.btn008MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.btn006MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.lbl010MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.txt009MSR000F040)
        Me.grp005MSR000F040.Controls.Add(Me.msk007MSR000F040)
        Me.grp005MSR000F040.Location = New System.Drawing.Point(13, 96)
        Me.grp005MSR000F040.Name = "grp005MSR000F040"
        Me.grp005MSR000F040.Size = New System.Drawing.Size(909, 210)
        Me.grp005MSR000F040.TabIndex = 2
        Me.grp005MSR000F040.TabStop = False
        '
        'lbl027MSR000F040
        '
        Me.lbl027MSR000F040.Location = New System.Drawing.Point(256, 181)
        Me.lbl027MSR000F040.Name = "lbl027MSR000F040"
        Me.lbl027MSR000F040.Size = New System.Drawing.Size(119, 15)
        Me.lbl027MSR000F040.TabIndex = 30
        Me.lbl027MSR000F040.Text = "点数表コードを"
        '
        'grp028MSR000F040
        '
        Me.grp028MSR000F040.Controls.Add(Me.rdo030MSR000F040)
        Me.grp028MSR000F040.Controls.Add(Me.rdo029MSR000F040)
        Me.grp028MSR000F040.Location = New System.Drawing.Point(377, 168)
        Me.grp028MSR000F040.Name = "grp028MSR000F040"
        Me.grp028MSR000F040.Size = New System.Drawing.Size(270, 37)
        Me.grp028MSR000F040.TabIndex = 29
        Me.grp028MSR000F040.TabStop = False
        '
        'rdo030MSR000F040
        '
        Me.rdo030MSR000F040.Location = New System.Drawing.Point(150, 11)
        Me.rdo030MSR000F040.Name = "rdo030MSR000F040"
        Me.rdo030MSR000F040.Size = New System.Drawing.Size(115, 19)
        Me.rdo030MSR000F040.TabIndex = 2
        Me.rdo030MSR000F040.TabStop = True
        Me.rdo030MSR000F040.Text = "上書きする"
        Me.rdo030MSR000F040.UseVisualStyleBackColor = True
        '
        'rdo029MSR000F040
        '
        Me.rdo029MSR000F040.Location = New System.Drawing.Point(15, 11)
        Me.rdo029MSR000F040.Name = "rdo029MSR000F040"
        Me.rdo029MSR000F040.Size = New System.Drawing.Size(125, 19)
        Me.rdo029MSR000F040.TabIndex = 1
        Me.rdo029MSR000F040.TabStop = True
        Me.rdo029MSR000F040.Text = "上書きしない"
        Me.rdo029MSR000F040.UseVisualStyleBackColor = True
        '
        'lbl024MSR000F040
        '
        Me.lbl024MSR000F040.BackColor = System.Drawing.SystemColors.Control
        Me.lbl024MSR000F040.Location = New System.Drawing.Point(192, 149)
        Me.lbl024MSR000F040.Name = "lbl024MSR000F040"
        Me.lbl024MSR000F040.Size = New System.Drawing.Size(711, 22)
        Me.lbl024MSR000F040.TabIndex = 0
        Me.lbl024MSR000F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021MSR000F040
        '
        Me.lbl021MSR000F040.BackColor = System.Drawing.SystemColors.Control
        Me.lbl021MSR000F040.Location = New System.Drawing.Point(192, 125)
        Me.lbl021MSR000F040.Name = "lbl021MSR000F040"
        Me.lbl021MSR000F040.Size = New System.Drawing.Size(711, 22)
        Me.lbl021MSR000F040.TabIndex = 0
        Me.lbl021MSR000F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl018MSR000F040
        '
        Me.lbl018MSR000F040.BackColor = System.Drawing.SystemColors.Control
        Me.lbl018MSR000F040.Location = New System.Drawing.Point(192, 101)
        Me.lbl018MSR000F040.Name = "lbl018MSR000F040"
        Me.lbl018MSR000F040.Size = New System.Drawing.Size(711, 22)
        Me.lbl018MSR000F040.TabIndex = 0
        Me.lbl018MSR000F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023MSR000F040
        '
        Me.lbl023MSR000F040.AutoEllipsis = True
        Me.lbl023MSR000F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MSR000F040.Location = New System.Drawing.Point(139, 149)
        Me.lbl023MSR000F040.Name = "lbl023MSR000F040"
        Me.lbl023MSR000F040.Size = New System.Drawing.Size(47, 22)
        Me.lbl023MSR000F040.TabIndex = 0
        Me.lbl023MSR000F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020MSR000F040
        '
        Me.lbl020MSR000F040.AutoEllipsis = True
        Me.lbl020MSR000F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR000F040.Location = New System.Drawing.Point(139, 125)
        Me.lbl020MSR000F040.Name = "lbl020MSR000F040"
        Me.lbl020MSR000F040.Size = New System.Drawing.Size(47, 22)
        Me.lbl020MSR000F040.TabIndex = 0
        Me.lbl020MSR000F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017MSR000F040
        '
        Me.lbl017MSR000F040.AutoEllipsis = True
        Me.lbl017MSR000F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017MSR000F040.Location = New System.Drawing.Point(139, 101)
        Me.lbl017MSR000F040.Name = "lbl017MSR000F040"
        Me.lbl017MSR000F040.Size = New System.Drawing.Size(47, 22)
        Me.lbl017MSR000F040.TabIndex = 0
        Me.lbl017MSR000F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012MSR000F040
        '
        Me.lbl012MSR000F040.Location = New System.Drawing.Point(543, 45)
        Me.lbl012MSR000F040.Name = "lbl012MSR000F040"
        Me.lbl012MSR000F040.Size = New System.Drawing.Size(87, 15)
        Me.lbl012MSR000F040.TabIndex = 28
        Me.lbl012MSR000F040.Text = "治療処置を"
        '
        'grp013MSR000F040
        '
        Me.grp013MSR000F040.Controls.Add(Me.rdo015MSR000F040)
        Me.grp013MSR000F040.Controls.Add(Me.rdo014MSR000F040)
        Me.grp013MSR000F040.Location = New System.Drawing.Point(632, 32)
        Me.grp013MSR000F040.Name = "grp013MSR000F040"
        Me.grp013MSR000F040.Size = New System.Drawing.Size(270, 37)
        Me.grp013MSR000F040.TabIndex = 4
        Me.grp013MSR000F040.TabStop = False
        '
        'rdo015MSR000F040
        '
        Me.rdo015MSR000F040.Location = New System.Drawing.Point(150, 11)
        Me.rdo015MSR000F040.Name = "rdo015MSR000F040"
        Me.rdo015MSR000F040.Size = New System.Drawing.Size(115, 19)
        Me.rdo015MSR000F040.TabIndex = 2
        Me.rdo015MSR000F040.TabStop = True
        Me.rdo015MSR000F040.Text = "上書きする"
        Me.rdo015MSR000F040.UseVisualStyleBackColor = True
        '
        'rdo014MSR000F040
        '
        Me.rdo014MSR000F040.Location = New System.Drawing.Point(15, 11)
        Me.rdo014MSR000F040.Name = "rdo014MSR000F040"
        Me.rdo014MSR000F040.Size = New System.Drawing.Size(125, 19)
        Me.rdo014MSR000F040.TabIndex = 1
        Me.rdo014MSR000F040.TabStop = True
        Me.rdo014MSR000F040.Text = "上書きしない"
        Me.rdo014MSR000F040.UseVisualStyleBackColor = True
        '
        'txt026MSR000F040
        '
        Me.txt026MSR000F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt026MSR000F040.Location = New System.Drawing.Point(138, 177)
        Me.txt026MSR000F040.MaxLength = 10
        Me.txt026MSR000F040.Name = "txt026MSR000F040"
        Me.txt026MSR000F040.Size = New System.Drawing.Size(95, 22)
        Me.txt026MSR000F040.TabIndex = 5
        '
        'lbl025MSR000F040
        '
        Me.lbl025MSR000F040.Location = New System.Drawing.Point(16, 180)
        Me.lbl025MSR000F040.Name = "lbl025MSR000F040"
        Me.lbl025MSR000F040.Size = New System.Drawing.Size(103, 15)
        Me.lbl025MSR000F040.TabIndex = 25
        Me.lbl025MSR000F040.Text = "点数表コード"
        '
        'txt011MSR000F040
        '
        Me.txt011MSR000F040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt011MSR000F040.Location = New System.Drawing.Point(138, 72)
        Me.txt011MSR000F040.MaxLength = 50
        Me.txt011MSR000F040.Name = "txt011MSR000F040"
        Me.txt011MSR000F040.Size = New System.Drawing.Size(765, 22)
        Me.txt011MSR000F040.TabIndex = 3
        '
        'lbl022MSR000F040
        '
        Me.lbl022MSR000F040.Location = New System.Drawing.Point(32, 152)
        Me.lbl022MSR000F040.Name = "lbl022MSR000F040"
        Me.lbl022MSR000F040.Size = New System.Drawing.Size(71, 15)
        Me.lbl022MSR000F040.TabIndex = 10
        Me.lbl022MSR000F040.Text = "３桁分類"
        '
        'lbl019MSR000F040
        '
        Me.lbl019MSR000F040.Location = New System.Drawing.Point(42, 128)
        Me.lbl019MSR000F040.Name = "lbl019MSR000F040"
        Me.lbl019MSR000F040.Size = New System.Drawing.Size(55, 15)
        Me.lbl019MSR000F040.TabIndex = 9
        Me.lbl019MSR000F040.Text = "中分類"
        '
        'lbl016MSR000F040
        '
        Me.lbl016MSR000F040.Location = New System.Drawing.Point(42, 104)
        Me.lbl016MSR000F040.Name = "lbl016MSR000F040"
        Me.lbl016MSR000F040.Size = New System.Drawing.Size(55, 15)
        Me.lbl016MSR000F040.TabIndex = 8
        Me.lbl016MSR000F040.Text = "大分類"
        '
        'btn008MSR000F040
        '
        Me.btn008MSR000F040.ButtonText = "ＩＣＤ９ＣＭ"
        Me.btn008MSR000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn008MSR000F040.ForeColor = System.Drawing.Color.Blue
        Me.btn008MSR000F040.Location = New System.Drawing.Point(12, 45)
        Me.btn008MSR000F040.Name = "btn008MSR000F040"
        Me.btn008MSR000F040.Size = New System.Drawing.Size(115, 23)
        Me.btn008MSR000F040.TabIndex = 0
        Me.btn008MSR000F040.TabStop = False
        '
        'btn006MSR000F040
        '
        Me.btn006MSR000F040.ButtonText = "管理番号"
        Me.btn006MSR000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn006MSR000F040.ForeColor = System.Drawing.Color.Blue
        Me.btn006MSR000F040.Location = New System.Drawing.Point(13, 16)
        Me.btn006MSR000F040.Name = "btn006MSR000F040"
        Me.btn006MSR000F040.Size = New System.Drawing.Size(115, 23)
        Me.btn006MSR000F040.TabIndex = 0
        Me.btn006MSR000F040.TabStop = False
        '
        'lbl010MSR000F040
        '
        Me.lbl010MSR000F040.ForeColor = System.Drawing.Color.Red
        Me.lbl010MSR000F040.Location = New System.Drawing.Point(50, 75)
        Me.lbl010MSR000F040.Name = "lbl010MSR000F040"
        Me.lbl010MSR000F040.Size = New System.Drawing.Size(39, 15)
        Me.lbl010MSR000F040.TabIndex = 5
        Me.lbl010MSR000F040.Text = "名称"
        '
        'txt009MSR000F040
        '
        Me.txt009MSR000F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt009MSR000F040.Location = New System.Drawing.Point(138, 45)
        Me.txt009MSR000F040.MaxLength = 10
        Me.txt009MSR000F040.Name = "txt009MSR000F040"
        Me.txt009MSR000F040.Size = New System.Drawing.Size(95, 22)
        Me.txt009MSR000F040.TabIndex = 2
        '
        'msk007MSR000F040
        '
        Me.msk007MSR000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk007MSR000F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk007MSR000F040.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk007MSR000F040.Location = New System.Drawing.Point(138, 16)
        Me.msk007MSR000F040.Mask = "00000000"
        Me.msk007MSR000F040.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk007MSR000F040.Name = "msk007MSR000F040"
        Me.msk007MSR000F040.ResetOnSpace = False
        Me.msk007MSR000F040.Size = New System.Drawing.Size(72, 22)
        Me.msk007MSR000F040.TabIndex = 1
        '
        'lbl001MSR000F040
        '
        Me.lbl001MSR000F040.Location = New System.Drawing.Point(29, 74)
        Me.lbl001MSR000F040.Name = "lbl001MSR000F040"
        Me.lbl001MSR000F040.Size = New System.Drawing.Size(71, 15)
        Me.lbl001MSR000F040.TabIndex = 26
        Me.lbl001MSR000F040.Text = "治療処置"
        '
        'MSR000F040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 338)
        Me.Controls.Add(Me.lbl001MSR000F040)
        Me.Controls.Add(Me.grp002MSR000F040)
        Me.Controls.Add(Me.grp005MSR000F040)
        Me.Name = "MSR000F040"
        Me.Text = "検索結果更新"
        Me.Title = "検 索 結 果 更 新"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.grp005MSR000F040, 0)
        Me.Controls.SetChildIndex(Me.grp002MSR000F040, 0)
        Me.Controls.SetChildIndex(Me.lbl001MSR000F040, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.grp002MSR000F040.ResumeLayout(False)
        Me.grp005MSR000F040.ResumeLayout(False)
        Me.grp005MSR000F040.PerformLayout()
        Me.grp028MSR000F040.ResumeLayout(False)
        Me.grp013MSR000F040.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdo004MSR000F040 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo003MSR000F040 As TELREMEX.BT_RadioButton
    Protected WithEvents grp002MSR000F040 As System.Windows.Forms.GroupBox
    Protected WithEvents grp005MSR000F040 As System.Windows.Forms.GroupBox
    Protected WithEvents lbl024MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl021MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl018MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl023MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl020MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl017MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl012MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents grp013MSR000F040 As System.Windows.Forms.GroupBox
    Protected WithEvents rdo015MSR000F040 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo014MSR000F040 As System.Windows.Forms.RadioButton
    Protected WithEvents txt026MSR000F040 As TELREMEX.BT_TextBox
    Protected WithEvents lbl025MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents txt011MSR000F040 As TELREMEX.BT_TextBox
    Protected WithEvents lbl022MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl019MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents lbl016MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents btn008MSR000F040 As TELREMEX.BT_Button
    Protected WithEvents btn006MSR000F040 As TELREMEX.BT_Button
    Protected WithEvents lbl010MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents txt009MSR000F040 As TELREMEX.BT_TextBox
    Protected WithEvents msk007MSR000F040 As TELREMEX.BT_Mask
    Protected WithEvents lbl027MSR000F040 As System.Windows.Forms.Label
    Protected WithEvents grp028MSR000F040 As System.Windows.Forms.GroupBox
    Protected WithEvents rdo030MSR000F040 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo029MSR000F040 As System.Windows.Forms.RadioButton
    Protected WithEvents lbl001MSR000F040 As System.Windows.Forms.Label
End Class
