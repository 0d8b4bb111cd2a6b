<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL080F010
    Inherits BRIVIVEL.BRIVIVEL000F020

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dgv059BRIVIVEL080F010_CellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl014BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl012BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl010BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl008BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl058BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl001BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.btn057BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.lbl005BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl007BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl020BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl009BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl011BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl021BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl022BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl013BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl015BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.btn002BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn004BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn016BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn018BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn056BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn055BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn053BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn054BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.lbl052BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl024BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl023BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl025BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl006BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl019BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl026BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.btn003BRIVIVEL080F010 = New TELREMEX.BT_Button
        Me.btn017BRIVIVEL080F010 = New TELREMEX.BT_Button
        Me.dgv059BRIVIVEL080F010 = New System.Windows.Forms.DataGridView
        Me.c01059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13059BRIVIVEL080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl027BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.btn029BRIVIVEL080F010 = New TELREMEX.BT_Button
        Me.lbl031BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl032BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl033BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl034BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.btn028BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn030BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.pnl035BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.btn037BRIVIVEL080F010 = New TELREMEX.BT_Button
        Me.lbl039BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl040BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl041BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl042BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.btn036BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn038BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.pnl043BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.btn045BRIVIVEL080F010 = New TELREMEX.BT_Button
        Me.lbl047BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl048BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl049BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.lbl050BRIVIVEL080F010 = New System.Windows.Forms.Label
        Me.btn044BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.btn046BRIVIVEL080F010 = New System.Windows.Forms.Button
        Me.pnl051BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.pnl060BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.pnl061BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.pnl062BRIVIVEL080F010 = New System.Windows.Forms.Panel
        Me.pnl001BRIVIVEL000F020.SuspendLayout()
        CType(Me.dgv059BRIVIVEL080F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl027BRIVIVEL080F010.SuspendLayout()
        Me.pnl035BRIVIVEL080F010.SuspendLayout()
        Me.pnl043BRIVIVEL080F010.SuspendLayout()
        Me.pnl051BRIVIVEL080F010.SuspendLayout()
        Me.pnl060BRIVIVEL080F010.SuspendLayout()
        Me.pnl061BRIVIVEL080F010.SuspendLayout()
        Me.pnl062BRIVIVEL080F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F020
        '
        Me.btn005BRIVIVEL000F020.Location = New System.Drawing.Point(985, 7)
        '
        'btn004BRIVIVEL000F020
        '
        Me.btn004BRIVIVEL000F020.Location = New System.Drawing.Point(894, 7)
        Me.btn004BRIVIVEL000F020.Visible = False
        '
        'lbl002BRIVIVEL000F020
        '
        Me.lbl002BRIVIVEL000F020.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F020.Text = "管 理 状 況"
        '
        'lbl014BRIVIVEL080F010
        '
        Me.lbl014BRIVIVEL080F010.Location = New System.Drawing.Point(38, 253)
        Me.lbl014BRIVIVEL080F010.Name = "lbl014BRIVIVEL080F010"
        Me.lbl014BRIVIVEL080F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl014BRIVIVEL080F010.TabIndex = 15
        Me.lbl014BRIVIVEL080F010.Text = "  受領者"
        Me.lbl014BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012BRIVIVEL080F010
        '
        Me.lbl012BRIVIVEL080F010.Location = New System.Drawing.Point(38, 227)
        Me.lbl012BRIVIVEL080F010.Name = "lbl012BRIVIVEL080F010"
        Me.lbl012BRIVIVEL080F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl012BRIVIVEL080F010.TabIndex = 13
        Me.lbl012BRIVIVEL080F010.Text = " 整理状況"
        Me.lbl012BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010BRIVIVEL080F010
        '
        Me.lbl010BRIVIVEL080F010.Location = New System.Drawing.Point(38, 201)
        Me.lbl010BRIVIVEL080F010.Name = "lbl010BRIVIVEL080F010"
        Me.lbl010BRIVIVEL080F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl010BRIVIVEL080F010.TabIndex = 11
        Me.lbl010BRIVIVEL080F010.Text = " 保管場所"
        Me.lbl010BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl008BRIVIVEL080F010
        '
        Me.lbl008BRIVIVEL080F010.Location = New System.Drawing.Point(38, 175)
        Me.lbl008BRIVIVEL080F010.Name = "lbl008BRIVIVEL080F010"
        Me.lbl008BRIVIVEL080F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl008BRIVIVEL080F010.TabIndex = 9
        Me.lbl008BRIVIVEL080F010.Text = " 管理状況"
        Me.lbl008BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl058BRIVIVEL080F010
        '
        Me.lbl058BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl058BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl058BRIVIVEL080F010.ForeColor = System.Drawing.Color.Green
        Me.lbl058BRIVIVEL080F010.Location = New System.Drawing.Point(11, 283)
        Me.lbl058BRIVIVEL080F010.Name = "lbl058BRIVIVEL080F010"
        Me.lbl058BRIVIVEL080F010.Size = New System.Drawing.Size(118, 22)
        Me.lbl058BRIVIVEL080F010.TabIndex = 35
        Me.lbl058BRIVIVEL080F010.Text = "貸出中一覧"
        Me.lbl058BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl001BRIVIVEL080F010
        '
        Me.lbl001BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl001BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl001BRIVIVEL080F010.ForeColor = System.Drawing.Color.Green
        Me.lbl001BRIVIVEL080F010.Location = New System.Drawing.Point(11, 120)
        Me.lbl001BRIVIVEL080F010.Name = "lbl001BRIVIVEL080F010"
        Me.lbl001BRIVIVEL080F010.Size = New System.Drawing.Size(118, 22)
        Me.lbl001BRIVIVEL080F010.TabIndex = 2
        Me.lbl001BRIVIVEL080F010.Text = "貸出物"
        Me.lbl001BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn057BRIVIVEL080F010
        '
        Me.btn057BRIVIVEL080F010.Location = New System.Drawing.Point(983, 263)
        Me.btn057BRIVIVEL080F010.Name = "btn057BRIVIVEL080F010"
        Me.btn057BRIVIVEL080F010.Size = New System.Drawing.Size(85, 40)
        Me.btn057BRIVIVEL080F010.TabIndex = 34
        Me.btn057BRIVIVEL080F010.TabStop = False
        Me.btn057BRIVIVEL080F010.Text = "貸出履歴" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&K)"
        Me.btn057BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'lbl005BRIVIVEL080F010
        '
        Me.lbl005BRIVIVEL080F010.Location = New System.Drawing.Point(38, 149)
        Me.lbl005BRIVIVEL080F010.Name = "lbl005BRIVIVEL080F010"
        Me.lbl005BRIVIVEL080F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl005BRIVIVEL080F010.TabIndex = 6
        Me.lbl005BRIVIVEL080F010.Text = "受領日／数"
        Me.lbl005BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007BRIVIVEL080F010
        '
        Me.lbl007BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL080F010.Location = New System.Drawing.Point(97, 31)
        Me.lbl007BRIVIVEL080F010.Name = "lbl007BRIVIVEL080F010"
        Me.lbl007BRIVIVEL080F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl007BRIVIVEL080F010.TabIndex = 8
        Me.lbl007BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl020BRIVIVEL080F010
        '
        Me.lbl020BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020BRIVIVEL080F010.Location = New System.Drawing.Point(100, 31)
        Me.lbl020BRIVIVEL080F010.Name = "lbl020BRIVIVEL080F010"
        Me.lbl020BRIVIVEL080F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl020BRIVIVEL080F010.TabIndex = 21
        Me.lbl020BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009BRIVIVEL080F010
        '
        Me.lbl009BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl009BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009BRIVIVEL080F010.Location = New System.Drawing.Point(3, 57)
        Me.lbl009BRIVIVEL080F010.Name = "lbl009BRIVIVEL080F010"
        Me.lbl009BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl009BRIVIVEL080F010.TabIndex = 10
        Me.lbl009BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011BRIVIVEL080F010
        '
        Me.lbl011BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl011BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011BRIVIVEL080F010.Location = New System.Drawing.Point(3, 83)
        Me.lbl011BRIVIVEL080F010.Name = "lbl011BRIVIVEL080F010"
        Me.lbl011BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl011BRIVIVEL080F010.TabIndex = 12
        Me.lbl011BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021BRIVIVEL080F010
        '
        Me.lbl021BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl021BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021BRIVIVEL080F010.Location = New System.Drawing.Point(6, 57)
        Me.lbl021BRIVIVEL080F010.Name = "lbl021BRIVIVEL080F010"
        Me.lbl021BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl021BRIVIVEL080F010.TabIndex = 22
        Me.lbl021BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022BRIVIVEL080F010
        '
        Me.lbl022BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl022BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022BRIVIVEL080F010.Location = New System.Drawing.Point(6, 83)
        Me.lbl022BRIVIVEL080F010.Name = "lbl022BRIVIVEL080F010"
        Me.lbl022BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl022BRIVIVEL080F010.TabIndex = 23
        Me.lbl022BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013BRIVIVEL080F010
        '
        Me.lbl013BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl013BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013BRIVIVEL080F010.Location = New System.Drawing.Point(3, 109)
        Me.lbl013BRIVIVEL080F010.Name = "lbl013BRIVIVEL080F010"
        Me.lbl013BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl013BRIVIVEL080F010.TabIndex = 14
        Me.lbl013BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl015BRIVIVEL080F010
        '
        Me.lbl015BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl015BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015BRIVIVEL080F010.Location = New System.Drawing.Point(3, 135)
        Me.lbl015BRIVIVEL080F010.Name = "lbl015BRIVIVEL080F010"
        Me.lbl015BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl015BRIVIVEL080F010.TabIndex = 16
        Me.lbl015BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn002BRIVIVEL080F010
        '
        Me.btn002BRIVIVEL080F010.Location = New System.Drawing.Point(1, 3)
        Me.btn002BRIVIVEL080F010.Name = "btn002BRIVIVEL080F010"
        Me.btn002BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn002BRIVIVEL080F010.TabIndex = 3
        Me.btn002BRIVIVEL080F010.TabStop = False
        Me.btn002BRIVIVEL080F010.Text = "受領"
        Me.btn002BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn004BRIVIVEL080F010
        '
        Me.btn004BRIVIVEL080F010.Location = New System.Drawing.Point(131, 3)
        Me.btn004BRIVIVEL080F010.Name = "btn004BRIVIVEL080F010"
        Me.btn004BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn004BRIVIVEL080F010.TabIndex = 5
        Me.btn004BRIVIVEL080F010.TabStop = False
        Me.btn004BRIVIVEL080F010.Text = "更新"
        Me.btn004BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn016BRIVIVEL080F010
        '
        Me.btn016BRIVIVEL080F010.Location = New System.Drawing.Point(13, 3)
        Me.btn016BRIVIVEL080F010.Name = "btn016BRIVIVEL080F010"
        Me.btn016BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn016BRIVIVEL080F010.TabIndex = 17
        Me.btn016BRIVIVEL080F010.TabStop = False
        Me.btn016BRIVIVEL080F010.Text = "受領"
        Me.btn016BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn018BRIVIVEL080F010
        '
        Me.btn018BRIVIVEL080F010.Location = New System.Drawing.Point(143, 3)
        Me.btn018BRIVIVEL080F010.Name = "btn018BRIVIVEL080F010"
        Me.btn018BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn018BRIVIVEL080F010.TabIndex = 19
        Me.btn018BRIVIVEL080F010.TabStop = False
        Me.btn018BRIVIVEL080F010.Text = "更新"
        Me.btn018BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn056BRIVIVEL080F010
        '
        Me.btn056BRIVIVEL080F010.Location = New System.Drawing.Point(892, 263)
        Me.btn056BRIVIVEL080F010.Name = "btn056BRIVIVEL080F010"
        Me.btn056BRIVIVEL080F010.Size = New System.Drawing.Size(85, 40)
        Me.btn056BRIVIVEL080F010.TabIndex = 33
        Me.btn056BRIVIVEL080F010.TabStop = False
        Me.btn056BRIVIVEL080F010.Text = "返却" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&J)"
        Me.btn056BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn055BRIVIVEL080F010
        '
        Me.btn055BRIVIVEL080F010.Location = New System.Drawing.Point(801, 263)
        Me.btn055BRIVIVEL080F010.Name = "btn055BRIVIVEL080F010"
        Me.btn055BRIVIVEL080F010.Size = New System.Drawing.Size(85, 40)
        Me.btn055BRIVIVEL080F010.TabIndex = 32
        Me.btn055BRIVIVEL080F010.TabStop = False
        Me.btn055BRIVIVEL080F010.Text = "貸出更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&H)"
        Me.btn055BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn053BRIVIVEL080F010
        '
        Me.btn053BRIVIVEL080F010.Location = New System.Drawing.Point(8, 12)
        Me.btn053BRIVIVEL080F010.Name = "btn053BRIVIVEL080F010"
        Me.btn053BRIVIVEL080F010.Size = New System.Drawing.Size(24, 24)
        Me.btn053BRIVIVEL080F010.TabIndex = 1
        Me.btn053BRIVIVEL080F010.TabStop = False
        Me.btn053BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn054BRIVIVEL080F010
        '
        Me.btn054BRIVIVEL080F010.Location = New System.Drawing.Point(33, 12)
        Me.btn054BRIVIVEL080F010.Name = "btn054BRIVIVEL080F010"
        Me.btn054BRIVIVEL080F010.Size = New System.Drawing.Size(24, 24)
        Me.btn054BRIVIVEL080F010.TabIndex = 2
        Me.btn054BRIVIVEL080F010.TabStop = False
        Me.btn054BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'lbl052BRIVIVEL080F010
        '
        Me.lbl052BRIVIVEL080F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl052BRIVIVEL080F010.Location = New System.Drawing.Point(0, 0)
        Me.lbl052BRIVIVEL080F010.Name = "lbl052BRIVIVEL080F010"
        Me.lbl052BRIVIVEL080F010.Size = New System.Drawing.Size(63, 18)
        Me.lbl052BRIVIVEL080F010.TabIndex = 0
        Me.lbl052BRIVIVEL080F010.Text = "貸出票"
        Me.lbl052BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl024BRIVIVEL080F010
        '
        Me.lbl024BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl024BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024BRIVIVEL080F010.Location = New System.Drawing.Point(63, 109)
        Me.lbl024BRIVIVEL080F010.Name = "lbl024BRIVIVEL080F010"
        Me.lbl024BRIVIVEL080F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl024BRIVIVEL080F010.TabIndex = 0
        Me.lbl024BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023BRIVIVEL080F010
        '
        Me.lbl023BRIVIVEL080F010.Location = New System.Drawing.Point(3, 112)
        Me.lbl023BRIVIVEL080F010.Name = "lbl023BRIVIVEL080F010"
        Me.lbl023BRIVIVEL080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl023BRIVIVEL080F010.TabIndex = 24
        Me.lbl023BRIVIVEL080F010.Text = "作成者"
        '
        'lbl025BRIVIVEL080F010
        '
        Me.lbl025BRIVIVEL080F010.Location = New System.Drawing.Point(4, 138)
        Me.lbl025BRIVIVEL080F010.Name = "lbl025BRIVIVEL080F010"
        Me.lbl025BRIVIVEL080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl025BRIVIVEL080F010.TabIndex = 26
        Me.lbl025BRIVIVEL080F010.Text = "承認日"
        '
        'lbl006BRIVIVEL080F010
        '
        Me.lbl006BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006BRIVIVEL080F010.Location = New System.Drawing.Point(3, 31)
        Me.lbl006BRIVIVEL080F010.Name = "lbl006BRIVIVEL080F010"
        Me.lbl006BRIVIVEL080F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl006BRIVIVEL080F010.TabIndex = 7
        Me.lbl006BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl019BRIVIVEL080F010
        '
        Me.lbl019BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019BRIVIVEL080F010.Location = New System.Drawing.Point(6, 31)
        Me.lbl019BRIVIVEL080F010.Name = "lbl019BRIVIVEL080F010"
        Me.lbl019BRIVIVEL080F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl019BRIVIVEL080F010.TabIndex = 20
        Me.lbl019BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl026BRIVIVEL080F010
        '
        Me.lbl026BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026BRIVIVEL080F010.Location = New System.Drawing.Point(63, 135)
        Me.lbl026BRIVIVEL080F010.Name = "lbl026BRIVIVEL080F010"
        Me.lbl026BRIVIVEL080F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl026BRIVIVEL080F010.TabIndex = 0
        Me.lbl026BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn003BRIVIVEL080F010
        '
        Me.btn003BRIVIVEL080F010.ButtonText = ""
        Me.btn003BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn003BRIVIVEL080F010.ForeColor = System.Drawing.Color.Blue
        Me.btn003BRIVIVEL080F010.Location = New System.Drawing.Point(50, 3)
        Me.btn003BRIVIVEL080F010.Name = "btn003BRIVIVEL080F010"
        Me.btn003BRIVIVEL080F010.Size = New System.Drawing.Size(81, 23)
        Me.btn003BRIVIVEL080F010.TabIndex = 4
        Me.btn003BRIVIVEL080F010.TabStop = False
        '
        'btn017BRIVIVEL080F010
        '
        Me.btn017BRIVIVEL080F010.ButtonText = ""
        Me.btn017BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn017BRIVIVEL080F010.ForeColor = System.Drawing.Color.Fuchsia
        Me.btn017BRIVIVEL080F010.Location = New System.Drawing.Point(62, 3)
        Me.btn017BRIVIVEL080F010.Name = "btn017BRIVIVEL080F010"
        Me.btn017BRIVIVEL080F010.Size = New System.Drawing.Size(81, 23)
        Me.btn017BRIVIVEL080F010.TabIndex = 18
        Me.btn017BRIVIVEL080F010.TabStop = False
        '
        'dgv059BRIVIVEL080F010
        '
        Me.dgv059BRIVIVEL080F010.AllowUserToAddRows = False
        Me.dgv059BRIVIVEL080F010.AllowUserToDeleteRows = False
        Me.dgv059BRIVIVEL080F010.AllowUserToResizeRows = False
        Me.dgv059BRIVIVEL080F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv059BRIVIVEL080F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01059BRIVIVEL080F010, Me.c02059BRIVIVEL080F010, Me.c03059BRIVIVEL080F010, Me.c04059BRIVIVEL080F010, Me.c05059BRIVIVEL080F010, Me.c06059BRIVIVEL080F010, Me.c07059BRIVIVEL080F010, Me.c08059BRIVIVEL080F010, Me.c09059BRIVIVEL080F010, Me.c10059BRIVIVEL080F010, Me.c11059BRIVIVEL080F010, Me.c12059BRIVIVEL080F010, Me.c13059BRIVIVEL080F010})
        Me.dgv059BRIVIVEL080F010.EnableHeadersVisualStyles = False
        Me.dgv059BRIVIVEL080F010.Location = New System.Drawing.Point(25, 309)
        Me.dgv059BRIVIVEL080F010.MultiSelect = False
        Me.dgv059BRIVIVEL080F010.Name = "dgv059BRIVIVEL080F010"
        Me.dgv059BRIVIVEL080F010.RowHeadersVisible = False
        dgv059BRIVIVEL080F010_CellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv059BRIVIVEL080F010.RowsDefaultCellStyle = dgv059BRIVIVEL080F010_CellStyle6
        Me.dgv059BRIVIVEL080F010.RowTemplate.Height = 21
        Me.dgv059BRIVIVEL080F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv059BRIVIVEL080F010.Size = New System.Drawing.Size(1043, 163)
        Me.dgv059BRIVIVEL080F010.TabIndex = 36
        '
        'c01059BRIVIVEL080F010
        '
        Me.c01059BRIVIVEL080F010.DataPropertyName = "SLIP_CD"
        Me.c01059BRIVIVEL080F010.FillWeight = 95.0!
        Me.c01059BRIVIVEL080F010.HeaderText = "伝票番号"
        Me.c01059BRIVIVEL080F010.Name = "c01059BRIVIVEL080F010"
        Me.c01059BRIVIVEL080F010.ReadOnly = True
        Me.c01059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01059BRIVIVEL080F010.ToolTipText = "伝票番号"
        Me.c01059BRIVIVEL080F010.Width = 95
        '
        'c02059BRIVIVEL080F010
        '
        Me.c02059BRIVIVEL080F010.DataPropertyName = "LENDITEM_NM"
        Me.c02059BRIVIVEL080F010.FillWeight = 65.0!
        Me.c02059BRIVIVEL080F010.HeaderText = "貸出物"
        Me.c02059BRIVIVEL080F010.Name = "c02059BRIVIVEL080F010"
        Me.c02059BRIVIVEL080F010.ReadOnly = True
        Me.c02059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02059BRIVIVEL080F010.ToolTipText = "貸出物"
        Me.c02059BRIVIVEL080F010.Width = 65
        '
        'c03059BRIVIVEL080F010
        '
        Me.c03059BRIVIVEL080F010.DataPropertyName = "LENDAIM_NM"
        Me.c03059BRIVIVEL080F010.FillWeight = 130.0!
        Me.c03059BRIVIVEL080F010.HeaderText = "貸出目的"
        Me.c03059BRIVIVEL080F010.Name = "c03059BRIVIVEL080F010"
        Me.c03059BRIVIVEL080F010.ReadOnly = True
        Me.c03059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03059BRIVIVEL080F010.Width = 130
        '
        'c04059BRIVIVEL080F010
        '
        Me.c04059BRIVIVEL080F010.DataPropertyName = "LCT_NM"
        Me.c04059BRIVIVEL080F010.HeaderText = "所在場所"
        Me.c04059BRIVIVEL080F010.Name = "c04059BRIVIVEL080F010"
        Me.c04059BRIVIVEL080F010.ReadOnly = True
        Me.c04059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04059BRIVIVEL080F010.Width = 130
        '
        'c05059BRIVIVEL080F010
        '
        Me.c05059BRIVIVEL080F010.DataPropertyName = "ISSUE_DT"
        Me.c05059BRIVIVEL080F010.HeaderText = "貸出日"
        Me.c05059BRIVIVEL080F010.Name = "c05059BRIVIVEL080F010"
        Me.c05059BRIVIVEL080F010.ReadOnly = True
        Me.c05059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c06059BRIVIVEL080F010
        '
        Me.c06059BRIVIVEL080F010.DataPropertyName = "EXPECTBACK_DT"
        Me.c06059BRIVIVEL080F010.FillWeight = 95.0!
        Me.c06059BRIVIVEL080F010.HeaderText = "返却予定日"
        Me.c06059BRIVIVEL080F010.Name = "c06059BRIVIVEL080F010"
        Me.c06059BRIVIVEL080F010.ReadOnly = True
        Me.c06059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06059BRIVIVEL080F010.Width = 95
        '
        'c07059BRIVIVEL080F010
        '
        Me.c07059BRIVIVEL080F010.DataPropertyName = "URGEDBACK_DT"
        Me.c07059BRIVIVEL080F010.FillWeight = 95.0!
        Me.c07059BRIVIVEL080F010.HeaderText = "返却督促日"
        Me.c07059BRIVIVEL080F010.Name = "c07059BRIVIVEL080F010"
        Me.c07059BRIVIVEL080F010.ReadOnly = True
        Me.c07059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07059BRIVIVEL080F010.ToolTipText = "返却督促日"
        Me.c07059BRIVIVEL080F010.Width = 95
        '
        'c08059BRIVIVEL080F010
        '
        Me.c08059BRIVIVEL080F010.DataPropertyName = "STAFFDIV_NM"
        Me.c08059BRIVIVEL080F010.HeaderText = "借用者部門"
        Me.c08059BRIVIVEL080F010.Name = "c08059BRIVIVEL080F010"
        Me.c08059BRIVIVEL080F010.ReadOnly = True
        Me.c08059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08059BRIVIVEL080F010.Width = 140
        '
        'c09059BRIVIVEL080F010
        '
        Me.c09059BRIVIVEL080F010.DataPropertyName = "BORROWER_NM"
        Me.c09059BRIVIVEL080F010.HeaderText = "借用者"
        Me.c09059BRIVIVEL080F010.Name = "c09059BRIVIVEL080F010"
        Me.c09059BRIVIVEL080F010.ReadOnly = True
        Me.c09059BRIVIVEL080F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09059BRIVIVEL080F010.Width = 170
        '
        'c10059BRIVIVEL080F010
        '
        Me.c10059BRIVIVEL080F010.DataPropertyName = "HSP_HISTORY_NO"
        Me.c10059BRIVIVEL080F010.HeaderText = "入退院歴番号"
        Me.c10059BRIVIVEL080F010.Name = "c10059BRIVIVEL080F010"
        Me.c10059BRIVIVEL080F010.Visible = False
        '
        'c11059BRIVIVEL080F010
        '
        Me.c11059BRIVIVEL080F010.DataPropertyName = "CH_NO"
        Me.c11059BRIVIVEL080F010.HeaderText = "科歴番号"
        Me.c11059BRIVIVEL080F010.Name = "c11059BRIVIVEL080F010"
        Me.c11059BRIVIVEL080F010.Visible = False
        '
        'c12059BRIVIVEL080F010
        '
        Me.c12059BRIVIVEL080F010.DataPropertyName = "LENDITEM_CD"
        Me.c12059BRIVIVEL080F010.HeaderText = "貸出物コード"
        Me.c12059BRIVIVEL080F010.Name = "c12059BRIVIVEL080F010"
        Me.c12059BRIVIVEL080F010.Visible = False
        '
        'c13059BRIVIVEL080F010
        '
        Me.c13059BRIVIVEL080F010.DataPropertyName = "LENDSERIAL_NO"
        Me.c13059BRIVIVEL080F010.HeaderText = "貸出連番"
        Me.c13059BRIVIVEL080F010.Name = "c13059BRIVIVEL080F010"
        Me.c13059BRIVIVEL080F010.Visible = False
        '
        'pnl027BRIVIVEL080F010
        '
        Me.pnl027BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.btn029BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.lbl031BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.lbl032BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.lbl033BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.lbl034BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.btn028BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Controls.Add(Me.btn030BRIVIVEL080F010)
        Me.pnl027BRIVIVEL080F010.Location = New System.Drawing.Point(523, 113)
        Me.pnl027BRIVIVEL080F010.Name = "pnl027BRIVIVEL080F010"
        Me.pnl027BRIVIVEL080F010.Size = New System.Drawing.Size(184, 112)
        Me.pnl027BRIVIVEL080F010.TabIndex = 28
        '
        'btn029BRIVIVEL080F010
        '
        Me.btn029BRIVIVEL080F010.ButtonText = ""
        Me.btn029BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn029BRIVIVEL080F010.ForeColor = System.Drawing.Color.Fuchsia
        Me.btn029BRIVIVEL080F010.Location = New System.Drawing.Point(50, 3)
        Me.btn029BRIVIVEL080F010.Name = "btn029BRIVIVEL080F010"
        Me.btn029BRIVIVEL080F010.Size = New System.Drawing.Size(81, 23)
        Me.btn029BRIVIVEL080F010.TabIndex = 1
        Me.btn029BRIVIVEL080F010.TabStop = False
        '
        'lbl031BRIVIVEL080F010
        '
        Me.lbl031BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031BRIVIVEL080F010.Location = New System.Drawing.Point(3, 31)
        Me.lbl031BRIVIVEL080F010.Name = "lbl031BRIVIVEL080F010"
        Me.lbl031BRIVIVEL080F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl031BRIVIVEL080F010.TabIndex = 3
        Me.lbl031BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl032BRIVIVEL080F010
        '
        Me.lbl032BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032BRIVIVEL080F010.Location = New System.Drawing.Point(97, 31)
        Me.lbl032BRIVIVEL080F010.Name = "lbl032BRIVIVEL080F010"
        Me.lbl032BRIVIVEL080F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl032BRIVIVEL080F010.TabIndex = 4
        Me.lbl032BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl033BRIVIVEL080F010
        '
        Me.lbl033BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl033BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033BRIVIVEL080F010.Location = New System.Drawing.Point(3, 57)
        Me.lbl033BRIVIVEL080F010.Name = "lbl033BRIVIVEL080F010"
        Me.lbl033BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl033BRIVIVEL080F010.TabIndex = 6
        Me.lbl033BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl034BRIVIVEL080F010
        '
        Me.lbl034BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl034BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034BRIVIVEL080F010.Location = New System.Drawing.Point(3, 83)
        Me.lbl034BRIVIVEL080F010.Name = "lbl034BRIVIVEL080F010"
        Me.lbl034BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl034BRIVIVEL080F010.TabIndex = 8
        Me.lbl034BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn028BRIVIVEL080F010
        '
        Me.btn028BRIVIVEL080F010.Location = New System.Drawing.Point(1, 3)
        Me.btn028BRIVIVEL080F010.Name = "btn028BRIVIVEL080F010"
        Me.btn028BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn028BRIVIVEL080F010.TabIndex = 0
        Me.btn028BRIVIVEL080F010.TabStop = False
        Me.btn028BRIVIVEL080F010.Text = "受領"
        Me.btn028BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn030BRIVIVEL080F010
        '
        Me.btn030BRIVIVEL080F010.Location = New System.Drawing.Point(131, 3)
        Me.btn030BRIVIVEL080F010.Name = "btn030BRIVIVEL080F010"
        Me.btn030BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn030BRIVIVEL080F010.TabIndex = 2
        Me.btn030BRIVIVEL080F010.TabStop = False
        Me.btn030BRIVIVEL080F010.Text = "更新"
        Me.btn030BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'pnl035BRIVIVEL080F010
        '
        Me.pnl035BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.btn037BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.lbl039BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.lbl040BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.lbl041BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.lbl042BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.btn036BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Controls.Add(Me.btn038BRIVIVEL080F010)
        Me.pnl035BRIVIVEL080F010.Location = New System.Drawing.Point(708, 113)
        Me.pnl035BRIVIVEL080F010.Name = "pnl035BRIVIVEL080F010"
        Me.pnl035BRIVIVEL080F010.Size = New System.Drawing.Size(184, 112)
        Me.pnl035BRIVIVEL080F010.TabIndex = 29
        '
        'btn037BRIVIVEL080F010
        '
        Me.btn037BRIVIVEL080F010.ButtonText = ""
        Me.btn037BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn037BRIVIVEL080F010.ForeColor = System.Drawing.Color.Fuchsia
        Me.btn037BRIVIVEL080F010.Location = New System.Drawing.Point(50, 3)
        Me.btn037BRIVIVEL080F010.Name = "btn037BRIVIVEL080F010"
        Me.btn037BRIVIVEL080F010.Size = New System.Drawing.Size(81, 23)
        Me.btn037BRIVIVEL080F010.TabIndex = 1
        Me.btn037BRIVIVEL080F010.TabStop = False
        '
        'lbl039BRIVIVEL080F010
        '
        Me.lbl039BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039BRIVIVEL080F010.Location = New System.Drawing.Point(3, 31)
        Me.lbl039BRIVIVEL080F010.Name = "lbl039BRIVIVEL080F010"
        Me.lbl039BRIVIVEL080F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl039BRIVIVEL080F010.TabIndex = 3
        Me.lbl039BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl040BRIVIVEL080F010
        '
        Me.lbl040BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040BRIVIVEL080F010.Location = New System.Drawing.Point(97, 31)
        Me.lbl040BRIVIVEL080F010.Name = "lbl040BRIVIVEL080F010"
        Me.lbl040BRIVIVEL080F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl040BRIVIVEL080F010.TabIndex = 4
        Me.lbl040BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl041BRIVIVEL080F010
        '
        Me.lbl041BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl041BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041BRIVIVEL080F010.Location = New System.Drawing.Point(3, 55)
        Me.lbl041BRIVIVEL080F010.Name = "lbl041BRIVIVEL080F010"
        Me.lbl041BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl041BRIVIVEL080F010.TabIndex = 6
        Me.lbl041BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl042BRIVIVEL080F010
        '
        Me.lbl042BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl042BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042BRIVIVEL080F010.Location = New System.Drawing.Point(3, 81)
        Me.lbl042BRIVIVEL080F010.Name = "lbl042BRIVIVEL080F010"
        Me.lbl042BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl042BRIVIVEL080F010.TabIndex = 8
        Me.lbl042BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn036BRIVIVEL080F010
        '
        Me.btn036BRIVIVEL080F010.Location = New System.Drawing.Point(1, 3)
        Me.btn036BRIVIVEL080F010.Name = "btn036BRIVIVEL080F010"
        Me.btn036BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn036BRIVIVEL080F010.TabIndex = 0
        Me.btn036BRIVIVEL080F010.TabStop = False
        Me.btn036BRIVIVEL080F010.Text = "受領"
        Me.btn036BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn038BRIVIVEL080F010
        '
        Me.btn038BRIVIVEL080F010.Location = New System.Drawing.Point(131, 3)
        Me.btn038BRIVIVEL080F010.Name = "btn038BRIVIVEL080F010"
        Me.btn038BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn038BRIVIVEL080F010.TabIndex = 2
        Me.btn038BRIVIVEL080F010.TabStop = False
        Me.btn038BRIVIVEL080F010.Text = "更新"
        Me.btn038BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'pnl043BRIVIVEL080F010
        '
        Me.pnl043BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.btn045BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.lbl047BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.lbl048BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.lbl049BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.lbl050BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.btn044BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Controls.Add(Me.btn046BRIVIVEL080F010)
        Me.pnl043BRIVIVEL080F010.Location = New System.Drawing.Point(892, 113)
        Me.pnl043BRIVIVEL080F010.Name = "pnl043BRIVIVEL080F010"
        Me.pnl043BRIVIVEL080F010.Size = New System.Drawing.Size(185, 112)
        Me.pnl043BRIVIVEL080F010.TabIndex = 30
        '
        'btn045BRIVIVEL080F010
        '
        Me.btn045BRIVIVEL080F010.ButtonText = ""
        Me.btn045BRIVIVEL080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn045BRIVIVEL080F010.ForeColor = System.Drawing.Color.Fuchsia
        Me.btn045BRIVIVEL080F010.Location = New System.Drawing.Point(50, 3)
        Me.btn045BRIVIVEL080F010.Name = "btn045BRIVIVEL080F010"
        Me.btn045BRIVIVEL080F010.Size = New System.Drawing.Size(81, 23)
        Me.btn045BRIVIVEL080F010.TabIndex = 1
        Me.btn045BRIVIVEL080F010.TabStop = False
        '
        'lbl047BRIVIVEL080F010
        '
        Me.lbl047BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047BRIVIVEL080F010.Location = New System.Drawing.Point(3, 31)
        Me.lbl047BRIVIVEL080F010.Name = "lbl047BRIVIVEL080F010"
        Me.lbl047BRIVIVEL080F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl047BRIVIVEL080F010.TabIndex = 3
        Me.lbl047BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl048BRIVIVEL080F010
        '
        Me.lbl048BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl048BRIVIVEL080F010.Location = New System.Drawing.Point(97, 31)
        Me.lbl048BRIVIVEL080F010.Name = "lbl048BRIVIVEL080F010"
        Me.lbl048BRIVIVEL080F010.Size = New System.Drawing.Size(45, 20)
        Me.lbl048BRIVIVEL080F010.TabIndex = 4
        Me.lbl048BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl049BRIVIVEL080F010
        '
        Me.lbl049BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl049BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049BRIVIVEL080F010.Location = New System.Drawing.Point(3, 55)
        Me.lbl049BRIVIVEL080F010.Name = "lbl049BRIVIVEL080F010"
        Me.lbl049BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl049BRIVIVEL080F010.TabIndex = 6
        Me.lbl049BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl050BRIVIVEL080F010
        '
        Me.lbl050BRIVIVEL080F010.AutoEllipsis = True
        Me.lbl050BRIVIVEL080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl050BRIVIVEL080F010.Location = New System.Drawing.Point(3, 81)
        Me.lbl050BRIVIVEL080F010.Name = "lbl050BRIVIVEL080F010"
        Me.lbl050BRIVIVEL080F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl050BRIVIVEL080F010.TabIndex = 8
        Me.lbl050BRIVIVEL080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn044BRIVIVEL080F010
        '
        Me.btn044BRIVIVEL080F010.Location = New System.Drawing.Point(1, 3)
        Me.btn044BRIVIVEL080F010.Name = "btn044BRIVIVEL080F010"
        Me.btn044BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn044BRIVIVEL080F010.TabIndex = 0
        Me.btn044BRIVIVEL080F010.TabStop = False
        Me.btn044BRIVIVEL080F010.Text = "受領"
        Me.btn044BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'btn046BRIVIVEL080F010
        '
        Me.btn046BRIVIVEL080F010.Location = New System.Drawing.Point(131, 3)
        Me.btn046BRIVIVEL080F010.Name = "btn046BRIVIVEL080F010"
        Me.btn046BRIVIVEL080F010.Size = New System.Drawing.Size(49, 23)
        Me.btn046BRIVIVEL080F010.TabIndex = 2
        Me.btn046BRIVIVEL080F010.TabStop = False
        Me.btn046BRIVIVEL080F010.Text = "更新"
        Me.btn046BRIVIVEL080F010.UseVisualStyleBackColor = True
        '
        'pnl051BRIVIVEL080F010
        '
        Me.pnl051BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl051BRIVIVEL080F010.Controls.Add(Me.btn054BRIVIVEL080F010)
        Me.pnl051BRIVIVEL080F010.Controls.Add(Me.btn053BRIVIVEL080F010)
        Me.pnl051BRIVIVEL080F010.Location = New System.Drawing.Point(728, 257)
        Me.pnl051BRIVIVEL080F010.Name = "pnl051BRIVIVEL080F010"
        Me.pnl051BRIVIVEL080F010.Size = New System.Drawing.Size(67, 50)
        Me.pnl051BRIVIVEL080F010.TabIndex = 31
        '
        'pnl060BRIVIVEL080F010
        '
        Me.pnl060BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.btn002BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.btn004BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.lbl015BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.lbl013BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.lbl011BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.lbl009BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.lbl007BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.lbl006BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Controls.Add(Me.btn003BRIVIVEL080F010)
        Me.pnl060BRIVIVEL080F010.Location = New System.Drawing.Point(132, 113)
        Me.pnl060BRIVIVEL080F010.Name = "pnl060BRIVIVEL080F010"
        Me.pnl060BRIVIVEL080F010.Size = New System.Drawing.Size(185, 164)
        Me.pnl060BRIVIVEL080F010.TabIndex = 37
        '
        'pnl061BRIVIVEL080F010
        '
        Me.pnl061BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.btn016BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl025BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl023BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl024BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.btn018BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl022BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl021BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl020BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.btn017BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl019BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Controls.Add(Me.lbl026BRIVIVEL080F010)
        Me.pnl061BRIVIVEL080F010.Location = New System.Drawing.Point(317, 113)
        Me.pnl061BRIVIVEL080F010.Name = "pnl061BRIVIVEL080F010"
        Me.pnl061BRIVIVEL080F010.Size = New System.Drawing.Size(206, 164)
        Me.pnl061BRIVIVEL080F010.TabIndex = 38
        '
        'pnl062BRIVIVEL080F010
        '
        Me.pnl062BRIVIVEL080F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl062BRIVIVEL080F010.Controls.Add(Me.lbl052BRIVIVEL080F010)
        Me.pnl062BRIVIVEL080F010.Location = New System.Drawing.Point(728, 235)
        Me.pnl062BRIVIVEL080F010.Name = "pnl062BRIVIVEL080F010"
        Me.pnl062BRIVIVEL080F010.Size = New System.Drawing.Size(67, 22)
        Me.pnl062BRIVIVEL080F010.TabIndex = 39
        '
        'BRIVIVEL080F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1077, 503)
        Me.Controls.Add(Me.pnl062BRIVIVEL080F010)
        Me.Controls.Add(Me.pnl061BRIVIVEL080F010)
        Me.Controls.Add(Me.pnl060BRIVIVEL080F010)
        Me.Controls.Add(Me.pnl051BRIVIVEL080F010)
        Me.Controls.Add(Me.pnl043BRIVIVEL080F010)
        Me.Controls.Add(Me.pnl035BRIVIVEL080F010)
        Me.Controls.Add(Me.pnl027BRIVIVEL080F010)
        Me.Controls.Add(Me.dgv059BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl014BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl012BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl010BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl008BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl058BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl001BRIVIVEL080F010)
        Me.Controls.Add(Me.btn057BRIVIVEL080F010)
        Me.Controls.Add(Me.lbl005BRIVIVEL080F010)
        Me.Controls.Add(Me.btn056BRIVIVEL080F010)
        Me.Controls.Add(Me.btn055BRIVIVEL080F010)
        Me.Name = "BRIVIVEL080F010"
        Me.Text = C_TITLE
        Me.Title = "管 理 状 況"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F020, 0)
        Me.Controls.SetChildIndex(Me.btn055BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.btn056BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.btn057BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl058BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.dgv059BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl027BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl035BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl043BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl051BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl060BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl061BRIVIVEL080F010, 0)
        Me.Controls.SetChildIndex(Me.pnl062BRIVIVEL080F010, 0)
        Me.pnl001BRIVIVEL000F020.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F020.PerformLayout()
        CType(Me.dgv059BRIVIVEL080F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl027BRIVIVEL080F010.ResumeLayout(False)
        Me.pnl035BRIVIVEL080F010.ResumeLayout(False)
        Me.pnl043BRIVIVEL080F010.ResumeLayout(False)
        Me.pnl051BRIVIVEL080F010.ResumeLayout(False)
        Me.pnl060BRIVIVEL080F010.ResumeLayout(False)
        Me.pnl061BRIVIVEL080F010.ResumeLayout(False)
        Me.pnl062BRIVIVEL080F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl014BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl012BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl010BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl008BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl058BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl001BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents btn057BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents lbl005BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl007BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl020BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl009BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl011BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl021BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl022BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl015BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents btn002BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn004BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn016BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn018BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn056BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn055BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn053BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn054BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents lbl052BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl024BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl023BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl025BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl006BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl019BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl026BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents btn003BRIVIVEL080F010 As TELREMEX.BT_Button
    Friend WithEvents btn017BRIVIVEL080F010 As TELREMEX.BT_Button
    Friend WithEvents dgv059BRIVIVEL080F010 As System.Windows.Forms.DataGridView
    Friend WithEvents pnl027BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents btn029BRIVIVEL080F010 As TELREMEX.BT_Button
    Friend WithEvents lbl031BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl032BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl033BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl034BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents btn028BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn030BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents pnl035BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents btn037BRIVIVEL080F010 As TELREMEX.BT_Button
    Friend WithEvents lbl039BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl040BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl041BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl042BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents btn036BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn038BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents pnl043BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents btn045BRIVIVEL080F010 As TELREMEX.BT_Button
    Friend WithEvents lbl047BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl048BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl049BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents lbl050BRIVIVEL080F010 As System.Windows.Forms.Label
    Friend WithEvents btn044BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents btn046BRIVIVEL080F010 As System.Windows.Forms.Button
    Friend WithEvents pnl051BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents pnl060BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents pnl061BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents pnl062BRIVIVEL080F010 As System.Windows.Forms.Panel
    Friend WithEvents c01059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13059BRIVIVEL080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
