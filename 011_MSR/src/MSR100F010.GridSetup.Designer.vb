Partial Class MSR100F010
    Inherits MSR.MSR000F020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dgv001MSR100F010_DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim tmsDataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR100F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR100F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR100F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cg3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c41001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c42001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c43001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c44001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c45001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c46001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c47001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c48001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c49001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c50001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c51001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c52001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c53001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c54001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c55001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c56001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c57001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c58001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c59001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c60001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c61001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c62001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c63001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c64001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c65001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c66001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c67001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c68001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c69001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c70001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c71001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c72001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c73001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c74001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c75001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c76001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c77001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c78001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c79001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c80001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c81001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c82001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c83001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c84001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c85001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c86001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c87001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c88001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c89001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c90001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c91001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c92001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c93001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c94001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c95001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c96001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c97001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c98001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c99001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca4001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca5001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca6001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca7001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca8001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca9001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb4001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb5001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb6001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb7001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb8001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb9001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc4001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc5001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc6001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc7001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc8001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc9001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd4001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd5001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd6001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd7001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd8001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd9001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce4001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce5001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce6001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce7001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce8001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ce9001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf3001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf4001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf5001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf6001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf7001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf8001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cf9001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cg0001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cg1001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cg2001MSR100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR100F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(880, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(610, 8)
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(700, 8)
        Me.btn007MSR000F020.Visible = True
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(790, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(970, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(433, 35)
        Me.lbl002MSR000F020.Text = "補 足 項 目 １ 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1060, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(886, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(779, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(915, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(1023, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(457, 2)
        '
        'dgv001MSR100F010
        '
        Me.dgv001MSR100F010.AllowUserToAddRows = False
        Me.dgv001MSR100F010.AllowUserToDeleteRows = False
        Me.dgv001MSR100F010.AllowUserToResizeRows = False
        dgv001MSR100F010_DefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dgv001MSR100F010_DefaultCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dgv001MSR100F010_DefaultCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dgv001MSR100F010_DefaultCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dgv001MSR100F010_DefaultCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgv001MSR100F010_DefaultCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgv001MSR100F010_DefaultCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR100F010.ColumnHeadersDefaultCellStyle = dgv001MSR100F010_DefaultCellStyle1
        Me.dgv001MSR100F010.ColumnHeadersHeight = 21
        Me.dgv001MSR100F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR100F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR100F010, Me.c02001MSR100F010, Me.c03001MSR100F010, Me.c04001MSR100F010, Me.c05001MSR100F010, Me.cg3001MSR100F010, Me.c06001MSR100F010, Me.c07001MSR100F010, Me.c08001MSR100F010, Me.c09001MSR100F010, Me.c10001MSR100F010, Me.c11001MSR100F010, Me.c12001MSR100F010, Me.c13001MSR100F010, Me.c14001MSR100F010, Me.c15001MSR100F010, Me.c16001MSR100F010, Me.c17001MSR100F010, Me.c18001MSR100F010, Me.c19001MSR100F010, Me.c20001MSR100F010, Me.c21001MSR100F010, Me.c22001MSR100F010, Me.c23001MSR100F010, Me.c24001MSR100F010, Me.c25001MSR100F010, Me.c26001MSR100F010, Me.c27001MSR100F010, Me.c28001MSR100F010, Me.c29001MSR100F010, Me.c30001MSR100F010, Me.c31001MSR100F010, Me.c32001MSR100F010, Me.c33001MSR100F010, Me.c34001MSR100F010, Me.c35001MSR100F010, Me.c36001MSR100F010, Me.c37001MSR100F010, Me.c38001MSR100F010, Me.c39001MSR100F010, Me.c40001MSR100F010, Me.c41001MSR100F010, Me.c42001MSR100F010, Me.c43001MSR100F010, Me.c44001MSR100F010, Me.c45001MSR100F010, Me.c46001MSR100F010, Me.c47001MSR100F010, Me.c48001MSR100F010, Me.c49001MSR100F010, Me.c50001MSR100F010, Me.c51001MSR100F010, Me.c52001MSR100F010, Me.c53001MSR100F010, Me.c54001MSR100F010, Me.c55001MSR100F010, Me.c56001MSR100F010, Me.c57001MSR100F010, Me.c58001MSR100F010, Me.c59001MSR100F010, Me.c60001MSR100F010, Me.c61001MSR100F010, Me.c62001MSR100F010, Me.c63001MSR100F010, Me.c64001MSR100F010, Me.c65001MSR100F010, Me.c66001MSR100F010, Me.c67001MSR100F010, Me.c68001MSR100F010, Me.c69001MSR100F010, Me.c70001MSR100F010, Me.c71001MSR100F010, Me.c72001MSR100F010, Me.c73001MSR100F010, Me.c74001MSR100F010, Me.c75001MSR100F010, Me.c76001MSR100F010, Me.c77001MSR100F010, Me.c78001MSR100F010, Me.c79001MSR100F010, Me.c80001MSR100F010, Me.c81001MSR100F010, Me.c82001MSR100F010, Me.c83001MSR100F010, Me.c84001MSR100F010, Me.c85001MSR100F010, Me.c86001MSR100F010, Me.c87001MSR100F010, Me.c88001MSR100F010, Me.c89001MSR100F010, Me.c90001MSR100F010, Me.c91001MSR100F010, Me.c92001MSR100F010, Me.c93001MSR100F010, Me.c94001MSR100F010, Me.c95001MSR100F010, Me.c96001MSR100F010, Me.c97001MSR100F010, Me.c98001MSR100F010, Me.c99001MSR100F010, Me.ca0001MSR100F010, Me.ca1001MSR100F010, Me.ca2001MSR100F010, Me.ca3001MSR100F010, Me.ca4001MSR100F010, Me.ca5001MSR100F010, Me.ca6001MSR100F010, Me.ca7001MSR100F010, Me.ca8001MSR100F010, Me.ca9001MSR100F010, Me.cb0001MSR100F010, Me.cb1001MSR100F010, Me.cb2001MSR100F010, Me.cb3001MSR100F010, Me.cb4001MSR100F010, Me.cb5001MSR100F010, Me.cb6001MSR100F010, Me.cb7001MSR100F010, Me.cb8001MSR100F010, Me.cb9001MSR100F010, Me.cc0001MSR100F010, Me.cc1001MSR100F010, Me.cc2001MSR100F010, Me.cc3001MSR100F010, Me.cc4001MSR100F010, Me.cc5001MSR100F010, Me.cc6001MSR100F010, Me.cc7001MSR100F010, Me.cc8001MSR100F010, Me.cc9001MSR100F010, Me.cd0001MSR100F010, Me.cd1001MSR100F010, Me.cd2001MSR100F010, Me.cd3001MSR100F010, Me.cd4001MSR100F010, Me.cd5001MSR100F010, Me.cd6001MSR100F010, Me.cd7001MSR100F010, Me.cd8001MSR100F010, Me.cd9001MSR100F010, Me.ce0001MSR100F010, Me.ce1001MSR100F010, Me.ce2001MSR100F010, Me.ce3001MSR100F010, Me.ce4001MSR100F010, Me.ce5001MSR100F010, Me.ce6001MSR100F010, Me.ce7001MSR100F010, Me.ce8001MSR100F010, Me.ce9001MSR100F010, Me.cf0001MSR100F010, Me.cf1001MSR100F010, Me.cf2001MSR100F010, Me.cf3001MSR100F010, Me.cf4001MSR100F010, Me.cf5001MSR100F010, Me.cf6001MSR100F010, Me.cf7001MSR100F010, Me.cf8001MSR100F010, Me.cf9001MSR100F010, Me.cg0001MSR100F010, Me.cg1001MSR100F010, Me.cg2001MSR100F010})
        Me.dgv001MSR100F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR100F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR100F010.MultiSelect = False
        Me.dgv001MSR100F010.Name = "dgv001MSR100F010"
        tmsDataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        tmsDataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        tmsDataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        tmsDataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        tmsDataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        tmsDataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        tmsDataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR100F010.RowHeadersDefaultCellStyle = tmsDataGridViewCellStyle7
        Me.dgv001MSR100F010.RowHeadersVisible = False
        tmsDataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        tmsDataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        tmsDataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR100F010.RowsDefaultCellStyle = tmsDataGridViewCellStyle8
        Me.dgv001MSR100F010.RowTemplate.Height = 21
        Me.dgv001MSR100F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR100F010.Size = New System.Drawing.Size(1060, 573)
        Me.dgv001MSR100F010.TabIndex = 2
        '
        'c01001MSR100F010
        '
        Me.c01001MSR100F010.DataPropertyName = "SELECTED"
        Me.c01001MSR100F010.FalseValue = "0"
        Me.c01001MSR100F010.Frozen = True
        Me.c01001MSR100F010.HeaderText = ""
        Me.c01001MSR100F010.Name = "c01001MSR100F010"
        Me.c01001MSR100F010.TrueValue = "1"
        Me.c01001MSR100F010.Width = 25
        '
        'c02001MSR100F010
        '
        Me.c02001MSR100F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR100F010.Frozen = True
        Me.c02001MSR100F010.HeaderText = "患者番号"
        Me.c02001MSR100F010.Name = "c02001MSR100F010"
        Me.c02001MSR100F010.ReadOnly = True
        Me.c02001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR100F010.ToolTipText = "患者番号"
        Me.c02001MSR100F010.Width = 95
        '
        'c03001MSR100F010
        '
        Me.c03001MSR100F010.DataPropertyName = "HSP_HISTORY_NO"
        tmsDataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        tmsDataGridViewCellStyle1.Format = "N0"
        tmsDataGridViewCellStyle1.NullValue = Nothing
        Me.c03001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle1
        Me.c03001MSR100F010.HeaderText = "入番"
        Me.c03001MSR100F010.Name = "c03001MSR100F010"
        Me.c03001MSR100F010.ReadOnly = True
        Me.c03001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR100F010.ToolTipText = "入番"
        Me.c03001MSR100F010.Width = 50
        '
        'c04001MSR100F010
        '
        Me.c04001MSR100F010.DataPropertyName = "CH_NO"
        tmsDataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        tmsDataGridViewCellStyle2.Format = "N0"
        Me.c04001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle2
        Me.c04001MSR100F010.HeaderText = "科番"
        Me.c04001MSR100F010.Name = "c04001MSR100F010"
        Me.c04001MSR100F010.ReadOnly = True
        Me.c04001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR100F010.ToolTipText = "科番"
        Me.c04001MSR100F010.Width = 50
        '
        'c05001MSR100F010
        '
        Me.c05001MSR100F010.DataPropertyName = "PATIENT_NM"
        tmsDataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle3
        Me.c05001MSR100F010.HeaderText = "氏名"
        Me.c05001MSR100F010.Name = "c05001MSR100F010"
        Me.c05001MSR100F010.ReadOnly = True
        Me.c05001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR100F010.ToolTipText = "氏名"
        Me.c05001MSR100F010.Width = 145
        '
        'cg3001MSR100F010
        '
        Me.cg3001MSR100F010.DataPropertyName = "PATIENT_KNM"
        tmsDataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cg3001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle4
        Me.cg3001MSR100F010.HeaderText = "カナ"
        Me.cg3001MSR100F010.Name = "cg3001MSR100F010"
        Me.cg3001MSR100F010.ReadOnly = True
        Me.cg3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cg3001MSR100F010.ToolTipText = "氏名カナ"
        Me.cg3001MSR100F010.Visible = False
        Me.cg3001MSR100F010.Width = 145
        '
        'c06001MSR100F010
        '
        Me.c06001MSR100F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR100F010.HeaderText = "性"
        Me.c06001MSR100F010.Name = "c06001MSR100F010"
        Me.c06001MSR100F010.ReadOnly = True
        Me.c06001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR100F010.ToolTipText = "性"
        Me.c06001MSR100F010.Visible = False
        Me.c06001MSR100F010.Width = 30
        '
        'c07001MSR100F010
        '
        Me.c07001MSR100F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR100F010.HeaderText = "生年月日"
        Me.c07001MSR100F010.Name = "c07001MSR100F010"
        Me.c07001MSR100F010.ReadOnly = True
        Me.c07001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR100F010.ToolTipText = "生年月日"
        Me.c07001MSR100F010.Visible = False
        Me.c07001MSR100F010.Width = 95
        '
        'c08001MSR100F010
        '
        Me.c08001MSR100F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR100F010.HeaderText = "初回来院日"
        Me.c08001MSR100F010.Name = "c08001MSR100F010"
        Me.c08001MSR100F010.ReadOnly = True
        Me.c08001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR100F010.ToolTipText = "初回来院日"
        Me.c08001MSR100F010.Visible = False
        Me.c08001MSR100F010.Width = 95
        '
        'c09001MSR100F010
        '
        Me.c09001MSR100F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR100F010.HeaderText = "最終来院日"
        Me.c09001MSR100F010.Name = "c09001MSR100F010"
        Me.c09001MSR100F010.ReadOnly = True
        Me.c09001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR100F010.ToolTipText = "最終来院日"
        Me.c09001MSR100F010.Visible = False
        Me.c09001MSR100F010.Width = 95
        '
        'c10001MSR100F010
        '
        Me.c10001MSR100F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR100F010.HeaderText = "最終退院日"
        Me.c10001MSR100F010.Name = "c10001MSR100F010"
        Me.c10001MSR100F010.ReadOnly = True
        Me.c10001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR100F010.ToolTipText = "最終退院日"
        Me.c10001MSR100F010.Visible = False
        Me.c10001MSR100F010.Width = 95
        '
        'c11001MSR100F010
        '
        Me.c11001MSR100F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR100F010.HeaderText = "診療圏"
        Me.c11001MSR100F010.Name = "c11001MSR100F010"
        Me.c11001MSR100F010.ReadOnly = True
        Me.c11001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR100F010.ToolTipText = "診療圏"
        Me.c11001MSR100F010.Visible = False
        Me.c11001MSR100F010.Width = 65
        '
        'c12001MSR100F010
        '
        Me.c12001MSR100F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c12001MSR100F010.HeaderText = "死亡場所"
        Me.c12001MSR100F010.Name = "c12001MSR100F010"
        Me.c12001MSR100F010.ReadOnly = True
        Me.c12001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR100F010.ToolTipText = "死亡場所"
        Me.c12001MSR100F010.Visible = False
        Me.c12001MSR100F010.Width = 80
        '
        'c13001MSR100F010
        '
        Me.c13001MSR100F010.DataPropertyName = "DEATH_DT"
        Me.c13001MSR100F010.HeaderText = "死亡日"
        Me.c13001MSR100F010.Name = "c13001MSR100F010"
        Me.c13001MSR100F010.ReadOnly = True
        Me.c13001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR100F010.ToolTipText = "死亡日"
        Me.c13001MSR100F010.Visible = False
        Me.c13001MSR100F010.Width = 95
        '
        'c14001MSR100F010
        '
        Me.c14001MSR100F010.DataPropertyName = "DEATH_AGE"
        tmsDataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        tmsDataGridViewCellStyle5.Format = "N0"
        tmsDataGridViewCellStyle5.NullValue = Nothing
        Me.c14001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle5
        Me.c14001MSR100F010.HeaderText = "死年齢"
        Me.c14001MSR100F010.Name = "c14001MSR100F010"
        Me.c14001MSR100F010.ReadOnly = True
        Me.c14001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR100F010.ToolTipText = "死年齢"
        Me.c14001MSR100F010.Visible = False
        Me.c14001MSR100F010.Width = 65
        '
        'c15001MSR100F010
        '
        Me.c15001MSR100F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c15001MSR100F010.HeaderText = "死亡区分"
        Me.c15001MSR100F010.Name = "c15001MSR100F010"
        Me.c15001MSR100F010.ReadOnly = True
        Me.c15001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR100F010.ToolTipText = "死亡区分"
        Me.c15001MSR100F010.Visible = False
        Me.c15001MSR100F010.Width = 80
        '
        'c16001MSR100F010
        '
        Me.c16001MSR100F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c16001MSR100F010.HeaderText = "術後死亡"
        Me.c16001MSR100F010.Name = "c16001MSR100F010"
        Me.c16001MSR100F010.ReadOnly = True
        Me.c16001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR100F010.ToolTipText = "術後死亡"
        Me.c16001MSR100F010.Visible = False
        Me.c16001MSR100F010.Width = 80
        '
        'c17001MSR100F010
        '
        Me.c17001MSR100F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c17001MSR100F010.HeaderText = "剖検"
        Me.c17001MSR100F010.Name = "c17001MSR100F010"
        Me.c17001MSR100F010.ReadOnly = True
        Me.c17001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR100F010.ToolTipText = "剖検"
        Me.c17001MSR100F010.Visible = False
        Me.c17001MSR100F010.Width = 45
        '
        'c18001MSR100F010
        '
        Me.c18001MSR100F010.DataPropertyName = "HSP_DT"
        Me.c18001MSR100F010.HeaderText = "入院日"
        Me.c18001MSR100F010.Name = "c18001MSR100F010"
        Me.c18001MSR100F010.ReadOnly = True
        Me.c18001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR100F010.ToolTipText = "入院日"
        Me.c18001MSR100F010.Visible = False
        Me.c18001MSR100F010.Width = 95
        '
        'c19001MSR100F010
        '
        Me.c19001MSR100F010.DataPropertyName = "OUT_HSP_DT"
        Me.c19001MSR100F010.HeaderText = "退院日"
        Me.c19001MSR100F010.Name = "c19001MSR100F010"
        Me.c19001MSR100F010.ReadOnly = True
        Me.c19001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR100F010.ToolTipText = "退院日"
        Me.c19001MSR100F010.Visible = False
        Me.c19001MSR100F010.Width = 95
        '
        'c20001MSR100F010
        '
        Me.c20001MSR100F010.DataPropertyName = "BYOREKI_NO"
        Me.c20001MSR100F010.HeaderText = "病歴番号"
        Me.c20001MSR100F010.Name = "c20001MSR100F010"
        Me.c20001MSR100F010.ReadOnly = True
        Me.c20001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR100F010.ToolTipText = "病歴番号"
        Me.c20001MSR100F010.Visible = False
        Me.c20001MSR100F010.Width = 95
        '
        'c21001MSR100F010
        '
        Me.c21001MSR100F010.DataPropertyName = "DEPT_RNM"
        Me.c21001MSR100F010.HeaderText = "診療科"
        Me.c21001MSR100F010.Name = "c21001MSR100F010"
        Me.c21001MSR100F010.ReadOnly = True
        Me.c21001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR100F010.ToolTipText = "診療科"
        Me.c21001MSR100F010.Width = 65
        '
        'c22001MSR100F010
        '
        Me.c22001MSR100F010.DataPropertyName = "WARD_RNM"
        Me.c22001MSR100F010.HeaderText = "病棟"
        Me.c22001MSR100F010.Name = "c22001MSR100F010"
        Me.c22001MSR100F010.ReadOnly = True
        Me.c22001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR100F010.ToolTipText = "病棟"
        Me.c22001MSR100F010.Visible = False
        Me.c22001MSR100F010.Width = 65
        '
        'c23001MSR100F010
        '
        Me.c23001MSR100F010.DataPropertyName = "C_STAFF_NM"
        Me.c23001MSR100F010.HeaderText = "医師"
        Me.c23001MSR100F010.Name = "c23001MSR100F010"
        Me.c23001MSR100F010.ReadOnly = True
        Me.c23001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR100F010.ToolTipText = "医師"
        Me.c23001MSR100F010.Visible = False
        Me.c23001MSR100F010.Width = 145
        '
        'c24001MSR100F010
        '
        Me.c24001MSR100F010.DataPropertyName = "START_DT"
        Me.c24001MSR100F010.HeaderText = "開始日"
        Me.c24001MSR100F010.Name = "c24001MSR100F010"
        Me.c24001MSR100F010.ReadOnly = True
        Me.c24001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR100F010.ToolTipText = "開始日"
        Me.c24001MSR100F010.Visible = False
        Me.c24001MSR100F010.Width = 95
        '
        'c25001MSR100F010
        '
        Me.c25001MSR100F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c25001MSR100F010.HeaderText = "始経路"
        Me.c25001MSR100F010.Name = "c25001MSR100F010"
        Me.c25001MSR100F010.ReadOnly = True
        Me.c25001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR100F010.ToolTipText = "始経路"
        Me.c25001MSR100F010.Visible = False
        Me.c25001MSR100F010.Width = 65
        '
        'c26001MSR100F010
        '
        Me.c26001MSR100F010.DataPropertyName = "END_DT"
        Me.c26001MSR100F010.HeaderText = "終了日"
        Me.c26001MSR100F010.Name = "c26001MSR100F010"
        Me.c26001MSR100F010.ReadOnly = True
        Me.c26001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR100F010.ToolTipText = "終了日"
        Me.c26001MSR100F010.Width = 95
        '
        'c27001MSR100F010
        '
        Me.c27001MSR100F010.DataPropertyName = "END_AGE"
        tmsDataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c27001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle6
        Me.c27001MSR100F010.HeaderText = "終年齢"
        Me.c27001MSR100F010.Name = "c27001MSR100F010"
        Me.c27001MSR100F010.ReadOnly = True
        Me.c27001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR100F010.ToolTipText = "終年齢"
        Me.c27001MSR100F010.Width = 65
        '
        'c28001MSR100F010
        '
        Me.c28001MSR100F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c28001MSR100F010.HeaderText = "終経路"
        Me.c28001MSR100F010.Name = "c28001MSR100F010"
        Me.c28001MSR100F010.ReadOnly = True
        Me.c28001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR100F010.ToolTipText = "終経路"
        Me.c28001MSR100F010.Visible = False
        Me.c28001MSR100F010.Width = 65
        '
        'c29001MSR100F010
        '
        Me.c29001MSR100F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c29001MSR100F010.HeaderText = "終転帰"
        Me.c29001MSR100F010.Name = "c29001MSR100F010"
        Me.c29001MSR100F010.ReadOnly = True
        Me.c29001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR100F010.ToolTipText = "終転帰"
        Me.c29001MSR100F010.Visible = False
        Me.c29001MSR100F010.Width = 65
        '
        'c30001MSR100F010
        '
        Me.c30001MSR100F010.DataPropertyName = "HSP_DAYS"
        tmsDataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        tmsDataGridViewCellStyle9.Format = "N0"
        tmsDataGridViewCellStyle9.NullValue = Nothing
        Me.c30001MSR100F010.DefaultCellStyle = tmsDataGridViewCellStyle9
        Me.c30001MSR100F010.HeaderText = "科日数"
        Me.c30001MSR100F010.Name = "c30001MSR100F010"
        Me.c30001MSR100F010.ReadOnly = True
        Me.c30001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR100F010.ToolTipText = "科日数"
        Me.c30001MSR100F010.Visible = False
        Me.c30001MSR100F010.Width = 65
        '
        'c31001MSR100F010
        '
        Me.c31001MSR100F010.DataPropertyName = "ASST_ITM001_NM"
        Me.c31001MSR100F010.HeaderText = "補足項目１"
        Me.c31001MSR100F010.Name = "c31001MSR100F010"
        Me.c31001MSR100F010.ReadOnly = True
        Me.c31001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR100F010.ToolTipText = "補足項目１"
        Me.c31001MSR100F010.Width = 30
        '
        'c32001MSR100F010
        '
        Me.c32001MSR100F010.DataPropertyName = "ASST_ITM002_NM"
        Me.c32001MSR100F010.HeaderText = "補足項目２"
        Me.c32001MSR100F010.Name = "c32001MSR100F010"
        Me.c32001MSR100F010.ReadOnly = True
        Me.c32001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR100F010.ToolTipText = "補足項目２"
        Me.c32001MSR100F010.Width = 30
        '
        'c33001MSR100F010
        '
        Me.c33001MSR100F010.DataPropertyName = "ASST_ITM003_NM"
        Me.c33001MSR100F010.HeaderText = "補足項目３"
        Me.c33001MSR100F010.Name = "c33001MSR100F010"
        Me.c33001MSR100F010.ReadOnly = True
        Me.c33001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR100F010.ToolTipText = "補足項目３"
        Me.c33001MSR100F010.Width = 30
        '
        'c34001MSR100F010
        '
        Me.c34001MSR100F010.DataPropertyName = "ASST_ITM004_NM"
        Me.c34001MSR100F010.HeaderText = "補足項目４"
        Me.c34001MSR100F010.Name = "c34001MSR100F010"
        Me.c34001MSR100F010.ReadOnly = True
        Me.c34001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR100F010.ToolTipText = "補足項目４"
        Me.c34001MSR100F010.Width = 30
        '
        'c35001MSR100F010
        '
        Me.c35001MSR100F010.DataPropertyName = "ASST_ITM005_NM"
        Me.c35001MSR100F010.HeaderText = "補足項目５"
        Me.c35001MSR100F010.Name = "c35001MSR100F010"
        Me.c35001MSR100F010.ReadOnly = True
        Me.c35001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR100F010.ToolTipText = "補足項目５"
        Me.c35001MSR100F010.Width = 30
        '
        'c36001MSR100F010
        '
        Me.c36001MSR100F010.DataPropertyName = "ASST_ITM006_NM"
        Me.c36001MSR100F010.HeaderText = "補足項目６"
        Me.c36001MSR100F010.Name = "c36001MSR100F010"
        Me.c36001MSR100F010.ReadOnly = True
        Me.c36001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR100F010.ToolTipText = "補足項目６"
        Me.c36001MSR100F010.Width = 30
        '
        'c37001MSR100F010
        '
        Me.c37001MSR100F010.DataPropertyName = "ASST_ITM007_NM"
        Me.c37001MSR100F010.HeaderText = "補足項目７"
        Me.c37001MSR100F010.Name = "c37001MSR100F010"
        Me.c37001MSR100F010.ReadOnly = True
        Me.c37001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR100F010.ToolTipText = "補足項目７"
        Me.c37001MSR100F010.Width = 30
        '
        'c38001MSR100F010
        '
        Me.c38001MSR100F010.DataPropertyName = "ASST_ITM008_NM"
        Me.c38001MSR100F010.HeaderText = "補足項目８"
        Me.c38001MSR100F010.Name = "c38001MSR100F010"
        Me.c38001MSR100F010.ReadOnly = True
        Me.c38001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR100F010.ToolTipText = "補足項目８"
        Me.c38001MSR100F010.Width = 30
        '
        'c39001MSR100F010
        '
        Me.c39001MSR100F010.DataPropertyName = "ASST_ITM009_NM"
        Me.c39001MSR100F010.HeaderText = "補足項目９"
        Me.c39001MSR100F010.Name = "c39001MSR100F010"
        Me.c39001MSR100F010.ReadOnly = True
        Me.c39001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR100F010.ToolTipText = "補足項目９"
        Me.c39001MSR100F010.Width = 30
        '
        'c40001MSR100F010
        '
        Me.c40001MSR100F010.DataPropertyName = "ASST_ITM010_NM"
        Me.c40001MSR100F010.HeaderText = "補足項目１０"
        Me.c40001MSR100F010.Name = "c40001MSR100F010"
        Me.c40001MSR100F010.ReadOnly = True
        Me.c40001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR100F010.ToolTipText = "補足項目１０"
        Me.c40001MSR100F010.Width = 30
        '
        'c41001MSR100F010
        '
        Me.c41001MSR100F010.DataPropertyName = "ASST_ITM011_NM"
        Me.c41001MSR100F010.HeaderText = "補足項目１１"
        Me.c41001MSR100F010.Name = "c41001MSR100F010"
        Me.c41001MSR100F010.ReadOnly = True
        Me.c41001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR100F010.ToolTipText = "補足項目１１"
        Me.c41001MSR100F010.Visible = False
        Me.c41001MSR100F010.Width = 30
        '
        'c42001MSR100F010
        '
        Me.c42001MSR100F010.DataPropertyName = "ASST_ITM012_NM"
        Me.c42001MSR100F010.HeaderText = "補足項目１２"
        Me.c42001MSR100F010.Name = "c42001MSR100F010"
        Me.c42001MSR100F010.ReadOnly = True
        Me.c42001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR100F010.ToolTipText = "補足項目１２"
        Me.c42001MSR100F010.Visible = False
        Me.c42001MSR100F010.Width = 30
        '
        'c43001MSR100F010
        '
        Me.c43001MSR100F010.DataPropertyName = "ASST_ITM013_NM"
        Me.c43001MSR100F010.HeaderText = "補足項目１３"
        Me.c43001MSR100F010.Name = "c43001MSR100F010"
        Me.c43001MSR100F010.ReadOnly = True
        Me.c43001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR100F010.ToolTipText = "補足項目１３"
        Me.c43001MSR100F010.Visible = False
        Me.c43001MSR100F010.Width = 30
        '
        'c44001MSR100F010
        '
        Me.c44001MSR100F010.DataPropertyName = "ASST_ITM014_NM"
        Me.c44001MSR100F010.HeaderText = "補足項目１４"
        Me.c44001MSR100F010.Name = "c44001MSR100F010"
        Me.c44001MSR100F010.ReadOnly = True
        Me.c44001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR100F010.ToolTipText = "補足項目１４"
        Me.c44001MSR100F010.Visible = False
        Me.c44001MSR100F010.Width = 30
        '
        'c45001MSR100F010
        '
        Me.c45001MSR100F010.DataPropertyName = "ASST_ITM015_NM"
        Me.c45001MSR100F010.HeaderText = "補足項目１５"
        Me.c45001MSR100F010.Name = "c45001MSR100F010"
        Me.c45001MSR100F010.ReadOnly = True
        Me.c45001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR100F010.ToolTipText = "補足項目１５"
        Me.c45001MSR100F010.Visible = False
        Me.c45001MSR100F010.Width = 30
        '
        'c46001MSR100F010
        '
        Me.c46001MSR100F010.DataPropertyName = "ASST_ITM016_NM"
        Me.c46001MSR100F010.HeaderText = "補足項目１６"
        Me.c46001MSR100F010.Name = "c46001MSR100F010"
        Me.c46001MSR100F010.ReadOnly = True
        Me.c46001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR100F010.ToolTipText = "補足項目１６"
        Me.c46001MSR100F010.Visible = False
        Me.c46001MSR100F010.Width = 30
        '
        'c47001MSR100F010
        '
        Me.c47001MSR100F010.DataPropertyName = "ASST_ITM017_NM"
        Me.c47001MSR100F010.HeaderText = "補足項目１７"
        Me.c47001MSR100F010.Name = "c47001MSR100F010"
        Me.c47001MSR100F010.ReadOnly = True
        Me.c47001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR100F010.ToolTipText = "補足項目１７"
        Me.c47001MSR100F010.Visible = False
        Me.c47001MSR100F010.Width = 30
        '
        'c48001MSR100F010
        '
        Me.c48001MSR100F010.DataPropertyName = "ASST_ITM018_NM"
        Me.c48001MSR100F010.HeaderText = "補足項目１８"
        Me.c48001MSR100F010.Name = "c48001MSR100F010"
        Me.c48001MSR100F010.ReadOnly = True
        Me.c48001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR100F010.ToolTipText = "補足項目１８"
        Me.c48001MSR100F010.Visible = False
        Me.c48001MSR100F010.Width = 30
        '
        'c49001MSR100F010
        '
        Me.c49001MSR100F010.DataPropertyName = "ASST_ITM019_NM"
        Me.c49001MSR100F010.HeaderText = "補足項目１９"
        Me.c49001MSR100F010.Name = "c49001MSR100F010"
        Me.c49001MSR100F010.ReadOnly = True
        Me.c49001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR100F010.ToolTipText = "補足項目１９"
        Me.c49001MSR100F010.Visible = False
        Me.c49001MSR100F010.Width = 30
        '
        'c50001MSR100F010
        '
        Me.c50001MSR100F010.DataPropertyName = "ASST_ITM020_NM"
        Me.c50001MSR100F010.HeaderText = "補足項目２０"
        Me.c50001MSR100F010.Name = "c50001MSR100F010"
        Me.c50001MSR100F010.ReadOnly = True
        Me.c50001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR100F010.ToolTipText = "補足項目２０"
        Me.c50001MSR100F010.Visible = False
        Me.c50001MSR100F010.Width = 30
        '
        'c51001MSR100F010
        '
        Me.c51001MSR100F010.DataPropertyName = "ASST_ITM021_NM"
        Me.c51001MSR100F010.HeaderText = "補足項目２１"
        Me.c51001MSR100F010.Name = "c51001MSR100F010"
        Me.c51001MSR100F010.ReadOnly = True
        Me.c51001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR100F010.ToolTipText = "補足項目２１"
        Me.c51001MSR100F010.Visible = False
        Me.c51001MSR100F010.Width = 30
        '
        'c52001MSR100F010
        '
        Me.c52001MSR100F010.DataPropertyName = "ASST_ITM022_NM"
        Me.c52001MSR100F010.HeaderText = "補足項目２２"
        Me.c52001MSR100F010.Name = "c52001MSR100F010"
        Me.c52001MSR100F010.ReadOnly = True
        Me.c52001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR100F010.ToolTipText = "補足項目２２"
        Me.c52001MSR100F010.Visible = False
        Me.c52001MSR100F010.Width = 30
        '
        'c53001MSR100F010
        '
        Me.c53001MSR100F010.DataPropertyName = "ASST_ITM023_NM"
        Me.c53001MSR100F010.HeaderText = "補足項目２３"
        Me.c53001MSR100F010.Name = "c53001MSR100F010"
        Me.c53001MSR100F010.ReadOnly = True
        Me.c53001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR100F010.ToolTipText = "補足項目２３"
        Me.c53001MSR100F010.Visible = False
        Me.c53001MSR100F010.Width = 30
        '
        'c54001MSR100F010
        '
        Me.c54001MSR100F010.DataPropertyName = "ASST_ITM024_NM"
        Me.c54001MSR100F010.HeaderText = "補足項目２４"
        Me.c54001MSR100F010.Name = "c54001MSR100F010"
        Me.c54001MSR100F010.ReadOnly = True
        Me.c54001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR100F010.ToolTipText = "補足項目２４"
        Me.c54001MSR100F010.Visible = False
        Me.c54001MSR100F010.Width = 30
        '
        'c55001MSR100F010
        '
        Me.c55001MSR100F010.DataPropertyName = "ASST_ITM025_NM"
        Me.c55001MSR100F010.HeaderText = "補足項目２５"
        Me.c55001MSR100F010.Name = "c55001MSR100F010"
        Me.c55001MSR100F010.ReadOnly = True
        Me.c55001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR100F010.ToolTipText = "補足項目２５"
        Me.c55001MSR100F010.Visible = False
        Me.c55001MSR100F010.Width = 30
        '
        'c56001MSR100F010
        '
        Me.c56001MSR100F010.DataPropertyName = "ASST_ITM026_NM"
        Me.c56001MSR100F010.HeaderText = "補足項目２６"
        Me.c56001MSR100F010.Name = "c56001MSR100F010"
        Me.c56001MSR100F010.ReadOnly = True
        Me.c56001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR100F010.ToolTipText = "補足項目２６"
        Me.c56001MSR100F010.Visible = False
        Me.c56001MSR100F010.Width = 30
        '
        'c57001MSR100F010
        '
        Me.c57001MSR100F010.DataPropertyName = "ASST_ITM027_NM"
        Me.c57001MSR100F010.HeaderText = "補足項目２７"
        Me.c57001MSR100F010.Name = "c57001MSR100F010"
        Me.c57001MSR100F010.ReadOnly = True
        Me.c57001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c57001MSR100F010.ToolTipText = "補足項目２７"
        Me.c57001MSR100F010.Visible = False
        Me.c57001MSR100F010.Width = 30
        '
        'c58001MSR100F010
        '
        Me.c58001MSR100F010.DataPropertyName = "ASST_ITM028_NM"
        Me.c58001MSR100F010.HeaderText = "補足項目２８"
        Me.c58001MSR100F010.Name = "c58001MSR100F010"
        Me.c58001MSR100F010.ReadOnly = True
        Me.c58001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c58001MSR100F010.ToolTipText = "補足項目２８"
        Me.c58001MSR100F010.Visible = False
        Me.c58001MSR100F010.Width = 30
        '
        'c59001MSR100F010
        '
        Me.c59001MSR100F010.DataPropertyName = "ASST_ITM029_NM"
        Me.c59001MSR100F010.HeaderText = "補足項目２９"
        Me.c59001MSR100F010.Name = "c59001MSR100F010"
        Me.c59001MSR100F010.ReadOnly = True
        Me.c59001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c59001MSR100F010.ToolTipText = "補足項目２９"
        Me.c59001MSR100F010.Visible = False
        Me.c59001MSR100F010.Width = 30
        '
        'c60001MSR100F010
        '
        Me.c60001MSR100F010.DataPropertyName = "ASST_ITM030_NM"
        Me.c60001MSR100F010.HeaderText = "補足項目３０"
        Me.c60001MSR100F010.Name = "c60001MSR100F010"
        Me.c60001MSR100F010.ReadOnly = True
        Me.c60001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c60001MSR100F010.ToolTipText = "補足項目３０"
        Me.c60001MSR100F010.Visible = False
        Me.c60001MSR100F010.Width = 30
        '
        'c61001MSR100F010
        '
        Me.c61001MSR100F010.DataPropertyName = "ASST_ITM031_NM"
        Me.c61001MSR100F010.HeaderText = "補足項目３１"
        Me.c61001MSR100F010.Name = "c61001MSR100F010"
        Me.c61001MSR100F010.ReadOnly = True
        Me.c61001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c61001MSR100F010.ToolTipText = "補足項目３１"
        Me.c61001MSR100F010.Visible = False
        Me.c61001MSR100F010.Width = 30
        '
        'c62001MSR100F010
        '
        Me.c62001MSR100F010.DataPropertyName = "ASST_ITM032_NM"
        Me.c62001MSR100F010.HeaderText = "補足項目３２"
        Me.c62001MSR100F010.Name = "c62001MSR100F010"
        Me.c62001MSR100F010.ReadOnly = True
        Me.c62001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c62001MSR100F010.ToolTipText = "補足項目３２"
        Me.c62001MSR100F010.Visible = False
        Me.c62001MSR100F010.Width = 30
        '
        'c63001MSR100F010
        '
        Me.c63001MSR100F010.DataPropertyName = "ASST_ITM033_NM"
        Me.c63001MSR100F010.HeaderText = "補足項目３３"
        Me.c63001MSR100F010.Name = "c63001MSR100F010"
        Me.c63001MSR100F010.ReadOnly = True
        Me.c63001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c63001MSR100F010.ToolTipText = "補足項目３３"
        Me.c63001MSR100F010.Visible = False
        Me.c63001MSR100F010.Width = 30
        '
        'c64001MSR100F010
        '
        Me.c64001MSR100F010.DataPropertyName = "ASST_ITM034_NM"
        Me.c64001MSR100F010.HeaderText = "補足項目３４"
        Me.c64001MSR100F010.Name = "c64001MSR100F010"
        Me.c64001MSR100F010.ReadOnly = True
        Me.c64001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c64001MSR100F010.ToolTipText = "補足項目３４"
        Me.c64001MSR100F010.Visible = False
        Me.c64001MSR100F010.Width = 30
        '
        'c65001MSR100F010
        '
        Me.c65001MSR100F010.DataPropertyName = "ASST_ITM035_NM"
        Me.c65001MSR100F010.HeaderText = "補足項目３５"
        Me.c65001MSR100F010.Name = "c65001MSR100F010"
        Me.c65001MSR100F010.ReadOnly = True
        Me.c65001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c65001MSR100F010.ToolTipText = "補足項目３５"
        Me.c65001MSR100F010.Visible = False
        Me.c65001MSR100F010.Width = 30
        '
        'c66001MSR100F010
        '
        Me.c66001MSR100F010.DataPropertyName = "ASST_ITM036_NM"
        Me.c66001MSR100F010.HeaderText = "補足項目３６"
        Me.c66001MSR100F010.Name = "c66001MSR100F010"
        Me.c66001MSR100F010.ReadOnly = True
        Me.c66001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c66001MSR100F010.ToolTipText = "補足項目３６"
        Me.c66001MSR100F010.Visible = False
        Me.c66001MSR100F010.Width = 30
        '
        'c67001MSR100F010
        '
        Me.c67001MSR100F010.DataPropertyName = "ASST_ITM037_NM"
        Me.c67001MSR100F010.HeaderText = "補足項目３７"
        Me.c67001MSR100F010.Name = "c67001MSR100F010"
        Me.c67001MSR100F010.ReadOnly = True
        Me.c67001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c67001MSR100F010.ToolTipText = "補足項目３７"
        Me.c67001MSR100F010.Visible = False
        Me.c67001MSR100F010.Width = 30
        '
        'c68001MSR100F010
        '
        Me.c68001MSR100F010.DataPropertyName = "ASST_ITM038_NM"
        Me.c68001MSR100F010.HeaderText = "補足項目３８"
        Me.c68001MSR100F010.Name = "c68001MSR100F010"
        Me.c68001MSR100F010.ReadOnly = True
        Me.c68001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c68001MSR100F010.ToolTipText = "補足項目３８"
        Me.c68001MSR100F010.Visible = False
        Me.c68001MSR100F010.Width = 30
        '
        'c69001MSR100F010
        '
        Me.c69001MSR100F010.DataPropertyName = "ASST_ITM039_NM"
        Me.c69001MSR100F010.HeaderText = "補足項目３９"
        Me.c69001MSR100F010.Name = "c69001MSR100F010"
        Me.c69001MSR100F010.ReadOnly = True
        Me.c69001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c69001MSR100F010.ToolTipText = "補足項目３９"
        Me.c69001MSR100F010.Visible = False
        Me.c69001MSR100F010.Width = 30
        '
        'c70001MSR100F010
        '
        Me.c70001MSR100F010.DataPropertyName = "ASST_ITM040_NM"
        Me.c70001MSR100F010.HeaderText = "補足項目４０"
        Me.c70001MSR100F010.Name = "c70001MSR100F010"
        Me.c70001MSR100F010.ReadOnly = True
        Me.c70001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c70001MSR100F010.ToolTipText = "補足項目４０"
        Me.c70001MSR100F010.Visible = False
        Me.c70001MSR100F010.Width = 30
        '
        'c71001MSR100F010
        '
        Me.c71001MSR100F010.DataPropertyName = "ASST_ITM041_NM"
        Me.c71001MSR100F010.HeaderText = "補足項目４１"
        Me.c71001MSR100F010.Name = "c71001MSR100F010"
        Me.c71001MSR100F010.ReadOnly = True
        Me.c71001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c71001MSR100F010.ToolTipText = "補足項目４１"
        Me.c71001MSR100F010.Visible = False
        Me.c71001MSR100F010.Width = 30
        '
        'c72001MSR100F010
        '
        Me.c72001MSR100F010.DataPropertyName = "ASST_ITM042_NM"
        Me.c72001MSR100F010.HeaderText = "補足項目４２"
        Me.c72001MSR100F010.Name = "c72001MSR100F010"
        Me.c72001MSR100F010.ReadOnly = True
        Me.c72001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c72001MSR100F010.ToolTipText = "補足項目４２"
        Me.c72001MSR100F010.Visible = False
        Me.c72001MSR100F010.Width = 30
        '
        'c73001MSR100F010
        '
        Me.c73001MSR100F010.DataPropertyName = "ASST_ITM043_NM"
        Me.c73001MSR100F010.HeaderText = "補足項目４３"
        Me.c73001MSR100F010.Name = "c73001MSR100F010"
        Me.c73001MSR100F010.ReadOnly = True
        Me.c73001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c73001MSR100F010.ToolTipText = "補足項目４３"
        Me.c73001MSR100F010.Visible = False
        Me.c73001MSR100F010.Width = 30
        '
        'c74001MSR100F010
        '
        Me.c74001MSR100F010.DataPropertyName = "ASST_ITM044_NM"
        Me.c74001MSR100F010.HeaderText = "補足項目４４"
        Me.c74001MSR100F010.Name = "c74001MSR100F010"
        Me.c74001MSR100F010.ReadOnly = True
        Me.c74001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c74001MSR100F010.ToolTipText = "補足項目４４"
        Me.c74001MSR100F010.Visible = False
        Me.c74001MSR100F010.Width = 30
        '
        'c75001MSR100F010
        '
        Me.c75001MSR100F010.DataPropertyName = "ASST_ITM045_NM"
        Me.c75001MSR100F010.HeaderText = "補足項目４５"
        Me.c75001MSR100F010.Name = "c75001MSR100F010"
        Me.c75001MSR100F010.ReadOnly = True
        Me.c75001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c75001MSR100F010.ToolTipText = "補足項目４５"
        Me.c75001MSR100F010.Visible = False
        Me.c75001MSR100F010.Width = 30
        '
        'c76001MSR100F010
        '
        Me.c76001MSR100F010.DataPropertyName = "ASST_ITM046_NM"
        Me.c76001MSR100F010.HeaderText = "補足項目４６"
        Me.c76001MSR100F010.Name = "c76001MSR100F010"
        Me.c76001MSR100F010.ReadOnly = True
        Me.c76001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c76001MSR100F010.ToolTipText = "補足項目４６"
        Me.c76001MSR100F010.Visible = False
        Me.c76001MSR100F010.Width = 30
        '
        'c77001MSR100F010
        '
        Me.c77001MSR100F010.DataPropertyName = "ASST_ITM047_NM"
        Me.c77001MSR100F010.HeaderText = "補足項目４７"
        Me.c77001MSR100F010.Name = "c77001MSR100F010"
        Me.c77001MSR100F010.ReadOnly = True
        Me.c77001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c77001MSR100F010.ToolTipText = "補足項目４７"
        Me.c77001MSR100F010.Visible = False
        Me.c77001MSR100F010.Width = 30
        '
        'c78001MSR100F010
        '
        Me.c78001MSR100F010.DataPropertyName = "ASST_ITM048_NM"
        Me.c78001MSR100F010.HeaderText = "補足項目４８"
        Me.c78001MSR100F010.Name = "c78001MSR100F010"
        Me.c78001MSR100F010.ReadOnly = True
        Me.c78001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c78001MSR100F010.ToolTipText = "補足項目４８"
        Me.c78001MSR100F010.Visible = False
        Me.c78001MSR100F010.Width = 30
        '
        'c79001MSR100F010
        '
        Me.c79001MSR100F010.DataPropertyName = "ASST_ITM049_NM"
        Me.c79001MSR100F010.HeaderText = "補足項目４９"
        Me.c79001MSR100F010.Name = "c79001MSR100F010"
        Me.c79001MSR100F010.ReadOnly = True
        Me.c79001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c79001MSR100F010.ToolTipText = "補足項目４９"
        Me.c79001MSR100F010.Visible = False
        Me.c79001MSR100F010.Width = 30
        '
        'c80001MSR100F010
        '
        Me.c80001MSR100F010.DataPropertyName = "ASST_ITM050_NM"
        Me.c80001MSR100F010.HeaderText = "補足項目５０"
        Me.c80001MSR100F010.Name = "c80001MSR100F010"
        Me.c80001MSR100F010.ReadOnly = True
        Me.c80001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c80001MSR100F010.ToolTipText = "補足項目５０"
        Me.c80001MSR100F010.Visible = False
        Me.c80001MSR100F010.Width = 30
        '
        'c81001MSR100F010
        '
        Me.c81001MSR100F010.DataPropertyName = "ASST_ITM051_NM"
        Me.c81001MSR100F010.HeaderText = "補足項目５１"
        Me.c81001MSR100F010.Name = "c81001MSR100F010"
        Me.c81001MSR100F010.ReadOnly = True
        Me.c81001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c81001MSR100F010.ToolTipText = "補足項目５１"
        Me.c81001MSR100F010.Visible = False
        Me.c81001MSR100F010.Width = 30
        '
        'c82001MSR100F010
        '
        Me.c82001MSR100F010.DataPropertyName = "ASST_ITM052_NM"
        Me.c82001MSR100F010.HeaderText = "補足項目５２"
        Me.c82001MSR100F010.Name = "c82001MSR100F010"
        Me.c82001MSR100F010.ReadOnly = True
        Me.c82001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c82001MSR100F010.ToolTipText = "補足項目５２"
        Me.c82001MSR100F010.Visible = False
        Me.c82001MSR100F010.Width = 30
        '
        'c83001MSR100F010
        '
        Me.c83001MSR100F010.DataPropertyName = "ASST_ITM053_NM"
        Me.c83001MSR100F010.HeaderText = "補足項目５３"
        Me.c83001MSR100F010.Name = "c83001MSR100F010"
        Me.c83001MSR100F010.ReadOnly = True
        Me.c83001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c83001MSR100F010.ToolTipText = "補足項目５３"
        Me.c83001MSR100F010.Visible = False
        Me.c83001MSR100F010.Width = 30
        '
        'c84001MSR100F010
        '
        Me.c84001MSR100F010.DataPropertyName = "ASST_ITM054_NM"
        Me.c84001MSR100F010.HeaderText = "補足項目５４"
        Me.c84001MSR100F010.Name = "c84001MSR100F010"
        Me.c84001MSR100F010.ReadOnly = True
        Me.c84001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c84001MSR100F010.ToolTipText = "補足項目５４"
        Me.c84001MSR100F010.Visible = False
        Me.c84001MSR100F010.Width = 30
        '
        'c85001MSR100F010
        '
        Me.c85001MSR100F010.DataPropertyName = "ASST_ITM055_NM"
        Me.c85001MSR100F010.HeaderText = "補足項目５５"
        Me.c85001MSR100F010.Name = "c85001MSR100F010"
        Me.c85001MSR100F010.ReadOnly = True
        Me.c85001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c85001MSR100F010.ToolTipText = "補足項目５５"
        Me.c85001MSR100F010.Visible = False
        Me.c85001MSR100F010.Width = 30
        '
        'c86001MSR100F010
        '
        Me.c86001MSR100F010.DataPropertyName = "ASST_ITM056_NM"
        Me.c86001MSR100F010.HeaderText = "補足項目５６"
        Me.c86001MSR100F010.Name = "c86001MSR100F010"
        Me.c86001MSR100F010.ReadOnly = True
        Me.c86001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c86001MSR100F010.ToolTipText = "補足項目５６"
        Me.c86001MSR100F010.Visible = False
        Me.c86001MSR100F010.Width = 30
        '
        'c87001MSR100F010
        '
        Me.c87001MSR100F010.DataPropertyName = "ASST_ITM057_NM"
        Me.c87001MSR100F010.HeaderText = "補足項目５７"
        Me.c87001MSR100F010.Name = "c87001MSR100F010"
        Me.c87001MSR100F010.ReadOnly = True
        Me.c87001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c87001MSR100F010.ToolTipText = "補足項目５７"
        Me.c87001MSR100F010.Visible = False
        Me.c87001MSR100F010.Width = 30
        '
        'c88001MSR100F010
        '
        Me.c88001MSR100F010.DataPropertyName = "ASST_ITM058_NM"
        Me.c88001MSR100F010.HeaderText = "補足項目５８"
        Me.c88001MSR100F010.Name = "c88001MSR100F010"
        Me.c88001MSR100F010.ReadOnly = True
        Me.c88001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c88001MSR100F010.ToolTipText = "補足項目５８"
        Me.c88001MSR100F010.Visible = False
        Me.c88001MSR100F010.Width = 30
        '
        'c89001MSR100F010
        '
        Me.c89001MSR100F010.DataPropertyName = "ASST_ITM059_NM"
        Me.c89001MSR100F010.HeaderText = "補足項目５９"
        Me.c89001MSR100F010.Name = "c89001MSR100F010"
        Me.c89001MSR100F010.ReadOnly = True
        Me.c89001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c89001MSR100F010.ToolTipText = "補足項目５９"
        Me.c89001MSR100F010.Visible = False
        Me.c89001MSR100F010.Width = 30
        '
        'c90001MSR100F010
        '
        Me.c90001MSR100F010.DataPropertyName = "ASST_ITM060_NM"
        Me.c90001MSR100F010.HeaderText = "補足項目６０"
        Me.c90001MSR100F010.Name = "c90001MSR100F010"
        Me.c90001MSR100F010.ReadOnly = True
        Me.c90001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c90001MSR100F010.ToolTipText = "補足項目６０"
        Me.c90001MSR100F010.Visible = False
        Me.c90001MSR100F010.Width = 30
        '
        'c91001MSR100F010
        '
        Me.c91001MSR100F010.DataPropertyName = "ASST_ITM061_NM"
        Me.c91001MSR100F010.HeaderText = "補足項目６１"
        Me.c91001MSR100F010.Name = "c91001MSR100F010"
        Me.c91001MSR100F010.ReadOnly = True
        Me.c91001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c91001MSR100F010.ToolTipText = "補足項目６１"
        Me.c91001MSR100F010.Visible = False
        Me.c91001MSR100F010.Width = 30
        '
        'c92001MSR100F010
        '
        Me.c92001MSR100F010.DataPropertyName = "ASST_ITM062_NM"
        Me.c92001MSR100F010.HeaderText = "補足項目６２"
        Me.c92001MSR100F010.Name = "c92001MSR100F010"
        Me.c92001MSR100F010.ReadOnly = True
        Me.c92001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c92001MSR100F010.ToolTipText = "補足項目６２"
        Me.c92001MSR100F010.Visible = False
        Me.c92001MSR100F010.Width = 30
        '
        'c93001MSR100F010
        '
        Me.c93001MSR100F010.DataPropertyName = "ASST_ITM063_NM"
        Me.c93001MSR100F010.HeaderText = "補足項目６３"
        Me.c93001MSR100F010.Name = "c93001MSR100F010"
        Me.c93001MSR100F010.ReadOnly = True
        Me.c93001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c93001MSR100F010.ToolTipText = "補足項目６３"
        Me.c93001MSR100F010.Visible = False
        Me.c93001MSR100F010.Width = 30
        '
        'c94001MSR100F010
        '
        Me.c94001MSR100F010.DataPropertyName = "ASST_ITM064_NM"
        Me.c94001MSR100F010.HeaderText = "補足項目６４"
        Me.c94001MSR100F010.Name = "c94001MSR100F010"
        Me.c94001MSR100F010.ReadOnly = True
        Me.c94001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c94001MSR100F010.ToolTipText = "補足項目６４"
        Me.c94001MSR100F010.Visible = False
        Me.c94001MSR100F010.Width = 30
        '
        'c95001MSR100F010
        '
        Me.c95001MSR100F010.DataPropertyName = "ASST_ITM065_NM"
        Me.c95001MSR100F010.HeaderText = "補足項目６５"
        Me.c95001MSR100F010.Name = "c95001MSR100F010"
        Me.c95001MSR100F010.ReadOnly = True
        Me.c95001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c95001MSR100F010.ToolTipText = "補足項目６５"
        Me.c95001MSR100F010.Visible = False
        Me.c95001MSR100F010.Width = 30
        '
        'c96001MSR100F010
        '
        Me.c96001MSR100F010.DataPropertyName = "ASST_ITM066_NM"
        Me.c96001MSR100F010.HeaderText = "補足項目６６"
        Me.c96001MSR100F010.Name = "c96001MSR100F010"
        Me.c96001MSR100F010.ReadOnly = True
        Me.c96001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c96001MSR100F010.ToolTipText = "補足項目６６"
        Me.c96001MSR100F010.Visible = False
        Me.c96001MSR100F010.Width = 30
        '
        'c97001MSR100F010
        '
        Me.c97001MSR100F010.DataPropertyName = "ASST_ITM067_NM"
        Me.c97001MSR100F010.HeaderText = "補足項目６７"
        Me.c97001MSR100F010.Name = "c97001MSR100F010"
        Me.c97001MSR100F010.ReadOnly = True
        Me.c97001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c97001MSR100F010.ToolTipText = "補足項目６７"
        Me.c97001MSR100F010.Visible = False
        Me.c97001MSR100F010.Width = 30
        '
        'c98001MSR100F010
        '
        Me.c98001MSR100F010.DataPropertyName = "ASST_ITM068_NM"
        Me.c98001MSR100F010.HeaderText = "補足項目６８"
        Me.c98001MSR100F010.Name = "c98001MSR100F010"
        Me.c98001MSR100F010.ReadOnly = True
        Me.c98001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c98001MSR100F010.ToolTipText = "補足項目６８"
        Me.c98001MSR100F010.Visible = False
        Me.c98001MSR100F010.Width = 30
        '
        'c99001MSR100F010
        '
        Me.c99001MSR100F010.DataPropertyName = "ASST_ITM069_NM"
        Me.c99001MSR100F010.HeaderText = "補足項目６９"
        Me.c99001MSR100F010.Name = "c99001MSR100F010"
        Me.c99001MSR100F010.ReadOnly = True
        Me.c99001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c99001MSR100F010.ToolTipText = "補足項目６９"
        Me.c99001MSR100F010.Visible = False
        Me.c99001MSR100F010.Width = 30
        '
        'ca0001MSR100F010
        '
        Me.ca0001MSR100F010.DataPropertyName = "ASST_ITM070_NM"
        Me.ca0001MSR100F010.HeaderText = "補足項目７０"
        Me.ca0001MSR100F010.Name = "ca0001MSR100F010"
        Me.ca0001MSR100F010.ReadOnly = True
        Me.ca0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca0001MSR100F010.ToolTipText = "補足項目７０"
        Me.ca0001MSR100F010.Visible = False
        Me.ca0001MSR100F010.Width = 30
        '
        'ca1001MSR100F010
        '
        Me.ca1001MSR100F010.DataPropertyName = "ASST_ITM071_NM"
        Me.ca1001MSR100F010.HeaderText = "補足項目７１"
        Me.ca1001MSR100F010.Name = "ca1001MSR100F010"
        Me.ca1001MSR100F010.ReadOnly = True
        Me.ca1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca1001MSR100F010.ToolTipText = "補足項目７１"
        Me.ca1001MSR100F010.Visible = False
        Me.ca1001MSR100F010.Width = 30
        '
        'ca2001MSR100F010
        '
        Me.ca2001MSR100F010.DataPropertyName = "ASST_ITM072_NM"
        Me.ca2001MSR100F010.HeaderText = "補足項目７２"
        Me.ca2001MSR100F010.Name = "ca2001MSR100F010"
        Me.ca2001MSR100F010.ReadOnly = True
        Me.ca2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca2001MSR100F010.ToolTipText = "補足項目７２"
        Me.ca2001MSR100F010.Visible = False
        Me.ca2001MSR100F010.Width = 30
        '
        'ca3001MSR100F010
        '
        Me.ca3001MSR100F010.DataPropertyName = "ASST_ITM073_NM"
        Me.ca3001MSR100F010.HeaderText = "補足項目７３"
        Me.ca3001MSR100F010.Name = "ca3001MSR100F010"
        Me.ca3001MSR100F010.ReadOnly = True
        Me.ca3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca3001MSR100F010.ToolTipText = "補足項目７３"
        Me.ca3001MSR100F010.Visible = False
        Me.ca3001MSR100F010.Width = 30
        '
        'ca4001MSR100F010
        '
        Me.ca4001MSR100F010.DataPropertyName = "ASST_ITM074_NM"
        Me.ca4001MSR100F010.HeaderText = "補足項目７４"
        Me.ca4001MSR100F010.Name = "ca4001MSR100F010"
        Me.ca4001MSR100F010.ReadOnly = True
        Me.ca4001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca4001MSR100F010.ToolTipText = "補足項目７４"
        Me.ca4001MSR100F010.Visible = False
        Me.ca4001MSR100F010.Width = 30
        '
        'ca5001MSR100F010
        '
        Me.ca5001MSR100F010.DataPropertyName = "ASST_ITM075_NM"
        Me.ca5001MSR100F010.HeaderText = "補足項目７５"
        Me.ca5001MSR100F010.Name = "ca5001MSR100F010"
        Me.ca5001MSR100F010.ReadOnly = True
        Me.ca5001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca5001MSR100F010.ToolTipText = "補足項目７５"
        Me.ca5001MSR100F010.Visible = False
        Me.ca5001MSR100F010.Width = 30
        '
        'ca6001MSR100F010
        '
        Me.ca6001MSR100F010.DataPropertyName = "ASST_ITM076_NM"
        Me.ca6001MSR100F010.HeaderText = "補足項目７６"
        Me.ca6001MSR100F010.Name = "ca6001MSR100F010"
        Me.ca6001MSR100F010.ReadOnly = True
        Me.ca6001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca6001MSR100F010.ToolTipText = "補足項目７６"
        Me.ca6001MSR100F010.Visible = False
        Me.ca6001MSR100F010.Width = 30
        '
        'ca7001MSR100F010
        '
        Me.ca7001MSR100F010.DataPropertyName = "ASST_ITM077_NM"
        Me.ca7001MSR100F010.HeaderText = "補足項目７７"
        Me.ca7001MSR100F010.Name = "ca7001MSR100F010"
        Me.ca7001MSR100F010.ReadOnly = True
        Me.ca7001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca7001MSR100F010.ToolTipText = "補足項目７７"
        Me.ca7001MSR100F010.Visible = False
        Me.ca7001MSR100F010.Width = 30
        '
        'ca8001MSR100F010
        '
        Me.ca8001MSR100F010.DataPropertyName = "ASST_ITM078_NM"
        Me.ca8001MSR100F010.HeaderText = "補足項目７８"
        Me.ca8001MSR100F010.Name = "ca8001MSR100F010"
        Me.ca8001MSR100F010.ReadOnly = True
        Me.ca8001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca8001MSR100F010.ToolTipText = "補足項目７８"
        Me.ca8001MSR100F010.Visible = False
        Me.ca8001MSR100F010.Width = 30
        '
        'ca9001MSR100F010
        '
        Me.ca9001MSR100F010.DataPropertyName = "ASST_ITM079_NM"
        Me.ca9001MSR100F010.HeaderText = "補足項目７９"
        Me.ca9001MSR100F010.Name = "ca9001MSR100F010"
        Me.ca9001MSR100F010.ReadOnly = True
        Me.ca9001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca9001MSR100F010.ToolTipText = "補足項目７９"
        Me.ca9001MSR100F010.Visible = False
        Me.ca9001MSR100F010.Width = 30
        '
        'cb0001MSR100F010
        '
        Me.cb0001MSR100F010.DataPropertyName = "ASST_ITM080_NM"
        Me.cb0001MSR100F010.HeaderText = "補足項目８０"
        Me.cb0001MSR100F010.Name = "cb0001MSR100F010"
        Me.cb0001MSR100F010.ReadOnly = True
        Me.cb0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb0001MSR100F010.ToolTipText = "補足項目８０"
        Me.cb0001MSR100F010.Visible = False
        Me.cb0001MSR100F010.Width = 30
        '
        'cb1001MSR100F010
        '
        Me.cb1001MSR100F010.DataPropertyName = "ASST_ITM081_NM"
        Me.cb1001MSR100F010.HeaderText = "補足項目８１"
        Me.cb1001MSR100F010.Name = "cb1001MSR100F010"
        Me.cb1001MSR100F010.ReadOnly = True
        Me.cb1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb1001MSR100F010.ToolTipText = "補足項目８１"
        Me.cb1001MSR100F010.Visible = False
        Me.cb1001MSR100F010.Width = 30
        '
        'cb2001MSR100F010
        '
        Me.cb2001MSR100F010.DataPropertyName = "ASST_ITM082_NM"
        Me.cb2001MSR100F010.HeaderText = "補足項目８２"
        Me.cb2001MSR100F010.Name = "cb2001MSR100F010"
        Me.cb2001MSR100F010.ReadOnly = True
        Me.cb2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb2001MSR100F010.ToolTipText = "補足項目８２"
        Me.cb2001MSR100F010.Visible = False
        Me.cb2001MSR100F010.Width = 30
        '
        'cb3001MSR100F010
        '
        Me.cb3001MSR100F010.DataPropertyName = "ASST_ITM083_NM"
        Me.cb3001MSR100F010.HeaderText = "補足項目８３"
        Me.cb3001MSR100F010.Name = "cb3001MSR100F010"
        Me.cb3001MSR100F010.ReadOnly = True
        Me.cb3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb3001MSR100F010.ToolTipText = "補足項目８３"
        Me.cb3001MSR100F010.Visible = False
        Me.cb3001MSR100F010.Width = 30
        '
        'cb4001MSR100F010
        '
        Me.cb4001MSR100F010.DataPropertyName = "ASST_ITM084_NM"
        Me.cb4001MSR100F010.HeaderText = "補足項目８４"
        Me.cb4001MSR100F010.Name = "cb4001MSR100F010"
        Me.cb4001MSR100F010.ReadOnly = True
        Me.cb4001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb4001MSR100F010.ToolTipText = "補足項目８４"
        Me.cb4001MSR100F010.Visible = False
        Me.cb4001MSR100F010.Width = 30
        '
        'cb5001MSR100F010
        '
        Me.cb5001MSR100F010.DataPropertyName = "ASST_ITM085_NM"
        Me.cb5001MSR100F010.HeaderText = "補足項目８５"
        Me.cb5001MSR100F010.Name = "cb5001MSR100F010"
        Me.cb5001MSR100F010.ReadOnly = True
        Me.cb5001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb5001MSR100F010.ToolTipText = "補足項目８５"
        Me.cb5001MSR100F010.Visible = False
        Me.cb5001MSR100F010.Width = 30
        '
        'cb6001MSR100F010
        '
        Me.cb6001MSR100F010.DataPropertyName = "ASST_ITM086_NM"
        Me.cb6001MSR100F010.HeaderText = "補足項目８６"
        Me.cb6001MSR100F010.Name = "cb6001MSR100F010"
        Me.cb6001MSR100F010.ReadOnly = True
        Me.cb6001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb6001MSR100F010.ToolTipText = "補足項目８６"
        Me.cb6001MSR100F010.Visible = False
        Me.cb6001MSR100F010.Width = 30
        '
        'cb7001MSR100F010
        '
        Me.cb7001MSR100F010.DataPropertyName = "ASST_ITM087_NM"
        Me.cb7001MSR100F010.HeaderText = "補足項目８７"
        Me.cb7001MSR100F010.Name = "cb7001MSR100F010"
        Me.cb7001MSR100F010.ReadOnly = True
        Me.cb7001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb7001MSR100F010.ToolTipText = "補足項目８７"
        Me.cb7001MSR100F010.Visible = False
        Me.cb7001MSR100F010.Width = 30
        '
        'cb8001MSR100F010
        '
        Me.cb8001MSR100F010.DataPropertyName = "ASST_ITM088_NM"
        Me.cb8001MSR100F010.HeaderText = "補足項目８８"
        Me.cb8001MSR100F010.Name = "cb8001MSR100F010"
        Me.cb8001MSR100F010.ReadOnly = True
        Me.cb8001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb8001MSR100F010.ToolTipText = "補足項目８８"
        Me.cb8001MSR100F010.Visible = False
        Me.cb8001MSR100F010.Width = 30
        '
        'cb9001MSR100F010
        '
        Me.cb9001MSR100F010.DataPropertyName = "ASST_ITM089_NM"
        Me.cb9001MSR100F010.HeaderText = "補足項目８９"
        Me.cb9001MSR100F010.Name = "cb9001MSR100F010"
        Me.cb9001MSR100F010.ReadOnly = True
        Me.cb9001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb9001MSR100F010.ToolTipText = "補足項目８９"
        Me.cb9001MSR100F010.Visible = False
        Me.cb9001MSR100F010.Width = 30
        '
        'cc0001MSR100F010
        '
        Me.cc0001MSR100F010.DataPropertyName = "ASST_ITM090_NM"
        Me.cc0001MSR100F010.HeaderText = "補足項目９０"
        Me.cc0001MSR100F010.Name = "cc0001MSR100F010"
        Me.cc0001MSR100F010.ReadOnly = True
        Me.cc0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc0001MSR100F010.ToolTipText = "補足項目９０"
        Me.cc0001MSR100F010.Visible = False
        Me.cc0001MSR100F010.Width = 30
        '
        'cc1001MSR100F010
        '
        Me.cc1001MSR100F010.DataPropertyName = "ASST_ITM091_NM"
        Me.cc1001MSR100F010.HeaderText = "補足項目９１"
        Me.cc1001MSR100F010.Name = "cc1001MSR100F010"
        Me.cc1001MSR100F010.ReadOnly = True
        Me.cc1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc1001MSR100F010.ToolTipText = "補足項目９１"
        Me.cc1001MSR100F010.Visible = False
        Me.cc1001MSR100F010.Width = 30
        '
        'cc2001MSR100F010
        '
        Me.cc2001MSR100F010.DataPropertyName = "ASST_ITM092_NM"
        Me.cc2001MSR100F010.HeaderText = "補足項目９２"
        Me.cc2001MSR100F010.Name = "cc2001MSR100F010"
        Me.cc2001MSR100F010.ReadOnly = True
        Me.cc2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc2001MSR100F010.ToolTipText = "補足項目９２"
        Me.cc2001MSR100F010.Visible = False
        Me.cc2001MSR100F010.Width = 30
        '
        'cc3001MSR100F010
        '
        Me.cc3001MSR100F010.DataPropertyName = "ASST_ITM093_NM"
        Me.cc3001MSR100F010.HeaderText = "補足項目９３"
        Me.cc3001MSR100F010.Name = "cc3001MSR100F010"
        Me.cc3001MSR100F010.ReadOnly = True
        Me.cc3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc3001MSR100F010.ToolTipText = "補足項目９３"
        Me.cc3001MSR100F010.Visible = False
        Me.cc3001MSR100F010.Width = 30
        '
        'cc4001MSR100F010
        '
        Me.cc4001MSR100F010.DataPropertyName = "ASST_ITM094_NM"
        Me.cc4001MSR100F010.HeaderText = "補足項目９４"
        Me.cc4001MSR100F010.Name = "cc4001MSR100F010"
        Me.cc4001MSR100F010.ReadOnly = True
        Me.cc4001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc4001MSR100F010.ToolTipText = "補足項目９４"
        Me.cc4001MSR100F010.Visible = False
        Me.cc4001MSR100F010.Width = 30
        '
        'cc5001MSR100F010
        '
        Me.cc5001MSR100F010.DataPropertyName = "ASST_ITM095_NM"
        Me.cc5001MSR100F010.HeaderText = "補足項目９５"
        Me.cc5001MSR100F010.Name = "cc5001MSR100F010"
        Me.cc5001MSR100F010.ReadOnly = True
        Me.cc5001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc5001MSR100F010.ToolTipText = "補足項目９５"
        Me.cc5001MSR100F010.Visible = False
        Me.cc5001MSR100F010.Width = 30
        '
        'cc6001MSR100F010
        '
        Me.cc6001MSR100F010.DataPropertyName = "ASST_ITM096_NM"
        Me.cc6001MSR100F010.HeaderText = "補足項目９６"
        Me.cc6001MSR100F010.Name = "cc6001MSR100F010"
        Me.cc6001MSR100F010.ReadOnly = True
        Me.cc6001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc6001MSR100F010.ToolTipText = "補足項目９６"
        Me.cc6001MSR100F010.Visible = False
        Me.cc6001MSR100F010.Width = 30
        '
        'cc7001MSR100F010
        '
        Me.cc7001MSR100F010.DataPropertyName = "ASST_ITM097_NM"
        Me.cc7001MSR100F010.HeaderText = "補足項目９７"
        Me.cc7001MSR100F010.Name = "cc7001MSR100F010"
        Me.cc7001MSR100F010.ReadOnly = True
        Me.cc7001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc7001MSR100F010.ToolTipText = "補足項目９７"
        Me.cc7001MSR100F010.Visible = False
        Me.cc7001MSR100F010.Width = 30
        '
        'cc8001MSR100F010
        '
        Me.cc8001MSR100F010.DataPropertyName = "ASST_ITM098_NM"
        Me.cc8001MSR100F010.HeaderText = "補足項目９８"
        Me.cc8001MSR100F010.Name = "cc8001MSR100F010"
        Me.cc8001MSR100F010.ReadOnly = True
        Me.cc8001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc8001MSR100F010.ToolTipText = "補足項目９８"
        Me.cc8001MSR100F010.Visible = False
        Me.cc8001MSR100F010.Width = 30
        '
        'cc9001MSR100F010
        '
        Me.cc9001MSR100F010.DataPropertyName = "ASST_ITM099_NM"
        Me.cc9001MSR100F010.HeaderText = "補足項目９９"
        Me.cc9001MSR100F010.Name = "cc9001MSR100F010"
        Me.cc9001MSR100F010.ReadOnly = True
        Me.cc9001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc9001MSR100F010.ToolTipText = "補足項目９９"
        Me.cc9001MSR100F010.Visible = False
        Me.cc9001MSR100F010.Width = 30
        '
        'cd0001MSR100F010
        '
        Me.cd0001MSR100F010.DataPropertyName = "ASST_ITM100_NM"
        Me.cd0001MSR100F010.HeaderText = "補足項目１００"
        Me.cd0001MSR100F010.Name = "cd0001MSR100F010"
        Me.cd0001MSR100F010.ReadOnly = True
        Me.cd0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd0001MSR100F010.ToolTipText = "補足項目１００"
        Me.cd0001MSR100F010.Visible = False
        Me.cd0001MSR100F010.Width = 30
        '
        'cd1001MSR100F010
        '
        Me.cd1001MSR100F010.DataPropertyName = "ASST_ITM101_NM"
        Me.cd1001MSR100F010.HeaderText = "補足項目１０１"
        Me.cd1001MSR100F010.Name = "cd1001MSR100F010"
        Me.cd1001MSR100F010.ReadOnly = True
        Me.cd1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd1001MSR100F010.ToolTipText = "補足項目１０１"
        Me.cd1001MSR100F010.Visible = False
        Me.cd1001MSR100F010.Width = 30
        '
        'cd2001MSR100F010
        '
        Me.cd2001MSR100F010.DataPropertyName = "ASST_ITM102_NM"
        Me.cd2001MSR100F010.HeaderText = "補足項目１０２"
        Me.cd2001MSR100F010.Name = "cd2001MSR100F010"
        Me.cd2001MSR100F010.ReadOnly = True
        Me.cd2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd2001MSR100F010.ToolTipText = "補足項目１０２"
        Me.cd2001MSR100F010.Visible = False
        Me.cd2001MSR100F010.Width = 30
        '
        'cd3001MSR100F010
        '
        Me.cd3001MSR100F010.DataPropertyName = "ASST_ITM103_NM"
        Me.cd3001MSR100F010.HeaderText = "補足項目１０３"
        Me.cd3001MSR100F010.Name = "cd3001MSR100F010"
        Me.cd3001MSR100F010.ReadOnly = True
        Me.cd3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd3001MSR100F010.ToolTipText = "補足項目１０３"
        Me.cd3001MSR100F010.Visible = False
        Me.cd3001MSR100F010.Width = 30
        '
        'cd4001MSR100F010
        '
        Me.cd4001MSR100F010.DataPropertyName = "ASST_ITM104_NM"
        Me.cd4001MSR100F010.HeaderText = "補足項目１０４"
        Me.cd4001MSR100F010.Name = "cd4001MSR100F010"
        Me.cd4001MSR100F010.ReadOnly = True
        Me.cd4001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd4001MSR100F010.ToolTipText = "補足項目１０４"
        Me.cd4001MSR100F010.Visible = False
        Me.cd4001MSR100F010.Width = 30
        '
        'cd5001MSR100F010
        '
        Me.cd5001MSR100F010.DataPropertyName = "ASST_ITM105_NM"
        Me.cd5001MSR100F010.HeaderText = "補足項目１０５"
        Me.cd5001MSR100F010.Name = "cd5001MSR100F010"
        Me.cd5001MSR100F010.ReadOnly = True
        Me.cd5001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd5001MSR100F010.ToolTipText = "補足項目１０５"
        Me.cd5001MSR100F010.Visible = False
        Me.cd5001MSR100F010.Width = 30
        '
        'cd6001MSR100F010
        '
        Me.cd6001MSR100F010.DataPropertyName = "ASST_ITM106_NM"
        Me.cd6001MSR100F010.HeaderText = "補足項目１０６"
        Me.cd6001MSR100F010.Name = "cd6001MSR100F010"
        Me.cd6001MSR100F010.ReadOnly = True
        Me.cd6001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd6001MSR100F010.ToolTipText = "補足項目１０６"
        Me.cd6001MSR100F010.Visible = False
        Me.cd6001MSR100F010.Width = 30
        '
        'cd7001MSR100F010
        '
        Me.cd7001MSR100F010.DataPropertyName = "ASST_ITM107_NM"
        Me.cd7001MSR100F010.HeaderText = "補足項目１０７"
        Me.cd7001MSR100F010.Name = "cd7001MSR100F010"
        Me.cd7001MSR100F010.ReadOnly = True
        Me.cd7001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd7001MSR100F010.ToolTipText = "補足項目１０７"
        Me.cd7001MSR100F010.Visible = False
        Me.cd7001MSR100F010.Width = 30
        '
        'cd8001MSR100F010
        '
        Me.cd8001MSR100F010.DataPropertyName = "ASST_ITM108_NM"
        Me.cd8001MSR100F010.HeaderText = "補足項目１０８"
        Me.cd8001MSR100F010.Name = "cd8001MSR100F010"
        Me.cd8001MSR100F010.ReadOnly = True
        Me.cd8001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd8001MSR100F010.ToolTipText = "補足項目１０８"
        Me.cd8001MSR100F010.Visible = False
        Me.cd8001MSR100F010.Width = 30
        '
        'cd9001MSR100F010
        '
        Me.cd9001MSR100F010.DataPropertyName = "ASST_ITM109_NM"
        Me.cd9001MSR100F010.HeaderText = "補足項目１０９"
        Me.cd9001MSR100F010.Name = "cd9001MSR100F010"
        Me.cd9001MSR100F010.ReadOnly = True
        Me.cd9001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd9001MSR100F010.ToolTipText = "補足項目１０９"
        Me.cd9001MSR100F010.Visible = False
        Me.cd9001MSR100F010.Width = 30
        '
        'ce0001MSR100F010
        '
        Me.ce0001MSR100F010.DataPropertyName = "ASST_ITM110_NM"
        Me.ce0001MSR100F010.HeaderText = "補足項目１１０"
        Me.ce0001MSR100F010.Name = "ce0001MSR100F010"
        Me.ce0001MSR100F010.ReadOnly = True
        Me.ce0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce0001MSR100F010.ToolTipText = "補足項目１１０"
        Me.ce0001MSR100F010.Visible = False
        Me.ce0001MSR100F010.Width = 30
        '
        'ce1001MSR100F010
        '
        Me.ce1001MSR100F010.DataPropertyName = "ASST_ITM111_NM"
        Me.ce1001MSR100F010.HeaderText = "補足項目１１１"
        Me.ce1001MSR100F010.Name = "ce1001MSR100F010"
        Me.ce1001MSR100F010.ReadOnly = True
        Me.ce1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce1001MSR100F010.ToolTipText = "補足項目１１１"
        Me.ce1001MSR100F010.Visible = False
        Me.ce1001MSR100F010.Width = 30
        '
        'ce2001MSR100F010
        '
        Me.ce2001MSR100F010.DataPropertyName = "ASST_ITM112_NM"
        Me.ce2001MSR100F010.HeaderText = "補足項目１１２"
        Me.ce2001MSR100F010.Name = "ce2001MSR100F010"
        Me.ce2001MSR100F010.ReadOnly = True
        Me.ce2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce2001MSR100F010.ToolTipText = "補足項目１１２"
        Me.ce2001MSR100F010.Visible = False
        Me.ce2001MSR100F010.Width = 30
        '
        'ce3001MSR100F010
        '
        Me.ce3001MSR100F010.DataPropertyName = "ASST_ITM113_NM"
        Me.ce3001MSR100F010.HeaderText = "補足項目１１３"
        Me.ce3001MSR100F010.Name = "ce3001MSR100F010"
        Me.ce3001MSR100F010.ReadOnly = True
        Me.ce3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce3001MSR100F010.ToolTipText = "補足項目１１３"
        Me.ce3001MSR100F010.Visible = False
        Me.ce3001MSR100F010.Width = 30
        '
        'ce4001MSR100F010
        '
        Me.ce4001MSR100F010.DataPropertyName = "ASST_ITM114_NM"
        Me.ce4001MSR100F010.HeaderText = "補足項目１１４"
        Me.ce4001MSR100F010.Name = "ce4001MSR100F010"
        Me.ce4001MSR100F010.ReadOnly = True
        Me.ce4001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce4001MSR100F010.ToolTipText = "補足項目１１４"
        Me.ce4001MSR100F010.Visible = False
        Me.ce4001MSR100F010.Width = 30
        '
        'ce5001MSR100F010
        '
        Me.ce5001MSR100F010.DataPropertyName = "ASST_ITM115_NM"
        Me.ce5001MSR100F010.HeaderText = "補足項目１１５"
        Me.ce5001MSR100F010.Name = "ce5001MSR100F010"
        Me.ce5001MSR100F010.ReadOnly = True
        Me.ce5001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce5001MSR100F010.ToolTipText = "補足項目１１５"
        Me.ce5001MSR100F010.Visible = False
        Me.ce5001MSR100F010.Width = 30
        '
        'ce6001MSR100F010
        '
        Me.ce6001MSR100F010.DataPropertyName = "ASST_ITM116_NM"
        Me.ce6001MSR100F010.HeaderText = "補足項目１１６"
        Me.ce6001MSR100F010.Name = "ce6001MSR100F010"
        Me.ce6001MSR100F010.ReadOnly = True
        Me.ce6001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce6001MSR100F010.ToolTipText = "補足項目１１６"
        Me.ce6001MSR100F010.Visible = False
        Me.ce6001MSR100F010.Width = 30
        '
        'ce7001MSR100F010
        '
        Me.ce7001MSR100F010.DataPropertyName = "ASST_ITM117_NM"
        Me.ce7001MSR100F010.HeaderText = "補足項目１１７"
        Me.ce7001MSR100F010.Name = "ce7001MSR100F010"
        Me.ce7001MSR100F010.ReadOnly = True
        Me.ce7001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce7001MSR100F010.ToolTipText = "補足項目１１７"
        Me.ce7001MSR100F010.Visible = False
        Me.ce7001MSR100F010.Width = 30
        '
        'ce8001MSR100F010
        '
        Me.ce8001MSR100F010.DataPropertyName = "ASST_ITM118_NM"
        Me.ce8001MSR100F010.HeaderText = "補足項目１１８"
        Me.ce8001MSR100F010.Name = "ce8001MSR100F010"
        Me.ce8001MSR100F010.ReadOnly = True
        Me.ce8001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce8001MSR100F010.ToolTipText = "補足項目１１８"
        Me.ce8001MSR100F010.Visible = False
        Me.ce8001MSR100F010.Width = 30
        '
        'ce9001MSR100F010
        '
        Me.ce9001MSR100F010.DataPropertyName = "ASST_ITM119_NM"
        Me.ce9001MSR100F010.HeaderText = "補足項目１１９"
        Me.ce9001MSR100F010.Name = "ce9001MSR100F010"
        Me.ce9001MSR100F010.ReadOnly = True
        Me.ce9001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ce9001MSR100F010.ToolTipText = "補足項目１１９"
        Me.ce9001MSR100F010.Visible = False
        Me.ce9001MSR100F010.Width = 30
        '
        'cf0001MSR100F010
        '
        Me.cf0001MSR100F010.DataPropertyName = "ASST_ITM120_NM"
        Me.cf0001MSR100F010.HeaderText = "補足項目１２０"
        Me.cf0001MSR100F010.Name = "cf0001MSR100F010"
        Me.cf0001MSR100F010.ReadOnly = True
        Me.cf0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf0001MSR100F010.ToolTipText = "補足項目１２０"
        Me.cf0001MSR100F010.Visible = False
        Me.cf0001MSR100F010.Width = 30
        '
        'cf1001MSR100F010
        '
        Me.cf1001MSR100F010.DataPropertyName = "ASST_ITM121_NM"
        Me.cf1001MSR100F010.HeaderText = "補足項目１２１"
        Me.cf1001MSR100F010.Name = "cf1001MSR100F010"
        Me.cf1001MSR100F010.ReadOnly = True
        Me.cf1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf1001MSR100F010.ToolTipText = "補足項目１２１"
        Me.cf1001MSR100F010.Visible = False
        Me.cf1001MSR100F010.Width = 30
        '
        'cf2001MSR100F010
        '
        Me.cf2001MSR100F010.DataPropertyName = "ASST_ITM122_NM"
        Me.cf2001MSR100F010.HeaderText = "補足項目１２２"
        Me.cf2001MSR100F010.Name = "cf2001MSR100F010"
        Me.cf2001MSR100F010.ReadOnly = True
        Me.cf2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf2001MSR100F010.ToolTipText = "補足項目１２２"
        Me.cf2001MSR100F010.Visible = False
        Me.cf2001MSR100F010.Width = 30
        '
        'cf3001MSR100F010
        '
        Me.cf3001MSR100F010.DataPropertyName = "ASST_ITM123_NM"
        Me.cf3001MSR100F010.HeaderText = "補足項目１２３"
        Me.cf3001MSR100F010.Name = "cf3001MSR100F010"
        Me.cf3001MSR100F010.ReadOnly = True
        Me.cf3001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf3001MSR100F010.ToolTipText = "補足項目１２３"
        Me.cf3001MSR100F010.Visible = False
        Me.cf3001MSR100F010.Width = 30
        '
        'cf4001MSR100F010
        '
        Me.cf4001MSR100F010.DataPropertyName = "ASST_ITM124_NM"
        Me.cf4001MSR100F010.HeaderText = "補足項目１２４"
        Me.cf4001MSR100F010.Name = "cf4001MSR100F010"
        Me.cf4001MSR100F010.ReadOnly = True
        Me.cf4001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf4001MSR100F010.ToolTipText = "補足項目１２４"
        Me.cf4001MSR100F010.Visible = False
        Me.cf4001MSR100F010.Width = 30
        '
        'cf5001MSR100F010
        '
        Me.cf5001MSR100F010.DataPropertyName = "ASST_ITM125_NM"
        Me.cf5001MSR100F010.HeaderText = "補足項目１２５"
        Me.cf5001MSR100F010.Name = "cf5001MSR100F010"
        Me.cf5001MSR100F010.ReadOnly = True
        Me.cf5001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf5001MSR100F010.ToolTipText = "補足項目１２５"
        Me.cf5001MSR100F010.Visible = False
        Me.cf5001MSR100F010.Width = 30
        '
        'cf6001MSR100F010
        '
        Me.cf6001MSR100F010.DataPropertyName = "ASST_ITM126_NM"
        Me.cf6001MSR100F010.HeaderText = "補足項目１２６"
        Me.cf6001MSR100F010.Name = "cf6001MSR100F010"
        Me.cf6001MSR100F010.ReadOnly = True
        Me.cf6001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf6001MSR100F010.ToolTipText = "補足項目１２６"
        Me.cf6001MSR100F010.Visible = False
        Me.cf6001MSR100F010.Width = 30
        '
        'cf7001MSR100F010
        '
        Me.cf7001MSR100F010.DataPropertyName = "ASST_ITM127_NM"
        Me.cf7001MSR100F010.HeaderText = "補足項目１２７"
        Me.cf7001MSR100F010.Name = "cf7001MSR100F010"
        Me.cf7001MSR100F010.ReadOnly = True
        Me.cf7001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf7001MSR100F010.ToolTipText = "補足項目１２７"
        Me.cf7001MSR100F010.Visible = False
        Me.cf7001MSR100F010.Width = 30
        '
        'cf8001MSR100F010
        '
        Me.cf8001MSR100F010.DataPropertyName = "ASST_ITM128_NM"
        Me.cf8001MSR100F010.HeaderText = "補足項目１２８"
        Me.cf8001MSR100F010.Name = "cf8001MSR100F010"
        Me.cf8001MSR100F010.ReadOnly = True
        Me.cf8001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf8001MSR100F010.ToolTipText = "補足項目１２８"
        Me.cf8001MSR100F010.Visible = False
        Me.cf8001MSR100F010.Width = 30
        '
        'cf9001MSR100F010
        '
        Me.cf9001MSR100F010.DataPropertyName = "ASST_ITM129_NM"
        Me.cf9001MSR100F010.HeaderText = "補足項目１２９"
        Me.cf9001MSR100F010.Name = "cf9001MSR100F010"
        Me.cf9001MSR100F010.ReadOnly = True
        Me.cf9001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cf9001MSR100F010.ToolTipText = "補足項目１２９"
        Me.cf9001MSR100F010.Visible = False
        Me.cf9001MSR100F010.Width = 30
        '
        'cg0001MSR100F010
        '
        Me.cg0001MSR100F010.DataPropertyName = "ASST_ITM130_NM"
        Me.cg0001MSR100F010.HeaderText = "補足項目１３０"
        Me.cg0001MSR100F010.Name = "cg0001MSR100F010"
        Me.cg0001MSR100F010.ReadOnly = True
        Me.cg0001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cg0001MSR100F010.ToolTipText = "補足項目１３０"
        Me.cg0001MSR100F010.Visible = False
        Me.cg0001MSR100F010.Width = 30
        '
        'cg1001MSR100F010
        '
        Me.cg1001MSR100F010.DataPropertyName = "ASST_ITM131_NM"
        Me.cg1001MSR100F010.HeaderText = "補足項目１３１"
        Me.cg1001MSR100F010.Name = "cg1001MSR100F010"
        Me.cg1001MSR100F010.ReadOnly = True
        Me.cg1001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cg1001MSR100F010.ToolTipText = "補足項目１３１"
        Me.cg1001MSR100F010.Visible = False
        Me.cg1001MSR100F010.Width = 30
        '
        'cg2001MSR100F010
        '
        Me.cg2001MSR100F010.DataPropertyName = "ASST_ITM132_NM"
        Me.cg2001MSR100F010.HeaderText = "補足項目１３２"
        Me.cg2001MSR100F010.Name = "cg2001MSR100F010"
        Me.cg2001MSR100F010.ReadOnly = True
        Me.cg2001MSR100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cg2001MSR100F010.ToolTipText = "補足項目１３２"
        Me.cg2001MSR100F010.Visible = False
        Me.cg2001MSR100F010.Width = 30
        '
        'MSR100F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 683)
        Me.Controls.Add(Me.dgv001MSR100F010)
        Me.Name = "MSR100F010"
        Me.Text = "補足項目１情報一覧"
        Me.Title = "補 足 項 目 １ 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR100F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR100F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
