<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LSR000F020
    Inherits TELREMEX.frmBase

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.pnl001LSR000F020 = New System.Windows.Forms.Panel()
        Me.lbl002LSR000F020 = New System.Windows.Forms.Label()
        Me.pct003LSR000F020 = New System.Windows.Forms.PictureBox()
        Me.btn004LSR000F020 = New System.Windows.Forms.Button()
        Me.btn005LSR000F020 = New System.Windows.Forms.Button()
        Me.btn006LSR000F020 = New System.Windows.Forms.Button()
        Me.btn007LSR000F020 = New System.Windows.Forms.Button()
        Me.grp008LSR000F020 = New System.Windows.Forms.GroupBox()
        Me.rdo019LSR000F020 = New TELREMEX.BT_RadioButton()
        Me.rdo020LSR000F020 = New TELREMEX.BT_RadioButton()
        Me.btn014LSR000F020 = New System.Windows.Forms.Button()
        Me.btn015LSR000F020 = New System.Windows.Forms.Button()
        Me.btn016LSR000F020 = New System.Windows.Forms.Button()
        Me.lbl017LSR000F020 = New System.Windows.Forms.Label()
        Me.lbl018LSR000F020 = New System.Windows.Forms.Label()
        Me.pnl001LSR000F020.SuspendLayout()
        CType(Me.pct003LSR000F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp008LSR000F020.SuspendLayout()
        Me.SuspendLayout()
        Me.pnl001LSR000F020.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001LSR000F020.Location = New System.Drawing.Point(0, 0)
        Me.pnl001LSR000F020.Name = "pnl001LSR000F020"
        Me.pnl001LSR000F020.Size = New System.Drawing.Size(1209, 57)
        Me.pnl001LSR000F020.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        Me.pnl001LSR000F020.Controls.AddRange(New Control() {Me.lbl002LSR000F020, Me.pct003LSR000F020, _
            Me.btn004LSR000F020, Me.btn005LSR000F020, Me.btn006LSR000F020, Me.btn007LSR000F020, Me.grp008LSR000F020, _
            Me.btn014LSR000F020, Me.btn015LSR000F020, Me.btn016LSR000F020, Me.lbl017LSR000F020, Me.lbl018LSR000F020})
        Me.lbl002LSR000F020.AutoSize = True
        Me.lbl002LSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl002LSR000F020.Location = New System.Drawing.Point(13, 3)
        Me.lbl002LSR000F020.Name = "lbl002LSR000F020"
        Me.lbl002LSR000F020.Text = "処理名称"
        Me.pct003LSR000F020.Location = New System.Drawing.Point(16, 6)
        Me.pct003LSR000F020.Name = "pct003LSR000F020"
        Me.pct003LSR000F020.TabStop = False
        setButton(Me.btn004LSR000F020, "btn004LSR000F020", "全選択", 300, 30)
        setButton(Me.btn005LSR000F020, "btn005LSR000F020", "全解除", 390, 30)
        setButton(Me.btn006LSR000F020, "btn006LSR000F020", "並べ替え", 480, 30)
        setButton(Me.btn007LSR000F020, "btn007LSR000F020", "表示項目", 570, 30)
        setButton(Me.btn014LSR000F020, "btn014LSR000F020", "出力", 848, 3)
        setButton(Me.btn015LSR000F020, "btn015LSR000F020", "閉じる", 969, 3)
        setButton(Me.btn016LSR000F020, "btn016LSR000F020", "検索へ", 1090, 3)
        Me.grp008LSR000F020.Controls.Add(Me.rdo019LSR000F020)
        Me.grp008LSR000F020.Controls.Add(Me.rdo020LSR000F020)
        Me.grp008LSR000F020.Location = New System.Drawing.Point(660, 22)
        Me.grp008LSR000F020.Name = "grp008LSR000F020"
        Me.grp008LSR000F020.Size = New System.Drawing.Size(180, 34)
        Me.grp008LSR000F020.Text = "詳細画面後"
        Me.rdo019LSR000F020.Location = New System.Drawing.Point(6, 15)
        Me.rdo019LSR000F020.Name = "rdo019LSR000F020"
        Me.rdo019LSR000F020.Size = New System.Drawing.Size(84, 18)
        Me.rdo019LSR000F020.Text = "一覧更新"
        Me.rdo020LSR000F020.Location = New System.Drawing.Point(90, 15)
        Me.rdo020LSR000F020.Name = "rdo020LSR000F020"
        Me.rdo020LSR000F020.Size = New System.Drawing.Size(84, 18)
        Me.rdo020LSR000F020.Text = "更新なし"
        Me.rdo020LSR000F020.Checked = True
        Me.lbl017LSR000F020.AutoSize = True
        Me.lbl017LSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl017LSR000F020.Location = New System.Drawing.Point(1073, 33)
        Me.lbl017LSR000F020.Name = "lbl017LSR000F020"
        Me.lbl017LSR000F020.Text = "0"
        Me.lbl018LSR000F020.AutoSize = True
        Me.lbl018LSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl018LSR000F020.Location = New System.Drawing.Point(1182, 37)
        Me.lbl018LSR000F020.Name = "lbl018LSR000F020"
        Me.lbl018LSR000F020.Text = "件"
        Me.ClientSize = New System.Drawing.Size(1209, 600)
        Me.Controls.Add(Me.pnl001LSR000F020)
        Me.Name = "LSR000F020"
        Me.grp008LSR000F020.ResumeLayout(False)
        CType(Me.pct003LSR000F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001LSR000F020.ResumeLayout(False)
        Me.pnl001LSR000F020.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Private Sub setButton(ByVal btn As Button, ByVal nm As String, ByVal txt As String, ByVal x As Integer, ByVal y As Integer)
        btn.Name = nm
        btn.Text = txt
        btn.BackColor = System.Drawing.SystemColors.Control
        btn.Location = New System.Drawing.Point(x, y)
        btn.Size = New System.Drawing.Size(85, 23)
        btn.UseVisualStyleBackColor = True
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected WithEvents pnl001LSR000F020 As System.Windows.Forms.Panel
    Protected WithEvents lbl002LSR000F020 As System.Windows.Forms.Label
    Protected WithEvents pct003LSR000F020 As System.Windows.Forms.PictureBox
    Protected WithEvents btn004LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn005LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn006LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn007LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents grp008LSR000F020 As System.Windows.Forms.GroupBox
    Protected WithEvents rdo019LSR000F020 As TELREMEX.BT_RadioButton
    Protected WithEvents rdo020LSR000F020 As TELREMEX.BT_RadioButton
    Protected WithEvents btn014LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn015LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn016LSR000F020 As System.Windows.Forms.Button
    Protected WithEvents lbl017LSR000F020 As System.Windows.Forms.Label
    Protected WithEvents lbl018LSR000F020 As System.Windows.Forms.Label
End Class
