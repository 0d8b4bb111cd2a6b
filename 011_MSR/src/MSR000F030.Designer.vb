<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR000F030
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
        Me.pnl001MSR000F030 = New System.Windows.Forms.Panel()
        Me.lbl002MSR000F030 = New System.Windows.Forms.Label()
        Me.lbl004MSR000F030 = New System.Windows.Forms.Label()
        Me.pct003MSR000F030 = New System.Windows.Forms.PictureBox()
        Me.btn008MSR000F030 = New System.Windows.Forms.Button()
        Me.grp005MSR000F030 = New System.Windows.Forms.GroupBox()
        Me.rdo007MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo006MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.grp009MSR000F030 = New System.Windows.Forms.GroupBox()
        Me.rdo025MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo024MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo023MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo022MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo021MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo020MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo019MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo018MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo017MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo016MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo015MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.rdo014MSR000F030 = New System.Windows.Forms.RadioButton()
        Me.btn013MSR000F030 = New System.Windows.Forms.Button()
        Me.cmb012MSR000F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl011MSR000F030 = New System.Windows.Forms.Label()
        Me.btn026MSR000F030 = New System.Windows.Forms.Button()
        Me.btn027MSR000F030 = New System.Windows.Forms.Button()
        Me.lbl010MSR000F030 = New System.Windows.Forms.Label()
        Me.grp028MSR000F030 = New System.Windows.Forms.GroupBox()
        Me.txt041MSR000F030 = New TELREMEX.BT_TextBox()
        Me.txt033MSR000F030 = New TELREMEX.BT_TextBox()
        Me.btn044MSR000F030 = New System.Windows.Forms.Button()
        Me.btn043MSR000F030 = New System.Windows.Forms.Button()
        Me.btn042MSR000F030 = New System.Windows.Forms.Button()
        Me.txt039MSR000F030 = New TELREMEX.BT_TextBox()
        Me.lbl040MSR000F030 = New System.Windows.Forms.Label()
        Me.lbl038MSR000F030 = New System.Windows.Forms.Label()
        Me.btn045MSR000F030 = New System.Windows.Forms.Button()
        Me.btn036MSR000F030 = New System.Windows.Forms.Button()
        Me.btn035MSR000F030 = New System.Windows.Forms.Button()
        Me.btn034MSR000F030 = New System.Windows.Forms.Button()
        Me.txt031MSR000F030 = New TELREMEX.BT_TextBox()
        Me.lbl032MSR000F030 = New System.Windows.Forms.Label()
        Me.lbl030MSR000F030 = New System.Windows.Forms.Label()
        Me.btn037MSR000F030 = New System.Windows.Forms.Button()
        Me.lbl029MSR000F030 = New System.Windows.Forms.Label()
        Me.grp046MSR000F030 = New System.Windows.Forms.GroupBox()
        Me.btn050MSR000F030 = New System.Windows.Forms.Button()
        Me.lbl047MSR000F030 = New System.Windows.Forms.Label()
        Me.cmb049MSR000F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl048MSR000F030 = New System.Windows.Forms.Label()
        Me.btn051MSR000F030 = New System.Windows.Forms.Button()
        Me.pnl001MSR000F030.SuspendLayout()
        CType(Me.pct003MSR000F030, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp005MSR000F030.SuspendLayout()
        Me.grp009MSR000F030.SuspendLayout()
        Me.grp028MSR000F030.SuspendLayout()
        Me.grp046MSR000F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MSR000F030
        '
        Me.pnl001MSR000F030.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl001MSR000F030.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001MSR000F030.Controls.Add(Me.lbl002MSR000F030)
        Me.pnl001MSR000F030.Controls.Add(Me.lbl004MSR000F030)
        Me.pnl001MSR000F030.Controls.Add(Me.pct003MSR000F030)
        Me.pnl001MSR000F030.Controls.Add(Me.btn008MSR000F030)
        Me.pnl001MSR000F030.Controls.Add(Me.grp005MSR000F030)
        Me.pnl001MSR000F030.Location = New System.Drawing.Point(2, 1)
        Me.pnl001MSR000F030.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl001MSR000F030.Name = "pnl001MSR000F030"
        Me.pnl001MSR000F030.Size = New System.Drawing.Size(782, 55)
        Me.pnl001MSR000F030.TabIndex = 3
        '
        'lbl002MSR000F030
        '
        Me.lbl002MSR000F030.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl002MSR000F030.AutoSize = True
        Me.lbl002MSR000F030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002MSR000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!)
        Me.lbl002MSR000F030.ForeColor = System.Drawing.Color.White
        Me.lbl002MSR000F030.Location = New System.Drawing.Point(11, 8)
        Me.lbl002MSR000F030.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lbl002MSR000F030.Name = "lbl002MSR000F030"
        Me.lbl002MSR000F030.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F030.TabIndex = 0
        Me.lbl002MSR000F030.Text = "検 索 結 果 出 力"
        Me.lbl002MSR000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MSR000F030
        '
        Me.lbl004MSR000F030.AutoSize = True
        Me.lbl004MSR000F030.BackColor = System.Drawing.Color.DarkRed
        Me.lbl004MSR000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MSR000F030.ForeColor = System.Drawing.Color.White
        Me.lbl004MSR000F030.Location = New System.Drawing.Point(515, 22)
        Me.lbl004MSR000F030.Name = "lbl004MSR000F030"
        Me.lbl004MSR000F030.Size = New System.Drawing.Size(75, 15)
        Me.lbl004MSR000F030.TabIndex = 0
        Me.lbl004MSR000F030.Text = "個人情報"
        '
        'pct003MSR000F030
        '
        Me.pct003MSR000F030.BackColor = System.Drawing.Color.Black
        Me.pct003MSR000F030.Location = New System.Drawing.Point(16, 14)
        Me.pct003MSR000F030.Name = "pct003MSR000F030"
        Me.pct003MSR000F030.Size = New System.Drawing.Size(289, 33)
        Me.pct003MSR000F030.TabIndex = 0
        Me.pct003MSR000F030.TabStop = False
        '
        'btn008MSR000F030
        '
        Me.btn008MSR000F030.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn008MSR000F030.AutoSize = True
        Me.btn008MSR000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MSR000F030.CausesValidation = False
        Me.btn008MSR000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn008MSR000F030.Location = New System.Drawing.Point(690, 8)
        Me.btn008MSR000F030.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn008MSR000F030.Name = "btn008MSR000F030"
        Me.btn008MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn008MSR000F030.TabIndex = 0
        Me.btn008MSR000F030.TabStop = False
        Me.btn008MSR000F030.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn008MSR000F030.UseVisualStyleBackColor = True
        '
        'grp005MSR000F030
        '
        Me.grp005MSR000F030.BackColor = System.Drawing.Color.DarkRed
        Me.grp005MSR000F030.Controls.Add(Me.rdo007MSR000F030)
        Me.grp005MSR000F030.Controls.Add(Me.rdo006MSR000F030)
        Me.grp005MSR000F030.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp005MSR000F030.Location = New System.Drawing.Point(600, -5)
        Me.grp005MSR000F030.Name = "grp005MSR000F030"
        Me.grp005MSR000F030.Size = New System.Drawing.Size(81, 58)
        Me.grp005MSR000F030.TabIndex = 0
        Me.grp005MSR000F030.TabStop = False
        '
        'rdo007MSR000F030
        '
        Me.rdo007MSR000F030.AutoSize = True
        Me.rdo007MSR000F030.ForeColor = System.Drawing.Color.White
        Me.rdo007MSR000F030.Location = New System.Drawing.Point(10, 34)
        Me.rdo007MSR000F030.Name = "rdo007MSR000F030"
        Me.rdo007MSR000F030.Size = New System.Drawing.Size(57, 19)
        Me.rdo007MSR000F030.TabIndex = 1
        Me.rdo007MSR000F030.Text = "無し"
        Me.rdo007MSR000F030.UseVisualStyleBackColor = True
        '
        'rdo006MSR000F030
        '
        Me.rdo006MSR000F030.AutoSize = True
        Me.rdo006MSR000F030.Checked = True
        Me.rdo006MSR000F030.ForeColor = System.Drawing.Color.White
        Me.rdo006MSR000F030.Location = New System.Drawing.Point(10, 13)
        Me.rdo006MSR000F030.Name = "rdo006MSR000F030"
        Me.rdo006MSR000F030.Size = New System.Drawing.Size(57, 19)
        Me.rdo006MSR000F030.TabIndex = 1
        Me.rdo006MSR000F030.TabStop = True
        Me.rdo006MSR000F030.Text = "有り"
        Me.rdo006MSR000F030.UseVisualStyleBackColor = True
        '
        'grp009MSR000F030
        '
        Me.grp009MSR000F030.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp009MSR000F030.Controls.Add(Me.rdo025MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo024MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo023MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo022MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo021MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo020MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo019MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo018MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo017MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo016MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo015MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.rdo014MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.btn013MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.cmb012MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.lbl011MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.btn026MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.btn027MSR000F030)
        Me.grp009MSR000F030.Controls.Add(Me.lbl010MSR000F030)
        Me.grp009MSR000F030.Location = New System.Drawing.Point(2, 52)
        Me.grp009MSR000F030.Name = "grp009MSR000F030"
        Me.grp009MSR000F030.Size = New System.Drawing.Size(780, 190)
        Me.grp009MSR000F030.TabIndex = 0
        Me.grp009MSR000F030.TabStop = False
        '
        'rdo025MSR000F030
        '
        Me.rdo025MSR000F030.AutoSize = True
        Me.rdo025MSR000F030.Location = New System.Drawing.Point(420, 195)
        Me.rdo025MSR000F030.Name = "rdo025MSR000F030"
        Me.rdo025MSR000F030.Size = New System.Drawing.Size(129, 19)
        Me.rdo025MSR000F030.TabIndex = 13
        Me.rdo025MSR000F030.TabStop = True
        Me.rdo025MSR000F030.Text = "RadioButton12"
        Me.rdo025MSR000F030.UseVisualStyleBackColor = True
        Me.rdo025MSR000F030.Visible = False
        '
        'rdo024MSR000F030
        '
        Me.rdo024MSR000F030.AutoSize = True
        Me.rdo024MSR000F030.Location = New System.Drawing.Point(420, 171)
        Me.rdo024MSR000F030.Name = "rdo024MSR000F030"
        Me.rdo024MSR000F030.Size = New System.Drawing.Size(129, 19)
        Me.rdo024MSR000F030.TabIndex = 12
        Me.rdo024MSR000F030.TabStop = True
        Me.rdo024MSR000F030.Text = "RadioButton11"
        Me.rdo024MSR000F030.UseVisualStyleBackColor = True
        Me.rdo024MSR000F030.Visible = False
        '
        'rdo023MSR000F030
        '
        Me.rdo023MSR000F030.AutoSize = True
        Me.rdo023MSR000F030.Location = New System.Drawing.Point(420, 147)
        Me.rdo023MSR000F030.Name = "rdo023MSR000F030"
        Me.rdo023MSR000F030.Size = New System.Drawing.Size(129, 19)
        Me.rdo023MSR000F030.TabIndex = 11
        Me.rdo023MSR000F030.TabStop = True
        Me.rdo023MSR000F030.Text = "RadioButton10"
        Me.rdo023MSR000F030.UseVisualStyleBackColor = True
        Me.rdo023MSR000F030.Visible = False
        '
        'rdo022MSR000F030
        '
        Me.rdo022MSR000F030.AutoSize = True
        Me.rdo022MSR000F030.Location = New System.Drawing.Point(420, 123)
        Me.rdo022MSR000F030.Name = "rdo022MSR000F030"
        Me.rdo022MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo022MSR000F030.TabIndex = 10
        Me.rdo022MSR000F030.TabStop = True
        Me.rdo022MSR000F030.Text = "RadioButton9"
        Me.rdo022MSR000F030.UseVisualStyleBackColor = True
        Me.rdo022MSR000F030.Visible = False
        '
        'rdo021MSR000F030
        '
        Me.rdo021MSR000F030.AutoSize = True
        Me.rdo021MSR000F030.Location = New System.Drawing.Point(420, 99)
        Me.rdo021MSR000F030.Name = "rdo021MSR000F030"
        Me.rdo021MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo021MSR000F030.TabIndex = 9
        Me.rdo021MSR000F030.TabStop = True
        Me.rdo021MSR000F030.Text = "RadioButton8"
        Me.rdo021MSR000F030.UseVisualStyleBackColor = True
        Me.rdo021MSR000F030.Visible = False
        '
        'rdo020MSR000F030
        '
        Me.rdo020MSR000F030.AutoSize = True
        Me.rdo020MSR000F030.Location = New System.Drawing.Point(420, 75)
        Me.rdo020MSR000F030.Name = "rdo020MSR000F030"
        Me.rdo020MSR000F030.Size = New System.Drawing.Size(345, 19)
        Me.rdo020MSR000F030.TabIndex = 8
        Me.rdo020MSR000F030.TabStop = True
        Me.rdo020MSR000F030.Text = "－－－－＋－－－－１－－－－＋－－－－２"
        Me.rdo020MSR000F030.UseVisualStyleBackColor = True
        Me.rdo020MSR000F030.Visible = False
        '
        'rdo019MSR000F030
        '
        Me.rdo019MSR000F030.AutoSize = True
        Me.rdo019MSR000F030.Location = New System.Drawing.Point(88, 195)
        Me.rdo019MSR000F030.Name = "rdo019MSR000F030"
        Me.rdo019MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo019MSR000F030.TabIndex = 7
        Me.rdo019MSR000F030.TabStop = True
        Me.rdo019MSR000F030.Text = "RadioButton6"
        Me.rdo019MSR000F030.UseVisualStyleBackColor = True
        Me.rdo019MSR000F030.Visible = False
        '
        'rdo018MSR000F030
        '
        Me.rdo018MSR000F030.AutoSize = True
        Me.rdo018MSR000F030.Location = New System.Drawing.Point(88, 171)
        Me.rdo018MSR000F030.Name = "rdo018MSR000F030"
        Me.rdo018MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo018MSR000F030.TabIndex = 6
        Me.rdo018MSR000F030.TabStop = True
        Me.rdo018MSR000F030.Text = "RadioButton5"
        Me.rdo018MSR000F030.UseVisualStyleBackColor = True
        Me.rdo018MSR000F030.Visible = False
        '
        'rdo017MSR000F030
        '
        Me.rdo017MSR000F030.AutoSize = True
        Me.rdo017MSR000F030.Location = New System.Drawing.Point(88, 147)
        Me.rdo017MSR000F030.Name = "rdo017MSR000F030"
        Me.rdo017MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo017MSR000F030.TabIndex = 5
        Me.rdo017MSR000F030.TabStop = True
        Me.rdo017MSR000F030.Text = "RadioButton4"
        Me.rdo017MSR000F030.UseVisualStyleBackColor = True
        Me.rdo017MSR000F030.Visible = False
        '
        'rdo016MSR000F030
        '
        Me.rdo016MSR000F030.AutoSize = True
        Me.rdo016MSR000F030.Location = New System.Drawing.Point(88, 123)
        Me.rdo016MSR000F030.Name = "rdo016MSR000F030"
        Me.rdo016MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo016MSR000F030.TabIndex = 4
        Me.rdo016MSR000F030.TabStop = True
        Me.rdo016MSR000F030.Text = "RadioButton3"
        Me.rdo016MSR000F030.UseVisualStyleBackColor = True
        Me.rdo016MSR000F030.Visible = False
        '
        'rdo015MSR000F030
        '
        Me.rdo015MSR000F030.AutoSize = True
        Me.rdo015MSR000F030.Location = New System.Drawing.Point(88, 99)
        Me.rdo015MSR000F030.Name = "rdo015MSR000F030"
        Me.rdo015MSR000F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo015MSR000F030.TabIndex = 3
        Me.rdo015MSR000F030.TabStop = True
        Me.rdo015MSR000F030.Text = "RadioButton2"
        Me.rdo015MSR000F030.UseVisualStyleBackColor = True
        Me.rdo015MSR000F030.Visible = False
        '
        'rdo014MSR000F030
        '
        Me.rdo014MSR000F030.AutoSize = True
        Me.rdo014MSR000F030.Checked = True
        Me.rdo014MSR000F030.Location = New System.Drawing.Point(88, 75)
        Me.rdo014MSR000F030.Name = "rdo014MSR000F030"
        Me.rdo014MSR000F030.Size = New System.Drawing.Size(345, 19)
        Me.rdo014MSR000F030.TabIndex = 2
        Me.rdo014MSR000F030.TabStop = True
        Me.rdo014MSR000F030.Text = "－－－－＋－－－－１－－－－＋－－－－２"
        Me.rdo014MSR000F030.UseVisualStyleBackColor = True
        '
        'btn013MSR000F030
        '
        Me.btn013MSR000F030.Location = New System.Drawing.Point(685, 47)
        Me.btn013MSR000F030.Margin = New System.Windows.Forms.Padding(1)
        Me.btn013MSR000F030.Name = "btn013MSR000F030"
        Me.btn013MSR000F030.Size = New System.Drawing.Size(85, 23)
        Me.btn013MSR000F030.TabIndex = 0
        Me.btn013MSR000F030.TabStop = False
        Me.btn013MSR000F030.Text = "登録"
        Me.btn013MSR000F030.UseVisualStyleBackColor = True
        '
        'cmb012MSR000F030
        '
        Me.cmb012MSR000F030.ColWidths = New String() {"0", "62"}
        Me.cmb012MSR000F030.DisplayMember = "TITLE"
        Me.cmb012MSR000F030.DisplayMemberEx = Nothing
        Me.cmb012MSR000F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb012MSR000F030.DropDownWidth = 431
        Me.cmb012MSR000F030.FindChk = False
        Me.cmb012MSR000F030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb012MSR000F030.Location = New System.Drawing.Point(175, 48)
        Me.cmb012MSR000F030.MaxLength = 50
        Me.cmb012MSR000F030.Name = "cmb012MSR000F030"
        Me.cmb012MSR000F030.Size = New System.Drawing.Size(508, 23)
        Me.cmb012MSR000F030.TabIndex = 1
        Me.cmb012MSR000F030.ValueMember = "TITLESERIAL_NO"
        '
        'lbl011MSR000F030
        '
        Me.lbl011MSR000F030.AutoSize = True
        Me.lbl011MSR000F030.Location = New System.Drawing.Point(53, 51)
        Me.lbl011MSR000F030.Name = "lbl011MSR000F030"
        Me.lbl011MSR000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl011MSR000F030.TabIndex = 0
        Me.lbl011MSR000F030.Text = "タイトル"
        '
        'btn026MSR000F030
        '
        Me.btn026MSR000F030.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn026MSR000F030.Location = New System.Drawing.Point(593, 132)
        Me.btn026MSR000F030.Name = "btn026MSR000F030"
        Me.btn026MSR000F030.Size = New System.Drawing.Size(86, 40)
        Me.btn026MSR000F030.TabIndex = 0
        Me.btn026MSR000F030.TabStop = False
        Me.btn026MSR000F030.Text = "ﾌﾟﾚﾋﾞｭｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&L)"
        Me.btn026MSR000F030.UseVisualStyleBackColor = True
        '
        'btn027MSR000F030
        '
        Me.btn027MSR000F030.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn027MSR000F030.Location = New System.Drawing.Point(685, 132)
        Me.btn027MSR000F030.Name = "btn027MSR000F030"
        Me.btn027MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn027MSR000F030.TabIndex = 0
        Me.btn027MSR000F030.TabStop = False
        Me.btn027MSR000F030.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        Me.btn027MSR000F030.UseVisualStyleBackColor = True
        '
        'lbl010MSR000F030
        '
        Me.lbl010MSR000F030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl010MSR000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MSR000F030.Location = New System.Drawing.Point(14, 13)
        Me.lbl010MSR000F030.Name = "lbl010MSR000F030"
        Me.lbl010MSR000F030.Size = New System.Drawing.Size(156, 31)
        Me.lbl010MSR000F030.TabIndex = 0
        Me.lbl010MSR000F030.Text = "レポート"
        Me.lbl010MSR000F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp028MSR000F030
        '
        Me.grp028MSR000F030.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp028MSR000F030.Controls.Add(Me.txt041MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.txt033MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn044MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn043MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn042MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.txt039MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.lbl040MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.lbl038MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn045MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn036MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn035MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn034MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.txt031MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.lbl032MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.lbl030MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.btn037MSR000F030)
        Me.grp028MSR000F030.Controls.Add(Me.lbl029MSR000F030)
        Me.grp028MSR000F030.Location = New System.Drawing.Point(2, 238)
        Me.grp028MSR000F030.Name = "grp028MSR000F030"
        Me.grp028MSR000F030.Size = New System.Drawing.Size(780, 140)
        Me.grp028MSR000F030.TabIndex = 1
        Me.grp028MSR000F030.TabStop = False
        '
        'txt041MSR000F030
        '
        Me.txt041MSR000F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt041MSR000F030.Location = New System.Drawing.Point(180, 211)
        Me.txt041MSR000F030.MaxLength = 200
        Me.txt041MSR000F030.Name = "txt041MSR000F030"
        Me.txt041MSR000F030.Size = New System.Drawing.Size(548, 22)
        Me.txt041MSR000F030.TabIndex = 4
        Me.txt041MSR000F030.Visible = False
        '
        'txt033MSR000F030
        '
        Me.txt033MSR000F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt033MSR000F030.Location = New System.Drawing.Point(180, 70)
        Me.txt033MSR000F030.MaxLength = 200
        Me.txt033MSR000F030.Name = "txt033MSR000F030"
        Me.txt033MSR000F030.Size = New System.Drawing.Size(548, 22)
        Me.txt033MSR000F030.TabIndex = 2
        '
        'btn044MSR000F030
        '
        Me.btn044MSR000F030.Location = New System.Drawing.Point(143, 245)
        Me.btn044MSR000F030.Name = "btn044MSR000F030"
        Me.btn044MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn044MSR000F030.TabIndex = 0
        Me.btn044MSR000F030.TabStop = False
        Me.btn044MSR000F030.Text = "初期値"
        Me.btn044MSR000F030.UseVisualStyleBackColor = True
        Me.btn044MSR000F030.Visible = False
        '
        'btn043MSR000F030
        '
        Me.btn043MSR000F030.Location = New System.Drawing.Point(56, 245)
        Me.btn043MSR000F030.Name = "btn043MSR000F030"
        Me.btn043MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn043MSR000F030.TabIndex = 0
        Me.btn043MSR000F030.TabStop = False
        Me.btn043MSR000F030.Text = "書式作成"
        Me.btn043MSR000F030.UseVisualStyleBackColor = True
        Me.btn043MSR000F030.Visible = False
        '
        'btn042MSR000F030
        '
        Me.btn042MSR000F030.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn042MSR000F030.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn042MSR000F030.Location = New System.Drawing.Point(729, 210)
        Me.btn042MSR000F030.Name = "btn042MSR000F030"
        Me.btn042MSR000F030.Size = New System.Drawing.Size(24, 24)
        Me.btn042MSR000F030.TabIndex = 0
        Me.btn042MSR000F030.TabStop = False
        Me.btn042MSR000F030.UseVisualStyleBackColor = True
        Me.btn042MSR000F030.Visible = False
        '
        'txt039MSR000F030
        '
        Me.txt039MSR000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt039MSR000F030.Location = New System.Drawing.Point(180, 179)
        Me.txt039MSR000F030.MaxLength = 50
        Me.txt039MSR000F030.Name = "txt039MSR000F030"
        Me.txt039MSR000F030.Size = New System.Drawing.Size(548, 22)
        Me.txt039MSR000F030.TabIndex = 3
        Me.txt039MSR000F030.Visible = False
        '
        'lbl040MSR000F030
        '
        Me.lbl040MSR000F030.AutoSize = True
        Me.lbl040MSR000F030.Location = New System.Drawing.Point(53, 215)
        Me.lbl040MSR000F030.Name = "lbl040MSR000F030"
        Me.lbl040MSR000F030.Size = New System.Drawing.Size(119, 15)
        Me.lbl040MSR000F030.TabIndex = 1004
        Me.lbl040MSR000F030.Text = "書式ファイル名"
        Me.lbl040MSR000F030.Visible = False
        '
        'lbl038MSR000F030
        '
        Me.lbl038MSR000F030.AutoSize = True
        Me.lbl038MSR000F030.Location = New System.Drawing.Point(53, 182)
        Me.lbl038MSR000F030.Name = "lbl038MSR000F030"
        Me.lbl038MSR000F030.Size = New System.Drawing.Size(119, 15)
        Me.lbl038MSR000F030.TabIndex = 0
        Me.lbl038MSR000F030.Text = "出力ファイル名"
        Me.lbl038MSR000F030.Visible = False
        '
        'btn045MSR000F030
        '
        Me.btn045MSR000F030.Location = New System.Drawing.Point(685, 245)
        Me.btn045MSR000F030.Name = "btn045MSR000F030"
        Me.btn045MSR000F030.Size = New System.Drawing.Size(86, 46)
        Me.btn045MSR000F030.TabIndex = 1007
        Me.btn045MSR000F030.TabStop = False
        Me.btn045MSR000F030.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&J)"
        Me.btn045MSR000F030.UseVisualStyleBackColor = True
        Me.btn045MSR000F030.Visible = False
        '
        'btn036MSR000F030
        '
        Me.btn036MSR000F030.CausesValidation = False
        Me.btn036MSR000F030.Location = New System.Drawing.Point(143, 94)
        Me.btn036MSR000F030.Name = "btn036MSR000F030"
        Me.btn036MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn036MSR000F030.TabIndex = 0
        Me.btn036MSR000F030.TabStop = False
        Me.btn036MSR000F030.Text = "初期値"
        Me.btn036MSR000F030.UseVisualStyleBackColor = True
        '
        'btn035MSR000F030
        '
        Me.btn035MSR000F030.CausesValidation = False
        Me.btn035MSR000F030.Location = New System.Drawing.Point(56, 94)
        Me.btn035MSR000F030.Name = "btn035MSR000F030"
        Me.btn035MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn035MSR000F030.TabIndex = 0
        Me.btn035MSR000F030.TabStop = False
        Me.btn035MSR000F030.Text = "書式作成"
        Me.btn035MSR000F030.UseVisualStyleBackColor = True
        '
        'btn034MSR000F030
        '
        Me.btn034MSR000F030.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn034MSR000F030.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn034MSR000F030.Location = New System.Drawing.Point(728, 69)
        Me.btn034MSR000F030.Name = "btn034MSR000F030"
        Me.btn034MSR000F030.Size = New System.Drawing.Size(24, 24)
        Me.btn034MSR000F030.TabIndex = 0
        Me.btn034MSR000F030.TabStop = False
        Me.btn034MSR000F030.UseVisualStyleBackColor = True
        '
        'txt031MSR000F030
        '
        Me.txt031MSR000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt031MSR000F030.Location = New System.Drawing.Point(180, 45)
        Me.txt031MSR000F030.MaxLength = 50
        Me.txt031MSR000F030.Name = "txt031MSR000F030"
        Me.txt031MSR000F030.Size = New System.Drawing.Size(548, 22)
        Me.txt031MSR000F030.TabIndex = 1
        '
        'lbl032MSR000F030
        '
        Me.lbl032MSR000F030.AutoSize = True
        Me.lbl032MSR000F030.Location = New System.Drawing.Point(53, 74)
        Me.lbl032MSR000F030.Name = "lbl032MSR000F030"
        Me.lbl032MSR000F030.Size = New System.Drawing.Size(119, 15)
        Me.lbl032MSR000F030.TabIndex = 999
        Me.lbl032MSR000F030.Text = "書式ファイル名"
        '
        'lbl030MSR000F030
        '
        Me.lbl030MSR000F030.AutoSize = True
        Me.lbl030MSR000F030.Location = New System.Drawing.Point(53, 48)
        Me.lbl030MSR000F030.Name = "lbl030MSR000F030"
        Me.lbl030MSR000F030.Size = New System.Drawing.Size(119, 15)
        Me.lbl030MSR000F030.TabIndex = 999
        Me.lbl030MSR000F030.Text = "出力ファイル名"
        '
        'btn037MSR000F030
        '
        Me.btn037MSR000F030.Location = New System.Drawing.Point(685, 94)
        Me.btn037MSR000F030.Name = "btn037MSR000F030"
        Me.btn037MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn037MSR000F030.TabIndex = 0
        Me.btn037MSR000F030.TabStop = False
        Me.btn037MSR000F030.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&K)"
        Me.btn037MSR000F030.UseVisualStyleBackColor = True
        '
        'lbl029MSR000F030
        '
        Me.lbl029MSR000F030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl029MSR000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl029MSR000F030.Location = New System.Drawing.Point(14, 13)
        Me.lbl029MSR000F030.Name = "lbl029MSR000F030"
        Me.lbl029MSR000F030.Size = New System.Drawing.Size(156, 30)
        Me.lbl029MSR000F030.TabIndex = 0
        Me.lbl029MSR000F030.Text = "ＥＸＣＥＬ"
        Me.lbl029MSR000F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp046MSR000F030
        '
        Me.grp046MSR000F030.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp046MSR000F030.Controls.Add(Me.btn050MSR000F030)
        Me.grp046MSR000F030.Controls.Add(Me.lbl047MSR000F030)
        Me.grp046MSR000F030.Controls.Add(Me.cmb049MSR000F030)
        Me.grp046MSR000F030.Controls.Add(Me.lbl048MSR000F030)
        Me.grp046MSR000F030.Controls.Add(Me.btn051MSR000F030)
        Me.grp046MSR000F030.Location = New System.Drawing.Point(2, 374)
        Me.grp046MSR000F030.Name = "grp046MSR000F030"
        Me.grp046MSR000F030.Size = New System.Drawing.Size(780, 132)
        Me.grp046MSR000F030.TabIndex = 2
        Me.grp046MSR000F030.TabStop = False
        '
        'btn050MSR000F030
        '
        Me.btn050MSR000F030.Location = New System.Drawing.Point(685, 89)
        Me.btn050MSR000F030.Margin = New System.Windows.Forms.Padding(1)
        Me.btn050MSR000F030.Name = "btn050MSR000F030"
        Me.btn050MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn050MSR000F030.TabIndex = 0
        Me.btn050MSR000F030.TabStop = False
        Me.btn050MSR000F030.Text = "項目選択"
        Me.btn050MSR000F030.UseVisualStyleBackColor = True
        '
        'lbl047MSR000F030
        '
        Me.lbl047MSR000F030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl047MSR000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl047MSR000F030.Location = New System.Drawing.Point(14, 13)
        Me.lbl047MSR000F030.Name = "lbl047MSR000F030"
        Me.lbl047MSR000F030.Size = New System.Drawing.Size(156, 30)
        Me.lbl047MSR000F030.TabIndex = 0
        Me.lbl047MSR000F030.Text = "ＣＳＶ出力"
        Me.lbl047MSR000F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb049MSR000F030
        '
        Me.cmb049MSR000F030.ColWidths = New String() {"0", "62"}
        Me.cmb049MSR000F030.DisplayMember = "PTN_NM"
        Me.cmb049MSR000F030.DisplayMemberEx = Nothing
        Me.cmb049MSR000F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MSR000F030.DropDownWidth = 431
        Me.cmb049MSR000F030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmb049MSR000F030.Location = New System.Drawing.Point(175, 45)
        Me.cmb049MSR000F030.MaxLength = 50
        Me.cmb049MSR000F030.Name = "cmb049MSR000F030"
        Me.cmb049MSR000F030.Size = New System.Drawing.Size(508, 23)
        Me.cmb049MSR000F030.TabIndex = 1
        Me.cmb049MSR000F030.ValueMember = "PTN_NO"
        '
        'lbl048MSR000F030
        '
        Me.lbl048MSR000F030.AutoSize = True
        Me.lbl048MSR000F030.Location = New System.Drawing.Point(53, 48)
        Me.lbl048MSR000F030.Name = "lbl048MSR000F030"
        Me.lbl048MSR000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl048MSR000F030.TabIndex = 0
        Me.lbl048MSR000F030.Text = "パターン名"
        '
        'btn051MSR000F030
        '
        Me.btn051MSR000F030.Location = New System.Drawing.Point(685, 45)
        Me.btn051MSR000F030.Name = "btn051MSR000F030"
        Me.btn051MSR000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn051MSR000F030.TabIndex = 0
        Me.btn051MSR000F030.TabStop = False
        Me.btn051MSR000F030.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&T)"
        Me.btn051MSR000F030.UseVisualStyleBackColor = True
        '
        'MSR000F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 533)
        Me.Controls.Add(Me.pnl001MSR000F030)
        Me.Controls.Add(Me.grp009MSR000F030)
        Me.Controls.Add(Me.grp028MSR000F030)
        Me.Controls.Add(Me.grp046MSR000F030)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MSR000F030"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Text = "検索結果出力"
        Me.Controls.SetChildIndex(Me.grp046MSR000F030, 0)
        Me.Controls.SetChildIndex(Me.grp028MSR000F030, 0)
        Me.Controls.SetChildIndex(Me.grp009MSR000F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F030, 0)
        Me.pnl001MSR000F030.ResumeLayout(False)
        Me.pnl001MSR000F030.PerformLayout()
        CType(Me.pct003MSR000F030, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp005MSR000F030.ResumeLayout(False)
        Me.grp005MSR000F030.PerformLayout()
        Me.grp009MSR000F030.ResumeLayout(False)
        Me.grp009MSR000F030.PerformLayout()
        Me.grp028MSR000F030.ResumeLayout(False)
        Me.grp028MSR000F030.PerformLayout()
        Me.grp046MSR000F030.ResumeLayout(False)
        Me.grp046MSR000F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents btn008MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents lbl002MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents pnl001MSR000F030 As System.Windows.Forms.Panel
    Protected WithEvents pct003MSR000F030 As System.Windows.Forms.PictureBox
    Protected WithEvents grp009MSR000F030 As System.Windows.Forms.GroupBox
    Protected WithEvents btn013MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents cmb012MSR000F030 As TELREMEX.BT_MultiComboBox
    Protected WithEvents lbl011MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents btn026MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents btn027MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents lbl010MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl004MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents grp028MSR000F030 As System.Windows.Forms.GroupBox
    Protected WithEvents lbl032MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl030MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents btn037MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents lbl029MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents grp005MSR000F030 As System.Windows.Forms.GroupBox
    Protected WithEvents rdo007MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo006MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents grp046MSR000F030 As System.Windows.Forms.GroupBox
    Protected WithEvents lbl047MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents btn051MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents txt031MSR000F030 As TELREMEX.BT_TextBox
    Protected WithEvents btn034MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents btn050MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents cmb049MSR000F030 As TELREMEX.BT_MultiComboBox
    Protected WithEvents lbl048MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents btn044MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents btn043MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents btn042MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents txt039MSR000F030 As TELREMEX.BT_TextBox
    Protected WithEvents lbl040MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl038MSR000F030 As System.Windows.Forms.Label
    Protected WithEvents btn045MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents btn036MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents btn035MSR000F030 As System.Windows.Forms.Button
    Protected WithEvents rdo018MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo017MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo016MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo015MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo014MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo025MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo024MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo023MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo022MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo021MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo020MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo019MSR000F030 As System.Windows.Forms.RadioButton
    Protected WithEvents txt041MSR000F030 As TELREMEX.BT_TextBox
    Protected WithEvents txt033MSR000F030 As TELREMEX.BT_TextBox
End Class
