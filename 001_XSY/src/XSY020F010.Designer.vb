<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSY020F010
    Inherits XSY.XSY000F010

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
        Me.btn002XSY020F010 = New System.Windows.Forms.Button()
        Me.btn029XSY020F010 = New System.Windows.Forms.Button()
        Me.btn001XSY020F010 = New System.Windows.Forms.Button()
        Me.txt028XSY020F010 = New TELREMEX.BT_TextBox()
        Me.grp003XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.pct004XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct020XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.grp007XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.pct008XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.grp011XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.pct012XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.grp015XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.pct016XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.lbl005XSY020F010 = New System.Windows.Forms.Label()
        Me.lbl009XSY020F010 = New System.Windows.Forms.Label()
        Me.lbl013XSY020F010 = New System.Windows.Forms.Label()
        Me.lbl017XSY020F010 = New System.Windows.Forms.Label()
        Me.grp019XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.pct024XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.lbl040XSY020F010 = New System.Windows.Forms.Label()
        Me.pct023XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.lbl039XSY020F010 = New System.Windows.Forms.Label()
        Me.pct022XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.lbl025XSY020F010 = New System.Windows.Forms.Label()
        Me.pct030XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct034XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct033XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct031XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct032XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct006XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct014XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct018XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pct026XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.grp027XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.lbl042XSY020F010 = New System.Windows.Forms.Label()
        Me.lbl041XSY020F010 = New System.Windows.Forms.Label()
        Me.pct038XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.lbl037XSY020F010 = New System.Windows.Forms.Label()
        Me.grp035XSY020F010 = New System.Windows.Forms.GroupBox()
        Me.pct036XSY020F010 = New System.Windows.Forms.PictureBox()
        Me.pnl001XSY000F010.SuspendLayout()
        Me.grp003XSY020F010.SuspendLayout()
        CType(Me.pct004XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct020XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp007XSY020F010.SuspendLayout()
        CType(Me.pct008XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp011XSY020F010.SuspendLayout()
        CType(Me.pct012XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp015XSY020F010.SuspendLayout()
        CType(Me.pct016XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp019XSY020F010.SuspendLayout()
        CType(Me.pct024XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct023XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct022XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct030XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct034XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct033XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct031XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct032XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct006XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct014XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct018XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct026XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp027XSY020F010.SuspendLayout()
        CType(Me.pct038XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp035XSY020F010.SuspendLayout()
        CType(Me.pct036XSY020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn004XSY000F010
        '
        Me.btn004XSY000F010.CausesValidation = False
        Me.btn004XSY000F010.Location = New System.Drawing.Point(623, 7)
        Me.btn004XSY000F010.Margin = New System.Windows.Forms.Padding(3, 8, 8, 3)
        Me.btn004XSY000F010.TabIndex = 3
        Me.btn004XSY000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002XSY000F010
        '
        Me.lbl002XSY000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002XSY000F010.Text = "バ ッ ク ア ッ プ"
        '
        'pnl001XSY000F010
        '
        Me.pnl001XSY000F010.Controls.Add(Me.btn002XSY020F010)
        Me.pnl001XSY000F010.Controls.Add(Me.btn001XSY020F010)
        Me.pnl001XSY000F010.Size = New System.Drawing.Size(717, 55)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn004XSY000F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn001XSY020F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.btn002XSY020F010, 0)
        Me.pnl001XSY000F010.Controls.SetChildIndex(Me.lbl002XSY000F010, 0)
        '
        'btn002XSY020F010
        '
        Me.btn002XSY020F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002XSY020F010.Location = New System.Drawing.Point(532, 7)
        Me.btn002XSY020F010.Name = "btn002XSY020F010"
        Me.btn002XSY020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn002XSY020F010.TabIndex = 2
        Me.btn002XSY020F010.TabStop = False
        Me.btn002XSY020F010.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn002XSY020F010.UseVisualStyleBackColor = True
        '
        'btn029XSY020F010
        '
        Me.btn029XSY020F010.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn029XSY020F010.Location = New System.Drawing.Point(248, 22)
        Me.btn029XSY020F010.Margin = New System.Windows.Forms.Padding(2, 3, 3, 3)
        Me.btn029XSY020F010.Name = "btn029XSY020F010"
        Me.btn029XSY020F010.Size = New System.Drawing.Size(24, 24)
        Me.btn029XSY020F010.TabIndex = 1
        Me.btn029XSY020F010.TabStop = False
        Me.btn029XSY020F010.UseVisualStyleBackColor = True
        '
        'btn001XSY020F010
        '
        Me.btn001XSY020F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001XSY020F010.Location = New System.Drawing.Point(441, 7)
        Me.btn001XSY020F010.Name = "btn001XSY020F010"
        Me.btn001XSY020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn001XSY020F010.TabIndex = 4
        Me.btn001XSY020F010.TabStop = False
        Me.btn001XSY020F010.Text = "設定"
        Me.btn001XSY020F010.UseVisualStyleBackColor = True
        '
        'txt028XSY020F010
        '
        Me.txt028XSY020F010.Location = New System.Drawing.Point(6, 24)
        Me.txt028XSY020F010.Name = "txt028XSY020F010"
        Me.txt028XSY020F010.Size = New System.Drawing.Size(240, 22)
        Me.txt028XSY020F010.TabIndex = 1
        '
        'grp003XSY020F010
        '
        Me.grp003XSY020F010.Controls.Add(Me.pct004XSY020F010)
        Me.grp003XSY020F010.Location = New System.Drawing.Point(14, 62)
        Me.grp003XSY020F010.Name = "grp003XSY020F010"
        Me.grp003XSY020F010.Size = New System.Drawing.Size(135, 69)
        Me.grp003XSY020F010.TabIndex = 2
        Me.grp003XSY020F010.TabStop = False
        Me.grp003XSY020F010.Text = "ﾃﾞｰﾀﾍﾞｰｽ"
        '
        'pct004XSY020F010
        '
        Me.pct004XSY020F010.Location = New System.Drawing.Point(39, 17)
        Me.pct004XSY020F010.Name = "pct004XSY020F010"
        Me.pct004XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct004XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct004XSY020F010.TabIndex = 1
        Me.pct004XSY020F010.TabStop = False
        '
        'pct020XSY020F010
        '
        Me.pct020XSY020F010.Location = New System.Drawing.Point(12, 20)
        Me.pct020XSY020F010.Name = "pct020XSY020F010"
        Me.pct020XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct020XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct020XSY020F010.TabIndex = 0
        Me.pct020XSY020F010.TabStop = False
        '
        'grp007XSY020F010
        '
        Me.grp007XSY020F010.Controls.Add(Me.pct008XSY020F010)
        Me.grp007XSY020F010.Location = New System.Drawing.Point(14, 139)
        Me.grp007XSY020F010.Name = "grp007XSY020F010"
        Me.grp007XSY020F010.Size = New System.Drawing.Size(135, 69)
        Me.grp007XSY020F010.TabIndex = 3
        Me.grp007XSY020F010.TabStop = False
        Me.grp007XSY020F010.Text = "ログ退避"
        '
        'pct008XSY020F010
        '
        Me.pct008XSY020F010.Location = New System.Drawing.Point(39, 18)
        Me.pct008XSY020F010.Name = "pct008XSY020F010"
        Me.pct008XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct008XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct008XSY020F010.TabIndex = 0
        Me.pct008XSY020F010.TabStop = False
        '
        'grp011XSY020F010
        '
        Me.grp011XSY020F010.Controls.Add(Me.pct012XSY020F010)
        Me.grp011XSY020F010.Location = New System.Drawing.Point(14, 216)
        Me.grp011XSY020F010.Name = "grp011XSY020F010"
        Me.grp011XSY020F010.Size = New System.Drawing.Size(135, 69)
        Me.grp011XSY020F010.TabIndex = 4
        Me.grp011XSY020F010.TabStop = False
        Me.grp011XSY020F010.Text = "テンプレート"
        '
        'pct012XSY020F010
        '
        Me.pct012XSY020F010.Location = New System.Drawing.Point(39, 18)
        Me.pct012XSY020F010.Name = "pct012XSY020F010"
        Me.pct012XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct012XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct012XSY020F010.TabIndex = 0
        Me.pct012XSY020F010.TabStop = False
        '
        'grp015XSY020F010
        '
        Me.grp015XSY020F010.Controls.Add(Me.pct016XSY020F010)
        Me.grp015XSY020F010.Location = New System.Drawing.Point(14, 293)
        Me.grp015XSY020F010.Name = "grp015XSY020F010"
        Me.grp015XSY020F010.Size = New System.Drawing.Size(135, 69)
        Me.grp015XSY020F010.TabIndex = 5
        Me.grp015XSY020F010.TabStop = False
        Me.grp015XSY020F010.Text = Global.XSY.XSY020F010.CST_MSG_CFGFILE
        '
        'pct016XSY020F010
        '
        Me.pct016XSY020F010.Location = New System.Drawing.Point(39, 18)
        Me.pct016XSY020F010.Name = "pct016XSY020F010"
        Me.pct016XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct016XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct016XSY020F010.TabIndex = 0
        Me.pct016XSY020F010.TabStop = False
        '
        'lbl005XSY020F010
        '
        Me.lbl005XSY020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005XSY020F010.Location = New System.Drawing.Point(150, 68)
        Me.lbl005XSY020F010.Name = "lbl005XSY020F010"
        Me.lbl005XSY020F010.Size = New System.Drawing.Size(149, 15)
        Me.lbl005XSY020F010.TabIndex = 6
        '
        'lbl009XSY020F010
        '
        Me.lbl009XSY020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009XSY020F010.Location = New System.Drawing.Point(150, 145)
        Me.lbl009XSY020F010.Name = "lbl009XSY020F010"
        Me.lbl009XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl009XSY020F010.TabIndex = 7
        '
        'lbl013XSY020F010
        '
        Me.lbl013XSY020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl013XSY020F010.Location = New System.Drawing.Point(149, 222)
        Me.lbl013XSY020F010.Name = "lbl013XSY020F010"
        Me.lbl013XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl013XSY020F010.TabIndex = 8
        '
        'lbl017XSY020F010
        '
        Me.lbl017XSY020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl017XSY020F010.Location = New System.Drawing.Point(150, 299)
        Me.lbl017XSY020F010.Name = "lbl017XSY020F010"
        Me.lbl017XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl017XSY020F010.TabIndex = 9
        '
        'grp019XSY020F010
        '
        Me.grp019XSY020F010.Controls.Add(Me.pct024XSY020F010)
        Me.grp019XSY020F010.Controls.Add(Me.lbl040XSY020F010)
        Me.grp019XSY020F010.Controls.Add(Me.pct023XSY020F010)
        Me.grp019XSY020F010.Controls.Add(Me.lbl039XSY020F010)
        Me.grp019XSY020F010.Controls.Add(Me.pct022XSY020F010)
        Me.grp019XSY020F010.Controls.Add(Me.pct020XSY020F010)
        Me.grp019XSY020F010.Location = New System.Drawing.Point(214, 147)
        Me.grp019XSY020F010.Name = "grp019XSY020F010"
        Me.grp019XSY020F010.Size = New System.Drawing.Size(150, 127)
        Me.grp019XSY020F010.TabIndex = 4
        Me.grp019XSY020F010.TabStop = False
        Me.grp019XSY020F010.Text = "作業フォルダ"
        '
        'pct024XSY020F010
        '
        Me.pct024XSY020F010.Location = New System.Drawing.Point(78, 72)
        Me.pct024XSY020F010.Name = "pct024XSY020F010"
        Me.pct024XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct024XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct024XSY020F010.TabIndex = 1
        Me.pct024XSY020F010.TabStop = False
        '
        'lbl040XSY020F010
        '
        Me.lbl040XSY020F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl040XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl040XSY020F010.Location = New System.Drawing.Point(78, 44)
        Me.lbl040XSY020F010.Name = "lbl040XSY020F010"
        Me.lbl040XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl040XSY020F010.TabIndex = 23
        Me.lbl040XSY020F010.Text = "(がん)"
        Me.lbl040XSY020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pct023XSY020F010
        '
        Me.pct023XSY020F010.Location = New System.Drawing.Point(12, 72)
        Me.pct023XSY020F010.Name = "pct023XSY020F010"
        Me.pct023XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct023XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct023XSY020F010.TabIndex = 1
        Me.pct023XSY020F010.TabStop = False
        '
        'lbl039XSY020F010
        '
        Me.lbl039XSY020F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl039XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl039XSY020F010.Location = New System.Drawing.Point(12, 44)
        Me.lbl039XSY020F010.Name = "lbl039XSY020F010"
        Me.lbl039XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl039XSY020F010.TabIndex = 22
        Me.lbl039XSY020F010.Text = "(病歴)"
        Me.lbl039XSY020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pct022XSY020F010
        '
        Me.pct022XSY020F010.Location = New System.Drawing.Point(78, 20)
        Me.pct022XSY020F010.Name = "pct022XSY020F010"
        Me.pct022XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct022XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct022XSY020F010.TabIndex = 0
        Me.pct022XSY020F010.TabStop = False
        '
        'lbl025XSY020F010
        '
        Me.lbl025XSY020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl025XSY020F010.Location = New System.Drawing.Point(370, 187)
        Me.lbl025XSY020F010.Name = "lbl025XSY020F010"
        Me.lbl025XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl025XSY020F010.TabIndex = 11
        '
        'pct030XSY020F010
        '
        Me.pct030XSY020F010.Location = New System.Drawing.Point(6, 68)
        Me.pct030XSY020F010.Name = "pct030XSY020F010"
        Me.pct030XSY020F010.Size = New System.Drawing.Size(259, 178)
        Me.pct030XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct030XSY020F010.TabIndex = 11
        Me.pct030XSY020F010.TabStop = False
        '
        'pct034XSY020F010
        '
        Me.pct034XSY020F010.Location = New System.Drawing.Point(103, 170)
        Me.pct034XSY020F010.Name = "pct034XSY020F010"
        Me.pct034XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct034XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct034XSY020F010.TabIndex = 13
        Me.pct034XSY020F010.TabStop = False
        '
        'pct033XSY020F010
        '
        Me.pct033XSY020F010.Location = New System.Drawing.Point(37, 170)
        Me.pct033XSY020F010.Name = "pct033XSY020F010"
        Me.pct033XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct033XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct033XSY020F010.TabIndex = 14
        Me.pct033XSY020F010.TabStop = False
        '
        'pct031XSY020F010
        '
        Me.pct031XSY020F010.Location = New System.Drawing.Point(37, 97)
        Me.pct031XSY020F010.Name = "pct031XSY020F010"
        Me.pct031XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct031XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct031XSY020F010.TabIndex = 11
        Me.pct031XSY020F010.TabStop = False
        '
        'pct032XSY020F010
        '
        Me.pct032XSY020F010.Location = New System.Drawing.Point(103, 97)
        Me.pct032XSY020F010.Name = "pct032XSY020F010"
        Me.pct032XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct032XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct032XSY020F010.TabIndex = 12
        Me.pct032XSY020F010.TabStop = False
        '
        'pct006XSY020F010
        '
        Me.pct006XSY020F010.Location = New System.Drawing.Point(152, 86)
        Me.pct006XSY020F010.Name = "pct006XSY020F010"
        Me.pct006XSY020F010.Size = New System.Drawing.Size(50, 39)
        Me.pct006XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct006XSY020F010.TabIndex = 11
        Me.pct006XSY020F010.TabStop = False
        '
        'pct014XSY020F010
        '
        Me.pct014XSY020F010.Location = New System.Drawing.Point(151, 240)
        Me.pct014XSY020F010.Name = "pct014XSY020F010"
        Me.pct014XSY020F010.Size = New System.Drawing.Size(50, 39)
        Me.pct014XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct014XSY020F010.TabIndex = 16
        Me.pct014XSY020F010.TabStop = False
        '
        'pct018XSY020F010
        '
        Me.pct018XSY020F010.Location = New System.Drawing.Point(152, 317)
        Me.pct018XSY020F010.Name = "pct018XSY020F010"
        Me.pct018XSY020F010.Size = New System.Drawing.Size(50, 39)
        Me.pct018XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct018XSY020F010.TabIndex = 17
        Me.pct018XSY020F010.TabStop = False
        '
        'pct026XSY020F010
        '
        Me.pct026XSY020F010.Location = New System.Drawing.Point(373, 205)
        Me.pct026XSY020F010.Name = "pct026XSY020F010"
        Me.pct026XSY020F010.Size = New System.Drawing.Size(50, 39)
        Me.pct026XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct026XSY020F010.TabIndex = 18
        Me.pct026XSY020F010.TabStop = False
        '
        'grp027XSY020F010
        '
        Me.grp027XSY020F010.Controls.Add(Me.lbl042XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.pct034XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.lbl041XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.pct032XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.pct033XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.pct031XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.pct030XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.txt028XSY020F010)
        Me.grp027XSY020F010.Controls.Add(Me.btn029XSY020F010)
        Me.grp027XSY020F010.Location = New System.Drawing.Point(429, 62)
        Me.grp027XSY020F010.Name = "grp027XSY020F010"
        Me.grp027XSY020F010.Size = New System.Drawing.Size(276, 252)
        Me.grp027XSY020F010.TabIndex = 11
        Me.grp027XSY020F010.TabStop = False
        Me.grp027XSY020F010.Text = Global.XSY.XSY020F010.CST_MSG_BACKUPFOLDER
        '
        'lbl042XSY020F010
        '
        Me.lbl042XSY020F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl042XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl042XSY020F010.Location = New System.Drawing.Point(104, 120)
        Me.lbl042XSY020F010.Name = "lbl042XSY020F010"
        Me.lbl042XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl042XSY020F010.TabIndex = 25
        Me.lbl042XSY020F010.Text = "(がん)"
        Me.lbl042XSY020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl041XSY020F010
        '
        Me.lbl041XSY020F010.BackColor = System.Drawing.Color.Transparent
        Me.lbl041XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl041XSY020F010.Location = New System.Drawing.Point(37, 120)
        Me.lbl041XSY020F010.Name = "lbl041XSY020F010"
        Me.lbl041XSY020F010.Size = New System.Drawing.Size(60, 15)
        Me.lbl041XSY020F010.TabIndex = 24
        Me.lbl041XSY020F010.Text = "(病歴)"
        Me.lbl041XSY020F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pct038XSY020F010
        '
        Me.pct038XSY020F010.Location = New System.Drawing.Point(152, 394)
        Me.pct038XSY020F010.Name = "pct038XSY020F010"
        Me.pct038XSY020F010.Size = New System.Drawing.Size(50, 39)
        Me.pct038XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct038XSY020F010.TabIndex = 21
        Me.pct038XSY020F010.TabStop = False
        '
        'lbl037XSY020F010
        '
        Me.lbl037XSY020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037XSY020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl037XSY020F010.Location = New System.Drawing.Point(150, 376)
        Me.lbl037XSY020F010.Name = "lbl037XSY020F010"
        Me.lbl037XSY020F010.Size = New System.Drawing.Size(149, 15)
        Me.lbl037XSY020F010.TabIndex = 20
        '
        'grp035XSY020F010
        '
        Me.grp035XSY020F010.Controls.Add(Me.pct036XSY020F010)
        Me.grp035XSY020F010.Location = New System.Drawing.Point(14, 370)
        Me.grp035XSY020F010.Name = "grp035XSY020F010"
        Me.grp035XSY020F010.Size = New System.Drawing.Size(135, 69)
        Me.grp035XSY020F010.TabIndex = 19
        Me.grp035XSY020F010.TabStop = False
        Me.grp035XSY020F010.Text = "ﾃﾞｰﾀﾍﾞｰｽ(がん)"
        '
        'pct036XSY020F010
        '
        Me.pct036XSY020F010.Location = New System.Drawing.Point(39, 17)
        Me.pct036XSY020F010.Name = "pct036XSY020F010"
        Me.pct036XSY020F010.Size = New System.Drawing.Size(60, 48)
        Me.pct036XSY020F010.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct036XSY020F010.TabIndex = 1
        Me.pct036XSY020F010.TabStop = False
        '
        'XSY020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(717, 469)
        Me.Controls.Add(Me.pct038XSY020F010)
        Me.Controls.Add(Me.lbl037XSY020F010)
        Me.Controls.Add(Me.grp035XSY020F010)
        Me.Controls.Add(Me.grp027XSY020F010)
        Me.Controls.Add(Me.pct026XSY020F010)
        Me.Controls.Add(Me.pct018XSY020F010)
        Me.Controls.Add(Me.pct014XSY020F010)
        Me.Controls.Add(Me.pct006XSY020F010)
        Me.Controls.Add(Me.lbl025XSY020F010)
        Me.Controls.Add(Me.grp019XSY020F010)
        Me.Controls.Add(Me.lbl017XSY020F010)
        Me.Controls.Add(Me.lbl013XSY020F010)
        Me.Controls.Add(Me.lbl009XSY020F010)
        Me.Controls.Add(Me.lbl005XSY020F010)
        Me.Controls.Add(Me.grp015XSY020F010)
        Me.Controls.Add(Me.grp011XSY020F010)
        Me.Controls.Add(Me.grp007XSY020F010)
        Me.Controls.Add(Me.grp003XSY020F010)
        Me.Name = "XSY020F010"
        Me.Text = Global.XSY.XSY020F010.CST_MSG_BACKUP
        Me.Title = "バ ッ ク ア ッ プ"
        Me.Controls.SetChildIndex(Me.grp003XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.grp007XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.grp011XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.grp015XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.grp019XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.pct006XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.pct014XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.pct018XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.pct026XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.grp027XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.grp035XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl037XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.pct038XSY020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XSY000F010, 0)
        Me.pnl001XSY000F010.ResumeLayout(False)
        Me.pnl001XSY000F010.PerformLayout()
        Me.grp003XSY020F010.ResumeLayout(False)
        CType(Me.pct004XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct020XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp007XSY020F010.ResumeLayout(False)
        CType(Me.pct008XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp011XSY020F010.ResumeLayout(False)
        CType(Me.pct012XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp015XSY020F010.ResumeLayout(False)
        CType(Me.pct016XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp019XSY020F010.ResumeLayout(False)
        CType(Me.pct024XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct023XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct022XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct030XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct034XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct033XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct031XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct032XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct006XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct014XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct018XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct026XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp027XSY020F010.ResumeLayout(False)
        Me.grp027XSY020F010.PerformLayout()
        CType(Me.pct038XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp035XSY020F010.ResumeLayout(False)
        CType(Me.pct036XSY020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn002XSY020F010 As System.Windows.Forms.Button
    Friend WithEvents btn029XSY020F010 As System.Windows.Forms.Button
    Friend WithEvents btn001XSY020F010 As System.Windows.Forms.Button
    Friend WithEvents txt028XSY020F010 As TELREMEX.BT_TextBox
    Friend WithEvents grp003XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct020XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct004XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents grp007XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct008XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents grp011XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct012XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents grp015XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct016XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl005XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl009XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl017XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents grp019XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct024XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct023XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct022XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl025XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents pct030XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct034XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct033XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct031XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct032XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct006XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct014XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct018XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents pct026XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents grp027XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct038XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl037XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents grp035XSY020F010 As System.Windows.Forms.GroupBox
    Friend WithEvents pct036XSY020F010 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl040XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl039XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl042XSY020F010 As System.Windows.Forms.Label
    Friend WithEvents lbl041XSY020F010 As System.Windows.Forms.Label

End Class
