Partial Public Class BRIVIVEL190F010
    Inherits BRIVIVEL.BRIVIVEL000F010


    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btn001BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn002BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn003BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn004BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn005BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn006BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn007BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn008BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn009BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn010BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn011BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn012BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn013BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn014BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn015BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn016BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.grp017BRIVIVEL190F010 = New System.Windows.Forms.GroupBox
        Me.rdo021BRIVIVEL190F010 = New TELREMEX.BT_RadioButton
        Me.rdo020BRIVIVEL190F010 = New TELREMEX.BT_RadioButton
        Me.rdo019BRIVIVEL190F010 = New TELREMEX.BT_RadioButton
        Me.rdo018BRIVIVEL190F010 = New TELREMEX.BT_RadioButton
        Me.lbl022BRIVIVEL190F010 = New System.Windows.Forms.Label
        Me.txt023BRIVIVEL190F010 = New TELREMEX.BT_TextBox
        Me.lbl024BRIVIVEL190F010 = New System.Windows.Forms.Label
        Me.lik025BRIVIVEL190F010 = New TELREMEX.BT_Like
        Me.btn026BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.dgv027BRIVIVEL190F010 = New System.Windows.Forms.DataGridView
        Me.c01027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10027BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl028BRIVIVEL190F010 = New System.Windows.Forms.Label
        Me.dgv029BRIVIVEL190F010 = New System.Windows.Forms.DataGridView
        Me.c01029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07029BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn030BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn031BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn032BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn033BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn034BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn035BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.lbl036BRIVIVEL190F010 = New System.Windows.Forms.Label
        Me.dgv037BRIVIVEL190F010 = New System.Windows.Forms.DataGridView
        Me.c01037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07037BRIVIVEL190F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn038BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn039BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.btn040BRIVIVEL190F010 = New System.Windows.Forms.Button
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp017BRIVIVEL190F010.SuspendLayout()
        CType(Me.dgv027BRIVIVEL190F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv029BRIVIVEL190F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv037BRIVIVEL190F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(1006, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(914, 7)
        Me.btn004BRIVIVEL000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002BRIVIVEL000F010.Text = "修 飾 語 検 索"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(1098, 55)
        '
        'btn001BRIVIVEL190F010
        '
        Me.btn001BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL190F010.Location = New System.Drawing.Point(14, 61)
        Me.btn001BRIVIVEL190F010.Name = "btn001BRIVIVEL190F010"
        Me.btn001BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn001BRIVIVEL190F010.TabIndex = 0
        Me.btn001BRIVIVEL190F010.TabStop = False
        Me.btn001BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn002BRIVIVEL190F010
        '
        Me.btn002BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002BRIVIVEL190F010.Location = New System.Drawing.Point(109, 61)
        Me.btn002BRIVIVEL190F010.Name = "btn002BRIVIVEL190F010"
        Me.btn002BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn002BRIVIVEL190F010.TabIndex = 0
        Me.btn002BRIVIVEL190F010.TabStop = False
        Me.btn002BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn003BRIVIVEL190F010
        '
        Me.btn003BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003BRIVIVEL190F010.Location = New System.Drawing.Point(149, 61)
        Me.btn003BRIVIVEL190F010.Name = "btn003BRIVIVEL190F010"
        Me.btn003BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn003BRIVIVEL190F010.TabIndex = 0
        Me.btn003BRIVIVEL190F010.TabStop = False
        Me.btn003BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn004BRIVIVEL190F010
        '
        Me.btn004BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004BRIVIVEL190F010.Location = New System.Drawing.Point(244, 61)
        Me.btn004BRIVIVEL190F010.Name = "btn004BRIVIVEL190F010"
        Me.btn004BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn004BRIVIVEL190F010.TabIndex = 0
        Me.btn004BRIVIVEL190F010.TabStop = False
        Me.btn004BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn005BRIVIVEL190F010
        '
        Me.btn005BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005BRIVIVEL190F010.Location = New System.Drawing.Point(284, 61)
        Me.btn005BRIVIVEL190F010.Name = "btn005BRIVIVEL190F010"
        Me.btn005BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn005BRIVIVEL190F010.TabIndex = 0
        Me.btn005BRIVIVEL190F010.TabStop = False
        Me.btn005BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn006BRIVIVEL190F010
        '
        Me.btn006BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006BRIVIVEL190F010.Location = New System.Drawing.Point(379, 61)
        Me.btn006BRIVIVEL190F010.Name = "btn006BRIVIVEL190F010"
        Me.btn006BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn006BRIVIVEL190F010.TabIndex = 0
        Me.btn006BRIVIVEL190F010.TabStop = False
        Me.btn006BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn007BRIVIVEL190F010
        '
        Me.btn007BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007BRIVIVEL190F010.Location = New System.Drawing.Point(419, 61)
        Me.btn007BRIVIVEL190F010.Name = "btn007BRIVIVEL190F010"
        Me.btn007BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn007BRIVIVEL190F010.TabIndex = 0
        Me.btn007BRIVIVEL190F010.TabStop = False
        Me.btn007BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn008BRIVIVEL190F010
        '
        Me.btn008BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008BRIVIVEL190F010.Location = New System.Drawing.Point(514, 61)
        Me.btn008BRIVIVEL190F010.Name = "btn008BRIVIVEL190F010"
        Me.btn008BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn008BRIVIVEL190F010.TabIndex = 0
        Me.btn008BRIVIVEL190F010.TabStop = False
        Me.btn008BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn009BRIVIVEL190F010
        '
        Me.btn009BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn009BRIVIVEL190F010.Location = New System.Drawing.Point(554, 61)
        Me.btn009BRIVIVEL190F010.Name = "btn009BRIVIVEL190F010"
        Me.btn009BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn009BRIVIVEL190F010.TabIndex = 0
        Me.btn009BRIVIVEL190F010.TabStop = False
        Me.btn009BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn010BRIVIVEL190F010
        '
        Me.btn010BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn010BRIVIVEL190F010.Location = New System.Drawing.Point(649, 61)
        Me.btn010BRIVIVEL190F010.Name = "btn010BRIVIVEL190F010"
        Me.btn010BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn010BRIVIVEL190F010.TabIndex = 0
        Me.btn010BRIVIVEL190F010.TabStop = False
        Me.btn010BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn011BRIVIVEL190F010
        '
        Me.btn011BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn011BRIVIVEL190F010.Location = New System.Drawing.Point(689, 61)
        Me.btn011BRIVIVEL190F010.Name = "btn011BRIVIVEL190F010"
        Me.btn011BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn011BRIVIVEL190F010.TabIndex = 0
        Me.btn011BRIVIVEL190F010.TabStop = False
        Me.btn011BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn012BRIVIVEL190F010
        '
        Me.btn012BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn012BRIVIVEL190F010.Location = New System.Drawing.Point(784, 61)
        Me.btn012BRIVIVEL190F010.Name = "btn012BRIVIVEL190F010"
        Me.btn012BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn012BRIVIVEL190F010.TabIndex = 0
        Me.btn012BRIVIVEL190F010.TabStop = False
        Me.btn012BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn013BRIVIVEL190F010
        '
        Me.btn013BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn013BRIVIVEL190F010.Location = New System.Drawing.Point(824, 61)
        Me.btn013BRIVIVEL190F010.Name = "btn013BRIVIVEL190F010"
        Me.btn013BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn013BRIVIVEL190F010.TabIndex = 0
        Me.btn013BRIVIVEL190F010.TabStop = False
        Me.btn013BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn014BRIVIVEL190F010
        '
        Me.btn014BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn014BRIVIVEL190F010.Location = New System.Drawing.Point(919, 61)
        Me.btn014BRIVIVEL190F010.Name = "btn014BRIVIVEL190F010"
        Me.btn014BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn014BRIVIVEL190F010.TabIndex = 0
        Me.btn014BRIVIVEL190F010.TabStop = False
        Me.btn014BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn015BRIVIVEL190F010
        '
        Me.btn015BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn015BRIVIVEL190F010.Location = New System.Drawing.Point(959, 61)
        Me.btn015BRIVIVEL190F010.Name = "btn015BRIVIVEL190F010"
        Me.btn015BRIVIVEL190F010.Size = New System.Drawing.Size(95, 24)
        Me.btn015BRIVIVEL190F010.TabIndex = 0
        Me.btn015BRIVIVEL190F010.TabStop = False
        Me.btn015BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn016BRIVIVEL190F010
        '
        Me.btn016BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn016BRIVIVEL190F010.Location = New System.Drawing.Point(1054, 61)
        Me.btn016BRIVIVEL190F010.Name = "btn016BRIVIVEL190F010"
        Me.btn016BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn016BRIVIVEL190F010.TabIndex = 0
        Me.btn016BRIVIVEL190F010.TabStop = False
        Me.btn016BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'grp017BRIVIVEL190F010
        '
        Me.grp017BRIVIVEL190F010.Controls.Add(Me.rdo021BRIVIVEL190F010)
        Me.grp017BRIVIVEL190F010.Controls.Add(Me.rdo020BRIVIVEL190F010)
        Me.grp017BRIVIVEL190F010.Controls.Add(Me.rdo019BRIVIVEL190F010)
        Me.grp017BRIVIVEL190F010.Controls.Add(Me.rdo018BRIVIVEL190F010)
        Me.grp017BRIVIVEL190F010.Location = New System.Drawing.Point(261, 97)
        Me.grp017BRIVIVEL190F010.Name = "grp017BRIVIVEL190F010"
        Me.grp017BRIVIVEL190F010.Size = New System.Drawing.Size(430, 40)
        Me.grp017BRIVIVEL190F010.TabIndex = 1
        Me.grp017BRIVIVEL190F010.TabStop = False
        Me.grp017BRIVIVEL190F010.Text = "検索種類"
        '
        'rdo021BRIVIVEL190F010
        '
        Me.rdo021BRIVIVEL190F010.BackColorLinkControls = New String(-1) {}
        Me.rdo021BRIVIVEL190F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo021BRIVIVEL190F010.LinkControls = New String(-1) {}
        Me.rdo021BRIVIVEL190F010.Location = New System.Drawing.Point(315, 16)
        Me.rdo021BRIVIVEL190F010.Name = "rdo021BRIVIVEL190F010"
        Me.rdo021BRIVIVEL190F010.Size = New System.Drawing.Size(73, 20)
        Me.rdo021BRIVIVEL190F010.TabIndex = 3
        Me.rdo021BRIVIVEL190F010.TabStop = True
        Me.rdo021BRIVIVEL190F010.Text = "コード"
        Me.rdo021BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'rdo020BRIVIVEL190F010
        '
        Me.rdo020BRIVIVEL190F010.BackColorLinkControls = New String(-1) {}
        Me.rdo020BRIVIVEL190F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo020BRIVIVEL190F010.LinkControls = New String(-1) {}
        Me.rdo020BRIVIVEL190F010.Location = New System.Drawing.Point(210, 16)
        Me.rdo020BRIVIVEL190F010.Name = "rdo020BRIVIVEL190F010"
        Me.rdo020BRIVIVEL190F010.Size = New System.Drawing.Size(89, 20)
        Me.rdo020BRIVIVEL190F010.TabIndex = 2
        Me.rdo020BRIVIVEL190F010.TabStop = True
        Me.rdo020BRIVIVEL190F010.Text = "レセ電算"
        Me.rdo020BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'rdo019BRIVIVEL190F010
        '
        Me.rdo019BRIVIVEL190F010.BackColorLinkControls = New String(-1) {}
        Me.rdo019BRIVIVEL190F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo019BRIVIVEL190F010.LinkControls = New String(-1) {}
        Me.rdo019BRIVIVEL190F010.Location = New System.Drawing.Point(105, 16)
        Me.rdo019BRIVIVEL190F010.Name = "rdo019BRIVIVEL190F010"
        Me.rdo019BRIVIVEL190F010.Size = New System.Drawing.Size(57, 20)
        Me.rdo019BRIVIVEL190F010.TabIndex = 1
        Me.rdo019BRIVIVEL190F010.TabStop = True
        Me.rdo019BRIVIVEL190F010.Text = "漢字"
        Me.rdo019BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'rdo018BRIVIVEL190F010
        '
        Me.rdo018BRIVIVEL190F010.BackColorLinkControls = New String(-1) {}
        Me.rdo018BRIVIVEL190F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo018BRIVIVEL190F010.LinkControls = New String(-1) {}
        Me.rdo018BRIVIVEL190F010.Location = New System.Drawing.Point(10, 16)
        Me.rdo018BRIVIVEL190F010.Name = "rdo018BRIVIVEL190F010"
        Me.rdo018BRIVIVEL190F010.Size = New System.Drawing.Size(57, 20)
        Me.rdo018BRIVIVEL190F010.TabIndex = 0
        Me.rdo018BRIVIVEL190F010.TabStop = True
        Me.rdo018BRIVIVEL190F010.Text = "カナ"
        Me.rdo018BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'lbl022BRIVIVEL190F010
        '
        Me.lbl022BRIVIVEL190F010.Location = New System.Drawing.Point(189, 142)
        Me.lbl022BRIVIVEL190F010.Name = "lbl022BRIVIVEL190F010"
        Me.lbl022BRIVIVEL190F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl022BRIVIVEL190F010.TabIndex = 0
        Me.lbl022BRIVIVEL190F010.Text = "検索文字"
        '
        'txt023BRIVIVEL190F010
        '
        Me.txt023BRIVIVEL190F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt023BRIVIVEL190F010.Location = New System.Drawing.Point(261, 139)
        Me.txt023BRIVIVEL190F010.MaxLength = 200
        Me.txt023BRIVIVEL190F010.Name = "txt023BRIVIVEL190F010"
        Me.txt023BRIVIVEL190F010.Size = New System.Drawing.Size(430, 22)
        Me.txt023BRIVIVEL190F010.TabIndex = 2
        '
        'lbl024BRIVIVEL190F010
        '
        Me.lbl024BRIVIVEL190F010.Location = New System.Drawing.Point(842, 142)
        Me.lbl024BRIVIVEL190F010.Name = "lbl024BRIVIVEL190F010"
        Me.lbl024BRIVIVEL190F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl024BRIVIVEL190F010.TabIndex = 0
        Me.lbl024BRIVIVEL190F010.Text = "検索方法"
        Me.lbl024BRIVIVEL190F010.Visible = False
        '
        'lik025BRIVIVEL190F010
        '
        Me.lik025BRIVIVEL190F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik025BRIVIVEL190F010.LinkNextFocusControl = "txt023BRIVIVEL190F010"
        Me.lik025BRIVIVEL190F010.Location = New System.Drawing.Point(261, 162)
        Me.lik025BRIVIVEL190F010.Margin = New System.Windows.Forms.Padding(4)
        Me.lik025BRIVIVEL190F010.Name = "lik025BRIVIVEL190F010"
        Me.lik025BRIVIVEL190F010.Size = New System.Drawing.Size(193, 22)
        Me.lik025BRIVIVEL190F010.TabIndex = 3
        Me.lik025BRIVIVEL190F010.TabStop = False
        '
        'btn026BRIVIVEL190F010
        '
        Me.btn026BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn026BRIVIVEL190F010.Location = New System.Drawing.Point(507, 199)
        Me.btn026BRIVIVEL190F010.Name = "btn026BRIVIVEL190F010"
        Me.btn026BRIVIVEL190F010.Size = New System.Drawing.Size(85, 40)
        Me.btn026BRIVIVEL190F010.TabIndex = 4
        Me.btn026BRIVIVEL190F010.Text = "検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.btn026BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'dgv027BRIVIVEL190F010
        '
        Me.dgv027BRIVIVEL190F010.AllowUserToAddRows = False
        Me.dgv027BRIVIVEL190F010.AllowUserToDeleteRows = False
        Me.dgv027BRIVIVEL190F010.AllowUserToResizeColumns = False
        Me.dgv027BRIVIVEL190F010.AllowUserToResizeRows = False
        Me.dgv027BRIVIVEL190F010.ColumnHeadersHeight = 21
        Me.dgv027BRIVIVEL190F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv027BRIVIVEL190F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01027BRIVIVEL190F010, Me.c02027BRIVIVEL190F010, Me.c03027BRIVIVEL190F010, Me.c04027BRIVIVEL190F010, Me.c05027BRIVIVEL190F010, Me.c06027BRIVIVEL190F010, Me.c07027BRIVIVEL190F010, Me.c08027BRIVIVEL190F010, Me.c09027BRIVIVEL190F010, Me.c10027BRIVIVEL190F010})
        Me.dgv027BRIVIVEL190F010.EnableHeadersVisualStyles = False
        Me.dgv027BRIVIVEL190F010.Location = New System.Drawing.Point(14, 252)
        Me.dgv027BRIVIVEL190F010.MultiSelect = False
        Me.dgv027BRIVIVEL190F010.Name = "dgv027BRIVIVEL190F010"
        Me.dgv027BRIVIVEL190F010.ReadOnly = True
        Me.dgv027BRIVIVEL190F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv027BRIVIVEL190F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv027BRIVIVEL190F010.RowTemplate.Height = 21
        Me.dgv027BRIVIVEL190F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv027BRIVIVEL190F010.Size = New System.Drawing.Size(1074, 133)
        Me.dgv027BRIVIVEL190F010.StandardTab = True
        Me.dgv027BRIVIVEL190F010.TabIndex = 5
        '
        'c01027BRIVIVEL190F010
        '
        Me.c01027BRIVIVEL190F010.DataPropertyName = "MDFR_CD"
        Me.c01027BRIVIVEL190F010.HeaderText = "コード"
        Me.c01027BRIVIVEL190F010.Name = "c01027BRIVIVEL190F010"
        Me.c01027BRIVIVEL190F010.ReadOnly = True
        Me.c01027BRIVIVEL190F010.Width = 104
        '
        'c02027BRIVIVEL190F010
        '
        Me.c02027BRIVIVEL190F010.DataPropertyName = "MDFR_NM"
        Me.c02027BRIVIVEL190F010.HeaderText = "修飾語表記"
        Me.c02027BRIVIVEL190F010.Name = "c02027BRIVIVEL190F010"
        Me.c02027BRIVIVEL190F010.ReadOnly = True
        Me.c02027BRIVIVEL190F010.Width = 313
        '
        'c03027BRIVIVEL190F010
        '
        Me.c03027BRIVIVEL190F010.DataPropertyName = "MDFR_KNM"
        Me.c03027BRIVIVEL190F010.HeaderText = "修飾語表記カナ"
        Me.c03027BRIVIVEL190F010.Name = "c03027BRIVIVEL190F010"
        Me.c03027BRIVIVEL190F010.ReadOnly = True
        Me.c03027BRIVIVEL190F010.Width = 314
        '
        'c04027BRIVIVEL190F010
        '
        Me.c04027BRIVIVEL190F010.DataPropertyName = "MNG_DIV"
        Me.c04027BRIVIVEL190F010.HeaderText = "記"
        Me.c04027BRIVIVEL190F010.Name = "c04027BRIVIVEL190F010"
        Me.c04027BRIVIVEL190F010.ReadOnly = True
        Me.c04027BRIVIVEL190F010.Width = 30
        '
        'c05027BRIVIVEL190F010
        '
        Me.c05027BRIVIVEL190F010.DataPropertyName = "MNG_NO"
        Me.c05027BRIVIVEL190F010.HeaderText = "管理番号"
        Me.c05027BRIVIVEL190F010.Name = "c05027BRIVIVEL190F010"
        Me.c05027BRIVIVEL190F010.ReadOnly = True
        Me.c05027BRIVIVEL190F010.Width = 113
        '
        'c06027BRIVIVEL190F010
        '
        Me.c06027BRIVIVEL190F010.DataPropertyName = "CONNECT_POSITION_DIV"
        Me.c06027BRIVIVEL190F010.HeaderText = "位置"
        Me.c06027BRIVIVEL190F010.Name = "c06027BRIVIVEL190F010"
        Me.c06027BRIVIVEL190F010.ReadOnly = True
        Me.c06027BRIVIVEL190F010.Width = 50
        '
        'c07027BRIVIVEL190F010
        '
        Me.c07027BRIVIVEL190F010.DataPropertyName = "RECEIPT_MDFR_CD"
        Me.c07027BRIVIVEL190F010.HeaderText = "レセ電算コード"
        Me.c07027BRIVIVEL190F010.Name = "c07027BRIVIVEL190F010"
        Me.c07027BRIVIVEL190F010.ReadOnly = True
        Me.c07027BRIVIVEL190F010.Width = 130
        '
        'c08027BRIVIVEL190F010
        '
        Me.c08027BRIVIVEL190F010.DataPropertyName = "MDFR_DIV"
        Me.c08027BRIVIVEL190F010.HeaderText = "修飾語区分"
        Me.c08027BRIVIVEL190F010.Name = "c08027BRIVIVEL190F010"
        Me.c08027BRIVIVEL190F010.ReadOnly = True
        Me.c08027BRIVIVEL190F010.Visible = False
        '
        'c09027BRIVIVEL190F010
        '
        Me.c09027BRIVIVEL190F010.DataPropertyName = "EXCLUSIVE_GRP_CD"
        Me.c09027BRIVIVEL190F010.HeaderText = "排他グループコード"
        Me.c09027BRIVIVEL190F010.Name = "c09027BRIVIVEL190F010"
        Me.c09027BRIVIVEL190F010.ReadOnly = True
        Me.c09027BRIVIVEL190F010.Visible = False
        '
        'c10027BRIVIVEL190F010
        '
        Me.c10027BRIVIVEL190F010.DataPropertyName = "NONDSP_FLG"
        Me.c10027BRIVIVEL190F010.HeaderText = "非表示フラグ"
        Me.c10027BRIVIVEL190F010.Name = "c10027BRIVIVEL190F010"
        Me.c10027BRIVIVEL190F010.ReadOnly = True
        Me.c10027BRIVIVEL190F010.Visible = False
        '
        'lbl028BRIVIVEL190F010
        '
        Me.lbl028BRIVIVEL190F010.Location = New System.Drawing.Point(16, 393)
        Me.lbl028BRIVIVEL190F010.Name = "lbl028BRIVIVEL190F010"
        Me.lbl028BRIVIVEL190F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl028BRIVIVEL190F010.TabIndex = 0
        Me.lbl028BRIVIVEL190F010.Text = "接頭語"
        '
        'dgv029BRIVIVEL190F010
        '
        Me.dgv029BRIVIVEL190F010.AllowUserToAddRows = False
        Me.dgv029BRIVIVEL190F010.AllowUserToDeleteRows = False
        Me.dgv029BRIVIVEL190F010.AllowUserToResizeColumns = False
        Me.dgv029BRIVIVEL190F010.AllowUserToResizeRows = False
        Me.dgv029BRIVIVEL190F010.ColumnHeadersHeight = 21
        Me.dgv029BRIVIVEL190F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv029BRIVIVEL190F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01029BRIVIVEL190F010, Me.c02029BRIVIVEL190F010, Me.c03029BRIVIVEL190F010, Me.c04029BRIVIVEL190F010, Me.c05029BRIVIVEL190F010, Me.c06029BRIVIVEL190F010, Me.c07029BRIVIVEL190F010})
        Me.dgv029BRIVIVEL190F010.EnableHeadersVisualStyles = False
        Me.dgv029BRIVIVEL190F010.Location = New System.Drawing.Point(14, 410)
        Me.dgv029BRIVIVEL190F010.MultiSelect = False
        Me.dgv029BRIVIVEL190F010.Name = "dgv029BRIVIVEL190F010"
        Me.dgv029BRIVIVEL190F010.ReadOnly = True
        Me.dgv029BRIVIVEL190F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv029BRIVIVEL190F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv029BRIVIVEL190F010.RowTemplate.Height = 21
        Me.dgv029BRIVIVEL190F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv029BRIVIVEL190F010.Size = New System.Drawing.Size(445, 111)
        Me.dgv029BRIVIVEL190F010.StandardTab = True
        Me.dgv029BRIVIVEL190F010.TabIndex = 6
        '
        'c01029BRIVIVEL190F010
        '
        Me.c01029BRIVIVEL190F010.DataPropertyName = "MDFR_CD"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.c01029BRIVIVEL190F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c01029BRIVIVEL190F010.FillWeight = 75.11312!
        Me.c01029BRIVIVEL190F010.HeaderText = "コード"
        Me.c01029BRIVIVEL190F010.Name = "c01029BRIVIVEL190F010"
        Me.c01029BRIVIVEL190F010.ReadOnly = True
        Me.c01029BRIVIVEL190F010.Width = 83
        '
        'c02029BRIVIVEL190F010
        '
        Me.c02029BRIVIVEL190F010.DataPropertyName = "MDFR_NM"
        Me.c02029BRIVIVEL190F010.FillWeight = 236.6846!
        Me.c02029BRIVIVEL190F010.HeaderText = "修飾語表記"
        Me.c02029BRIVIVEL190F010.Name = "c02029BRIVIVEL190F010"
        Me.c02029BRIVIVEL190F010.ReadOnly = True
        Me.c02029BRIVIVEL190F010.Width = 230
        '
        'c03029BRIVIVEL190F010
        '
        Me.c03029BRIVIVEL190F010.DataPropertyName = "MNG_DIV"
        Me.c03029BRIVIVEL190F010.FillWeight = 19.61224!
        Me.c03029BRIVIVEL190F010.HeaderText = "記"
        Me.c03029BRIVIVEL190F010.Name = "c03029BRIVIVEL190F010"
        Me.c03029BRIVIVEL190F010.ReadOnly = True
        Me.c03029BRIVIVEL190F010.Width = 30
        '
        'c04029BRIVIVEL190F010
        '
        Me.c04029BRIVIVEL190F010.DataPropertyName = "MNG_NO"
        Me.c04029BRIVIVEL190F010.FillWeight = 68.59004!
        Me.c04029BRIVIVEL190F010.HeaderText = "管理番号"
        Me.c04029BRIVIVEL190F010.Name = "c04029BRIVIVEL190F010"
        Me.c04029BRIVIVEL190F010.ReadOnly = True
        Me.c04029BRIVIVEL190F010.Width = 82
        '
        'c05029BRIVIVEL190F010
        '
        Me.c05029BRIVIVEL190F010.DataPropertyName = "EXCLUSIVE_GRP_CD"
        Me.c05029BRIVIVEL190F010.HeaderText = "排他グループコード"
        Me.c05029BRIVIVEL190F010.Name = "c05029BRIVIVEL190F010"
        Me.c05029BRIVIVEL190F010.ReadOnly = True
        Me.c05029BRIVIVEL190F010.Visible = False
        '
        'c06029BRIVIVEL190F010
        '
        Me.c06029BRIVIVEL190F010.DataPropertyName = "CONNECT_POSITION_DIV"
        Me.c06029BRIVIVEL190F010.HeaderText = "接続位置区分"
        Me.c06029BRIVIVEL190F010.Name = "c06029BRIVIVEL190F010"
        Me.c06029BRIVIVEL190F010.ReadOnly = True
        Me.c06029BRIVIVEL190F010.Visible = False
        '
        'c07029BRIVIVEL190F010
        '
        Me.c07029BRIVIVEL190F010.DataPropertyName = "SEQ_NO"
        Me.c07029BRIVIVEL190F010.HeaderText = "連番"
        Me.c07029BRIVIVEL190F010.Name = "c07029BRIVIVEL190F010"
        Me.c07029BRIVIVEL190F010.ReadOnly = True
        Me.c07029BRIVIVEL190F010.Visible = False
        '
        'btn030BRIVIVEL190F010
        '
        Me.btn030BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn030BRIVIVEL190F010.Location = New System.Drawing.Point(460, 450)
        Me.btn030BRIVIVEL190F010.Name = "btn030BRIVIVEL190F010"
        Me.btn030BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn030BRIVIVEL190F010.TabIndex = 0
        Me.btn030BRIVIVEL190F010.TabStop = False
        Me.btn030BRIVIVEL190F010.Text = "↑"
        Me.btn030BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn031BRIVIVEL190F010
        '
        Me.btn031BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn031BRIVIVEL190F010.Location = New System.Drawing.Point(460, 474)
        Me.btn031BRIVIVEL190F010.Name = "btn031BRIVIVEL190F010"
        Me.btn031BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn031BRIVIVEL190F010.TabIndex = 0
        Me.btn031BRIVIVEL190F010.TabStop = False
        Me.btn031BRIVIVEL190F010.Text = "↓"
        Me.btn031BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn032BRIVIVEL190F010
        '
        Me.btn032BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn032BRIVIVEL190F010.Location = New System.Drawing.Point(460, 498)
        Me.btn032BRIVIVEL190F010.Name = "btn032BRIVIVEL190F010"
        Me.btn032BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn032BRIVIVEL190F010.TabIndex = 0
        Me.btn032BRIVIVEL190F010.TabStop = False
        Me.btn032BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn033BRIVIVEL190F010
        '
        Me.btn033BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn033BRIVIVEL190F010.Location = New System.Drawing.Point(507, 398)
        Me.btn033BRIVIVEL190F010.Name = "btn033BRIVIVEL190F010"
        Me.btn033BRIVIVEL190F010.Size = New System.Drawing.Size(85, 40)
        Me.btn033BRIVIVEL190F010.TabIndex = 0
        Me.btn033BRIVIVEL190F010.TabStop = False
        Me.btn033BRIVIVEL190F010.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn033BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn034BRIVIVEL190F010
        '
        Me.btn034BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn034BRIVIVEL190F010.Location = New System.Drawing.Point(507, 438)
        Me.btn034BRIVIVEL190F010.Name = "btn034BRIVIVEL190F010"
        Me.btn034BRIVIVEL190F010.Size = New System.Drawing.Size(85, 40)
        Me.btn034BRIVIVEL190F010.TabIndex = 0
        Me.btn034BRIVIVEL190F010.TabStop = False
        Me.btn034BRIVIVEL190F010.Text = "→"
        Me.btn034BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn035BRIVIVEL190F010
        '
        Me.btn035BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn035BRIVIVEL190F010.Location = New System.Drawing.Point(507, 478)
        Me.btn035BRIVIVEL190F010.Name = "btn035BRIVIVEL190F010"
        Me.btn035BRIVIVEL190F010.Size = New System.Drawing.Size(85, 40)
        Me.btn035BRIVIVEL190F010.TabIndex = 0
        Me.btn035BRIVIVEL190F010.TabStop = False
        Me.btn035BRIVIVEL190F010.Text = "←"
        Me.btn035BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'lbl036BRIVIVEL190F010
        '
        Me.lbl036BRIVIVEL190F010.Location = New System.Drawing.Point(619, 394)
        Me.lbl036BRIVIVEL190F010.Name = "lbl036BRIVIVEL190F010"
        Me.lbl036BRIVIVEL190F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl036BRIVIVEL190F010.TabIndex = 0
        Me.lbl036BRIVIVEL190F010.Text = "接尾語"
        '
        'dgv037BRIVIVEL190F010
        '
        Me.dgv037BRIVIVEL190F010.AllowUserToAddRows = False
        Me.dgv037BRIVIVEL190F010.AllowUserToDeleteRows = False
        Me.dgv037BRIVIVEL190F010.AllowUserToResizeColumns = False
        Me.dgv037BRIVIVEL190F010.AllowUserToResizeRows = False
        Me.dgv037BRIVIVEL190F010.ColumnHeadersHeight = 21
        Me.dgv037BRIVIVEL190F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv037BRIVIVEL190F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01037BRIVIVEL190F010, Me.c02037BRIVIVEL190F010, Me.c03037BRIVIVEL190F010, Me.c04037BRIVIVEL190F010, Me.c05037BRIVIVEL190F010, Me.c06037BRIVIVEL190F010, Me.c07037BRIVIVEL190F010})
        Me.dgv037BRIVIVEL190F010.EnableHeadersVisualStyles = False
        Me.dgv037BRIVIVEL190F010.Location = New System.Drawing.Point(618, 411)
        Me.dgv037BRIVIVEL190F010.MultiSelect = False
        Me.dgv037BRIVIVEL190F010.Name = "dgv037BRIVIVEL190F010"
        Me.dgv037BRIVIVEL190F010.ReadOnly = True
        Me.dgv037BRIVIVEL190F010.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv037BRIVIVEL190F010.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgv037BRIVIVEL190F010.RowTemplate.Height = 21
        Me.dgv037BRIVIVEL190F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv037BRIVIVEL190F010.Size = New System.Drawing.Size(445, 111)
        Me.dgv037BRIVIVEL190F010.StandardTab = True
        Me.dgv037BRIVIVEL190F010.TabIndex = 7
        '
        'c01037BRIVIVEL190F010
        '
        Me.c01037BRIVIVEL190F010.DataPropertyName = "MDFR_CD"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.c01037BRIVIVEL190F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c01037BRIVIVEL190F010.HeaderText = "コード"
        Me.c01037BRIVIVEL190F010.Name = "c01037BRIVIVEL190F010"
        Me.c01037BRIVIVEL190F010.ReadOnly = True
        Me.c01037BRIVIVEL190F010.Width = 82
        '
        'c02037BRIVIVEL190F010
        '
        Me.c02037BRIVIVEL190F010.DataPropertyName = "MDFR_NM"
        Me.c02037BRIVIVEL190F010.HeaderText = "修飾語表記"
        Me.c02037BRIVIVEL190F010.Name = "c02037BRIVIVEL190F010"
        Me.c02037BRIVIVEL190F010.ReadOnly = True
        Me.c02037BRIVIVEL190F010.Width = 231
        '
        'c03037BRIVIVEL190F010
        '
        Me.c03037BRIVIVEL190F010.DataPropertyName = "MNG_DIV"
        Me.c03037BRIVIVEL190F010.HeaderText = "記"
        Me.c03037BRIVIVEL190F010.Name = "c03037BRIVIVEL190F010"
        Me.c03037BRIVIVEL190F010.ReadOnly = True
        Me.c03037BRIVIVEL190F010.Width = 30
        '
        'c04037BRIVIVEL190F010
        '
        Me.c04037BRIVIVEL190F010.DataPropertyName = "MNG_NO"
        Me.c04037BRIVIVEL190F010.HeaderText = "管理番号"
        Me.c04037BRIVIVEL190F010.Name = "c04037BRIVIVEL190F010"
        Me.c04037BRIVIVEL190F010.ReadOnly = True
        Me.c04037BRIVIVEL190F010.Width = 82
        '
        'c05037BRIVIVEL190F010
        '
        Me.c05037BRIVIVEL190F010.DataPropertyName = "EXCLUSIVE_GRP_CD"
        Me.c05037BRIVIVEL190F010.HeaderText = "排他グループコード"
        Me.c05037BRIVIVEL190F010.Name = "c05037BRIVIVEL190F010"
        Me.c05037BRIVIVEL190F010.ReadOnly = True
        Me.c05037BRIVIVEL190F010.Visible = False
        '
        'c06037BRIVIVEL190F010
        '
        Me.c06037BRIVIVEL190F010.DataPropertyName = "CONNECT_POSITION_DIV"
        Me.c06037BRIVIVEL190F010.HeaderText = "接続位置区分"
        Me.c06037BRIVIVEL190F010.Name = "c06037BRIVIVEL190F010"
        Me.c06037BRIVIVEL190F010.ReadOnly = True
        Me.c06037BRIVIVEL190F010.Visible = False
        '
        'c07037BRIVIVEL190F010
        '
        Me.c07037BRIVIVEL190F010.DataPropertyName = "SEQ_NO"
        Me.c07037BRIVIVEL190F010.HeaderText = "連番"
        Me.c07037BRIVIVEL190F010.Name = "c07037BRIVIVEL190F010"
        Me.c07037BRIVIVEL190F010.ReadOnly = True
        Me.c07037BRIVIVEL190F010.Visible = False
        '
        'btn038BRIVIVEL190F010
        '
        Me.btn038BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn038BRIVIVEL190F010.Location = New System.Drawing.Point(1064, 452)
        Me.btn038BRIVIVEL190F010.Name = "btn038BRIVIVEL190F010"
        Me.btn038BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn038BRIVIVEL190F010.TabIndex = 0
        Me.btn038BRIVIVEL190F010.TabStop = False
        Me.btn038BRIVIVEL190F010.Text = "↑"
        Me.btn038BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn039BRIVIVEL190F010
        '
        Me.btn039BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn039BRIVIVEL190F010.Location = New System.Drawing.Point(1064, 476)
        Me.btn039BRIVIVEL190F010.Name = "btn039BRIVIVEL190F010"
        Me.btn039BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn039BRIVIVEL190F010.TabIndex = 0
        Me.btn039BRIVIVEL190F010.TabStop = False
        Me.btn039BRIVIVEL190F010.Text = "↓"
        Me.btn039BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'btn040BRIVIVEL190F010
        '
        Me.btn040BRIVIVEL190F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn040BRIVIVEL190F010.Location = New System.Drawing.Point(1064, 500)
        Me.btn040BRIVIVEL190F010.Name = "btn040BRIVIVEL190F010"
        Me.btn040BRIVIVEL190F010.Size = New System.Drawing.Size(24, 24)
        Me.btn040BRIVIVEL190F010.TabIndex = 0
        Me.btn040BRIVIVEL190F010.TabStop = False
        Me.btn040BRIVIVEL190F010.UseVisualStyleBackColor = True
        '
        'BRIVIVEL190F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1098, 553)
        Me.Controls.Add(Me.btn038BRIVIVEL190F010)
        Me.Controls.Add(Me.btn040BRIVIVEL190F010)
        Me.Controls.Add(Me.btn039BRIVIVEL190F010)
        Me.Controls.Add(Me.dgv037BRIVIVEL190F010)
        Me.Controls.Add(Me.btn033BRIVIVEL190F010)
        Me.Controls.Add(Me.lbl036BRIVIVEL190F010)
        Me.Controls.Add(Me.btn032BRIVIVEL190F010)
        Me.Controls.Add(Me.btn035BRIVIVEL190F010)
        Me.Controls.Add(Me.btn034BRIVIVEL190F010)
        Me.Controls.Add(Me.btn031BRIVIVEL190F010)
        Me.Controls.Add(Me.btn030BRIVIVEL190F010)
        Me.Controls.Add(Me.dgv029BRIVIVEL190F010)
        Me.Controls.Add(Me.lbl028BRIVIVEL190F010)
        Me.Controls.Add(Me.dgv027BRIVIVEL190F010)
        Me.Controls.Add(Me.txt023BRIVIVEL190F010)
        Me.Controls.Add(Me.lik025BRIVIVEL190F010)
        Me.Controls.Add(Me.btn026BRIVIVEL190F010)
        Me.Controls.Add(Me.lbl022BRIVIVEL190F010)
        Me.Controls.Add(Me.lbl024BRIVIVEL190F010)
        Me.Controls.Add(Me.grp017BRIVIVEL190F010)
        Me.Controls.Add(Me.btn016BRIVIVEL190F010)
        Me.Controls.Add(Me.btn015BRIVIVEL190F010)
        Me.Controls.Add(Me.btn014BRIVIVEL190F010)
        Me.Controls.Add(Me.btn013BRIVIVEL190F010)
        Me.Controls.Add(Me.btn012BRIVIVEL190F010)
        Me.Controls.Add(Me.btn010BRIVIVEL190F010)
        Me.Controls.Add(Me.btn011BRIVIVEL190F010)
        Me.Controls.Add(Me.btn009BRIVIVEL190F010)
        Me.Controls.Add(Me.btn008BRIVIVEL190F010)
        Me.Controls.Add(Me.btn007BRIVIVEL190F010)
        Me.Controls.Add(Me.btn006BRIVIVEL190F010)
        Me.Controls.Add(Me.btn005BRIVIVEL190F010)
        Me.Controls.Add(Me.btn004BRIVIVEL190F010)
        Me.Controls.Add(Me.btn003BRIVIVEL190F010)
        Me.Controls.Add(Me.btn002BRIVIVEL190F010)
        Me.Controls.Add(Me.btn001BRIVIVEL190F010)
        Me.Name = "BRIVIVEL190F010"
        Me.Text = "修飾語検索"
        Me.Title = "修 飾 語 検 索"
        Me.Controls.SetChildIndex(Me.btn001BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn002BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn003BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn004BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn005BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn006BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn007BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn008BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn009BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn011BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn010BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn012BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn013BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn014BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn015BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn016BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.grp017BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl024BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn026BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.lik025BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.txt023BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.dgv027BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.dgv029BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn030BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn031BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn034BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn035BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn032BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn033BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.dgv037BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn039BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn040BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.btn038BRIVIVEL190F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp017BRIVIVEL190F010.ResumeLayout(False)
        CType(Me.dgv027BRIVIVEL190F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv029BRIVIVEL190F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv037BRIVIVEL190F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
