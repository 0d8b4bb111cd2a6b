Partial Class LMS020F010
    Inherits LMS.LMS000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl003LMS020F010 = New System.Windows.Forms.Label
        Me.lbl005LMS020F010 = New System.Windows.Forms.Label
        Me.lbl007LMS020F010 = New System.Windows.Forms.Label
        Me.lbl010LMS020F010 = New System.Windows.Forms.Label
        Me.lbl014LMS020F010 = New System.Windows.Forms.Label
        Me.lbl019LMS020F010 = New System.Windows.Forms.Label
        Me.lbl023LMS020F010 = New System.Windows.Forms.Label
        Me.lbl032LMS020F010 = New System.Windows.Forms.Label
        Me.lbl056LMS020F010 = New System.Windows.Forms.Label
        Me.lbl063LMS020F010 = New System.Windows.Forms.Label
        Me.lbl075LMS020F010 = New System.Windows.Forms.Label
        Me.lbl068LMS020F010 = New System.Windows.Forms.Label
        Me.lbl080LMS020F010 = New System.Windows.Forms.Label
        Me.lbl087LMS020F010 = New System.Windows.Forms.Label
        Me.dgv101LMS020F010 = New System.Windows.Forms.DataGridView
        Me.c01101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c49101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c50101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c15101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c16101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c18101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c44101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c48101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c19101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c20101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c21101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c22101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c23101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c24101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c25101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c26101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c27101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c28101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c29101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c30101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c31101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c32101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c33101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c34101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c35101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c36101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c37101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c38101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c46101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c47101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c39101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c40101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c41101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c42101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c43101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c51101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c52101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c53101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c54101LMS020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn093LMS020F010 = New System.Windows.Forms.Button
        Me.lbl095LMS020F010 = New System.Windows.Forms.Label
        Me.lbl098LMS020F010 = New System.Windows.Forms.Label
        Me.chk037LMS020F010 = New System.Windows.Forms.CheckBox
        Me.chk061LMS020F010 = New System.Windows.Forms.CheckBox
        Me.lbl094LMS020F010 = New System.Windows.Forms.Label
        Me.cmb099LMS020F010 = New TELREMEX.BT_MultiComboBox
        Me.grp002LMS020F010 = New System.Windows.Forms.GroupBox
        Me.lbl123LMS020F010 = New System.Windows.Forms.Label
        Me.btn121LMS020F010 = New System.Windows.Forms.Button
        Me.cmb122LMS020F010 = New TELREMEX.BT_MultiComboBox
        Me.txt008LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt006LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt004LMS020F010 = New TELREMEX.BT_TextBox
        Me.grp009LMS020F010 = New System.Windows.Forms.GroupBox
        Me.lbl103LMS020F010 = New System.Windows.Forms.Label
        Me.cmb102LMS020F010 = New TELREMEX.BT_MultiComboBox
        Me.txt013LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt011LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl012LMS020F010 = New System.Windows.Forms.Label
        Me.grp018LMS020F010 = New System.Windows.Forms.GroupBox
        Me.lbl105LMS020F010 = New System.Windows.Forms.Label
        Me.cmb104LMS020F010 = New TELREMEX.BT_MultiComboBox
        Me.txt022LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt020LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl021LMS020F010 = New System.Windows.Forms.Label
        Me.grp031LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt035LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt033LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl034LMS020F010 = New System.Windows.Forms.Label
        Me.grp055LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt059LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt057LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl058LMS020F010 = New System.Windows.Forms.Label
        Me.grp027LMS020F010 = New System.Windows.Forms.GroupBox
        Me.btn124LMS020F010 = New System.Windows.Forms.Button
        Me.txt109LMS020F010 = New TELREMEX.BT_TextBox
        Me.chk110LMS020F010 = New System.Windows.Forms.CheckBox
        Me.txt107LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl108LMS020F010 = New System.Windows.Forms.Label
        Me.lbl106LMS020F010 = New System.Windows.Forms.Label
        Me.grp038LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt042LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt040LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl041LMS020F010 = New System.Windows.Forms.Label
        Me.lbl039LMS020F010 = New System.Windows.Forms.Label
        Me.grp050LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt054LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt052LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl053LMS020F010 = New System.Windows.Forms.Label
        Me.lbl051LMS020F010 = New System.Windows.Forms.Label
        Me.grp062LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt066LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt064LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl065LMS020F010 = New System.Windows.Forms.Label
        Me.grp074LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt078LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt076LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl077LMS020F010 = New System.Windows.Forms.Label
        Me.grp043LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt049LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt045LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl046LMS020F010 = New System.Windows.Forms.Label
        Me.lbl044LMS020F010 = New System.Windows.Forms.Label
        Me.grp067LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt073LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt069LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl070LMS020F010 = New System.Windows.Forms.Label
        Me.grp079LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt085LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt081LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl082LMS020F010 = New System.Windows.Forms.Label
        Me.grp086LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt092LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt088LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl089LMS020F010 = New System.Windows.Forms.Label
        Me.pnl001LMS020F010 = New System.Windows.Forms.Panel
        Me.grp097LMS020F010 = New System.Windows.Forms.GroupBox
        Me.grp111LMS020F010 = New System.Windows.Forms.GroupBox
        Me.chk112LMS020F010 = New System.Windows.Forms.CheckBox
        Me.grp113LMS020F010 = New System.Windows.Forms.GroupBox
        Me.txt117LMS020F010 = New TELREMEX.BT_TextBox
        Me.txt115LMS020F010 = New TELREMEX.BT_TextBox
        Me.lbl116LMS020F010 = New System.Windows.Forms.Label
        Me.lbl114LMS020F010 = New System.Windows.Forms.Label
        Me.num096LMS020F010 = New TELREMEX.BT_Number
        Me.lbl118LMS020F010 = New System.Windows.Forms.Label
        Me.cmb119LMS020F010 = New TELREMEX.BT_MultiComboBox
        Me.lbl120LMS020F010 = New System.Windows.Forms.Label
        Dim lbl100LMS020F010 As System.Windows.Forms.Label
        lbl100LMS020F010 = New System.Windows.Forms.Label
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001LMS000F010.SuspendLayout()
        CType(Me.dgv101LMS020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp002LMS020F010.SuspendLayout()
        Me.grp009LMS020F010.SuspendLayout()
        Me.grp018LMS020F010.SuspendLayout()
        Me.grp031LMS020F010.SuspendLayout()
        Me.grp055LMS020F010.SuspendLayout()
        Me.grp027LMS020F010.SuspendLayout()
        Me.grp038LMS020F010.SuspendLayout()
        Me.grp050LMS020F010.SuspendLayout()
        Me.grp062LMS020F010.SuspendLayout()
        Me.grp074LMS020F010.SuspendLayout()
        Me.grp043LMS020F010.SuspendLayout()
        Me.grp067LMS020F010.SuspendLayout()
        Me.grp079LMS020F010.SuspendLayout()
        Me.grp086LMS020F010.SuspendLayout()
        Me.pnl001LMS020F010.SuspendLayout()
        Me.grp097LMS020F010.SuspendLayout()
        Me.grp111LMS020F010.SuspendLayout()
        Me.grp113LMS020F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002LMS000F010
        '
        Me.lbl002LMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.lbl002LMS000F010.Text = "管 理 物"
        '
        'btn004LMS000F010
        '
        Me.btn004LMS000F010.Location = New System.Drawing.Point(680, 3)
        '
        'btn006LMS000F010
        '
        Me.btn006LMS000F010.Location = New System.Drawing.Point(916, 3)
        '
        'btn007LMS000F010
        '
        Me.btn007LMS000F010.Location = New System.Drawing.Point(1034, 3)
        '
        'btn008LMS000F010
        '
        Me.btn008LMS000F010.CausesValidation = False
        Me.btn008LMS000F010.Location = New System.Drawing.Point(1152, 3)
        '
        'btn005LMS000F010
        '
        Me.btn005LMS000F010.Location = New System.Drawing.Point(798, 3)
        Me.btn005LMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        '
        'pct003LMS000F010
        '
        Me.pct003LMS000F010.Margin = New System.Windows.Forms.Padding(3, 2, 3, 3)
        '
        'pnl001LMS000F010
        '
        Me.pnl001LMS000F010.Size = New System.Drawing.Size(1270, 35)
        '
        'lbl100LMS020F010
        '
        lbl100LMS020F010.AutoSize = True
        lbl100LMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        lbl100LMS020F010.Location = New System.Drawing.Point(7, 46)
        lbl100LMS020F010.Name = "lbl100LMS020F010"
        lbl100LMS020F010.Size = New System.Drawing.Size(271, 45)
        lbl100LMS020F010.TabIndex = 0
        lbl100LMS020F010.Text = "デフォルトで表示するものに１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "(デフォルト表示の設定がない場合は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 前回値が" & _
            "表示されます。）"
        '
        'lbl003LMS020F010
        '
        Me.lbl003LMS020F010.AutoSize = True
        Me.lbl003LMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl003LMS020F010.Location = New System.Drawing.Point(6, 21)
        Me.lbl003LMS020F010.Name = "lbl003LMS020F010"
        Me.lbl003LMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl003LMS020F010.TabIndex = 0
        Me.lbl003LMS020F010.Text = "コード"
        '
        'lbl005LMS020F010
        '
        Me.lbl005LMS020F010.AutoSize = True
        Me.lbl005LMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl005LMS020F010.Location = New System.Drawing.Point(6, 44)
        Me.lbl005LMS020F010.Name = "lbl005LMS020F010"
        Me.lbl005LMS020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl005LMS020F010.TabIndex = 0
        Me.lbl005LMS020F010.Text = "名前"
        '
        'lbl007LMS020F010
        '
        Me.lbl007LMS020F010.AutoSize = True
        Me.lbl007LMS020F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl007LMS020F010.Location = New System.Drawing.Point(6, 68)
        Me.lbl007LMS020F010.Name = "lbl007LMS020F010"
        Me.lbl007LMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl007LMS020F010.TabIndex = 0
        Me.lbl007LMS020F010.Text = "略称名"
        '
        'lbl010LMS020F010
        '
        Me.lbl010LMS020F010.AutoSize = True
        Me.lbl010LMS020F010.Location = New System.Drawing.Point(6, 25)
        Me.lbl010LMS020F010.Name = "lbl010LMS020F010"
        Me.lbl010LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl010LMS020F010.TabIndex = 0
        Me.lbl010LMS020F010.Text = "項目名/略称"
        '
        'lbl014LMS020F010
        '
        Me.lbl014LMS020F010.AutoSize = True
        Me.lbl014LMS020F010.Location = New System.Drawing.Point(6, 60)
        Me.lbl014LMS020F010.Name = "lbl014LMS020F010"
        Me.lbl014LMS020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl014LMS020F010.TabIndex = 0
        Me.lbl014LMS020F010.Text = "入力形式"
        '
        'lbl019LMS020F010
        '
        Me.lbl019LMS020F010.AutoSize = True
        Me.lbl019LMS020F010.Location = New System.Drawing.Point(6, 25)
        Me.lbl019LMS020F010.Name = "lbl019LMS020F010"
        Me.lbl019LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl019LMS020F010.TabIndex = 0
        Me.lbl019LMS020F010.Text = "項目名/略称"
        '
        'lbl023LMS020F010
        '
        Me.lbl023LMS020F010.AutoSize = True
        Me.lbl023LMS020F010.Location = New System.Drawing.Point(6, 60)
        Me.lbl023LMS020F010.Name = "lbl023LMS020F010"
        Me.lbl023LMS020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl023LMS020F010.TabIndex = 0
        Me.lbl023LMS020F010.Text = "入力形式"
        '
        'lbl032LMS020F010
        '
        Me.lbl032LMS020F010.AutoSize = True
        Me.lbl032LMS020F010.Location = New System.Drawing.Point(6, 21)
        Me.lbl032LMS020F010.Name = "lbl032LMS020F010"
        Me.lbl032LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl032LMS020F010.TabIndex = 0
        Me.lbl032LMS020F010.Text = "項目名/略称"
        '
        'lbl056LMS020F010
        '
        Me.lbl056LMS020F010.AutoSize = True
        Me.lbl056LMS020F010.Location = New System.Drawing.Point(6, 21)
        Me.lbl056LMS020F010.Name = "lbl056LMS020F010"
        Me.lbl056LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl056LMS020F010.TabIndex = 0
        Me.lbl056LMS020F010.Text = "項目名/略称"
        '
        'lbl063LMS020F010
        '
        Me.lbl063LMS020F010.AutoSize = True
        Me.lbl063LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl063LMS020F010.Name = "lbl063LMS020F010"
        Me.lbl063LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl063LMS020F010.TabIndex = 0
        Me.lbl063LMS020F010.Text = "項目名/略称"
        '
        'lbl075LMS020F010
        '
        Me.lbl075LMS020F010.AutoSize = True
        Me.lbl075LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl075LMS020F010.Name = "lbl075LMS020F010"
        Me.lbl075LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl075LMS020F010.TabIndex = 0
        Me.lbl075LMS020F010.Text = "項目名/略称"
        '
        'lbl068LMS020F010
        '
        Me.lbl068LMS020F010.AutoSize = True
        Me.lbl068LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl068LMS020F010.Name = "lbl068LMS020F010"
        Me.lbl068LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl068LMS020F010.TabIndex = 0
        Me.lbl068LMS020F010.Text = "項目名/略称"
        '
        'lbl080LMS020F010
        '
        Me.lbl080LMS020F010.AutoSize = True
        Me.lbl080LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl080LMS020F010.Name = "lbl080LMS020F010"
        Me.lbl080LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl080LMS020F010.TabIndex = 0
        Me.lbl080LMS020F010.Text = "項目名/略称"
        '
        'lbl087LMS020F010
        '
        Me.lbl087LMS020F010.AutoSize = True
        Me.lbl087LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl087LMS020F010.Name = "lbl087LMS020F010"
        Me.lbl087LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl087LMS020F010.TabIndex = 0
        Me.lbl087LMS020F010.Text = "項目名/略称"
        '
        'dgv101LMS020F010
        '
        Me.dgv101LMS020F010.AllowUserToAddRows = False
        Me.dgv101LMS020F010.AllowUserToDeleteRows = False
        Me.dgv101LMS020F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv101LMS020F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv101LMS020F010.ColumnHeadersHeight = 21
        Me.dgv101LMS020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv101LMS020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01101LMS020F010, Me.c02101LMS020F010, Me.c03101LMS020F010, Me.c49101LMS020F010, Me.c50101LMS020F010, Me.c04101LMS020F010, Me.c05101LMS020F010, Me.c06101LMS020F010, Me.c07101LMS020F010, Me.c08101LMS020F010, Me.c09101LMS020F010, Me.c10101LMS020F010, Me.c11101LMS020F010, Me.c12101LMS020F010, Me.c13101LMS020F010, Me.c14101LMS020F010, Me.c15101LMS020F010, Me.c16101LMS020F010, Me.c18101LMS020F010, Me.c44101LMS020F010, Me.c48101LMS020F010, Me.c19101LMS020F010, Me.c20101LMS020F010, Me.c21101LMS020F010, Me.c22101LMS020F010, Me.c23101LMS020F010, Me.c24101LMS020F010, Me.c25101LMS020F010, Me.c26101LMS020F010, Me.c27101LMS020F010, Me.c28101LMS020F010, Me.c29101LMS020F010, Me.c30101LMS020F010, Me.c31101LMS020F010, Me.c32101LMS020F010, Me.c33101LMS020F010, Me.c34101LMS020F010, Me.c35101LMS020F010, Me.c36101LMS020F010, Me.c37101LMS020F010, Me.c38101LMS020F010, Me.c46101LMS020F010, Me.c47101LMS020F010, Me.c39101LMS020F010, Me.c40101LMS020F010, Me.c41101LMS020F010, Me.c42101LMS020F010, Me.c43101LMS020F010, Me.c51101LMS020F010, Me.c52101LMS020F010, Me.c53101LMS020F010, Me.c54101LMS020F010})
        Me.dgv101LMS020F010.EnableHeadersVisualStyles = False
        Me.dgv101LMS020F010.Location = New System.Drawing.Point(11, 472)
        Me.dgv101LMS020F010.MultiSelect = False
        Me.dgv101LMS020F010.Name = "dgv101LMS020F010"
        Me.dgv101LMS020F010.ReadOnly = True
        Me.dgv101LMS020F010.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv101LMS020F010.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv101LMS020F010.RowTemplate.Height = 21
        Me.dgv101LMS020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv101LMS020F010.Size = New System.Drawing.Size(1250, 193)
        Me.dgv101LMS020F010.TabIndex = 90
        Me.dgv101LMS020F010.TabStop = False
        '
        'c01101LMS020F010
        '
        Me.c01101LMS020F010.DataPropertyName = "MNGITEM_CD"
        Me.c01101LMS020F010.HeaderText = "コード"
        Me.c01101LMS020F010.Name = "c01101LMS020F010"
        Me.c01101LMS020F010.ReadOnly = True
        Me.c01101LMS020F010.ToolTipText = "管理物コード"
        Me.c01101LMS020F010.Width = 75
        '
        'c02101LMS020F010
        '
        Me.c02101LMS020F010.DataPropertyName = "MNGITEM_NM"
        Me.c02101LMS020F010.HeaderText = "管理物"
        Me.c02101LMS020F010.Name = "c02101LMS020F010"
        Me.c02101LMS020F010.ReadOnly = True
        Me.c02101LMS020F010.ToolTipText = "管理物"
        Me.c02101LMS020F010.Width = 170
        '
        'c03101LMS020F010
        '
        Me.c03101LMS020F010.DataPropertyName = "MNGITEM_RNM"
        Me.c03101LMS020F010.HeaderText = "略称名"
        Me.c03101LMS020F010.Name = "c03101LMS020F010"
        Me.c03101LMS020F010.ReadOnly = True
        Me.c03101LMS020F010.ToolTipText = "管理物略称名"
        '
        'c49101LMS020F010
        '
        Me.c49101LMS020F010.DataPropertyName = "MNGITEM_GRP_CD"
        Me.c49101LMS020F010.HeaderText = "グループコード"
        Me.c49101LMS020F010.Name = "c49101LMS020F010"
        Me.c49101LMS020F010.ReadOnly = True
        Me.c49101LMS020F010.ToolTipText = "グループコード"
        Me.c49101LMS020F010.Visible = False
        '
        'c50101LMS020F010
        '
        Me.c50101LMS020F010.DataPropertyName = "MNGITEM_GRP_RNM"
        Me.c50101LMS020F010.HeaderText = "グループ"
        Me.c50101LMS020F010.Name = "c50101LMS020F010"
        Me.c50101LMS020F010.ReadOnly = True
        Me.c50101LMS020F010.ToolTipText = "グループ"
        '
        'c04101LMS020F010
        '
        Me.c04101LMS020F010.DataPropertyName = "DIV1TITLE"
        Me.c04101LMS020F010.HeaderText = "区分１"
        Me.c04101LMS020F010.Name = "c04101LMS020F010"
        Me.c04101LMS020F010.ReadOnly = True
        Me.c04101LMS020F010.ToolTipText = "区分１タイトル"
        Me.c04101LMS020F010.Width = 90
        '
        'c05101LMS020F010
        '
        Me.c05101LMS020F010.DataPropertyName = "DIV1TITLE_RNM"
        Me.c05101LMS020F010.HeaderText = "区分１タイトル略称名"
        Me.c05101LMS020F010.Name = "c05101LMS020F010"
        Me.c05101LMS020F010.ReadOnly = True
        Me.c05101LMS020F010.ToolTipText = "区分１タイトル略称名"
        Me.c05101LMS020F010.Visible = False
        Me.c05101LMS020F010.Width = 172
        '
        'c06101LMS020F010
        '
        Me.c06101LMS020F010.DataPropertyName = "DIV1TEXT_FLG"
        Me.c06101LMS020F010.HeaderText = "区分１テキストフラグ"
        Me.c06101LMS020F010.Name = "c06101LMS020F010"
        Me.c06101LMS020F010.ReadOnly = True
        Me.c06101LMS020F010.ToolTipText = "区分１テキストフラグ"
        Me.c06101LMS020F010.Visible = False
        Me.c06101LMS020F010.Width = 172
        '
        'c07101LMS020F010
        '
        Me.c07101LMS020F010.DataPropertyName = "DIV2TITLE"
        Me.c07101LMS020F010.HeaderText = "区分２"
        Me.c07101LMS020F010.Name = "c07101LMS020F010"
        Me.c07101LMS020F010.ReadOnly = True
        Me.c07101LMS020F010.ToolTipText = "区分２タイトル"
        Me.c07101LMS020F010.Width = 90
        '
        'c08101LMS020F010
        '
        Me.c08101LMS020F010.DataPropertyName = "DIV2TITLE_RNM"
        Me.c08101LMS020F010.HeaderText = "区分２タイトル略称名"
        Me.c08101LMS020F010.Name = "c08101LMS020F010"
        Me.c08101LMS020F010.ReadOnly = True
        Me.c08101LMS020F010.ToolTipText = "区分２タイトル略称名"
        Me.c08101LMS020F010.Visible = False
        Me.c08101LMS020F010.Width = 172
        '
        'c09101LMS020F010
        '
        Me.c09101LMS020F010.DataPropertyName = "DIV2TEXT_FLG"
        Me.c09101LMS020F010.HeaderText = "区分２テキストフラグ"
        Me.c09101LMS020F010.Name = "c09101LMS020F010"
        Me.c09101LMS020F010.ReadOnly = True
        Me.c09101LMS020F010.ToolTipText = "区分２テキストフラグ"
        Me.c09101LMS020F010.Visible = False
        Me.c09101LMS020F010.Width = 172
        '
        'c10101LMS020F010
        '
        Me.c10101LMS020F010.DataPropertyName = "DATE1TITLE"
        Me.c10101LMS020F010.HeaderText = "項目１"
        Me.c10101LMS020F010.Name = "c10101LMS020F010"
        Me.c10101LMS020F010.ReadOnly = True
        Me.c10101LMS020F010.ToolTipText = "管理物項目１タイトル"
        Me.c10101LMS020F010.Width = 90
        '
        'c11101LMS020F010
        '
        Me.c11101LMS020F010.DataPropertyName = "DATE1TITLE_RNM"
        Me.c11101LMS020F010.HeaderText = "項目１タイトル略称名"
        Me.c11101LMS020F010.Name = "c11101LMS020F010"
        Me.c11101LMS020F010.ReadOnly = True
        Me.c11101LMS020F010.ToolTipText = "管理物項目１タイトル略称名"
        Me.c11101LMS020F010.Visible = False
        Me.c11101LMS020F010.Width = 172
        '
        'c12101LMS020F010
        '
        Me.c12101LMS020F010.DataPropertyName = "DATE1NEED_FLG"
        Me.c12101LMS020F010.HeaderText = "項目１必須フラグ"
        Me.c12101LMS020F010.Name = "c12101LMS020F010"
        Me.c12101LMS020F010.ReadOnly = True
        Me.c12101LMS020F010.ToolTipText = "管理物項目１必須フラグ"
        Me.c12101LMS020F010.Visible = False
        Me.c12101LMS020F010.Width = 144
        '
        'c13101LMS020F010
        '
        Me.c13101LMS020F010.DataPropertyName = "DATE2TITLE"
        Me.c13101LMS020F010.HeaderText = "項目２"
        Me.c13101LMS020F010.Name = "c13101LMS020F010"
        Me.c13101LMS020F010.ReadOnly = True
        Me.c13101LMS020F010.ToolTipText = "管理物項目２タイトル"
        Me.c13101LMS020F010.Width = 90
        '
        'c14101LMS020F010
        '
        Me.c14101LMS020F010.DataPropertyName = "DATE2TITLE_RNM"
        Me.c14101LMS020F010.HeaderText = "項目２タイトル略称名"
        Me.c14101LMS020F010.Name = "c14101LMS020F010"
        Me.c14101LMS020F010.ReadOnly = True
        Me.c14101LMS020F010.ToolTipText = "管理物項目２タイトル略称名"
        Me.c14101LMS020F010.Visible = False
        Me.c14101LMS020F010.Width = 172
        '
        'c15101LMS020F010
        '
        Me.c15101LMS020F010.DataPropertyName = "DATE2NEED_FLG"
        Me.c15101LMS020F010.HeaderText = "項目２必須フラグ"
        Me.c15101LMS020F010.Name = "c15101LMS020F010"
        Me.c15101LMS020F010.ReadOnly = True
        Me.c15101LMS020F010.ToolTipText = "管理物項目２必須フラグ"
        Me.c15101LMS020F010.Visible = False
        Me.c15101LMS020F010.Width = 144
        '
        'c16101LMS020F010
        '
        Me.c16101LMS020F010.DataPropertyName = "BYOREKINONEED_FLG"
        Me.c16101LMS020F010.HeaderText = "物番号必須フラグ"
        Me.c16101LMS020F010.Name = "c16101LMS020F010"
        Me.c16101LMS020F010.ReadOnly = True
        Me.c16101LMS020F010.ToolTipText = "物番号必須フラグ"
        Me.c16101LMS020F010.Visible = False
        Me.c16101LMS020F010.Width = 158
        '
        'c18101LMS020F010
        '
        Me.c18101LMS020F010.DataPropertyName = "BYOREKITITLE"
        Me.c18101LMS020F010.HeaderText = "物番号"
        Me.c18101LMS020F010.Name = "c18101LMS020F010"
        Me.c18101LMS020F010.ReadOnly = True
        Me.c18101LMS020F010.ToolTipText = "物番号"
        Me.c18101LMS020F010.Width = 90
        '
        'c44101LMS020F010
        '
        Me.c44101LMS020F010.DataPropertyName = "BYOREKITITLE_RNM"
        Me.c44101LMS020F010.HeaderText = "物番号タイトル略名"
        Me.c44101LMS020F010.Name = "c44101LMS020F010"
        Me.c44101LMS020F010.ReadOnly = True
        Me.c44101LMS020F010.ToolTipText = "物番号タイトル略名"
        Me.c44101LMS020F010.Visible = False
        '
        'c48101LMS020F010
        '
        Me.c48101LMS020F010.DataPropertyName = "DOCTORDSP_FLG"
        Me.c48101LMS020F010.HeaderText = "医師表示フラグ"
        Me.c48101LMS020F010.Name = "c48101LMS020F010"
        Me.c48101LMS020F010.ReadOnly = True
        Me.c48101LMS020F010.Visible = False
        '
        'c19101LMS020F010
        '
        Me.c19101LMS020F010.DataPropertyName = "MNGITEMCMB1TITLE"
        Me.c19101LMS020F010.HeaderText = "項目３"
        Me.c19101LMS020F010.Name = "c19101LMS020F010"
        Me.c19101LMS020F010.ReadOnly = True
        Me.c19101LMS020F010.ToolTipText = "管理物項目３タイトル"
        Me.c19101LMS020F010.Width = 90
        '
        'c20101LMS020F010
        '
        Me.c20101LMS020F010.DataPropertyName = "MNGITEMCMB1TITLE_RNM"
        Me.c20101LMS020F010.HeaderText = "項目３タイトル略称名"
        Me.c20101LMS020F010.Name = "c20101LMS020F010"
        Me.c20101LMS020F010.ReadOnly = True
        Me.c20101LMS020F010.ToolTipText = "管理物項目３タイトル略称名"
        Me.c20101LMS020F010.Visible = False
        Me.c20101LMS020F010.Width = 186
        '
        'c21101LMS020F010
        '
        Me.c21101LMS020F010.DataPropertyName = "MNGITEMCMB2TITLE"
        Me.c21101LMS020F010.HeaderText = "項目４"
        Me.c21101LMS020F010.Name = "c21101LMS020F010"
        Me.c21101LMS020F010.ReadOnly = True
        Me.c21101LMS020F010.ToolTipText = "管理物項目４タイトル"
        Me.c21101LMS020F010.Width = 90
        '
        'c22101LMS020F010
        '
        Me.c22101LMS020F010.DataPropertyName = "MNGITEMCMB2TITLE_RNM"
        Me.c22101LMS020F010.HeaderText = "項目４タイトル略称名"
        Me.c22101LMS020F010.Name = "c22101LMS020F010"
        Me.c22101LMS020F010.ReadOnly = True
        Me.c22101LMS020F010.ToolTipText = "管理物項目４タイトル略称名"
        Me.c22101LMS020F010.Visible = False
        Me.c22101LMS020F010.Width = 186
        '
        'c23101LMS020F010
        '
        Me.c23101LMS020F010.DataPropertyName = "MNGITEMTEXT1TITLE"
        Me.c23101LMS020F010.HeaderText = "項目５"
        Me.c23101LMS020F010.Name = "c23101LMS020F010"
        Me.c23101LMS020F010.ReadOnly = True
        Me.c23101LMS020F010.ToolTipText = "管理物項目５タイトル"
        Me.c23101LMS020F010.Width = 105
        '
        'c24101LMS020F010
        '
        Me.c24101LMS020F010.DataPropertyName = "MNGITEMTEXT1TITLE_RNM"
        Me.c24101LMS020F010.HeaderText = "項目５タイトル略称名"
        Me.c24101LMS020F010.Name = "c24101LMS020F010"
        Me.c24101LMS020F010.ReadOnly = True
        Me.c24101LMS020F010.ToolTipText = "管理物項目５タイトル略称名"
        Me.c24101LMS020F010.Visible = False
        Me.c24101LMS020F010.Width = 200
        '
        'c25101LMS020F010
        '
        Me.c25101LMS020F010.DataPropertyName = "MNGITEMTEXT2TITLE"
        Me.c25101LMS020F010.HeaderText = "項目６"
        Me.c25101LMS020F010.Name = "c25101LMS020F010"
        Me.c25101LMS020F010.ReadOnly = True
        Me.c25101LMS020F010.ToolTipText = "管理物項目６タイトル"
        Me.c25101LMS020F010.Width = 105
        '
        'c26101LMS020F010
        '
        Me.c26101LMS020F010.DataPropertyName = "MNGITEMTEXT2TITLE_RNM"
        Me.c26101LMS020F010.HeaderText = "項目６タイトル略称名"
        Me.c26101LMS020F010.Name = "c26101LMS020F010"
        Me.c26101LMS020F010.ReadOnly = True
        Me.c26101LMS020F010.ToolTipText = "管理物項目６タイトル略称名"
        Me.c26101LMS020F010.Visible = False
        Me.c26101LMS020F010.Width = 200
        '
        'c27101LMS020F010
        '
        Me.c27101LMS020F010.DataPropertyName = "MNGITEMCHK1TITLE"
        Me.c27101LMS020F010.HeaderText = "項目７"
        Me.c27101LMS020F010.Name = "c27101LMS020F010"
        Me.c27101LMS020F010.ReadOnly = True
        Me.c27101LMS020F010.ToolTipText = "管理物項目７タイトル"
        Me.c27101LMS020F010.Width = 105
        '
        'c28101LMS020F010
        '
        Me.c28101LMS020F010.DataPropertyName = "MNGITEMCHK1TITLE_RNM"
        Me.c28101LMS020F010.HeaderText = "項目７タイトル略称名"
        Me.c28101LMS020F010.Name = "c28101LMS020F010"
        Me.c28101LMS020F010.ReadOnly = True
        Me.c28101LMS020F010.ToolTipText = "管理物項目７タイトル略称名"
        Me.c28101LMS020F010.Visible = False
        Me.c28101LMS020F010.Width = 200
        '
        'c29101LMS020F010
        '
        Me.c29101LMS020F010.DataPropertyName = "MNGITEMCHK1TITLE1"
        Me.c29101LMS020F010.HeaderText = "項目７タイトル１"
        Me.c29101LMS020F010.Name = "c29101LMS020F010"
        Me.c29101LMS020F010.ReadOnly = True
        Me.c29101LMS020F010.ToolTipText = "管理物項目７タイトル１"
        Me.c29101LMS020F010.Visible = False
        Me.c29101LMS020F010.Width = 172
        '
        'c30101LMS020F010
        '
        Me.c30101LMS020F010.DataPropertyName = "MNGITEMCHK2TITLE"
        Me.c30101LMS020F010.HeaderText = "項目８"
        Me.c30101LMS020F010.Name = "c30101LMS020F010"
        Me.c30101LMS020F010.ReadOnly = True
        Me.c30101LMS020F010.ToolTipText = "管理物項目８タイトル"
        Me.c30101LMS020F010.Width = 105
        '
        'c31101LMS020F010
        '
        Me.c31101LMS020F010.DataPropertyName = "MNGITEMCHK2TITLE_RNM"
        Me.c31101LMS020F010.HeaderText = "項目８タイトル略称名"
        Me.c31101LMS020F010.Name = "c31101LMS020F010"
        Me.c31101LMS020F010.ReadOnly = True
        Me.c31101LMS020F010.ToolTipText = "管理物項目８タイトル略称名"
        Me.c31101LMS020F010.Visible = False
        Me.c31101LMS020F010.Width = 200
        '
        'c32101LMS020F010
        '
        Me.c32101LMS020F010.DataPropertyName = "MNGITEMCHK2TITLE1"
        Me.c32101LMS020F010.HeaderText = "項目８タイトル１"
        Me.c32101LMS020F010.Name = "c32101LMS020F010"
        Me.c32101LMS020F010.ReadOnly = True
        Me.c32101LMS020F010.ToolTipText = "管理物項目８タイトル１"
        Me.c32101LMS020F010.Visible = False
        Me.c32101LMS020F010.Width = 172
        '
        'c33101LMS020F010
        '
        Me.c33101LMS020F010.DataPropertyName = "MNGITEMCHK3TITLE"
        Me.c33101LMS020F010.HeaderText = "項目９"
        Me.c33101LMS020F010.Name = "c33101LMS020F010"
        Me.c33101LMS020F010.ReadOnly = True
        Me.c33101LMS020F010.ToolTipText = "管理物項目９タイトル"
        Me.c33101LMS020F010.Width = 105
        '
        'c34101LMS020F010
        '
        Me.c34101LMS020F010.DataPropertyName = "MNGITEMCHK3TITLE_RNM"
        Me.c34101LMS020F010.HeaderText = "項目９タイトル略称名"
        Me.c34101LMS020F010.Name = "c34101LMS020F010"
        Me.c34101LMS020F010.ReadOnly = True
        Me.c34101LMS020F010.ToolTipText = "管理物項目９タイトル略称名"
        Me.c34101LMS020F010.Visible = False
        Me.c34101LMS020F010.Width = 200
        '
        'c35101LMS020F010
        '
        Me.c35101LMS020F010.DataPropertyName = "MNGITEMCHK3TITLE1"
        Me.c35101LMS020F010.HeaderText = "項目９タイトル１"
        Me.c35101LMS020F010.Name = "c35101LMS020F010"
        Me.c35101LMS020F010.ReadOnly = True
        Me.c35101LMS020F010.ToolTipText = "管理物項目９タイトル１"
        Me.c35101LMS020F010.Visible = False
        Me.c35101LMS020F010.Width = 172
        '
        'c36101LMS020F010
        '
        Me.c36101LMS020F010.DataPropertyName = "MNGITEMCHK4TITLE"
        Me.c36101LMS020F010.HeaderText = "項目１０"
        Me.c36101LMS020F010.Name = "c36101LMS020F010"
        Me.c36101LMS020F010.ReadOnly = True
        Me.c36101LMS020F010.ToolTipText = "管理物項目１０タイトル"
        Me.c36101LMS020F010.Width = 105
        '
        'c37101LMS020F010
        '
        Me.c37101LMS020F010.DataPropertyName = "MNGITEMCHK4TITLE_RNM"
        Me.c37101LMS020F010.HeaderText = "項目１０タイトル略称名"
        Me.c37101LMS020F010.Name = "c37101LMS020F010"
        Me.c37101LMS020F010.ReadOnly = True
        Me.c37101LMS020F010.ToolTipText = "管理物項目１０タイトル略称名"
        Me.c37101LMS020F010.Visible = False
        Me.c37101LMS020F010.Width = 200
        '
        'c38101LMS020F010
        '
        Me.c38101LMS020F010.DataPropertyName = "MNGITEMCHK4TITLE1"
        Me.c38101LMS020F010.HeaderText = "項目１０タイトル１"
        Me.c38101LMS020F010.Name = "c38101LMS020F010"
        Me.c38101LMS020F010.ReadOnly = True
        Me.c38101LMS020F010.ToolTipText = "管理物項目１０タイトル１"
        Me.c38101LMS020F010.Visible = False
        Me.c38101LMS020F010.Width = 172
        '
        'c46101LMS020F010
        '
        Me.c46101LMS020F010.DataPropertyName = "MNGITEMTEXT3TITLE"
        Me.c46101LMS020F010.HeaderText = "項目１１"
        Me.c46101LMS020F010.Name = "c46101LMS020F010"
        Me.c46101LMS020F010.ReadOnly = True
        Me.c46101LMS020F010.ToolTipText = "管理物項目１１タイトル"
        '
        'c47101LMS020F010
        '
        Me.c47101LMS020F010.DataPropertyName = "MNGITEMTEXT3TITLE_RNM"
        Me.c47101LMS020F010.HeaderText = "項目１１タイトル略称名"
        Me.c47101LMS020F010.Name = "c47101LMS020F010"
        Me.c47101LMS020F010.ReadOnly = True
        Me.c47101LMS020F010.ToolTipText = "管理物項目１１タイトル略称名"
        Me.c47101LMS020F010.Visible = False
        '
        'c39101LMS020F010
        '
        Me.c39101LMS020F010.DataPropertyName = "COLOR_CD_R"
        Me.c39101LMS020F010.HeaderText = "色コード赤"
        Me.c39101LMS020F010.Name = Row_NM_COLOR_CD_R
        Me.c39101LMS020F010.ReadOnly = True
        Me.c39101LMS020F010.ToolTipText = "色コード赤"
        Me.c39101LMS020F010.Visible = False
        '
        'c40101LMS020F010
        '
        Me.c40101LMS020F010.DataPropertyName = "COLOR_CD_G"
        Me.c40101LMS020F010.HeaderText = "色コード緑"
        Me.c40101LMS020F010.Name = Row_NM_COLOR_CD_G
        Me.c40101LMS020F010.ReadOnly = True
        Me.c40101LMS020F010.ToolTipText = "色コード緑"
        Me.c40101LMS020F010.Visible = False
        '
        'c41101LMS020F010
        '
        Me.c41101LMS020F010.DataPropertyName = "COLOR_CD_B"
        Me.c41101LMS020F010.HeaderText = "色コード青"
        Me.c41101LMS020F010.Name = Row_NM_COLOR_CD_B
        Me.c41101LMS020F010.ReadOnly = True
        Me.c41101LMS020F010.ToolTipText = "色コード青"
        Me.c41101LMS020F010.Visible = False
        '
        'c42101LMS020F010
        '
        Me.c42101LMS020F010.DataPropertyName = "DSPORDER"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c42101LMS020F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c42101LMS020F010.HeaderText = "表示順"
        Me.c42101LMS020F010.Name = "c42101LMS020F010"
        Me.c42101LMS020F010.ReadOnly = True
        Me.c42101LMS020F010.ToolTipText = "表示順"
        Me.c42101LMS020F010.Width = 75
        '
        'c43101LMS020F010
        '
        Me.c43101LMS020F010.DataPropertyName = "FIXED_CD1"
        Me.c43101LMS020F010.HeaderText = "固定１"
        Me.c43101LMS020F010.Name = "c43101LMS020F010"
        Me.c43101LMS020F010.ReadOnly = True
        Me.c43101LMS020F010.ToolTipText = "固定コード１"
        Me.c43101LMS020F010.Width = 75
        '
        'c51101LMS020F010
        '
        Me.c51101LMS020F010.DataPropertyName = "PATIENT_NO_SET_FLG"
        Me.c51101LMS020F010.HeaderText = "患者番号設定フラグ"
        Me.c51101LMS020F010.Name = "c51101LMS020F010"
        Me.c51101LMS020F010.ReadOnly = True
        Me.c51101LMS020F010.ToolTipText = "患者番号設定フラグ"
        Me.c51101LMS020F010.Visible = False
        '
        'c52101LMS020F010
        '
        Me.c52101LMS020F010.DataPropertyName = "PATIENT_NO_STA_POS"
        Me.c52101LMS020F010.HeaderText = "患者番号開始位置"
        Me.c52101LMS020F010.Name = "c52101LMS020F010"
        Me.c52101LMS020F010.ReadOnly = True
        Me.c52101LMS020F010.ToolTipText = "患者番号開始位置"
        Me.c52101LMS020F010.Visible = False
        '
        'c53101LMS020F010
        '
        Me.c53101LMS020F010.DataPropertyName = "PATIENT_NO_DIGITS"
        Me.c53101LMS020F010.HeaderText = "患者番号桁数"
        Me.c53101LMS020F010.Name = "c53101LMS020F010"
        Me.c53101LMS020F010.ReadOnly = True
        Me.c53101LMS020F010.ToolTipText = "患者番号桁数"
        Me.c53101LMS020F010.Visible = False
        '
        'c54101LMS020F010
        '
        Me.c54101LMS020F010.DataPropertyName = "DUPLICATION_CHK_FLG"
        Me.c54101LMS020F010.HeaderText = "重複チェックフラグ"
        Me.c54101LMS020F010.Name = "c54101LMS020F010"
        Me.c54101LMS020F010.ReadOnly = True
        Me.c54101LMS020F010.ToolTipText = "重複チェックフラグ"
        Me.c54101LMS020F010.Visible = False
        '
        'btn093LMS020F010
        '
        Me.btn093LMS020F010.Location = New System.Drawing.Point(980, 315)
        Me.btn093LMS020F010.Name = "btn093LMS020F010"
        Me.btn093LMS020F010.Size = New System.Drawing.Size(80, 23)
        Me.btn093LMS020F010.TabIndex = 0
        Me.btn093LMS020F010.TabStop = False
        Me.btn093LMS020F010.Text = "色コード "
        Me.btn093LMS020F010.UseVisualStyleBackColor = True
        '
        'lbl095LMS020F010
        '
        Me.lbl095LMS020F010.AutoSize = True
        Me.lbl095LMS020F010.Location = New System.Drawing.Point(985, 343)
        Me.lbl095LMS020F010.Name = "lbl095LMS020F010"
        Me.lbl095LMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl095LMS020F010.TabIndex = 0
        Me.lbl095LMS020F010.Text = "表示順"
        '
        'lbl098LMS020F010
        '
        Me.lbl098LMS020F010.AutoSize = True
        Me.lbl098LMS020F010.Location = New System.Drawing.Point(7, 22)
        Me.lbl098LMS020F010.Name = "lbl098LMS020F010"
        Me.lbl098LMS020F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl098LMS020F010.TabIndex = 0
        Me.lbl098LMS020F010.Text = "固定コード１"
        '
        'chk037LMS020F010
        '
        Me.chk037LMS020F010.Location = New System.Drawing.Point(108, 46)
        Me.chk037LMS020F010.Name = "chk037LMS020F010"
        Me.chk037LMS020F010.Size = New System.Drawing.Size(160, 18)
        Me.chk037LMS020F010.TabIndex = 18
        Me.chk037LMS020F010.Text = "必須にする"
        Me.chk037LMS020F010.UseVisualStyleBackColor = True
        '
        'chk061LMS020F010
        '
        Me.chk061LMS020F010.Location = New System.Drawing.Point(107, 45)
        Me.chk061LMS020F010.Name = "chk061LMS020F010"
        Me.chk061LMS020F010.Size = New System.Drawing.Size(160, 18)
        Me.chk061LMS020F010.TabIndex = 21
        Me.chk061LMS020F010.Text = "必須にする"
        Me.chk061LMS020F010.UseVisualStyleBackColor = True
        '
        'lbl094LMS020F010
        '
        Me.lbl094LMS020F010.BackColor = System.Drawing.SystemColors.Window
        Me.lbl094LMS020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl094LMS020F010.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl094LMS020F010.Location = New System.Drawing.Point(1088, 315)
        Me.lbl094LMS020F010.Name = "lbl094LMS020F010"
        Me.lbl094LMS020F010.Size = New System.Drawing.Size(172, 23)
        Me.lbl094LMS020F010.TabIndex = 42
        Me.lbl094LMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb099LMS020F010
        '
        Me.cmb099LMS020F010.ColWidths = New String() {"2", "10"}
        Me.cmb099LMS020F010.DisplayMemberEx = Nothing
        Me.cmb099LMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099LMS020F010.DropDownWidth = 117
        Me.cmb099LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb099LMS020F010.LinkControl = ""
        Me.cmb099LMS020F010.Location = New System.Drawing.Point(110, 18)
        Me.cmb099LMS020F010.MaxLength = 1
        Me.cmb099LMS020F010.Name = "cmb099LMS020F010"
        Me.cmb099LMS020F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb099LMS020F010.TabIndex = 42
        '
        'grp002LMS020F010
        '
        Me.grp002LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grp002LMS020F010.Controls.Add(Me.lbl123LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.btn121LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.cmb122LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.txt008LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.txt006LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.txt004LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.lbl007LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.lbl005LMS020F010)
        Me.grp002LMS020F010.Controls.Add(Me.lbl003LMS020F010)
        Me.grp002LMS020F010.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grp002LMS020F010.Location = New System.Drawing.Point(3, 3)
        Me.grp002LMS020F010.Name = "grp002LMS020F010"
        Me.grp002LMS020F010.Size = New System.Drawing.Size(326, 118)
        Me.grp002LMS020F010.TabIndex = 1
        Me.grp002LMS020F010.TabStop = False
        Me.grp002LMS020F010.Text = "管理物"
        '
        'lbl123LMS020F010
        '
        Me.lbl123LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl123LMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl123LMS020F010.Location = New System.Drawing.Point(156, 90)
        Me.lbl123LMS020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl123LMS020F010.Name = "lbl123LMS020F010"
        Me.lbl123LMS020F010.Size = New System.Drawing.Size(167, 21)
        Me.lbl123LMS020F010.TabIndex = 0
        Me.lbl123LMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn121LMS020F010
        '
        Me.btn121LMS020F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn121LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.btn121LMS020F010.Location = New System.Drawing.Point(4, 89)
        Me.btn121LMS020F010.Name = "btn121LMS020F010"
        Me.btn121LMS020F010.Size = New System.Drawing.Size(84, 23)
        Me.btn121LMS020F010.TabIndex = 0
        Me.btn121LMS020F010.TabStop = False
        Me.btn121LMS020F010.Text = "グループ "
        Me.btn121LMS020F010.UseVisualStyleBackColor = True
        '
        'cmb122LMS020F010
        '
        Me.cmb122LMS020F010.ColWidths = New String() {"3", "20"}
        Me.cmb122LMS020F010.DisplayMemberEx = Nothing
        Me.cmb122LMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb122LMS020F010.DropDownWidth = 196
        Me.cmb122LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb122LMS020F010.LinkControl = "lbl123LMS020F010"
        Me.cmb122LMS020F010.Location = New System.Drawing.Point(105, 89)
        Me.cmb122LMS020F010.MaxLength = 3
        Me.cmb122LMS020F010.Name = "cmb122LMS020F010"
        Me.cmb122LMS020F010.Size = New System.Drawing.Size(49, 23)
        Me.cmb122LMS020F010.TabIndex = 5
        '
        'txt008LMS020F010
        '
        Me.txt008LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt008LMS020F010.Location = New System.Drawing.Point(105, 65)
        Me.txt008LMS020F010.MaxLength = 5
        Me.txt008LMS020F010.Name = "txt008LMS020F010"
        Me.txt008LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt008LMS020F010.TabIndex = 4
        '
        'txt006LMS020F010
        '
        Me.txt006LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt006LMS020F010.Location = New System.Drawing.Point(105, 41)
        Me.txt006LMS020F010.MaxLength = 10
        Me.txt006LMS020F010.Name = "txt006LMS020F010"
        Me.txt006LMS020F010.Size = New System.Drawing.Size(167, 22)
        Me.txt006LMS020F010.TabIndex = 3
        '
        'txt004LMS020F010
        '
        Me.txt004LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt004LMS020F010.Location = New System.Drawing.Point(105, 18)
        Me.txt004LMS020F010.MaxLength = 3
        Me.txt004LMS020F010.Name = "txt004LMS020F010"
        Me.txt004LMS020F010.Size = New System.Drawing.Size(39, 22)
        Me.txt004LMS020F010.TabIndex = 2
        '
        'grp009LMS020F010
        '
        Me.grp009LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grp009LMS020F010.Controls.Add(Me.lbl103LMS020F010)
        Me.grp009LMS020F010.Controls.Add(Me.cmb102LMS020F010)
        Me.grp009LMS020F010.Controls.Add(Me.txt013LMS020F010)
        Me.grp009LMS020F010.Controls.Add(Me.txt011LMS020F010)
        Me.grp009LMS020F010.Controls.Add(Me.lbl012LMS020F010)
        Me.grp009LMS020F010.Controls.Add(Me.lbl010LMS020F010)
        Me.grp009LMS020F010.Controls.Add(Me.lbl014LMS020F010)
        Me.grp009LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp009LMS020F010.Location = New System.Drawing.Point(332, 3)
        Me.grp009LMS020F010.Name = "grp009LMS020F010"
        Me.grp009LMS020F010.Size = New System.Drawing.Size(309, 118)
        Me.grp009LMS020F010.TabIndex = 2
        Me.grp009LMS020F010.TabStop = False
        Me.grp009LMS020F010.Text = "区分１"
        '
        'lbl103LMS020F010
        '
        Me.lbl103LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103LMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl103LMS020F010.Location = New System.Drawing.Point(150, 58)
        Me.lbl103LMS020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl103LMS020F010.Name = "lbl103LMS020F010"
        Me.lbl103LMS020F010.Size = New System.Drawing.Size(120, 21)
        Me.lbl103LMS020F010.TabIndex = 0
        Me.lbl103LMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb102LMS020F010
        '
        Me.cmb102LMS020F010.ColWidths = New String() {"2", "10"}
        Me.cmb102LMS020F010.DisplayMemberEx = Nothing
        Me.cmb102LMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb102LMS020F010.DropDownWidth = 117
        Me.cmb102LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb102LMS020F010.LinkControl = "lbl103LMS020F010"
        Me.cmb102LMS020F010.Location = New System.Drawing.Point(108, 57)
        Me.cmb102LMS020F010.MaxLength = 1
        Me.cmb102LMS020F010.Name = "cmb102LMS020F010"
        Me.cmb102LMS020F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb102LMS020F010.TabIndex = 8
        '
        'txt013LMS020F010
        '
        Me.txt013LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt013LMS020F010.Location = New System.Drawing.Point(216, 22)
        Me.txt013LMS020F010.MaxLength = 3
        Me.txt013LMS020F010.Name = "txt013LMS020F010"
        Me.txt013LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt013LMS020F010.TabIndex = 7
        '
        'txt011LMS020F010
        '
        Me.txt011LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt011LMS020F010.Location = New System.Drawing.Point(108, 22)
        Me.txt011LMS020F010.MaxLength = 5
        Me.txt011LMS020F010.Name = "txt011LMS020F010"
        Me.txt011LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt011LMS020F010.TabIndex = 6
        '
        'lbl012LMS020F010
        '
        Me.lbl012LMS020F010.AutoSize = True
        Me.lbl012LMS020F010.Location = New System.Drawing.Point(200, 25)
        Me.lbl012LMS020F010.Name = "lbl012LMS020F010"
        Me.lbl012LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl012LMS020F010.TabIndex = 0
        Me.lbl012LMS020F010.Text = "/"
        '
        'grp018LMS020F010
        '
        Me.grp018LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grp018LMS020F010.Controls.Add(Me.lbl105LMS020F010)
        Me.grp018LMS020F010.Controls.Add(Me.cmb104LMS020F010)
        Me.grp018LMS020F010.Controls.Add(Me.txt022LMS020F010)
        Me.grp018LMS020F010.Controls.Add(Me.txt020LMS020F010)
        Me.grp018LMS020F010.Controls.Add(Me.lbl021LMS020F010)
        Me.grp018LMS020F010.Controls.Add(Me.lbl023LMS020F010)
        Me.grp018LMS020F010.Controls.Add(Me.lbl019LMS020F010)
        Me.grp018LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp018LMS020F010.Location = New System.Drawing.Point(646, 3)
        Me.grp018LMS020F010.Name = "grp018LMS020F010"
        Me.grp018LMS020F010.Size = New System.Drawing.Size(320, 118)
        Me.grp018LMS020F010.TabIndex = 3
        Me.grp018LMS020F010.TabStop = False
        Me.grp018LMS020F010.Text = "区分２"
        '
        'lbl105LMS020F010
        '
        Me.lbl105LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl105LMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl105LMS020F010.Location = New System.Drawing.Point(149, 58)
        Me.lbl105LMS020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl105LMS020F010.Name = "lbl105LMS020F010"
        Me.lbl105LMS020F010.Size = New System.Drawing.Size(120, 21)
        Me.lbl105LMS020F010.TabIndex = 0
        Me.lbl105LMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb104LMS020F010
        '
        Me.cmb104LMS020F010.ColWidths = New String() {"2", "10"}
        Me.cmb104LMS020F010.DisplayMemberEx = Nothing
        Me.cmb104LMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb104LMS020F010.DropDownWidth = 117
        Me.cmb104LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb104LMS020F010.LinkControl = "lbl105LMS020F010"
        Me.cmb104LMS020F010.Location = New System.Drawing.Point(107, 57)
        Me.cmb104LMS020F010.MaxLength = 1
        Me.cmb104LMS020F010.Name = "cmb104LMS020F010"
        Me.cmb104LMS020F010.Size = New System.Drawing.Size(39, 23)
        Me.cmb104LMS020F010.TabIndex = 11
        '
        'txt022LMS020F010
        '
        Me.txt022LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt022LMS020F010.Location = New System.Drawing.Point(215, 22)
        Me.txt022LMS020F010.MaxLength = 3
        Me.txt022LMS020F010.Name = "txt022LMS020F010"
        Me.txt022LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt022LMS020F010.TabIndex = 10
        '
        'txt020LMS020F010
        '
        Me.txt020LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt020LMS020F010.Location = New System.Drawing.Point(107, 22)
        Me.txt020LMS020F010.MaxLength = 5
        Me.txt020LMS020F010.Name = "txt020LMS020F010"
        Me.txt020LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt020LMS020F010.TabIndex = 9
        '
        'lbl021LMS020F010
        '
        Me.lbl021LMS020F010.AutoSize = True
        Me.lbl021LMS020F010.Location = New System.Drawing.Point(199, 25)
        Me.lbl021LMS020F010.Name = "lbl021LMS020F010"
        Me.lbl021LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl021LMS020F010.TabIndex = 37
        Me.lbl021LMS020F010.Text = "/"
        '
        'grp031LMS020F010
        '
        Me.grp031LMS020F010.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.grp031LMS020F010.Controls.Add(Me.txt035LMS020F010)
        Me.grp031LMS020F010.Controls.Add(Me.txt033LMS020F010)
        Me.grp031LMS020F010.Controls.Add(Me.lbl034LMS020F010)
        Me.grp031LMS020F010.Controls.Add(Me.chk037LMS020F010)
        Me.grp031LMS020F010.Controls.Add(Me.lbl032LMS020F010)
        Me.grp031LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp031LMS020F010.Location = New System.Drawing.Point(8, 204)
        Me.grp031LMS020F010.Name = "grp031LMS020F010"
        Me.grp031LMS020F010.Size = New System.Drawing.Size(326, 69)
        Me.grp031LMS020F010.TabIndex = 5
        Me.grp031LMS020F010.TabStop = False
        Me.grp031LMS020F010.Text = "項目１(日付１)"
        '
        'txt035LMS020F010
        '
        Me.txt035LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt035LMS020F010.Location = New System.Drawing.Point(216, 18)
        Me.txt035LMS020F010.MaxLength = 3
        Me.txt035LMS020F010.Name = "txt035LMS020F010"
        Me.txt035LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt035LMS020F010.TabIndex = 17
        '
        'txt033LMS020F010
        '
        Me.txt033LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt033LMS020F010.Location = New System.Drawing.Point(107, 18)
        Me.txt033LMS020F010.MaxLength = 5
        Me.txt033LMS020F010.Name = "txt033LMS020F010"
        Me.txt033LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt033LMS020F010.TabIndex = 16
        '
        'lbl034LMS020F010
        '
        Me.lbl034LMS020F010.AutoSize = True
        Me.lbl034LMS020F010.Location = New System.Drawing.Point(200, 22)
        Me.lbl034LMS020F010.Name = "lbl034LMS020F010"
        Me.lbl034LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl034LMS020F010.TabIndex = 0
        Me.lbl034LMS020F010.Text = "/"
        '
        'grp055LMS020F010
        '
        Me.grp055LMS020F010.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.grp055LMS020F010.Controls.Add(Me.txt059LMS020F010)
        Me.grp055LMS020F010.Controls.Add(Me.txt057LMS020F010)
        Me.grp055LMS020F010.Controls.Add(Me.lbl058LMS020F010)
        Me.grp055LMS020F010.Controls.Add(Me.chk061LMS020F010)
        Me.grp055LMS020F010.Controls.Add(Me.lbl056LMS020F010)
        Me.grp055LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp055LMS020F010.Location = New System.Drawing.Point(8, 277)
        Me.grp055LMS020F010.Name = "grp055LMS020F010"
        Me.grp055LMS020F010.Size = New System.Drawing.Size(326, 69)
        Me.grp055LMS020F010.TabIndex = 6
        Me.grp055LMS020F010.TabStop = False
        Me.grp055LMS020F010.Text = "項目２(日付２)"
        '
        'txt059LMS020F010
        '
        Me.txt059LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt059LMS020F010.Location = New System.Drawing.Point(216, 18)
        Me.txt059LMS020F010.MaxLength = 3
        Me.txt059LMS020F010.Name = "txt059LMS020F010"
        Me.txt059LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt059LMS020F010.TabIndex = 20
        '
        'txt057LMS020F010
        '
        Me.txt057LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt057LMS020F010.Location = New System.Drawing.Point(107, 18)
        Me.txt057LMS020F010.MaxLength = 5
        Me.txt057LMS020F010.Name = "txt057LMS020F010"
        Me.txt057LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt057LMS020F010.TabIndex = 19
        '
        'lbl058LMS020F010
        '
        Me.lbl058LMS020F010.AutoSize = True
        Me.lbl058LMS020F010.Location = New System.Drawing.Point(199, 22)
        Me.lbl058LMS020F010.Name = "lbl058LMS020F010"
        Me.lbl058LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl058LMS020F010.TabIndex = 0
        Me.lbl058LMS020F010.Text = "/"
        '
        'grp027LMS020F010
        '
        Me.grp027LMS020F010.BackColor = System.Drawing.SystemColors.Control
        Me.grp027LMS020F010.Controls.Add(Me.btn124LMS020F010)
        Me.grp027LMS020F010.Controls.Add(Me.txt109LMS020F010)
        Me.grp027LMS020F010.Controls.Add(Me.chk110LMS020F010)
        Me.grp027LMS020F010.Controls.Add(Me.txt107LMS020F010)
        Me.grp027LMS020F010.Controls.Add(Me.lbl108LMS020F010)
        Me.grp027LMS020F010.Controls.Add(Me.lbl106LMS020F010)
        Me.grp027LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp027LMS020F010.Location = New System.Drawing.Point(979, 76)
        Me.grp027LMS020F010.Name = "grp027LMS020F010"
        Me.grp027LMS020F010.Size = New System.Drawing.Size(280, 116)
        Me.grp027LMS020F010.TabIndex = 4
        Me.grp027LMS020F010.TabStop = False
        Me.grp027LMS020F010.Text = "物番号"
        '
        'btn124LMS020F010
        '
        Me.btn124LMS020F010.Location = New System.Drawing.Point(106, 81)
        Me.btn124LMS020F010.Name = "btn124LMS020F010"
        Me.btn124LMS020F010.Size = New System.Drawing.Size(80, 23)
        Me.btn124LMS020F010.TabIndex = 0
        Me.btn124LMS020F010.TabStop = False
        Me.btn124LMS020F010.Text = "詳細設定"
        Me.btn124LMS020F010.UseVisualStyleBackColor = True
        '
        'txt109LMS020F010
        '
        Me.txt109LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt109LMS020F010.Location = New System.Drawing.Point(217, 22)
        Me.txt109LMS020F010.MaxLength = 3
        Me.txt109LMS020F010.Name = "txt109LMS020F010"
        Me.txt109LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt109LMS020F010.TabIndex = 13
        '
        'chk110LMS020F010
        '
        Me.chk110LMS020F010.Location = New System.Drawing.Point(109, 59)
        Me.chk110LMS020F010.Name = "chk110LMS020F010"
        Me.chk110LMS020F010.Size = New System.Drawing.Size(160, 18)
        Me.chk110LMS020F010.TabIndex = 14
        Me.chk110LMS020F010.Text = "必須にする"
        Me.chk110LMS020F010.UseVisualStyleBackColor = True
        '
        'txt107LMS020F010
        '
        Me.txt107LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt107LMS020F010.Location = New System.Drawing.Point(109, 22)
        Me.txt107LMS020F010.MaxLength = 4
        Me.txt107LMS020F010.Name = "txt107LMS020F010"
        Me.txt107LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt107LMS020F010.TabIndex = 12
        '
        'lbl108LMS020F010
        '
        Me.lbl108LMS020F010.AutoSize = True
        Me.lbl108LMS020F010.Location = New System.Drawing.Point(201, 25)
        Me.lbl108LMS020F010.Name = "lbl108LMS020F010"
        Me.lbl108LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl108LMS020F010.TabIndex = 35
        Me.lbl108LMS020F010.Text = "/"
        '
        'lbl106LMS020F010
        '
        Me.lbl106LMS020F010.AutoSize = True
        Me.lbl106LMS020F010.Location = New System.Drawing.Point(6, 25)
        Me.lbl106LMS020F010.Name = "lbl106LMS020F010"
        Me.lbl106LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl106LMS020F010.TabIndex = 0
        Me.lbl106LMS020F010.Text = "項目名/略称"
        '
        'grp038LMS020F010
        '
        Me.grp038LMS020F010.Controls.Add(Me.txt042LMS020F010)
        Me.grp038LMS020F010.Controls.Add(Me.txt040LMS020F010)
        Me.grp038LMS020F010.Controls.Add(Me.lbl041LMS020F010)
        Me.grp038LMS020F010.Controls.Add(Me.lbl039LMS020F010)
        Me.grp038LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp038LMS020F010.Location = New System.Drawing.Point(337, 204)
        Me.grp038LMS020F010.Name = "grp038LMS020F010"
        Me.grp038LMS020F010.Size = New System.Drawing.Size(309, 69)
        Me.grp038LMS020F010.TabIndex = 8
        Me.grp038LMS020F010.TabStop = False
        Me.grp038LMS020F010.Text = "項目３(コンボ１)"
        '
        'txt042LMS020F010
        '
        Me.txt042LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt042LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt042LMS020F010.MaxLength = 3
        Me.txt042LMS020F010.Name = "txt042LMS020F010"
        Me.txt042LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt042LMS020F010.TabIndex = 24
        '
        'txt040LMS020F010
        '
        Me.txt040LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt040LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt040LMS020F010.MaxLength = 5
        Me.txt040LMS020F010.Name = "txt040LMS020F010"
        Me.txt040LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt040LMS020F010.TabIndex = 23
        '
        'lbl041LMS020F010
        '
        Me.lbl041LMS020F010.AutoSize = True
        Me.lbl041LMS020F010.Location = New System.Drawing.Point(199, 32)
        Me.lbl041LMS020F010.Name = "lbl041LMS020F010"
        Me.lbl041LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl041LMS020F010.TabIndex = 36
        Me.lbl041LMS020F010.Text = "/"
        '
        'lbl039LMS020F010
        '
        Me.lbl039LMS020F010.AutoSize = True
        Me.lbl039LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl039LMS020F010.Name = "lbl039LMS020F010"
        Me.lbl039LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl039LMS020F010.TabIndex = 0
        Me.lbl039LMS020F010.Text = "項目名/略称"
        '
        'grp050LMS020F010
        '
        Me.grp050LMS020F010.Controls.Add(Me.txt054LMS020F010)
        Me.grp050LMS020F010.Controls.Add(Me.txt052LMS020F010)
        Me.grp050LMS020F010.Controls.Add(Me.lbl053LMS020F010)
        Me.grp050LMS020F010.Controls.Add(Me.lbl051LMS020F010)
        Me.grp050LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp050LMS020F010.Location = New System.Drawing.Point(337, 277)
        Me.grp050LMS020F010.Name = "grp050LMS020F010"
        Me.grp050LMS020F010.Size = New System.Drawing.Size(309, 69)
        Me.grp050LMS020F010.TabIndex = 9
        Me.grp050LMS020F010.TabStop = False
        Me.grp050LMS020F010.Text = "項目４(コンボ２)"
        '
        'txt054LMS020F010
        '
        Me.txt054LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt054LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt054LMS020F010.MaxLength = 3
        Me.txt054LMS020F010.Name = "txt054LMS020F010"
        Me.txt054LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt054LMS020F010.TabIndex = 26
        '
        'txt052LMS020F010
        '
        Me.txt052LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt052LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt052LMS020F010.MaxLength = 5
        Me.txt052LMS020F010.Name = "txt052LMS020F010"
        Me.txt052LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt052LMS020F010.TabIndex = 25
        '
        'lbl053LMS020F010
        '
        Me.lbl053LMS020F010.AutoSize = True
        Me.lbl053LMS020F010.Location = New System.Drawing.Point(199, 32)
        Me.lbl053LMS020F010.Name = "lbl053LMS020F010"
        Me.lbl053LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl053LMS020F010.TabIndex = 0
        Me.lbl053LMS020F010.Text = "/"
        '
        'lbl051LMS020F010
        '
        Me.lbl051LMS020F010.AutoSize = True
        Me.lbl051LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl051LMS020F010.Name = "lbl051LMS020F010"
        Me.lbl051LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl051LMS020F010.TabIndex = 0
        Me.lbl051LMS020F010.Text = "項目名/略称"
        '
        'grp062LMS020F010
        '
        Me.grp062LMS020F010.Controls.Add(Me.txt066LMS020F010)
        Me.grp062LMS020F010.Controls.Add(Me.txt064LMS020F010)
        Me.grp062LMS020F010.Controls.Add(Me.lbl065LMS020F010)
        Me.grp062LMS020F010.Controls.Add(Me.lbl063LMS020F010)
        Me.grp062LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp062LMS020F010.Location = New System.Drawing.Point(337, 347)
        Me.grp062LMS020F010.Name = "grp062LMS020F010"
        Me.grp062LMS020F010.Size = New System.Drawing.Size(309, 56)
        Me.grp062LMS020F010.TabIndex = 10
        Me.grp062LMS020F010.TabStop = False
        Me.grp062LMS020F010.Text = "項目５(テキスト１)"
        '
        'txt066LMS020F010
        '
        Me.txt066LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt066LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt066LMS020F010.MaxLength = 3
        Me.txt066LMS020F010.Name = "txt066LMS020F010"
        Me.txt066LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt066LMS020F010.TabIndex = 28
        '
        'txt064LMS020F010
        '
        Me.txt064LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt064LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt064LMS020F010.MaxLength = 5
        Me.txt064LMS020F010.Name = "txt064LMS020F010"
        Me.txt064LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt064LMS020F010.TabIndex = 27
        '
        'lbl065LMS020F010
        '
        Me.lbl065LMS020F010.AutoSize = True
        Me.lbl065LMS020F010.Location = New System.Drawing.Point(199, 32)
        Me.lbl065LMS020F010.Name = "lbl065LMS020F010"
        Me.lbl065LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl065LMS020F010.TabIndex = 0
        Me.lbl065LMS020F010.Text = "/"
        '
        'grp074LMS020F010
        '
        Me.grp074LMS020F010.Controls.Add(Me.txt078LMS020F010)
        Me.grp074LMS020F010.Controls.Add(Me.txt076LMS020F010)
        Me.grp074LMS020F010.Controls.Add(Me.lbl077LMS020F010)
        Me.grp074LMS020F010.Controls.Add(Me.lbl075LMS020F010)
        Me.grp074LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp074LMS020F010.Location = New System.Drawing.Point(337, 411)
        Me.grp074LMS020F010.Name = "grp074LMS020F010"
        Me.grp074LMS020F010.Size = New System.Drawing.Size(309, 56)
        Me.grp074LMS020F010.TabIndex = 11
        Me.grp074LMS020F010.TabStop = False
        Me.grp074LMS020F010.Text = "項目６(テキスト２)"
        '
        'txt078LMS020F010
        '
        Me.txt078LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt078LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt078LMS020F010.MaxLength = 3
        Me.txt078LMS020F010.Name = "txt078LMS020F010"
        Me.txt078LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt078LMS020F010.TabIndex = 30
        '
        'txt076LMS020F010
        '
        Me.txt076LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt076LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt076LMS020F010.MaxLength = 5
        Me.txt076LMS020F010.Name = "txt076LMS020F010"
        Me.txt076LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt076LMS020F010.TabIndex = 29
        '
        'lbl077LMS020F010
        '
        Me.lbl077LMS020F010.AutoSize = True
        Me.lbl077LMS020F010.Location = New System.Drawing.Point(199, 32)
        Me.lbl077LMS020F010.Name = "lbl077LMS020F010"
        Me.lbl077LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl077LMS020F010.TabIndex = 0
        Me.lbl077LMS020F010.Text = "/"
        '
        'grp043LMS020F010
        '
        Me.grp043LMS020F010.Controls.Add(Me.txt049LMS020F010)
        Me.grp043LMS020F010.Controls.Add(Me.txt045LMS020F010)
        Me.grp043LMS020F010.Controls.Add(Me.lbl046LMS020F010)
        Me.grp043LMS020F010.Controls.Add(Me.lbl044LMS020F010)
        Me.grp043LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp043LMS020F010.Location = New System.Drawing.Point(650, 204)
        Me.grp043LMS020F010.Name = "grp043LMS020F010"
        Me.grp043LMS020F010.Size = New System.Drawing.Size(320, 69)
        Me.grp043LMS020F010.TabIndex = 12
        Me.grp043LMS020F010.TabStop = False
        Me.grp043LMS020F010.Text = "項目７(チェック１)"
        '
        'txt049LMS020F010
        '
        Me.txt049LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt049LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt049LMS020F010.MaxLength = 1
        Me.txt049LMS020F010.Name = "txt049LMS020F010"
        Me.txt049LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt049LMS020F010.TabIndex = 32
        '
        'txt045LMS020F010
        '
        Me.txt045LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt045LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt045LMS020F010.MaxLength = 5
        Me.txt045LMS020F010.Name = "txt045LMS020F010"
        Me.txt045LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt045LMS020F010.TabIndex = 31
        '
        'lbl046LMS020F010
        '
        Me.lbl046LMS020F010.AutoSize = True
        Me.lbl046LMS020F010.Location = New System.Drawing.Point(199, 33)
        Me.lbl046LMS020F010.Name = "lbl046LMS020F010"
        Me.lbl046LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl046LMS020F010.TabIndex = 0
        Me.lbl046LMS020F010.Text = "/"
        '
        'lbl044LMS020F010
        '
        Me.lbl044LMS020F010.AutoSize = True
        Me.lbl044LMS020F010.Location = New System.Drawing.Point(6, 33)
        Me.lbl044LMS020F010.Name = "lbl044LMS020F010"
        Me.lbl044LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl044LMS020F010.TabIndex = 0
        Me.lbl044LMS020F010.Text = "項目名/略称"
        '
        'grp067LMS020F010
        '
        Me.grp067LMS020F010.Controls.Add(Me.txt073LMS020F010)
        Me.grp067LMS020F010.Controls.Add(Me.txt069LMS020F010)
        Me.grp067LMS020F010.Controls.Add(Me.lbl070LMS020F010)
        Me.grp067LMS020F010.Controls.Add(Me.lbl068LMS020F010)
        Me.grp067LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp067LMS020F010.Location = New System.Drawing.Point(650, 277)
        Me.grp067LMS020F010.Name = "grp067LMS020F010"
        Me.grp067LMS020F010.Size = New System.Drawing.Size(320, 69)
        Me.grp067LMS020F010.TabIndex = 13
        Me.grp067LMS020F010.TabStop = False
        Me.grp067LMS020F010.Text = "項目８(チェック２)"
        '
        'txt073LMS020F010
        '
        Me.txt073LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt073LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt073LMS020F010.MaxLength = 1
        Me.txt073LMS020F010.Name = "txt073LMS020F010"
        Me.txt073LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt073LMS020F010.TabIndex = 34
        '
        'txt069LMS020F010
        '
        Me.txt069LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt069LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt069LMS020F010.MaxLength = 5
        Me.txt069LMS020F010.Name = "txt069LMS020F010"
        Me.txt069LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt069LMS020F010.TabIndex = 33
        '
        'lbl070LMS020F010
        '
        Me.lbl070LMS020F010.AutoSize = True
        Me.lbl070LMS020F010.Location = New System.Drawing.Point(199, 33)
        Me.lbl070LMS020F010.Name = "lbl070LMS020F010"
        Me.lbl070LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl070LMS020F010.TabIndex = 0
        Me.lbl070LMS020F010.Text = "/"
        '
        'grp079LMS020F010
        '
        Me.grp079LMS020F010.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.grp079LMS020F010.Controls.Add(Me.txt085LMS020F010)
        Me.grp079LMS020F010.Controls.Add(Me.txt081LMS020F010)
        Me.grp079LMS020F010.Controls.Add(Me.lbl082LMS020F010)
        Me.grp079LMS020F010.Controls.Add(Me.lbl080LMS020F010)
        Me.grp079LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp079LMS020F010.Location = New System.Drawing.Point(650, 347)
        Me.grp079LMS020F010.Name = "grp079LMS020F010"
        Me.grp079LMS020F010.Size = New System.Drawing.Size(320, 56)
        Me.grp079LMS020F010.TabIndex = 14
        Me.grp079LMS020F010.TabStop = False
        Me.grp079LMS020F010.Text = "項目９(チェック３)"
        '
        'txt085LMS020F010
        '
        Me.txt085LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt085LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt085LMS020F010.MaxLength = 1
        Me.txt085LMS020F010.Name = "txt085LMS020F010"
        Me.txt085LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt085LMS020F010.TabIndex = 36
        '
        'txt081LMS020F010
        '
        Me.txt081LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt081LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt081LMS020F010.MaxLength = 5
        Me.txt081LMS020F010.Name = "txt081LMS020F010"
        Me.txt081LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt081LMS020F010.TabIndex = 35
        '
        'lbl082LMS020F010
        '
        Me.lbl082LMS020F010.AutoSize = True
        Me.lbl082LMS020F010.Location = New System.Drawing.Point(199, 33)
        Me.lbl082LMS020F010.Name = "lbl082LMS020F010"
        Me.lbl082LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl082LMS020F010.TabIndex = 0
        Me.lbl082LMS020F010.Text = "/"
        '
        'grp086LMS020F010
        '
        Me.grp086LMS020F010.Controls.Add(Me.txt092LMS020F010)
        Me.grp086LMS020F010.Controls.Add(Me.txt088LMS020F010)
        Me.grp086LMS020F010.Controls.Add(Me.lbl089LMS020F010)
        Me.grp086LMS020F010.Controls.Add(Me.lbl087LMS020F010)
        Me.grp086LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp086LMS020F010.Location = New System.Drawing.Point(650, 412)
        Me.grp086LMS020F010.Name = "grp086LMS020F010"
        Me.grp086LMS020F010.Size = New System.Drawing.Size(320, 56)
        Me.grp086LMS020F010.TabIndex = 15
        Me.grp086LMS020F010.TabStop = False
        Me.grp086LMS020F010.Text = "項目１０(チェック４)"
        '
        'txt092LMS020F010
        '
        Me.txt092LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt092LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt092LMS020F010.MaxLength = 1
        Me.txt092LMS020F010.Name = "txt092LMS020F010"
        Me.txt092LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt092LMS020F010.TabIndex = 38
        '
        'txt088LMS020F010
        '
        Me.txt088LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt088LMS020F010.Location = New System.Drawing.Point(107, 29)
        Me.txt088LMS020F010.MaxLength = 5
        Me.txt088LMS020F010.Name = "txt088LMS020F010"
        Me.txt088LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt088LMS020F010.TabIndex = 37
        '
        'lbl089LMS020F010
        '
        Me.lbl089LMS020F010.AutoSize = True
        Me.lbl089LMS020F010.Location = New System.Drawing.Point(199, 33)
        Me.lbl089LMS020F010.Name = "lbl089LMS020F010"
        Me.lbl089LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl089LMS020F010.TabIndex = 0
        Me.lbl089LMS020F010.Text = "/"
        '
        'pnl001LMS020F010
        '
        Me.pnl001LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl001LMS020F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl001LMS020F010.Controls.Add(Me.grp002LMS020F010)
        Me.pnl001LMS020F010.Controls.Add(Me.grp009LMS020F010)
        Me.pnl001LMS020F010.Controls.Add(Me.grp018LMS020F010)
        Me.pnl001LMS020F010.Location = New System.Drawing.Point(3, 66)
        Me.pnl001LMS020F010.Name = "pnl001LMS020F010"
        Me.pnl001LMS020F010.Size = New System.Drawing.Size(972, 132)
        Me.pnl001LMS020F010.TabIndex = 2
        Me.pnl001LMS020F010.TabStop = True
        '
        'grp097LMS020F010
        '
        Me.grp097LMS020F010.Controls.Add(lbl100LMS020F010)
        Me.grp097LMS020F010.Controls.Add(Me.lbl098LMS020F010)
        Me.grp097LMS020F010.Controls.Add(Me.cmb099LMS020F010)
        Me.grp097LMS020F010.Location = New System.Drawing.Point(979, 369)
        Me.grp097LMS020F010.Name = "grp097LMS020F010"
        Me.grp097LMS020F010.Size = New System.Drawing.Size(280, 98)
        Me.grp097LMS020F010.TabIndex = 91
        Me.grp097LMS020F010.TabStop = False
        '
        'grp111LMS020F010
        '
        Me.grp111LMS020F010.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.grp111LMS020F010.Controls.Add(Me.chk112LMS020F010)
        Me.grp111LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp111LMS020F010.Location = New System.Drawing.Point(8, 347)
        Me.grp111LMS020F010.Name = "grp111LMS020F010"
        Me.grp111LMS020F010.Size = New System.Drawing.Size(326, 56)
        Me.grp111LMS020F010.TabIndex = 7
        Me.grp111LMS020F010.TabStop = False
        Me.grp111LMS020F010.Text = "医師"
        '
        'chk112LMS020F010
        '
        Me.chk112LMS020F010.Location = New System.Drawing.Point(107, 31)
        Me.chk112LMS020F010.Name = "chk112LMS020F010"
        Me.chk112LMS020F010.Size = New System.Drawing.Size(160, 18)
        Me.chk112LMS020F010.TabIndex = 22
        Me.chk112LMS020F010.Text = "使用しない"
        Me.chk112LMS020F010.UseVisualStyleBackColor = True
        '
        'grp113LMS020F010
        '
        Me.grp113LMS020F010.Controls.Add(Me.txt117LMS020F010)
        Me.grp113LMS020F010.Controls.Add(Me.txt115LMS020F010)
        Me.grp113LMS020F010.Controls.Add(Me.lbl116LMS020F010)
        Me.grp113LMS020F010.Controls.Add(Me.lbl114LMS020F010)
        Me.grp113LMS020F010.ForeColor = System.Drawing.Color.Black
        Me.grp113LMS020F010.Location = New System.Drawing.Point(8, 410)
        Me.grp113LMS020F010.Name = "grp113LMS020F010"
        Me.grp113LMS020F010.Size = New System.Drawing.Size(326, 56)
        Me.grp113LMS020F010.TabIndex = 16
        Me.grp113LMS020F010.TabStop = False
        Me.grp113LMS020F010.Text = "項目１１(テキスト３)"
        '
        'txt117LMS020F010
        '
        Me.txt117LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt117LMS020F010.Location = New System.Drawing.Point(215, 29)
        Me.txt117LMS020F010.MaxLength = 3
        Me.txt117LMS020F010.Name = "txt117LMS020F010"
        Me.txt117LMS020F010.Size = New System.Drawing.Size(57, 22)
        Me.txt117LMS020F010.TabIndex = 40
        '
        'txt115LMS020F010
        '
        Me.txt115LMS020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt115LMS020F010.Location = New System.Drawing.Point(108, 29)
        Me.txt115LMS020F010.MaxLength = 5
        Me.txt115LMS020F010.Name = "txt115LMS020F010"
        Me.txt115LMS020F010.Size = New System.Drawing.Size(91, 22)
        Me.txt115LMS020F010.TabIndex = 39
        '
        'lbl116LMS020F010
        '
        Me.lbl116LMS020F010.AutoSize = True
        Me.lbl116LMS020F010.Location = New System.Drawing.Point(199, 33)
        Me.lbl116LMS020F010.Name = "lbl116LMS020F010"
        Me.lbl116LMS020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl116LMS020F010.TabIndex = 39
        Me.lbl116LMS020F010.Text = "/"
        '
        'lbl114LMS020F010
        '
        Me.lbl114LMS020F010.AutoSize = True
        Me.lbl114LMS020F010.Location = New System.Drawing.Point(6, 32)
        Me.lbl114LMS020F010.Name = "lbl114LMS020F010"
        Me.lbl114LMS020F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl114LMS020F010.TabIndex = 0
        Me.lbl114LMS020F010.Text = "項目名/略称"
        '
        'num096LMS020F010
        '
        Me.num096LMS020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num096LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num096LMS020F010.Location = New System.Drawing.Point(1088, 341)
        Me.num096LMS020F010.Maximum = "999"
        Me.num096LMS020F010.MaxLength = 3
        Me.num096LMS020F010.Minimum = "0"
        Me.num096LMS020F010.Name = "num096LMS020F010"
        Me.num096LMS020F010.Size = New System.Drawing.Size(35, 22)
        Me.num096LMS020F010.TabIndex = 41
        Me.num096LMS020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl118LMS020F010
        '
        Me.lbl118LMS020F010.AutoSize = True
        Me.lbl118LMS020F010.Location = New System.Drawing.Point(14, 42)
        Me.lbl118LMS020F010.Name = "lbl118LMS020F010"
        Me.lbl118LMS020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl118LMS020F010.TabIndex = 0
        Me.lbl118LMS020F010.Text = "複写元"
        '
        'cmb119LMS020F010
        '
        Me.cmb119LMS020F010.ColWidths = New String() {"3", "20"}
        Me.cmb119LMS020F010.DisplayMemberEx = Nothing
        Me.cmb119LMS020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb119LMS020F010.DropDownWidth = 196
        Me.cmb119LMS020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb119LMS020F010.LinkControl = "lbl120LMS020F010"
        Me.cmb119LMS020F010.Location = New System.Drawing.Point(70, 38)
        Me.cmb119LMS020F010.MaxLength = 3
        Me.cmb119LMS020F010.Name = "cmb119LMS020F010"
        Me.cmb119LMS020F010.Size = New System.Drawing.Size(49, 23)
        Me.cmb119LMS020F010.TabIndex = 1
        '
        'lbl120LMS020F010
        '
        Me.lbl120LMS020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl120LMS020F010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl120LMS020F010.Location = New System.Drawing.Point(122, 39)
        Me.lbl120LMS020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl120LMS020F010.Name = "lbl120LMS020F010"
        Me.lbl120LMS020F010.Size = New System.Drawing.Size(168, 21)
        Me.lbl120LMS020F010.TabIndex = 0
        Me.lbl120LMS020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LMS020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1270, 692)
        Me.Controls.Add(Me.dgv101LMS020F010)
        Me.Controls.Add(Me.pnl001LMS020F010)
        Me.Controls.Add(Me.num096LMS020F010)
        Me.Controls.Add(Me.grp027LMS020F010)
        Me.Controls.Add(Me.grp097LMS020F010)
        Me.Controls.Add(Me.grp050LMS020F010)
        Me.Controls.Add(Me.grp031LMS020F010)
        Me.Controls.Add(Me.grp086LMS020F010)
        Me.Controls.Add(Me.lbl094LMS020F010)
        Me.Controls.Add(Me.grp113LMS020F010)
        Me.Controls.Add(Me.lbl120LMS020F010)
        Me.Controls.Add(Me.grp043LMS020F010)
        Me.Controls.Add(Me.lbl095LMS020F010)
        Me.Controls.Add(Me.grp055LMS020F010)
        Me.Controls.Add(Me.grp111LMS020F010)
        Me.Controls.Add(Me.cmb119LMS020F010)
        Me.Controls.Add(Me.btn093LMS020F010)
        Me.Controls.Add(Me.grp067LMS020F010)
        Me.Controls.Add(Me.lbl118LMS020F010)
        Me.Controls.Add(Me.grp062LMS020F010)
        Me.Controls.Add(Me.grp074LMS020F010)
        Me.Controls.Add(Me.grp079LMS020F010)
        Me.Controls.Add(Me.grp038LMS020F010)
        Me.Name = "LMS020F010"
        Me.Text = "管理物"
        Me.Title = "管 理 物"
        Me.Controls.SetChildIndex(Me.grp038LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp079LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp074LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp062LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl118LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp067LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.btn093LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.cmb119LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp111LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp055LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl095LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp043LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl120LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp113LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl094LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp086LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp031LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp050LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp097LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.grp027LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.num096LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001LMS020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001LMS000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv101LMS020F010, 0)
        CType(Me.pct003LMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001LMS000F010.ResumeLayout(False)
        Me.pnl001LMS000F010.PerformLayout()
        CType(Me.dgv101LMS020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp002LMS020F010.ResumeLayout(False)
        Me.grp002LMS020F010.PerformLayout()
        Me.grp009LMS020F010.ResumeLayout(False)
        Me.grp009LMS020F010.PerformLayout()
        Me.grp018LMS020F010.ResumeLayout(False)
        Me.grp018LMS020F010.PerformLayout()
        Me.grp031LMS020F010.ResumeLayout(False)
        Me.grp031LMS020F010.PerformLayout()
        Me.grp055LMS020F010.ResumeLayout(False)
        Me.grp055LMS020F010.PerformLayout()
        Me.grp027LMS020F010.ResumeLayout(False)
        Me.grp027LMS020F010.PerformLayout()
        Me.grp038LMS020F010.ResumeLayout(False)
        Me.grp038LMS020F010.PerformLayout()
        Me.grp050LMS020F010.ResumeLayout(False)
        Me.grp050LMS020F010.PerformLayout()
        Me.grp062LMS020F010.ResumeLayout(False)
        Me.grp062LMS020F010.PerformLayout()
        Me.grp074LMS020F010.ResumeLayout(False)
        Me.grp074LMS020F010.PerformLayout()
        Me.grp043LMS020F010.ResumeLayout(False)
        Me.grp043LMS020F010.PerformLayout()
        Me.grp067LMS020F010.ResumeLayout(False)
        Me.grp067LMS020F010.PerformLayout()
        Me.grp079LMS020F010.ResumeLayout(False)
        Me.grp079LMS020F010.PerformLayout()
        Me.grp086LMS020F010.ResumeLayout(False)
        Me.grp086LMS020F010.PerformLayout()
        Me.pnl001LMS020F010.ResumeLayout(False)
        Me.grp097LMS020F010.ResumeLayout(False)
        Me.grp097LMS020F010.PerformLayout()
        Me.grp111LMS020F010.ResumeLayout(False)
        Me.grp113LMS020F010.ResumeLayout(False)
        Me.grp113LMS020F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
