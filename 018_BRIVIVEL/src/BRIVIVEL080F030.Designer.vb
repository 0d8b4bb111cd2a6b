<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL080F030
    Inherits BRIVIVEL.BRIVIVEL000F010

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
        Me.btn001BRIVIVEL080F030 = New System.Windows.Forms.Button()
        Me.lbl041BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.cmb040BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.btn039BRIVIVEL080F030 = New TELREMEX.BT_Button()
        Me.dte038BRIVIVEL080F030 = New TELREMEX.BT_Date()
        Me.lbl037BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.grp002BRIVIVEL080F030 = New System.Windows.Forms.GroupBox()
        Me.btn018BRIVIVEL080F030 = New TELREMEX.BT_Button()
        Me.lbl008BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.dte015BRIVIVEL080F030 = New TELREMEX.BT_Date()
        Me.btn033BRIVIVEL080F030 = New TELREMEX.BT_Button()
        Me.dte017BRIVIVEL080F030 = New TELREMEX.BT_Date()
        Me.lbl035BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.cmb034BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.cmb009BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl011BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.cmb012BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl010BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.btn019BRIVIVEL080F030 = New TELREMEX.BT_Button()
        Me.cmb023BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl024BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.cmb020BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.txt021BRIVIVEL080F030 = New TELREMEX.BT_TextBox()
        Me.cmb029BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl030BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.btn025BRIVIVEL080F030 = New TELREMEX.BT_Button()
        Me.cmb026BRIVIVEL080F030 = New TELREMEX.BT_MultiComboBox()
        Me.lbl031BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.txt027BRIVIVEL080F030 = New TELREMEX.BT_TextBox()
        Me.txt032BRIVIVEL080F030 = New TELREMEX.BT_TextBox()
        Me.lbl014BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl016BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl003BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl005BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl004BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl007BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl006BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl028BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.lbl022BRIVIVEL080F030 = New System.Windows.Forms.Label()
        Me.pnl036BRIVIVEL080F030 = New System.Windows.Forms.Panel()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp002BRIVIVEL080F030.SuspendLayout()
        Me.pnl036BRIVIVEL080F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(1045, 7)
        Me.btn005BRIVIVEL000F010.TabIndex = 3
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(954, 7)
        Me.btn004BRIVIVEL000F010.TabIndex = 2
        Me.btn004BRIVIVEL000F010.Text = "貸出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "貸 出 処 理"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(1137, 55)
        '
        'btn001BRIVIVEL080F030
        '
        Me.btn001BRIVIVEL080F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL080F030.Location = New System.Drawing.Point(1106, 35)
        Me.btn001BRIVIVEL080F030.Name = "btn001BRIVIVEL080F030"
        Me.btn001BRIVIVEL080F030.Size = New System.Drawing.Size(23, 23)
        Me.btn001BRIVIVEL080F030.TabIndex = 1
        Me.btn001BRIVIVEL080F030.TabStop = False
        Me.btn001BRIVIVEL080F030.Text = "貸出中" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&K)"
        Me.btn001BRIVIVEL080F030.UseVisualStyleBackColor = True
        '
        'lbl041BRIVIVEL080F030
        '
        Me.lbl041BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl041BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041BRIVIVEL080F030.Location = New System.Drawing.Point(495, 4)
        Me.lbl041BRIVIVEL080F030.Name = "lbl041BRIVIVEL080F030"
        Me.lbl041BRIVIVEL080F030.Size = New System.Drawing.Size(135, 20)
        Me.lbl041BRIVIVEL080F030.TabIndex = 4
        Me.lbl041BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb040BRIVIVEL080F030
        '
        Me.cmb040BRIVIVEL080F030.ColWidths = New String() {"8", "40"}
        Me.cmb040BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb040BRIVIVEL080F030.DisplayMember = "STAFF_CD"
        Me.cmb040BRIVIVEL080F030.DisplayMemberEx = "STAFF_NM"
        Me.cmb040BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb040BRIVIVEL080F030.DropDownWidth = 312
        Me.cmb040BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb040BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb040BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb040BRIVIVEL080F030.IntegralHeight = False
        Me.cmb040BRIVIVEL080F030.LinkControl = "lbl041BRIVIVEL080F030"
        Me.cmb040BRIVIVEL080F030.Location = New System.Drawing.Point(400, 3)
        Me.cmb040BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb040BRIVIVEL080F030.MaxLength = 8
        Me.cmb040BRIVIVEL080F030.Name = "cmb040BRIVIVEL080F030"
        Me.cmb040BRIVIVEL080F030.Size = New System.Drawing.Size(92, 23)
        Me.cmb040BRIVIVEL080F030.StaffCombo = True
        Me.cmb040BRIVIVEL080F030.TabIndex = 3
        Me.cmb040BRIVIVEL080F030.ValueMember = "STAFF_CD"
        '
        'btn039BRIVIVEL080F030
        '
        Me.btn039BRIVIVEL080F030.ButtonText = "返却取扱者"
        Me.btn039BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn039BRIVIVEL080F030.Location = New System.Drawing.Point(301, 3)
        Me.btn039BRIVIVEL080F030.Name = "btn039BRIVIVEL080F030"
        Me.btn039BRIVIVEL080F030.Size = New System.Drawing.Size(98, 23)
        Me.btn039BRIVIVEL080F030.TabIndex = 2
        Me.btn039BRIVIVEL080F030.TabStop = False
        '
        'dte038BRIVIVEL080F030
        '
        Me.dte038BRIVIVEL080F030.DateValue = New Date(CType(0, Long))
        Me.dte038BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte038BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte038BRIVIVEL080F030.Location = New System.Drawing.Point(99, 3)
        Me.dte038BRIVIVEL080F030.Name = "dte038BRIVIVEL080F030"
        Me.dte038BRIVIVEL080F030.Size = New System.Drawing.Size(111, 24)
        Me.dte038BRIVIVEL080F030.TabIndex = 1
        '
        'lbl037BRIVIVEL080F030
        '
        Me.lbl037BRIVIVEL080F030.ForeColor = System.Drawing.Color.Blue
        Me.lbl037BRIVIVEL080F030.Location = New System.Drawing.Point(4, 7)
        Me.lbl037BRIVIVEL080F030.Name = "lbl037BRIVIVEL080F030"
        Me.lbl037BRIVIVEL080F030.Size = New System.Drawing.Size(92, 15)
        Me.lbl037BRIVIVEL080F030.TabIndex = 0
        Me.lbl037BRIVIVEL080F030.Text = "  返却日"
        '
        'grp002BRIVIVEL080F030
        '
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.btn018BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl008BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.btn001BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.dte015BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.btn033BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.dte017BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl035BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb034BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb009BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl011BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb012BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl010BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.btn019BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb023BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl024BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl013BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb020BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.txt021BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb029BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl030BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.btn025BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.cmb026BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl031BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.txt027BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.txt032BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl014BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl016BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl003BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl005BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl004BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl007BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl006BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl028BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Controls.Add(Me.lbl022BRIVIVEL080F030)
        Me.grp002BRIVIVEL080F030.Location = New System.Drawing.Point(2, 50)
        Me.grp002BRIVIVEL080F030.Name = "grp002BRIVIVEL080F030"
        Me.grp002BRIVIVEL080F030.Size = New System.Drawing.Size(1134, 140)
        Me.grp002BRIVIVEL080F030.TabIndex = 1
        Me.grp002BRIVIVEL080F030.TabStop = False
        '
        'btn018BRIVIVEL080F030
        '
        Me.btn018BRIVIVEL080F030.ButtonText = "主治医に貸出"
        Me.btn018BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn018BRIVIVEL080F030.Location = New System.Drawing.Point(593, 11)
        Me.btn018BRIVIVEL080F030.Name = "btn018BRIVIVEL080F030"
        Me.btn018BRIVIVEL080F030.Size = New System.Drawing.Size(117, 23)
        Me.btn018BRIVIVEL080F030.TabIndex = 15
        Me.btn018BRIVIVEL080F030.TabStop = False
        '
        'lbl008BRIVIVEL080F030
        '
        Me.lbl008BRIVIVEL080F030.Location = New System.Drawing.Point(4, 40)
        Me.lbl008BRIVIVEL080F030.Name = "lbl008BRIVIVEL080F030"
        Me.lbl008BRIVIVEL080F030.Size = New System.Drawing.Size(92, 15)
        Me.lbl008BRIVIVEL080F030.TabIndex = 5
        Me.lbl008BRIVIVEL080F030.Text = "  目  的"
        '
        'dte015BRIVIVEL080F030
        '
        Me.dte015BRIVIVEL080F030.DateValue = New Date(CType(0, Long))
        Me.dte015BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte015BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte015BRIVIVEL080F030.Location = New System.Drawing.Point(400, 36)
        Me.dte015BRIVIVEL080F030.Name = "dte015BRIVIVEL080F030"
        Me.dte015BRIVIVEL080F030.Size = New System.Drawing.Size(111, 24)
        Me.dte015BRIVIVEL080F030.TabIndex = 12
        '
        'btn033BRIVIVEL080F030
        '
        Me.btn033BRIVIVEL080F030.ButtonText = "貸出取扱者"
        Me.btn033BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn033BRIVIVEL080F030.Location = New System.Drawing.Point(3, 113)
        Me.btn033BRIVIVEL080F030.Name = "btn033BRIVIVEL080F030"
        Me.btn033BRIVIVEL080F030.Size = New System.Drawing.Size(95, 23)
        Me.btn033BRIVIVEL080F030.TabIndex = 30
        Me.btn033BRIVIVEL080F030.TabStop = False
        '
        'dte017BRIVIVEL080F030
        '
        Me.dte017BRIVIVEL080F030.DateValue = New Date(CType(0, Long))
        Me.dte017BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte017BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte017BRIVIVEL080F030.Location = New System.Drawing.Point(400, 61)
        Me.dte017BRIVIVEL080F030.Name = "dte017BRIVIVEL080F030"
        Me.dte017BRIVIVEL080F030.Size = New System.Drawing.Size(111, 24)
        Me.dte017BRIVIVEL080F030.TabIndex = 14
        '
        'lbl035BRIVIVEL080F030
        '
        Me.lbl035BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl035BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035BRIVIVEL080F030.Location = New System.Drawing.Point(194, 114)
        Me.lbl035BRIVIVEL080F030.Name = "lbl035BRIVIVEL080F030"
        Me.lbl035BRIVIVEL080F030.Size = New System.Drawing.Size(135, 20)
        Me.lbl035BRIVIVEL080F030.TabIndex = 32
        Me.lbl035BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb034BRIVIVEL080F030
        '
        Me.cmb034BRIVIVEL080F030.ColWidths = New String() {"8", "40"}
        Me.cmb034BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb034BRIVIVEL080F030.DisplayMember = "STAFF_CD"
        Me.cmb034BRIVIVEL080F030.DisplayMemberEx = "STAFF_NM"
        Me.cmb034BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb034BRIVIVEL080F030.DropDownWidth = 389
        Me.cmb034BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb034BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb034BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb034BRIVIVEL080F030.IntegralHeight = False
        Me.cmb034BRIVIVEL080F030.LinkControl = "lbl035BRIVIVEL080F030"
        Me.cmb034BRIVIVEL080F030.Location = New System.Drawing.Point(99, 113)
        Me.cmb034BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb034BRIVIVEL080F030.MaxLength = 8
        Me.cmb034BRIVIVEL080F030.Name = "cmb034BRIVIVEL080F030"
        Me.cmb034BRIVIVEL080F030.Size = New System.Drawing.Size(92, 23)
        Me.cmb034BRIVIVEL080F030.StaffCombo = True
        Me.cmb034BRIVIVEL080F030.TabIndex = 31
        Me.cmb034BRIVIVEL080F030.ValueMember = "STAFF_CD"
        '
        'cmb009BRIVIVEL080F030
        '
        Me.cmb009BRIVIVEL080F030.ColWidths = New String() {"2", "20"}
        Me.cmb009BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDAIM
        Me.cmb009BRIVIVEL080F030.DisplayMember = "LENDAIM_CD"
        Me.cmb009BRIVIVEL080F030.DisplayMemberEx = "LENDAIM_NM"
        Me.cmb009BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb009BRIVIVEL080F030.DropDownWidth = 188
        Me.cmb009BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb009BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb009BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb009BRIVIVEL080F030.IntegralHeight = False
        Me.cmb009BRIVIVEL080F030.LinkControl = "lbl010BRIVIVEL080F030"
        Me.cmb009BRIVIVEL080F030.Location = New System.Drawing.Point(99, 36)
        Me.cmb009BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb009BRIVIVEL080F030.MaxLength = 2
        Me.cmb009BRIVIVEL080F030.Name = "cmb009BRIVIVEL080F030"
        Me.cmb009BRIVIVEL080F030.Size = New System.Drawing.Size(55, 23)
        Me.cmb009BRIVIVEL080F030.TabIndex = 6
        Me.cmb009BRIVIVEL080F030.ValueMember = "LENDAIM_CD"
        '
        'lbl011BRIVIVEL080F030
        '
        Me.lbl011BRIVIVEL080F030.Location = New System.Drawing.Point(4, 65)
        Me.lbl011BRIVIVEL080F030.Name = "lbl011BRIVIVEL080F030"
        Me.lbl011BRIVIVEL080F030.Size = New System.Drawing.Size(92, 15)
        Me.lbl011BRIVIVEL080F030.TabIndex = 8
        Me.lbl011BRIVIVEL080F030.Text = "  場  所"
        '
        'cmb012BRIVIVEL080F030
        '
        Me.cmb012BRIVIVEL080F030.ColWidths = New String() {"3", "20"}
        Me.cmb012BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_LCT
        Me.cmb012BRIVIVEL080F030.DisplayMember = "LCT_CD"
        Me.cmb012BRIVIVEL080F030.DisplayMemberEx = "LCT_NM"
        Me.cmb012BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb012BRIVIVEL080F030.DropDownWidth = 196
        Me.cmb012BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb012BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb012BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb012BRIVIVEL080F030.IntegralHeight = False
        Me.cmb012BRIVIVEL080F030.LinkControl = "lbl013BRIVIVEL080F030"
        Me.cmb012BRIVIVEL080F030.Location = New System.Drawing.Point(99, 62)
        Me.cmb012BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb012BRIVIVEL080F030.MaxLength = 3
        Me.cmb012BRIVIVEL080F030.Name = "cmb012BRIVIVEL080F030"
        Me.cmb012BRIVIVEL080F030.Size = New System.Drawing.Size(55, 23)
        Me.cmb012BRIVIVEL080F030.TabIndex = 9
        Me.cmb012BRIVIVEL080F030.ValueMember = "LCT_CD"
        '
        'lbl010BRIVIVEL080F030
        '
        Me.lbl010BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl010BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010BRIVIVEL080F030.Location = New System.Drawing.Point(157, 37)
        Me.lbl010BRIVIVEL080F030.Name = "lbl010BRIVIVEL080F030"
        Me.lbl010BRIVIVEL080F030.Size = New System.Drawing.Size(136, 20)
        Me.lbl010BRIVIVEL080F030.TabIndex = 7
        Me.lbl010BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn019BRIVIVEL080F030
        '
        Me.btn019BRIVIVEL080F030.ButtonText = "借用者"
        Me.btn019BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn019BRIVIVEL080F030.Location = New System.Drawing.Point(526, 37)
        Me.btn019BRIVIVEL080F030.Name = "btn019BRIVIVEL080F030"
        Me.btn019BRIVIVEL080F030.Size = New System.Drawing.Size(67, 23)
        Me.btn019BRIVIVEL080F030.TabIndex = 16
        Me.btn019BRIVIVEL080F030.TabStop = False
        '
        'cmb023BRIVIVEL080F030
        '
        Me.cmb023BRIVIVEL080F030.ColWidths = New String() {"3", "20"}
        Me.cmb023BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFFDIV
        Me.cmb023BRIVIVEL080F030.DisplayMember = "STAFFDIV_CD"
        Me.cmb023BRIVIVEL080F030.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb023BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023BRIVIVEL080F030.DropDownWidth = 196
        Me.cmb023BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb023BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023BRIVIVEL080F030.IntegralHeight = False
        Me.cmb023BRIVIVEL080F030.LinkControl = "lbl024BRIVIVEL080F030"
        Me.cmb023BRIVIVEL080F030.Location = New System.Drawing.Point(910, 36)
        Me.cmb023BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb023BRIVIVEL080F030.MaxLength = 3
        Me.cmb023BRIVIVEL080F030.Name = "cmb023BRIVIVEL080F030"
        Me.cmb023BRIVIVEL080F030.Size = New System.Drawing.Size(55, 23)
        Me.cmb023BRIVIVEL080F030.TabIndex = 20
        Me.cmb023BRIVIVEL080F030.ValueMember = "STAFFDIV_CD"
        '
        'lbl024BRIVIVEL080F030
        '
        Me.lbl024BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl024BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024BRIVIVEL080F030.Location = New System.Drawing.Point(968, 37)
        Me.lbl024BRIVIVEL080F030.Name = "lbl024BRIVIVEL080F030"
        Me.lbl024BRIVIVEL080F030.Size = New System.Drawing.Size(136, 20)
        Me.lbl024BRIVIVEL080F030.TabIndex = 21
        Me.lbl024BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013BRIVIVEL080F030
        '
        Me.lbl013BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl013BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013BRIVIVEL080F030.Location = New System.Drawing.Point(157, 63)
        Me.lbl013BRIVIVEL080F030.Name = "lbl013BRIVIVEL080F030"
        Me.lbl013BRIVIVEL080F030.Size = New System.Drawing.Size(136, 20)
        Me.lbl013BRIVIVEL080F030.TabIndex = 10
        Me.lbl013BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb020BRIVIVEL080F030
        '
        Me.cmb020BRIVIVEL080F030.ColWidths = New String() {"8", "40"}
        Me.cmb020BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb020BRIVIVEL080F030.DisplayMember = "STAFF_CD"
        Me.cmb020BRIVIVEL080F030.DisplayMemberEx = "STAFF_NM"
        Me.cmb020BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020BRIVIVEL080F030.DropDownWidth = 389
        Me.cmb020BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb020BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb020BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020BRIVIVEL080F030.IntegralHeight = False
        Me.cmb020BRIVIVEL080F030.LinkControl = "txt021BRIVIVEL080F030"
        Me.cmb020BRIVIVEL080F030.LinkControlClearFlg = False
        Me.cmb020BRIVIVEL080F030.Location = New System.Drawing.Point(594, 37)
        Me.cmb020BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb020BRIVIVEL080F030.MaxLength = 8
        Me.cmb020BRIVIVEL080F030.Name = "cmb020BRIVIVEL080F030"
        Me.cmb020BRIVIVEL080F030.Size = New System.Drawing.Size(92, 23)
        Me.cmb020BRIVIVEL080F030.StaffCombo = True
        Me.cmb020BRIVIVEL080F030.TabIndex = 17
        Me.cmb020BRIVIVEL080F030.ValueMember = "STAFF_CD"
        '
        'txt021BRIVIVEL080F030
        '
        Me.txt021BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt021BRIVIVEL080F030.Location = New System.Drawing.Point(688, 37)
        Me.txt021BRIVIVEL080F030.MaxLength = 30
        Me.txt021BRIVIVEL080F030.Name = "txt021BRIVIVEL080F030"
        Me.txt021BRIVIVEL080F030.Size = New System.Drawing.Size(165, 22)
        Me.txt021BRIVIVEL080F030.TabIndex = 18
        '
        'cmb029BRIVIVEL080F030
        '
        Me.cmb029BRIVIVEL080F030.ColWidths = New String() {"3", "20"}
        Me.cmb029BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFFDIV
        Me.cmb029BRIVIVEL080F030.DisplayMember = "STAFFDIV_CD"
        Me.cmb029BRIVIVEL080F030.DisplayMemberEx = "STAFFDIV_NM"
        Me.cmb029BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029BRIVIVEL080F030.DropDownWidth = 196
        Me.cmb029BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb029BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb029BRIVIVEL080F030.IntegralHeight = False
        Me.cmb029BRIVIVEL080F030.LinkControl = "lbl030BRIVIVEL080F030"
        Me.cmb029BRIVIVEL080F030.Location = New System.Drawing.Point(910, 61)
        Me.cmb029BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb029BRIVIVEL080F030.MaxLength = 3
        Me.cmb029BRIVIVEL080F030.Name = "cmb029BRIVIVEL080F030"
        Me.cmb029BRIVIVEL080F030.Size = New System.Drawing.Size(55, 23)
        Me.cmb029BRIVIVEL080F030.TabIndex = 26
        Me.cmb029BRIVIVEL080F030.ValueMember = "STAFFDIV_CD"
        '
        'lbl030BRIVIVEL080F030
        '
        Me.lbl030BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl030BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030BRIVIVEL080F030.Location = New System.Drawing.Point(968, 62)
        Me.lbl030BRIVIVEL080F030.Name = "lbl030BRIVIVEL080F030"
        Me.lbl030BRIVIVEL080F030.Size = New System.Drawing.Size(136, 20)
        Me.lbl030BRIVIVEL080F030.TabIndex = 27
        Me.lbl030BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn025BRIVIVEL080F030
        '
        Me.btn025BRIVIVEL080F030.ButtonText = "帯出者"
        Me.btn025BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn025BRIVIVEL080F030.Location = New System.Drawing.Point(526, 62)
        Me.btn025BRIVIVEL080F030.Name = "btn025BRIVIVEL080F030"
        Me.btn025BRIVIVEL080F030.Size = New System.Drawing.Size(67, 23)
        Me.btn025BRIVIVEL080F030.TabIndex = 22
        Me.btn025BRIVIVEL080F030.TabStop = False
        '
        'cmb026BRIVIVEL080F030
        '
        Me.cmb026BRIVIVEL080F030.ColWidths = New String() {"8", "40"}
        Me.cmb026BRIVIVEL080F030.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb026BRIVIVEL080F030.DisplayMember = "STAFF_CD"
        Me.cmb026BRIVIVEL080F030.DisplayMemberEx = "STAFF_NM"
        Me.cmb026BRIVIVEL080F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb026BRIVIVEL080F030.DropDownWidth = 389
        Me.cmb026BRIVIVEL080F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb026BRIVIVEL080F030.FormattingEnabled = True
        Me.cmb026BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb026BRIVIVEL080F030.IntegralHeight = False
        Me.cmb026BRIVIVEL080F030.LinkControl = "txt027BRIVIVEL080F030"
        Me.cmb026BRIVIVEL080F030.LinkControlClearFlg = False
        Me.cmb026BRIVIVEL080F030.Location = New System.Drawing.Point(594, 62)
        Me.cmb026BRIVIVEL080F030.MaxDropDownItems = 10
        Me.cmb026BRIVIVEL080F030.MaxLength = 8
        Me.cmb026BRIVIVEL080F030.Name = "cmb026BRIVIVEL080F030"
        Me.cmb026BRIVIVEL080F030.Size = New System.Drawing.Size(92, 23)
        Me.cmb026BRIVIVEL080F030.StaffCombo = True
        Me.cmb026BRIVIVEL080F030.TabIndex = 23
        Me.cmb026BRIVIVEL080F030.ValueMember = "STAFF_CD"
        '
        'lbl031BRIVIVEL080F030
        '
        Me.lbl031BRIVIVEL080F030.Location = New System.Drawing.Point(4, 91)
        Me.lbl031BRIVIVEL080F030.Name = "lbl031BRIVIVEL080F030"
        Me.lbl031BRIVIVEL080F030.Size = New System.Drawing.Size(92, 15)
        Me.lbl031BRIVIVEL080F030.TabIndex = 28
        Me.lbl031BRIVIVEL080F030.Text = " コメント"
        '
        'txt027BRIVIVEL080F030
        '
        Me.txt027BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt027BRIVIVEL080F030.Location = New System.Drawing.Point(688, 62)
        Me.txt027BRIVIVEL080F030.MaxLength = 30
        Me.txt027BRIVIVEL080F030.Name = "txt027BRIVIVEL080F030"
        Me.txt027BRIVIVEL080F030.Size = New System.Drawing.Size(165, 22)
        Me.txt027BRIVIVEL080F030.TabIndex = 24
        '
        'txt032BRIVIVEL080F030
        '
        Me.txt032BRIVIVEL080F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt032BRIVIVEL080F030.Location = New System.Drawing.Point(99, 88)
        Me.txt032BRIVIVEL080F030.MaxLength = 100
        Me.txt032BRIVIVEL080F030.Name = "txt032BRIVIVEL080F030"
        Me.txt032BRIVIVEL080F030.Size = New System.Drawing.Size(1027, 22)
        Me.txt032BRIVIVEL080F030.TabIndex = 29
        '
        'lbl014BRIVIVEL080F030
        '
        Me.lbl014BRIVIVEL080F030.ForeColor = System.Drawing.Color.Black
        Me.lbl014BRIVIVEL080F030.Location = New System.Drawing.Point(306, 40)
        Me.lbl014BRIVIVEL080F030.Name = "lbl014BRIVIVEL080F030"
        Me.lbl014BRIVIVEL080F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl014BRIVIVEL080F030.TabIndex = 11
        Me.lbl014BRIVIVEL080F030.Text = "  貸出日"
        '
        'lbl016BRIVIVEL080F030
        '
        Me.lbl016BRIVIVEL080F030.Location = New System.Drawing.Point(306, 65)
        Me.lbl016BRIVIVEL080F030.Name = "lbl016BRIVIVEL080F030"
        Me.lbl016BRIVIVEL080F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl016BRIVIVEL080F030.TabIndex = 13
        Me.lbl016BRIVIVEL080F030.Text = "返却予定日"
        '
        'lbl003BRIVIVEL080F030
        '
        Me.lbl003BRIVIVEL080F030.Location = New System.Drawing.Point(4, 15)
        Me.lbl003BRIVIVEL080F030.Name = "lbl003BRIVIVEL080F030"
        Me.lbl003BRIVIVEL080F030.Size = New System.Drawing.Size(92, 15)
        Me.lbl003BRIVIVEL080F030.TabIndex = 0
        Me.lbl003BRIVIVEL080F030.Text = "  貸出物"
        '
        'lbl005BRIVIVEL080F030
        '
        Me.lbl005BRIVIVEL080F030.AutoEllipsis = True
        Me.lbl005BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005BRIVIVEL080F030.Location = New System.Drawing.Point(157, 12)
        Me.lbl005BRIVIVEL080F030.Name = "lbl005BRIVIVEL080F030"
        Me.lbl005BRIVIVEL080F030.Size = New System.Drawing.Size(135, 20)
        Me.lbl005BRIVIVEL080F030.TabIndex = 2
        Me.lbl005BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004BRIVIVEL080F030
        '
        Me.lbl004BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004BRIVIVEL080F030.Location = New System.Drawing.Point(99, 12)
        Me.lbl004BRIVIVEL080F030.Name = "lbl004BRIVIVEL080F030"
        Me.lbl004BRIVIVEL080F030.Size = New System.Drawing.Size(54, 20)
        Me.lbl004BRIVIVEL080F030.TabIndex = 1
        Me.lbl004BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007BRIVIVEL080F030
        '
        Me.lbl007BRIVIVEL080F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL080F030.Location = New System.Drawing.Point(401, 12)
        Me.lbl007BRIVIVEL080F030.Name = "lbl007BRIVIVEL080F030"
        Me.lbl007BRIVIVEL080F030.Size = New System.Drawing.Size(90, 20)
        Me.lbl007BRIVIVEL080F030.TabIndex = 4
        Me.lbl007BRIVIVEL080F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006BRIVIVEL080F030
        '
        Me.lbl006BRIVIVEL080F030.Location = New System.Drawing.Point(306, 15)
        Me.lbl006BRIVIVEL080F030.Name = "lbl006BRIVIVEL080F030"
        Me.lbl006BRIVIVEL080F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl006BRIVIVEL080F030.TabIndex = 3
        Me.lbl006BRIVIVEL080F030.Text = " 伝票番号"
        '
        'lbl028BRIVIVEL080F030
        '
        Me.lbl028BRIVIVEL080F030.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl028BRIVIVEL080F030.Location = New System.Drawing.Point(869, 65)
        Me.lbl028BRIVIVEL080F030.Name = "lbl028BRIVIVEL080F030"
        Me.lbl028BRIVIVEL080F030.Size = New System.Drawing.Size(39, 15)
        Me.lbl028BRIVIVEL080F030.TabIndex = 25
        Me.lbl028BRIVIVEL080F030.Text = "部門"
        '
        'lbl022BRIVIVEL080F030
        '
        Me.lbl022BRIVIVEL080F030.ForeColor = System.Drawing.Color.Black
        Me.lbl022BRIVIVEL080F030.Location = New System.Drawing.Point(869, 40)
        Me.lbl022BRIVIVEL080F030.Name = "lbl022BRIVIVEL080F030"
        Me.lbl022BRIVIVEL080F030.Size = New System.Drawing.Size(39, 15)
        Me.lbl022BRIVIVEL080F030.TabIndex = 19
        Me.lbl022BRIVIVEL080F030.Text = "部門"
        '
        'pnl036BRIVIVEL080F030
        '
        Me.pnl036BRIVIVEL080F030.Controls.Add(Me.btn039BRIVIVEL080F030)
        Me.pnl036BRIVIVEL080F030.Controls.Add(Me.lbl037BRIVIVEL080F030)
        Me.pnl036BRIVIVEL080F030.Controls.Add(Me.lbl041BRIVIVEL080F030)
        Me.pnl036BRIVIVEL080F030.Controls.Add(Me.dte038BRIVIVEL080F030)
        Me.pnl036BRIVIVEL080F030.Controls.Add(Me.cmb040BRIVIVEL080F030)
        Me.pnl036BRIVIVEL080F030.Location = New System.Drawing.Point(2, 191)
        Me.pnl036BRIVIVEL080F030.Name = "pnl036BRIVIVEL080F030"
        Me.pnl036BRIVIVEL080F030.Size = New System.Drawing.Size(655, 29)
        Me.pnl036BRIVIVEL080F030.TabIndex = 2
        '
        'BRIVIVEL080F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1137, 246)
        Me.Controls.Add(Me.pnl036BRIVIVEL080F030)
        Me.Controls.Add(Me.grp002BRIVIVEL080F030)
        Me.Name = "BRIVIVEL080F030"
        Me.Text = "貸出処理"
        Me.Title = "貸 出 処 理"
        Me.Controls.SetChildIndex(Me.grp002BRIVIVEL080F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl036BRIVIVEL080F030, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp002BRIVIVEL080F030.ResumeLayout(False)
        Me.grp002BRIVIVEL080F030.PerformLayout()
        Me.pnl036BRIVIVEL080F030.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001BRIVIVEL080F030 As System.Windows.Forms.Button
    Friend WithEvents lbl041BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents cmb040BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn039BRIVIVEL080F030 As TELREMEX.BT_Button
    Friend WithEvents dte038BRIVIVEL080F030 As TELREMEX.BT_Date
    Friend WithEvents lbl037BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents grp002BRIVIVEL080F030 As System.Windows.Forms.GroupBox
    Friend WithEvents btn018BRIVIVEL080F030 As TELREMEX.BT_Button
    Friend WithEvents lbl008BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents dte015BRIVIVEL080F030 As TELREMEX.BT_Date
    Friend WithEvents btn033BRIVIVEL080F030 As TELREMEX.BT_Button
    Friend WithEvents dte017BRIVIVEL080F030 As TELREMEX.BT_Date
    Friend WithEvents lbl035BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents cmb034BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb009BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl011BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents cmb012BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl010BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents btn019BRIVIVEL080F030 As TELREMEX.BT_Button
    Friend WithEvents cmb023BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl024BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents cmb020BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents txt021BRIVIVEL080F030 As TELREMEX.BT_TextBox
    Friend WithEvents cmb029BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl030BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents btn025BRIVIVEL080F030 As TELREMEX.BT_Button
    Friend WithEvents cmb026BRIVIVEL080F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl031BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents txt027BRIVIVEL080F030 As TELREMEX.BT_TextBox
    Friend WithEvents txt032BRIVIVEL080F030 As TELREMEX.BT_TextBox
    Friend WithEvents lbl014BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl016BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl003BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl005BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl004BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl007BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl006BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl028BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents lbl022BRIVIVEL080F030 As System.Windows.Forms.Label
    Friend WithEvents pnl036BRIVIVEL080F030 As System.Windows.Forms.Panel
End Class
