<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL080F020
    Inherits BRIVIVEL000F010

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
        Me.cmb011BRIVIVEL080F020 = New TELREMEX.BT_MultiComboBox()
        Me.lbl012BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.cmb014BRIVIVEL080F020 = New TELREMEX.BT_MultiComboBox()
        Me.lbl015BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.lbl005BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.cmb017BRIVIVEL080F020 = New TELREMEX.BT_MultiComboBox()
        Me.btn025BRIVIVEL080F020 = New System.Windows.Forms.Button()
        Me.lbl018BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.cmb020BRIVIVEL080F020 = New TELREMEX.BT_MultiComboBox()
        Me.lbl021BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.dte007BRIVIVEL080F020 = New TELREMEX.BT_Date()
        Me.nud009BRIVIVEL080F020 = New TELREMEX.BT_NumericUpDown()
        Me.cmb023BRIVIVEL080F020 = New TELREMEX.BT_MultiComboBox()
        Me.lbl024BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.lbl006BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.lbl008BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.lbl010BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.lbl016BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.dte027BRIVIVEL080F020 = New TELREMEX.BT_Date()
        Me.lbl026BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.btn022BRIVIVEL080F020 = New TELREMEX.BT_Button()
        Me.btn019BRIVIVEL080F020 = New TELREMEX.BT_Button()
        Me.lbl001BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.rdo003BRIVIVEL080F020 = New System.Windows.Forms.RadioButton()
        Me.rdo004BRIVIVEL080F020 = New System.Windows.Forms.RadioButton()
        Me.grp002BRIVIVEL080F020 = New System.Windows.Forms.GroupBox()
        Me.lbl028BRIVIVEL080F020 = New System.Windows.Forms.Label()
        Me.txt029BRIVIVEL080F020 = New TELREMEX.BT_TextBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        CType(Me.nud009BRIVIVEL080F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp002BRIVIVEL080F020.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(469, 7)
        Me.btn005BRIVIVEL000F010.TabIndex = 4
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(378, 7)
        Me.btn004BRIVIVEL000F010.TabIndex = 3
        Me.btn004BRIVIVEL000F010.Text = "更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002BRIVIVEL000F010.Text = "更 新 処 理"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.grp002BRIVIVEL080F020)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.lbl001BRIVIVEL080F020)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(561, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl001BRIVIVEL080F020, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.grp002BRIVIVEL080F020, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        '
        'cmb011BRIVIVEL080F020
        '
        Me.cmb011BRIVIVEL080F020.ColWidths = New String() {"2", "20"}
        Me.cmb011BRIVIVEL080F020.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_MNGSTATUS
        Me.cmb011BRIVIVEL080F020.DisplayMember = "MNGSTATUS_CD"
        Me.cmb011BRIVIVEL080F020.DisplayMemberEx = "MNGSTATUS_NM"
        Me.cmb011BRIVIVEL080F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011BRIVIVEL080F020.DropDownWidth = 188
        Me.cmb011BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011BRIVIVEL080F020.LinkControl = "lbl012BRIVIVEL080F020"
        Me.cmb011BRIVIVEL080F020.Location = New System.Drawing.Point(142, 142)
        Me.cmb011BRIVIVEL080F020.MaxLength = 2
        Me.cmb011BRIVIVEL080F020.Name = "cmb011BRIVIVEL080F020"
        Me.cmb011BRIVIVEL080F020.Size = New System.Drawing.Size(55, 23)
        Me.cmb011BRIVIVEL080F020.TabIndex = 7
        Me.cmb011BRIVIVEL080F020.ValueMember = "MNGSTATUS_CD"
        '
        'lbl012BRIVIVEL080F020
        '
        Me.lbl012BRIVIVEL080F020.AutoEllipsis = True
        Me.lbl012BRIVIVEL080F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012BRIVIVEL080F020.Location = New System.Drawing.Point(200, 143)
        Me.lbl012BRIVIVEL080F020.Name = "lbl012BRIVIVEL080F020"
        Me.lbl012BRIVIVEL080F020.Size = New System.Drawing.Size(170, 20)
        Me.lbl012BRIVIVEL080F020.TabIndex = 8
        Me.lbl012BRIVIVEL080F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb014BRIVIVEL080F020
        '
        Me.cmb014BRIVIVEL080F020.ColWidths = New String() {"3", "20"}
        Me.cmb014BRIVIVEL080F020.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_KEEPLCT
        Me.cmb014BRIVIVEL080F020.DisplayMember = "KEEPLCT_CD"
        Me.cmb014BRIVIVEL080F020.DisplayMemberEx = "KEEPLCT_NM"
        Me.cmb014BRIVIVEL080F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014BRIVIVEL080F020.DropDownWidth = 196
        Me.cmb014BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb014BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb014BRIVIVEL080F020.LinkControl = "lbl015BRIVIVEL080F020"
        Me.cmb014BRIVIVEL080F020.Location = New System.Drawing.Point(142, 169)
        Me.cmb014BRIVIVEL080F020.MaxLength = 3
        Me.cmb014BRIVIVEL080F020.Name = "cmb014BRIVIVEL080F020"
        Me.cmb014BRIVIVEL080F020.Size = New System.Drawing.Size(55, 23)
        Me.cmb014BRIVIVEL080F020.TabIndex = 10
        Me.cmb014BRIVIVEL080F020.ValueMember = "KEEPLCT_CD"
        '
        'lbl015BRIVIVEL080F020
        '
        Me.lbl015BRIVIVEL080F020.AutoEllipsis = True
        Me.lbl015BRIVIVEL080F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015BRIVIVEL080F020.Location = New System.Drawing.Point(200, 170)
        Me.lbl015BRIVIVEL080F020.Name = "lbl015BRIVIVEL080F020"
        Me.lbl015BRIVIVEL080F020.Size = New System.Drawing.Size(170, 20)
        Me.lbl015BRIVIVEL080F020.TabIndex = 11
        Me.lbl015BRIVIVEL080F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005BRIVIVEL080F020
        '
        Me.lbl005BRIVIVEL080F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl005BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl005BRIVIVEL080F020.ForeColor = System.Drawing.Color.Green
        Me.lbl005BRIVIVEL080F020.Location = New System.Drawing.Point(11, 60)
        Me.lbl005BRIVIVEL080F020.Name = "lbl005BRIVIVEL080F020"
        Me.lbl005BRIVIVEL080F020.Size = New System.Drawing.Size(118, 22)
        Me.lbl005BRIVIVEL080F020.TabIndex = 1
        Me.lbl005BRIVIVEL080F020.Text = "貸出物"
        Me.lbl005BRIVIVEL080F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb017BRIVIVEL080F020
        '
        Me.cmb017BRIVIVEL080F020.ColWidths = New String() {"2", "20"}
        Me.cmb017BRIVIVEL080F020.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_MTM_LENDITEM_ARG_STATUS
        Me.cmb017BRIVIVEL080F020.DisplayMember = "ARG_STATUS_CD"
        Me.cmb017BRIVIVEL080F020.DisplayMemberEx = "ARG_STATUS_NM"
        Me.cmb017BRIVIVEL080F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017BRIVIVEL080F020.DropDownWidth = 188
        Me.cmb017BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb017BRIVIVEL080F020.LinkControl = "lbl018BRIVIVEL080F020"
        Me.cmb017BRIVIVEL080F020.Location = New System.Drawing.Point(142, 196)
        Me.cmb017BRIVIVEL080F020.MaxLength = 2
        Me.cmb017BRIVIVEL080F020.Name = "cmb017BRIVIVEL080F020"
        Me.cmb017BRIVIVEL080F020.Size = New System.Drawing.Size(55, 23)
        Me.cmb017BRIVIVEL080F020.TabIndex = 13
        Me.cmb017BRIVIVEL080F020.ValueMember = "ARG_STATUS_CD"
        '
        'btn025BRIVIVEL080F020
        '
        Me.btn025BRIVIVEL080F020.Location = New System.Drawing.Point(370, 249)
        Me.btn025BRIVIVEL080F020.Name = "btn025BRIVIVEL080F020"
        Me.btn025BRIVIVEL080F020.Size = New System.Drawing.Size(117, 23)
        Me.btn025BRIVIVEL080F020.TabIndex = 21
        Me.btn025BRIVIVEL080F020.TabStop = False
        Me.btn025BRIVIVEL080F020.Text = "代表医師"
        Me.btn025BRIVIVEL080F020.UseVisualStyleBackColor = True
        '
        'lbl018BRIVIVEL080F020
        '
        Me.lbl018BRIVIVEL080F020.AutoEllipsis = True
        Me.lbl018BRIVIVEL080F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018BRIVIVEL080F020.Location = New System.Drawing.Point(200, 197)
        Me.lbl018BRIVIVEL080F020.Name = "lbl018BRIVIVEL080F020"
        Me.lbl018BRIVIVEL080F020.Size = New System.Drawing.Size(170, 20)
        Me.lbl018BRIVIVEL080F020.TabIndex = 14
        Me.lbl018BRIVIVEL080F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb020BRIVIVEL080F020
        '
        Me.cmb020BRIVIVEL080F020.ColWidths = New String() {"8", "40"}
        Me.cmb020BRIVIVEL080F020.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb020BRIVIVEL080F020.DisplayMember = "STAFF_CD"
        Me.cmb020BRIVIVEL080F020.DisplayMemberEx = "STAFF_NM"
        Me.cmb020BRIVIVEL080F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020BRIVIVEL080F020.DropDownWidth = 389
        Me.cmb020BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb020BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020BRIVIVEL080F020.LinkControl = "lbl021BRIVIVEL080F020"
        Me.cmb020BRIVIVEL080F020.Location = New System.Drawing.Point(142, 223)
        Me.cmb020BRIVIVEL080F020.MaxLength = 8
        Me.cmb020BRIVIVEL080F020.Name = "cmb020BRIVIVEL080F020"
        Me.cmb020BRIVIVEL080F020.Size = New System.Drawing.Size(88, 23)
        Me.cmb020BRIVIVEL080F020.StaffCombo = True
        Me.cmb020BRIVIVEL080F020.TabIndex = 16
        Me.cmb020BRIVIVEL080F020.ValueMember = "STAFF_CD"
        '
        'lbl021BRIVIVEL080F020
        '
        Me.lbl021BRIVIVEL080F020.AutoEllipsis = True
        Me.lbl021BRIVIVEL080F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021BRIVIVEL080F020.Location = New System.Drawing.Point(233, 224)
        Me.lbl021BRIVIVEL080F020.Name = "lbl021BRIVIVEL080F020"
        Me.lbl021BRIVIVEL080F020.Size = New System.Drawing.Size(135, 20)
        Me.lbl021BRIVIVEL080F020.TabIndex = 17
        Me.lbl021BRIVIVEL080F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte007BRIVIVEL080F020
        '
        Me.dte007BRIVIVEL080F020.DateValue = New Date(CType(0, Long))
        Me.dte007BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte007BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte007BRIVIVEL080F020.Location = New System.Drawing.Point(142, 88)
        Me.dte007BRIVIVEL080F020.Name = "dte007BRIVIVEL080F020"
        Me.dte007BRIVIVEL080F020.Size = New System.Drawing.Size(115, 25)
        Me.dte007BRIVIVEL080F020.TabIndex = 3
        '
        'nud009BRIVIVEL080F020
        '
        Me.nud009BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.nud009BRIVIVEL080F020.Location = New System.Drawing.Point(142, 115)
        Me.nud009BRIVIVEL080F020.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud009BRIVIVEL080F020.Name = "nud009BRIVIVEL080F020"
        Me.nud009BRIVIVEL080F020.Size = New System.Drawing.Size(57, 22)
        Me.nud009BRIVIVEL080F020.TabIndex = 5
        Me.nud009BRIVIVEL080F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nud009BRIVIVEL080F020.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmb023BRIVIVEL080F020
        '
        Me.cmb023BRIVIVEL080F020.ColWidths = New String() {"8", "40"}
        Me.cmb023BRIVIVEL080F020.ComboTbl = TELREMEX.BT_MultiComboBox.Enum_ComboTbl.tbl_XTM_STAFF
        Me.cmb023BRIVIVEL080F020.DisplayMember = "STAFF_CD"
        Me.cmb023BRIVIVEL080F020.DisplayMemberEx = "STAFF_NM"
        Me.cmb023BRIVIVEL080F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023BRIVIVEL080F020.DropDownWidth = 389
        Me.cmb023BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023BRIVIVEL080F020.LinkControl = "lbl024BRIVIVEL080F020"
        Me.cmb023BRIVIVEL080F020.Location = New System.Drawing.Point(142, 250)
        Me.cmb023BRIVIVEL080F020.MaxLength = 8
        Me.cmb023BRIVIVEL080F020.Name = "cmb023BRIVIVEL080F020"
        Me.cmb023BRIVIVEL080F020.Size = New System.Drawing.Size(88, 23)
        Me.cmb023BRIVIVEL080F020.StaffCombo = True
        Me.cmb023BRIVIVEL080F020.TabIndex = 19
        Me.cmb023BRIVIVEL080F020.ValueMember = "STAFF_CD"
        '
        'lbl024BRIVIVEL080F020
        '
        Me.lbl024BRIVIVEL080F020.AutoEllipsis = True
        Me.lbl024BRIVIVEL080F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024BRIVIVEL080F020.Location = New System.Drawing.Point(233, 251)
        Me.lbl024BRIVIVEL080F020.Name = "lbl024BRIVIVEL080F020"
        Me.lbl024BRIVIVEL080F020.Size = New System.Drawing.Size(135, 20)
        Me.lbl024BRIVIVEL080F020.TabIndex = 20
        Me.lbl024BRIVIVEL080F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006BRIVIVEL080F020
        '
        Me.lbl006BRIVIVEL080F020.Location = New System.Drawing.Point(38, 93)
        Me.lbl006BRIVIVEL080F020.Name = "lbl006BRIVIVEL080F020"
        Me.lbl006BRIVIVEL080F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl006BRIVIVEL080F020.TabIndex = 2
        Me.lbl006BRIVIVEL080F020.Text = "   受領日"
        '
        'lbl008BRIVIVEL080F020
        '
        Me.lbl008BRIVIVEL080F020.Location = New System.Drawing.Point(38, 118)
        Me.lbl008BRIVIVEL080F020.Name = "lbl008BRIVIVEL080F020"
        Me.lbl008BRIVIVEL080F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl008BRIVIVEL080F020.TabIndex = 4
        Me.lbl008BRIVIVEL080F020.Text = "     数"
        '
        'lbl010BRIVIVEL080F020
        '
        Me.lbl010BRIVIVEL080F020.Location = New System.Drawing.Point(38, 145)
        Me.lbl010BRIVIVEL080F020.Name = "lbl010BRIVIVEL080F020"
        Me.lbl010BRIVIVEL080F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl010BRIVIVEL080F020.TabIndex = 6
        Me.lbl010BRIVIVEL080F020.Text = "  管理状況"
        '
        'lbl013BRIVIVEL080F020
        '
        Me.lbl013BRIVIVEL080F020.Location = New System.Drawing.Point(38, 174)
        Me.lbl013BRIVIVEL080F020.Name = "lbl013BRIVIVEL080F020"
        Me.lbl013BRIVIVEL080F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl013BRIVIVEL080F020.TabIndex = 9
        Me.lbl013BRIVIVEL080F020.Text = "  保管場所"
        '
        'lbl016BRIVIVEL080F020
        '
        Me.lbl016BRIVIVEL080F020.Location = New System.Drawing.Point(38, 202)
        Me.lbl016BRIVIVEL080F020.Name = "lbl016BRIVIVEL080F020"
        Me.lbl016BRIVIVEL080F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl016BRIVIVEL080F020.TabIndex = 12
        Me.lbl016BRIVIVEL080F020.Text = "  整理状況"
        '
        'dte027BRIVIVEL080F020
        '
        Me.dte027BRIVIVEL080F020.DateValue = New Date(CType(0, Long))
        Me.dte027BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte027BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte027BRIVIVEL080F020.Location = New System.Drawing.Point(142, 276)
        Me.dte027BRIVIVEL080F020.Name = "dte027BRIVIVEL080F020"
        Me.dte027BRIVIVEL080F020.Size = New System.Drawing.Size(115, 25)
        Me.dte027BRIVIVEL080F020.TabIndex = 23
        '
        'lbl026BRIVIVEL080F020
        '
        Me.lbl026BRIVIVEL080F020.Location = New System.Drawing.Point(38, 281)
        Me.lbl026BRIVIVEL080F020.Name = "lbl026BRIVIVEL080F020"
        Me.lbl026BRIVIVEL080F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl026BRIVIVEL080F020.TabIndex = 22
        Me.lbl026BRIVIVEL080F020.Text = "サマリ承認日"
        '
        'btn022BRIVIVEL080F020
        '
        Me.btn022BRIVIVEL080F020.ButtonText = "作成者"
        Me.btn022BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn022BRIVIVEL080F020.Location = New System.Drawing.Point(40, 249)
        Me.btn022BRIVIVEL080F020.Name = "btn022BRIVIVEL080F020"
        Me.btn022BRIVIVEL080F020.Size = New System.Drawing.Size(101, 23)
        Me.btn022BRIVIVEL080F020.TabIndex = 18
        Me.btn022BRIVIVEL080F020.TabStop = False
        '
        'btn019BRIVIVEL080F020
        '
        Me.btn019BRIVIVEL080F020.ButtonText = "受領者"
        Me.btn019BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn019BRIVIVEL080F020.Location = New System.Drawing.Point(40, 223)
        Me.btn019BRIVIVEL080F020.Name = "btn019BRIVIVEL080F020"
        Me.btn019BRIVIVEL080F020.Size = New System.Drawing.Size(101, 23)
        Me.btn019BRIVIVEL080F020.TabIndex = 15
        Me.btn019BRIVIVEL080F020.TabStop = False
        '
        'lbl001BRIVIVEL080F020
        '
        Me.lbl001BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001BRIVIVEL080F020.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lbl001BRIVIVEL080F020.Location = New System.Drawing.Point(211, 20)
        Me.lbl001BRIVIVEL080F020.Name = "lbl001BRIVIVEL080F020"
        Me.lbl001BRIVIVEL080F020.Size = New System.Drawing.Size(75, 15)
        Me.lbl001BRIVIVEL080F020.TabIndex = 1
        Me.lbl001BRIVIVEL080F020.Text = "空白更新"
        '
        'rdo003BRIVIVEL080F020
        '
        Me.rdo003BRIVIVEL080F020.Checked = True
        Me.rdo003BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo003BRIVIVEL080F020.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.rdo003BRIVIVEL080F020.Location = New System.Drawing.Point(7, 11)
        Me.rdo003BRIVIVEL080F020.Name = "rdo003BRIVIVEL080F020"
        Me.rdo003BRIVIVEL080F020.Size = New System.Drawing.Size(77, 19)
        Me.rdo003BRIVIVEL080F020.TabIndex = 0
        Me.rdo003BRIVIVEL080F020.TabStop = True
        Me.rdo003BRIVIVEL080F020.Text = "しない"
        Me.rdo003BRIVIVEL080F020.UseVisualStyleBackColor = True
        '
        'rdo004BRIVIVEL080F020
        '
        Me.rdo004BRIVIVEL080F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo004BRIVIVEL080F020.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.rdo004BRIVIVEL080F020.Location = New System.Drawing.Point(7, 32)
        Me.rdo004BRIVIVEL080F020.Name = "rdo004BRIVIVEL080F020"
        Me.rdo004BRIVIVEL080F020.Size = New System.Drawing.Size(77, 19)
        Me.rdo004BRIVIVEL080F020.TabIndex = 1
        Me.rdo004BRIVIVEL080F020.Text = "する"
        Me.rdo004BRIVIVEL080F020.UseVisualStyleBackColor = True
        '
        'grp002BRIVIVEL080F020
        '
        Me.grp002BRIVIVEL080F020.Controls.Add(Me.rdo003BRIVIVEL080F020)
        Me.grp002BRIVIVEL080F020.Controls.Add(Me.rdo004BRIVIVEL080F020)
        Me.grp002BRIVIVEL080F020.Location = New System.Drawing.Point(285, -4)
        Me.grp002BRIVIVEL080F020.Name = "grp002BRIVIVEL080F020"
        Me.grp002BRIVIVEL080F020.Size = New System.Drawing.Size(86, 57)
        Me.grp002BRIVIVEL080F020.TabIndex = 2
        Me.grp002BRIVIVEL080F020.TabStop = False
        '
        'lbl028BRIVIVEL080F020
        '
        Me.lbl028BRIVIVEL080F020.AutoEllipsis = True
        Me.lbl028BRIVIVEL080F020.Location = New System.Drawing.Point(38, 306)
        Me.lbl028BRIVIVEL080F020.Name = "lbl028BRIVIVEL080F020"
        Me.lbl028BRIVIVEL080F020.Size = New System.Drawing.Size(103, 19)
        Me.lbl028BRIVIVEL080F020.TabIndex = 24
        Me.lbl028BRIVIVEL080F020.Text = "旧バーコード"
        '
        'txt029BRIVIVEL080F020
        '
        Me.txt029BRIVIVEL080F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt029BRIVIVEL080F020.Location = New System.Drawing.Point(142, 303)
        Me.txt029BRIVIVEL080F020.MaxByteLength = 25
        Me.txt029BRIVIVEL080F020.MaxLength = 25
        Me.txt029BRIVIVEL080F020.Name = "txt029BRIVIVEL080F020"
        Me.txt029BRIVIVEL080F020.Size = New System.Drawing.Size(210, 22)
        Me.txt029BRIVIVEL080F020.TabIndex = 25
        '
        'BRIVIVEL080F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(561, 364)
        Me.Controls.Add(Me.txt029BRIVIVEL080F020)
        Me.Controls.Add(Me.btn019BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl028BRIVIVEL080F020)
        Me.Controls.Add(Me.btn022BRIVIVEL080F020)
        Me.Controls.Add(Me.cmb011BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl012BRIVIVEL080F020)
        Me.Controls.Add(Me.cmb014BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl015BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl005BRIVIVEL080F020)
        Me.Controls.Add(Me.cmb017BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl018BRIVIVEL080F020)
        Me.Controls.Add(Me.cmb020BRIVIVEL080F020)
        Me.Controls.Add(Me.btn025BRIVIVEL080F020)
        Me.Controls.Add(Me.dte007BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl021BRIVIVEL080F020)
        Me.Controls.Add(Me.nud009BRIVIVEL080F020)
        Me.Controls.Add(Me.cmb023BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl006BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl024BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl008BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl010BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl013BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl016BRIVIVEL080F020)
        Me.Controls.Add(Me.dte027BRIVIVEL080F020)
        Me.Controls.Add(Me.lbl026BRIVIVEL080F020)
        Me.Name = "BRIVIVEL080F020"
        Me.Text = "更新処理"
        Me.Title = "更 新 処 理"
        Me.Controls.SetChildIndex(Me.lbl026BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.dte027BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl010BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl008BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl024BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl006BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.cmb023BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.nud009BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl021BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.dte007BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.btn025BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.cmb020BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl018BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.cmb017BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl005BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.cmb014BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.cmb011BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.btn022BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.lbl028BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.btn019BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.txt029BRIVIVEL080F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        CType(Me.nud009BRIVIVEL080F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp002BRIVIVEL080F020.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb011BRIVIVEL080F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl012BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents cmb014BRIVIVEL080F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl015BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents lbl005BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents cmb017BRIVIVEL080F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn025BRIVIVEL080F020 As System.Windows.Forms.Button
    Friend WithEvents lbl018BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents cmb020BRIVIVEL080F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl021BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents dte007BRIVIVEL080F020 As TELREMEX.BT_Date
    Friend WithEvents nud009BRIVIVEL080F020 As TELREMEX.BT_NumericUpDown
    Friend WithEvents cmb023BRIVIVEL080F020 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl024BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents lbl006BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents lbl008BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents lbl010BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents lbl016BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents dte027BRIVIVEL080F020 As TELREMEX.BT_Date
    Friend WithEvents lbl026BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents btn022BRIVIVEL080F020 As TELREMEX.BT_Button
    Friend WithEvents btn019BRIVIVEL080F020 As TELREMEX.BT_Button
    Friend WithEvents lbl001BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents rdo003BRIVIVEL080F020 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo004BRIVIVEL080F020 As System.Windows.Forms.RadioButton
    Friend WithEvents grp002BRIVIVEL080F020 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl028BRIVIVEL080F020 As System.Windows.Forms.Label
    Friend WithEvents txt029BRIVIVEL080F020 As TELREMEX.BT_TextBox
End Class
