<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR060F030
    Inherits MSR000F010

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
        Me.chk001MSR060F030 = New TELREMEX.BT_CheckBox()
        Me.grp004MSR060F030 = New System.Windows.Forms.GroupBox()
        Me.rdo003MSR060F030 = New TELREMEX.BT_RadioButton()
        Me.rdo002MSR060F030 = New TELREMEX.BT_RadioButton()
        Me.msk006MSR060F030 = New TELREMEX.BT_Mask()
        Me.grp046MSR060F030 = New System.Windows.Forms.GroupBox()
        Me.lbl038MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl035MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl032MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl029MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl026MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl023MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl020MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl017MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl037MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl034MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl031MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl028MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl025MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl022MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl019MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl016MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl011MSR060F030 = New System.Windows.Forms.Label()
        Me.grp014MSR060F030 = New System.Windows.Forms.GroupBox()
        Me.rdo013MSR060F030 = New System.Windows.Forms.RadioButton()
        Me.rdo012MSR060F030 = New System.Windows.Forms.RadioButton()
        Me.txt040MSR060F030 = New TELREMEX.BT_TextBox()
        Me.lbl039MSR060F030 = New System.Windows.Forms.Label()
        Me.txt010MSR060F030 = New TELREMEX.BT_TextBox()
        Me.lbl036MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl033MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl030MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl027MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl024MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl021MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl018MSR060F030 = New System.Windows.Forms.Label()
        Me.lbl015MSR060F030 = New System.Windows.Forms.Label()
        Me.btn007MSR060F030 = New TELREMEX.BT_Button()
        Me.btn005MSR060F030 = New TELREMEX.BT_Button()
        Me.lbl009MSR060F030 = New System.Windows.Forms.Label()
        Me.txt008MSR060F030 = New TELREMEX.BT_TextBox()
        Me.chk041MSR060F030 = New TELREMEX.BT_CheckBox()
        Me.chk044MSR060F030 = New TELREMEX.BT_CheckBox()
        Me.lbl043MSR060F030 = New System.Windows.Forms.Label()
        Me.cmb042MSR060F030 = New TELREMEX.BT_MultiComboBox()
        Me.dte045MSR060F030 = New TELREMEX.BT_Date()
        Me.chk047MSR060F030 = New TELREMEX.BT_CheckBox()
        Me.cmb048MSR060F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl049MSR060F030 = New System.Windows.Forms.Label()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.grp004MSR060F030.SuspendLayout()
        Me.grp046MSR060F030.SuspendLayout()
        Me.grp014MSR060F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn004MSR000F010
        '
        Me.btn004MSR000F010.Location = New System.Drawing.Point(837, 8)
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "検 索 結 果 更 新"
        '
        'pnl001MSR000F010
        '
        Me.pnl001MSR000F010.Size = New System.Drawing.Size(930, 55)
        '
        'btn005MSR000F010
        '
        Me.btn005MSR000F010.Location = New System.Drawing.Point(747, 8)
        '
        'chk001MSR060F030
        '
        Me.chk001MSR060F030.AutoSize = True
        Me.chk001MSR060F030.LinkControls = New String(-1) {}
        Me.chk001MSR060F030.Location = New System.Drawing.Point(16, 71)
        Me.chk001MSR060F030.Name = "chk001MSR060F030"
        Me.chk001MSR060F030.Size = New System.Drawing.Size(58, 19)
        Me.chk001MSR060F030.TabIndex = 1
        Me.chk001MSR060F030.Text = "病名"
        Me.chk001MSR060F030.UseVisualStyleBackColor = True
        '
        'grp004MSR060F030
        '
        Me.grp004MSR060F030.Controls.Add(Me.rdo003MSR060F030)
        Me.grp004MSR060F030.Controls.Add(Me.rdo002MSR060F030)
        Me.grp004MSR060F030.Enabled = False
        Me.grp004MSR060F030.Location = New System.Drawing.Point(154, 60)
        Me.grp004MSR060F030.Name = "grp004MSR060F030"
        Me.grp004MSR060F030.Size = New System.Drawing.Size(280, 37)
        Me.grp004MSR060F030.TabIndex = 2
        Me.grp004MSR060F030.TabStop = False
        '
        'rdo003MSR060F030
        '
        Me.rdo003MSR060F030.AutoSize = True
        Me.rdo003MSR060F030.BackColorLinkControls = New String(-1) {}
        Me.rdo003MSR060F030.LinkControls = New String() {"txt008MSR060F030", "btn007MSR060F030"}
        Me.rdo003MSR060F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo003MSR060F030.Location = New System.Drawing.Point(150, 11)
        Me.rdo003MSR060F030.Name = "rdo003MSR060F030"
        Me.rdo003MSR060F030.Size = New System.Drawing.Size(105, 19)
        Me.rdo003MSR060F030.TabIndex = 1
        Me.rdo003MSR060F030.Text = "ＩＣＤ１０"
        Me.rdo003MSR060F030.UseVisualStyleBackColor = True
        '
        'rdo002MSR060F030
        '
        Me.rdo002MSR060F030.AutoSize = True
        Me.rdo002MSR060F030.BackColorLinkControls = New String(-1) {}
        Me.rdo002MSR060F030.LinkControls = New String() {"msk006MSR060F030", "btn005MSR060F030"}
        Me.rdo002MSR060F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo002MSR060F030.Location = New System.Drawing.Point(15, 11)
        Me.rdo002MSR060F030.Name = "rdo002MSR060F030"
        Me.rdo002MSR060F030.Size = New System.Drawing.Size(89, 19)
        Me.rdo002MSR060F030.TabIndex = 0
        Me.rdo002MSR060F030.Text = "管理番号"
        Me.rdo002MSR060F030.UseVisualStyleBackColor = True
        '
        'msk006MSR060F030
        '
        Me.msk006MSR060F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk006MSR060F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk006MSR060F030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk006MSR060F030.Location = New System.Drawing.Point(138, 21)
        Me.msk006MSR060F030.Mask = "00000000"
        Me.msk006MSR060F030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk006MSR060F030.Name = "msk006MSR060F030"
        Me.msk006MSR060F030.ResetOnSpace = False
        Me.msk006MSR060F030.Size = New System.Drawing.Size(72, 22)
        Me.msk006MSR060F030.TabIndex = 1
        Me.msk006MSR060F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grp046MSR060F030
        '
        Me.grp046MSR060F030.Controls.Add(Me.lbl038MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl035MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl032MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl029MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl026MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl023MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl020MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl017MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl037MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl034MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl031MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl028MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl025MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl022MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl019MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl016MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl011MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.grp014MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.txt040MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl039MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.txt010MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl036MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl033MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl030MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl027MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl024MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl021MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl018MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl015MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.btn007MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.btn005MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.lbl009MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.txt008MSR060F030)
        Me.grp046MSR060F030.Controls.Add(Me.msk006MSR060F030)
        Me.grp046MSR060F030.Enabled = False
        Me.grp046MSR060F030.Location = New System.Drawing.Point(13, 96)
        Me.grp046MSR060F030.Name = "grp046MSR060F030"
        Me.grp046MSR060F030.Size = New System.Drawing.Size(909, 339)
        Me.grp046MSR060F030.TabIndex = 3
        Me.grp046MSR060F030.TabStop = False
        '
        'lbl038MSR060F030
        '
        Me.lbl038MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl038MSR060F030.Location = New System.Drawing.Point(208, 274)
        Me.lbl038MSR060F030.Name = "lbl038MSR060F030"
        Me.lbl038MSR060F030.Size = New System.Drawing.Size(695, 22)
        Me.lbl038MSR060F030.TabIndex = 0
        Me.lbl038MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035MSR060F030
        '
        Me.lbl035MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl035MSR060F030.Location = New System.Drawing.Point(208, 249)
        Me.lbl035MSR060F030.Name = "lbl035MSR060F030"
        Me.lbl035MSR060F030.Size = New System.Drawing.Size(695, 22)
        Me.lbl035MSR060F030.TabIndex = 0
        Me.lbl035MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl032MSR060F030
        '
        Me.lbl032MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl032MSR060F030.Location = New System.Drawing.Point(208, 226)
        Me.lbl032MSR060F030.Name = "lbl032MSR060F030"
        Me.lbl032MSR060F030.Size = New System.Drawing.Size(695, 22)
        Me.lbl032MSR060F030.TabIndex = 0
        Me.lbl032MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl029MSR060F030
        '
        Me.lbl029MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl029MSR060F030.Location = New System.Drawing.Point(208, 202)
        Me.lbl029MSR060F030.Name = "lbl029MSR060F030"
        Me.lbl029MSR060F030.Size = New System.Drawing.Size(695, 22)
        Me.lbl029MSR060F030.TabIndex = 0
        Me.lbl029MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026MSR060F030
        '
        Me.lbl026MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl026MSR060F030.Location = New System.Drawing.Point(192, 178)
        Me.lbl026MSR060F030.Name = "lbl026MSR060F030"
        Me.lbl026MSR060F030.Size = New System.Drawing.Size(711, 22)
        Me.lbl026MSR060F030.TabIndex = 0
        Me.lbl026MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023MSR060F030
        '
        Me.lbl023MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl023MSR060F030.Location = New System.Drawing.Point(192, 154)
        Me.lbl023MSR060F030.Name = "lbl023MSR060F030"
        Me.lbl023MSR060F030.Size = New System.Drawing.Size(711, 22)
        Me.lbl023MSR060F030.TabIndex = 0
        Me.lbl023MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020MSR060F030
        '
        Me.lbl020MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl020MSR060F030.Location = New System.Drawing.Point(192, 130)
        Me.lbl020MSR060F030.Name = "lbl020MSR060F030"
        Me.lbl020MSR060F030.Size = New System.Drawing.Size(711, 22)
        Me.lbl020MSR060F030.TabIndex = 0
        Me.lbl020MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017MSR060F030
        '
        Me.lbl017MSR060F030.BackColor = System.Drawing.SystemColors.Control
        Me.lbl017MSR060F030.Location = New System.Drawing.Point(192, 105)
        Me.lbl017MSR060F030.Name = "lbl017MSR060F030"
        Me.lbl017MSR060F030.Size = New System.Drawing.Size(711, 22)
        Me.lbl017MSR060F030.TabIndex = 0
        Me.lbl017MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037MSR060F030
        '
        Me.lbl037MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037MSR060F030.Location = New System.Drawing.Point(139, 274)
        Me.lbl037MSR060F030.Name = "lbl037MSR060F030"
        Me.lbl037MSR060F030.Size = New System.Drawing.Size(63, 22)
        Me.lbl037MSR060F030.TabIndex = 0
        Me.lbl037MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl034MSR060F030
        '
        Me.lbl034MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MSR060F030.Location = New System.Drawing.Point(139, 250)
        Me.lbl034MSR060F030.Name = "lbl034MSR060F030"
        Me.lbl034MSR060F030.Size = New System.Drawing.Size(63, 22)
        Me.lbl034MSR060F030.TabIndex = 0
        Me.lbl034MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031MSR060F030
        '
        Me.lbl031MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031MSR060F030.Location = New System.Drawing.Point(139, 226)
        Me.lbl031MSR060F030.Name = "lbl031MSR060F030"
        Me.lbl031MSR060F030.Size = New System.Drawing.Size(63, 22)
        Me.lbl031MSR060F030.TabIndex = 0
        Me.lbl031MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028MSR060F030
        '
        Me.lbl028MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028MSR060F030.Location = New System.Drawing.Point(139, 202)
        Me.lbl028MSR060F030.Name = "lbl028MSR060F030"
        Me.lbl028MSR060F030.Size = New System.Drawing.Size(63, 22)
        Me.lbl028MSR060F030.TabIndex = 0
        Me.lbl028MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025MSR060F030
        '
        Me.lbl025MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MSR060F030.Location = New System.Drawing.Point(139, 178)
        Me.lbl025MSR060F030.Name = "lbl025MSR060F030"
        Me.lbl025MSR060F030.Size = New System.Drawing.Size(47, 22)
        Me.lbl025MSR060F030.TabIndex = 0
        Me.lbl025MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MSR060F030
        '
        Me.lbl022MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MSR060F030.Location = New System.Drawing.Point(139, 154)
        Me.lbl022MSR060F030.Name = "lbl022MSR060F030"
        Me.lbl022MSR060F030.Size = New System.Drawing.Size(47, 22)
        Me.lbl022MSR060F030.TabIndex = 0
        Me.lbl022MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019MSR060F030
        '
        Me.lbl019MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019MSR060F030.Location = New System.Drawing.Point(139, 130)
        Me.lbl019MSR060F030.Name = "lbl019MSR060F030"
        Me.lbl019MSR060F030.Size = New System.Drawing.Size(47, 22)
        Me.lbl019MSR060F030.TabIndex = 0
        Me.lbl019MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MSR060F030
        '
        Me.lbl016MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MSR060F030.Location = New System.Drawing.Point(139, 106)
        Me.lbl016MSR060F030.Name = "lbl016MSR060F030"
        Me.lbl016MSR060F030.Size = New System.Drawing.Size(47, 22)
        Me.lbl016MSR060F030.TabIndex = 0
        Me.lbl016MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011MSR060F030
        '
        Me.lbl011MSR060F030.AutoSize = True
        Me.lbl011MSR060F030.Location = New System.Drawing.Point(573, 50)
        Me.lbl011MSR060F030.Name = "lbl011MSR060F030"
        Me.lbl011MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl011MSR060F030.TabIndex = 28
        Me.lbl011MSR060F030.Text = "病名を"
        '
        'grp014MSR060F030
        '
        Me.grp014MSR060F030.Controls.Add(Me.rdo013MSR060F030)
        Me.grp014MSR060F030.Controls.Add(Me.rdo012MSR060F030)
        Me.grp014MSR060F030.Location = New System.Drawing.Point(632, 35)
        Me.grp014MSR060F030.Name = "grp014MSR060F030"
        Me.grp014MSR060F030.Size = New System.Drawing.Size(270, 37)
        Me.grp014MSR060F030.TabIndex = 4
        Me.grp014MSR060F030.TabStop = False
        '
        'rdo013MSR060F030
        '
        Me.rdo013MSR060F030.AutoSize = True
        Me.rdo013MSR060F030.Location = New System.Drawing.Point(150, 11)
        Me.rdo013MSR060F030.Name = "rdo013MSR060F030"
        Me.rdo013MSR060F030.Size = New System.Drawing.Size(105, 19)
        Me.rdo013MSR060F030.TabIndex = 1
        Me.rdo013MSR060F030.Text = "上書きする"
        Me.rdo013MSR060F030.UseVisualStyleBackColor = True
        '
        'rdo012MSR060F030
        '
        Me.rdo012MSR060F030.AutoSize = True
        Me.rdo012MSR060F030.Location = New System.Drawing.Point(15, 11)
        Me.rdo012MSR060F030.Name = "rdo012MSR060F030"
        Me.rdo012MSR060F030.Size = New System.Drawing.Size(121, 19)
        Me.rdo012MSR060F030.TabIndex = 0
        Me.rdo012MSR060F030.Text = "上書きしない"
        Me.rdo012MSR060F030.UseVisualStyleBackColor = True
        '
        'txt040MSR060F030
        '
        Me.txt040MSR060F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt040MSR060F030.Location = New System.Drawing.Point(138, 302)
        Me.txt040MSR060F030.MaxLength = 5
        Me.txt040MSR060F030.Name = "txt040MSR060F030"
        Me.txt040MSR060F030.Size = New System.Drawing.Size(50, 22)
        Me.txt040MSR060F030.TabIndex = 5
        '
        'lbl039MSR060F030
        '
        Me.lbl039MSR060F030.AutoSize = True
        Me.lbl039MSR060F030.Location = New System.Drawing.Point(16, 305)
        Me.lbl039MSR060F030.Name = "lbl039MSR060F030"
        Me.lbl039MSR060F030.Size = New System.Drawing.Size(119, 15)
        Me.lbl039MSR060F030.TabIndex = 25
        Me.lbl039MSR060F030.Text = "院内病名コード"
        '
        'txt010MSR060F030
        '
        Me.txt010MSR060F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt010MSR060F030.Location = New System.Drawing.Point(138, 77)
        Me.txt010MSR060F030.MaxLength = 50
        Me.txt010MSR060F030.Name = "txt010MSR060F030"
        Me.txt010MSR060F030.Size = New System.Drawing.Size(765, 22)
        Me.txt010MSR060F030.TabIndex = 3
        '
        'lbl036MSR060F030
        '
        Me.lbl036MSR060F030.AutoSize = True
        Me.lbl036MSR060F030.Location = New System.Drawing.Point(34, 277)
        Me.lbl036MSR060F030.Name = "lbl036MSR060F030"
        Me.lbl036MSR060F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl036MSR060F030.TabIndex = 15
        Me.lbl036MSR060F030.Text = "死因分類"
        '
        'lbl033MSR060F030
        '
        Me.lbl033MSR060F030.AutoSize = True
        Me.lbl033MSR060F030.Location = New System.Drawing.Point(42, 253)
        Me.lbl033MSR060F030.Name = "lbl033MSR060F030"
        Me.lbl033MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl033MSR060F030.TabIndex = 14
        Me.lbl033MSR060F030.Text = "ｃ分類"
        '
        'lbl030MSR060F030
        '
        Me.lbl030MSR060F030.AutoSize = True
        Me.lbl030MSR060F030.Location = New System.Drawing.Point(42, 229)
        Me.lbl030MSR060F030.Name = "lbl030MSR060F030"
        Me.lbl030MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl030MSR060F030.TabIndex = 13
        Me.lbl030MSR060F030.Text = "ｂ分類"
        '
        'lbl027MSR060F030
        '
        Me.lbl027MSR060F030.AutoSize = True
        Me.lbl027MSR060F030.Location = New System.Drawing.Point(42, 205)
        Me.lbl027MSR060F030.Name = "lbl027MSR060F030"
        Me.lbl027MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl027MSR060F030.TabIndex = 12
        Me.lbl027MSR060F030.Text = "ａ分類"
        '
        'lbl024MSR060F030
        '
        Me.lbl024MSR060F030.AutoSize = True
        Me.lbl024MSR060F030.Location = New System.Drawing.Point(26, 181)
        Me.lbl024MSR060F030.Name = "lbl024MSR060F030"
        Me.lbl024MSR060F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl024MSR060F030.TabIndex = 11
        Me.lbl024MSR060F030.Text = "３００分類"
        '
        'lbl021MSR060F030
        '
        Me.lbl021MSR060F030.AutoSize = True
        Me.lbl021MSR060F030.Location = New System.Drawing.Point(42, 157)
        Me.lbl021MSR060F030.Name = "lbl021MSR060F030"
        Me.lbl021MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl021MSR060F030.TabIndex = 10
        Me.lbl021MSR060F030.Text = "小分類"
        '
        'lbl018MSR060F030
        '
        Me.lbl018MSR060F030.AutoSize = True
        Me.lbl018MSR060F030.Location = New System.Drawing.Point(42, 133)
        Me.lbl018MSR060F030.Name = "lbl018MSR060F030"
        Me.lbl018MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl018MSR060F030.TabIndex = 9
        Me.lbl018MSR060F030.Text = "中分類"
        '
        'lbl015MSR060F030
        '
        Me.lbl015MSR060F030.AutoSize = True
        Me.lbl015MSR060F030.Location = New System.Drawing.Point(42, 109)
        Me.lbl015MSR060F030.Name = "lbl015MSR060F030"
        Me.lbl015MSR060F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl015MSR060F030.TabIndex = 8
        Me.lbl015MSR060F030.Text = "大分類"
        '
        'btn007MSR060F030
        '
        Me.btn007MSR060F030.ButtonText = "ＩＣＤ１０"
        Me.btn007MSR060F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn007MSR060F030.ForeColor = System.Drawing.Color.Blue
        Me.btn007MSR060F030.Location = New System.Drawing.Point(13, 50)
        Me.btn007MSR060F030.Name = "btn007MSR060F030"
        Me.btn007MSR060F030.Size = New System.Drawing.Size(115, 23)
        Me.btn007MSR060F030.TabIndex = 0
        Me.btn007MSR060F030.TabStop = False
        '
        'btn005MSR060F030
        '
        Me.btn005MSR060F030.ButtonText = "管理番号"
        Me.btn005MSR060F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn005MSR060F030.ForeColor = System.Drawing.Color.Blue
        Me.btn005MSR060F030.Location = New System.Drawing.Point(13, 21)
        Me.btn005MSR060F030.Name = "btn005MSR060F030"
        Me.btn005MSR060F030.Size = New System.Drawing.Size(115, 23)
        Me.btn005MSR060F030.TabIndex = 0
        Me.btn005MSR060F030.TabStop = False
        '
        'lbl009MSR060F030
        '
        Me.lbl009MSR060F030.AutoSize = True
        Me.lbl009MSR060F030.ForeColor = System.Drawing.Color.Red
        Me.lbl009MSR060F030.Location = New System.Drawing.Point(50, 80)
        Me.lbl009MSR060F030.Name = "lbl009MSR060F030"
        Me.lbl009MSR060F030.Size = New System.Drawing.Size(39, 15)
        Me.lbl009MSR060F030.TabIndex = 5
        Me.lbl009MSR060F030.Text = "病名"
        '
        'txt008MSR060F030
        '
        Me.txt008MSR060F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt008MSR060F030.Location = New System.Drawing.Point(138, 49)
        Me.txt008MSR060F030.MaxLength = 5
        Me.txt008MSR060F030.Name = "txt008MSR060F030"
        Me.txt008MSR060F030.Size = New System.Drawing.Size(50, 22)
        Me.txt008MSR060F030.TabIndex = 2
        '
        'chk041MSR060F030
        '
        Me.chk041MSR060F030.AutoSize = True
        Me.chk041MSR060F030.LinkControls = New String() {"cmb042MSR060F030"}
        Me.chk041MSR060F030.Location = New System.Drawing.Point(16, 485)
        Me.chk041MSR060F030.Name = "chk041MSR060F030"
        Me.chk041MSR060F030.Size = New System.Drawing.Size(122, 19)
        Me.chk041MSR060F030.TabIndex = 6
        Me.chk041MSR060F030.Text = "がん登録状況"
        Me.chk041MSR060F030.UseVisualStyleBackColor = True
        '
        'chk044MSR060F030
        '
        Me.chk044MSR060F030.AutoSize = True
        Me.chk044MSR060F030.LinkControls = New String() {"dte045MSR060F030"}
        Me.chk044MSR060F030.Location = New System.Drawing.Point(16, 519)
        Me.chk044MSR060F030.Name = "chk044MSR060F030"
        Me.chk044MSR060F030.Size = New System.Drawing.Size(138, 19)
        Me.chk044MSR060F030.TabIndex = 8
        Me.chk044MSR060F030.Text = "がん登録抽出日"
        Me.chk044MSR060F030.UseVisualStyleBackColor = True
        '
        'lbl043MSR060F030
        '
        Me.lbl043MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043MSR060F030.Location = New System.Drawing.Point(215, 484)
        Me.lbl043MSR060F030.Name = "lbl043MSR060F030"
        Me.lbl043MSR060F030.Size = New System.Drawing.Size(169, 22)
        Me.lbl043MSR060F030.TabIndex = 0
        Me.lbl043MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb042MSR060F030
        '
        Me.cmb042MSR060F030.ColWidths = New String() {"2", "20"}
        Me.cmb042MSR060F030.DisplayMember = "REG_STATUS_CD"
        Me.cmb042MSR060F030.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb042MSR060F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042MSR060F030.DropDownWidth = 409
        Me.cmb042MSR060F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb042MSR060F030.LinkControl = "lbl043MSR060F030"
        Me.cmb042MSR060F030.Location = New System.Drawing.Point(167, 483)
        Me.cmb042MSR060F030.MaxLength = 2
        Me.cmb042MSR060F030.Name = "cmb042MSR060F030"
        Me.cmb042MSR060F030.Size = New System.Drawing.Size(45, 23)
        Me.cmb042MSR060F030.TabIndex = 7
        Me.cmb042MSR060F030.ValueMember = "REG_STATUS_CD"
        '
        'dte045MSR060F030
        '
        Me.dte045MSR060F030.DateValue = New Date(CType(0, Long))
        Me.dte045MSR060F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte045MSR060F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte045MSR060F030.Location = New System.Drawing.Point(167, 517)
        Me.dte045MSR060F030.Name = "dte045MSR060F030"
        Me.dte045MSR060F030.Size = New System.Drawing.Size(133, 26)
        Me.dte045MSR060F030.TabIndex = 9
        '
        'chk047MSR060F030
        '
        Me.chk047MSR060F030.AutoSize = True
        Me.chk047MSR060F030.LinkControls = New String() {"cmb048MSR060F030"}
        Me.chk047MSR060F030.Location = New System.Drawing.Point(16, 451)
        Me.chk047MSR060F030.Name = "chk047MSR060F030"
        Me.chk047MSR060F030.Size = New System.Drawing.Size(58, 19)
        Me.chk047MSR060F030.TabIndex = 4
        Me.chk047MSR060F030.Text = "転帰"
        Me.chk047MSR060F030.UseVisualStyleBackColor = True
        '
        'cmb048MSR060F030
        '
        Me.cmb048MSR060F030.ColWidths = New String() {"2", "20"}
        Me.cmb048MSR060F030.DisplayMember = "DISEASE_OUTCOME_CD"
        Me.cmb048MSR060F030.DisplayMemberEx = "DISEASE_OUTCOME_NM"
        Me.cmb048MSR060F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MSR060F030.DropDownWidth = 188
        Me.cmb048MSR060F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MSR060F030.LinkControl = "lbl049MSR060F030"
        Me.cmb048MSR060F030.Location = New System.Drawing.Point(167, 449)
        Me.cmb048MSR060F030.MaxLength = 2
        Me.cmb048MSR060F030.Name = "cmb048MSR060F030"
        Me.cmb048MSR060F030.Size = New System.Drawing.Size(55, 23)
        Me.cmb048MSR060F030.TabIndex = 5
        Me.cmb048MSR060F030.ValueMember = "DISEASE_OUTCOME_CD"
        '
        'lbl049MSR060F030
        '
        Me.lbl049MSR060F030.AutoEllipsis = True
        Me.lbl049MSR060F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MSR060F030.Location = New System.Drawing.Point(225, 450)
        Me.lbl049MSR060F030.Name = "lbl049MSR060F030"
        Me.lbl049MSR060F030.Size = New System.Drawing.Size(170, 22)
        Me.lbl049MSR060F030.TabIndex = 0
        Me.lbl049MSR060F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSR060F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 573)
        Me.Controls.Add(Me.cmb048MSR060F030)
        Me.Controls.Add(Me.lbl049MSR060F030)
        Me.Controls.Add(Me.chk047MSR060F030)
        Me.Controls.Add(Me.dte045MSR060F030)
        Me.Controls.Add(Me.lbl043MSR060F030)
        Me.Controls.Add(Me.cmb042MSR060F030)
        Me.Controls.Add(Me.chk044MSR060F030)
        Me.Controls.Add(Me.chk041MSR060F030)
        Me.Controls.Add(Me.chk001MSR060F030)
        Me.Controls.Add(Me.grp004MSR060F030)
        Me.Controls.Add(Me.grp046MSR060F030)
        Me.Name = "MSR060F030"
        Me.Text = "検索結果更新"
        Me.Title = "検 索 結 果 更 新"
        Me.Controls.SetChildIndex(Me.grp046MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.grp004MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.chk001MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.chk041MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.chk044MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.cmb042MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.lbl043MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.dte045MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.chk047MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.lbl049MSR060F030, 0)
        Me.Controls.SetChildIndex(Me.cmb048MSR060F030, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.grp004MSR060F030.ResumeLayout(False)
        Me.grp004MSR060F030.PerformLayout()
        Me.grp046MSR060F030.ResumeLayout(False)
        Me.grp046MSR060F030.PerformLayout()
        Me.grp014MSR060F030.ResumeLayout(False)
        Me.grp014MSR060F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk001MSR060F030 As TELREMEX.BT_CheckBox
    Friend WithEvents grp004MSR060F030 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo003MSR060F030 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo002MSR060F030 As TELREMEX.BT_RadioButton
    Friend WithEvents msk006MSR060F030 As TELREMEX.BT_Mask
    Friend WithEvents grp046MSR060F030 As System.Windows.Forms.GroupBox
    Friend WithEvents btn005MSR060F030 As TELREMEX.BT_Button
    Friend WithEvents lbl009MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents txt008MSR060F030 As TELREMEX.BT_TextBox
    Friend WithEvents txt040MSR060F030 As TELREMEX.BT_TextBox
    Friend WithEvents lbl039MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents txt010MSR060F030 As TELREMEX.BT_TextBox
    Friend WithEvents lbl036MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl033MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl030MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl027MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl024MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl021MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl018MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl015MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents btn007MSR060F030 As TELREMEX.BT_Button
    Friend WithEvents lbl011MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents grp014MSR060F030 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo013MSR060F030 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo012MSR060F030 As System.Windows.Forms.RadioButton
    Friend WithEvents chk041MSR060F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk044MSR060F030 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl043MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents cmb042MSR060F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents dte045MSR060F030 As TELREMEX.BT_Date
    Friend WithEvents lbl037MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl034MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl031MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl028MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl025MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl022MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl019MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl016MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl038MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl035MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl032MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl029MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl026MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl023MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl020MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents lbl017MSR060F030 As System.Windows.Forms.Label
    Friend WithEvents chk047MSR060F030 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb048MSR060F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl049MSR060F030 As System.Windows.Forms.Label
End Class
