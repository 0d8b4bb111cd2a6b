<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR000F020
    Inherits TELREMEX.frmBase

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
        Me.pnl001MSR000F020 = New System.Windows.Forms.Panel()
        Me.btn016MSR000F020 = New System.Windows.Forms.Button()
        Me.btn015MSR000F020 = New System.Windows.Forms.Button()
        Me.btn012MSR000F020 = New System.Windows.Forms.Button()
        Me.lbl021MSR000F020 = New System.Windows.Forms.Label()
        Me.lbl020MSR000F020 = New System.Windows.Forms.Label()
        Me.lbl022MSR000F020 = New System.Windows.Forms.Label()
        Me.lbl023MSR000F020 = New System.Windows.Forms.Label()
        Me.grp017MSR000F020 = New System.Windows.Forms.GroupBox()
        Me.rdo019MSR000F020 = New TELREMEX.BT_RadioButton()
        Me.rdo018MSR000F020 = New TELREMEX.BT_RadioButton()
        Me.btn014MSR000F020 = New System.Windows.Forms.Button()
        Me.btn013MSR000F020 = New System.Windows.Forms.Button()
        Me.btn011MSR000F020 = New System.Windows.Forms.Button()
        Me.btn010MSR000F020 = New System.Windows.Forms.Button()
        Me.btn009MSR000F020 = New System.Windows.Forms.Button()
        Me.lbl002MSR000F020 = New System.Windows.Forms.Label()
        Me.pct003MSR000F020 = New System.Windows.Forms.PictureBox()
        Me.btn008MSR000F020 = New System.Windows.Forms.Button()
        Me.btn007MSR000F020 = New System.Windows.Forms.Button()
        Me.btn006MSR000F020 = New System.Windows.Forms.Button()
        Me.btn004MSR000F020 = New System.Windows.Forms.Button()
        Me.btn005MSR000F020 = New System.Windows.Forms.Button()
        Me.pnl001MSR000F020.SuspendLayout()
        Me.grp017MSR000F020.SuspendLayout()
        CType(Me.pct003MSR000F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl001MSR000F020.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001MSR000F020.Controls.Add(Me.btn016MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn015MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn012MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.lbl021MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.lbl020MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.lbl022MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.lbl023MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.grp017MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn014MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn013MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn011MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn010MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn009MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.lbl002MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.pct003MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn008MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn007MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn006MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn004MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn005MSR000F020)
        Me.pnl001MSR000F020.Location = New System.Drawing.Point(2, 1)
        Me.pnl001MSR000F020.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl001MSR000F020.Name = "pnl001MSR000F020"
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1185, 80)
        Me.pnl001MSR000F020.TabIndex = 0
        '
        'btn016MSR000F020
        '
        Me.btn016MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn016MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn016MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn016MSR000F020.Location = New System.Drawing.Point(667, 58)
        Me.btn016MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn016MSR000F020.Name = "btn016MSR000F020"
        Me.btn016MSR000F020.Size = New System.Drawing.Size(85, 23)
        Me.btn016MSR000F020.TabIndex = 8
        Me.btn016MSR000F020.TabStop = False
        Me.btn016MSR000F020.Text = "ＯＲ"
        Me.btn016MSR000F020.UseVisualStyleBackColor = True
        Me.btn016MSR000F020.Visible = False
        '
        'btn015MSR000F020
        '
        Me.btn015MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn015MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn015MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn015MSR000F020.Location = New System.Drawing.Point(581, 58)
        Me.btn015MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn015MSR000F020.Name = "btn015MSR000F020"
        Me.btn015MSR000F020.Size = New System.Drawing.Size(85, 23)
        Me.btn015MSR000F020.TabIndex = 7
        Me.btn015MSR000F020.TabStop = False
        Me.btn015MSR000F020.Text = "ＡＮＤ"
        Me.btn015MSR000F020.UseVisualStyleBackColor = True
        Me.btn015MSR000F020.Visible = False
        '
        'btn012MSR000F020
        '
        Me.btn012MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn012MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn012MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn012MSR000F020.Location = New System.Drawing.Point(263, 58)
        Me.btn012MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn012MSR000F020.Name = "btn012MSR000F020"
        Me.btn012MSR000F020.Size = New System.Drawing.Size(85, 23)
        Me.btn012MSR000F020.TabIndex = 0
        Me.btn012MSR000F020.TabStop = False
        Me.btn012MSR000F020.Text = "並べ替え"
        Me.btn012MSR000F020.UseVisualStyleBackColor = True
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl021MSR000F020.AutoSize = True
        Me.lbl021MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl021MSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(1011, 60)
        Me.lbl021MSR000F020.Name = "lbl021MSR000F020"
        Me.lbl021MSR000F020.Size = New System.Drawing.Size(24, 15)
        Me.lbl021MSR000F020.TabIndex = 0
        Me.lbl021MSR000F020.Text = "／"
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl020MSR000F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(904, 56)
        Me.lbl020MSR000F020.Name = "lbl020MSR000F020"
        Me.lbl020MSR000F020.Size = New System.Drawing.Size(102, 23)
        Me.lbl020MSR000F020.TabIndex = 0
        Me.lbl020MSR000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl022MSR000F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(1040, 56)
        Me.lbl022MSR000F020.Name = "lbl022MSR000F020"
        Me.lbl022MSR000F020.Size = New System.Drawing.Size(102, 23)
        Me.lbl022MSR000F020.TabIndex = 0
        Me.lbl022MSR000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl023MSR000F020.AutoSize = True
        Me.lbl023MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl023MSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(1148, 60)
        Me.lbl023MSR000F020.Name = "lbl023MSR000F020"
        Me.lbl023MSR000F020.Size = New System.Drawing.Size(24, 15)
        Me.lbl023MSR000F020.TabIndex = 0
        Me.lbl023MSR000F020.Text = "件"
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.grp017MSR000F020.Controls.Add(Me.rdo019MSR000F020)
        Me.grp017MSR000F020.Controls.Add(Me.rdo018MSR000F020)
        Me.grp017MSR000F020.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp017MSR000F020.Location = New System.Drawing.Point(519, 2)
        Me.grp017MSR000F020.Margin = New System.Windows.Forms.Padding(5)
        Me.grp017MSR000F020.Name = "grp017MSR000F020"
        Me.grp017MSR000F020.Size = New System.Drawing.Size(180, 44)
        Me.grp017MSR000F020.TabIndex = 0
        Me.grp017MSR000F020.TabStop = False
        '
        'rdo019MSR000F020
        '
        Me.rdo019MSR000F020.AutoSize = True
        Me.rdo019MSR000F020.BackColorLinkControls = New String(-1) {}
        Me.rdo019MSR000F020.ForeColor = System.Drawing.Color.White
        Me.rdo019MSR000F020.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo019MSR000F020.LinkControls = New String(-1) {}
        Me.rdo019MSR000F020.Location = New System.Drawing.Point(97, 17)
        Me.rdo019MSR000F020.Name = "rdo019MSR000F020"
        Me.rdo019MSR000F020.Size = New System.Drawing.Size(57, 16)
        Me.rdo019MSR000F020.TabIndex = 0
        Me.rdo019MSR000F020.Text = "参照へ"
        Me.rdo019MSR000F020.UseVisualStyleBackColor = True
        '
        'rdo018MSR000F020
        '
        Me.rdo018MSR000F020.AutoSize = True
        Me.rdo018MSR000F020.BackColorLinkControls = New String(-1) {}
        Me.rdo018MSR000F020.Checked = True
        Me.rdo018MSR000F020.ForeColor = System.Drawing.Color.White
        Me.rdo018MSR000F020.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo018MSR000F020.LinkControls = New String(-1) {}
        Me.rdo018MSR000F020.Location = New System.Drawing.Point(12, 17)
        Me.rdo018MSR000F020.Name = "rdo018MSR000F020"
        Me.rdo018MSR000F020.Size = New System.Drawing.Size(57, 16)
        Me.rdo018MSR000F020.TabIndex = 0
        Me.rdo018MSR000F020.TabStop = True
        Me.rdo018MSR000F020.Text = "登録へ"
        Me.rdo018MSR000F020.UseVisualStyleBackColor = True
        '
        'btn014MSR000F020
        '
        Me.btn014MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn014MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn014MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn014MSR000F020.Location = New System.Drawing.Point(465, 58)
        Me.btn014MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn014MSR000F020.Name = "btn014MSR000F020"
        Me.btn014MSR000F020.Size = New System.Drawing.Size(114, 23)
        Me.btn014MSR000F020.TabIndex = 0
        Me.btn014MSR000F020.TabStop = False
        Me.btn014MSR000F020.Text = "表示項目選択"
        Me.btn014MSR000F020.UseVisualStyleBackColor = True
        '
        'btn013MSR000F020
        '
        Me.btn013MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn013MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn013MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn013MSR000F020.Location = New System.Drawing.Point(349, 58)
        Me.btn013MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn013MSR000F020.Name = "btn013MSR000F020"
        Me.btn013MSR000F020.Size = New System.Drawing.Size(115, 23)
        Me.btn013MSR000F020.TabIndex = 0
        Me.btn013MSR000F020.TabStop = False
        Me.btn013MSR000F020.Text = "選択外クリア"
        Me.btn013MSR000F020.UseVisualStyleBackColor = True
        '
        'btn011MSR000F020
        '
        Me.btn011MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn011MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn011MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn011MSR000F020.Location = New System.Drawing.Point(177, 58)
        Me.btn011MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn011MSR000F020.Name = "btn011MSR000F020"
        Me.btn011MSR000F020.Size = New System.Drawing.Size(85, 23)
        Me.btn011MSR000F020.TabIndex = 0
        Me.btn011MSR000F020.TabStop = False
        Me.btn011MSR000F020.Text = "反転"
        Me.btn011MSR000F020.UseVisualStyleBackColor = True
        '
        'btn010MSR000F020
        '
        Me.btn010MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn010MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn010MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn010MSR000F020.Location = New System.Drawing.Point(91, 58)
        Me.btn010MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn010MSR000F020.Name = "btn010MSR000F020"
        Me.btn010MSR000F020.Size = New System.Drawing.Size(85, 23)
        Me.btn010MSR000F020.TabIndex = 0
        Me.btn010MSR000F020.TabStop = False
        Me.btn010MSR000F020.Text = "全解除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn010MSR000F020.UseVisualStyleBackColor = True
        '
        'btn009MSR000F020
        '
        Me.btn009MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn009MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn009MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn009MSR000F020.Location = New System.Drawing.Point(5, 58)
        Me.btn009MSR000F020.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.btn009MSR000F020.Name = "btn009MSR000F020"
        Me.btn009MSR000F020.Size = New System.Drawing.Size(85, 23)
        Me.btn009MSR000F020.TabIndex = 0
        Me.btn009MSR000F020.TabStop = False
        Me.btn009MSR000F020.Text = "全選択"
        Me.btn009MSR000F020.UseVisualStyleBackColor = True
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.AutoSize = True
        Me.lbl002MSR000F020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl002MSR000F020.Location = New System.Drawing.Point(11, 8)
        Me.lbl002MSR000F020.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lbl002MSR000F020.Name = "lbl002MSR000F020"
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(145, 35)
        Me.lbl002MSR000F020.TabIndex = 0
        Me.lbl002MSR000F020.Text = "処理名称"
        Me.lbl002MSR000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pct003MSR000F020
        '
        Me.pct003MSR000F020.BackColor = System.Drawing.Color.Black
        Me.pct003MSR000F020.Location = New System.Drawing.Point(16, 14)
        Me.pct003MSR000F020.Name = "pct003MSR000F020"
        Me.pct003MSR000F020.Size = New System.Drawing.Size(144, 33)
        Me.pct003MSR000F020.TabIndex = 6
        Me.pct003MSR000F020.TabStop = False
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn008MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn008MSR000F020.Location = New System.Drawing.Point(735, 8)
        Me.btn008MSR000F020.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn008MSR000F020.Name = "btn008MSR000F020"
        Me.btn008MSR000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn008MSR000F020.TabIndex = 0
        Me.btn008MSR000F020.TabStop = False
        Me.btn008MSR000F020.Text = "統計へ"
        Me.btn008MSR000F020.UseVisualStyleBackColor = True
        Me.btn008MSR000F020.Visible = False
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn007MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn007MSR000F020.Location = New System.Drawing.Point(825, 8)
        Me.btn007MSR000F020.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn007MSR000F020.Name = "btn007MSR000F020"
        Me.btn007MSR000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn007MSR000F020.TabIndex = 0
        Me.btn007MSR000F020.TabStop = False
        Me.btn007MSR000F020.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&U)"
        Me.btn007MSR000F020.UseVisualStyleBackColor = True
        Me.btn007MSR000F020.Visible = False
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn006MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn006MSR000F020.Location = New System.Drawing.Point(915, 8)
        Me.btn006MSR000F020.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006MSR000F020.Name = "btn006MSR000F020"
        Me.btn006MSR000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn006MSR000F020.TabIndex = 0
        Me.btn006MSR000F020.TabStop = False
        Me.btn006MSR000F020.Text = "出力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        Me.btn006MSR000F020.UseVisualStyleBackColor = True
        Me.btn006MSR000F020.Visible = False
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn004MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MSR000F020.CausesValidation = False
        Me.btn004MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn004MSR000F020.Location = New System.Drawing.Point(1095, 8)
        Me.btn004MSR000F020.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn004MSR000F020.Name = "btn004MSR000F020"
        Me.btn004MSR000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn004MSR000F020.TabIndex = 0
        Me.btn004MSR000F020.TabStop = False
        Me.btn004MSR000F020.Text = "検索へ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(SF12)"
        Me.btn004MSR000F020.UseVisualStyleBackColor = True
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn005MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn005MSR000F020.CausesValidation = False
        Me.btn005MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn005MSR000F020.Location = New System.Drawing.Point(1005, 8)
        Me.btn005MSR000F020.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005MSR000F020.Name = "btn005MSR000F020"
        Me.btn005MSR000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn005MSR000F020.TabIndex = 0
        Me.btn005MSR000F020.TabStop = False
        Me.btn005MSR000F020.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005MSR000F020.UseVisualStyleBackColor = True
        '
        'MSR000F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 683)
        Me.Controls.Add(Me.pnl001MSR000F020)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MSR000F020"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        Me.grp017MSR000F020.ResumeLayout(False)
        Me.grp017MSR000F020.PerformLayout()
        CType(Me.pct003MSR000F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Protected WithEvents btn005MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn008MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn007MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn006MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn004MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents lbl002MSR000F020 As System.Windows.Forms.Label
    Protected WithEvents pnl001MSR000F020 As System.Windows.Forms.Panel
    Friend WithEvents pct003MSR000F020 As System.Windows.Forms.PictureBox
    Protected WithEvents btn014MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn013MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn011MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn010MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn009MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents lbl021MSR000F020 As System.Windows.Forms.Label
    Protected WithEvents lbl020MSR000F020 As System.Windows.Forms.Label
    Protected WithEvents lbl022MSR000F020 As System.Windows.Forms.Label
    Protected WithEvents lbl023MSR000F020 As System.Windows.Forms.Label
    Protected WithEvents grp017MSR000F020 As System.Windows.Forms.GroupBox
    Protected WithEvents btn012MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn015MSR000F020 As System.Windows.Forms.Button
    Protected WithEvents btn016MSR000F020 As System.Windows.Forms.Button
    Friend WithEvents rdo019MSR000F020 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo018MSR000F020 As TELREMEX.BT_RadioButton
End Class
