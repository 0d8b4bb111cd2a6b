<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR010C060
    Inherits MSR000C030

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
        Me.tpg001MSR010C060 = New System.Windows.Forms.TabPage()
        Me.dte045MSR010C060 = New TELREMEX.BT_Date()
        Me.dte043MSR010C060 = New TELREMEX.BT_Date()
        Me.lbl044MSR010C060 = New System.Windows.Forms.Label()
        Me.chk042MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb041MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl040MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb039MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk038MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb037MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl036MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb035MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk034MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb033MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl032MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb031MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk030MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb029MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl028MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb027MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk026MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb025MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl024MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb023MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk022MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb021MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl020MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb019MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk018MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb017MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl016MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb015MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk014MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb013MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl012MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb011MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk010MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb009MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl008MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb007MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk006MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.cmb005MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.lbl004MSR010C060 = New System.Windows.Forms.Label()
        Me.cmb003MSR010C060 = New TELREMEX.BT_MultiComboBox()
        Me.chk002MSR010C060 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C060.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C060)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C060, 0)
        '
        'tpg001MSR010C060
        '
        Me.tpg001MSR010C060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C060.Controls.Add(Me.dte045MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.dte043MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl044MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk042MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb041MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl040MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb039MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk038MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb037MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl036MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb035MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk034MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb033MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl032MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb031MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk030MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb029MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl028MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb027MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk026MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb025MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl024MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb023MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk022MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb021MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl020MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb019MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk018MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb017MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl016MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb015MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk014MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb013MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl012MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb011MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk010MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb009MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl008MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb007MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk006MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb005MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.lbl004MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.cmb003MSR010C060)
        Me.tpg001MSR010C060.Controls.Add(Me.chk002MSR010C060)
        Me.tpg001MSR010C060.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C060.Name = "tpg001MSR010C060"
        Me.tpg001MSR010C060.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C060.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C060.TabIndex = 0
        Me.tpg001MSR010C060.Text = "補足１"
        '
        'dte045MSR010C060
        '
        Me.dte045MSR010C060.DateValue = New Date(CType(0, Long))
        Me.dte045MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte045MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte045MSR010C060.Location = New System.Drawing.Point(844, 278)
        Me.dte045MSR010C060.Name = "dte045MSR010C060"
        Me.dte045MSR010C060.Size = New System.Drawing.Size(111, 24)
        Me.dte045MSR010C060.TabIndex = 44
        '
        'dte043MSR010C060
        '
        Me.dte043MSR010C060.DateValue = New Date(CType(0, Long))
        Me.dte043MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte043MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte043MSR010C060.Location = New System.Drawing.Point(706, 278)
        Me.dte043MSR010C060.Name = "dte043MSR010C060"
        Me.dte043MSR010C060.Size = New System.Drawing.Size(111, 24)
        Me.dte043MSR010C060.TabIndex = 42
        Me.dte043MSR010C060.ToDateLinkControl = "dte045MSR010C060"
        '
        'lbl044MSR010C060
        '
        Me.lbl044MSR010C060.Location = New System.Drawing.Point(818, 283)
        Me.lbl044MSR010C060.Name = "lbl044MSR010C060"
        Me.lbl044MSR010C060.Size = New System.Drawing.Size(23, 15)
        Me.lbl044MSR010C060.TabIndex = 43
        Me.lbl044MSR010C060.Text = "～"
        '
        'chk042MSR010C060
        '
        Me.chk042MSR010C060.Comment = "最終更新日"
        Me.chk042MSR010C060.LinkControls = New String() {"dte043MSR010C060", "dte045MSR010C060"}
        Me.chk042MSR010C060.Location = New System.Drawing.Point(566, 280)
        Me.chk042MSR010C060.Name = "chk042MSR010C060"
        Me.chk042MSR010C060.Size = New System.Drawing.Size(140, 19)
        Me.chk042MSR010C060.TabIndex = 41
        Me.chk042MSR010C060.Text = "最終更新日"
        Me.chk042MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb041MSR010C060
        '
        Me.cmb041MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb041MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb041MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb041MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb041MSR010C060.DropDownWidth = 55
        Me.cmb041MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb041MSR010C060.FormattingEnabled = True
        Me.cmb041MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb041MSR010C060.Location = New System.Drawing.Point(814, 118)
        Me.cmb041MSR010C060.MaxLength = 3
        Me.cmb041MSR010C060.Name = "cmb041MSR010C060"
        Me.cmb041MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb041MSR010C060.TabIndex = 40
        Me.cmb041MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl040MSR010C060
        '
        Me.lbl040MSR010C060.AutoEllipsis = True
        Me.lbl040MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MSR010C060.Location = New System.Drawing.Point(641, 119)
        Me.lbl040MSR010C060.Name = "lbl040MSR010C060"
        Me.lbl040MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl040MSR010C060.TabIndex = 39
        Me.lbl040MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb039MSR010C060
        '
        Me.cmb039MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb039MSR010C060.Comment = ""
        Me.cmb039MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb039MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb039MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb039MSR010C060.DropDownWidth = 298
        Me.cmb039MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb039MSR010C060.FormattingEnabled = True
        Me.cmb039MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb039MSR010C060.LinkControl = "lbl040MSR010C060"
        Me.cmb039MSR010C060.Location = New System.Drawing.Point(583, 118)
        Me.cmb039MSR010C060.MaxLength = 3
        Me.cmb039MSR010C060.Name = "cmb039MSR010C060"
        Me.cmb039MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb039MSR010C060.TabIndex = 38
        Me.cmb039MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk038MSR010C060
        '
        Me.chk038MSR010C060.Comment = ""
        Me.chk038MSR010C060.LinkControls = New String() {"cmb039MSR010C060", "lbl040MSR010C060", "cmb041MSR010C060"}
        Me.chk038MSR010C060.Location = New System.Drawing.Point(566, 120)
        Me.chk038MSR010C060.Name = "chk038MSR010C060"
        Me.chk038MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk038MSR010C060.TabIndex = 37
        Me.chk038MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb037MSR010C060
        '
        Me.cmb037MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb037MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb037MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb037MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb037MSR010C060.DropDownWidth = 55
        Me.cmb037MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb037MSR010C060.FormattingEnabled = True
        Me.cmb037MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb037MSR010C060.Location = New System.Drawing.Point(814, 91)
        Me.cmb037MSR010C060.MaxLength = 3
        Me.cmb037MSR010C060.Name = "cmb037MSR010C060"
        Me.cmb037MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb037MSR010C060.TabIndex = 36
        Me.cmb037MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl036MSR010C060
        '
        Me.lbl036MSR010C060.AutoEllipsis = True
        Me.lbl036MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MSR010C060.Location = New System.Drawing.Point(641, 92)
        Me.lbl036MSR010C060.Name = "lbl036MSR010C060"
        Me.lbl036MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl036MSR010C060.TabIndex = 35
        Me.lbl036MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb035MSR010C060
        '
        Me.cmb035MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb035MSR010C060.Comment = ""
        Me.cmb035MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb035MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb035MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb035MSR010C060.DropDownWidth = 298
        Me.cmb035MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb035MSR010C060.FormattingEnabled = True
        Me.cmb035MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb035MSR010C060.LinkControl = "lbl036MSR010C060"
        Me.cmb035MSR010C060.Location = New System.Drawing.Point(583, 91)
        Me.cmb035MSR010C060.MaxLength = 3
        Me.cmb035MSR010C060.Name = "cmb035MSR010C060"
        Me.cmb035MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb035MSR010C060.TabIndex = 34
        Me.cmb035MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk034MSR010C060
        '
        Me.chk034MSR010C060.Comment = ""
        Me.chk034MSR010C060.LinkControls = New String() {"cmb035MSR010C060", "lbl036MSR010C060", "cmb037MSR010C060"}
        Me.chk034MSR010C060.Location = New System.Drawing.Point(566, 93)
        Me.chk034MSR010C060.Name = "chk034MSR010C060"
        Me.chk034MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk034MSR010C060.TabIndex = 33
        Me.chk034MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb033MSR010C060
        '
        Me.cmb033MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb033MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb033MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb033MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb033MSR010C060.DropDownWidth = 55
        Me.cmb033MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb033MSR010C060.FormattingEnabled = True
        Me.cmb033MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb033MSR010C060.Location = New System.Drawing.Point(814, 64)
        Me.cmb033MSR010C060.MaxLength = 3
        Me.cmb033MSR010C060.Name = "cmb033MSR010C060"
        Me.cmb033MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb033MSR010C060.TabIndex = 32
        Me.cmb033MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl032MSR010C060
        '
        Me.lbl032MSR010C060.AutoEllipsis = True
        Me.lbl032MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032MSR010C060.Location = New System.Drawing.Point(641, 65)
        Me.lbl032MSR010C060.Name = "lbl032MSR010C060"
        Me.lbl032MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl032MSR010C060.TabIndex = 31
        Me.lbl032MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb031MSR010C060
        '
        Me.cmb031MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb031MSR010C060.Comment = ""
        Me.cmb031MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb031MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb031MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb031MSR010C060.DropDownWidth = 298
        Me.cmb031MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb031MSR010C060.FormattingEnabled = True
        Me.cmb031MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb031MSR010C060.LinkControl = "lbl032MSR010C060"
        Me.cmb031MSR010C060.Location = New System.Drawing.Point(583, 64)
        Me.cmb031MSR010C060.MaxLength = 3
        Me.cmb031MSR010C060.Name = "cmb031MSR010C060"
        Me.cmb031MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb031MSR010C060.TabIndex = 30
        Me.cmb031MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk030MSR010C060
        '
        Me.chk030MSR010C060.Comment = ""
        Me.chk030MSR010C060.LinkControls = New String() {"cmb031MSR010C060", "lbl032MSR010C060", "cmb033MSR010C060"}
        Me.chk030MSR010C060.Location = New System.Drawing.Point(566, 66)
        Me.chk030MSR010C060.Name = "chk030MSR010C060"
        Me.chk030MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk030MSR010C060.TabIndex = 29
        Me.chk030MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb029MSR010C060
        '
        Me.cmb029MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb029MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb029MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb029MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MSR010C060.DropDownWidth = 55
        Me.cmb029MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029MSR010C060.FormattingEnabled = True
        Me.cmb029MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb029MSR010C060.Location = New System.Drawing.Point(814, 37)
        Me.cmb029MSR010C060.MaxLength = 3
        Me.cmb029MSR010C060.Name = "cmb029MSR010C060"
        Me.cmb029MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb029MSR010C060.TabIndex = 28
        Me.cmb029MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl028MSR010C060
        '
        Me.lbl028MSR010C060.AutoEllipsis = True
        Me.lbl028MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028MSR010C060.Location = New System.Drawing.Point(641, 38)
        Me.lbl028MSR010C060.Name = "lbl028MSR010C060"
        Me.lbl028MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl028MSR010C060.TabIndex = 27
        Me.lbl028MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb027MSR010C060
        '
        Me.cmb027MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb027MSR010C060.Comment = ""
        Me.cmb027MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb027MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb027MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MSR010C060.DropDownWidth = 298
        Me.cmb027MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb027MSR010C060.FormattingEnabled = True
        Me.cmb027MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb027MSR010C060.LinkControl = "lbl028MSR010C060"
        Me.cmb027MSR010C060.Location = New System.Drawing.Point(583, 37)
        Me.cmb027MSR010C060.MaxLength = 3
        Me.cmb027MSR010C060.Name = "cmb027MSR010C060"
        Me.cmb027MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb027MSR010C060.TabIndex = 26
        Me.cmb027MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk026MSR010C060
        '
        Me.chk026MSR010C060.Comment = ""
        Me.chk026MSR010C060.LinkControls = New String() {"cmb027MSR010C060", "lbl028MSR010C060", "cmb029MSR010C060"}
        Me.chk026MSR010C060.Location = New System.Drawing.Point(566, 39)
        Me.chk026MSR010C060.Name = "chk026MSR010C060"
        Me.chk026MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk026MSR010C060.TabIndex = 25
        Me.chk026MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb025MSR010C060
        '
        Me.cmb025MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb025MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb025MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb025MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb025MSR010C060.DropDownWidth = 55
        Me.cmb025MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb025MSR010C060.FormattingEnabled = True
        Me.cmb025MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb025MSR010C060.Location = New System.Drawing.Point(814, 10)
        Me.cmb025MSR010C060.MaxLength = 3
        Me.cmb025MSR010C060.Name = "cmb025MSR010C060"
        Me.cmb025MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb025MSR010C060.TabIndex = 24
        Me.cmb025MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl024MSR010C060
        '
        Me.lbl024MSR010C060.AutoEllipsis = True
        Me.lbl024MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MSR010C060.Location = New System.Drawing.Point(641, 11)
        Me.lbl024MSR010C060.Name = "lbl024MSR010C060"
        Me.lbl024MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl024MSR010C060.TabIndex = 23
        Me.lbl024MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb023MSR010C060
        '
        Me.cmb023MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb023MSR010C060.Comment = ""
        Me.cmb023MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb023MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb023MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MSR010C060.DropDownWidth = 298
        Me.cmb023MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023MSR010C060.FormattingEnabled = True
        Me.cmb023MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023MSR010C060.LinkControl = "lbl024MSR010C060"
        Me.cmb023MSR010C060.Location = New System.Drawing.Point(583, 10)
        Me.cmb023MSR010C060.MaxLength = 3
        Me.cmb023MSR010C060.Name = "cmb023MSR010C060"
        Me.cmb023MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb023MSR010C060.TabIndex = 22
        Me.cmb023MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk022MSR010C060
        '
        Me.chk022MSR010C060.Comment = ""
        Me.chk022MSR010C060.LinkControls = New String() {"cmb023MSR010C060", "lbl024MSR010C060", "cmb025MSR010C060"}
        Me.chk022MSR010C060.Location = New System.Drawing.Point(566, 12)
        Me.chk022MSR010C060.Name = "chk022MSR010C060"
        Me.chk022MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk022MSR010C060.TabIndex = 21
        Me.chk022MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb021MSR010C060
        '
        Me.cmb021MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb021MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb021MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb021MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021MSR010C060.DropDownWidth = 55
        Me.cmb021MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb021MSR010C060.FormattingEnabled = True
        Me.cmb021MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb021MSR010C060.Location = New System.Drawing.Point(268, 118)
        Me.cmb021MSR010C060.MaxLength = 3
        Me.cmb021MSR010C060.Name = "cmb021MSR010C060"
        Me.cmb021MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb021MSR010C060.TabIndex = 20
        Me.cmb021MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl020MSR010C060
        '
        Me.lbl020MSR010C060.AutoEllipsis = True
        Me.lbl020MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MSR010C060.Location = New System.Drawing.Point(95, 119)
        Me.lbl020MSR010C060.Name = "lbl020MSR010C060"
        Me.lbl020MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl020MSR010C060.TabIndex = 19
        Me.lbl020MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb019MSR010C060
        '
        Me.cmb019MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb019MSR010C060.Comment = ""
        Me.cmb019MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb019MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb019MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MSR010C060.DropDownWidth = 298
        Me.cmb019MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019MSR010C060.FormattingEnabled = True
        Me.cmb019MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019MSR010C060.LinkControl = "lbl020MSR010C060"
        Me.cmb019MSR010C060.Location = New System.Drawing.Point(37, 118)
        Me.cmb019MSR010C060.MaxLength = 3
        Me.cmb019MSR010C060.Name = "cmb019MSR010C060"
        Me.cmb019MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb019MSR010C060.TabIndex = 18
        Me.cmb019MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk018MSR010C060
        '
        Me.chk018MSR010C060.Comment = ""
        Me.chk018MSR010C060.LinkControls = New String() {"cmb019MSR010C060", "lbl020MSR010C060", "cmb021MSR010C060"}
        Me.chk018MSR010C060.Location = New System.Drawing.Point(20, 120)
        Me.chk018MSR010C060.Name = "chk018MSR010C060"
        Me.chk018MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk018MSR010C060.TabIndex = 17
        Me.chk018MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb017MSR010C060
        '
        Me.cmb017MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb017MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb017MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb017MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017MSR010C060.DropDownWidth = 55
        Me.cmb017MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017MSR010C060.FormattingEnabled = True
        Me.cmb017MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb017MSR010C060.Location = New System.Drawing.Point(268, 91)
        Me.cmb017MSR010C060.MaxLength = 3
        Me.cmb017MSR010C060.Name = "cmb017MSR010C060"
        Me.cmb017MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb017MSR010C060.TabIndex = 16
        Me.cmb017MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl016MSR010C060
        '
        Me.lbl016MSR010C060.AutoEllipsis = True
        Me.lbl016MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MSR010C060.Location = New System.Drawing.Point(95, 92)
        Me.lbl016MSR010C060.Name = "lbl016MSR010C060"
        Me.lbl016MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl016MSR010C060.TabIndex = 15
        Me.lbl016MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb015MSR010C060
        '
        Me.cmb015MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb015MSR010C060.Comment = ""
        Me.cmb015MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb015MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb015MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015MSR010C060.DropDownWidth = 298
        Me.cmb015MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb015MSR010C060.FormattingEnabled = True
        Me.cmb015MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015MSR010C060.LinkControl = "lbl016MSR010C060"
        Me.cmb015MSR010C060.Location = New System.Drawing.Point(37, 91)
        Me.cmb015MSR010C060.MaxLength = 3
        Me.cmb015MSR010C060.Name = "cmb015MSR010C060"
        Me.cmb015MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb015MSR010C060.TabIndex = 14
        Me.cmb015MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk014MSR010C060
        '
        Me.chk014MSR010C060.Comment = ""
        Me.chk014MSR010C060.LinkControls = New String() {"cmb015MSR010C060", "lbl016MSR010C060", "cmb017MSR010C060"}
        Me.chk014MSR010C060.Location = New System.Drawing.Point(20, 93)
        Me.chk014MSR010C060.Name = "chk014MSR010C060"
        Me.chk014MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk014MSR010C060.TabIndex = 13
        Me.chk014MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb013MSR010C060
        '
        Me.cmb013MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb013MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb013MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb013MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR010C060.DropDownWidth = 55
        Me.cmb013MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MSR010C060.FormattingEnabled = True
        Me.cmb013MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb013MSR010C060.Location = New System.Drawing.Point(268, 64)
        Me.cmb013MSR010C060.MaxLength = 3
        Me.cmb013MSR010C060.Name = "cmb013MSR010C060"
        Me.cmb013MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb013MSR010C060.TabIndex = 12
        Me.cmb013MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl012MSR010C060
        '
        Me.lbl012MSR010C060.AutoEllipsis = True
        Me.lbl012MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MSR010C060.Location = New System.Drawing.Point(95, 65)
        Me.lbl012MSR010C060.Name = "lbl012MSR010C060"
        Me.lbl012MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl012MSR010C060.TabIndex = 11
        Me.lbl012MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb011MSR010C060
        '
        Me.cmb011MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb011MSR010C060.Comment = ""
        Me.cmb011MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb011MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb011MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MSR010C060.DropDownWidth = 298
        Me.cmb011MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MSR010C060.FormattingEnabled = True
        Me.cmb011MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MSR010C060.LinkControl = "lbl012MSR010C060"
        Me.cmb011MSR010C060.Location = New System.Drawing.Point(37, 64)
        Me.cmb011MSR010C060.MaxLength = 3
        Me.cmb011MSR010C060.Name = "cmb011MSR010C060"
        Me.cmb011MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb011MSR010C060.TabIndex = 10
        Me.cmb011MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk010MSR010C060
        '
        Me.chk010MSR010C060.Comment = ""
        Me.chk010MSR010C060.LinkControls = New String() {"cmb011MSR010C060", "lbl012MSR010C060", "cmb013MSR010C060"}
        Me.chk010MSR010C060.Location = New System.Drawing.Point(20, 66)
        Me.chk010MSR010C060.Name = "chk010MSR010C060"
        Me.chk010MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk010MSR010C060.TabIndex = 9
        Me.chk010MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb009MSR010C060
        '
        Me.cmb009MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb009MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb009MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb009MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb009MSR010C060.DropDownWidth = 55
        Me.cmb009MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb009MSR010C060.FormattingEnabled = True
        Me.cmb009MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb009MSR010C060.Location = New System.Drawing.Point(268, 37)
        Me.cmb009MSR010C060.MaxLength = 3
        Me.cmb009MSR010C060.Name = "cmb009MSR010C060"
        Me.cmb009MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb009MSR010C060.TabIndex = 8
        Me.cmb009MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl008MSR010C060
        '
        Me.lbl008MSR010C060.AutoEllipsis = True
        Me.lbl008MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MSR010C060.Location = New System.Drawing.Point(95, 38)
        Me.lbl008MSR010C060.Name = "lbl008MSR010C060"
        Me.lbl008MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl008MSR010C060.TabIndex = 7
        Me.lbl008MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb007MSR010C060
        '
        Me.cmb007MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb007MSR010C060.Comment = ""
        Me.cmb007MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb007MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb007MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb007MSR010C060.DropDownWidth = 298
        Me.cmb007MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb007MSR010C060.FormattingEnabled = True
        Me.cmb007MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb007MSR010C060.LinkControl = "lbl008MSR010C060"
        Me.cmb007MSR010C060.Location = New System.Drawing.Point(37, 37)
        Me.cmb007MSR010C060.MaxLength = 3
        Me.cmb007MSR010C060.Name = "cmb007MSR010C060"
        Me.cmb007MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb007MSR010C060.TabIndex = 6
        Me.cmb007MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk006MSR010C060
        '
        Me.chk006MSR010C060.Comment = ""
        Me.chk006MSR010C060.LinkControls = New String() {"cmb007MSR010C060", "lbl008MSR010C060", "cmb009MSR010C060"}
        Me.chk006MSR010C060.Location = New System.Drawing.Point(20, 39)
        Me.chk006MSR010C060.Name = "chk006MSR010C060"
        Me.chk006MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk006MSR010C060.TabIndex = 5
        Me.chk006MSR010C060.UseVisualStyleBackColor = True
        '
        'cmb005MSR010C060
        '
        Me.cmb005MSR010C060.ColWidths = New String() {"0", "6"}
        Me.cmb005MSR010C060.DisplayMember = "CHK_NM"
        Me.cmb005MSR010C060.DisplayMemberEx = "CHK_NM"
        Me.cmb005MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MSR010C060.DropDownWidth = 55
        Me.cmb005MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MSR010C060.FormattingEnabled = True
        Me.cmb005MSR010C060.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb005MSR010C060.Location = New System.Drawing.Point(268, 10)
        Me.cmb005MSR010C060.MaxLength = 3
        Me.cmb005MSR010C060.Name = "cmb005MSR010C060"
        Me.cmb005MSR010C060.Size = New System.Drawing.Size(75, 23)
        Me.cmb005MSR010C060.TabIndex = 4
        Me.cmb005MSR010C060.ValueMember = "CHK_CD"
        '
        'lbl004MSR010C060
        '
        Me.lbl004MSR010C060.AutoEllipsis = True
        Me.lbl004MSR010C060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MSR010C060.Location = New System.Drawing.Point(95, 11)
        Me.lbl004MSR010C060.Name = "lbl004MSR010C060"
        Me.lbl004MSR010C060.Size = New System.Drawing.Size(170, 20)
        Me.lbl004MSR010C060.TabIndex = 3
        Me.lbl004MSR010C060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb003MSR010C060
        '
        Me.cmb003MSR010C060.ColWidths = New String() {"3", "12", "20"}
        Me.cmb003MSR010C060.Comment = ""
        Me.cmb003MSR010C060.DisplayMember = "ITEM_CD"
        Me.cmb003MSR010C060.DisplayMemberEx = "ITEM_NM"
        Me.cmb003MSR010C060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MSR010C060.DropDownWidth = 298
        Me.cmb003MSR010C060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MSR010C060.FormattingEnabled = True
        Me.cmb003MSR010C060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MSR010C060.LinkControl = "lbl004MSR010C060"
        Me.cmb003MSR010C060.Location = New System.Drawing.Point(37, 10)
        Me.cmb003MSR010C060.MaxLength = 3
        Me.cmb003MSR010C060.Name = "cmb003MSR010C060"
        Me.cmb003MSR010C060.Size = New System.Drawing.Size(55, 23)
        Me.cmb003MSR010C060.TabIndex = 2
        Me.cmb003MSR010C060.ValueMember = "ITEM_CD"
        '
        'chk002MSR010C060
        '
        Me.chk002MSR010C060.Comment = ""
        Me.chk002MSR010C060.LinkControls = New String() {"cmb003MSR010C060", "lbl004MSR010C060", "cmb005MSR010C060"}
        Me.chk002MSR010C060.Location = New System.Drawing.Point(20, 12)
        Me.chk002MSR010C060.Name = "chk002MSR010C060"
        Me.chk002MSR010C060.Size = New System.Drawing.Size(15, 19)
        Me.chk002MSR010C060.TabIndex = 1
        Me.chk002MSR010C060.UseVisualStyleBackColor = True
        '
        'MSR010C060
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "補足１"
        Me.Name = "MSR010C060"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C060.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tpg001MSR010C060 As System.Windows.Forms.TabPage
    Friend WithEvents cmb003MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk002MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl004MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb041MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl040MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb039MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk038MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb037MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl036MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb035MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk034MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb033MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl032MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb031MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk030MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb029MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl028MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb027MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk026MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb025MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl024MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb023MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk022MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb021MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl020MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb019MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk018MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb017MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl016MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb015MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk014MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb013MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl012MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb011MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk010MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb009MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl008MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents cmb007MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk006MSR010C060 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb005MSR010C060 As TELREMEX.BT_MultiComboBox
    Friend WithEvents dte045MSR010C060 As TELREMEX.BT_Date
    Friend WithEvents dte043MSR010C060 As TELREMEX.BT_Date
    Friend WithEvents lbl044MSR010C060 As System.Windows.Forms.Label
    Friend WithEvents chk042MSR010C060 As TELREMEX.BT_CheckBox
End Class
