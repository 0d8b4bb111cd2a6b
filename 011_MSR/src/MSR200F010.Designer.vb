<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR200F010
    Inherits MSR.MSR000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn003MSR200F010 = New System.Windows.Forms.Button()
        Me.cmb002MSR200F010 = New TELREMEX.BT_MultiComboBox()
        Me.lbl001MSR200F010 = New System.Windows.Forms.Label()
        Me.lst004MSR200F010 = New System.Windows.Forms.ListBox()
        Me.lbl005MSR200F010 = New System.Windows.Forms.Label()
        Me.num006MSR200F010 = New TELREMEX.BT_Number()
        Me.num007MSR200F010 = New TELREMEX.BT_Number()
        Me.num008MSR200F010 = New TELREMEX.BT_Number()
        Me.num009MSR200F010 = New TELREMEX.BT_Number()
        Me.num010MSR200F010 = New TELREMEX.BT_Number()
        Me.num011MSR200F010 = New TELREMEX.BT_Number()
        Me.num012MSR200F010 = New TELREMEX.BT_Number()
        Me.num013MSR200F010 = New TELREMEX.BT_Number()
        Me.num014MSR200F010 = New TELREMEX.BT_Number()
        Me.num015MSR200F010 = New TELREMEX.BT_Number()
        Me.num016MSR200F010 = New TELREMEX.BT_Number()
        Me.num017MSR200F010 = New TELREMEX.BT_Number()
        Me.num018MSR200F010 = New TELREMEX.BT_Number()
        Me.num019MSR200F010 = New TELREMEX.BT_Number()
        Me.num020MSR200F010 = New TELREMEX.BT_Number()
        Me.num021MSR200F010 = New TELREMEX.BT_Number()
        Me.num022MSR200F010 = New TELREMEX.BT_Number()
        Me.num023MSR200F010 = New TELREMEX.BT_Number()
        Me.num024MSR200F010 = New TELREMEX.BT_Number()
        Me.num025MSR200F010 = New TELREMEX.BT_Number()
        Me.num026MSR200F010 = New TELREMEX.BT_Number()
        Me.num027MSR200F010 = New TELREMEX.BT_Number()
        Me.num028MSR200F010 = New TELREMEX.BT_Number()
        Me.num029MSR200F010 = New TELREMEX.BT_Number()
        Me.lst031MSR200F010 = New System.Windows.Forms.ListBox()
        Me.btn030MSR200F010 = New System.Windows.Forms.Button()
        Me.btn032MSR200F010 = New System.Windows.Forms.Button()
        Me.btn033MSR200F010 = New System.Windows.Forms.Button()
        Me.btn035MSR200F010 = New System.Windows.Forms.Button()
        Me.btn034MSR200F010 = New System.Windows.Forms.Button()
        Me.dgv036MSR200F010 = New System.Windows.Forms.DataGridView()
        Me.c01036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12036MSR200F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn037MSR200F010 = New System.Windows.Forms.Button()
        Me.btn038MSR200F010 = New System.Windows.Forms.Button()
        Me.chk040MSR200F010 = New TELREMEX.BT_CheckBox()
        Me.btn039MSR200F010 = New System.Windows.Forms.Button()
        Me.chk041MSR200F010 = New TELREMEX.BT_CheckBox()
        Me.chk042MSR200F010 = New TELREMEX.BT_CheckBox()
        Me.pnl001MSR000F010.SuspendLayout()
        CType(Me.dgv036MSR200F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(958, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "抽 出 項 目 選 択"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(1051, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(868, 8)
        '
        'btn003MSR200F010
        '
        Me.btn003MSR200F010.Location = New System.Drawing.Point(597, 60)
        Me.btn003MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn003MSR200F010.Name = "btn003MSR200F010"
        Me.btn003MSR200F010.Size = New System.Drawing.Size(85, 23)
        Me.btn003MSR200F010.TabIndex = 0
        Me.btn003MSR200F010.TabStop = False
        Me.btn003MSR200F010.Text = "登録"
        Me.btn003MSR200F010.UseVisualStyleBackColor = True
        '
        'cmb002MSR200F010
        '
        Me.cmb002MSR200F010.ColWidths = New String() {"0", "60"}
        Me.cmb002MSR200F010.DisplayMember = "PTN_NM"
        Me.cmb002MSR200F010.DisplayMemberEx = Nothing
        Me.cmb002MSR200F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002MSR200F010.DropDownWidth = 431
        Me.cmb002MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb002MSR200F010.Location = New System.Drawing.Point(166, 60)
        Me.cmb002MSR200F010.MaxLength = 50
        Me.cmb002MSR200F010.Name = "cmb002MSR200F010"
        Me.cmb002MSR200F010.Size = New System.Drawing.Size(430, 21)
        Me.cmb002MSR200F010.TabIndex = 0
        Me.cmb002MSR200F010.ValueMember = "PTN_NO"
        '
        'lbl001MSR200F010
        '
        Me.lbl001MSR200F010.AutoSize = True
        Me.lbl001MSR200F010.Location = New System.Drawing.Point(40, 63)
        Me.lbl001MSR200F010.Name = "lbl001MSR200F010"
        Me.lbl001MSR200F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl001MSR200F010.TabIndex = 0
        Me.lbl001MSR200F010.Text = "パターン名"
        '
        'lst004MSR200F010
        '
        Me.lst004MSR200F010.ColumnWidth = 10
        Me.lst004MSR200F010.DisplayMember = "TABLE_DSP_NM"
        Me.lst004MSR200F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lst004MSR200F010.FormattingEnabled = True
        Me.lst004MSR200F010.IntegralHeight = False
        Me.lst004MSR200F010.ItemHeight = 22
        Me.lst004MSR200F010.Location = New System.Drawing.Point(40, 113)
        Me.lst004MSR200F010.Name = "lst004MSR200F010"
        Me.lst004MSR200F010.Size = New System.Drawing.Size(160, 532)
        Me.lst004MSR200F010.TabIndex = 2
        Me.lst004MSR200F010.ValueMember = "TABLE_CD"
        '
        'lbl005MSR200F010
        '
        Me.lbl005MSR200F010.Location = New System.Drawing.Point(194, 76)
        Me.lbl005MSR200F010.Name = "lbl005MSR200F010"
        Me.lbl005MSR200F010.Size = New System.Drawing.Size(43, 43)
        Me.lbl005MSR200F010.TabIndex = 0
        Me.lbl005MSR200F010.Text = "繰返回数"
        Me.lbl005MSR200F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl005MSR200F010.Visible = False
        '
        'num006MSR200F010
        '
        Me.num006MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num006MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num006MSR200F010.Location = New System.Drawing.Point(200, 115)
        Me.num006MSR200F010.Maximum = "99"
        Me.num006MSR200F010.MaxLength = 2
        Me.num006MSR200F010.Minimum = "0"
        Me.num006MSR200F010.Name = "num006MSR200F010"
        Me.num006MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num006MSR200F010.TabIndex = 8
        Me.num006MSR200F010.Text = "99"
        Me.num006MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num006MSR200F010.Visible = False
        '
        'num007MSR200F010
        '
        Me.num007MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num007MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num007MSR200F010.Location = New System.Drawing.Point(200, 137)
        Me.num007MSR200F010.Maximum = "99"
        Me.num007MSR200F010.MaxLength = 2
        Me.num007MSR200F010.Minimum = "0"
        Me.num007MSR200F010.Name = "num007MSR200F010"
        Me.num007MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num007MSR200F010.TabIndex = 9
        Me.num007MSR200F010.Text = "99"
        Me.num007MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num007MSR200F010.Visible = False
        '
        'num008MSR200F010
        '
        Me.num008MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num008MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num008MSR200F010.Location = New System.Drawing.Point(200, 159)
        Me.num008MSR200F010.Maximum = "99"
        Me.num008MSR200F010.MaxLength = 2
        Me.num008MSR200F010.Minimum = "0"
        Me.num008MSR200F010.Name = "num008MSR200F010"
        Me.num008MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num008MSR200F010.TabIndex = 10
        Me.num008MSR200F010.Text = "99"
        Me.num008MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num008MSR200F010.Visible = False
        '
        'num009MSR200F010
        '
        Me.num009MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MSR200F010.Location = New System.Drawing.Point(200, 181)
        Me.num009MSR200F010.Maximum = "99"
        Me.num009MSR200F010.MaxLength = 2
        Me.num009MSR200F010.Minimum = "0"
        Me.num009MSR200F010.Name = "num009MSR200F010"
        Me.num009MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num009MSR200F010.TabIndex = 11
        Me.num009MSR200F010.Text = "99"
        Me.num009MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num009MSR200F010.Visible = False
        '
        'num010MSR200F010
        '
        Me.num010MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num010MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num010MSR200F010.Location = New System.Drawing.Point(200, 203)
        Me.num010MSR200F010.Maximum = "99"
        Me.num010MSR200F010.MaxLength = 2
        Me.num010MSR200F010.Minimum = "0"
        Me.num010MSR200F010.Name = "num010MSR200F010"
        Me.num010MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num010MSR200F010.TabIndex = 12
        Me.num010MSR200F010.Text = "99"
        Me.num010MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num010MSR200F010.Visible = False
        '
        'num011MSR200F010
        '
        Me.num011MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num011MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num011MSR200F010.Location = New System.Drawing.Point(200, 225)
        Me.num011MSR200F010.Maximum = "99"
        Me.num011MSR200F010.MaxLength = 2
        Me.num011MSR200F010.Minimum = "0"
        Me.num011MSR200F010.Name = "num011MSR200F010"
        Me.num011MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num011MSR200F010.TabIndex = 13
        Me.num011MSR200F010.Text = "99"
        Me.num011MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num011MSR200F010.Visible = False
        '
        'num012MSR200F010
        '
        Me.num012MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num012MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num012MSR200F010.Location = New System.Drawing.Point(200, 247)
        Me.num012MSR200F010.Maximum = "99"
        Me.num012MSR200F010.MaxLength = 2
        Me.num012MSR200F010.Minimum = "0"
        Me.num012MSR200F010.Name = "num012MSR200F010"
        Me.num012MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num012MSR200F010.TabIndex = 14
        Me.num012MSR200F010.Text = "99"
        Me.num012MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num012MSR200F010.Visible = False
        '
        'num013MSR200F010
        '
        Me.num013MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num013MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num013MSR200F010.Location = New System.Drawing.Point(200, 269)
        Me.num013MSR200F010.Maximum = "99"
        Me.num013MSR200F010.MaxLength = 2
        Me.num013MSR200F010.Minimum = "0"
        Me.num013MSR200F010.Name = "num013MSR200F010"
        Me.num013MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num013MSR200F010.TabIndex = 15
        Me.num013MSR200F010.Text = "99"
        Me.num013MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num013MSR200F010.Visible = False
        '
        'num014MSR200F010
        '
        Me.num014MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num014MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num014MSR200F010.Location = New System.Drawing.Point(200, 291)
        Me.num014MSR200F010.Maximum = "99"
        Me.num014MSR200F010.MaxLength = 2
        Me.num014MSR200F010.Minimum = "0"
        Me.num014MSR200F010.Name = "num014MSR200F010"
        Me.num014MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num014MSR200F010.TabIndex = 16
        Me.num014MSR200F010.Text = "99"
        Me.num014MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num014MSR200F010.Visible = False
        '
        'num015MSR200F010
        '
        Me.num015MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num015MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num015MSR200F010.Location = New System.Drawing.Point(200, 313)
        Me.num015MSR200F010.Maximum = "99"
        Me.num015MSR200F010.MaxLength = 2
        Me.num015MSR200F010.Minimum = "0"
        Me.num015MSR200F010.Name = "num015MSR200F010"
        Me.num015MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num015MSR200F010.TabIndex = 17
        Me.num015MSR200F010.Text = "99"
        Me.num015MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num015MSR200F010.Visible = False
        '
        'num016MSR200F010
        '
        Me.num016MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num016MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num016MSR200F010.Location = New System.Drawing.Point(200, 335)
        Me.num016MSR200F010.Maximum = "99"
        Me.num016MSR200F010.MaxLength = 2
        Me.num016MSR200F010.Minimum = "0"
        Me.num016MSR200F010.Name = "num016MSR200F010"
        Me.num016MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num016MSR200F010.TabIndex = 18
        Me.num016MSR200F010.Text = "99"
        Me.num016MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num016MSR200F010.Visible = False
        '
        'num017MSR200F010
        '
        Me.num017MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num017MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num017MSR200F010.Location = New System.Drawing.Point(200, 357)
        Me.num017MSR200F010.Maximum = "99"
        Me.num017MSR200F010.MaxLength = 2
        Me.num017MSR200F010.Minimum = "0"
        Me.num017MSR200F010.Name = "num017MSR200F010"
        Me.num017MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num017MSR200F010.TabIndex = 19
        Me.num017MSR200F010.Text = "99"
        Me.num017MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num017MSR200F010.Visible = False
        '
        'num018MSR200F010
        '
        Me.num018MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num018MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num018MSR200F010.Location = New System.Drawing.Point(200, 379)
        Me.num018MSR200F010.Maximum = "99"
        Me.num018MSR200F010.MaxLength = 2
        Me.num018MSR200F010.Minimum = "0"
        Me.num018MSR200F010.Name = "num018MSR200F010"
        Me.num018MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num018MSR200F010.TabIndex = 20
        Me.num018MSR200F010.Text = "99"
        Me.num018MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num018MSR200F010.Visible = False
        '
        'num019MSR200F010
        '
        Me.num019MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num019MSR200F010.Location = New System.Drawing.Point(200, 401)
        Me.num019MSR200F010.Maximum = "99"
        Me.num019MSR200F010.MaxLength = 2
        Me.num019MSR200F010.Minimum = "0"
        Me.num019MSR200F010.Name = "num019MSR200F010"
        Me.num019MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num019MSR200F010.TabIndex = 21
        Me.num019MSR200F010.Text = "99"
        Me.num019MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num019MSR200F010.Visible = False
        '
        'num020MSR200F010
        '
        Me.num020MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num020MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num020MSR200F010.Location = New System.Drawing.Point(200, 423)
        Me.num020MSR200F010.Maximum = "99"
        Me.num020MSR200F010.MaxLength = 2
        Me.num020MSR200F010.Minimum = "0"
        Me.num020MSR200F010.Name = "num020MSR200F010"
        Me.num020MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num020MSR200F010.TabIndex = 22
        Me.num020MSR200F010.Text = "99"
        Me.num020MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num020MSR200F010.Visible = False
        '
        'num021MSR200F010
        '
        Me.num021MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num021MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num021MSR200F010.Location = New System.Drawing.Point(200, 445)
        Me.num021MSR200F010.Maximum = "99"
        Me.num021MSR200F010.MaxLength = 2
        Me.num021MSR200F010.Minimum = "0"
        Me.num021MSR200F010.Name = "num021MSR200F010"
        Me.num021MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num021MSR200F010.TabIndex = 23
        Me.num021MSR200F010.Text = "99"
        Me.num021MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num021MSR200F010.Visible = False
        '
        'num022MSR200F010
        '
        Me.num022MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num022MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num022MSR200F010.Location = New System.Drawing.Point(200, 467)
        Me.num022MSR200F010.Maximum = "99"
        Me.num022MSR200F010.MaxLength = 2
        Me.num022MSR200F010.Minimum = "0"
        Me.num022MSR200F010.Name = "num022MSR200F010"
        Me.num022MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num022MSR200F010.TabIndex = 24
        Me.num022MSR200F010.Text = "99"
        Me.num022MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num022MSR200F010.Visible = False
        '
        'num023MSR200F010
        '
        Me.num023MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num023MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num023MSR200F010.Location = New System.Drawing.Point(200, 489)
        Me.num023MSR200F010.Maximum = "99"
        Me.num023MSR200F010.MaxLength = 2
        Me.num023MSR200F010.Minimum = "0"
        Me.num023MSR200F010.Name = "num023MSR200F010"
        Me.num023MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num023MSR200F010.TabIndex = 25
        Me.num023MSR200F010.Text = "99"
        Me.num023MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num023MSR200F010.Visible = False
        '
        'num024MSR200F010
        '
        Me.num024MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num024MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num024MSR200F010.Location = New System.Drawing.Point(200, 511)
        Me.num024MSR200F010.Maximum = "99"
        Me.num024MSR200F010.MaxLength = 2
        Me.num024MSR200F010.Minimum = "0"
        Me.num024MSR200F010.Name = "num024MSR200F010"
        Me.num024MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num024MSR200F010.TabIndex = 26
        Me.num024MSR200F010.Text = "99"
        Me.num024MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num024MSR200F010.Visible = False
        '
        'num025MSR200F010
        '
        Me.num025MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num025MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num025MSR200F010.Location = New System.Drawing.Point(200, 533)
        Me.num025MSR200F010.Maximum = "99"
        Me.num025MSR200F010.MaxLength = 2
        Me.num025MSR200F010.Minimum = "0"
        Me.num025MSR200F010.Name = "num025MSR200F010"
        Me.num025MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num025MSR200F010.TabIndex = 27
        Me.num025MSR200F010.Text = "99"
        Me.num025MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num025MSR200F010.Visible = False
        '
        'num026MSR200F010
        '
        Me.num026MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num026MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num026MSR200F010.Location = New System.Drawing.Point(200, 555)
        Me.num026MSR200F010.Maximum = "99"
        Me.num026MSR200F010.MaxLength = 2
        Me.num026MSR200F010.Minimum = "0"
        Me.num026MSR200F010.Name = "num026MSR200F010"
        Me.num026MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num026MSR200F010.TabIndex = 28
        Me.num026MSR200F010.Text = "99"
        Me.num026MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num026MSR200F010.Visible = False
        '
        'num027MSR200F010
        '
        Me.num027MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num027MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num027MSR200F010.Location = New System.Drawing.Point(200, 577)
        Me.num027MSR200F010.Maximum = "99"
        Me.num027MSR200F010.MaxLength = 2
        Me.num027MSR200F010.Minimum = "0"
        Me.num027MSR200F010.Name = "num027MSR200F010"
        Me.num027MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num027MSR200F010.TabIndex = 29
        Me.num027MSR200F010.Text = "99"
        Me.num027MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num027MSR200F010.Visible = False
        '
        'num028MSR200F010
        '
        Me.num028MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num028MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num028MSR200F010.Location = New System.Drawing.Point(200, 599)
        Me.num028MSR200F010.Maximum = "99"
        Me.num028MSR200F010.MaxLength = 2
        Me.num028MSR200F010.Minimum = "0"
        Me.num028MSR200F010.Name = "num028MSR200F010"
        Me.num028MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num028MSR200F010.TabIndex = 30
        Me.num028MSR200F010.Text = "99"
        Me.num028MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num028MSR200F010.Visible = False
        '
        'num029MSR200F010
        '
        Me.num029MSR200F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num029MSR200F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num029MSR200F010.Location = New System.Drawing.Point(200, 621)
        Me.num029MSR200F010.Maximum = "99"
        Me.num029MSR200F010.MaxLength = 2
        Me.num029MSR200F010.Minimum = "0"
        Me.num029MSR200F010.Name = "num029MSR200F010"
        Me.num029MSR200F010.Size = New System.Drawing.Size(30, 22)
        Me.num029MSR200F010.TabIndex = 31
        Me.num029MSR200F010.Text = "99"
        Me.num029MSR200F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num029MSR200F010.Visible = False
        '
        'lst031MSR200F010
        '
        Me.lst031MSR200F010.DisplayMember = "DSP_FIELD_NM"
        Me.lst031MSR200F010.FormattingEnabled = True
        Me.lst031MSR200F010.ItemHeight = 15
        Me.lst031MSR200F010.Items.AddRange(New Object() {"１２３４５６７８９０１２３４５６７８９０"})
        Me.lst031MSR200F010.Location = New System.Drawing.Point(250, 113)
        Me.lst031MSR200F010.Name = "lst031MSR200F010"
        Me.lst031MSR200F010.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lst031MSR200F010.Size = New System.Drawing.Size(275, 529)
        Me.lst031MSR200F010.TabIndex = 3
        '
        'btn030MSR200F010
        '
        Me.btn030MSR200F010.Location = New System.Drawing.Point(173, 645)
        Me.btn030MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn030MSR200F010.Name = "btn030MSR200F010"
        Me.btn030MSR200F010.Size = New System.Drawing.Size(85, 23)
        Me.btn030MSR200F010.TabIndex = 0
        Me.btn030MSR200F010.TabStop = False
        Me.btn030MSR200F010.Text = "初期値"
        Me.btn030MSR200F010.UseVisualStyleBackColor = True
        Me.btn030MSR200F010.Visible = False
        '
        'btn032MSR200F010
        '
        Me.btn032MSR200F010.Location = New System.Drawing.Point(530, 266)
        Me.btn032MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn032MSR200F010.Name = "btn032MSR200F010"
        Me.btn032MSR200F010.Size = New System.Drawing.Size(50, 23)
        Me.btn032MSR200F010.TabIndex = 0
        Me.btn032MSR200F010.TabStop = False
        Me.btn032MSR200F010.Text = "＞＞"
        Me.btn032MSR200F010.UseVisualStyleBackColor = True
        '
        'btn033MSR200F010
        '
        Me.btn033MSR200F010.Location = New System.Drawing.Point(530, 291)
        Me.btn033MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn033MSR200F010.Name = "btn033MSR200F010"
        Me.btn033MSR200F010.Size = New System.Drawing.Size(50, 23)
        Me.btn033MSR200F010.TabIndex = 0
        Me.btn033MSR200F010.TabStop = False
        Me.btn033MSR200F010.Text = "＞"
        Me.btn033MSR200F010.UseVisualStyleBackColor = True
        '
        'btn035MSR200F010
        '
        Me.btn035MSR200F010.Location = New System.Drawing.Point(530, 377)
        Me.btn035MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn035MSR200F010.Name = "btn035MSR200F010"
        Me.btn035MSR200F010.Size = New System.Drawing.Size(50, 23)
        Me.btn035MSR200F010.TabIndex = 0
        Me.btn035MSR200F010.TabStop = False
        Me.btn035MSR200F010.Text = "＜＜"
        Me.btn035MSR200F010.UseVisualStyleBackColor = True
        '
        'btn034MSR200F010
        '
        Me.btn034MSR200F010.Location = New System.Drawing.Point(530, 352)
        Me.btn034MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn034MSR200F010.Name = "btn034MSR200F010"
        Me.btn034MSR200F010.Size = New System.Drawing.Size(50, 23)
        Me.btn034MSR200F010.TabIndex = 0
        Me.btn034MSR200F010.TabStop = False
        Me.btn034MSR200F010.Text = "＜"
        Me.btn034MSR200F010.UseVisualStyleBackColor = True
        '
        'dgv036MSR200F010
        '
        Me.dgv036MSR200F010.AllowUserToAddRows = False
        Me.dgv036MSR200F010.AllowUserToDeleteRows = False
        Me.dgv036MSR200F010.AllowUserToResizeColumns = False
        Me.dgv036MSR200F010.AllowUserToResizeRows = False
        Me.dgv036MSR200F010.ColumnHeadersVisible = False
        Me.dgv036MSR200F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01036MSR200F010, Me.c02036MSR200F010, Me.c03036MSR200F010, Me.c04036MSR200F010, Me.c05036MSR200F010, Me.c06036MSR200F010, Me.c07036MSR200F010, Me.c08036MSR200F010, Me.c09036MSR200F010, Me.c10036MSR200F010, Me.c11036MSR200F010, Me.c12036MSR200F010})
        Me.dgv036MSR200F010.Location = New System.Drawing.Point(585, 113)
        Me.dgv036MSR200F010.Name = "dgv036MSR200F010"
        Me.dgv036MSR200F010.RowHeadersVisible = False
        Me.dgv036MSR200F010.RowTemplate.Height = 21
        Me.dgv036MSR200F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv036MSR200F010.Size = New System.Drawing.Size(417, 529)
        Me.dgv036MSR200F010.TabIndex = 4
        '
        'c01036MSR200F010
        '
        Me.c01036MSR200F010.DataPropertyName = "SELECTED"
        Me.c01036MSR200F010.HeaderText = "SELECTED"
        Me.c01036MSR200F010.Name = "c01036MSR200F010"
        Me.c01036MSR200F010.Visible = False
        '
        'c02036MSR200F010
        '
        Me.c02036MSR200F010.DataPropertyName = "TABLE_DSP_NM"
        Me.c02036MSR200F010.HeaderText = "TABLE_DSP_NM"
        Me.c02036MSR200F010.Name = "c02036MSR200F010"
        Me.c02036MSR200F010.ReadOnly = True
        Me.c02036MSR200F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c02036MSR200F010.Width = 150
        '
        'c03036MSR200F010
        '
        Me.c03036MSR200F010.DataPropertyName = "DSP_FIELD_NM"
        Me.c03036MSR200F010.HeaderText = "DSP_FIELD_NM"
        Me.c03036MSR200F010.Name = "c03036MSR200F010"
        Me.c03036MSR200F010.ReadOnly = True
        Me.c03036MSR200F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c03036MSR200F010.Width = 247
        '
        'c04036MSR200F010
        '
        Me.c04036MSR200F010.DataPropertyName = "DSPORDER"
        Me.c04036MSR200F010.HeaderText = "DSPORDER"
        Me.c04036MSR200F010.Name = "c04036MSR200F010"
        Me.c04036MSR200F010.Visible = False
        '
        'c05036MSR200F010
        '
        Me.c05036MSR200F010.DataPropertyName = "DSPORDER_FIELD"
        Me.c05036MSR200F010.HeaderText = "DSPORDER_FIELD"
        Me.c05036MSR200F010.Name = "c05036MSR200F010"
        Me.c05036MSR200F010.Visible = False
        '
        'c06036MSR200F010
        '
        Me.c06036MSR200F010.DataPropertyName = "CSV_NO"
        Me.c06036MSR200F010.HeaderText = "CSV_NO"
        Me.c06036MSR200F010.Name = "c06036MSR200F010"
        Me.c06036MSR200F010.Visible = False
        '
        'c07036MSR200F010
        '
        Me.c07036MSR200F010.DataPropertyName = "TABLE_CD"
        Me.c07036MSR200F010.HeaderText = "TABLE_CD"
        Me.c07036MSR200F010.Name = "c07036MSR200F010"
        Me.c07036MSR200F010.Visible = False
        '
        'c08036MSR200F010
        '
        Me.c08036MSR200F010.DataPropertyName = "FIELD_CD"
        Me.c08036MSR200F010.HeaderText = "FIELD_CD"
        Me.c08036MSR200F010.Name = "c08036MSR200F010"
        Me.c08036MSR200F010.Visible = False
        '
        'c09036MSR200F010
        '
        Me.c09036MSR200F010.DataPropertyName = "SEL_TABLE_CD"
        Me.c09036MSR200F010.HeaderText = "SEL_TABLE_CD"
        Me.c09036MSR200F010.Name = "c09036MSR200F010"
        Me.c09036MSR200F010.Visible = False
        '
        'c10036MSR200F010
        '
        Me.c10036MSR200F010.DataPropertyName = "DSP_NM"
        Me.c10036MSR200F010.HeaderText = "DSP_NM"
        Me.c10036MSR200F010.Name = "c10036MSR200F010"
        Me.c10036MSR200F010.Visible = False
        '
        'c11036MSR200F010
        '
        Me.c11036MSR200F010.DataPropertyName = "FIELD_NM"
        Me.c11036MSR200F010.HeaderText = "FIELD_NM"
        Me.c11036MSR200F010.Name = "c11036MSR200F010"
        Me.c11036MSR200F010.Visible = False
        '
        'c12036MSR200F010
        '
        Me.c12036MSR200F010.DataPropertyName = "MASTER_NM"
        Me.c12036MSR200F010.HeaderText = "MASTER_NM"
        Me.c12036MSR200F010.Name = "c12036MSR200F010"
        Me.c12036MSR200F010.Visible = False
        '
        'btn037MSR200F010
        '
        Me.btn037MSR200F010.Location = New System.Drawing.Point(1006, 113)
        Me.btn037MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn037MSR200F010.Name = "btn037MSR200F010"
        Me.btn037MSR200F010.Size = New System.Drawing.Size(30, 46)
        Me.btn037MSR200F010.TabIndex = 0
        Me.btn037MSR200F010.TabStop = False
        Me.btn037MSR200F010.Text = "↑"
        Me.btn037MSR200F010.UseVisualStyleBackColor = True
        '
        'btn038MSR200F010
        '
        Me.btn038MSR200F010.Location = New System.Drawing.Point(1006, 177)
        Me.btn038MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn038MSR200F010.Name = "btn038MSR200F010"
        Me.btn038MSR200F010.Size = New System.Drawing.Size(30, 46)
        Me.btn038MSR200F010.TabIndex = 0
        Me.btn038MSR200F010.TabStop = False
        Me.btn038MSR200F010.Text = "↓"
        Me.btn038MSR200F010.UseVisualStyleBackColor = True
        '
        'chk040MSR200F010
        '
        Me.chk040MSR200F010.AutoSize = True
        Me.chk040MSR200F010.LinkControls = New String(-1) {}
        Me.chk040MSR200F010.Location = New System.Drawing.Point(711, 60)
        Me.chk040MSR200F010.Name = "chk040MSR200F010"
        Me.chk040MSR200F010.Size = New System.Drawing.Size(106, 19)
        Me.chk040MSR200F010.TabIndex = 5
        Me.chk040MSR200F010.Text = "コード出力"
        Me.chk040MSR200F010.UseVisualStyleBackColor = True
        '
        'btn039MSR200F010
        '
        Me.btn039MSR200F010.Location = New System.Drawing.Point(917, 87)
        Me.btn039MSR200F010.Margin = New System.Windows.Forms.Padding(1)
        Me.btn039MSR200F010.Name = "btn039MSR200F010"
        Me.btn039MSR200F010.Size = New System.Drawing.Size(85, 23)
        Me.btn039MSR200F010.TabIndex = 0
        Me.btn039MSR200F010.TabStop = False
        Me.btn039MSR200F010.Text = "クリア"
        Me.btn039MSR200F010.UseVisualStyleBackColor = True
        '
        'chk041MSR200F010
        '
        Me.chk041MSR200F010.AutoSize = True
        Me.chk041MSR200F010.LinkControls = New String(-1) {}
        Me.chk041MSR200F010.Location = New System.Drawing.Point(711, 85)
        Me.chk041MSR200F010.Name = "chk041MSR200F010"
        Me.chk041MSR200F010.Size = New System.Drawing.Size(194, 19)
        Me.chk041MSR200F010.TabIndex = 7
        Me.chk041MSR200F010.Text = "出力内容を「""」で囲む"
        Me.chk041MSR200F010.UseVisualStyleBackColor = True
        '
        'chk042MSR200F010
        '
        Me.chk042MSR200F010.AutoSize = True
        Me.chk042MSR200F010.LinkControls = New String(-1) {}
        Me.chk042MSR200F010.Location = New System.Drawing.Point(917, 59)
        Me.chk042MSR200F010.Name = "chk042MSR200F010"
        Me.chk042MSR200F010.Size = New System.Drawing.Size(90, 19)
        Me.chk042MSR200F010.TabIndex = 6
        Me.chk042MSR200F010.Text = "略称出力"
        Me.chk042MSR200F010.UseVisualStyleBackColor = True
        '
        'MSR200F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1054, 693)
        Me.Controls.Add(Me.chk042MSR200F010)
        Me.Controls.Add(Me.chk041MSR200F010)
        Me.Controls.Add(Me.btn039MSR200F010)
        Me.Controls.Add(Me.chk040MSR200F010)
        Me.Controls.Add(Me.btn038MSR200F010)
        Me.Controls.Add(Me.btn037MSR200F010)
        Me.Controls.Add(Me.dgv036MSR200F010)
        Me.Controls.Add(Me.btn035MSR200F010)
        Me.Controls.Add(Me.btn034MSR200F010)
        Me.Controls.Add(Me.btn033MSR200F010)
        Me.Controls.Add(Me.btn032MSR200F010)
        Me.Controls.Add(Me.btn030MSR200F010)
        Me.Controls.Add(Me.lst031MSR200F010)
        Me.Controls.Add(Me.num029MSR200F010)
        Me.Controls.Add(Me.num028MSR200F010)
        Me.Controls.Add(Me.num027MSR200F010)
        Me.Controls.Add(Me.num026MSR200F010)
        Me.Controls.Add(Me.num025MSR200F010)
        Me.Controls.Add(Me.num024MSR200F010)
        Me.Controls.Add(Me.num023MSR200F010)
        Me.Controls.Add(Me.num022MSR200F010)
        Me.Controls.Add(Me.num021MSR200F010)
        Me.Controls.Add(Me.num020MSR200F010)
        Me.Controls.Add(Me.num019MSR200F010)
        Me.Controls.Add(Me.num018MSR200F010)
        Me.Controls.Add(Me.num017MSR200F010)
        Me.Controls.Add(Me.num016MSR200F010)
        Me.Controls.Add(Me.num015MSR200F010)
        Me.Controls.Add(Me.num014MSR200F010)
        Me.Controls.Add(Me.num013MSR200F010)
        Me.Controls.Add(Me.num012MSR200F010)
        Me.Controls.Add(Me.num011MSR200F010)
        Me.Controls.Add(Me.num010MSR200F010)
        Me.Controls.Add(Me.num009MSR200F010)
        Me.Controls.Add(Me.num008MSR200F010)
        Me.Controls.Add(Me.num007MSR200F010)
        Me.Controls.Add(Me.num006MSR200F010)
        Me.Controls.Add(Me.lst004MSR200F010)
        Me.Controls.Add(Me.btn003MSR200F010)
        Me.Controls.Add(Me.cmb002MSR200F010)
        Me.Controls.Add(Me.lbl001MSR200F010)
        Me.Controls.Add(Me.lbl005MSR200F010)
        Me.Name = "MSR200F010"
        Me.Text = "抽出項目選択"
        Me.Title = "抽 出 項 目 選 択"
        Me.Controls.SetChildIndex(Me.lbl005MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.cmb002MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn003MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.lst004MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num006MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num007MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num008MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num009MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num010MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num011MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num012MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num013MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num014MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num015MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num016MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num017MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num018MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num019MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num020MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num021MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num022MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num023MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num024MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num025MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num026MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num027MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num028MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.num029MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.lst031MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn030MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn032MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn033MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn034MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn035MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.dgv036MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn037MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn038MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.chk040MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.btn039MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.chk041MSR200F010, 0)
        Me.Controls.SetChildIndex(Me.chk042MSR200F010, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        CType(Me.dgv036MSR200F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents btn003MSR200F010 As System.Windows.Forms.Button
    Protected WithEvents cmb002MSR200F010 As TELREMEX.BT_MultiComboBox
    Protected WithEvents lbl001MSR200F010 As System.Windows.Forms.Label
    Friend WithEvents lst004MSR200F010 As System.Windows.Forms.ListBox
    Friend WithEvents lbl005MSR200F010 As System.Windows.Forms.Label
    Friend WithEvents num006MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num007MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num008MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num009MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num010MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num011MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num012MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num013MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num014MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num015MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num016MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num017MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num018MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num019MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num020MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num021MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num022MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num023MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num024MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num025MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num026MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num027MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num028MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents num029MSR200F010 As TELREMEX.BT_Number
    Friend WithEvents lst031MSR200F010 As System.Windows.Forms.ListBox
    Protected WithEvents btn030MSR200F010 As System.Windows.Forms.Button
    Protected WithEvents btn032MSR200F010 As System.Windows.Forms.Button
    Protected WithEvents btn033MSR200F010 As System.Windows.Forms.Button
    Protected WithEvents btn035MSR200F010 As System.Windows.Forms.Button
    Protected WithEvents btn034MSR200F010 As System.Windows.Forms.Button
    Friend WithEvents dgv036MSR200F010 As System.Windows.Forms.DataGridView
    Protected WithEvents btn037MSR200F010 As System.Windows.Forms.Button
    Protected WithEvents btn038MSR200F010 As System.Windows.Forms.Button
    Friend WithEvents chk040MSR200F010 As TELREMEX.BT_CheckBox
    Protected WithEvents btn039MSR200F010 As System.Windows.Forms.Button
    Friend WithEvents chk041MSR200F010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk042MSR200F010 As TELREMEX.BT_CheckBox
    Friend WithEvents c01036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c05036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c06036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12036MSR200F010 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
