Partial Class MSR110F010
    Inherits MSR.MSR000F020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MSR110F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MSR110F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.c02001MSR110F010 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.c03001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd9001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c32001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c33001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c34001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c35001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c36001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c37001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c38001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c39001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c40001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c41001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c42001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c43001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c44001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c45001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c46001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c47001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c48001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c49001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c50001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c51001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c52001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c53001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c54001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c55001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c56001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c57001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c58001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c59001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c60001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c61001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c62001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c63001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c64001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c65001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c66001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c67001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c68001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c69001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c70001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c71001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c72001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c73001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c74001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c75001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c76001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c77001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c78001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c79001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c80001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c81001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c82001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c83001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c84001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c85001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c86001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c87001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c88001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c89001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c90001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c91001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c92001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c93001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c94001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c95001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c96001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c97001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c98001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c99001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca0001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca1001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca2001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca3001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca4001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca5001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca6001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca7001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca8001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ca9001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb0001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb1001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb2001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb3001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb4001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb5001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb6001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb7001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb8001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb9001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc0001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc1001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc2001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc3001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc4001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc5001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc6001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc7001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc8001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cc9001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd0001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd1001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd2001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd3001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd4001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd5001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd6001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd7001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cd8001MSR110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv001MSR110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn005MSR000F020
        '
        Me.btn005MSR000F020.Location = New System.Drawing.Point(930, 8)
        '
        'btn008MSR000F020
        '
        Me.btn008MSR000F020.Location = New System.Drawing.Point(660, 8)
        '
        'btn007MSR000F020
        '
        Me.btn007MSR000F020.Location = New System.Drawing.Point(750, 8)
        '
        'btn006MSR000F020
        '
        Me.btn006MSR000F020.Location = New System.Drawing.Point(840, 8)
        '
        'btn004MSR000F020
        '
        Me.btn004MSR000F020.Location = New System.Drawing.Point(1020, 8)
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(433, 35)
        Me.lbl002MSR000F020.Text = "補 足 項 目 ２ 情 報 一 覧"
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1110, 80)
        '
        'lbl021MSR000F020
        '
        Me.lbl021MSR000F020.Location = New System.Drawing.Point(936, 60)
        '
        'lbl020MSR000F020
        '
        Me.lbl020MSR000F020.Location = New System.Drawing.Point(829, 56)
        '
        'lbl022MSR000F020
        '
        Me.lbl022MSR000F020.Location = New System.Drawing.Point(965, 56)
        '
        'lbl023MSR000F020
        '
        Me.lbl023MSR000F020.Location = New System.Drawing.Point(1073, 60)
        '
        'grp017MSR000F020
        '
        Me.grp017MSR000F020.Location = New System.Drawing.Point(482, 2)
        '
        'dgv001MSR110F010
        '
        Me.dgv001MSR110F010.AllowUserToAddRows = False
        Me.dgv001MSR110F010.AllowUserToDeleteRows = False
        Me.dgv001MSR110F010.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR110F010.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MSR110F010.ColumnHeadersHeight = 21
        Me.dgv001MSR110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MSR110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MSR110F010, Me.c02001MSR110F010, Me.c03001MSR110F010, Me.c04001MSR110F010, Me.c05001MSR110F010, Me.cd9001MSR110F010, Me.c06001MSR110F010, Me.c07001MSR110F010, Me.c08001MSR110F010, Me.c09001MSR110F010, Me.c10001MSR110F010, Me.c11001MSR110F010, Me.c12001MSR110F010, Me.c13001MSR110F010, Me.c14001MSR110F010, Me.c15001MSR110F010, Me.c16001MSR110F010, Me.c17001MSR110F010, Me.c18001MSR110F010, Me.c19001MSR110F010, Me.c20001MSR110F010, Me.c21001MSR110F010, Me.c22001MSR110F010, Me.c23001MSR110F010, Me.c24001MSR110F010, Me.c25001MSR110F010, Me.c26001MSR110F010, Me.c27001MSR110F010, Me.c28001MSR110F010, Me.c29001MSR110F010, Me.c30001MSR110F010, Me.c31001MSR110F010, Me.c32001MSR110F010, Me.c33001MSR110F010, Me.c34001MSR110F010, Me.c35001MSR110F010, Me.c36001MSR110F010, Me.c37001MSR110F010, Me.c38001MSR110F010, Me.c39001MSR110F010, Me.c40001MSR110F010, Me.c41001MSR110F010, Me.c42001MSR110F010, Me.c43001MSR110F010, Me.c44001MSR110F010, Me.c45001MSR110F010, Me.c46001MSR110F010, Me.c47001MSR110F010, Me.c48001MSR110F010, Me.c49001MSR110F010, Me.c50001MSR110F010, Me.c51001MSR110F010, Me.c52001MSR110F010, Me.c53001MSR110F010, Me.c54001MSR110F010, Me.c55001MSR110F010, Me.c56001MSR110F010, Me.c57001MSR110F010, Me.c58001MSR110F010, Me.c59001MSR110F010, Me.c60001MSR110F010, Me.c61001MSR110F010, Me.c62001MSR110F010, Me.c63001MSR110F010, Me.c64001MSR110F010, Me.c65001MSR110F010, Me.c66001MSR110F010, Me.c67001MSR110F010, Me.c68001MSR110F010, Me.c69001MSR110F010, Me.c70001MSR110F010, Me.c71001MSR110F010, Me.c72001MSR110F010, Me.c73001MSR110F010, Me.c74001MSR110F010, Me.c75001MSR110F010, Me.c76001MSR110F010, Me.c77001MSR110F010, Me.c78001MSR110F010, Me.c79001MSR110F010, Me.c80001MSR110F010, Me.c81001MSR110F010, Me.c82001MSR110F010, Me.c83001MSR110F010, Me.c84001MSR110F010, Me.c85001MSR110F010, Me.c86001MSR110F010, Me.c87001MSR110F010, Me.c88001MSR110F010, Me.c89001MSR110F010, Me.c90001MSR110F010, Me.c91001MSR110F010, Me.c92001MSR110F010, Me.c93001MSR110F010, Me.c94001MSR110F010, Me.c95001MSR110F010, Me.c96001MSR110F010, Me.c97001MSR110F010, Me.c98001MSR110F010, Me.c99001MSR110F010, Me.ca0001MSR110F010, Me.ca1001MSR110F010, Me.ca2001MSR110F010, Me.ca3001MSR110F010, Me.ca4001MSR110F010, Me.ca5001MSR110F010, Me.ca6001MSR110F010, Me.ca7001MSR110F010, Me.ca8001MSR110F010, Me.ca9001MSR110F010, Me.cb0001MSR110F010, Me.cb1001MSR110F010, Me.cb2001MSR110F010, Me.cb3001MSR110F010, Me.cb4001MSR110F010, Me.cb5001MSR110F010, Me.cb6001MSR110F010, Me.cb7001MSR110F010, Me.cb8001MSR110F010, Me.cb9001MSR110F010, Me.cc0001MSR110F010, Me.cc1001MSR110F010, Me.cc2001MSR110F010, Me.cc3001MSR110F010, Me.cc4001MSR110F010, Me.cc5001MSR110F010, Me.cc6001MSR110F010, Me.cc7001MSR110F010, Me.cc8001MSR110F010, Me.cc9001MSR110F010, Me.cd0001MSR110F010, Me.cd1001MSR110F010, Me.cd2001MSR110F010, Me.cd3001MSR110F010, Me.cd4001MSR110F010, Me.cd5001MSR110F010, Me.cd6001MSR110F010, Me.cd7001MSR110F010, Me.cd8001MSR110F010})
        Me.dgv001MSR110F010.EnableHeadersVisualStyles = False
        Me.dgv001MSR110F010.Location = New System.Drawing.Point(2, 82)
        Me.dgv001MSR110F010.MultiSelect = False
        Me.dgv001MSR110F010.Name = "dgv001MSR110F010"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR110F010.RowHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.dgv001MSR110F010.RowHeadersVisible = False
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv001MSR110F010.RowsDefaultCellStyle = DataGridViewCellStyle41
        Me.dgv001MSR110F010.RowTemplate.Height = 21
        Me.dgv001MSR110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MSR110F010.Size = New System.Drawing.Size(1110, 573)
        Me.dgv001MSR110F010.TabIndex = 2
        '
        'c01001MSR110F010
        '
        Me.c01001MSR110F010.DataPropertyName = "SELECTED"
        Me.c01001MSR110F010.FalseValue = "0"
        Me.c01001MSR110F010.Frozen = True
        Me.c01001MSR110F010.HeaderText = ""
        Me.c01001MSR110F010.Name = "c01001MSR110F010"
        Me.c01001MSR110F010.TrueValue = "1"
        Me.c01001MSR110F010.Width = 25
        '
        'c02001MSR110F010
        '
        Me.c02001MSR110F010.DataPropertyName = "PATIENT_NO"
        Me.c02001MSR110F010.Frozen = True
        Me.c02001MSR110F010.HeaderText = "患者番号"
        Me.c02001MSR110F010.Name = "c02001MSR110F010"
        Me.c02001MSR110F010.ReadOnly = True
        Me.c02001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MSR110F010.ToolTipText = "患者番号"
        Me.c02001MSR110F010.Width = 95
        '
        'c03001MSR110F010
        '
        Me.c03001MSR110F010.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "N0"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.c03001MSR110F010.DefaultCellStyle = DataGridViewCellStyle42
        Me.c03001MSR110F010.HeaderText = "入番"
        Me.c03001MSR110F010.Name = "c03001MSR110F010"
        Me.c03001MSR110F010.ReadOnly = True
        Me.c03001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MSR110F010.ToolTipText = "入番"
        Me.c03001MSR110F010.Width = 50
        '
        'c04001MSR110F010
        '
        Me.c04001MSR110F010.DataPropertyName = "CH_NO"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "N0"
        Me.c04001MSR110F010.DefaultCellStyle = DataGridViewCellStyle43
        Me.c04001MSR110F010.HeaderText = "科番"
        Me.c04001MSR110F010.Name = "c04001MSR110F010"
        Me.c04001MSR110F010.ReadOnly = True
        Me.c04001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MSR110F010.ToolTipText = "科番"
        Me.c04001MSR110F010.Width = 50
        '
        'c05001MSR110F010
        '
        Me.c05001MSR110F010.DataPropertyName = "PATIENT_NM"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.c05001MSR110F010.DefaultCellStyle = DataGridViewCellStyle44
        Me.c05001MSR110F010.HeaderText = "氏名"
        Me.c05001MSR110F010.Name = "c05001MSR110F010"
        Me.c05001MSR110F010.ReadOnly = True
        Me.c05001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MSR110F010.ToolTipText = "氏名"
        Me.c05001MSR110F010.Width = 145
        '
        'cd9001MSR110F010
        '
        Me.cd9001MSR110F010.DataPropertyName = "PATIENT_KNM"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cd9001MSR110F010.DefaultCellStyle = DataGridViewCellStyle45
        Me.cd9001MSR110F010.HeaderText = "カナ"
        Me.cd9001MSR110F010.Name = "cd9001MSR110F010"
        Me.cd9001MSR110F010.ReadOnly = True
        Me.cd9001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd9001MSR110F010.ToolTipText = "氏名カナ"
        Me.cd9001MSR110F010.Visible = False
        Me.cd9001MSR110F010.Width = 145
        '
        'c06001MSR110F010
        '
        Me.c06001MSR110F010.DataPropertyName = "GENDER_NM"
        Me.c06001MSR110F010.HeaderText = "性"
        Me.c06001MSR110F010.Name = "c06001MSR110F010"
        Me.c06001MSR110F010.ReadOnly = True
        Me.c06001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MSR110F010.ToolTipText = "性"
        Me.c06001MSR110F010.Visible = False
        Me.c06001MSR110F010.Width = 30
        '
        'c07001MSR110F010
        '
        Me.c07001MSR110F010.DataPropertyName = "BIRTH_DT"
        Me.c07001MSR110F010.HeaderText = "生年月日"
        Me.c07001MSR110F010.Name = "c07001MSR110F010"
        Me.c07001MSR110F010.ReadOnly = True
        Me.c07001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MSR110F010.ToolTipText = "生年月日"
        Me.c07001MSR110F010.Visible = False
        Me.c07001MSR110F010.Width = 95
        '
        'c08001MSR110F010
        '
        Me.c08001MSR110F010.DataPropertyName = "FIRSTHSPVST_DT"
        Me.c08001MSR110F010.HeaderText = "初回来院日"
        Me.c08001MSR110F010.Name = "c08001MSR110F010"
        Me.c08001MSR110F010.ReadOnly = True
        Me.c08001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MSR110F010.ToolTipText = "初回来院日"
        Me.c08001MSR110F010.Visible = False
        Me.c08001MSR110F010.Width = 95
        '
        'c09001MSR110F010
        '
        Me.c09001MSR110F010.DataPropertyName = "LASTHSPVST_DT"
        Me.c09001MSR110F010.HeaderText = "最終来院日"
        Me.c09001MSR110F010.Name = "c09001MSR110F010"
        Me.c09001MSR110F010.ReadOnly = True
        Me.c09001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MSR110F010.ToolTipText = "最終来院日"
        Me.c09001MSR110F010.Visible = False
        Me.c09001MSR110F010.Width = 95
        '
        'c10001MSR110F010
        '
        Me.c10001MSR110F010.DataPropertyName = "LASTLEFTHSP_DT"
        Me.c10001MSR110F010.HeaderText = "最終退院日"
        Me.c10001MSR110F010.Name = "c10001MSR110F010"
        Me.c10001MSR110F010.ReadOnly = True
        Me.c10001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MSR110F010.ToolTipText = "最終退院日"
        Me.c10001MSR110F010.Visible = False
        Me.c10001MSR110F010.Width = 95
        '
        'c11001MSR110F010
        '
        Me.c11001MSR110F010.DataPropertyName = "NEW_AREA_RNM"
        Me.c11001MSR110F010.HeaderText = "診療圏"
        Me.c11001MSR110F010.Name = "c11001MSR110F010"
        Me.c11001MSR110F010.ReadOnly = True
        Me.c11001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MSR110F010.ToolTipText = "診療圏"
        Me.c11001MSR110F010.Visible = False
        Me.c11001MSR110F010.Width = 65
        '
        'c12001MSR110F010
        '
        Me.c12001MSR110F010.DataPropertyName = "DEATH_LCT_RNM"
        Me.c12001MSR110F010.HeaderText = "死亡場所"
        Me.c12001MSR110F010.Name = "c12001MSR110F010"
        Me.c12001MSR110F010.ReadOnly = True
        Me.c12001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MSR110F010.ToolTipText = "死亡場所"
        Me.c12001MSR110F010.Visible = False
        Me.c12001MSR110F010.Width = 80
        '
        'c13001MSR110F010
        '
        Me.c13001MSR110F010.DataPropertyName = "DEATH_DT"
        Me.c13001MSR110F010.HeaderText = "死亡日"
        Me.c13001MSR110F010.Name = "c13001MSR110F010"
        Me.c13001MSR110F010.ReadOnly = True
        Me.c13001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MSR110F010.ToolTipText = "死亡日"
        Me.c13001MSR110F010.Visible = False
        Me.c13001MSR110F010.Width = 95
        '
        'c14001MSR110F010
        '
        Me.c14001MSR110F010.DataPropertyName = "DEATH_AGE"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "N0"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.c14001MSR110F010.DefaultCellStyle = DataGridViewCellStyle46
        Me.c14001MSR110F010.HeaderText = "死年齢"
        Me.c14001MSR110F010.Name = "c14001MSR110F010"
        Me.c14001MSR110F010.ReadOnly = True
        Me.c14001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c14001MSR110F010.ToolTipText = "死年齢"
        Me.c14001MSR110F010.Visible = False
        Me.c14001MSR110F010.Width = 65
        '
        'c15001MSR110F010
        '
        Me.c15001MSR110F010.DataPropertyName = "DEATH_DIV_RNM"
        Me.c15001MSR110F010.HeaderText = "死亡区分"
        Me.c15001MSR110F010.Name = "c15001MSR110F010"
        Me.c15001MSR110F010.ReadOnly = True
        Me.c15001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c15001MSR110F010.ToolTipText = "死亡区分"
        Me.c15001MSR110F010.Visible = False
        Me.c15001MSR110F010.Width = 80
        '
        'c16001MSR110F010
        '
        Me.c16001MSR110F010.DataPropertyName = "AFTER_OPE_DEATH_DIV_RNM"
        Me.c16001MSR110F010.HeaderText = "術後死亡"
        Me.c16001MSR110F010.Name = "c16001MSR110F010"
        Me.c16001MSR110F010.ReadOnly = True
        Me.c16001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c16001MSR110F010.ToolTipText = "術後死亡"
        Me.c16001MSR110F010.Visible = False
        Me.c16001MSR110F010.Width = 80
        '
        'c17001MSR110F010
        '
        Me.c17001MSR110F010.DataPropertyName = "AUTOPSY_CHK_NM"
        Me.c17001MSR110F010.HeaderText = "剖検"
        Me.c17001MSR110F010.Name = "c17001MSR110F010"
        Me.c17001MSR110F010.ReadOnly = True
        Me.c17001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c17001MSR110F010.ToolTipText = "剖検"
        Me.c17001MSR110F010.Visible = False
        Me.c17001MSR110F010.Width = 45
        '
        'c18001MSR110F010
        '
        Me.c18001MSR110F010.DataPropertyName = "HSP_DT"
        Me.c18001MSR110F010.HeaderText = "入院日"
        Me.c18001MSR110F010.Name = "c18001MSR110F010"
        Me.c18001MSR110F010.ReadOnly = True
        Me.c18001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c18001MSR110F010.ToolTipText = "入院日"
        Me.c18001MSR110F010.Visible = False
        Me.c18001MSR110F010.Width = 95
        '
        'c19001MSR110F010
        '
        Me.c19001MSR110F010.DataPropertyName = "OUT_HSP_DT"
        Me.c19001MSR110F010.HeaderText = "退院日"
        Me.c19001MSR110F010.Name = "c19001MSR110F010"
        Me.c19001MSR110F010.ReadOnly = True
        Me.c19001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c19001MSR110F010.ToolTipText = "退院日"
        Me.c19001MSR110F010.Visible = False
        Me.c19001MSR110F010.Width = 95
        '
        'c20001MSR110F010
        '
        Me.c20001MSR110F010.DataPropertyName = "BYOREKI_NO"
        Me.c20001MSR110F010.HeaderText = "病歴番号"
        Me.c20001MSR110F010.Name = "c20001MSR110F010"
        Me.c20001MSR110F010.ReadOnly = True
        Me.c20001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c20001MSR110F010.ToolTipText = "病歴番号"
        Me.c20001MSR110F010.Visible = False
        Me.c20001MSR110F010.Width = 95
        '
        'c21001MSR110F010
        '
        Me.c21001MSR110F010.DataPropertyName = "DEPT_RNM"
        Me.c21001MSR110F010.HeaderText = "診療科"
        Me.c21001MSR110F010.Name = "c21001MSR110F010"
        Me.c21001MSR110F010.ReadOnly = True
        Me.c21001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c21001MSR110F010.ToolTipText = "診療科"
        Me.c21001MSR110F010.Width = 65
        '
        'c22001MSR110F010
        '
        Me.c22001MSR110F010.DataPropertyName = "WARD_RNM"
        Me.c22001MSR110F010.HeaderText = "病棟"
        Me.c22001MSR110F010.Name = "c22001MSR110F010"
        Me.c22001MSR110F010.ReadOnly = True
        Me.c22001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c22001MSR110F010.ToolTipText = "病棟"
        Me.c22001MSR110F010.Visible = False
        Me.c22001MSR110F010.Width = 65
        '
        'c23001MSR110F010
        '
        Me.c23001MSR110F010.DataPropertyName = "C_STAFF_NM"
        Me.c23001MSR110F010.HeaderText = "医師"
        Me.c23001MSR110F010.Name = "c23001MSR110F010"
        Me.c23001MSR110F010.ReadOnly = True
        Me.c23001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c23001MSR110F010.ToolTipText = "医師"
        Me.c23001MSR110F010.Visible = False
        Me.c23001MSR110F010.Width = 145
        '
        'c24001MSR110F010
        '
        Me.c24001MSR110F010.DataPropertyName = "START_DT"
        Me.c24001MSR110F010.HeaderText = "開始日"
        Me.c24001MSR110F010.Name = "c24001MSR110F010"
        Me.c24001MSR110F010.ReadOnly = True
        Me.c24001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c24001MSR110F010.ToolTipText = "開始日"
        Me.c24001MSR110F010.Visible = False
        Me.c24001MSR110F010.Width = 95
        '
        'c25001MSR110F010
        '
        Me.c25001MSR110F010.DataPropertyName = "HSP_CNL_RNM"
        Me.c25001MSR110F010.HeaderText = "始経路"
        Me.c25001MSR110F010.Name = "c25001MSR110F010"
        Me.c25001MSR110F010.ReadOnly = True
        Me.c25001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c25001MSR110F010.ToolTipText = "始経路"
        Me.c25001MSR110F010.Visible = False
        Me.c25001MSR110F010.Width = 65
        '
        'c26001MSR110F010
        '
        Me.c26001MSR110F010.DataPropertyName = "END_DT"
        Me.c26001MSR110F010.HeaderText = "終了日"
        Me.c26001MSR110F010.Name = "c26001MSR110F010"
        Me.c26001MSR110F010.ReadOnly = True
        Me.c26001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c26001MSR110F010.ToolTipText = "終了日"
        Me.c26001MSR110F010.Width = 95
        '
        'c27001MSR110F010
        '
        Me.c27001MSR110F010.DataPropertyName = "END_AGE"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c27001MSR110F010.DefaultCellStyle = DataGridViewCellStyle47
        Me.c27001MSR110F010.HeaderText = "終年齢"
        Me.c27001MSR110F010.Name = "c27001MSR110F010"
        Me.c27001MSR110F010.ReadOnly = True
        Me.c27001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c27001MSR110F010.ToolTipText = "終年齢"
        Me.c27001MSR110F010.Width = 65
        '
        'c28001MSR110F010
        '
        Me.c28001MSR110F010.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c28001MSR110F010.HeaderText = "終経路"
        Me.c28001MSR110F010.Name = "c28001MSR110F010"
        Me.c28001MSR110F010.ReadOnly = True
        Me.c28001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c28001MSR110F010.ToolTipText = "終経路"
        Me.c28001MSR110F010.Visible = False
        Me.c28001MSR110F010.Width = 65
        '
        'c29001MSR110F010
        '
        Me.c29001MSR110F010.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c29001MSR110F010.HeaderText = "終転帰"
        Me.c29001MSR110F010.Name = "c29001MSR110F010"
        Me.c29001MSR110F010.ReadOnly = True
        Me.c29001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c29001MSR110F010.ToolTipText = "終転帰"
        Me.c29001MSR110F010.Visible = False
        Me.c29001MSR110F010.Width = 65
        '
        'c30001MSR110F010
        '
        Me.c30001MSR110F010.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "N0"
        DataGridViewCellStyle48.NullValue = Nothing
        Me.c30001MSR110F010.DefaultCellStyle = DataGridViewCellStyle48
        Me.c30001MSR110F010.HeaderText = "科日数"
        Me.c30001MSR110F010.Name = "c30001MSR110F010"
        Me.c30001MSR110F010.ReadOnly = True
        Me.c30001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c30001MSR110F010.ToolTipText = "科日数"
        Me.c30001MSR110F010.Visible = False
        Me.c30001MSR110F010.Width = 65
        '
        'c31001MSR110F010
        '
        Me.c31001MSR110F010.DataPropertyName = "TEXT1"
        Me.c31001MSR110F010.HeaderText = "テキスト項目１"
        Me.c31001MSR110F010.Name = "c31001MSR110F010"
        Me.c31001MSR110F010.ReadOnly = True
        Me.c31001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c31001MSR110F010.ToolTipText = "テキスト項目１"
        '
        'c32001MSR110F010
        '
        Me.c32001MSR110F010.DataPropertyName = "TEXT2"
        Me.c32001MSR110F010.HeaderText = "テキスト項目２"
        Me.c32001MSR110F010.Name = "c32001MSR110F010"
        Me.c32001MSR110F010.ReadOnly = True
        Me.c32001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c32001MSR110F010.ToolTipText = "テキスト項目２"
        '
        'c33001MSR110F010
        '
        Me.c33001MSR110F010.DataPropertyName = "TEXT3"
        Me.c33001MSR110F010.HeaderText = "テキスト項目３"
        Me.c33001MSR110F010.Name = "c33001MSR110F010"
        Me.c33001MSR110F010.ReadOnly = True
        Me.c33001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c33001MSR110F010.ToolTipText = "テキスト項目３"
        '
        'c34001MSR110F010
        '
        Me.c34001MSR110F010.DataPropertyName = "TEXT4"
        Me.c34001MSR110F010.HeaderText = "テキスト項目４"
        Me.c34001MSR110F010.Name = "c34001MSR110F010"
        Me.c34001MSR110F010.ReadOnly = True
        Me.c34001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c34001MSR110F010.ToolTipText = "テキスト項目４"
        '
        'c35001MSR110F010
        '
        Me.c35001MSR110F010.DataPropertyName = "TEXT5"
        Me.c35001MSR110F010.HeaderText = "テキスト項目５"
        Me.c35001MSR110F010.Name = "c35001MSR110F010"
        Me.c35001MSR110F010.ReadOnly = True
        Me.c35001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c35001MSR110F010.ToolTipText = "テキスト項目５"
        '
        'c36001MSR110F010
        '
        Me.c36001MSR110F010.DataPropertyName = "TEXT6"
        Me.c36001MSR110F010.HeaderText = "テキスト項目６"
        Me.c36001MSR110F010.Name = "c36001MSR110F010"
        Me.c36001MSR110F010.ReadOnly = True
        Me.c36001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c36001MSR110F010.ToolTipText = "テキスト項目６"
        Me.c36001MSR110F010.Visible = False
        '
        'c37001MSR110F010
        '
        Me.c37001MSR110F010.DataPropertyName = "TEXT7"
        Me.c37001MSR110F010.HeaderText = "テキスト項目７"
        Me.c37001MSR110F010.Name = "c37001MSR110F010"
        Me.c37001MSR110F010.ReadOnly = True
        Me.c37001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c37001MSR110F010.ToolTipText = "テキスト項目７"
        Me.c37001MSR110F010.Visible = False
        '
        'c38001MSR110F010
        '
        Me.c38001MSR110F010.DataPropertyName = "TEXT8"
        Me.c38001MSR110F010.HeaderText = "テキスト項目８"
        Me.c38001MSR110F010.Name = "c38001MSR110F010"
        Me.c38001MSR110F010.ReadOnly = True
        Me.c38001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c38001MSR110F010.ToolTipText = "テキスト項目８"
        Me.c38001MSR110F010.Visible = False
        '
        'c39001MSR110F010
        '
        Me.c39001MSR110F010.DataPropertyName = "TEXT9"
        Me.c39001MSR110F010.HeaderText = "テキスト項目９"
        Me.c39001MSR110F010.Name = "c39001MSR110F010"
        Me.c39001MSR110F010.ReadOnly = True
        Me.c39001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c39001MSR110F010.ToolTipText = "テキスト項目９"
        Me.c39001MSR110F010.Visible = False
        '
        'c40001MSR110F010
        '
        Me.c40001MSR110F010.DataPropertyName = "TEXT10"
        Me.c40001MSR110F010.HeaderText = "テキスト項目１０"
        Me.c40001MSR110F010.Name = "c40001MSR110F010"
        Me.c40001MSR110F010.ReadOnly = True
        Me.c40001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c40001MSR110F010.ToolTipText = "テキスト項目１０"
        Me.c40001MSR110F010.Visible = False
        '
        'c41001MSR110F010
        '
        Me.c41001MSR110F010.DataPropertyName = "NUMBER1"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "N0"
        Me.c41001MSR110F010.DefaultCellStyle = DataGridViewCellStyle49
        Me.c41001MSR110F010.HeaderText = "数値項目１"
        Me.c41001MSR110F010.Name = "c41001MSR110F010"
        Me.c41001MSR110F010.ReadOnly = True
        Me.c41001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c41001MSR110F010.ToolTipText = "数値項目１"
        Me.c41001MSR110F010.Visible = False
        Me.c41001MSR110F010.Width = 65
        '
        'c42001MSR110F010
        '
        Me.c42001MSR110F010.DataPropertyName = "NUMBER2"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N0"
        Me.c42001MSR110F010.DefaultCellStyle = DataGridViewCellStyle26
        Me.c42001MSR110F010.HeaderText = "数値項目２"
        Me.c42001MSR110F010.Name = "c42001MSR110F010"
        Me.c42001MSR110F010.ReadOnly = True
        Me.c42001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c42001MSR110F010.ToolTipText = "数値項目２"
        Me.c42001MSR110F010.Visible = False
        Me.c42001MSR110F010.Width = 65
        '
        'c43001MSR110F010
        '
        Me.c43001MSR110F010.DataPropertyName = "NUMBER3"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        Me.c43001MSR110F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c43001MSR110F010.HeaderText = "数値項目３"
        Me.c43001MSR110F010.Name = "c43001MSR110F010"
        Me.c43001MSR110F010.ReadOnly = True
        Me.c43001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c43001MSR110F010.ToolTipText = "数値項目３"
        Me.c43001MSR110F010.Visible = False
        Me.c43001MSR110F010.Width = 65
        '
        'c44001MSR110F010
        '
        Me.c44001MSR110F010.DataPropertyName = "NUMBER4"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.c44001MSR110F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c44001MSR110F010.HeaderText = "数値項目４"
        Me.c44001MSR110F010.Name = "c44001MSR110F010"
        Me.c44001MSR110F010.ReadOnly = True
        Me.c44001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c44001MSR110F010.ToolTipText = "数値項目４"
        Me.c44001MSR110F010.Visible = False
        Me.c44001MSR110F010.Width = 65
        '
        'c45001MSR110F010
        '
        Me.c45001MSR110F010.DataPropertyName = "NUMBER5"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N0"
        Me.c45001MSR110F010.DefaultCellStyle = DataGridViewCellStyle27
        Me.c45001MSR110F010.HeaderText = "数値項目５"
        Me.c45001MSR110F010.Name = "c45001MSR110F010"
        Me.c45001MSR110F010.ReadOnly = True
        Me.c45001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c45001MSR110F010.ToolTipText = "数値項目５"
        Me.c45001MSR110F010.Visible = False
        Me.c45001MSR110F010.Width = 65
        '
        'c46001MSR110F010
        '
        Me.c46001MSR110F010.DataPropertyName = "NUMBER6"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        Me.c46001MSR110F010.DefaultCellStyle = DataGridViewCellStyle8
        Me.c46001MSR110F010.HeaderText = "数値項目６"
        Me.c46001MSR110F010.Name = "c46001MSR110F010"
        Me.c46001MSR110F010.ReadOnly = True
        Me.c46001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c46001MSR110F010.ToolTipText = "数値項目６"
        Me.c46001MSR110F010.Visible = False
        Me.c46001MSR110F010.Width = 65
        '
        'c47001MSR110F010
        '
        Me.c47001MSR110F010.DataPropertyName = "NUMBER7"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N0"
        Me.c47001MSR110F010.DefaultCellStyle = DataGridViewCellStyle28
        Me.c47001MSR110F010.HeaderText = "数値項目７"
        Me.c47001MSR110F010.Name = "c47001MSR110F010"
        Me.c47001MSR110F010.ReadOnly = True
        Me.c47001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c47001MSR110F010.ToolTipText = "数値項目７"
        Me.c47001MSR110F010.Visible = False
        Me.c47001MSR110F010.Width = 65
        '
        'c48001MSR110F010
        '
        Me.c48001MSR110F010.DataPropertyName = "NUMBER8"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N0"
        Me.c48001MSR110F010.DefaultCellStyle = DataGridViewCellStyle29
        Me.c48001MSR110F010.HeaderText = "数値項目８"
        Me.c48001MSR110F010.Name = "c48001MSR110F010"
        Me.c48001MSR110F010.ReadOnly = True
        Me.c48001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c48001MSR110F010.ToolTipText = "数値項目８"
        Me.c48001MSR110F010.Visible = False
        Me.c48001MSR110F010.Width = 65
        '
        'c49001MSR110F010
        '
        Me.c49001MSR110F010.DataPropertyName = "NUMBER9"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N0"
        Me.c49001MSR110F010.DefaultCellStyle = DataGridViewCellStyle30
        Me.c49001MSR110F010.HeaderText = "数値項目９"
        Me.c49001MSR110F010.Name = "c49001MSR110F010"
        Me.c49001MSR110F010.ReadOnly = True
        Me.c49001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c49001MSR110F010.ToolTipText = "数値項目９"
        Me.c49001MSR110F010.Visible = False
        Me.c49001MSR110F010.Width = 65
        '
        'c50001MSR110F010
        '
        Me.c50001MSR110F010.DataPropertyName = "NUMBER10"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N0"
        Me.c50001MSR110F010.DefaultCellStyle = DataGridViewCellStyle31
        Me.c50001MSR110F010.HeaderText = "数値項目１０"
        Me.c50001MSR110F010.Name = "c50001MSR110F010"
        Me.c50001MSR110F010.ReadOnly = True
        Me.c50001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c50001MSR110F010.ToolTipText = "数値項目１０"
        Me.c50001MSR110F010.Visible = False
        Me.c50001MSR110F010.Width = 65
        '
        'c51001MSR110F010
        '
        Me.c51001MSR110F010.DataPropertyName = "DATE1"
        Me.c51001MSR110F010.HeaderText = "日付項目１"
        Me.c51001MSR110F010.Name = "c51001MSR110F010"
        Me.c51001MSR110F010.ReadOnly = True
        Me.c51001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c51001MSR110F010.ToolTipText = "日付項目１"
        Me.c51001MSR110F010.Visible = False
        Me.c51001MSR110F010.Width = 95
        '
        'c52001MSR110F010
        '
        Me.c52001MSR110F010.DataPropertyName = "DATE2"
        Me.c52001MSR110F010.HeaderText = "日付項目２"
        Me.c52001MSR110F010.Name = "c52001MSR110F010"
        Me.c52001MSR110F010.ReadOnly = True
        Me.c52001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c52001MSR110F010.ToolTipText = "日付項目２"
        Me.c52001MSR110F010.Visible = False
        Me.c52001MSR110F010.Width = 95
        '
        'c53001MSR110F010
        '
        Me.c53001MSR110F010.DataPropertyName = "DATE3"
        Me.c53001MSR110F010.HeaderText = "日付項目３"
        Me.c53001MSR110F010.Name = "c53001MSR110F010"
        Me.c53001MSR110F010.ReadOnly = True
        Me.c53001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c53001MSR110F010.ToolTipText = "日付項目３"
        Me.c53001MSR110F010.Visible = False
        Me.c53001MSR110F010.Width = 95
        '
        'c54001MSR110F010
        '
        Me.c54001MSR110F010.DataPropertyName = "DATE4"
        Me.c54001MSR110F010.HeaderText = "日付項目４"
        Me.c54001MSR110F010.Name = "c54001MSR110F010"
        Me.c54001MSR110F010.ReadOnly = True
        Me.c54001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c54001MSR110F010.ToolTipText = "日付項目４"
        Me.c54001MSR110F010.Visible = False
        Me.c54001MSR110F010.Width = 95
        '
        'c55001MSR110F010
        '
        Me.c55001MSR110F010.DataPropertyName = "CNT_RNM1"
        Me.c55001MSR110F010.HeaderText = "選択項目１"
        Me.c55001MSR110F010.Name = "c55001MSR110F010"
        Me.c55001MSR110F010.ReadOnly = True
        Me.c55001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c55001MSR110F010.ToolTipText = "選択項目１"
        Me.c55001MSR110F010.Visible = False
        Me.c55001MSR110F010.Width = 45
        '
        'c56001MSR110F010
        '
        Me.c56001MSR110F010.DataPropertyName = "CNT_RNM2"
        Me.c56001MSR110F010.HeaderText = "選択項目２"
        Me.c56001MSR110F010.Name = "c56001MSR110F010"
        Me.c56001MSR110F010.ReadOnly = True
        Me.c56001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c56001MSR110F010.ToolTipText = "選択項目２"
        Me.c56001MSR110F010.Visible = False
        Me.c56001MSR110F010.Width = 45
        '
        'c57001MSR110F010
        '
        Me.c57001MSR110F010.DataPropertyName = "CNT_RNM3"
        Me.c57001MSR110F010.HeaderText = "選択項目３"
        Me.c57001MSR110F010.Name = "c57001MSR110F010"
        Me.c57001MSR110F010.ReadOnly = True
        Me.c57001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c57001MSR110F010.ToolTipText = "選択項目３"
        Me.c57001MSR110F010.Visible = False
        Me.c57001MSR110F010.Width = 45
        '
        'c58001MSR110F010
        '
        Me.c58001MSR110F010.DataPropertyName = "CNT_RNM4"
        Me.c58001MSR110F010.HeaderText = "選択項目４"
        Me.c58001MSR110F010.Name = "c58001MSR110F010"
        Me.c58001MSR110F010.ReadOnly = True
        Me.c58001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c58001MSR110F010.ToolTipText = "選択項目４"
        Me.c58001MSR110F010.Visible = False
        Me.c58001MSR110F010.Width = 45
        '
        'c59001MSR110F010
        '
        Me.c59001MSR110F010.DataPropertyName = "CNT_RNM5"
        Me.c59001MSR110F010.HeaderText = "選択項目５"
        Me.c59001MSR110F010.Name = "c59001MSR110F010"
        Me.c59001MSR110F010.ReadOnly = True
        Me.c59001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c59001MSR110F010.ToolTipText = "選択項目５"
        Me.c59001MSR110F010.Visible = False
        Me.c59001MSR110F010.Width = 45
        '
        'c60001MSR110F010
        '
        Me.c60001MSR110F010.DataPropertyName = "CNT_RNM6"
        Me.c60001MSR110F010.HeaderText = "選択項目６"
        Me.c60001MSR110F010.Name = "c60001MSR110F010"
        Me.c60001MSR110F010.ReadOnly = True
        Me.c60001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c60001MSR110F010.ToolTipText = "選択項目６"
        Me.c60001MSR110F010.Visible = False
        Me.c60001MSR110F010.Width = 45
        '
        'c61001MSR110F010
        '
        Me.c61001MSR110F010.DataPropertyName = "CNT_RNM7"
        Me.c61001MSR110F010.HeaderText = "選択項目７"
        Me.c61001MSR110F010.Name = "c61001MSR110F010"
        Me.c61001MSR110F010.ReadOnly = True
        Me.c61001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c61001MSR110F010.ToolTipText = "選択項目７"
        Me.c61001MSR110F010.Visible = False
        Me.c61001MSR110F010.Width = 45
        '
        'c62001MSR110F010
        '
        Me.c62001MSR110F010.DataPropertyName = "CNT_RNM8"
        Me.c62001MSR110F010.HeaderText = "選択項目８"
        Me.c62001MSR110F010.Name = "c62001MSR110F010"
        Me.c62001MSR110F010.ReadOnly = True
        Me.c62001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c62001MSR110F010.ToolTipText = "選択項目８"
        Me.c62001MSR110F010.Visible = False
        Me.c62001MSR110F010.Width = 45
        '
        'c63001MSR110F010
        '
        Me.c63001MSR110F010.DataPropertyName = "CNT_RNM9"
        Me.c63001MSR110F010.HeaderText = "選択項目９"
        Me.c63001MSR110F010.Name = "c63001MSR110F010"
        Me.c63001MSR110F010.ReadOnly = True
        Me.c63001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c63001MSR110F010.ToolTipText = "選択項目９"
        Me.c63001MSR110F010.Visible = False
        Me.c63001MSR110F010.Width = 45
        '
        'c64001MSR110F010
        '
        Me.c64001MSR110F010.DataPropertyName = "CNT_RNM10"
        Me.c64001MSR110F010.HeaderText = "選択項目１０"
        Me.c64001MSR110F010.Name = "c64001MSR110F010"
        Me.c64001MSR110F010.ReadOnly = True
        Me.c64001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c64001MSR110F010.ToolTipText = "選択項目１０"
        Me.c64001MSR110F010.Visible = False
        Me.c64001MSR110F010.Width = 45
        '
        'c65001MSR110F010
        '
        Me.c65001MSR110F010.DataPropertyName = "CNT_RNM11"
        Me.c65001MSR110F010.HeaderText = "選択項目１１"
        Me.c65001MSR110F010.Name = "c65001MSR110F010"
        Me.c65001MSR110F010.ReadOnly = True
        Me.c65001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c65001MSR110F010.ToolTipText = "選択項目１１"
        Me.c65001MSR110F010.Visible = False
        Me.c65001MSR110F010.Width = 45
        '
        'c66001MSR110F010
        '
        Me.c66001MSR110F010.DataPropertyName = "CNT_RNM12"
        Me.c66001MSR110F010.HeaderText = "選択項目１２"
        Me.c66001MSR110F010.Name = "c66001MSR110F010"
        Me.c66001MSR110F010.ReadOnly = True
        Me.c66001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c66001MSR110F010.ToolTipText = "選択項目１２"
        Me.c66001MSR110F010.Visible = False
        Me.c66001MSR110F010.Width = 45
        '
        'c67001MSR110F010
        '
        Me.c67001MSR110F010.DataPropertyName = "TEXT11"
        Me.c67001MSR110F010.HeaderText = "テキスト項目１１"
        Me.c67001MSR110F010.Name = "c67001MSR110F010"
        Me.c67001MSR110F010.ReadOnly = True
        Me.c67001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c67001MSR110F010.ToolTipText = "テキスト項目１１"
        Me.c67001MSR110F010.Visible = False
        '
        'c68001MSR110F010
        '
        Me.c68001MSR110F010.DataPropertyName = "TEXT12"
        Me.c68001MSR110F010.HeaderText = "テキスト項目１２"
        Me.c68001MSR110F010.Name = "c68001MSR110F010"
        Me.c68001MSR110F010.ReadOnly = True
        Me.c68001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c68001MSR110F010.ToolTipText = "テキスト項目１２"
        Me.c68001MSR110F010.Visible = False
        '
        'c69001MSR110F010
        '
        Me.c69001MSR110F010.DataPropertyName = "TEXT13"
        Me.c69001MSR110F010.HeaderText = "テキスト項目１３"
        Me.c69001MSR110F010.Name = "c69001MSR110F010"
        Me.c69001MSR110F010.ReadOnly = True
        Me.c69001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c69001MSR110F010.ToolTipText = "テキスト項目１３"
        Me.c69001MSR110F010.Visible = False
        '
        'c70001MSR110F010
        '
        Me.c70001MSR110F010.DataPropertyName = "TEXT14"
        Me.c70001MSR110F010.HeaderText = "テキスト項目１４"
        Me.c70001MSR110F010.Name = "c70001MSR110F010"
        Me.c70001MSR110F010.ReadOnly = True
        Me.c70001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c70001MSR110F010.ToolTipText = "テキスト項目１４"
        Me.c70001MSR110F010.Visible = False
        '
        'c71001MSR110F010
        '
        Me.c71001MSR110F010.DataPropertyName = "TEXT15"
        Me.c71001MSR110F010.HeaderText = "テキスト項目１５"
        Me.c71001MSR110F010.Name = "c71001MSR110F010"
        Me.c71001MSR110F010.ReadOnly = True
        Me.c71001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c71001MSR110F010.ToolTipText = "テキスト項目１５"
        Me.c71001MSR110F010.Visible = False
        '
        'c72001MSR110F010
        '
        Me.c72001MSR110F010.DataPropertyName = "TEXT16"
        Me.c72001MSR110F010.HeaderText = "テキスト項目１６"
        Me.c72001MSR110F010.Name = "c72001MSR110F010"
        Me.c72001MSR110F010.ReadOnly = True
        Me.c72001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c72001MSR110F010.ToolTipText = "テキスト項目１６"
        Me.c72001MSR110F010.Visible = False
        '
        'c73001MSR110F010
        '
        Me.c73001MSR110F010.DataPropertyName = "TEXT17"
        Me.c73001MSR110F010.HeaderText = "テキスト項目１７"
        Me.c73001MSR110F010.Name = "c73001MSR110F010"
        Me.c73001MSR110F010.ReadOnly = True
        Me.c73001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c73001MSR110F010.ToolTipText = "テキスト項目１７"
        Me.c73001MSR110F010.Visible = False
        '
        'c74001MSR110F010
        '
        Me.c74001MSR110F010.DataPropertyName = "TEXT18"
        Me.c74001MSR110F010.HeaderText = "テキスト項目１８"
        Me.c74001MSR110F010.Name = "c74001MSR110F010"
        Me.c74001MSR110F010.ReadOnly = True
        Me.c74001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c74001MSR110F010.ToolTipText = "テキスト項目１８"
        Me.c74001MSR110F010.Visible = False
        '
        'c75001MSR110F010
        '
        Me.c75001MSR110F010.DataPropertyName = "TEXT19"
        Me.c75001MSR110F010.HeaderText = "テキスト項目１９"
        Me.c75001MSR110F010.Name = "c75001MSR110F010"
        Me.c75001MSR110F010.ReadOnly = True
        Me.c75001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c75001MSR110F010.ToolTipText = "テキスト項目１９"
        Me.c75001MSR110F010.Visible = False
        '
        'c76001MSR110F010
        '
        Me.c76001MSR110F010.DataPropertyName = "TEXT20"
        Me.c76001MSR110F010.HeaderText = "テキスト項目２０"
        Me.c76001MSR110F010.Name = "c76001MSR110F010"
        Me.c76001MSR110F010.ReadOnly = True
        Me.c76001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c76001MSR110F010.ToolTipText = "テキスト項目２０"
        Me.c76001MSR110F010.Visible = False
        '
        'c77001MSR110F010
        '
        Me.c77001MSR110F010.DataPropertyName = "NUMBER11"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N0"
        Me.c77001MSR110F010.DefaultCellStyle = DataGridViewCellStyle32
        Me.c77001MSR110F010.HeaderText = "数値項目１１"
        Me.c77001MSR110F010.Name = "c77001MSR110F010"
        Me.c77001MSR110F010.ReadOnly = True
        Me.c77001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c77001MSR110F010.ToolTipText = "数値項目１１"
        Me.c77001MSR110F010.Visible = False
        Me.c77001MSR110F010.Width = 65
        '
        'c78001MSR110F010
        '
        Me.c78001MSR110F010.DataPropertyName = "NUMBER12"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N0"
        Me.c78001MSR110F010.DefaultCellStyle = DataGridViewCellStyle33
        Me.c78001MSR110F010.HeaderText = "数値項目１２"
        Me.c78001MSR110F010.Name = "c78001MSR110F010"
        Me.c78001MSR110F010.ReadOnly = True
        Me.c78001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c78001MSR110F010.ToolTipText = "数値項目１２"
        Me.c78001MSR110F010.Visible = False
        Me.c78001MSR110F010.Width = 65
        '
        'c79001MSR110F010
        '
        Me.c79001MSR110F010.DataPropertyName = "NUMBER13"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        Me.c79001MSR110F010.DefaultCellStyle = DataGridViewCellStyle4
        Me.c79001MSR110F010.HeaderText = "数値項目１３"
        Me.c79001MSR110F010.Name = "c79001MSR110F010"
        Me.c79001MSR110F010.ReadOnly = True
        Me.c79001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c79001MSR110F010.ToolTipText = "数値項目１３"
        Me.c79001MSR110F010.Visible = False
        Me.c79001MSR110F010.Width = 65
        '
        'c80001MSR110F010
        '
        Me.c80001MSR110F010.DataPropertyName = "NUMBER14"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        Me.c80001MSR110F010.DefaultCellStyle = DataGridViewCellStyle5
        Me.c80001MSR110F010.HeaderText = "数値項目１４"
        Me.c80001MSR110F010.Name = "c80001MSR110F010"
        Me.c80001MSR110F010.ReadOnly = True
        Me.c80001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c80001MSR110F010.ToolTipText = "数値項目１４"
        Me.c80001MSR110F010.Visible = False
        Me.c80001MSR110F010.Width = 65
        '
        'c81001MSR110F010
        '
        Me.c81001MSR110F010.DataPropertyName = "NUMBER15"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        Me.c81001MSR110F010.DefaultCellStyle = DataGridViewCellStyle6
        Me.c81001MSR110F010.HeaderText = "数値項目１５"
        Me.c81001MSR110F010.Name = "c81001MSR110F010"
        Me.c81001MSR110F010.ReadOnly = True
        Me.c81001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c81001MSR110F010.ToolTipText = "数値項目１５"
        Me.c81001MSR110F010.Visible = False
        Me.c81001MSR110F010.Width = 65
        '
        'c82001MSR110F010
        '
        Me.c82001MSR110F010.DataPropertyName = "NUMBER16"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N0"
        Me.c82001MSR110F010.DefaultCellStyle = DataGridViewCellStyle9
        Me.c82001MSR110F010.HeaderText = "数値項目１６"
        Me.c82001MSR110F010.Name = "c82001MSR110F010"
        Me.c82001MSR110F010.ReadOnly = True
        Me.c82001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c82001MSR110F010.ToolTipText = "数値項目１６"
        Me.c82001MSR110F010.Visible = False
        Me.c82001MSR110F010.Width = 65
        '
        'c83001MSR110F010
        '
        Me.c83001MSR110F010.DataPropertyName = "NUMBER17"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N0"
        Me.c83001MSR110F010.DefaultCellStyle = DataGridViewCellStyle10
        Me.c83001MSR110F010.HeaderText = "数値項目１７"
        Me.c83001MSR110F010.Name = "c83001MSR110F010"
        Me.c83001MSR110F010.ReadOnly = True
        Me.c83001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c83001MSR110F010.ToolTipText = "数値項目１７"
        Me.c83001MSR110F010.Visible = False
        Me.c83001MSR110F010.Width = 65
        '
        'c84001MSR110F010
        '
        Me.c84001MSR110F010.DataPropertyName = "NUMBER18"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        Me.c84001MSR110F010.DefaultCellStyle = DataGridViewCellStyle12
        Me.c84001MSR110F010.HeaderText = "数値項目１８"
        Me.c84001MSR110F010.Name = "c84001MSR110F010"
        Me.c84001MSR110F010.ReadOnly = True
        Me.c84001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c84001MSR110F010.ToolTipText = "数値項目１８"
        Me.c84001MSR110F010.Visible = False
        Me.c84001MSR110F010.Width = 65
        '
        'c85001MSR110F010
        '
        Me.c85001MSR110F010.DataPropertyName = "NUMBER19"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N0"
        Me.c85001MSR110F010.DefaultCellStyle = DataGridViewCellStyle14
        Me.c85001MSR110F010.HeaderText = "数値項目１９"
        Me.c85001MSR110F010.Name = "c85001MSR110F010"
        Me.c85001MSR110F010.ReadOnly = True
        Me.c85001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c85001MSR110F010.ToolTipText = "数値項目１９"
        Me.c85001MSR110F010.Visible = False
        Me.c85001MSR110F010.Width = 65
        '
        'c86001MSR110F010
        '
        Me.c86001MSR110F010.DataPropertyName = "NUMBER20"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        Me.c86001MSR110F010.DefaultCellStyle = DataGridViewCellStyle7
        Me.c86001MSR110F010.HeaderText = "数値項目２０"
        Me.c86001MSR110F010.Name = "c86001MSR110F010"
        Me.c86001MSR110F010.ReadOnly = True
        Me.c86001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c86001MSR110F010.ToolTipText = "数値項目２０"
        Me.c86001MSR110F010.Visible = False
        Me.c86001MSR110F010.Width = 65
        '
        'c87001MSR110F010
        '
        Me.c87001MSR110F010.DataPropertyName = "DATE5"
        Me.c87001MSR110F010.HeaderText = "日付項目５"
        Me.c87001MSR110F010.Name = "c87001MSR110F010"
        Me.c87001MSR110F010.ReadOnly = True
        Me.c87001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c87001MSR110F010.ToolTipText = "日付項目５"
        Me.c87001MSR110F010.Visible = False
        Me.c87001MSR110F010.Width = 95
        '
        'c88001MSR110F010
        '
        Me.c88001MSR110F010.DataPropertyName = "DATE6"
        Me.c88001MSR110F010.HeaderText = "日付項目６"
        Me.c88001MSR110F010.Name = "c88001MSR110F010"
        Me.c88001MSR110F010.ReadOnly = True
        Me.c88001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c88001MSR110F010.ToolTipText = "日付項目６"
        Me.c88001MSR110F010.Visible = False
        Me.c88001MSR110F010.Width = 95
        '
        'c89001MSR110F010
        '
        Me.c89001MSR110F010.DataPropertyName = "DATE7"
        Me.c89001MSR110F010.HeaderText = "日付項目７"
        Me.c89001MSR110F010.Name = "c89001MSR110F010"
        Me.c89001MSR110F010.ReadOnly = True
        Me.c89001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c89001MSR110F010.ToolTipText = "日付項目７"
        Me.c89001MSR110F010.Visible = False
        Me.c89001MSR110F010.Width = 95
        '
        'c90001MSR110F010
        '
        Me.c90001MSR110F010.DataPropertyName = "DATE8"
        Me.c90001MSR110F010.HeaderText = "日付項目８"
        Me.c90001MSR110F010.Name = "c90001MSR110F010"
        Me.c90001MSR110F010.ReadOnly = True
        Me.c90001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c90001MSR110F010.ToolTipText = "日付項目８"
        Me.c90001MSR110F010.Visible = False
        Me.c90001MSR110F010.Width = 95
        '
        'c91001MSR110F010
        '
        Me.c91001MSR110F010.DataPropertyName = "CNT_RNM13"
        Me.c91001MSR110F010.HeaderText = "選択項目１３"
        Me.c91001MSR110F010.Name = "c91001MSR110F010"
        Me.c91001MSR110F010.ReadOnly = True
        Me.c91001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c91001MSR110F010.ToolTipText = "選択項目１３"
        Me.c91001MSR110F010.Visible = False
        Me.c91001MSR110F010.Width = 45
        '
        'c92001MSR110F010
        '
        Me.c92001MSR110F010.DataPropertyName = "CNT_RNM14"
        Me.c92001MSR110F010.HeaderText = "選択項目１４"
        Me.c92001MSR110F010.Name = "c92001MSR110F010"
        Me.c92001MSR110F010.ReadOnly = True
        Me.c92001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c92001MSR110F010.ToolTipText = "選択項目１４"
        Me.c92001MSR110F010.Visible = False
        Me.c92001MSR110F010.Width = 45
        '
        'c93001MSR110F010
        '
        Me.c93001MSR110F010.DataPropertyName = "CNT_RNM15"
        Me.c93001MSR110F010.HeaderText = "選択項目１５"
        Me.c93001MSR110F010.Name = "c93001MSR110F010"
        Me.c93001MSR110F010.ReadOnly = True
        Me.c93001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c93001MSR110F010.ToolTipText = "選択項目１５"
        Me.c93001MSR110F010.Visible = False
        Me.c93001MSR110F010.Width = 45
        '
        'c94001MSR110F010
        '
        Me.c94001MSR110F010.DataPropertyName = "CNT_RNM16"
        Me.c94001MSR110F010.HeaderText = "選択項目１６"
        Me.c94001MSR110F010.Name = "c94001MSR110F010"
        Me.c94001MSR110F010.ReadOnly = True
        Me.c94001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c94001MSR110F010.ToolTipText = "選択項目１６"
        Me.c94001MSR110F010.Visible = False
        Me.c94001MSR110F010.Width = 45
        '
        'c95001MSR110F010
        '
        Me.c95001MSR110F010.DataPropertyName = "CNT_RNM17"
        Me.c95001MSR110F010.HeaderText = "選択項目１７"
        Me.c95001MSR110F010.Name = "c95001MSR110F010"
        Me.c95001MSR110F010.ReadOnly = True
        Me.c95001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c95001MSR110F010.ToolTipText = "選択項目１７"
        Me.c95001MSR110F010.Visible = False
        Me.c95001MSR110F010.Width = 45
        '
        'c96001MSR110F010
        '
        Me.c96001MSR110F010.DataPropertyName = "CNT_RNM18"
        Me.c96001MSR110F010.HeaderText = "選択項目１８"
        Me.c96001MSR110F010.Name = "c96001MSR110F010"
        Me.c96001MSR110F010.ReadOnly = True
        Me.c96001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c96001MSR110F010.ToolTipText = "選択項目１８"
        Me.c96001MSR110F010.Visible = False
        Me.c96001MSR110F010.Width = 45
        '
        'c97001MSR110F010
        '
        Me.c97001MSR110F010.DataPropertyName = "CNT_RNM19"
        Me.c97001MSR110F010.HeaderText = "選択項目１９"
        Me.c97001MSR110F010.Name = "c97001MSR110F010"
        Me.c97001MSR110F010.ReadOnly = True
        Me.c97001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c97001MSR110F010.ToolTipText = "選択項目１９"
        Me.c97001MSR110F010.Visible = False
        Me.c97001MSR110F010.Width = 45
        '
        'c98001MSR110F010
        '
        Me.c98001MSR110F010.DataPropertyName = "CNT_RNM20"
        Me.c98001MSR110F010.HeaderText = "選択項目２０"
        Me.c98001MSR110F010.Name = "c98001MSR110F010"
        Me.c98001MSR110F010.ReadOnly = True
        Me.c98001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c98001MSR110F010.ToolTipText = "選択項目２０"
        Me.c98001MSR110F010.Visible = False
        Me.c98001MSR110F010.Width = 45
        '
        'c99001MSR110F010
        '
        Me.c99001MSR110F010.DataPropertyName = "CNT_RNM21"
        Me.c99001MSR110F010.HeaderText = "選択項目２１"
        Me.c99001MSR110F010.Name = "c99001MSR110F010"
        Me.c99001MSR110F010.ReadOnly = True
        Me.c99001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c99001MSR110F010.ToolTipText = "選択項目２１"
        Me.c99001MSR110F010.Visible = False
        Me.c99001MSR110F010.Width = 45
        '
        'ca0001MSR110F010
        '
        Me.ca0001MSR110F010.DataPropertyName = "CNT_RNM22"
        Me.ca0001MSR110F010.HeaderText = "選択項目２２"
        Me.ca0001MSR110F010.Name = "ca0001MSR110F010"
        Me.ca0001MSR110F010.ReadOnly = True
        Me.ca0001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca0001MSR110F010.ToolTipText = "選択項目２２"
        Me.ca0001MSR110F010.Visible = False
        Me.ca0001MSR110F010.Width = 45
        '
        'ca1001MSR110F010
        '
        Me.ca1001MSR110F010.DataPropertyName = "CNT_RNM23"
        Me.ca1001MSR110F010.HeaderText = "選択項目２３"
        Me.ca1001MSR110F010.Name = "ca1001MSR110F010"
        Me.ca1001MSR110F010.ReadOnly = True
        Me.ca1001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca1001MSR110F010.ToolTipText = "選択項目２３"
        Me.ca1001MSR110F010.Visible = False
        Me.ca1001MSR110F010.Width = 45
        '
        'ca2001MSR110F010
        '
        Me.ca2001MSR110F010.DataPropertyName = "CNT_RNM24"
        Me.ca2001MSR110F010.HeaderText = "選択項目２４"
        Me.ca2001MSR110F010.Name = "ca2001MSR110F010"
        Me.ca2001MSR110F010.ReadOnly = True
        Me.ca2001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca2001MSR110F010.ToolTipText = "選択項目２４"
        Me.ca2001MSR110F010.Visible = False
        Me.ca2001MSR110F010.Width = 45
        '
        'ca3001MSR110F010
        '
        Me.ca3001MSR110F010.DataPropertyName = "TEXT21"
        Me.ca3001MSR110F010.HeaderText = "テキスト項目２１"
        Me.ca3001MSR110F010.Name = "ca3001MSR110F010"
        Me.ca3001MSR110F010.ReadOnly = True
        Me.ca3001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca3001MSR110F010.ToolTipText = "テキスト項目２１"
        Me.ca3001MSR110F010.Visible = False
        '
        'ca4001MSR110F010
        '
        Me.ca4001MSR110F010.DataPropertyName = "TEXT22"
        Me.ca4001MSR110F010.HeaderText = "テキスト項目２２"
        Me.ca4001MSR110F010.Name = "ca4001MSR110F010"
        Me.ca4001MSR110F010.ReadOnly = True
        Me.ca4001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca4001MSR110F010.ToolTipText = "テキスト項目２２"
        Me.ca4001MSR110F010.Visible = False
        '
        'ca5001MSR110F010
        '
        Me.ca5001MSR110F010.DataPropertyName = "TEXT23"
        Me.ca5001MSR110F010.HeaderText = "テキスト項目２３"
        Me.ca5001MSR110F010.Name = "ca5001MSR110F010"
        Me.ca5001MSR110F010.ReadOnly = True
        Me.ca5001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca5001MSR110F010.ToolTipText = "テキスト項目２３"
        Me.ca5001MSR110F010.Visible = False
        '
        'ca6001MSR110F010
        '
        Me.ca6001MSR110F010.DataPropertyName = "TEXT24"
        Me.ca6001MSR110F010.HeaderText = "テキスト項目２４"
        Me.ca6001MSR110F010.Name = "ca6001MSR110F010"
        Me.ca6001MSR110F010.ReadOnly = True
        Me.ca6001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca6001MSR110F010.ToolTipText = "テキスト項目２４"
        Me.ca6001MSR110F010.Visible = False
        '
        'ca7001MSR110F010
        '
        Me.ca7001MSR110F010.DataPropertyName = "TEXT25"
        Me.ca7001MSR110F010.HeaderText = "テキスト項目２５"
        Me.ca7001MSR110F010.Name = "ca7001MSR110F010"
        Me.ca7001MSR110F010.ReadOnly = True
        Me.ca7001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca7001MSR110F010.ToolTipText = "テキスト項目２５"
        Me.ca7001MSR110F010.Visible = False
        '
        'ca8001MSR110F010
        '
        Me.ca8001MSR110F010.DataPropertyName = "TEXT26"
        Me.ca8001MSR110F010.HeaderText = "テキスト項目２６"
        Me.ca8001MSR110F010.Name = "ca8001MSR110F010"
        Me.ca8001MSR110F010.ReadOnly = True
        Me.ca8001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca8001MSR110F010.ToolTipText = "テキスト項目２６"
        Me.ca8001MSR110F010.Visible = False
        '
        'ca9001MSR110F010
        '
        Me.ca9001MSR110F010.DataPropertyName = "TEXT27"
        Me.ca9001MSR110F010.HeaderText = "テキスト項目２７"
        Me.ca9001MSR110F010.Name = "ca9001MSR110F010"
        Me.ca9001MSR110F010.ReadOnly = True
        Me.ca9001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.ca9001MSR110F010.ToolTipText = "テキスト項目２７"
        Me.ca9001MSR110F010.Visible = False
        '
        'cb0001MSR110F010
        '
        Me.cb0001MSR110F010.DataPropertyName = "TEXT28"
        Me.cb0001MSR110F010.HeaderText = "テキスト項目２８"
        Me.cb0001MSR110F010.Name = "cb0001MSR110F010"
        Me.cb0001MSR110F010.ReadOnly = True
        Me.cb0001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb0001MSR110F010.ToolTipText = "テキスト項目２８"
        Me.cb0001MSR110F010.Visible = False
        '
        'cb1001MSR110F010
        '
        Me.cb1001MSR110F010.DataPropertyName = "TEXT29"
        Me.cb1001MSR110F010.HeaderText = "テキスト項目２９"
        Me.cb1001MSR110F010.Name = "cb1001MSR110F010"
        Me.cb1001MSR110F010.ReadOnly = True
        Me.cb1001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb1001MSR110F010.ToolTipText = "テキスト項目２９"
        Me.cb1001MSR110F010.Visible = False
        '
        'cb2001MSR110F010
        '
        Me.cb2001MSR110F010.DataPropertyName = "TEXT30"
        Me.cb2001MSR110F010.HeaderText = "テキスト項目３０"
        Me.cb2001MSR110F010.Name = "cb2001MSR110F010"
        Me.cb2001MSR110F010.ReadOnly = True
        Me.cb2001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb2001MSR110F010.ToolTipText = "テキスト項目３０"
        Me.cb2001MSR110F010.Visible = False
        '
        'cb3001MSR110F010
        '
        Me.cb3001MSR110F010.DataPropertyName = "NUMBER21"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "N0"
        Me.cb3001MSR110F010.DefaultCellStyle = DataGridViewCellStyle34
        Me.cb3001MSR110F010.HeaderText = "数値項目２１"
        Me.cb3001MSR110F010.Name = "cb3001MSR110F010"
        Me.cb3001MSR110F010.ReadOnly = True
        Me.cb3001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb3001MSR110F010.ToolTipText = "数値項目２１"
        Me.cb3001MSR110F010.Visible = False
        Me.cb3001MSR110F010.Width = 65
        '
        'cb4001MSR110F010
        '
        Me.cb4001MSR110F010.DataPropertyName = "NUMBER22"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "N0"
        Me.cb4001MSR110F010.DefaultCellStyle = DataGridViewCellStyle35
        Me.cb4001MSR110F010.HeaderText = "数値項目２２"
        Me.cb4001MSR110F010.Name = "cb4001MSR110F010"
        Me.cb4001MSR110F010.ReadOnly = True
        Me.cb4001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb4001MSR110F010.ToolTipText = "数値項目２２"
        Me.cb4001MSR110F010.Visible = False
        Me.cb4001MSR110F010.Width = 65
        '
        'cb5001MSR110F010
        '
        Me.cb5001MSR110F010.DataPropertyName = "NUMBER23"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "N0"
        Me.cb5001MSR110F010.DefaultCellStyle = DataGridViewCellStyle36
        Me.cb5001MSR110F010.HeaderText = "数値項目２３"
        Me.cb5001MSR110F010.Name = "cb5001MSR110F010"
        Me.cb5001MSR110F010.ReadOnly = True
        Me.cb5001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb5001MSR110F010.ToolTipText = "数値項目２３"
        Me.cb5001MSR110F010.Visible = False
        Me.cb5001MSR110F010.Width = 65
        '
        'cb6001MSR110F010
        '
        Me.cb6001MSR110F010.DataPropertyName = "NUMBER24"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Format = "N0"
        Me.cb6001MSR110F010.DefaultCellStyle = DataGridViewCellStyle37
        Me.cb6001MSR110F010.HeaderText = "数値項目２４"
        Me.cb6001MSR110F010.Name = "cb6001MSR110F010"
        Me.cb6001MSR110F010.ReadOnly = True
        Me.cb6001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb6001MSR110F010.ToolTipText = "数値項目２４"
        Me.cb6001MSR110F010.Visible = False
        Me.cb6001MSR110F010.Width = 65
        '
        'cb7001MSR110F010
        '
        Me.cb7001MSR110F010.DataPropertyName = "NUMBER25"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "N0"
        Me.cb7001MSR110F010.DefaultCellStyle = DataGridViewCellStyle38
        Me.cb7001MSR110F010.HeaderText = "数値項目２５"
        Me.cb7001MSR110F010.Name = "cb7001MSR110F010"
        Me.cb7001MSR110F010.ReadOnly = True
        Me.cb7001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb7001MSR110F010.ToolTipText = "数値項目２５"
        Me.cb7001MSR110F010.Visible = False
        Me.cb7001MSR110F010.Width = 65
        '
        'cb8001MSR110F010
        '
        Me.cb8001MSR110F010.DataPropertyName = "NUMBER26"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N0"
        Me.cb8001MSR110F010.DefaultCellStyle = DataGridViewCellStyle39
        Me.cb8001MSR110F010.HeaderText = "数値項目２６"
        Me.cb8001MSR110F010.Name = "cb8001MSR110F010"
        Me.cb8001MSR110F010.ReadOnly = True
        Me.cb8001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb8001MSR110F010.ToolTipText = "数値項目２６"
        Me.cb8001MSR110F010.Visible = False
        Me.cb8001MSR110F010.Width = 65
        '
        'cb9001MSR110F010
        '
        Me.cb9001MSR110F010.DataPropertyName = "NUMBER27"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N0"
        Me.cb9001MSR110F010.DefaultCellStyle = DataGridViewCellStyle18
        Me.cb9001MSR110F010.HeaderText = "数値項目２７"
        Me.cb9001MSR110F010.Name = "cb9001MSR110F010"
        Me.cb9001MSR110F010.ReadOnly = True
        Me.cb9001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cb9001MSR110F010.ToolTipText = "数値項目２７"
        Me.cb9001MSR110F010.Visible = False
        Me.cb9001MSR110F010.Width = 65
        '
        'cc0001MSR110F010
        '
        Me.cc0001MSR110F010.DataPropertyName = "NUMBER28"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N0"
        Me.cc0001MSR110F010.DefaultCellStyle = DataGridViewCellStyle20
        Me.cc0001MSR110F010.HeaderText = "数値項目２８"
        Me.cc0001MSR110F010.Name = "cc0001MSR110F010"
        Me.cc0001MSR110F010.ReadOnly = True
        Me.cc0001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc0001MSR110F010.ToolTipText = "数値項目２８"
        Me.cc0001MSR110F010.Visible = False
        Me.cc0001MSR110F010.Width = 65
        '
        'cc1001MSR110F010
        '
        Me.cc1001MSR110F010.DataPropertyName = "NUMBER29"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N0"
        Me.cc1001MSR110F010.DefaultCellStyle = DataGridViewCellStyle23
        Me.cc1001MSR110F010.HeaderText = "数値項目２９"
        Me.cc1001MSR110F010.Name = "cc1001MSR110F010"
        Me.cc1001MSR110F010.ReadOnly = True
        Me.cc1001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc1001MSR110F010.ToolTipText = "数値項目２９"
        Me.cc1001MSR110F010.Visible = False
        Me.cc1001MSR110F010.Width = 65
        '
        'cc2001MSR110F010
        '
        Me.cc2001MSR110F010.DataPropertyName = "NUMBER30"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N0"
        Me.cc2001MSR110F010.DefaultCellStyle = DataGridViewCellStyle25
        Me.cc2001MSR110F010.HeaderText = "数値項目３０"
        Me.cc2001MSR110F010.Name = "cc2001MSR110F010"
        Me.cc2001MSR110F010.ReadOnly = True
        Me.cc2001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc2001MSR110F010.ToolTipText = "数値項目３０"
        Me.cc2001MSR110F010.Visible = False
        Me.cc2001MSR110F010.Width = 65
        '
        'cc3001MSR110F010
        '
        Me.cc3001MSR110F010.DataPropertyName = "DATE9"
        Me.cc3001MSR110F010.HeaderText = "日付項目９"
        Me.cc3001MSR110F010.Name = "cc3001MSR110F010"
        Me.cc3001MSR110F010.ReadOnly = True
        Me.cc3001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc3001MSR110F010.ToolTipText = "日付項目９"
        Me.cc3001MSR110F010.Visible = False
        Me.cc3001MSR110F010.Width = 95
        '
        'cc4001MSR110F010
        '
        Me.cc4001MSR110F010.DataPropertyName = "DATE10"
        Me.cc4001MSR110F010.HeaderText = "日付項目１０"
        Me.cc4001MSR110F010.Name = "cc4001MSR110F010"
        Me.cc4001MSR110F010.ReadOnly = True
        Me.cc4001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc4001MSR110F010.ToolTipText = "日付項目１０"
        Me.cc4001MSR110F010.Visible = False
        Me.cc4001MSR110F010.Width = 95
        '
        'cc5001MSR110F010
        '
        Me.cc5001MSR110F010.DataPropertyName = "DATE11"
        Me.cc5001MSR110F010.HeaderText = "日付項目１１"
        Me.cc5001MSR110F010.Name = "cc5001MSR110F010"
        Me.cc5001MSR110F010.ReadOnly = True
        Me.cc5001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc5001MSR110F010.ToolTipText = "日付項目１１"
        Me.cc5001MSR110F010.Visible = False
        Me.cc5001MSR110F010.Width = 95
        '
        'cc6001MSR110F010
        '
        Me.cc6001MSR110F010.DataPropertyName = "DATE12"
        Me.cc6001MSR110F010.HeaderText = "日付項目１２"
        Me.cc6001MSR110F010.Name = "cc6001MSR110F010"
        Me.cc6001MSR110F010.ReadOnly = True
        Me.cc6001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc6001MSR110F010.ToolTipText = "日付項目１２"
        Me.cc6001MSR110F010.Visible = False
        Me.cc6001MSR110F010.Width = 95
        '
        'cc7001MSR110F010
        '
        Me.cc7001MSR110F010.DataPropertyName = "CNT_RNM25"
        Me.cc7001MSR110F010.HeaderText = "選択項目２５"
        Me.cc7001MSR110F010.Name = "cc7001MSR110F010"
        Me.cc7001MSR110F010.ReadOnly = True
        Me.cc7001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc7001MSR110F010.ToolTipText = "選択項目２５"
        Me.cc7001MSR110F010.Visible = False
        Me.cc7001MSR110F010.Width = 45
        '
        'cc8001MSR110F010
        '
        Me.cc8001MSR110F010.DataPropertyName = "CNT_RNM26"
        Me.cc8001MSR110F010.HeaderText = "選択項目２６"
        Me.cc8001MSR110F010.Name = "cc8001MSR110F010"
        Me.cc8001MSR110F010.ReadOnly = True
        Me.cc8001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc8001MSR110F010.ToolTipText = "選択項目２６"
        Me.cc8001MSR110F010.Visible = False
        Me.cc8001MSR110F010.Width = 45
        '
        'cc9001MSR110F010
        '
        Me.cc9001MSR110F010.DataPropertyName = "CNT_RNM27"
        Me.cc9001MSR110F010.HeaderText = "選択項目２７"
        Me.cc9001MSR110F010.Name = "cc9001MSR110F010"
        Me.cc9001MSR110F010.ReadOnly = True
        Me.cc9001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cc9001MSR110F010.ToolTipText = "選択項目２７"
        Me.cc9001MSR110F010.Visible = False
        Me.cc9001MSR110F010.Width = 45
        '
        'cd0001MSR110F010
        '
        Me.cd0001MSR110F010.DataPropertyName = "CNT_RNM28"
        Me.cd0001MSR110F010.HeaderText = "選択項目２８"
        Me.cd0001MSR110F010.Name = "cd0001MSR110F010"
        Me.cd0001MSR110F010.ReadOnly = True
        Me.cd0001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd0001MSR110F010.ToolTipText = "選択項目２８"
        Me.cd0001MSR110F010.Visible = False
        Me.cd0001MSR110F010.Width = 45
        '
        'cd1001MSR110F010
        '
        Me.cd1001MSR110F010.DataPropertyName = "CNT_RNM29"
        Me.cd1001MSR110F010.HeaderText = "選択項目２９"
        Me.cd1001MSR110F010.Name = "cd1001MSR110F010"
        Me.cd1001MSR110F010.ReadOnly = True
        Me.cd1001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd1001MSR110F010.ToolTipText = "選択項目２９"
        Me.cd1001MSR110F010.Visible = False
        Me.cd1001MSR110F010.Width = 45
        '
        'cd2001MSR110F010
        '
        Me.cd2001MSR110F010.DataPropertyName = "CNT_RNM30"
        Me.cd2001MSR110F010.HeaderText = "選択項目３０"
        Me.cd2001MSR110F010.Name = "cd2001MSR110F010"
        Me.cd2001MSR110F010.ReadOnly = True
        Me.cd2001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd2001MSR110F010.ToolTipText = "選択項目３０"
        Me.cd2001MSR110F010.Visible = False
        Me.cd2001MSR110F010.Width = 45
        '
        'cd3001MSR110F010
        '
        Me.cd3001MSR110F010.DataPropertyName = "CNT_RNM31"
        Me.cd3001MSR110F010.HeaderText = "選択項目３１"
        Me.cd3001MSR110F010.Name = "cd3001MSR110F010"
        Me.cd3001MSR110F010.ReadOnly = True
        Me.cd3001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd3001MSR110F010.ToolTipText = "選択項目３１"
        Me.cd3001MSR110F010.Visible = False
        Me.cd3001MSR110F010.Width = 45
        '
        'cd4001MSR110F010
        '
        Me.cd4001MSR110F010.DataPropertyName = "CNT_RNM32"
        Me.cd4001MSR110F010.HeaderText = "選択項目３２"
        Me.cd4001MSR110F010.Name = "cd4001MSR110F010"
        Me.cd4001MSR110F010.ReadOnly = True
        Me.cd4001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd4001MSR110F010.ToolTipText = "選択項目３２"
        Me.cd4001MSR110F010.Visible = False
        Me.cd4001MSR110F010.Width = 45
        '
        'cd5001MSR110F010
        '
        Me.cd5001MSR110F010.DataPropertyName = "CNT_RNM33"
        Me.cd5001MSR110F010.HeaderText = "選択項目３３"
        Me.cd5001MSR110F010.Name = "cd5001MSR110F010"
        Me.cd5001MSR110F010.ReadOnly = True
        Me.cd5001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd5001MSR110F010.ToolTipText = "選択項目３３"
        Me.cd5001MSR110F010.Visible = False
        Me.cd5001MSR110F010.Width = 45
        '
        'cd6001MSR110F010
        '
        Me.cd6001MSR110F010.DataPropertyName = "CNT_RNM34"
        Me.cd6001MSR110F010.HeaderText = "選択項目３４"
        Me.cd6001MSR110F010.Name = "cd6001MSR110F010"
        Me.cd6001MSR110F010.ReadOnly = True
        Me.cd6001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd6001MSR110F010.ToolTipText = "選択項目３４"
        Me.cd6001MSR110F010.Visible = False
        Me.cd6001MSR110F010.Width = 45
        '
        'cd7001MSR110F010
        '
        Me.cd7001MSR110F010.DataPropertyName = "CNT_RNM35"
        Me.cd7001MSR110F010.HeaderText = "選択項目３５"
        Me.cd7001MSR110F010.Name = "cd7001MSR110F010"
        Me.cd7001MSR110F010.ReadOnly = True
        Me.cd7001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd7001MSR110F010.ToolTipText = "選択項目３５"
        Me.cd7001MSR110F010.Visible = False
        Me.cd7001MSR110F010.Width = 45
        '
        'cd8001MSR110F010
        '
        Me.cd8001MSR110F010.DataPropertyName = "CNT_RNM36"
        Me.cd8001MSR110F010.HeaderText = "選択項目３６"
        Me.cd8001MSR110F010.Name = "cd8001MSR110F010"
        Me.cd8001MSR110F010.ReadOnly = True
        Me.cd8001MSR110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cd8001MSR110F010.ToolTipText = "選択項目３６"
        Me.cd8001MSR110F010.Visible = False
        Me.cd8001MSR110F010.Width = 45
        '
        'MSR110F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1114, 683)
        Me.Controls.Add(Me.dgv001MSR110F010)
        Me.Name = "MSR110F010"
        Me.Text = "補足項目２情報一覧"
        Me.Title = "補 足 項 目 ２ 情 報 一 覧"
        Me.Controls.SetChildIndex(Me.pnl001MSR000F020, 0)
        Me.Controls.SetChildIndex(Me.dgv001MSR110F010, 0)
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv001MSR110F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
