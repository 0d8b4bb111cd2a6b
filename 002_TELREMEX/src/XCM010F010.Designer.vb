Partial Class XCM010F010
    Inherits TELREMEX.XCM000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn003XCM010F010 = New System.Windows.Forms.Button
        Me.btn005XCM010F010 = New System.Windows.Forms.Button
        Me.cmb004XCM010F010 = New System.Windows.Forms.ComboBox
        Me.lbl006XCM010F010 = New System.Windows.Forms.Label
        Me.btn007XCM010F010 = New System.Windows.Forms.Button
        Me.cmb008XCM010F010 = New System.Windows.Forms.ComboBox
        Me.btn009XCM010F010 = New System.Windows.Forms.Button
        Me.lbl010XCM010F010 = New System.Windows.Forms.Label
        Me.lbl002XCM010F010 = New System.Windows.Forms.Label
        Me.pnl001XCM010F010 = New System.Windows.Forms.Panel
        Me.lbl112XCM010F010 = New System.Windows.Forms.Label
        Me.lbl111XCM010F010 = New System.Windows.Forms.Label
        Me.rdo108XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo101XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo094XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo087XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo080XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo073XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo107XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo100XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo093XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo086XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo079XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo072XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo106XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo099XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo092XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo085XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo078XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo071XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo105XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo098XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo091XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo084XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo077XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo070XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo104XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo097XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo090XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo083XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo076XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo069XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo103XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo096XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo089XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo082XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo075XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo068XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo102XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo095XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo088XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo081XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo074XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo067XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo066XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo059XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo052XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo045XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo038XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo031XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo065XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo058XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo051XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo044XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo037XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo030XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo064XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo057XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo050XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo043XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo036XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo029XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo063XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo056XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo049XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo042XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo035XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo028XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo062XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo055XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo048XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo041XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo034XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo027XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo061XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo054XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo047XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo040XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo033XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo026XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo060XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo053XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo046XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo039XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo032XCM010F010 = New TELREMEX.BT_RadioButton
        Me.rdo025XCM010F010 = New TELREMEX.BT_RadioButton
        Me.lbl024XCM010F010 = New System.Windows.Forms.Label
        Me.lbl017XCM010F010 = New System.Windows.Forms.Label
        Me.lbl018XCM010F010 = New System.Windows.Forms.Label
        Me.lbl011XCM010F010 = New System.Windows.Forms.Label
        Me.lbl023XCM010F010 = New System.Windows.Forms.Label
        Me.lbl016XCM010F010 = New System.Windows.Forms.Label
        Me.lbl022XCM010F010 = New System.Windows.Forms.Label
        Me.lbl015XCM010F010 = New System.Windows.Forms.Label
        Me.lbl021XCM010F010 = New System.Windows.Forms.Label
        Me.lbl014XCM010F010 = New System.Windows.Forms.Label
        Me.lbl020XCM010F010 = New System.Windows.Forms.Label
        Me.lbl013XCM010F010 = New System.Windows.Forms.Label
        Me.lbl019XCM010F010 = New System.Windows.Forms.Label
        Me.lbl012XCM010F010 = New System.Windows.Forms.Label
        Me.lbl109XCM010F010 = New System.Windows.Forms.Label
        Me.lbl110XCM010F010 = New System.Windows.Forms.Label
        Me.pnl001XCM000F010.SuspendLayout()
        CType(Me.pct003XCM000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001XCM010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001XCM000F010
        '
        Me.pnl001XCM000F010.Size = New System.Drawing.Size(799, 55)
        '
        'btn005XCM000F010
        '
        Me.btn005XCM000F010.Location = New System.Drawing.Point(707, 7)
        '
        'btn004XCM000F010
        '
        Me.btn004XCM000F010.Location = New System.Drawing.Point(616, 7)
        '
        'lbl002XCM000F010
        '
        Me.lbl002XCM000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002XCM000F010.Text = "カ レ ン ダ ー"
        '
        'pct003XCM000F010
        '
        Me.pct003XCM000F010.Size = New System.Drawing.Size(241, 35)
        '
        'btn003XCM010F010
        '
        Me.btn003XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn003XCM010F010.Location = New System.Drawing.Point(405, 15)
        Me.btn003XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.btn003XCM010F010.Name = "btn003XCM010F010"
        Me.btn003XCM010F010.Size = New System.Drawing.Size(30, 28)
        Me.btn003XCM010F010.TabIndex = 0
        Me.btn003XCM010F010.TabStop = False
        Me.btn003XCM010F010.Text = "＜"
        Me.btn003XCM010F010.UseVisualStyleBackColor = True
        '
        'btn005XCM010F010
        '
        Me.btn005XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn005XCM010F010.Location = New System.Drawing.Point(585, 15)
        Me.btn005XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.btn005XCM010F010.Name = "btn005XCM010F010"
        Me.btn005XCM010F010.Size = New System.Drawing.Size(30, 28)
        Me.btn005XCM010F010.TabIndex = 0
        Me.btn005XCM010F010.TabStop = False
        Me.btn005XCM010F010.Text = "＞"
        Me.btn005XCM010F010.UseVisualStyleBackColor = True
        '
        'cmb004XCM010F010
        '
        Me.cmb004XCM010F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb004XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb004XCM010F010.FormattingEnabled = True
        Me.cmb004XCM010F010.Location = New System.Drawing.Point(435, 15)
        Me.cmb004XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.cmb004XCM010F010.MaxDropDownItems = 12
        Me.cmb004XCM010F010.Name = "cmb004XCM010F010"
        Me.cmb004XCM010F010.Size = New System.Drawing.Size(150, 27)
        Me.cmb004XCM010F010.TabIndex = 0
        Me.cmb004XCM010F010.TabStop = False
        '
        'lbl006XCM010F010
        '
        Me.lbl006XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006XCM010F010.Location = New System.Drawing.Point(615, 19)
        Me.lbl006XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl006XCM010F010.Name = "lbl006XCM010F010"
        Me.lbl006XCM010F010.Size = New System.Drawing.Size(29, 20)
        Me.lbl006XCM010F010.TabIndex = 0
        Me.lbl006XCM010F010.Text = "年"
        '
        'btn007XCM010F010
        '
        Me.btn007XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn007XCM010F010.Location = New System.Drawing.Point(644, 15)
        Me.btn007XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.btn007XCM010F010.Name = "btn007XCM010F010"
        Me.btn007XCM010F010.Size = New System.Drawing.Size(30, 28)
        Me.btn007XCM010F010.TabIndex = 0
        Me.btn007XCM010F010.TabStop = False
        Me.btn007XCM010F010.Text = "＜"
        Me.btn007XCM010F010.UseVisualStyleBackColor = True
        '
        'cmb008XCM010F010
        '
        Me.cmb008XCM010F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb008XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb008XCM010F010.FormattingEnabled = True
        Me.cmb008XCM010F010.Location = New System.Drawing.Point(674, 15)
        Me.cmb008XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.cmb008XCM010F010.MaxDropDownItems = 12
        Me.cmb008XCM010F010.Name = "cmb008XCM010F010"
        Me.cmb008XCM010F010.Size = New System.Drawing.Size(45, 27)
        Me.cmb008XCM010F010.TabIndex = 0
        Me.cmb008XCM010F010.TabStop = False
        '
        'btn009XCM010F010
        '
        Me.btn009XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn009XCM010F010.Location = New System.Drawing.Point(719, 15)
        Me.btn009XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.btn009XCM010F010.Name = "btn009XCM010F010"
        Me.btn009XCM010F010.Size = New System.Drawing.Size(30, 28)
        Me.btn009XCM010F010.TabIndex = 0
        Me.btn009XCM010F010.TabStop = False
        Me.btn009XCM010F010.Text = "＞"
        Me.btn009XCM010F010.UseVisualStyleBackColor = True
        '
        'lbl010XCM010F010
        '
        Me.lbl010XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010XCM010F010.Location = New System.Drawing.Point(749, 19)
        Me.lbl010XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl010XCM010F010.Name = "lbl010XCM010F010"
        Me.lbl010XCM010F010.Size = New System.Drawing.Size(29, 20)
        Me.lbl010XCM010F010.TabIndex = 0
        Me.lbl010XCM010F010.Text = "月"
        '
        'lbl002XCM010F010
        '
        Me.lbl002XCM010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002XCM010F010.Location = New System.Drawing.Point(16, 19)
        Me.lbl002XCM010F010.Name = "lbl002XCM010F010"
        Me.lbl002XCM010F010.Size = New System.Drawing.Size(362, 20)
        Me.lbl002XCM010F010.TabIndex = 0
        Me.lbl002XCM010F010.Text = "200x(平成xx)年xx月"
        Me.lbl002XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl001XCM010F010
        '
        Me.pnl001XCM010F010.Controls.Add(Me.lbl112XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl111XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo108XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl002XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo101XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo094XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.cmb008XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.btn007XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.btn009XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl006XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.btn005XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl010XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.cmb004XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.btn003XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo087XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo080XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo073XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo107XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo100XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo093XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo086XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo079XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo072XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo106XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo099XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo092XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo085XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo078XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo071XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo105XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo098XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo091XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo084XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo077XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo070XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo104XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo097XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo090XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo083XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo076XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo069XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo103XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo096XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo089XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo082XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo075XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo068XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo102XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo095XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo088XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo081XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo074XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo067XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo066XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo059XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo052XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo045XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo038XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo031XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo065XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo058XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo051XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo044XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo037XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo030XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo064XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo057XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo050XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo043XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo036XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo029XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo063XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo056XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo049XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo042XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo035XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo028XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo062XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo055XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo048XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo041XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo034XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo027XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo061XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo054XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo047XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo040XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo033XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo026XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo060XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo053XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo046XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo039XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo032XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.rdo025XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl024XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl017XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl018XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl011XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl023XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl016XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl022XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl015XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl021XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl014XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl020XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl013XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl019XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl012XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl109XCM010F010)
        Me.pnl001XCM010F010.Controls.Add(Me.lbl110XCM010F010)
        Me.pnl001XCM010F010.Location = New System.Drawing.Point(4, 59)
        Me.pnl001XCM010F010.Name = "pnl001XCM010F010"
        Me.pnl001XCM010F010.Size = New System.Drawing.Size(791, 412)
        Me.pnl001XCM010F010.TabIndex = 0
        '
        'lbl112XCM010F010
        '
        Me.lbl112XCM010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl112XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl112XCM010F010.Location = New System.Drawing.Point(407, 81)
        Me.lbl112XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl112XCM010F010.Name = "lbl112XCM010F010"
        Me.lbl112XCM010F010.Size = New System.Drawing.Size(365, 1)
        Me.lbl112XCM010F010.TabIndex = 121
        '
        'lbl111XCM010F010
        '
        Me.lbl111XCM010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl111XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl111XCM010F010.Location = New System.Drawing.Point(18, 81)
        Me.lbl111XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl111XCM010F010.Name = "lbl111XCM010F010"
        Me.lbl111XCM010F010.Size = New System.Drawing.Size(365, 1)
        Me.lbl111XCM010F010.TabIndex = 120
        '
        'rdo108XCM010F010
        '
        Me.rdo108XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo108XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo108XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo108XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo108XCM010F010.LinkControls = New String(-1) {}
        Me.rdo108XCM010F010.Location = New System.Drawing.Point(718, 344)
        Me.rdo108XCM010F010.Name = "rdo108XCM010F010"
        Me.rdo108XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo108XCM010F010.TabIndex = 118
        Me.rdo108XCM010F010.TabStop = True
        Me.rdo108XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo108XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo101XCM010F010
        '
        Me.rdo101XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo101XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo101XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo101XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo101XCM010F010.LinkControls = New String(-1) {}
        Me.rdo101XCM010F010.Location = New System.Drawing.Point(718, 292)
        Me.rdo101XCM010F010.Name = "rdo101XCM010F010"
        Me.rdo101XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo101XCM010F010.TabIndex = 111
        Me.rdo101XCM010F010.TabStop = True
        Me.rdo101XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo101XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo094XCM010F010
        '
        Me.rdo094XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo094XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo094XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo094XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo094XCM010F010.LinkControls = New String(-1) {}
        Me.rdo094XCM010F010.Location = New System.Drawing.Point(718, 240)
        Me.rdo094XCM010F010.Name = "rdo094XCM010F010"
        Me.rdo094XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo094XCM010F010.TabIndex = 104
        Me.rdo094XCM010F010.TabStop = True
        Me.rdo094XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo094XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo087XCM010F010
        '
        Me.rdo087XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo087XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo087XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo087XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo087XCM010F010.LinkControls = New String(-1) {}
        Me.rdo087XCM010F010.Location = New System.Drawing.Point(718, 188)
        Me.rdo087XCM010F010.Name = "rdo087XCM010F010"
        Me.rdo087XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo087XCM010F010.TabIndex = 97
        Me.rdo087XCM010F010.TabStop = True
        Me.rdo087XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo087XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo080XCM010F010
        '
        Me.rdo080XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo080XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo080XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo080XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo080XCM010F010.LinkControls = New String(-1) {}
        Me.rdo080XCM010F010.Location = New System.Drawing.Point(718, 136)
        Me.rdo080XCM010F010.Name = "rdo080XCM010F010"
        Me.rdo080XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo080XCM010F010.TabIndex = 90
        Me.rdo080XCM010F010.TabStop = True
        Me.rdo080XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo080XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo073XCM010F010
        '
        Me.rdo073XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo073XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo073XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo073XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo073XCM010F010.LinkControls = New String(-1) {}
        Me.rdo073XCM010F010.Location = New System.Drawing.Point(718, 84)
        Me.rdo073XCM010F010.Name = "rdo073XCM010F010"
        Me.rdo073XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo073XCM010F010.TabIndex = 83
        Me.rdo073XCM010F010.TabStop = True
        Me.rdo073XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo073XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo107XCM010F010
        '
        Me.rdo107XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo107XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo107XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo107XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo107XCM010F010.LinkControls = New String(-1) {}
        Me.rdo107XCM010F010.Location = New System.Drawing.Point(667, 344)
        Me.rdo107XCM010F010.Name = "rdo107XCM010F010"
        Me.rdo107XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo107XCM010F010.TabIndex = 117
        Me.rdo107XCM010F010.TabStop = True
        Me.rdo107XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo107XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo100XCM010F010
        '
        Me.rdo100XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo100XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo100XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo100XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo100XCM010F010.LinkControls = New String(-1) {}
        Me.rdo100XCM010F010.Location = New System.Drawing.Point(667, 292)
        Me.rdo100XCM010F010.Name = "rdo100XCM010F010"
        Me.rdo100XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo100XCM010F010.TabIndex = 110
        Me.rdo100XCM010F010.TabStop = True
        Me.rdo100XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo100XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo093XCM010F010
        '
        Me.rdo093XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo093XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo093XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo093XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo093XCM010F010.LinkControls = New String(-1) {}
        Me.rdo093XCM010F010.Location = New System.Drawing.Point(667, 240)
        Me.rdo093XCM010F010.Name = "rdo093XCM010F010"
        Me.rdo093XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo093XCM010F010.TabIndex = 103
        Me.rdo093XCM010F010.TabStop = True
        Me.rdo093XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo093XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo086XCM010F010
        '
        Me.rdo086XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo086XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo086XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo086XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo086XCM010F010.LinkControls = New String(-1) {}
        Me.rdo086XCM010F010.Location = New System.Drawing.Point(667, 188)
        Me.rdo086XCM010F010.Name = "rdo086XCM010F010"
        Me.rdo086XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo086XCM010F010.TabIndex = 96
        Me.rdo086XCM010F010.TabStop = True
        Me.rdo086XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo086XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo079XCM010F010
        '
        Me.rdo079XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo079XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo079XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo079XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo079XCM010F010.LinkControls = New String(-1) {}
        Me.rdo079XCM010F010.Location = New System.Drawing.Point(667, 136)
        Me.rdo079XCM010F010.Name = "rdo079XCM010F010"
        Me.rdo079XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo079XCM010F010.TabIndex = 89
        Me.rdo079XCM010F010.TabStop = True
        Me.rdo079XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo079XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo072XCM010F010
        '
        Me.rdo072XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo072XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo072XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo072XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo072XCM010F010.LinkControls = New String(-1) {}
        Me.rdo072XCM010F010.Location = New System.Drawing.Point(667, 84)
        Me.rdo072XCM010F010.Name = "rdo072XCM010F010"
        Me.rdo072XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo072XCM010F010.TabIndex = 82
        Me.rdo072XCM010F010.TabStop = True
        Me.rdo072XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo072XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo106XCM010F010
        '
        Me.rdo106XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo106XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo106XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo106XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo106XCM010F010.LinkControls = New String(-1) {}
        Me.rdo106XCM010F010.Location = New System.Drawing.Point(615, 344)
        Me.rdo106XCM010F010.Name = "rdo106XCM010F010"
        Me.rdo106XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo106XCM010F010.TabIndex = 116
        Me.rdo106XCM010F010.TabStop = True
        Me.rdo106XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo106XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo099XCM010F010
        '
        Me.rdo099XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo099XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo099XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo099XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo099XCM010F010.LinkControls = New String(-1) {}
        Me.rdo099XCM010F010.Location = New System.Drawing.Point(615, 292)
        Me.rdo099XCM010F010.Name = "rdo099XCM010F010"
        Me.rdo099XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo099XCM010F010.TabIndex = 109
        Me.rdo099XCM010F010.TabStop = True
        Me.rdo099XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo099XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo092XCM010F010
        '
        Me.rdo092XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo092XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo092XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo092XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo092XCM010F010.LinkControls = New String(-1) {}
        Me.rdo092XCM010F010.Location = New System.Drawing.Point(615, 240)
        Me.rdo092XCM010F010.Name = "rdo092XCM010F010"
        Me.rdo092XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo092XCM010F010.TabIndex = 102
        Me.rdo092XCM010F010.TabStop = True
        Me.rdo092XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo092XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo085XCM010F010
        '
        Me.rdo085XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo085XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo085XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo085XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo085XCM010F010.LinkControls = New String(-1) {}
        Me.rdo085XCM010F010.Location = New System.Drawing.Point(615, 188)
        Me.rdo085XCM010F010.Name = "rdo085XCM010F010"
        Me.rdo085XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo085XCM010F010.TabIndex = 95
        Me.rdo085XCM010F010.TabStop = True
        Me.rdo085XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo085XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo078XCM010F010
        '
        Me.rdo078XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo078XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo078XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo078XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo078XCM010F010.LinkControls = New String(-1) {}
        Me.rdo078XCM010F010.Location = New System.Drawing.Point(615, 136)
        Me.rdo078XCM010F010.Name = "rdo078XCM010F010"
        Me.rdo078XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo078XCM010F010.TabIndex = 88
        Me.rdo078XCM010F010.TabStop = True
        Me.rdo078XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo078XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo071XCM010F010
        '
        Me.rdo071XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo071XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo071XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo071XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo071XCM010F010.LinkControls = New String(-1) {}
        Me.rdo071XCM010F010.Location = New System.Drawing.Point(615, 84)
        Me.rdo071XCM010F010.Name = "rdo071XCM010F010"
        Me.rdo071XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo071XCM010F010.TabIndex = 81
        Me.rdo071XCM010F010.TabStop = True
        Me.rdo071XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo071XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo105XCM010F010
        '
        Me.rdo105XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo105XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo105XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo105XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo105XCM010F010.LinkControls = New String(-1) {}
        Me.rdo105XCM010F010.Location = New System.Drawing.Point(564, 344)
        Me.rdo105XCM010F010.Name = "rdo105XCM010F010"
        Me.rdo105XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo105XCM010F010.TabIndex = 115
        Me.rdo105XCM010F010.TabStop = True
        Me.rdo105XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo105XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo098XCM010F010
        '
        Me.rdo098XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo098XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo098XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo098XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo098XCM010F010.LinkControls = New String(-1) {}
        Me.rdo098XCM010F010.Location = New System.Drawing.Point(564, 292)
        Me.rdo098XCM010F010.Name = "rdo098XCM010F010"
        Me.rdo098XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo098XCM010F010.TabIndex = 108
        Me.rdo098XCM010F010.TabStop = True
        Me.rdo098XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo098XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo091XCM010F010
        '
        Me.rdo091XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo091XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo091XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo091XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo091XCM010F010.LinkControls = New String(-1) {}
        Me.rdo091XCM010F010.Location = New System.Drawing.Point(564, 240)
        Me.rdo091XCM010F010.Name = "rdo091XCM010F010"
        Me.rdo091XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo091XCM010F010.TabIndex = 101
        Me.rdo091XCM010F010.TabStop = True
        Me.rdo091XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo091XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo084XCM010F010
        '
        Me.rdo084XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo084XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo084XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo084XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo084XCM010F010.LinkControls = New String(-1) {}
        Me.rdo084XCM010F010.Location = New System.Drawing.Point(564, 188)
        Me.rdo084XCM010F010.Name = "rdo084XCM010F010"
        Me.rdo084XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo084XCM010F010.TabIndex = 94
        Me.rdo084XCM010F010.TabStop = True
        Me.rdo084XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo084XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo077XCM010F010
        '
        Me.rdo077XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo077XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo077XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo077XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo077XCM010F010.LinkControls = New String(-1) {}
        Me.rdo077XCM010F010.Location = New System.Drawing.Point(564, 136)
        Me.rdo077XCM010F010.Name = "rdo077XCM010F010"
        Me.rdo077XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo077XCM010F010.TabIndex = 87
        Me.rdo077XCM010F010.TabStop = True
        Me.rdo077XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo077XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo070XCM010F010
        '
        Me.rdo070XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo070XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo070XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo070XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo070XCM010F010.LinkControls = New String(-1) {}
        Me.rdo070XCM010F010.Location = New System.Drawing.Point(564, 84)
        Me.rdo070XCM010F010.Name = "rdo070XCM010F010"
        Me.rdo070XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo070XCM010F010.TabIndex = 80
        Me.rdo070XCM010F010.TabStop = True
        Me.rdo070XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo070XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo104XCM010F010
        '
        Me.rdo104XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo104XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo104XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo104XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo104XCM010F010.LinkControls = New String(-1) {}
        Me.rdo104XCM010F010.Location = New System.Drawing.Point(513, 344)
        Me.rdo104XCM010F010.Name = "rdo104XCM010F010"
        Me.rdo104XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo104XCM010F010.TabIndex = 114
        Me.rdo104XCM010F010.TabStop = True
        Me.rdo104XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo104XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo097XCM010F010
        '
        Me.rdo097XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo097XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo097XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo097XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo097XCM010F010.LinkControls = New String(-1) {}
        Me.rdo097XCM010F010.Location = New System.Drawing.Point(513, 292)
        Me.rdo097XCM010F010.Name = "rdo097XCM010F010"
        Me.rdo097XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo097XCM010F010.TabIndex = 107
        Me.rdo097XCM010F010.TabStop = True
        Me.rdo097XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo097XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo090XCM010F010
        '
        Me.rdo090XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo090XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo090XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo090XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo090XCM010F010.LinkControls = New String(-1) {}
        Me.rdo090XCM010F010.Location = New System.Drawing.Point(513, 240)
        Me.rdo090XCM010F010.Name = "rdo090XCM010F010"
        Me.rdo090XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo090XCM010F010.TabIndex = 100
        Me.rdo090XCM010F010.TabStop = True
        Me.rdo090XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo090XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo083XCM010F010
        '
        Me.rdo083XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo083XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo083XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo083XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo083XCM010F010.LinkControls = New String(-1) {}
        Me.rdo083XCM010F010.Location = New System.Drawing.Point(513, 188)
        Me.rdo083XCM010F010.Name = "rdo083XCM010F010"
        Me.rdo083XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo083XCM010F010.TabIndex = 93
        Me.rdo083XCM010F010.TabStop = True
        Me.rdo083XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo083XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo076XCM010F010
        '
        Me.rdo076XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo076XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo076XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo076XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo076XCM010F010.LinkControls = New String(-1) {}
        Me.rdo076XCM010F010.Location = New System.Drawing.Point(513, 136)
        Me.rdo076XCM010F010.Name = "rdo076XCM010F010"
        Me.rdo076XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo076XCM010F010.TabIndex = 86
        Me.rdo076XCM010F010.TabStop = True
        Me.rdo076XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo076XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo069XCM010F010
        '
        Me.rdo069XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo069XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo069XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo069XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo069XCM010F010.LinkControls = New String(-1) {}
        Me.rdo069XCM010F010.Location = New System.Drawing.Point(513, 84)
        Me.rdo069XCM010F010.Name = "rdo069XCM010F010"
        Me.rdo069XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo069XCM010F010.TabIndex = 79
        Me.rdo069XCM010F010.TabStop = True
        Me.rdo069XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo069XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo103XCM010F010
        '
        Me.rdo103XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo103XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo103XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo103XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo103XCM010F010.LinkControls = New String(-1) {}
        Me.rdo103XCM010F010.Location = New System.Drawing.Point(461, 344)
        Me.rdo103XCM010F010.Name = "rdo103XCM010F010"
        Me.rdo103XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo103XCM010F010.TabIndex = 113
        Me.rdo103XCM010F010.TabStop = True
        Me.rdo103XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo103XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo096XCM010F010
        '
        Me.rdo096XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo096XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo096XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo096XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo096XCM010F010.LinkControls = New String(-1) {}
        Me.rdo096XCM010F010.Location = New System.Drawing.Point(461, 292)
        Me.rdo096XCM010F010.Name = "rdo096XCM010F010"
        Me.rdo096XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo096XCM010F010.TabIndex = 106
        Me.rdo096XCM010F010.TabStop = True
        Me.rdo096XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo096XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo089XCM010F010
        '
        Me.rdo089XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo089XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo089XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo089XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo089XCM010F010.LinkControls = New String(-1) {}
        Me.rdo089XCM010F010.Location = New System.Drawing.Point(461, 240)
        Me.rdo089XCM010F010.Name = "rdo089XCM010F010"
        Me.rdo089XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo089XCM010F010.TabIndex = 99
        Me.rdo089XCM010F010.TabStop = True
        Me.rdo089XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo089XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo082XCM010F010
        '
        Me.rdo082XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo082XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo082XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo082XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo082XCM010F010.LinkControls = New String(-1) {}
        Me.rdo082XCM010F010.Location = New System.Drawing.Point(461, 188)
        Me.rdo082XCM010F010.Name = "rdo082XCM010F010"
        Me.rdo082XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo082XCM010F010.TabIndex = 92
        Me.rdo082XCM010F010.TabStop = True
        Me.rdo082XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo082XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo075XCM010F010
        '
        Me.rdo075XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo075XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo075XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo075XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo075XCM010F010.LinkControls = New String(-1) {}
        Me.rdo075XCM010F010.Location = New System.Drawing.Point(461, 136)
        Me.rdo075XCM010F010.Name = "rdo075XCM010F010"
        Me.rdo075XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo075XCM010F010.TabIndex = 85
        Me.rdo075XCM010F010.TabStop = True
        Me.rdo075XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo075XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo068XCM010F010
        '
        Me.rdo068XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo068XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo068XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo068XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo068XCM010F010.LinkControls = New String(-1) {}
        Me.rdo068XCM010F010.Location = New System.Drawing.Point(461, 84)
        Me.rdo068XCM010F010.Name = "rdo068XCM010F010"
        Me.rdo068XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo068XCM010F010.TabIndex = 78
        Me.rdo068XCM010F010.TabStop = True
        Me.rdo068XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo068XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo102XCM010F010
        '
        Me.rdo102XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo102XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo102XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo102XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo102XCM010F010.LinkControls = New String(-1) {}
        Me.rdo102XCM010F010.Location = New System.Drawing.Point(410, 344)
        Me.rdo102XCM010F010.Name = "rdo102XCM010F010"
        Me.rdo102XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo102XCM010F010.TabIndex = 112
        Me.rdo102XCM010F010.TabStop = True
        Me.rdo102XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo102XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo095XCM010F010
        '
        Me.rdo095XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo095XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo095XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo095XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo095XCM010F010.LinkControls = New String(-1) {}
        Me.rdo095XCM010F010.Location = New System.Drawing.Point(410, 292)
        Me.rdo095XCM010F010.Name = "rdo095XCM010F010"
        Me.rdo095XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo095XCM010F010.TabIndex = 105
        Me.rdo095XCM010F010.TabStop = True
        Me.rdo095XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo095XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo088XCM010F010
        '
        Me.rdo088XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo088XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo088XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo088XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo088XCM010F010.LinkControls = New String(-1) {}
        Me.rdo088XCM010F010.Location = New System.Drawing.Point(410, 240)
        Me.rdo088XCM010F010.Name = "rdo088XCM010F010"
        Me.rdo088XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo088XCM010F010.TabIndex = 98
        Me.rdo088XCM010F010.TabStop = True
        Me.rdo088XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo088XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo081XCM010F010
        '
        Me.rdo081XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo081XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo081XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo081XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo081XCM010F010.LinkControls = New String(-1) {}
        Me.rdo081XCM010F010.Location = New System.Drawing.Point(410, 188)
        Me.rdo081XCM010F010.Name = "rdo081XCM010F010"
        Me.rdo081XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo081XCM010F010.TabIndex = 91
        Me.rdo081XCM010F010.TabStop = True
        Me.rdo081XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo081XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo074XCM010F010
        '
        Me.rdo074XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo074XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo074XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo074XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo074XCM010F010.LinkControls = New String(-1) {}
        Me.rdo074XCM010F010.Location = New System.Drawing.Point(410, 136)
        Me.rdo074XCM010F010.Name = "rdo074XCM010F010"
        Me.rdo074XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo074XCM010F010.TabIndex = 84
        Me.rdo074XCM010F010.TabStop = True
        Me.rdo074XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo074XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo067XCM010F010
        '
        Me.rdo067XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo067XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo067XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo067XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo067XCM010F010.LinkControls = New String(-1) {}
        Me.rdo067XCM010F010.Location = New System.Drawing.Point(410, 84)
        Me.rdo067XCM010F010.Name = "rdo067XCM010F010"
        Me.rdo067XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo067XCM010F010.TabIndex = 77
        Me.rdo067XCM010F010.TabStop = True
        Me.rdo067XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo067XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo066XCM010F010
        '
        Me.rdo066XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo066XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo066XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo066XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo066XCM010F010.LinkControls = New String(-1) {}
        Me.rdo066XCM010F010.Location = New System.Drawing.Point(328, 344)
        Me.rdo066XCM010F010.Name = "rdo066XCM010F010"
        Me.rdo066XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo066XCM010F010.TabIndex = 76
        Me.rdo066XCM010F010.TabStop = True
        Me.rdo066XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo066XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo059XCM010F010
        '
        Me.rdo059XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo059XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo059XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo059XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo059XCM010F010.LinkControls = New String(-1) {}
        Me.rdo059XCM010F010.Location = New System.Drawing.Point(328, 292)
        Me.rdo059XCM010F010.Name = "rdo059XCM010F010"
        Me.rdo059XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo059XCM010F010.TabIndex = 69
        Me.rdo059XCM010F010.TabStop = True
        Me.rdo059XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo059XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo052XCM010F010
        '
        Me.rdo052XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo052XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo052XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo052XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo052XCM010F010.LinkControls = New String(-1) {}
        Me.rdo052XCM010F010.Location = New System.Drawing.Point(328, 240)
        Me.rdo052XCM010F010.Name = "rdo052XCM010F010"
        Me.rdo052XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo052XCM010F010.TabIndex = 62
        Me.rdo052XCM010F010.TabStop = True
        Me.rdo052XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo052XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo045XCM010F010
        '
        Me.rdo045XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo045XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo045XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo045XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo045XCM010F010.LinkControls = New String(-1) {}
        Me.rdo045XCM010F010.Location = New System.Drawing.Point(328, 188)
        Me.rdo045XCM010F010.Name = "rdo045XCM010F010"
        Me.rdo045XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo045XCM010F010.TabIndex = 55
        Me.rdo045XCM010F010.TabStop = True
        Me.rdo045XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo045XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo038XCM010F010
        '
        Me.rdo038XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo038XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo038XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo038XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo038XCM010F010.LinkControls = New String(-1) {}
        Me.rdo038XCM010F010.Location = New System.Drawing.Point(328, 136)
        Me.rdo038XCM010F010.Name = "rdo038XCM010F010"
        Me.rdo038XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo038XCM010F010.TabIndex = 48
        Me.rdo038XCM010F010.TabStop = True
        Me.rdo038XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo038XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo031XCM010F010
        '
        Me.rdo031XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo031XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo031XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo031XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo031XCM010F010.LinkControls = New String(-1) {}
        Me.rdo031XCM010F010.Location = New System.Drawing.Point(328, 84)
        Me.rdo031XCM010F010.Name = "rdo031XCM010F010"
        Me.rdo031XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo031XCM010F010.TabIndex = 41
        Me.rdo031XCM010F010.TabStop = True
        Me.rdo031XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo031XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo065XCM010F010
        '
        Me.rdo065XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo065XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo065XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo065XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo065XCM010F010.LinkControls = New String(-1) {}
        Me.rdo065XCM010F010.Location = New System.Drawing.Point(277, 344)
        Me.rdo065XCM010F010.Name = "rdo065XCM010F010"
        Me.rdo065XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo065XCM010F010.TabIndex = 75
        Me.rdo065XCM010F010.TabStop = True
        Me.rdo065XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo065XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo058XCM010F010
        '
        Me.rdo058XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo058XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo058XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo058XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo058XCM010F010.LinkControls = New String(-1) {}
        Me.rdo058XCM010F010.Location = New System.Drawing.Point(277, 292)
        Me.rdo058XCM010F010.Name = "rdo058XCM010F010"
        Me.rdo058XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo058XCM010F010.TabIndex = 68
        Me.rdo058XCM010F010.TabStop = True
        Me.rdo058XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo058XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo051XCM010F010
        '
        Me.rdo051XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo051XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo051XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo051XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo051XCM010F010.LinkControls = New String(-1) {}
        Me.rdo051XCM010F010.Location = New System.Drawing.Point(277, 240)
        Me.rdo051XCM010F010.Name = "rdo051XCM010F010"
        Me.rdo051XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo051XCM010F010.TabIndex = 61
        Me.rdo051XCM010F010.TabStop = True
        Me.rdo051XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo051XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo044XCM010F010
        '
        Me.rdo044XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo044XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo044XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo044XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo044XCM010F010.LinkControls = New String(-1) {}
        Me.rdo044XCM010F010.Location = New System.Drawing.Point(277, 188)
        Me.rdo044XCM010F010.Name = "rdo044XCM010F010"
        Me.rdo044XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo044XCM010F010.TabIndex = 54
        Me.rdo044XCM010F010.TabStop = True
        Me.rdo044XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo044XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo037XCM010F010
        '
        Me.rdo037XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo037XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo037XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo037XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo037XCM010F010.LinkControls = New String(-1) {}
        Me.rdo037XCM010F010.Location = New System.Drawing.Point(277, 136)
        Me.rdo037XCM010F010.Name = "rdo037XCM010F010"
        Me.rdo037XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo037XCM010F010.TabIndex = 47
        Me.rdo037XCM010F010.TabStop = True
        Me.rdo037XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo037XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo030XCM010F010
        '
        Me.rdo030XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo030XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo030XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo030XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo030XCM010F010.LinkControls = New String(-1) {}
        Me.rdo030XCM010F010.Location = New System.Drawing.Point(277, 84)
        Me.rdo030XCM010F010.Name = "rdo030XCM010F010"
        Me.rdo030XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo030XCM010F010.TabIndex = 40
        Me.rdo030XCM010F010.TabStop = True
        Me.rdo030XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo030XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo064XCM010F010
        '
        Me.rdo064XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo064XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo064XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo064XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo064XCM010F010.LinkControls = New String(-1) {}
        Me.rdo064XCM010F010.Location = New System.Drawing.Point(226, 344)
        Me.rdo064XCM010F010.Name = "rdo064XCM010F010"
        Me.rdo064XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo064XCM010F010.TabIndex = 74
        Me.rdo064XCM010F010.TabStop = True
        Me.rdo064XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo064XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo057XCM010F010
        '
        Me.rdo057XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo057XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo057XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo057XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo057XCM010F010.LinkControls = New String(-1) {}
        Me.rdo057XCM010F010.Location = New System.Drawing.Point(226, 292)
        Me.rdo057XCM010F010.Name = "rdo057XCM010F010"
        Me.rdo057XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo057XCM010F010.TabIndex = 67
        Me.rdo057XCM010F010.TabStop = True
        Me.rdo057XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo057XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo050XCM010F010
        '
        Me.rdo050XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo050XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo050XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo050XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo050XCM010F010.LinkControls = New String(-1) {}
        Me.rdo050XCM010F010.Location = New System.Drawing.Point(226, 240)
        Me.rdo050XCM010F010.Name = "rdo050XCM010F010"
        Me.rdo050XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo050XCM010F010.TabIndex = 60
        Me.rdo050XCM010F010.TabStop = True
        Me.rdo050XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo050XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo043XCM010F010
        '
        Me.rdo043XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo043XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo043XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo043XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo043XCM010F010.LinkControls = New String(-1) {}
        Me.rdo043XCM010F010.Location = New System.Drawing.Point(226, 188)
        Me.rdo043XCM010F010.Name = "rdo043XCM010F010"
        Me.rdo043XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo043XCM010F010.TabIndex = 53
        Me.rdo043XCM010F010.TabStop = True
        Me.rdo043XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo043XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo036XCM010F010
        '
        Me.rdo036XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo036XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo036XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo036XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo036XCM010F010.LinkControls = New String(-1) {}
        Me.rdo036XCM010F010.Location = New System.Drawing.Point(226, 136)
        Me.rdo036XCM010F010.Name = "rdo036XCM010F010"
        Me.rdo036XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo036XCM010F010.TabIndex = 46
        Me.rdo036XCM010F010.TabStop = True
        Me.rdo036XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo036XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo029XCM010F010
        '
        Me.rdo029XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo029XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo029XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo029XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo029XCM010F010.LinkControls = New String(-1) {}
        Me.rdo029XCM010F010.Location = New System.Drawing.Point(226, 84)
        Me.rdo029XCM010F010.Name = "rdo029XCM010F010"
        Me.rdo029XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo029XCM010F010.TabIndex = 39
        Me.rdo029XCM010F010.TabStop = True
        Me.rdo029XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo029XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo063XCM010F010
        '
        Me.rdo063XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo063XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo063XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo063XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo063XCM010F010.LinkControls = New String(-1) {}
        Me.rdo063XCM010F010.Location = New System.Drawing.Point(174, 344)
        Me.rdo063XCM010F010.Name = "rdo063XCM010F010"
        Me.rdo063XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo063XCM010F010.TabIndex = 73
        Me.rdo063XCM010F010.TabStop = True
        Me.rdo063XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo063XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo056XCM010F010
        '
        Me.rdo056XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo056XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo056XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo056XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo056XCM010F010.LinkControls = New String(-1) {}
        Me.rdo056XCM010F010.Location = New System.Drawing.Point(174, 292)
        Me.rdo056XCM010F010.Name = "rdo056XCM010F010"
        Me.rdo056XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo056XCM010F010.TabIndex = 66
        Me.rdo056XCM010F010.TabStop = True
        Me.rdo056XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo056XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo049XCM010F010
        '
        Me.rdo049XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo049XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo049XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo049XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo049XCM010F010.LinkControls = New String(-1) {}
        Me.rdo049XCM010F010.Location = New System.Drawing.Point(174, 240)
        Me.rdo049XCM010F010.Name = "rdo049XCM010F010"
        Me.rdo049XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo049XCM010F010.TabIndex = 59
        Me.rdo049XCM010F010.TabStop = True
        Me.rdo049XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo049XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo042XCM010F010
        '
        Me.rdo042XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo042XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo042XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo042XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo042XCM010F010.LinkControls = New String(-1) {}
        Me.rdo042XCM010F010.Location = New System.Drawing.Point(174, 188)
        Me.rdo042XCM010F010.Name = "rdo042XCM010F010"
        Me.rdo042XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo042XCM010F010.TabIndex = 52
        Me.rdo042XCM010F010.TabStop = True
        Me.rdo042XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo042XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo035XCM010F010
        '
        Me.rdo035XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo035XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo035XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo035XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo035XCM010F010.LinkControls = New String(-1) {}
        Me.rdo035XCM010F010.Location = New System.Drawing.Point(174, 136)
        Me.rdo035XCM010F010.Name = "rdo035XCM010F010"
        Me.rdo035XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo035XCM010F010.TabIndex = 45
        Me.rdo035XCM010F010.TabStop = True
        Me.rdo035XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo035XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo028XCM010F010
        '
        Me.rdo028XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo028XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo028XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo028XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo028XCM010F010.LinkControls = New String(-1) {}
        Me.rdo028XCM010F010.Location = New System.Drawing.Point(174, 84)
        Me.rdo028XCM010F010.Name = "rdo028XCM010F010"
        Me.rdo028XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo028XCM010F010.TabIndex = 38
        Me.rdo028XCM010F010.TabStop = True
        Me.rdo028XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo028XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo062XCM010F010
        '
        Me.rdo062XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo062XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo062XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo062XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo062XCM010F010.LinkControls = New String(-1) {}
        Me.rdo062XCM010F010.Location = New System.Drawing.Point(123, 344)
        Me.rdo062XCM010F010.Name = "rdo062XCM010F010"
        Me.rdo062XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo062XCM010F010.TabIndex = 72
        Me.rdo062XCM010F010.TabStop = True
        Me.rdo062XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo062XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo055XCM010F010
        '
        Me.rdo055XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo055XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo055XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo055XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo055XCM010F010.LinkControls = New String(-1) {}
        Me.rdo055XCM010F010.Location = New System.Drawing.Point(123, 292)
        Me.rdo055XCM010F010.Name = "rdo055XCM010F010"
        Me.rdo055XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo055XCM010F010.TabIndex = 65
        Me.rdo055XCM010F010.TabStop = True
        Me.rdo055XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo055XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo048XCM010F010
        '
        Me.rdo048XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo048XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo048XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo048XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo048XCM010F010.LinkControls = New String(-1) {}
        Me.rdo048XCM010F010.Location = New System.Drawing.Point(123, 240)
        Me.rdo048XCM010F010.Name = "rdo048XCM010F010"
        Me.rdo048XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo048XCM010F010.TabIndex = 58
        Me.rdo048XCM010F010.TabStop = True
        Me.rdo048XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo048XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo041XCM010F010
        '
        Me.rdo041XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo041XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo041XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo041XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo041XCM010F010.LinkControls = New String(-1) {}
        Me.rdo041XCM010F010.Location = New System.Drawing.Point(123, 188)
        Me.rdo041XCM010F010.Name = "rdo041XCM010F010"
        Me.rdo041XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo041XCM010F010.TabIndex = 51
        Me.rdo041XCM010F010.TabStop = True
        Me.rdo041XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo041XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo034XCM010F010
        '
        Me.rdo034XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo034XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo034XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo034XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo034XCM010F010.LinkControls = New String(-1) {}
        Me.rdo034XCM010F010.Location = New System.Drawing.Point(123, 136)
        Me.rdo034XCM010F010.Name = "rdo034XCM010F010"
        Me.rdo034XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo034XCM010F010.TabIndex = 44
        Me.rdo034XCM010F010.TabStop = True
        Me.rdo034XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo034XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo027XCM010F010
        '
        Me.rdo027XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo027XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo027XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo027XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo027XCM010F010.LinkControls = New String(-1) {}
        Me.rdo027XCM010F010.Location = New System.Drawing.Point(123, 84)
        Me.rdo027XCM010F010.Name = "rdo027XCM010F010"
        Me.rdo027XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo027XCM010F010.TabIndex = 37
        Me.rdo027XCM010F010.TabStop = True
        Me.rdo027XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo027XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo061XCM010F010
        '
        Me.rdo061XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo061XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo061XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo061XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo061XCM010F010.LinkControls = New String(-1) {}
        Me.rdo061XCM010F010.Location = New System.Drawing.Point(71, 344)
        Me.rdo061XCM010F010.Name = "rdo061XCM010F010"
        Me.rdo061XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo061XCM010F010.TabIndex = 71
        Me.rdo061XCM010F010.TabStop = True
        Me.rdo061XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo061XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo054XCM010F010
        '
        Me.rdo054XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo054XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo054XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo054XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo054XCM010F010.LinkControls = New String(-1) {}
        Me.rdo054XCM010F010.Location = New System.Drawing.Point(71, 292)
        Me.rdo054XCM010F010.Name = "rdo054XCM010F010"
        Me.rdo054XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo054XCM010F010.TabIndex = 64
        Me.rdo054XCM010F010.TabStop = True
        Me.rdo054XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo054XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo047XCM010F010
        '
        Me.rdo047XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo047XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo047XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo047XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo047XCM010F010.LinkControls = New String(-1) {}
        Me.rdo047XCM010F010.Location = New System.Drawing.Point(71, 240)
        Me.rdo047XCM010F010.Name = "rdo047XCM010F010"
        Me.rdo047XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo047XCM010F010.TabIndex = 57
        Me.rdo047XCM010F010.TabStop = True
        Me.rdo047XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo047XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo040XCM010F010
        '
        Me.rdo040XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo040XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo040XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo040XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo040XCM010F010.LinkControls = New String(-1) {}
        Me.rdo040XCM010F010.Location = New System.Drawing.Point(71, 188)
        Me.rdo040XCM010F010.Name = "rdo040XCM010F010"
        Me.rdo040XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo040XCM010F010.TabIndex = 50
        Me.rdo040XCM010F010.TabStop = True
        Me.rdo040XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo040XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo033XCM010F010
        '
        Me.rdo033XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo033XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo033XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo033XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo033XCM010F010.LinkControls = New String(-1) {}
        Me.rdo033XCM010F010.Location = New System.Drawing.Point(71, 136)
        Me.rdo033XCM010F010.Name = "rdo033XCM010F010"
        Me.rdo033XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo033XCM010F010.TabIndex = 43
        Me.rdo033XCM010F010.TabStop = True
        Me.rdo033XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo033XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo026XCM010F010
        '
        Me.rdo026XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo026XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo026XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo026XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo026XCM010F010.LinkControls = New String(-1) {}
        Me.rdo026XCM010F010.Location = New System.Drawing.Point(71, 84)
        Me.rdo026XCM010F010.Name = "rdo026XCM010F010"
        Me.rdo026XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo026XCM010F010.TabIndex = 36
        Me.rdo026XCM010F010.TabStop = True
        Me.rdo026XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo026XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo060XCM010F010
        '
        Me.rdo060XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo060XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo060XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo060XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo060XCM010F010.LinkControls = New String(-1) {}
        Me.rdo060XCM010F010.Location = New System.Drawing.Point(20, 344)
        Me.rdo060XCM010F010.Name = "rdo060XCM010F010"
        Me.rdo060XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo060XCM010F010.TabIndex = 70
        Me.rdo060XCM010F010.TabStop = True
        Me.rdo060XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo060XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo053XCM010F010
        '
        Me.rdo053XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo053XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo053XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo053XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo053XCM010F010.LinkControls = New String(-1) {}
        Me.rdo053XCM010F010.Location = New System.Drawing.Point(20, 292)
        Me.rdo053XCM010F010.Name = "rdo053XCM010F010"
        Me.rdo053XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo053XCM010F010.TabIndex = 63
        Me.rdo053XCM010F010.TabStop = True
        Me.rdo053XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo053XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo046XCM010F010
        '
        Me.rdo046XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo046XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo046XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo046XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo046XCM010F010.LinkControls = New String(-1) {}
        Me.rdo046XCM010F010.Location = New System.Drawing.Point(20, 240)
        Me.rdo046XCM010F010.Name = "rdo046XCM010F010"
        Me.rdo046XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo046XCM010F010.TabIndex = 56
        Me.rdo046XCM010F010.TabStop = True
        Me.rdo046XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo046XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo039XCM010F010
        '
        Me.rdo039XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo039XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo039XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo039XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo039XCM010F010.LinkControls = New String(-1) {}
        Me.rdo039XCM010F010.Location = New System.Drawing.Point(20, 188)
        Me.rdo039XCM010F010.Name = "rdo039XCM010F010"
        Me.rdo039XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo039XCM010F010.TabIndex = 49
        Me.rdo039XCM010F010.TabStop = True
        Me.rdo039XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo039XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo032XCM010F010
        '
        Me.rdo032XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo032XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo032XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo032XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo032XCM010F010.LinkControls = New String(-1) {}
        Me.rdo032XCM010F010.Location = New System.Drawing.Point(20, 136)
        Me.rdo032XCM010F010.Name = "rdo032XCM010F010"
        Me.rdo032XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo032XCM010F010.TabIndex = 42
        Me.rdo032XCM010F010.TabStop = True
        Me.rdo032XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo032XCM010F010.UseVisualStyleBackColor = True
        '
        'rdo025XCM010F010
        '
        Me.rdo025XCM010F010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdo025XCM010F010.BackColorLinkControls = New String(-1) {}
        Me.rdo025XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo025XCM010F010.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo025XCM010F010.LinkControls = New String(-1) {}
        Me.rdo025XCM010F010.Location = New System.Drawing.Point(20, 84)
        Me.rdo025XCM010F010.Name = "rdo025XCM010F010"
        Me.rdo025XCM010F010.Size = New System.Drawing.Size(51, 52)
        Me.rdo025XCM010F010.TabIndex = 35
        Me.rdo025XCM010F010.TabStop = True
        Me.rdo025XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdo025XCM010F010.UseVisualStyleBackColor = True
        '
        'lbl024XCM010F010
        '
        Me.lbl024XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl024XCM010F010.Location = New System.Drawing.Point(722, 55)
        Me.lbl024XCM010F010.Name = "lbl024XCM010F010"
        Me.lbl024XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl024XCM010F010.TabIndex = 0
        Me.lbl024XCM010F010.Text = "土"
        Me.lbl024XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl017XCM010F010
        '
        Me.lbl017XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl017XCM010F010.Location = New System.Drawing.Point(332, 55)
        Me.lbl017XCM010F010.Name = "lbl017XCM010F010"
        Me.lbl017XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl017XCM010F010.TabIndex = 0
        Me.lbl017XCM010F010.Text = "土"
        Me.lbl017XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl018XCM010F010
        '
        Me.lbl018XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl018XCM010F010.Location = New System.Drawing.Point(413, 55)
        Me.lbl018XCM010F010.Name = "lbl018XCM010F010"
        Me.lbl018XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl018XCM010F010.TabIndex = 0
        Me.lbl018XCM010F010.Text = "日"
        Me.lbl018XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl011XCM010F010
        '
        Me.lbl011XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl011XCM010F010.Location = New System.Drawing.Point(23, 55)
        Me.lbl011XCM010F010.Name = "lbl011XCM010F010"
        Me.lbl011XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl011XCM010F010.TabIndex = 0
        Me.lbl011XCM010F010.Text = "日"
        Me.lbl011XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl023XCM010F010
        '
        Me.lbl023XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl023XCM010F010.Location = New System.Drawing.Point(670, 55)
        Me.lbl023XCM010F010.Name = "lbl023XCM010F010"
        Me.lbl023XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl023XCM010F010.TabIndex = 0
        Me.lbl023XCM010F010.Text = "金"
        Me.lbl023XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl016XCM010F010
        '
        Me.lbl016XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl016XCM010F010.Location = New System.Drawing.Point(280, 55)
        Me.lbl016XCM010F010.Name = "lbl016XCM010F010"
        Me.lbl016XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl016XCM010F010.TabIndex = 0
        Me.lbl016XCM010F010.Text = "金"
        Me.lbl016XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl022XCM010F010
        '
        Me.lbl022XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl022XCM010F010.Location = New System.Drawing.Point(619, 55)
        Me.lbl022XCM010F010.Name = "lbl022XCM010F010"
        Me.lbl022XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl022XCM010F010.TabIndex = 0
        Me.lbl022XCM010F010.Text = "木"
        Me.lbl022XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl015XCM010F010
        '
        Me.lbl015XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl015XCM010F010.Location = New System.Drawing.Point(229, 55)
        Me.lbl015XCM010F010.Name = "lbl015XCM010F010"
        Me.lbl015XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl015XCM010F010.TabIndex = 0
        Me.lbl015XCM010F010.Text = "木"
        Me.lbl015XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl021XCM010F010
        '
        Me.lbl021XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl021XCM010F010.Location = New System.Drawing.Point(571, 55)
        Me.lbl021XCM010F010.Name = "lbl021XCM010F010"
        Me.lbl021XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl021XCM010F010.TabIndex = 0
        Me.lbl021XCM010F010.Text = "水"
        Me.lbl021XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl014XCM010F010
        '
        Me.lbl014XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl014XCM010F010.Location = New System.Drawing.Point(181, 55)
        Me.lbl014XCM010F010.Name = "lbl014XCM010F010"
        Me.lbl014XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl014XCM010F010.TabIndex = 0
        Me.lbl014XCM010F010.Text = "水"
        Me.lbl014XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl020XCM010F010
        '
        Me.lbl020XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl020XCM010F010.Location = New System.Drawing.Point(518, 55)
        Me.lbl020XCM010F010.Name = "lbl020XCM010F010"
        Me.lbl020XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl020XCM010F010.TabIndex = 0
        Me.lbl020XCM010F010.Text = "火"
        Me.lbl020XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl013XCM010F010
        '
        Me.lbl013XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl013XCM010F010.Location = New System.Drawing.Point(128, 55)
        Me.lbl013XCM010F010.Name = "lbl013XCM010F010"
        Me.lbl013XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl013XCM010F010.TabIndex = 0
        Me.lbl013XCM010F010.Text = "火"
        Me.lbl013XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl019XCM010F010
        '
        Me.lbl019XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl019XCM010F010.Location = New System.Drawing.Point(466, 55)
        Me.lbl019XCM010F010.Name = "lbl019XCM010F010"
        Me.lbl019XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl019XCM010F010.TabIndex = 0
        Me.lbl019XCM010F010.Text = "月"
        Me.lbl019XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl012XCM010F010
        '
        Me.lbl012XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl012XCM010F010.Location = New System.Drawing.Point(76, 55)
        Me.lbl012XCM010F010.Name = "lbl012XCM010F010"
        Me.lbl012XCM010F010.Size = New System.Drawing.Size(46, 29)
        Me.lbl012XCM010F010.TabIndex = 0
        Me.lbl012XCM010F010.Text = "月"
        Me.lbl012XCM010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl109XCM010F010
        '
        Me.lbl109XCM010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl109XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl109XCM010F010.Location = New System.Drawing.Point(8, 8)
        Me.lbl109XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl109XCM010F010.Name = "lbl109XCM010F010"
        Me.lbl109XCM010F010.Size = New System.Drawing.Size(385, 395)
        Me.lbl109XCM010F010.TabIndex = 0
        '
        'lbl110XCM010F010
        '
        Me.lbl110XCM010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl110XCM010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl110XCM010F010.Location = New System.Drawing.Point(397, 8)
        Me.lbl110XCM010F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl110XCM010F010.Name = "lbl110XCM010F010"
        Me.lbl110XCM010F010.Size = New System.Drawing.Size(385, 395)
        Me.lbl110XCM010F010.TabIndex = 119
        '
        'XCM010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(799, 499)
        Me.Controls.Add(Me.pnl001XCM010F010)
        Me.Name = "XCM010F010"
        Me.Text = "カレンダー"
        Me.Title = "カ レ ン ダ ー"
        Me.Controls.SetChildIndex(Me.pnl001XCM010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001XCM000F010, 0)
        Me.pnl001XCM000F010.ResumeLayout(False)
        Me.pnl001XCM000F010.PerformLayout()
        CType(Me.pct003XCM000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001XCM010F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
