<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL000F030
    Inherits TELREMEX.frmBase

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
        Me.pnl001BRIVIVEL000F030 = New System.Windows.Forms.Panel
        Me.btn004BRIVIVEL000F030 = New System.Windows.Forms.Button
        Me.lbl002BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.pct003BRIVIVEL000F030 = New System.Windows.Forms.PictureBox
        Me.btn005BRIVIVEL000F030 = New System.Windows.Forms.Button
        Me.btn006BRIVIVEL000F030 = New System.Windows.Forms.Button
        Me.grp007BRIVIVEL000F030 = New System.Windows.Forms.GroupBox
        Me.txt047BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.lbl045BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl044BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl046BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.btn044BRIVIVEL000F030 = New System.Windows.Forms.Button
        Me.cmb043BRIVIVEL000F030 = New TELREMEX.BT_MultiComboBox
        Me.lbl042BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl041BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.txt021BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.txt015BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.lbl014BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.txt019BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.txt013BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.lbl012BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl040BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl038BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.dte030BRIVIVEL000F030 = New TELREMEX.BT_Date
        Me.dte034BRIVIVEL000F030 = New TELREMEX.BT_Date
        Me.dte032BRIVIVEL000F030 = New TELREMEX.BT_Date
        Me.lbl036BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl039BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl037BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl029BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.txt028BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.txt017BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.txt011BRIVIVEL000F030 = New TELREMEX.BT_TextBox
        Me.lbl033BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl031BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl025BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.dte026BRIVIVEL000F030 = New TELREMEX.BT_Date
        Me.lbl027BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.cmb023BRIVIVEL000F030 = New TELREMEX.BT_MultiComboBox
        Me.lbl024BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl022BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl016BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl010BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl035BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.lbl008BRIVIVEL000F030 = New System.Windows.Forms.Label
        Me.pnl001BRIVIVEL000F030.SuspendLayout()
        CType(Me.pct003BRIVIVEL000F030, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp007BRIVIVEL000F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001BRIVIVEL000F030
        '
        Me.pnl001BRIVIVEL000F030.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001BRIVIVEL000F030.Controls.Add(Me.btn004BRIVIVEL000F030)
        Me.pnl001BRIVIVEL000F030.Controls.Add(Me.lbl002BRIVIVEL000F030)
        Me.pnl001BRIVIVEL000F030.Controls.Add(Me.pct003BRIVIVEL000F030)
        Me.pnl001BRIVIVEL000F030.Controls.Add(Me.btn005BRIVIVEL000F030)
        Me.pnl001BRIVIVEL000F030.Controls.Add(Me.btn006BRIVIVEL000F030)
        Me.pnl001BRIVIVEL000F030.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001BRIVIVEL000F030.Location = New System.Drawing.Point(0, 0)
        Me.pnl001BRIVIVEL000F030.Name = "pnl001BRIVIVEL000F030"
        Me.pnl001BRIVIVEL000F030.Size = New System.Drawing.Size(914, 55)
        Me.pnl001BRIVIVEL000F030.TabIndex = 0
        '
        'btn004BRIVIVEL000F030
        '
        Me.btn004BRIVIVEL000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn004BRIVIVEL000F030.Location = New System.Drawing.Point(638, 7)
        Me.btn004BRIVIVEL000F030.Name = "btn004BRIVIVEL000F030"
        Me.btn004BRIVIVEL000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn004BRIVIVEL000F030.TabIndex = 3
        Me.btn004BRIVIVEL000F030.TabStop = False
        Me.btn004BRIVIVEL000F030.Text = "患者登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004BRIVIVEL000F030.UseVisualStyleBackColor = True
        '
        'lbl002BRIVIVEL000F030
        '
        Me.lbl002BRIVIVEL000F030.AutoSize = True
        Me.lbl002BRIVIVEL000F030.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002BRIVIVEL000F030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002BRIVIVEL000F030.ForeColor = System.Drawing.Color.White
        Me.lbl002BRIVIVEL000F030.Location = New System.Drawing.Point(11, 8)
        Me.lbl002BRIVIVEL000F030.Name = "lbl002BRIVIVEL000F030"
        Me.lbl002BRIVIVEL000F030.Size = New System.Drawing.Size(289, 35)
        Me.lbl002BRIVIVEL000F030.TabIndex = 0
        Me.lbl002BRIVIVEL000F030.Text = "患 者 基 本 情 報"
        '
        'pct003BRIVIVEL000F030
        '
        Me.pct003BRIVIVEL000F030.BackColor = System.Drawing.Color.Black
        Me.pct003BRIVIVEL000F030.Location = New System.Drawing.Point(14, 11)
        Me.pct003BRIVIVEL000F030.Name = "pct003BRIVIVEL000F030"
        Me.pct003BRIVIVEL000F030.Size = New System.Drawing.Size(289, 35)
        Me.pct003BRIVIVEL000F030.TabIndex = 2
        Me.pct003BRIVIVEL000F030.TabStop = False
        '
        'btn005BRIVIVEL000F030
        '
        Me.btn005BRIVIVEL000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn005BRIVIVEL000F030.Location = New System.Drawing.Point(729, 7)
        Me.btn005BRIVIVEL000F030.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn005BRIVIVEL000F030.Name = "btn005BRIVIVEL000F030"
        Me.btn005BRIVIVEL000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn005BRIVIVEL000F030.TabIndex = 1
        Me.btn005BRIVIVEL000F030.TabStop = False
        Me.btn005BRIVIVEL000F030.Text = "患者削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn005BRIVIVEL000F030.UseVisualStyleBackColor = True
        '
        'btn006BRIVIVEL000F030
        '
        Me.btn006BRIVIVEL000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn006BRIVIVEL000F030.Location = New System.Drawing.Point(820, 7)
        Me.btn006BRIVIVEL000F030.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn006BRIVIVEL000F030.Name = "btn006BRIVIVEL000F030"
        Me.btn006BRIVIVEL000F030.Size = New System.Drawing.Size(85, 40)
        Me.btn006BRIVIVEL000F030.TabIndex = 2
        Me.btn006BRIVIVEL000F030.TabStop = False
        Me.btn006BRIVIVEL000F030.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn006BRIVIVEL000F030.UseVisualStyleBackColor = True
        '
        'grp007BRIVIVEL000F030
        '
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt047BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl045BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl044BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl046BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.btn044BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb043BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl042BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl041BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt021BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt015BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl014BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt019BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt013BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl012BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl040BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl038BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.dte030BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.dte034BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.dte032BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl036BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl039BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl037BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl029BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt028BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt017BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.txt011BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl033BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl031BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl025BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.dte026BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl027BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.cmb023BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl024BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl022BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl016BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl010BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl035BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Controls.Add(Me.lbl008BRIVIVEL000F030)
        Me.grp007BRIVIVEL000F030.Location = New System.Drawing.Point(4, 52)
        Me.grp007BRIVIVEL000F030.Name = "grp007BRIVIVEL000F030"
        Me.grp007BRIVIVEL000F030.Size = New System.Drawing.Size(910, 300)
        Me.grp007BRIVIVEL000F030.TabIndex = 2
        Me.grp007BRIVIVEL000F030.TabStop = False
        '
        'txt047BRIVIVEL000F030
        '
        Me.txt047BRIVIVEL000F030.CanInput = False
        Me.txt047BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt047BRIVIVEL000F030.LinkFuriControl = ""
        Me.txt047BRIVIVEL000F030.Location = New System.Drawing.Point(82, 13)
        Me.txt047BRIVIVEL000F030.MaxLength = 20
        Me.txt047BRIVIVEL000F030.Name = "txt047BRIVIVEL000F030"
        Me.txt047BRIVIVEL000F030.Size = New System.Drawing.Size(87, 22)
        Me.txt047BRIVIVEL000F030.TabIndex = 33
        '
        'lbl045BRIVIVEL000F030
        '
        Me.lbl045BRIVIVEL000F030.AutoEllipsis = True
        Me.lbl045BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045BRIVIVEL000F030.Location = New System.Drawing.Point(442, 273)
        Me.lbl045BRIVIVEL000F030.Name = "lbl045BRIVIVEL000F030"
        Me.lbl045BRIVIVEL000F030.Size = New System.Drawing.Size(72, 21)
        Me.lbl045BRIVIVEL000F030.TabIndex = 0
        Me.lbl045BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl045BRIVIVEL000F030.Visible = False
        '
        'lbl044BRIVIVEL000F030
        '
        Me.lbl044BRIVIVEL000F030.AutoSize = True
        Me.lbl044BRIVIVEL000F030.Location = New System.Drawing.Point(354, 276)
        Me.lbl044BRIVIVEL000F030.Name = "lbl044BRIVIVEL000F030"
        Me.lbl044BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl044BRIVIVEL000F030.TabIndex = 0
        Me.lbl044BRIVIVEL000F030.Text = "最終更新者"
        Me.lbl044BRIVIVEL000F030.Visible = False
        '
        'lbl046BRIVIVEL000F030
        '
        Me.lbl046BRIVIVEL000F030.AutoEllipsis = True
        Me.lbl046BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl046BRIVIVEL000F030.Location = New System.Drawing.Point(517, 273)
        Me.lbl046BRIVIVEL000F030.Name = "lbl046BRIVIVEL000F030"
        Me.lbl046BRIVIVEL000F030.Size = New System.Drawing.Size(136, 21)
        Me.lbl046BRIVIVEL000F030.TabIndex = 0
        Me.lbl046BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl046BRIVIVEL000F030.Visible = False
        '
        'btn044BRIVIVEL000F030
        '
        Me.btn044BRIVIVEL000F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn044BRIVIVEL000F030.Location = New System.Drawing.Point(656, 169)
        Me.btn044BRIVIVEL000F030.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.btn044BRIVIVEL000F030.Name = "btn044BRIVIVEL000F030"
        Me.btn044BRIVIVEL000F030.Size = New System.Drawing.Size(86, 24)
        Me.btn044BRIVIVEL000F030.TabIndex = 0
        Me.btn044BRIVIVEL000F030.TabStop = False
        Me.btn044BRIVIVEL000F030.Text = "科別情報"
        Me.btn044BRIVIVEL000F030.UseVisualStyleBackColor = True
        '
        'cmb043BRIVIVEL000F030
        '
        Me.cmb043BRIVIVEL000F030.ColWidths = New String() {"2", "16"}
        Me.cmb043BRIVIVEL000F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_DEPT
        Me.cmb043BRIVIVEL000F030.DisplayMember = "DEPT_CD"
        Me.cmb043BRIVIVEL000F030.DisplayMemberEx = "DEPT_NM"
        Me.cmb043BRIVIVEL000F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb043BRIVIVEL000F030.DropDownWidth = 157
        Me.cmb043BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb043BRIVIVEL000F030.LinkControl = "lbl042BRIVIVEL000F030"
        Me.cmb043BRIVIVEL000F030.Location = New System.Drawing.Point(744, 144)
        Me.cmb043BRIVIVEL000F030.MaxLength = 2
        Me.cmb043BRIVIVEL000F030.Name = "cmb043BRIVIVEL000F030"
        Me.cmb043BRIVIVEL000F030.Size = New System.Drawing.Size(40, 23)
        Me.cmb043BRIVIVEL000F030.TabIndex = 7
        Me.cmb043BRIVIVEL000F030.ValueMember = "DEPT_CD"
        '
        'lbl042BRIVIVEL000F030
        '
        Me.lbl042BRIVIVEL000F030.AutoEllipsis = True
        Me.lbl042BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042BRIVIVEL000F030.Location = New System.Drawing.Point(744, 170)
        Me.lbl042BRIVIVEL000F030.Name = "lbl042BRIVIVEL000F030"
        Me.lbl042BRIVIVEL000F030.Size = New System.Drawing.Size(114, 20)
        Me.lbl042BRIVIVEL000F030.TabIndex = 0
        Me.lbl042BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041BRIVIVEL000F030
        '
        Me.lbl041BRIVIVEL000F030.Location = New System.Drawing.Point(657, 148)
        Me.lbl041BRIVIVEL000F030.Name = "lbl041BRIVIVEL000F030"
        Me.lbl041BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl041BRIVIVEL000F030.TabIndex = 0
        Me.lbl041BRIVIVEL000F030.Text = "最終受診科"
        Me.lbl041BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt021BRIVIVEL000F030
        '
        Me.txt021BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt021BRIVIVEL000F030.Location = New System.Drawing.Point(628, 64)
        Me.txt021BRIVIVEL000F030.MaxLength = 30
        Me.txt021BRIVIVEL000F030.Name = "txt021BRIVIVEL000F030"
        Me.txt021BRIVIVEL000F030.Size = New System.Drawing.Size(231, 22)
        Me.txt021BRIVIVEL000F030.TabIndex = 12
        '
        'txt015BRIVIVEL000F030
        '
        Me.txt015BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt015BRIVIVEL000F030.LinkFuriControl = "txt021BRIVIVEL000F030"
        Me.txt015BRIVIVEL000F030.Location = New System.Drawing.Point(628, 38)
        Me.txt015BRIVIVEL000F030.MaxLength = 20
        Me.txt015BRIVIVEL000F030.Name = "txt015BRIVIVEL000F030"
        Me.txt015BRIVIVEL000F030.Size = New System.Drawing.Size(231, 22)
        Me.txt015BRIVIVEL000F030.TabIndex = 11
        '
        'lbl014BRIVIVEL000F030
        '
        Me.lbl014BRIVIVEL000F030.Location = New System.Drawing.Point(628, 20)
        Me.lbl014BRIVIVEL000F030.Name = "lbl014BRIVIVEL000F030"
        Me.lbl014BRIVIVEL000F030.Size = New System.Drawing.Size(40, 15)
        Me.lbl014BRIVIVEL000F030.TabIndex = 0
        Me.lbl014BRIVIVEL000F030.Text = "旧２"
        '
        'txt019BRIVIVEL000F030
        '
        Me.txt019BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt019BRIVIVEL000F030.Location = New System.Drawing.Point(394, 64)
        Me.txt019BRIVIVEL000F030.MaxLength = 30
        Me.txt019BRIVIVEL000F030.Name = "txt019BRIVIVEL000F030"
        Me.txt019BRIVIVEL000F030.Size = New System.Drawing.Size(231, 22)
        Me.txt019BRIVIVEL000F030.TabIndex = 10
        '
        'txt013BRIVIVEL000F030
        '
        Me.txt013BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt013BRIVIVEL000F030.LinkFuriControl = "txt019BRIVIVEL000F030"
        Me.txt013BRIVIVEL000F030.Location = New System.Drawing.Point(394, 38)
        Me.txt013BRIVIVEL000F030.MaxLength = 20
        Me.txt013BRIVIVEL000F030.Name = "txt013BRIVIVEL000F030"
        Me.txt013BRIVIVEL000F030.Size = New System.Drawing.Size(231, 22)
        Me.txt013BRIVIVEL000F030.TabIndex = 9
        '
        'lbl012BRIVIVEL000F030
        '
        Me.lbl012BRIVIVEL000F030.Location = New System.Drawing.Point(397, 20)
        Me.lbl012BRIVIVEL000F030.Name = "lbl012BRIVIVEL000F030"
        Me.lbl012BRIVIVEL000F030.Size = New System.Drawing.Size(40, 15)
        Me.lbl012BRIVIVEL000F030.TabIndex = 0
        Me.lbl012BRIVIVEL000F030.Text = "旧１"
        '
        'lbl040BRIVIVEL000F030
        '
        Me.lbl040BRIVIVEL000F030.AutoEllipsis = True
        Me.lbl040BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040BRIVIVEL000F030.Location = New System.Drawing.Point(744, 220)
        Me.lbl040BRIVIVEL000F030.Name = "lbl040BRIVIVEL000F030"
        Me.lbl040BRIVIVEL000F030.Size = New System.Drawing.Size(88, 21)
        Me.lbl040BRIVIVEL000F030.TabIndex = 0
        Me.lbl040BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl038BRIVIVEL000F030
        '
        Me.lbl038BRIVIVEL000F030.AutoEllipsis = True
        Me.lbl038BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038BRIVIVEL000F030.Location = New System.Drawing.Point(744, 246)
        Me.lbl038BRIVIVEL000F030.Name = "lbl038BRIVIVEL000F030"
        Me.lbl038BRIVIVEL000F030.Size = New System.Drawing.Size(88, 21)
        Me.lbl038BRIVIVEL000F030.TabIndex = 0
        Me.lbl038BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte030BRIVIVEL000F030
        '
        Me.dte030BRIVIVEL000F030.DateValue = New Date(CType(0, Long))
        Me.dte030BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte030BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte030BRIVIVEL000F030.Location = New System.Drawing.Point(744, 88)
        Me.dte030BRIVIVEL000F030.Name = "dte030BRIVIVEL000F030"
        Me.dte030BRIVIVEL000F030.Size = New System.Drawing.Size(112, 24)
        Me.dte030BRIVIVEL000F030.TabIndex = 5
        '
        'dte034BRIVIVEL000F030
        '
        Me.dte034BRIVIVEL000F030.DateValue = New Date(CType(0, Long))
        Me.dte034BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte034BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte034BRIVIVEL000F030.Location = New System.Drawing.Point(743, 193)
        Me.dte034BRIVIVEL000F030.Name = "dte034BRIVIVEL000F030"
        Me.dte034BRIVIVEL000F030.Size = New System.Drawing.Size(112, 24)
        Me.dte034BRIVIVEL000F030.TabIndex = 8
        '
        'dte032BRIVIVEL000F030
        '
        Me.dte032BRIVIVEL000F030.DateValue = New Date(CType(0, Long))
        Me.dte032BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte032BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte032BRIVIVEL000F030.Location = New System.Drawing.Point(744, 114)
        Me.dte032BRIVIVEL000F030.Name = "dte032BRIVIVEL000F030"
        Me.dte032BRIVIVEL000F030.Size = New System.Drawing.Size(112, 24)
        Me.dte032BRIVIVEL000F030.TabIndex = 6
        '
        'lbl036BRIVIVEL000F030
        '
        Me.lbl036BRIVIVEL000F030.AutoEllipsis = True
        Me.lbl036BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036BRIVIVEL000F030.Location = New System.Drawing.Point(744, 272)
        Me.lbl036BRIVIVEL000F030.Name = "lbl036BRIVIVEL000F030"
        Me.lbl036BRIVIVEL000F030.Size = New System.Drawing.Size(159, 21)
        Me.lbl036BRIVIVEL000F030.TabIndex = 0
        Me.lbl036BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039BRIVIVEL000F030
        '
        Me.lbl039BRIVIVEL000F030.Location = New System.Drawing.Point(655, 223)
        Me.lbl039BRIVIVEL000F030.Name = "lbl039BRIVIVEL000F030"
        Me.lbl039BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl039BRIVIVEL000F030.TabIndex = 0
        Me.lbl039BRIVIVEL000F030.Text = "新規登録日"
        '
        'lbl037BRIVIVEL000F030
        '
        Me.lbl037BRIVIVEL000F030.Location = New System.Drawing.Point(655, 249)
        Me.lbl037BRIVIVEL000F030.Name = "lbl037BRIVIVEL000F030"
        Me.lbl037BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl037BRIVIVEL000F030.TabIndex = 0
        Me.lbl037BRIVIVEL000F030.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl029BRIVIVEL000F030
        '
        Me.lbl029BRIVIVEL000F030.Location = New System.Drawing.Point(656, 92)
        Me.lbl029BRIVIVEL000F030.Name = "lbl029BRIVIVEL000F030"
        Me.lbl029BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl029BRIVIVEL000F030.TabIndex = 0
        Me.lbl029BRIVIVEL000F030.Text = "初回来院日"
        '
        'txt028BRIVIVEL000F030
        '
        Me.txt028BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt028BRIVIVEL000F030.Location = New System.Drawing.Point(82, 142)
        Me.txt028BRIVIVEL000F030.MaxLength = 100
        Me.txt028BRIVIVEL000F030.Multiline = True
        Me.txt028BRIVIVEL000F030.Name = "txt028BRIVIVEL000F030"
        Me.txt028BRIVIVEL000F030.Size = New System.Drawing.Size(568, 68)
        Me.txt028BRIVIVEL000F030.TabIndex = 4
        '
        'txt017BRIVIVEL000F030
        '
        Me.txt017BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt017BRIVIVEL000F030.Location = New System.Drawing.Point(82, 64)
        Me.txt017BRIVIVEL000F030.MaxLength = 30
        Me.txt017BRIVIVEL000F030.Name = "txt017BRIVIVEL000F030"
        Me.txt017BRIVIVEL000F030.Size = New System.Drawing.Size(309, 22)
        Me.txt017BRIVIVEL000F030.TabIndex = 1
        '
        'txt011BRIVIVEL000F030
        '
        Me.txt011BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt011BRIVIVEL000F030.LinkFuriControl = "txt017BRIVIVEL000F030"
        Me.txt011BRIVIVEL000F030.Location = New System.Drawing.Point(82, 38)
        Me.txt011BRIVIVEL000F030.MaxLength = 20
        Me.txt011BRIVIVEL000F030.Name = "txt011BRIVIVEL000F030"
        Me.txt011BRIVIVEL000F030.Size = New System.Drawing.Size(309, 22)
        Me.txt011BRIVIVEL000F030.TabIndex = 0
        '
        'lbl033BRIVIVEL000F030
        '
        Me.lbl033BRIVIVEL000F030.Location = New System.Drawing.Point(655, 197)
        Me.lbl033BRIVIVEL000F030.Name = "lbl033BRIVIVEL000F030"
        Me.lbl033BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl033BRIVIVEL000F030.TabIndex = 0
        Me.lbl033BRIVIVEL000F030.Text = "最終退院日"
        '
        'lbl031BRIVIVEL000F030
        '
        Me.lbl031BRIVIVEL000F030.Location = New System.Drawing.Point(656, 118)
        Me.lbl031BRIVIVEL000F030.Name = "lbl031BRIVIVEL000F030"
        Me.lbl031BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl031BRIVIVEL000F030.TabIndex = 0
        Me.lbl031BRIVIVEL000F030.Text = "最終来院日"
        '
        'lbl025BRIVIVEL000F030
        '
        Me.lbl025BRIVIVEL000F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl025BRIVIVEL000F030.Location = New System.Drawing.Point(7, 119)
        Me.lbl025BRIVIVEL000F030.Name = "lbl025BRIVIVEL000F030"
        Me.lbl025BRIVIVEL000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl025BRIVIVEL000F030.TabIndex = 0
        Me.lbl025BRIVIVEL000F030.Text = "生年月日"
        '
        'dte026BRIVIVEL000F030
        '
        Me.dte026BRIVIVEL000F030.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dte026BRIVIVEL000F030.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Jpn_Style
        Me.dte026BRIVIVEL000F030.DateValue = New Date(CType(0, Long))
        Me.dte026BRIVIVEL000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte026BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte026BRIVIVEL000F030.Location = New System.Drawing.Point(82, 115)
        Me.dte026BRIVIVEL000F030.Margin = New System.Windows.Forms.Padding(0)
        Me.dte026BRIVIVEL000F030.Name = "dte026BRIVIVEL000F030"
        Me.dte026BRIVIVEL000F030.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dte026BRIVIVEL000F030.Size = New System.Drawing.Size(104, 24)
        Me.dte026BRIVIVEL000F030.TabIndex = 3
        '
        'lbl027BRIVIVEL000F030
        '
        Me.lbl027BRIVIVEL000F030.Location = New System.Drawing.Point(7, 145)
        Me.lbl027BRIVIVEL000F030.Name = "lbl027BRIVIVEL000F030"
        Me.lbl027BRIVIVEL000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl027BRIVIVEL000F030.TabIndex = 0
        Me.lbl027BRIVIVEL000F030.Text = "コメント"
        '
        'cmb023BRIVIVEL000F030
        '
        Me.cmb023BRIVIVEL000F030.ColWidths = New String() {"1", "2"}
        Me.cmb023BRIVIVEL000F030.DisplayMember = "GENDER_CD"
        Me.cmb023BRIVIVEL000F030.DisplayMemberEx = "GENDER_NM"
        Me.cmb023BRIVIVEL000F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023BRIVIVEL000F030.DropDownWidth = 37
        Me.cmb023BRIVIVEL000F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023BRIVIVEL000F030.LinkControl = "lbl024BRIVIVEL000F030"
        Me.cmb023BRIVIVEL000F030.Location = New System.Drawing.Point(82, 89)
        Me.cmb023BRIVIVEL000F030.MaxLength = 1
        Me.cmb023BRIVIVEL000F030.Name = "cmb023BRIVIVEL000F030"
        Me.cmb023BRIVIVEL000F030.Size = New System.Drawing.Size(49, 23)
        Me.cmb023BRIVIVEL000F030.TabIndex = 2
        Me.cmb023BRIVIVEL000F030.ValueMember = "GENDER_CD"
        '
        'lbl024BRIVIVEL000F030
        '
        Me.lbl024BRIVIVEL000F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024BRIVIVEL000F030.Location = New System.Drawing.Point(134, 90)
        Me.lbl024BRIVIVEL000F030.Name = "lbl024BRIVIVEL000F030"
        Me.lbl024BRIVIVEL000F030.Size = New System.Drawing.Size(47, 21)
        Me.lbl024BRIVIVEL000F030.TabIndex = 0
        Me.lbl024BRIVIVEL000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022BRIVIVEL000F030
        '
        Me.lbl022BRIVIVEL000F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl022BRIVIVEL000F030.Location = New System.Drawing.Point(7, 93)
        Me.lbl022BRIVIVEL000F030.Name = "lbl022BRIVIVEL000F030"
        Me.lbl022BRIVIVEL000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl022BRIVIVEL000F030.TabIndex = 0
        Me.lbl022BRIVIVEL000F030.Text = " 性  別"
        '
        'lbl016BRIVIVEL000F030
        '
        Me.lbl016BRIVIVEL000F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl016BRIVIVEL000F030.Location = New System.Drawing.Point(7, 67)
        Me.lbl016BRIVIVEL000F030.Name = "lbl016BRIVIVEL000F030"
        Me.lbl016BRIVIVEL000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl016BRIVIVEL000F030.TabIndex = 0
        Me.lbl016BRIVIVEL000F030.Text = " カ  ナ"
        '
        'lbl010BRIVIVEL000F030
        '
        Me.lbl010BRIVIVEL000F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl010BRIVIVEL000F030.Location = New System.Drawing.Point(7, 41)
        Me.lbl010BRIVIVEL000F030.Name = "lbl010BRIVIVEL000F030"
        Me.lbl010BRIVIVEL000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl010BRIVIVEL000F030.TabIndex = 0
        Me.lbl010BRIVIVEL000F030.Text = " 氏  名"
        '
        'lbl035BRIVIVEL000F030
        '
        Me.lbl035BRIVIVEL000F030.Location = New System.Drawing.Point(655, 275)
        Me.lbl035BRIVIVEL000F030.Name = "lbl035BRIVIVEL000F030"
        Me.lbl035BRIVIVEL000F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl035BRIVIVEL000F030.TabIndex = 0
        Me.lbl035BRIVIVEL000F030.Text = "最終更新日"
        '
        'lbl008BRIVIVEL000F030
        '
        Me.lbl008BRIVIVEL000F030.Location = New System.Drawing.Point(7, 15)
        Me.lbl008BRIVIVEL000F030.Name = "lbl008BRIVIVEL000F030"
        Me.lbl008BRIVIVEL000F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl008BRIVIVEL000F030.TabIndex = 0
        Me.lbl008BRIVIVEL000F030.Text = "患者番号"
        '
        'BRIVIVEL000F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(914, 377)
        Me.Controls.Add(Me.pnl001BRIVIVEL000F030)
        Me.Controls.Add(Me.grp007BRIVIVEL000F030)
        Me.Name = "BRIVIVEL000F030"
        Me.Text = "患者基本情報"
        Me.Controls.SetChildIndex(Me.grp007BRIVIVEL000F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F030, 0)
        Me.pnl001BRIVIVEL000F030.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F030.PerformLayout()
        CType(Me.pct003BRIVIVEL000F030, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp007BRIVIVEL000F030.ResumeLayout(False)
        Me.grp007BRIVIVEL000F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pct003BRIVIVEL000F030 As System.Windows.Forms.PictureBox
    Public WithEvents lbl002BRIVIVEL000F030 As System.Windows.Forms.Label
    Public WithEvents pnl001BRIVIVEL000F030 As System.Windows.Forms.Panel
    Protected WithEvents btn006BRIVIVEL000F030 As System.Windows.Forms.Button
    Protected WithEvents btn005BRIVIVEL000F030 As System.Windows.Forms.Button
    Protected WithEvents grp007BRIVIVEL000F030 As System.Windows.Forms.GroupBox
    Protected WithEvents txt021BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents txt015BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents lbl014BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents txt019BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents txt013BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents lbl012BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl040BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl038BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents dte030BRIVIVEL000F030 As TELREMEX.BT_Date
    Protected WithEvents dte034BRIVIVEL000F030 As TELREMEX.BT_Date
    Protected WithEvents dte032BRIVIVEL000F030 As TELREMEX.BT_Date
    Protected WithEvents lbl036BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl039BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl037BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl029BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents txt028BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents txt017BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents txt011BRIVIVEL000F030 As TELREMEX.BT_TextBox
    Protected WithEvents lbl033BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl031BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl025BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents dte026BRIVIVEL000F030 As TELREMEX.BT_Date
    Protected WithEvents lbl027BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents cmb023BRIVIVEL000F030 As TELREMEX.BT_MultiComboBox
    Protected WithEvents lbl024BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl022BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl016BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl010BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl035BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl008BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents btn004BRIVIVEL000F030 As System.Windows.Forms.Button
    Public WithEvents lbl042BRIVIVEL000F030 As System.Windows.Forms.Label
    Public WithEvents lbl041BRIVIVEL000F030 As System.Windows.Forms.Label
    Public WithEvents btn044BRIVIVEL000F030 As System.Windows.Forms.Button
    Public WithEvents cmb043BRIVIVEL000F030 As TELREMEX.BT_MultiComboBox
    Protected WithEvents lbl045BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl044BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents lbl046BRIVIVEL000F030 As System.Windows.Forms.Label
    Protected WithEvents txt047BRIVIVEL000F030 As TELREMEX.BT_TextBox
End Class
