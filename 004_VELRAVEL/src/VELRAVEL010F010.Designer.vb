<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VELRAVEL010F010
    Inherits System.Windows.Forms.Form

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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VELRAVEL010F010))
        Me.grp006VELRAVEL010F010 = New System.Windows.Forms.GroupBox()
        Me.btn009VELRAVEL010F010 = New System.Windows.Forms.Button()
        Me.txt008VELRAVEL010F010 = New System.Windows.Forms.TextBox()
        Me.lbl007VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.grp011VELRAVEL010F010 = New System.Windows.Forms.GroupBox()
        Me.chk025VELRAVEL010F010 = New System.Windows.Forms.CheckBox()
        Me.chk024VELRAVEL010F010 = New System.Windows.Forms.CheckBox()
        Me.lbl023VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.txt015VELRAVEL010F010 = New System.Windows.Forms.TextBox()
        Me.lbl014VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.txt013VELRAVEL010F010 = New System.Windows.Forms.TextBox()
        Me.lbl012VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.btn004VELRAVEL010F010 = New System.Windows.Forms.Button()
        Me.pgb019VELRAVEL010F010 = New System.Windows.Forms.ProgressBar()
        Me.btn020VELRAVEL010F010 = New System.Windows.Forms.Button()
        Me.btn005VELRAVEL010F010 = New System.Windows.Forms.Button()
        Me.lbl018VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.txt021VELRAVEL010F010 = New System.Windows.Forms.RichTextBox()
        Me.lbl022VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.lbl010VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.lbl016VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.nud017VELRAVEL010F010 = New System.Windows.Forms.NumericUpDown()
        Me.lbl002VELRAVEL010F010 = New System.Windows.Forms.Label()
        Me.pct003VELRAVEL010F010 = New System.Windows.Forms.PictureBox()
        Me.pnl001VELRAVEL010F010 = New System.Windows.Forms.Panel()
        Me.btn026VELRAVEL010F010 = New System.Windows.Forms.Button()
        Me.grp006VELRAVEL010F010.SuspendLayout()
        Me.grp011VELRAVEL010F010.SuspendLayout()
        CType(Me.nud017VELRAVEL010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct003VELRAVEL010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001VELRAVEL010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp006VELRAVEL010F010
        '
        Me.grp006VELRAVEL010F010.Controls.Add(Me.btn009VELRAVEL010F010)
        Me.grp006VELRAVEL010F010.Controls.Add(Me.txt008VELRAVEL010F010)
        Me.grp006VELRAVEL010F010.Controls.Add(Me.lbl007VELRAVEL010F010)
        Me.grp006VELRAVEL010F010.Location = New System.Drawing.Point(6, 61)
        Me.grp006VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.grp006VELRAVEL010F010.Name = "grp006VELRAVEL010F010"
        Me.grp006VELRAVEL010F010.Padding = New System.Windows.Forms.Padding(4)
        Me.grp006VELRAVEL010F010.Size = New System.Drawing.Size(572, 52)
        Me.grp006VELRAVEL010F010.TabIndex = 1
        Me.grp006VELRAVEL010F010.TabStop = False
        Me.grp006VELRAVEL010F010.Text = "病歴大将Ｖ３"
        '
        'btn009VELRAVEL010F010
        '
        Me.btn009VELRAVEL010F010.Location = New System.Drawing.Point(541, 19)
        Me.btn009VELRAVEL010F010.Name = "btn009VELRAVEL010F010"
        Me.btn009VELRAVEL010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn009VELRAVEL010F010.TabIndex = 0
        Me.btn009VELRAVEL010F010.TabStop = False
        Me.btn009VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'txt008VELRAVEL010F010
        '
        Me.txt008VELRAVEL010F010.BackColor = System.Drawing.SystemColors.Window
        Me.txt008VELRAVEL010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt008VELRAVEL010F010.Location = New System.Drawing.Point(144, 20)
        Me.txt008VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.txt008VELRAVEL010F010.MaxLength = 200
        Me.txt008VELRAVEL010F010.Name = "txt008VELRAVEL010F010"
        Me.txt008VELRAVEL010F010.Size = New System.Drawing.Size(396, 22)
        Me.txt008VELRAVEL010F010.TabIndex = 1
        '
        'lbl007VELRAVEL010F010
        '
        Me.lbl007VELRAVEL010F010.AutoSize = True
        Me.lbl007VELRAVEL010F010.Location = New System.Drawing.Point(18, 23)
        Me.lbl007VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl007VELRAVEL010F010.Name = "lbl007VELRAVEL010F010"
        Me.lbl007VELRAVEL010F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl007VELRAVEL010F010.TabIndex = 0
        Me.lbl007VELRAVEL010F010.Text = "データ格納先"
        '
        'grp011VELRAVEL010F010
        '
        Me.grp011VELRAVEL010F010.Controls.Add(Me.chk025VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Controls.Add(Me.chk024VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Controls.Add(Me.lbl023VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Controls.Add(Me.txt015VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Controls.Add(Me.lbl014VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Controls.Add(Me.txt013VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Controls.Add(Me.lbl012VELRAVEL010F010)
        Me.grp011VELRAVEL010F010.Location = New System.Drawing.Point(6, 136)
        Me.grp011VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.grp011VELRAVEL010F010.Name = "grp011VELRAVEL010F010"
        Me.grp011VELRAVEL010F010.Padding = New System.Windows.Forms.Padding(4)
        Me.grp011VELRAVEL010F010.Size = New System.Drawing.Size(572, 110)
        Me.grp011VELRAVEL010F010.TabIndex = 2
        Me.grp011VELRAVEL010F010.TabStop = False
        Me.grp011VELRAVEL010F010.Text = "病歴大将Ｖ４"
        '
        'chk025VELRAVEL010F010
        '
        Me.chk025VELRAVEL010F010.Checked = True
        Me.chk025VELRAVEL010F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk025VELRAVEL010F010.Location = New System.Drawing.Point(230, 78)
        Me.chk025VELRAVEL010F010.Name = "chk025VELRAVEL010F010"
        Me.chk025VELRAVEL010F010.Size = New System.Drawing.Size(87, 20)
        Me.chk025VELRAVEL010F010.TabIndex = 4
        Me.chk025VELRAVEL010F010.Text = "マスタ"
        Me.chk025VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'chk024VELRAVEL010F010
        '
        Me.chk024VELRAVEL010F010.Checked = True
        Me.chk024VELRAVEL010F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk024VELRAVEL010F010.Location = New System.Drawing.Point(144, 78)
        Me.chk024VELRAVEL010F010.Name = "chk024VELRAVEL010F010"
        Me.chk024VELRAVEL010F010.Size = New System.Drawing.Size(87, 20)
        Me.chk024VELRAVEL010F010.TabIndex = 3
        Me.chk024VELRAVEL010F010.Text = "データ"
        Me.chk024VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'lbl023VELRAVEL010F010
        '
        Me.lbl023VELRAVEL010F010.AutoSize = True
        Me.lbl023VELRAVEL010F010.Location = New System.Drawing.Point(18, 79)
        Me.lbl023VELRAVEL010F010.Name = "lbl023VELRAVEL010F010"
        Me.lbl023VELRAVEL010F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl023VELRAVEL010F010.TabIndex = 0
        Me.lbl023VELRAVEL010F010.Text = "移行対象"
        '
        'txt015VELRAVEL010F010
        '
        Me.txt015VELRAVEL010F010.Location = New System.Drawing.Point(144, 48)
        Me.txt015VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.txt015VELRAVEL010F010.Name = "txt015VELRAVEL010F010"
        Me.txt015VELRAVEL010F010.Size = New System.Drawing.Size(289, 22)
        Me.txt015VELRAVEL010F010.TabIndex = 2
        Me.txt015VELRAVEL010F010.TabStop = False
        '
        'lbl014VELRAVEL010F010
        '
        Me.lbl014VELRAVEL010F010.AutoSize = True
        Me.lbl014VELRAVEL010F010.Location = New System.Drawing.Point(18, 51)
        Me.lbl014VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl014VELRAVEL010F010.Name = "lbl014VELRAVEL010F010"
        Me.lbl014VELRAVEL010F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl014VELRAVEL010F010.TabIndex = 0
        Me.lbl014VELRAVEL010F010.Text = "データベース名"
        '
        'txt013VELRAVEL010F010
        '
        Me.txt013VELRAVEL010F010.Location = New System.Drawing.Point(144, 22)
        Me.txt013VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.txt013VELRAVEL010F010.Name = "txt013VELRAVEL010F010"
        Me.txt013VELRAVEL010F010.Size = New System.Drawing.Size(289, 22)
        Me.txt013VELRAVEL010F010.TabIndex = 1
        Me.txt013VELRAVEL010F010.TabStop = False
        '
        'lbl012VELRAVEL010F010
        '
        Me.lbl012VELRAVEL010F010.AutoSize = True
        Me.lbl012VELRAVEL010F010.Location = New System.Drawing.Point(18, 25)
        Me.lbl012VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl012VELRAVEL010F010.Name = "lbl012VELRAVEL010F010"
        Me.lbl012VELRAVEL010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl012VELRAVEL010F010.TabIndex = 0
        Me.lbl012VELRAVEL010F010.Text = "サーバー名"
        '
        'btn004VELRAVEL010F010
        '
        Me.btn004VELRAVEL010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004VELRAVEL010F010.Location = New System.Drawing.Point(685, 7)
        Me.btn004VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004VELRAVEL010F010.Name = "btn004VELRAVEL010F010"
        Me.btn004VELRAVEL010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn004VELRAVEL010F010.TabIndex = 0
        Me.btn004VELRAVEL010F010.TabStop = False
        Me.btn004VELRAVEL010F010.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'pgb019VELRAVEL010F010
        '
        Me.pgb019VELRAVEL010F010.Location = New System.Drawing.Point(6, 270)
        Me.pgb019VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.pgb019VELRAVEL010F010.Name = "pgb019VELRAVEL010F010"
        Me.pgb019VELRAVEL010F010.Size = New System.Drawing.Size(758, 22)
        Me.pgb019VELRAVEL010F010.TabIndex = 0
        '
        'btn020VELRAVEL010F010
        '
        Me.btn020VELRAVEL010F010.Location = New System.Drawing.Point(765, 269)
        Me.btn020VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.btn020VELRAVEL010F010.Name = "btn020VELRAVEL010F010"
        Me.btn020VELRAVEL010F010.Size = New System.Drawing.Size(100, 24)
        Me.btn020VELRAVEL010F010.TabIndex = 0
        Me.btn020VELRAVEL010F010.TabStop = False
        Me.btn020VELRAVEL010F010.Text = "キャンセル"
        Me.btn020VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'btn005VELRAVEL010F010
        '
        Me.btn005VELRAVEL010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005VELRAVEL010F010.Location = New System.Drawing.Point(776, 7)
        Me.btn005VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005VELRAVEL010F010.Name = "btn005VELRAVEL010F010"
        Me.btn005VELRAVEL010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn005VELRAVEL010F010.TabIndex = 0
        Me.btn005VELRAVEL010F010.TabStop = False
        Me.btn005VELRAVEL010F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'lbl018VELRAVEL010F010
        '
        Me.lbl018VELRAVEL010F010.AutoSize = True
        Me.lbl018VELRAVEL010F010.Location = New System.Drawing.Point(3, 251)
        Me.lbl018VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl018VELRAVEL010F010.Name = "lbl018VELRAVEL010F010"
        Me.lbl018VELRAVEL010F010.Size = New System.Drawing.Size(47, 15)
        Me.lbl018VELRAVEL010F010.TabIndex = 0
        Me.lbl018VELRAVEL010F010.Text = "Guide"
        '
        'txt021VELRAVEL010F010
        '
        Me.txt021VELRAVEL010F010.BackColor = System.Drawing.SystemColors.Control
        Me.txt021VELRAVEL010F010.Location = New System.Drawing.Point(6, 296)
        Me.txt021VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4)
        Me.txt021VELRAVEL010F010.Name = "txt021VELRAVEL010F010"
        Me.txt021VELRAVEL010F010.ReadOnly = True
        Me.txt021VELRAVEL010F010.Size = New System.Drawing.Size(858, 387)
        Me.txt021VELRAVEL010F010.TabIndex = 0
        Me.txt021VELRAVEL010F010.TabStop = False
        Me.txt021VELRAVEL010F010.Text = ""
        Me.txt021VELRAVEL010F010.WordWrap = False
        '
        'lbl022VELRAVEL010F010
        '
        Me.lbl022VELRAVEL010F010.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl022VELRAVEL010F010.Location = New System.Drawing.Point(0, 686)
        Me.lbl022VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl022VELRAVEL010F010.Name = "lbl022VELRAVEL010F010"
        Me.lbl022VELRAVEL010F010.Size = New System.Drawing.Size(868, 15)
        Me.lbl022VELRAVEL010F010.TabIndex = 16
        Me.lbl022VELRAVEL010F010.Text = "Copyright 2014 Sample Software Corp."
        Me.lbl022VELRAVEL010F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010VELRAVEL010F010
        '
        Me.lbl010VELRAVEL010F010.AutoSize = True
        Me.lbl010VELRAVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010VELRAVEL010F010.Location = New System.Drawing.Point(239, 117)
        Me.lbl010VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl010VELRAVEL010F010.Name = "lbl010VELRAVEL010F010"
        Me.lbl010VELRAVEL010F010.Size = New System.Drawing.Size(33, 21)
        Me.lbl010VELRAVEL010F010.TabIndex = 0
        Me.lbl010VELRAVEL010F010.Text = "↓"
        '
        'lbl016VELRAVEL010F010
        '
        Me.lbl016VELRAVEL010F010.AutoSize = True
        Me.lbl016VELRAVEL010F010.Location = New System.Drawing.Point(581, 161)
        Me.lbl016VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl016VELRAVEL010F010.Name = "lbl016VELRAVEL010F010"
        Me.lbl016VELRAVEL010F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl016VELRAVEL010F010.TabIndex = 0
        Me.lbl016VELRAVEL010F010.Text = "処理多重度"
        Me.lbl016VELRAVEL010F010.Visible = False
        '
        'nud017VELRAVEL010F010
        '
        Me.nud017VELRAVEL010F010.Location = New System.Drawing.Point(670, 158)
        Me.nud017VELRAVEL010F010.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nud017VELRAVEL010F010.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud017VELRAVEL010F010.Name = "nud017VELRAVEL010F010"
        Me.nud017VELRAVEL010F010.Size = New System.Drawing.Size(52, 22)
        Me.nud017VELRAVEL010F010.TabIndex = 3
        Me.nud017VELRAVEL010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud017VELRAVEL010F010.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nud017VELRAVEL010F010.Visible = False
        '
        'lbl002VELRAVEL010F010
        '
        Me.lbl002VELRAVEL010F010.AutoSize = True
        Me.lbl002VELRAVEL010F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002VELRAVEL010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002VELRAVEL010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002VELRAVEL010F010.ForeColor = System.Drawing.Color.White
        Me.lbl002VELRAVEL010F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002VELRAVEL010F010.Name = "lbl002VELRAVEL010F010"
        Me.lbl002VELRAVEL010F010.Size = New System.Drawing.Size(577, 35)
        Me.lbl002VELRAVEL010F010.TabIndex = 0
        Me.lbl002VELRAVEL010F010.Text = "病歴大将Ｖ３→Ｖ４ データ移行ツール"
        '
        'pct003VELRAVEL010F010
        '
        Me.pct003VELRAVEL010F010.BackColor = System.Drawing.Color.Black
        Me.pct003VELRAVEL010F010.Location = New System.Drawing.Point(14, 11)
        Me.pct003VELRAVEL010F010.Name = "pct003VELRAVEL010F010"
        Me.pct003VELRAVEL010F010.Size = New System.Drawing.Size(577, 35)
        Me.pct003VELRAVEL010F010.TabIndex = 2
        Me.pct003VELRAVEL010F010.TabStop = False
        '
        'pnl001VELRAVEL010F010
        '
        Me.pnl001VELRAVEL010F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001VELRAVEL010F010.Controls.Add(Me.btn026VELRAVEL010F010)
        Me.pnl001VELRAVEL010F010.Controls.Add(Me.lbl002VELRAVEL010F010)
        Me.pnl001VELRAVEL010F010.Controls.Add(Me.pct003VELRAVEL010F010)
        Me.pnl001VELRAVEL010F010.Controls.Add(Me.btn004VELRAVEL010F010)
        Me.pnl001VELRAVEL010F010.Controls.Add(Me.btn005VELRAVEL010F010)
        Me.pnl001VELRAVEL010F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001VELRAVEL010F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001VELRAVEL010F010.Name = "pnl001VELRAVEL010F010"
        Me.pnl001VELRAVEL010F010.Size = New System.Drawing.Size(868, 55)
        Me.pnl001VELRAVEL010F010.TabIndex = 18
        '
        'btn026VELRAVEL010F010
        '
        Me.btn026VELRAVEL010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn026VELRAVEL010F010.Location = New System.Drawing.Point(594, 7)
        Me.btn026VELRAVEL010F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn026VELRAVEL010F010.Name = "btn026VELRAVEL010F010"
        Me.btn026VELRAVEL010F010.Size = New System.Drawing.Size(85, 40)
        Me.btn026VELRAVEL010F010.TabIndex = 0
        Me.btn026VELRAVEL010F010.TabStop = False
        Me.btn026VELRAVEL010F010.Text = "データ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "チェック"
        Me.btn026VELRAVEL010F010.UseVisualStyleBackColor = True
        '
        'VELRAVEL010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 701)
        Me.Controls.Add(Me.pnl001VELRAVEL010F010)
        Me.Controls.Add(Me.nud017VELRAVEL010F010)
        Me.Controls.Add(Me.lbl022VELRAVEL010F010)
        Me.Controls.Add(Me.txt021VELRAVEL010F010)
        Me.Controls.Add(Me.lbl018VELRAVEL010F010)
        Me.Controls.Add(Me.lbl016VELRAVEL010F010)
        Me.Controls.Add(Me.lbl010VELRAVEL010F010)
        Me.Controls.Add(Me.grp011VELRAVEL010F010)
        Me.Controls.Add(Me.btn020VELRAVEL010F010)
        Me.Controls.Add(Me.pgb019VELRAVEL010F010)
        Me.Controls.Add(Me.grp006VELRAVEL010F010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "VELRAVEL010F010"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "病歴大将Ｖ３→Ｖ４ データ移行ツール"
        Me.grp006VELRAVEL010F010.ResumeLayout(False)
        Me.grp006VELRAVEL010F010.PerformLayout()
        Me.grp011VELRAVEL010F010.ResumeLayout(False)
        Me.grp011VELRAVEL010F010.PerformLayout()
        CType(Me.nud017VELRAVEL010F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct003VELRAVEL010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001VELRAVEL010F010.ResumeLayout(False)
        Me.pnl001VELRAVEL010F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp006VELRAVEL010F010 As System.Windows.Forms.GroupBox
    Friend WithEvents txt008VELRAVEL010F010 As System.Windows.Forms.TextBox
    Friend WithEvents btn009VELRAVEL010F010 As System.Windows.Forms.Button
    Friend WithEvents grp011VELRAVEL010F010 As System.Windows.Forms.GroupBox
    Friend WithEvents btn004VELRAVEL010F010 As System.Windows.Forms.Button
    Friend WithEvents pgb019VELRAVEL010F010 As System.Windows.Forms.ProgressBar
    Friend WithEvents btn020VELRAVEL010F010 As System.Windows.Forms.Button
    Friend WithEvents btn005VELRAVEL010F010 As System.Windows.Forms.Button
    Friend WithEvents txt013VELRAVEL010F010 As System.Windows.Forms.TextBox
    Friend WithEvents lbl012VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl014VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents txt015VELRAVEL010F010 As System.Windows.Forms.TextBox
    Friend WithEvents lbl018VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents txt021VELRAVEL010F010 As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl022VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl007VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl010VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl016VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents nud017VELRAVEL010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl002VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents pct003VELRAVEL010F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl001VELRAVEL010F010 As System.Windows.Forms.Panel
    Friend WithEvents chk025VELRAVEL010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk024VELRAVEL010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl023VELRAVEL010F010 As System.Windows.Forms.Label
    Friend WithEvents btn026VELRAVEL010F010 As System.Windows.Forms.Button

End Class
