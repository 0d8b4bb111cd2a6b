Partial Class MSR010C050
    Inherits MSR.MSR000C030

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C050 = New System.Windows.Forms.TabPage()
        Me.num051MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl050MSR010C050 = New System.Windows.Forms.Label()
        Me.num049MSR010C050 = New TELREMEX.BT_Number()
        Me.chk047MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb048MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.cmb038MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num041MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl040MSR010C050 = New System.Windows.Forms.Label()
        Me.num039MSR010C050 = New TELREMEX.BT_Number()
        Me.num046MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl045MSR010C050 = New System.Windows.Forms.Label()
        Me.num044MSR010C050 = New TELREMEX.BT_Number()
        Me.chk042MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb043MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk037MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb028MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num031MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl030MSR010C050 = New System.Windows.Forms.Label()
        Me.num029MSR010C050 = New TELREMEX.BT_Number()
        Me.num036MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl035MSR010C050 = New System.Windows.Forms.Label()
        Me.num034MSR010C050 = New TELREMEX.BT_Number()
        Me.chk032MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb033MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk027MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.num026MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl025MSR010C050 = New System.Windows.Forms.Label()
        Me.num024MSR010C050 = New TELREMEX.BT_Number()
        Me.chk022MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb023MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.cmb013MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num016MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl015MSR010C050 = New System.Windows.Forms.Label()
        Me.num014MSR010C050 = New TELREMEX.BT_Number()
        Me.num021MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl020MSR010C050 = New System.Windows.Forms.Label()
        Me.num019MSR010C050 = New TELREMEX.BT_Number()
        Me.chk017MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb018MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk012MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb003MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.dte063MSR010C050 = New TELREMEX.BT_Date()
        Me.dte061MSR010C050 = New TELREMEX.BT_Date()
        Me.lbl062MSR010C050 = New System.Windows.Forms.Label()
        Me.chk060MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.dte059MSR010C050 = New TELREMEX.BT_Date()
        Me.dte057MSR010C050 = New TELREMEX.BT_Date()
        Me.lbl058MSR010C050 = New System.Windows.Forms.Label()
        Me.chk056MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.dte055MSR010C050 = New TELREMEX.BT_Date()
        Me.dte053MSR010C050 = New TELREMEX.BT_Date()
        Me.lbl054MSR010C050 = New System.Windows.Forms.Label()
        Me.chk052MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.num006MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl005MSR010C050 = New System.Windows.Forms.Label()
        Me.num004MSR010C050 = New TELREMEX.BT_Number()
        Me.num011MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl010MSR010C050 = New System.Windows.Forms.Label()
        Me.num009MSR010C050 = New TELREMEX.BT_Number()
        Me.chk007MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb008MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk002MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.tpg064MSR010C050 = New System.Windows.Forms.TabPage()
        Me.num114MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl113MSR010C050 = New System.Windows.Forms.Label()
        Me.num112MSR010C050 = New TELREMEX.BT_Number()
        Me.chk110MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb111MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.cmb101MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num104MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl103MSR010C050 = New System.Windows.Forms.Label()
        Me.num102MSR010C050 = New TELREMEX.BT_Number()
        Me.num109MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl108MSR010C050 = New System.Windows.Forms.Label()
        Me.num107MSR010C050 = New TELREMEX.BT_Number()
        Me.chk105MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb106MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk100MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb091MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num094MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl093MSR010C050 = New System.Windows.Forms.Label()
        Me.num092MSR010C050 = New TELREMEX.BT_Number()
        Me.num099MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl098MSR010C050 = New System.Windows.Forms.Label()
        Me.num097MSR010C050 = New TELREMEX.BT_Number()
        Me.chk095MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb096MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk090MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.dte126MSR010C050 = New TELREMEX.BT_Date()
        Me.dte124MSR010C050 = New TELREMEX.BT_Date()
        Me.lbl125MSR010C050 = New System.Windows.Forms.Label()
        Me.chk123MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.dte122MSR010C050 = New TELREMEX.BT_Date()
        Me.dte120MSR010C050 = New TELREMEX.BT_Date()
        Me.lbl121MSR010C050 = New System.Windows.Forms.Label()
        Me.chk119MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.dte118MSR010C050 = New TELREMEX.BT_Date()
        Me.dte116MSR010C050 = New TELREMEX.BT_Date()
        Me.lbl117MSR010C050 = New System.Windows.Forms.Label()
        Me.chk115MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.num089MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl088MSR010C050 = New System.Windows.Forms.Label()
        Me.num087MSR010C050 = New TELREMEX.BT_Number()
        Me.chk085MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb086MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.cmb076MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num079MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl078MSR010C050 = New System.Windows.Forms.Label()
        Me.num077MSR010C050 = New TELREMEX.BT_Number()
        Me.num084MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl083MSR010C050 = New System.Windows.Forms.Label()
        Me.num082MSR010C050 = New TELREMEX.BT_Number()
        Me.chk080MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb081MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk075MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb066MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.num069MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl068MSR010C050 = New System.Windows.Forms.Label()
        Me.num067MSR010C050 = New TELREMEX.BT_Number()
        Me.num074MSR010C050 = New TELREMEX.BT_Number()
        Me.lbl073MSR010C050 = New System.Windows.Forms.Label()
        Me.num072MSR010C050 = New TELREMEX.BT_Number()
        Me.chk070MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.cmb071MSR010C050 = New TELREMEX.BT_MultiComboBox()
        Me.chk065MSR010C050 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C050.SuspendLayout()
        Me.tpg064MSR010C050.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C050)
        Me.tab001MSR000C020.Controls.Add(Me.tpg064MSR010C050)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg064MSR010C050, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C050, 0)
        '
        'tpg001MSR010C050
        '
        Me.tpg001MSR010C050.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C050.Controls.Add(Me.num051MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl050MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num049MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk047MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb048MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb038MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num041MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl040MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num039MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num046MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl045MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num044MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk042MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb043MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk037MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb028MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num031MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl030MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num029MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num036MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl035MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num034MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk032MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb033MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk027MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num026MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl025MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num024MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk022MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb023MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb013MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num016MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl015MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num014MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num021MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl020MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num019MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk017MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb018MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk012MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb003MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.dte063MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.dte061MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl062MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk060MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.dte059MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.dte057MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl058MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk056MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.dte055MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.dte053MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl054MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk052MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num006MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl005MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num004MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num011MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.lbl010MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.num009MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk007MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.cmb008MSR010C050)
        Me.tpg001MSR010C050.Controls.Add(Me.chk002MSR010C050)
        Me.tpg001MSR010C050.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C050.Name = "tpg001MSR010C050"
        Me.tpg001MSR010C050.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C050.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C050.TabIndex = 0
        Me.tpg001MSR010C050.Text = "入歴単位"
        '
        'num051MSR010C050
        '
        Me.num051MSR010C050.CommaFormat = True
        Me.num051MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num051MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num051MSR010C050.Location = New System.Drawing.Point(959, 116)
        Me.num051MSR010C050.Maximum = "999999999"
        Me.num051MSR010C050.MaxLength = 11
        Me.num051MSR010C050.Minimum = "0"
        Me.num051MSR010C050.Name = "num051MSR010C050"
        Me.num051MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num051MSR010C050.TabIndex = 50
        Me.num051MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl050MSR010C050
        '
        Me.lbl050MSR010C050.Location = New System.Drawing.Point(935, 119)
        Me.lbl050MSR010C050.Name = "lbl050MSR010C050"
        Me.lbl050MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl050MSR010C050.TabIndex = 49
        Me.lbl050MSR010C050.Text = "～"
        '
        'num049MSR010C050
        '
        Me.num049MSR010C050.CommaFormat = True
        Me.num049MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num049MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num049MSR010C050.Location = New System.Drawing.Point(800, 116)
        Me.num049MSR010C050.Maximum = "999999999"
        Me.num049MSR010C050.MaxLength = 11
        Me.num049MSR010C050.Minimum = "0"
        Me.num049MSR010C050.Name = "num049MSR010C050"
        Me.num049MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num049MSR010C050.TabIndex = 48
        Me.num049MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk047MSR010C050
        '
        Me.chk047MSR010C050.Comment = ""
        Me.chk047MSR010C050.LinkControls = New String() {"cmb048MSR010C050", "num049MSR010C050", "num051MSR010C050"}
        Me.chk047MSR010C050.Location = New System.Drawing.Point(566, 118)
        Me.chk047MSR010C050.Name = "chk047MSR010C050"
        Me.chk047MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk047MSR010C050.TabIndex = 46
        Me.chk047MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb048MSR010C050
        '
        Me.cmb048MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb048MSR010C050.Comment = ""
        Me.cmb048MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb048MSR010C050.DisplayMemberEx = ""
        Me.cmb048MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MSR010C050.DropDownWidth = 164
        Me.cmb048MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb048MSR010C050.FormattingEnabled = True
        Me.cmb048MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MSR010C050.LinkControl = ""
        Me.cmb048MSR010C050.Location = New System.Drawing.Point(583, 116)
        Me.cmb048MSR010C050.MaxLength = 24
        Me.cmb048MSR010C050.Name = "cmb048MSR010C050"
        Me.cmb048MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb048MSR010C050.TabIndex = 47
        Me.cmb048MSR010C050.ValueMember = "MED_COST_CD"
        '
        'cmb038MSR010C050
        '
        Me.cmb038MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb038MSR010C050.Comment = ""
        Me.cmb038MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb038MSR010C050.DisplayMemberEx = ""
        Me.cmb038MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb038MSR010C050.DropDownWidth = 164
        Me.cmb038MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb038MSR010C050.FormattingEnabled = True
        Me.cmb038MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb038MSR010C050.LinkControl = ""
        Me.cmb038MSR010C050.Location = New System.Drawing.Point(583, 62)
        Me.cmb038MSR010C050.MaxLength = 24
        Me.cmb038MSR010C050.Name = "cmb038MSR010C050"
        Me.cmb038MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb038MSR010C050.TabIndex = 37
        Me.cmb038MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num041MSR010C050
        '
        Me.num041MSR010C050.CommaFormat = True
        Me.num041MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num041MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num041MSR010C050.Location = New System.Drawing.Point(959, 62)
        Me.num041MSR010C050.Maximum = "999999999"
        Me.num041MSR010C050.MaxLength = 11
        Me.num041MSR010C050.Minimum = "0"
        Me.num041MSR010C050.Name = "num041MSR010C050"
        Me.num041MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num041MSR010C050.TabIndex = 40
        Me.num041MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl040MSR010C050
        '
        Me.lbl040MSR010C050.Location = New System.Drawing.Point(935, 65)
        Me.lbl040MSR010C050.Name = "lbl040MSR010C050"
        Me.lbl040MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl040MSR010C050.TabIndex = 39
        Me.lbl040MSR010C050.Text = "～"
        '
        'num039MSR010C050
        '
        Me.num039MSR010C050.CommaFormat = True
        Me.num039MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num039MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num039MSR010C050.Location = New System.Drawing.Point(800, 62)
        Me.num039MSR010C050.Maximum = "999999999"
        Me.num039MSR010C050.MaxLength = 11
        Me.num039MSR010C050.Minimum = "0"
        Me.num039MSR010C050.Name = "num039MSR010C050"
        Me.num039MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num039MSR010C050.TabIndex = 38
        Me.num039MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num046MSR010C050
        '
        Me.num046MSR010C050.CommaFormat = True
        Me.num046MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num046MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num046MSR010C050.Location = New System.Drawing.Point(959, 89)
        Me.num046MSR010C050.Maximum = "999999999"
        Me.num046MSR010C050.MaxLength = 11
        Me.num046MSR010C050.Minimum = "0"
        Me.num046MSR010C050.Name = "num046MSR010C050"
        Me.num046MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num046MSR010C050.TabIndex = 45
        Me.num046MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl045MSR010C050
        '
        Me.lbl045MSR010C050.Location = New System.Drawing.Point(935, 92)
        Me.lbl045MSR010C050.Name = "lbl045MSR010C050"
        Me.lbl045MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl045MSR010C050.TabIndex = 44
        Me.lbl045MSR010C050.Text = "～"
        '
        'num044MSR010C050
        '
        Me.num044MSR010C050.CommaFormat = True
        Me.num044MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num044MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num044MSR010C050.Location = New System.Drawing.Point(800, 89)
        Me.num044MSR010C050.Maximum = "999999999"
        Me.num044MSR010C050.MaxLength = 11
        Me.num044MSR010C050.Minimum = "0"
        Me.num044MSR010C050.Name = "num044MSR010C050"
        Me.num044MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num044MSR010C050.TabIndex = 43
        Me.num044MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk042MSR010C050
        '
        Me.chk042MSR010C050.Comment = ""
        Me.chk042MSR010C050.LinkControls = New String() {"cmb043MSR010C050", "num044MSR010C050", "num046MSR010C050"}
        Me.chk042MSR010C050.Location = New System.Drawing.Point(566, 91)
        Me.chk042MSR010C050.Name = "chk042MSR010C050"
        Me.chk042MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk042MSR010C050.TabIndex = 41
        Me.chk042MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb043MSR010C050
        '
        Me.cmb043MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb043MSR010C050.Comment = ""
        Me.cmb043MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb043MSR010C050.DisplayMemberEx = ""
        Me.cmb043MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb043MSR010C050.DropDownWidth = 164
        Me.cmb043MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb043MSR010C050.FormattingEnabled = True
        Me.cmb043MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb043MSR010C050.LinkControl = ""
        Me.cmb043MSR010C050.Location = New System.Drawing.Point(583, 89)
        Me.cmb043MSR010C050.MaxLength = 24
        Me.cmb043MSR010C050.Name = "cmb043MSR010C050"
        Me.cmb043MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb043MSR010C050.TabIndex = 42
        Me.cmb043MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk037MSR010C050
        '
        Me.chk037MSR010C050.Comment = ""
        Me.chk037MSR010C050.LinkControls = New String() {"cmb038MSR010C050", "num039MSR010C050", "num041MSR010C050"}
        Me.chk037MSR010C050.Location = New System.Drawing.Point(566, 64)
        Me.chk037MSR010C050.Name = "chk037MSR010C050"
        Me.chk037MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk037MSR010C050.TabIndex = 36
        Me.chk037MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb028MSR010C050
        '
        Me.cmb028MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb028MSR010C050.Comment = ""
        Me.cmb028MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb028MSR010C050.DisplayMemberEx = ""
        Me.cmb028MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb028MSR010C050.DropDownWidth = 164
        Me.cmb028MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb028MSR010C050.FormattingEnabled = True
        Me.cmb028MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb028MSR010C050.LinkControl = ""
        Me.cmb028MSR010C050.Location = New System.Drawing.Point(583, 8)
        Me.cmb028MSR010C050.MaxLength = 24
        Me.cmb028MSR010C050.Name = "cmb028MSR010C050"
        Me.cmb028MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb028MSR010C050.TabIndex = 27
        Me.cmb028MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num031MSR010C050
        '
        Me.num031MSR010C050.CommaFormat = True
        Me.num031MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num031MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num031MSR010C050.Location = New System.Drawing.Point(959, 8)
        Me.num031MSR010C050.Maximum = "999999999"
        Me.num031MSR010C050.MaxLength = 11
        Me.num031MSR010C050.Minimum = "0"
        Me.num031MSR010C050.Name = "num031MSR010C050"
        Me.num031MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num031MSR010C050.TabIndex = 30
        Me.num031MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl030MSR010C050
        '
        Me.lbl030MSR010C050.Location = New System.Drawing.Point(935, 11)
        Me.lbl030MSR010C050.Name = "lbl030MSR010C050"
        Me.lbl030MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl030MSR010C050.TabIndex = 29
        Me.lbl030MSR010C050.Text = "～"
        '
        'num029MSR010C050
        '
        Me.num029MSR010C050.CommaFormat = True
        Me.num029MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num029MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num029MSR010C050.Location = New System.Drawing.Point(800, 8)
        Me.num029MSR010C050.Maximum = "999999999"
        Me.num029MSR010C050.MaxLength = 11
        Me.num029MSR010C050.Minimum = "0"
        Me.num029MSR010C050.Name = "num029MSR010C050"
        Me.num029MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num029MSR010C050.TabIndex = 28
        Me.num029MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num036MSR010C050
        '
        Me.num036MSR010C050.CommaFormat = True
        Me.num036MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num036MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num036MSR010C050.Location = New System.Drawing.Point(959, 35)
        Me.num036MSR010C050.Maximum = "999999999"
        Me.num036MSR010C050.MaxLength = 11
        Me.num036MSR010C050.Minimum = "0"
        Me.num036MSR010C050.Name = "num036MSR010C050"
        Me.num036MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num036MSR010C050.TabIndex = 35
        Me.num036MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl035MSR010C050
        '
        Me.lbl035MSR010C050.Location = New System.Drawing.Point(935, 38)
        Me.lbl035MSR010C050.Name = "lbl035MSR010C050"
        Me.lbl035MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl035MSR010C050.TabIndex = 34
        Me.lbl035MSR010C050.Text = "～"
        '
        'num034MSR010C050
        '
        Me.num034MSR010C050.CommaFormat = True
        Me.num034MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num034MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num034MSR010C050.Location = New System.Drawing.Point(800, 35)
        Me.num034MSR010C050.Maximum = "999999999"
        Me.num034MSR010C050.MaxLength = 11
        Me.num034MSR010C050.Minimum = "0"
        Me.num034MSR010C050.Name = "num034MSR010C050"
        Me.num034MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num034MSR010C050.TabIndex = 33
        Me.num034MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk032MSR010C050
        '
        Me.chk032MSR010C050.Comment = ""
        Me.chk032MSR010C050.LinkControls = New String() {"cmb033MSR010C050", "num034MSR010C050", "num036MSR010C050"}
        Me.chk032MSR010C050.Location = New System.Drawing.Point(566, 37)
        Me.chk032MSR010C050.Name = "chk032MSR010C050"
        Me.chk032MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk032MSR010C050.TabIndex = 31
        Me.chk032MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb033MSR010C050
        '
        Me.cmb033MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb033MSR010C050.Comment = ""
        Me.cmb033MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb033MSR010C050.DisplayMemberEx = ""
        Me.cmb033MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb033MSR010C050.DropDownWidth = 164
        Me.cmb033MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb033MSR010C050.FormattingEnabled = True
        Me.cmb033MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb033MSR010C050.LinkControl = ""
        Me.cmb033MSR010C050.Location = New System.Drawing.Point(583, 35)
        Me.cmb033MSR010C050.MaxLength = 24
        Me.cmb033MSR010C050.Name = "cmb033MSR010C050"
        Me.cmb033MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb033MSR010C050.TabIndex = 32
        Me.cmb033MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk027MSR010C050
        '
        Me.chk027MSR010C050.Comment = ""
        Me.chk027MSR010C050.LinkControls = New String() {"cmb028MSR010C050", "num029MSR010C050", "num031MSR010C050"}
        Me.chk027MSR010C050.Location = New System.Drawing.Point(566, 10)
        Me.chk027MSR010C050.Name = "chk027MSR010C050"
        Me.chk027MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk027MSR010C050.TabIndex = 26
        Me.chk027MSR010C050.UseVisualStyleBackColor = True
        '
        'num026MSR010C050
        '
        Me.num026MSR010C050.CommaFormat = True
        Me.num026MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num026MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num026MSR010C050.Location = New System.Drawing.Point(413, 116)
        Me.num026MSR010C050.Maximum = "999999999"
        Me.num026MSR010C050.MaxLength = 11
        Me.num026MSR010C050.Minimum = "0"
        Me.num026MSR010C050.Name = "num026MSR010C050"
        Me.num026MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num026MSR010C050.TabIndex = 25
        Me.num026MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl025MSR010C050
        '
        Me.lbl025MSR010C050.Location = New System.Drawing.Point(389, 119)
        Me.lbl025MSR010C050.Name = "lbl025MSR010C050"
        Me.lbl025MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl025MSR010C050.TabIndex = 24
        Me.lbl025MSR010C050.Text = "～"
        '
        'num024MSR010C050
        '
        Me.num024MSR010C050.CommaFormat = True
        Me.num024MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num024MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num024MSR010C050.Location = New System.Drawing.Point(254, 116)
        Me.num024MSR010C050.Maximum = "999999999"
        Me.num024MSR010C050.MaxLength = 11
        Me.num024MSR010C050.Minimum = "0"
        Me.num024MSR010C050.Name = "num024MSR010C050"
        Me.num024MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num024MSR010C050.TabIndex = 23
        Me.num024MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk022MSR010C050
        '
        Me.chk022MSR010C050.Comment = ""
        Me.chk022MSR010C050.LinkControls = New String() {"cmb023MSR010C050", "num024MSR010C050", "num026MSR010C050"}
        Me.chk022MSR010C050.Location = New System.Drawing.Point(20, 118)
        Me.chk022MSR010C050.Name = "chk022MSR010C050"
        Me.chk022MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk022MSR010C050.TabIndex = 21
        Me.chk022MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb023MSR010C050
        '
        Me.cmb023MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb023MSR010C050.Comment = ""
        Me.cmb023MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb023MSR010C050.DisplayMemberEx = ""
        Me.cmb023MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MSR010C050.DropDownWidth = 164
        Me.cmb023MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023MSR010C050.FormattingEnabled = True
        Me.cmb023MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023MSR010C050.LinkControl = ""
        Me.cmb023MSR010C050.Location = New System.Drawing.Point(37, 116)
        Me.cmb023MSR010C050.MaxLength = 24
        Me.cmb023MSR010C050.Name = "cmb023MSR010C050"
        Me.cmb023MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb023MSR010C050.TabIndex = 22
        Me.cmb023MSR010C050.ValueMember = "MED_COST_CD"
        '
        'cmb013MSR010C050
        '
        Me.cmb013MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb013MSR010C050.Comment = ""
        Me.cmb013MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb013MSR010C050.DisplayMemberEx = ""
        Me.cmb013MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MSR010C050.DropDownWidth = 164
        Me.cmb013MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MSR010C050.FormattingEnabled = True
        Me.cmb013MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb013MSR010C050.LinkControl = ""
        Me.cmb013MSR010C050.Location = New System.Drawing.Point(37, 62)
        Me.cmb013MSR010C050.MaxLength = 24
        Me.cmb013MSR010C050.Name = "cmb013MSR010C050"
        Me.cmb013MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb013MSR010C050.TabIndex = 12
        Me.cmb013MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num016MSR010C050
        '
        Me.num016MSR010C050.CommaFormat = True
        Me.num016MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num016MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num016MSR010C050.Location = New System.Drawing.Point(413, 62)
        Me.num016MSR010C050.Maximum = "999999999"
        Me.num016MSR010C050.MaxLength = 11
        Me.num016MSR010C050.Minimum = "0"
        Me.num016MSR010C050.Name = "num016MSR010C050"
        Me.num016MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num016MSR010C050.TabIndex = 15
        Me.num016MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl015MSR010C050
        '
        Me.lbl015MSR010C050.Location = New System.Drawing.Point(389, 65)
        Me.lbl015MSR010C050.Name = "lbl015MSR010C050"
        Me.lbl015MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl015MSR010C050.TabIndex = 14
        Me.lbl015MSR010C050.Text = "～"
        '
        'num014MSR010C050
        '
        Me.num014MSR010C050.CommaFormat = True
        Me.num014MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num014MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num014MSR010C050.Location = New System.Drawing.Point(254, 62)
        Me.num014MSR010C050.Maximum = "999999999"
        Me.num014MSR010C050.MaxLength = 11
        Me.num014MSR010C050.Minimum = "0"
        Me.num014MSR010C050.Name = "num014MSR010C050"
        Me.num014MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num014MSR010C050.TabIndex = 13
        Me.num014MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num021MSR010C050
        '
        Me.num021MSR010C050.CommaFormat = True
        Me.num021MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num021MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num021MSR010C050.Location = New System.Drawing.Point(413, 89)
        Me.num021MSR010C050.Maximum = "999999999"
        Me.num021MSR010C050.MaxLength = 11
        Me.num021MSR010C050.Minimum = "0"
        Me.num021MSR010C050.Name = "num021MSR010C050"
        Me.num021MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num021MSR010C050.TabIndex = 20
        Me.num021MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl020MSR010C050
        '
        Me.lbl020MSR010C050.Location = New System.Drawing.Point(389, 92)
        Me.lbl020MSR010C050.Name = "lbl020MSR010C050"
        Me.lbl020MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl020MSR010C050.TabIndex = 19
        Me.lbl020MSR010C050.Text = "～"
        '
        'num019MSR010C050
        '
        Me.num019MSR010C050.CommaFormat = True
        Me.num019MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num019MSR010C050.Location = New System.Drawing.Point(254, 89)
        Me.num019MSR010C050.Maximum = "999999999"
        Me.num019MSR010C050.MaxLength = 11
        Me.num019MSR010C050.Minimum = "0"
        Me.num019MSR010C050.Name = "num019MSR010C050"
        Me.num019MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num019MSR010C050.TabIndex = 18
        Me.num019MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk017MSR010C050
        '
        Me.chk017MSR010C050.Comment = ""
        Me.chk017MSR010C050.LinkControls = New String() {"cmb018MSR010C050", "num019MSR010C050", "num021MSR010C050"}
        Me.chk017MSR010C050.Location = New System.Drawing.Point(20, 91)
        Me.chk017MSR010C050.Name = "chk017MSR010C050"
        Me.chk017MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk017MSR010C050.TabIndex = 16
        Me.chk017MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb018MSR010C050
        '
        Me.cmb018MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb018MSR010C050.Comment = ""
        Me.cmb018MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb018MSR010C050.DisplayMemberEx = ""
        Me.cmb018MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb018MSR010C050.DropDownWidth = 164
        Me.cmb018MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb018MSR010C050.FormattingEnabled = True
        Me.cmb018MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb018MSR010C050.LinkControl = ""
        Me.cmb018MSR010C050.Location = New System.Drawing.Point(37, 89)
        Me.cmb018MSR010C050.MaxLength = 24
        Me.cmb018MSR010C050.Name = "cmb018MSR010C050"
        Me.cmb018MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb018MSR010C050.TabIndex = 17
        Me.cmb018MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk012MSR010C050
        '
        Me.chk012MSR010C050.Comment = ""
        Me.chk012MSR010C050.LinkControls = New String() {"cmb013MSR010C050", "num014MSR010C050", "num016MSR010C050"}
        Me.chk012MSR010C050.Location = New System.Drawing.Point(20, 64)
        Me.chk012MSR010C050.Name = "chk012MSR010C050"
        Me.chk012MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk012MSR010C050.TabIndex = 11
        Me.chk012MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb003MSR010C050
        '
        Me.cmb003MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb003MSR010C050.Comment = ""
        Me.cmb003MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb003MSR010C050.DisplayMemberEx = ""
        Me.cmb003MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MSR010C050.DropDownWidth = 164
        Me.cmb003MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MSR010C050.FormattingEnabled = True
        Me.cmb003MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MSR010C050.LinkControl = ""
        Me.cmb003MSR010C050.Location = New System.Drawing.Point(37, 8)
        Me.cmb003MSR010C050.MaxLength = 24
        Me.cmb003MSR010C050.Name = "cmb003MSR010C050"
        Me.cmb003MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb003MSR010C050.TabIndex = 2
        Me.cmb003MSR010C050.ValueMember = "MED_COST_CD"
        '
        'dte063MSR010C050
        '
        Me.dte063MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte063MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte063MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte063MSR010C050.Location = New System.Drawing.Point(844, 332)
        Me.dte063MSR010C050.Name = "dte063MSR010C050"
        Me.dte063MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte063MSR010C050.TabIndex = 62
        '
        'dte061MSR010C050
        '
        Me.dte061MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte061MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte061MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte061MSR010C050.Location = New System.Drawing.Point(706, 332)
        Me.dte061MSR010C050.Name = "dte061MSR010C050"
        Me.dte061MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte061MSR010C050.TabIndex = 60
        Me.dte061MSR010C050.ToDateLinkControl = "dte063MSR010C050"
        '
        'lbl062MSR010C050
        '
        Me.lbl062MSR010C050.Location = New System.Drawing.Point(818, 337)
        Me.lbl062MSR010C050.Name = "lbl062MSR010C050"
        Me.lbl062MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl062MSR010C050.TabIndex = 61
        Me.lbl062MSR010C050.Text = "～"
        '
        'chk060MSR010C050
        '
        Me.chk060MSR010C050.Comment = "新規登録日"
        Me.chk060MSR010C050.LinkControls = New String() {"dte061MSR010C050", "dte063MSR010C050"}
        Me.chk060MSR010C050.Location = New System.Drawing.Point(566, 334)
        Me.chk060MSR010C050.Name = "chk060MSR010C050"
        Me.chk060MSR010C050.Size = New System.Drawing.Size(140, 19)
        Me.chk060MSR010C050.TabIndex = 59
        Me.chk060MSR010C050.Text = "新規登録日"
        Me.chk060MSR010C050.UseVisualStyleBackColor = True
        '
        'dte059MSR010C050
        '
        Me.dte059MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte059MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte059MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte059MSR010C050.Location = New System.Drawing.Point(844, 305)
        Me.dte059MSR010C050.Name = "dte059MSR010C050"
        Me.dte059MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte059MSR010C050.TabIndex = 58
        '
        'dte057MSR010C050
        '
        Me.dte057MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte057MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte057MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte057MSR010C050.Location = New System.Drawing.Point(706, 305)
        Me.dte057MSR010C050.Name = "dte057MSR010C050"
        Me.dte057MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte057MSR010C050.TabIndex = 56
        Me.dte057MSR010C050.ToDateLinkControl = "dte059MSR010C050"
        '
        'lbl058MSR010C050
        '
        Me.lbl058MSR010C050.Location = New System.Drawing.Point(818, 310)
        Me.lbl058MSR010C050.Name = "lbl058MSR010C050"
        Me.lbl058MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl058MSR010C050.TabIndex = 57
        Me.lbl058MSR010C050.Text = "～"
        '
        'chk056MSR010C050
        '
        Me.chk056MSR010C050.Comment = "データ取込日"
        Me.chk056MSR010C050.LinkControls = New String() {"dte057MSR010C050", "dte059MSR010C050"}
        Me.chk056MSR010C050.Location = New System.Drawing.Point(566, 307)
        Me.chk056MSR010C050.Name = "chk056MSR010C050"
        Me.chk056MSR010C050.Size = New System.Drawing.Size(140, 19)
        Me.chk056MSR010C050.TabIndex = 55
        Me.chk056MSR010C050.Text = "データ取込日"
        Me.chk056MSR010C050.UseVisualStyleBackColor = True
        '
        'dte055MSR010C050
        '
        Me.dte055MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte055MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte055MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte055MSR010C050.Location = New System.Drawing.Point(844, 278)
        Me.dte055MSR010C050.Name = "dte055MSR010C050"
        Me.dte055MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte055MSR010C050.TabIndex = 54
        '
        'dte053MSR010C050
        '
        Me.dte053MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte053MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte053MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte053MSR010C050.Location = New System.Drawing.Point(706, 278)
        Me.dte053MSR010C050.Name = "dte053MSR010C050"
        Me.dte053MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte053MSR010C050.TabIndex = 52
        Me.dte053MSR010C050.ToDateLinkControl = "dte055MSR010C050"
        '
        'lbl054MSR010C050
        '
        Me.lbl054MSR010C050.Location = New System.Drawing.Point(818, 283)
        Me.lbl054MSR010C050.Name = "lbl054MSR010C050"
        Me.lbl054MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl054MSR010C050.TabIndex = 53
        Me.lbl054MSR010C050.Text = "～"
        '
        'chk052MSR010C050
        '
        Me.chk052MSR010C050.Comment = "最終更新日"
        Me.chk052MSR010C050.LinkControls = New String() {"dte053MSR010C050", "dte055MSR010C050"}
        Me.chk052MSR010C050.Location = New System.Drawing.Point(566, 280)
        Me.chk052MSR010C050.Name = "chk052MSR010C050"
        Me.chk052MSR010C050.Size = New System.Drawing.Size(140, 19)
        Me.chk052MSR010C050.TabIndex = 51
        Me.chk052MSR010C050.Text = "最終更新日"
        Me.chk052MSR010C050.UseVisualStyleBackColor = True
        '
        'num006MSR010C050
        '
        Me.num006MSR010C050.CommaFormat = True
        Me.num006MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num006MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num006MSR010C050.Location = New System.Drawing.Point(413, 8)
        Me.num006MSR010C050.Maximum = "999999999"
        Me.num006MSR010C050.MaxLength = 11
        Me.num006MSR010C050.Minimum = "0"
        Me.num006MSR010C050.Name = "num006MSR010C050"
        Me.num006MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num006MSR010C050.TabIndex = 5
        Me.num006MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl005MSR010C050
        '
        Me.lbl005MSR010C050.Location = New System.Drawing.Point(389, 11)
        Me.lbl005MSR010C050.Name = "lbl005MSR010C050"
        Me.lbl005MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl005MSR010C050.TabIndex = 4
        Me.lbl005MSR010C050.Text = "～"
        '
        'num004MSR010C050
        '
        Me.num004MSR010C050.CommaFormat = True
        Me.num004MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num004MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num004MSR010C050.Location = New System.Drawing.Point(254, 8)
        Me.num004MSR010C050.Maximum = "999999999"
        Me.num004MSR010C050.MaxLength = 11
        Me.num004MSR010C050.Minimum = "0"
        Me.num004MSR010C050.Name = "num004MSR010C050"
        Me.num004MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num004MSR010C050.TabIndex = 3
        Me.num004MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num011MSR010C050
        '
        Me.num011MSR010C050.CommaFormat = True
        Me.num011MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num011MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num011MSR010C050.Location = New System.Drawing.Point(413, 35)
        Me.num011MSR010C050.Maximum = "999999999"
        Me.num011MSR010C050.MaxLength = 11
        Me.num011MSR010C050.Minimum = "0"
        Me.num011MSR010C050.Name = "num011MSR010C050"
        Me.num011MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num011MSR010C050.TabIndex = 10
        Me.num011MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl010MSR010C050
        '
        Me.lbl010MSR010C050.Location = New System.Drawing.Point(389, 38)
        Me.lbl010MSR010C050.Name = "lbl010MSR010C050"
        Me.lbl010MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl010MSR010C050.TabIndex = 9
        Me.lbl010MSR010C050.Text = "～"
        '
        'num009MSR010C050
        '
        Me.num009MSR010C050.CommaFormat = True
        Me.num009MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MSR010C050.Location = New System.Drawing.Point(254, 35)
        Me.num009MSR010C050.Maximum = "999999999"
        Me.num009MSR010C050.MaxLength = 11
        Me.num009MSR010C050.Minimum = "0"
        Me.num009MSR010C050.Name = "num009MSR010C050"
        Me.num009MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num009MSR010C050.TabIndex = 8
        Me.num009MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk007MSR010C050
        '
        Me.chk007MSR010C050.Comment = ""
        Me.chk007MSR010C050.LinkControls = New String() {"cmb008MSR010C050", "num009MSR010C050", "num011MSR010C050"}
        Me.chk007MSR010C050.Location = New System.Drawing.Point(20, 37)
        Me.chk007MSR010C050.Name = "chk007MSR010C050"
        Me.chk007MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk007MSR010C050.TabIndex = 6
        Me.chk007MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb008MSR010C050
        '
        Me.cmb008MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb008MSR010C050.Comment = ""
        Me.cmb008MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb008MSR010C050.DisplayMemberEx = ""
        Me.cmb008MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MSR010C050.DropDownWidth = 164
        Me.cmb008MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb008MSR010C050.FormattingEnabled = True
        Me.cmb008MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008MSR010C050.LinkControl = ""
        Me.cmb008MSR010C050.Location = New System.Drawing.Point(37, 35)
        Me.cmb008MSR010C050.MaxLength = 24
        Me.cmb008MSR010C050.Name = "cmb008MSR010C050"
        Me.cmb008MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb008MSR010C050.TabIndex = 7
        Me.cmb008MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk002MSR010C050
        '
        Me.chk002MSR010C050.Comment = ""
        Me.chk002MSR010C050.LinkControls = New String() {"cmb003MSR010C050", "num004MSR010C050", "num006MSR010C050"}
        Me.chk002MSR010C050.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C050.Name = "chk002MSR010C050"
        Me.chk002MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk002MSR010C050.TabIndex = 1
        Me.chk002MSR010C050.UseVisualStyleBackColor = True
        '
        'tpg064MSR010C050
        '
        Me.tpg064MSR010C050.BackColor = System.Drawing.SystemColors.Control
        Me.tpg064MSR010C050.Controls.Add(Me.num114MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl113MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num112MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk110MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb111MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb101MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num104MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl103MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num102MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num109MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl108MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num107MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk105MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb106MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk100MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb091MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num094MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl093MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num092MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num099MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl098MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num097MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk095MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb096MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk090MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.dte126MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.dte124MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl125MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk123MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.dte122MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.dte120MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl121MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk119MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.dte118MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.dte116MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl117MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk115MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num089MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl088MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num087MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk085MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb086MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb076MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num079MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl078MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num077MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num084MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl083MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num082MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk080MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb081MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk075MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb066MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num069MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl068MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num067MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num074MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.lbl073MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.num072MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk070MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.cmb071MSR010C050)
        Me.tpg064MSR010C050.Controls.Add(Me.chk065MSR010C050)
        Me.tpg064MSR010C050.Location = New System.Drawing.Point(4, 25)
        Me.tpg064MSR010C050.Name = "tpg064MSR010C050"
        Me.tpg064MSR010C050.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg064MSR010C050.Size = New System.Drawing.Size(1132, 411)
        Me.tpg064MSR010C050.TabIndex = 1
        Me.tpg064MSR010C050.Text = "科歴単位"
        '
        'num114MSR010C050
        '
        Me.num114MSR010C050.CommaFormat = True
        Me.num114MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num114MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num114MSR010C050.Location = New System.Drawing.Point(959, 116)
        Me.num114MSR010C050.Maximum = "999999999"
        Me.num114MSR010C050.MaxLength = 11
        Me.num114MSR010C050.Minimum = "0"
        Me.num114MSR010C050.Name = "num114MSR010C050"
        Me.num114MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num114MSR010C050.TabIndex = 50
        Me.num114MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl113MSR010C050
        '
        Me.lbl113MSR010C050.Location = New System.Drawing.Point(935, 119)
        Me.lbl113MSR010C050.Name = "lbl113MSR010C050"
        Me.lbl113MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl113MSR010C050.TabIndex = 49
        Me.lbl113MSR010C050.Text = "～"
        '
        'num112MSR010C050
        '
        Me.num112MSR010C050.CommaFormat = True
        Me.num112MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num112MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num112MSR010C050.Location = New System.Drawing.Point(800, 116)
        Me.num112MSR010C050.Maximum = "999999999"
        Me.num112MSR010C050.MaxLength = 11
        Me.num112MSR010C050.Minimum = "0"
        Me.num112MSR010C050.Name = "num112MSR010C050"
        Me.num112MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num112MSR010C050.TabIndex = 48
        Me.num112MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk110MSR010C050
        '
        Me.chk110MSR010C050.Comment = ""
        Me.chk110MSR010C050.LinkControls = New String() {"cmb111MSR010C050", "num112MSR010C050", "num114MSR010C050"}
        Me.chk110MSR010C050.Location = New System.Drawing.Point(566, 118)
        Me.chk110MSR010C050.Name = "chk110MSR010C050"
        Me.chk110MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk110MSR010C050.TabIndex = 46
        Me.chk110MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb111MSR010C050
        '
        Me.cmb111MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb111MSR010C050.Comment = ""
        Me.cmb111MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb111MSR010C050.DisplayMemberEx = ""
        Me.cmb111MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb111MSR010C050.DropDownWidth = 164
        Me.cmb111MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb111MSR010C050.FormattingEnabled = True
        Me.cmb111MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb111MSR010C050.LinkControl = ""
        Me.cmb111MSR010C050.Location = New System.Drawing.Point(583, 116)
        Me.cmb111MSR010C050.MaxLength = 12
        Me.cmb111MSR010C050.Name = "cmb111MSR010C050"
        Me.cmb111MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb111MSR010C050.TabIndex = 47
        Me.cmb111MSR010C050.ValueMember = "MED_COST_CD"
        '
        'cmb101MSR010C050
        '
        Me.cmb101MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb101MSR010C050.Comment = ""
        Me.cmb101MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb101MSR010C050.DisplayMemberEx = ""
        Me.cmb101MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb101MSR010C050.DropDownWidth = 164
        Me.cmb101MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb101MSR010C050.FormattingEnabled = True
        Me.cmb101MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb101MSR010C050.LinkControl = ""
        Me.cmb101MSR010C050.Location = New System.Drawing.Point(583, 62)
        Me.cmb101MSR010C050.MaxLength = 12
        Me.cmb101MSR010C050.Name = "cmb101MSR010C050"
        Me.cmb101MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb101MSR010C050.TabIndex = 37
        Me.cmb101MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num104MSR010C050
        '
        Me.num104MSR010C050.CommaFormat = True
        Me.num104MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num104MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num104MSR010C050.Location = New System.Drawing.Point(959, 62)
        Me.num104MSR010C050.Maximum = "999999999"
        Me.num104MSR010C050.MaxLength = 11
        Me.num104MSR010C050.Minimum = "0"
        Me.num104MSR010C050.Name = "num104MSR010C050"
        Me.num104MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num104MSR010C050.TabIndex = 40
        Me.num104MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl103MSR010C050
        '
        Me.lbl103MSR010C050.Location = New System.Drawing.Point(935, 65)
        Me.lbl103MSR010C050.Name = "lbl103MSR010C050"
        Me.lbl103MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl103MSR010C050.TabIndex = 39
        Me.lbl103MSR010C050.Text = "～"
        '
        'num102MSR010C050
        '
        Me.num102MSR010C050.CommaFormat = True
        Me.num102MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num102MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num102MSR010C050.Location = New System.Drawing.Point(800, 62)
        Me.num102MSR010C050.Maximum = "999999999"
        Me.num102MSR010C050.MaxLength = 11
        Me.num102MSR010C050.Minimum = "0"
        Me.num102MSR010C050.Name = "num102MSR010C050"
        Me.num102MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num102MSR010C050.TabIndex = 38
        Me.num102MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num109MSR010C050
        '
        Me.num109MSR010C050.CommaFormat = True
        Me.num109MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num109MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num109MSR010C050.Location = New System.Drawing.Point(959, 89)
        Me.num109MSR010C050.Maximum = "999999999"
        Me.num109MSR010C050.MaxLength = 11
        Me.num109MSR010C050.Minimum = "0"
        Me.num109MSR010C050.Name = "num109MSR010C050"
        Me.num109MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num109MSR010C050.TabIndex = 45
        Me.num109MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl108MSR010C050
        '
        Me.lbl108MSR010C050.Location = New System.Drawing.Point(935, 92)
        Me.lbl108MSR010C050.Name = "lbl108MSR010C050"
        Me.lbl108MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl108MSR010C050.TabIndex = 44
        Me.lbl108MSR010C050.Text = "～"
        '
        'num107MSR010C050
        '
        Me.num107MSR010C050.CommaFormat = True
        Me.num107MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num107MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num107MSR010C050.Location = New System.Drawing.Point(800, 89)
        Me.num107MSR010C050.Maximum = "999999999"
        Me.num107MSR010C050.MaxLength = 11
        Me.num107MSR010C050.Minimum = "0"
        Me.num107MSR010C050.Name = "num107MSR010C050"
        Me.num107MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num107MSR010C050.TabIndex = 43
        Me.num107MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk105MSR010C050
        '
        Me.chk105MSR010C050.Comment = ""
        Me.chk105MSR010C050.LinkControls = New String() {"cmb106MSR010C050", "num107MSR010C050", "num109MSR010C050"}
        Me.chk105MSR010C050.Location = New System.Drawing.Point(566, 91)
        Me.chk105MSR010C050.Name = "chk105MSR010C050"
        Me.chk105MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk105MSR010C050.TabIndex = 41
        Me.chk105MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb106MSR010C050
        '
        Me.cmb106MSR010C050.ColWidths = New String() {"0", "20"}
        Me.cmb106MSR010C050.Comment = ""
        Me.cmb106MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb106MSR010C050.DisplayMemberEx = ""
        Me.cmb106MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb106MSR010C050.DropDownWidth = 164
        Me.cmb106MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb106MSR010C050.FormattingEnabled = True
        Me.cmb106MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb106MSR010C050.LinkControl = ""
        Me.cmb106MSR010C050.Location = New System.Drawing.Point(583, 89)
        Me.cmb106MSR010C050.MaxLength = 12
        Me.cmb106MSR010C050.Name = "cmb106MSR010C050"
        Me.cmb106MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb106MSR010C050.TabIndex = 42
        Me.cmb106MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk100MSR010C050
        '
        Me.chk100MSR010C050.Comment = ""
        Me.chk100MSR010C050.LinkControls = New String() {"cmb101MSR010C050", "num102MSR010C050", "num104MSR010C050"}
        Me.chk100MSR010C050.Location = New System.Drawing.Point(566, 64)
        Me.chk100MSR010C050.Name = "chk100MSR010C050"
        Me.chk100MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk100MSR010C050.TabIndex = 36
        Me.chk100MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb091MSR010C050
        '
        Me.cmb091MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb091MSR010C050.Comment = ""
        Me.cmb091MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb091MSR010C050.DisplayMemberEx = ""
        Me.cmb091MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb091MSR010C050.DropDownWidth = 195
        Me.cmb091MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb091MSR010C050.FormattingEnabled = True
        Me.cmb091MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb091MSR010C050.LinkControl = ""
        Me.cmb091MSR010C050.Location = New System.Drawing.Point(583, 8)
        Me.cmb091MSR010C050.MaxLength = 12
        Me.cmb091MSR010C050.Name = "cmb091MSR010C050"
        Me.cmb091MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb091MSR010C050.TabIndex = 27
        Me.cmb091MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num094MSR010C050
        '
        Me.num094MSR010C050.CommaFormat = True
        Me.num094MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num094MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num094MSR010C050.Location = New System.Drawing.Point(959, 8)
        Me.num094MSR010C050.Maximum = "999999999"
        Me.num094MSR010C050.MaxLength = 11
        Me.num094MSR010C050.Minimum = "0"
        Me.num094MSR010C050.Name = "num094MSR010C050"
        Me.num094MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num094MSR010C050.TabIndex = 30
        Me.num094MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl093MSR010C050
        '
        Me.lbl093MSR010C050.Location = New System.Drawing.Point(935, 11)
        Me.lbl093MSR010C050.Name = "lbl093MSR010C050"
        Me.lbl093MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl093MSR010C050.TabIndex = 29
        Me.lbl093MSR010C050.Text = "～"
        '
        'num092MSR010C050
        '
        Me.num092MSR010C050.CommaFormat = True
        Me.num092MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num092MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num092MSR010C050.Location = New System.Drawing.Point(800, 8)
        Me.num092MSR010C050.Maximum = "999999999"
        Me.num092MSR010C050.MaxLength = 11
        Me.num092MSR010C050.Minimum = "0"
        Me.num092MSR010C050.Name = "num092MSR010C050"
        Me.num092MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num092MSR010C050.TabIndex = 28
        Me.num092MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num099MSR010C050
        '
        Me.num099MSR010C050.CommaFormat = True
        Me.num099MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num099MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num099MSR010C050.Location = New System.Drawing.Point(959, 35)
        Me.num099MSR010C050.Maximum = "999999999"
        Me.num099MSR010C050.MaxLength = 11
        Me.num099MSR010C050.Minimum = "0"
        Me.num099MSR010C050.Name = "num099MSR010C050"
        Me.num099MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num099MSR010C050.TabIndex = 35
        Me.num099MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl098MSR010C050
        '
        Me.lbl098MSR010C050.Location = New System.Drawing.Point(935, 38)
        Me.lbl098MSR010C050.Name = "lbl098MSR010C050"
        Me.lbl098MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl098MSR010C050.TabIndex = 34
        Me.lbl098MSR010C050.Text = "～"
        '
        'num097MSR010C050
        '
        Me.num097MSR010C050.CommaFormat = True
        Me.num097MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num097MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num097MSR010C050.Location = New System.Drawing.Point(800, 35)
        Me.num097MSR010C050.Maximum = "999999999"
        Me.num097MSR010C050.MaxLength = 11
        Me.num097MSR010C050.Minimum = "0"
        Me.num097MSR010C050.Name = "num097MSR010C050"
        Me.num097MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num097MSR010C050.TabIndex = 33
        Me.num097MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk095MSR010C050
        '
        Me.chk095MSR010C050.Comment = ""
        Me.chk095MSR010C050.LinkControls = New String() {"cmb096MSR010C050", "num097MSR010C050", "num099MSR010C050"}
        Me.chk095MSR010C050.Location = New System.Drawing.Point(566, 37)
        Me.chk095MSR010C050.Name = "chk095MSR010C050"
        Me.chk095MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk095MSR010C050.TabIndex = 31
        Me.chk095MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb096MSR010C050
        '
        Me.cmb096MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb096MSR010C050.Comment = ""
        Me.cmb096MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb096MSR010C050.DisplayMemberEx = ""
        Me.cmb096MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb096MSR010C050.DropDownWidth = 195
        Me.cmb096MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb096MSR010C050.FormattingEnabled = True
        Me.cmb096MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb096MSR010C050.LinkControl = ""
        Me.cmb096MSR010C050.Location = New System.Drawing.Point(583, 35)
        Me.cmb096MSR010C050.MaxLength = 12
        Me.cmb096MSR010C050.Name = "cmb096MSR010C050"
        Me.cmb096MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb096MSR010C050.TabIndex = 32
        Me.cmb096MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk090MSR010C050
        '
        Me.chk090MSR010C050.Comment = ""
        Me.chk090MSR010C050.LinkControls = New String() {"cmb091MSR010C050", "num092MSR010C050", "num094MSR010C050"}
        Me.chk090MSR010C050.Location = New System.Drawing.Point(566, 10)
        Me.chk090MSR010C050.Name = "chk090MSR010C050"
        Me.chk090MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk090MSR010C050.TabIndex = 26
        Me.chk090MSR010C050.UseVisualStyleBackColor = True
        '
        'dte126MSR010C050
        '
        Me.dte126MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte126MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte126MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte126MSR010C050.Location = New System.Drawing.Point(844, 332)
        Me.dte126MSR010C050.Name = "dte126MSR010C050"
        Me.dte126MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte126MSR010C050.TabIndex = 62
        '
        'dte124MSR010C050
        '
        Me.dte124MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte124MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte124MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte124MSR010C050.Location = New System.Drawing.Point(706, 332)
        Me.dte124MSR010C050.Name = "dte124MSR010C050"
        Me.dte124MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte124MSR010C050.TabIndex = 60
        Me.dte124MSR010C050.ToDateLinkControl = "dte126MSR010C050"
        '
        'lbl125MSR010C050
        '
        Me.lbl125MSR010C050.Location = New System.Drawing.Point(818, 337)
        Me.lbl125MSR010C050.Name = "lbl125MSR010C050"
        Me.lbl125MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl125MSR010C050.TabIndex = 61
        Me.lbl125MSR010C050.Text = "～"
        '
        'chk123MSR010C050
        '
        Me.chk123MSR010C050.Comment = "新規登録日"
        Me.chk123MSR010C050.LinkControls = New String() {"dte124MSR010C050", "dte126MSR010C050"}
        Me.chk123MSR010C050.Location = New System.Drawing.Point(566, 334)
        Me.chk123MSR010C050.Name = "chk123MSR010C050"
        Me.chk123MSR010C050.Size = New System.Drawing.Size(140, 19)
        Me.chk123MSR010C050.TabIndex = 59
        Me.chk123MSR010C050.Text = "新規登録日"
        Me.chk123MSR010C050.UseVisualStyleBackColor = True
        '
        'dte122MSR010C050
        '
        Me.dte122MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte122MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte122MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte122MSR010C050.Location = New System.Drawing.Point(844, 305)
        Me.dte122MSR010C050.Name = "dte122MSR010C050"
        Me.dte122MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte122MSR010C050.TabIndex = 58
        '
        'dte120MSR010C050
        '
        Me.dte120MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte120MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte120MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte120MSR010C050.Location = New System.Drawing.Point(706, 305)
        Me.dte120MSR010C050.Name = "dte120MSR010C050"
        Me.dte120MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte120MSR010C050.TabIndex = 56
        Me.dte120MSR010C050.ToDateLinkControl = "dte122MSR010C050"
        '
        'lbl121MSR010C050
        '
        Me.lbl121MSR010C050.Location = New System.Drawing.Point(818, 310)
        Me.lbl121MSR010C050.Name = "lbl121MSR010C050"
        Me.lbl121MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl121MSR010C050.TabIndex = 57
        Me.lbl121MSR010C050.Text = "～"
        '
        'chk119MSR010C050
        '
        Me.chk119MSR010C050.Comment = "データ取込日"
        Me.chk119MSR010C050.LinkControls = New String() {"dte120MSR010C050", "dte122MSR010C050"}
        Me.chk119MSR010C050.Location = New System.Drawing.Point(566, 307)
        Me.chk119MSR010C050.Name = "chk119MSR010C050"
        Me.chk119MSR010C050.Size = New System.Drawing.Size(140, 19)
        Me.chk119MSR010C050.TabIndex = 55
        Me.chk119MSR010C050.Text = "データ取込日"
        Me.chk119MSR010C050.UseVisualStyleBackColor = True
        '
        'dte118MSR010C050
        '
        Me.dte118MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte118MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte118MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte118MSR010C050.Location = New System.Drawing.Point(844, 278)
        Me.dte118MSR010C050.Name = "dte118MSR010C050"
        Me.dte118MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte118MSR010C050.TabIndex = 54
        '
        'dte116MSR010C050
        '
        Me.dte116MSR010C050.DateValue = New Date(CType(0, Long))
        Me.dte116MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte116MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte116MSR010C050.Location = New System.Drawing.Point(706, 278)
        Me.dte116MSR010C050.Name = "dte116MSR010C050"
        Me.dte116MSR010C050.Size = New System.Drawing.Size(111, 24)
        Me.dte116MSR010C050.TabIndex = 52
        Me.dte116MSR010C050.ToDateLinkControl = "dte118MSR010C050"
        '
        'lbl117MSR010C050
        '
        Me.lbl117MSR010C050.Location = New System.Drawing.Point(818, 283)
        Me.lbl117MSR010C050.Name = "lbl117MSR010C050"
        Me.lbl117MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl117MSR010C050.TabIndex = 53
        Me.lbl117MSR010C050.Text = "～"
        '
        'chk115MSR010C050
        '
        Me.chk115MSR010C050.Comment = "最終更新日"
        Me.chk115MSR010C050.LinkControls = New String() {"dte116MSR010C050", "dte118MSR010C050"}
        Me.chk115MSR010C050.Location = New System.Drawing.Point(566, 280)
        Me.chk115MSR010C050.Name = "chk115MSR010C050"
        Me.chk115MSR010C050.Size = New System.Drawing.Size(140, 19)
        Me.chk115MSR010C050.TabIndex = 51
        Me.chk115MSR010C050.Text = "最終更新日"
        Me.chk115MSR010C050.UseVisualStyleBackColor = True
        '
        'num089MSR010C050
        '
        Me.num089MSR010C050.CommaFormat = True
        Me.num089MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num089MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num089MSR010C050.Location = New System.Drawing.Point(413, 116)
        Me.num089MSR010C050.Maximum = "999999999"
        Me.num089MSR010C050.MaxLength = 11
        Me.num089MSR010C050.Minimum = "0"
        Me.num089MSR010C050.Name = "num089MSR010C050"
        Me.num089MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num089MSR010C050.TabIndex = 25
        Me.num089MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl088MSR010C050
        '
        Me.lbl088MSR010C050.Location = New System.Drawing.Point(389, 119)
        Me.lbl088MSR010C050.Name = "lbl088MSR010C050"
        Me.lbl088MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl088MSR010C050.TabIndex = 24
        Me.lbl088MSR010C050.Text = "～"
        '
        'num087MSR010C050
        '
        Me.num087MSR010C050.CommaFormat = True
        Me.num087MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num087MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num087MSR010C050.Location = New System.Drawing.Point(254, 116)
        Me.num087MSR010C050.Maximum = "999999999"
        Me.num087MSR010C050.MaxLength = 11
        Me.num087MSR010C050.Minimum = "0"
        Me.num087MSR010C050.Name = "num087MSR010C050"
        Me.num087MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num087MSR010C050.TabIndex = 23
        Me.num087MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk085MSR010C050
        '
        Me.chk085MSR010C050.Comment = ""
        Me.chk085MSR010C050.LinkControls = New String() {"cmb086MSR010C050", "num087MSR010C050", "num089MSR010C050"}
        Me.chk085MSR010C050.Location = New System.Drawing.Point(20, 118)
        Me.chk085MSR010C050.Name = "chk085MSR010C050"
        Me.chk085MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk085MSR010C050.TabIndex = 21
        Me.chk085MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb086MSR010C050
        '
        Me.cmb086MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb086MSR010C050.Comment = ""
        Me.cmb086MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb086MSR010C050.DisplayMemberEx = ""
        Me.cmb086MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb086MSR010C050.DropDownWidth = 195
        Me.cmb086MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb086MSR010C050.FormattingEnabled = True
        Me.cmb086MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb086MSR010C050.LinkControl = ""
        Me.cmb086MSR010C050.Location = New System.Drawing.Point(37, 116)
        Me.cmb086MSR010C050.MaxLength = 12
        Me.cmb086MSR010C050.Name = "cmb086MSR010C050"
        Me.cmb086MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb086MSR010C050.TabIndex = 22
        Me.cmb086MSR010C050.ValueMember = "MED_COST_CD"
        '
        'cmb076MSR010C050
        '
        Me.cmb076MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb076MSR010C050.Comment = ""
        Me.cmb076MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb076MSR010C050.DisplayMemberEx = ""
        Me.cmb076MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb076MSR010C050.DropDownWidth = 195
        Me.cmb076MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb076MSR010C050.FormattingEnabled = True
        Me.cmb076MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb076MSR010C050.LinkControl = ""
        Me.cmb076MSR010C050.Location = New System.Drawing.Point(37, 62)
        Me.cmb076MSR010C050.MaxLength = 12
        Me.cmb076MSR010C050.Name = "cmb076MSR010C050"
        Me.cmb076MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb076MSR010C050.TabIndex = 12
        Me.cmb076MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num079MSR010C050
        '
        Me.num079MSR010C050.CommaFormat = True
        Me.num079MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num079MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num079MSR010C050.Location = New System.Drawing.Point(413, 62)
        Me.num079MSR010C050.Maximum = "999999999"
        Me.num079MSR010C050.MaxLength = 11
        Me.num079MSR010C050.Minimum = "0"
        Me.num079MSR010C050.Name = "num079MSR010C050"
        Me.num079MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num079MSR010C050.TabIndex = 15
        Me.num079MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl078MSR010C050
        '
        Me.lbl078MSR010C050.Location = New System.Drawing.Point(389, 65)
        Me.lbl078MSR010C050.Name = "lbl078MSR010C050"
        Me.lbl078MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl078MSR010C050.TabIndex = 14
        Me.lbl078MSR010C050.Text = "～"
        '
        'num077MSR010C050
        '
        Me.num077MSR010C050.CommaFormat = True
        Me.num077MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num077MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num077MSR010C050.Location = New System.Drawing.Point(254, 62)
        Me.num077MSR010C050.Maximum = "999999999"
        Me.num077MSR010C050.MaxLength = 11
        Me.num077MSR010C050.Minimum = "0"
        Me.num077MSR010C050.Name = "num077MSR010C050"
        Me.num077MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num077MSR010C050.TabIndex = 13
        Me.num077MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num084MSR010C050
        '
        Me.num084MSR010C050.CommaFormat = True
        Me.num084MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num084MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num084MSR010C050.Location = New System.Drawing.Point(413, 89)
        Me.num084MSR010C050.Maximum = "999999999"
        Me.num084MSR010C050.MaxLength = 11
        Me.num084MSR010C050.Minimum = "0"
        Me.num084MSR010C050.Name = "num084MSR010C050"
        Me.num084MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num084MSR010C050.TabIndex = 20
        Me.num084MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl083MSR010C050
        '
        Me.lbl083MSR010C050.Location = New System.Drawing.Point(389, 92)
        Me.lbl083MSR010C050.Name = "lbl083MSR010C050"
        Me.lbl083MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl083MSR010C050.TabIndex = 19
        Me.lbl083MSR010C050.Text = "～"
        '
        'num082MSR010C050
        '
        Me.num082MSR010C050.CommaFormat = True
        Me.num082MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num082MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num082MSR010C050.Location = New System.Drawing.Point(254, 89)
        Me.num082MSR010C050.Maximum = "999999999"
        Me.num082MSR010C050.MaxLength = 11
        Me.num082MSR010C050.Minimum = "0"
        Me.num082MSR010C050.Name = "num082MSR010C050"
        Me.num082MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num082MSR010C050.TabIndex = 18
        Me.num082MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk080MSR010C050
        '
        Me.chk080MSR010C050.Comment = ""
        Me.chk080MSR010C050.LinkControls = New String() {"cmb081MSR010C050", "num082MSR010C050", "num084MSR010C050"}
        Me.chk080MSR010C050.Location = New System.Drawing.Point(20, 91)
        Me.chk080MSR010C050.Name = "chk080MSR010C050"
        Me.chk080MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk080MSR010C050.TabIndex = 16
        Me.chk080MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb081MSR010C050
        '
        Me.cmb081MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb081MSR010C050.Comment = ""
        Me.cmb081MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb081MSR010C050.DisplayMemberEx = ""
        Me.cmb081MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb081MSR010C050.DropDownWidth = 195
        Me.cmb081MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb081MSR010C050.FormattingEnabled = True
        Me.cmb081MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb081MSR010C050.LinkControl = ""
        Me.cmb081MSR010C050.Location = New System.Drawing.Point(37, 89)
        Me.cmb081MSR010C050.MaxLength = 12
        Me.cmb081MSR010C050.Name = "cmb081MSR010C050"
        Me.cmb081MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb081MSR010C050.TabIndex = 17
        Me.cmb081MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk075MSR010C050
        '
        Me.chk075MSR010C050.Comment = ""
        Me.chk075MSR010C050.LinkControls = New String() {"cmb076MSR010C050", "num077MSR010C050", "num079MSR010C050"}
        Me.chk075MSR010C050.Location = New System.Drawing.Point(20, 64)
        Me.chk075MSR010C050.Name = "chk075MSR010C050"
        Me.chk075MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk075MSR010C050.TabIndex = 11
        Me.chk075MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb066MSR010C050
        '
        Me.cmb066MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb066MSR010C050.Comment = ""
        Me.cmb066MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb066MSR010C050.DisplayMemberEx = ""
        Me.cmb066MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb066MSR010C050.DropDownWidth = 195
        Me.cmb066MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb066MSR010C050.FormattingEnabled = True
        Me.cmb066MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb066MSR010C050.LinkControl = ""
        Me.cmb066MSR010C050.Location = New System.Drawing.Point(37, 8)
        Me.cmb066MSR010C050.MaxLength = 12
        Me.cmb066MSR010C050.Name = "cmb066MSR010C050"
        Me.cmb066MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb066MSR010C050.TabIndex = 2
        Me.cmb066MSR010C050.ValueMember = "MED_COST_CD"
        '
        'num069MSR010C050
        '
        Me.num069MSR010C050.CommaFormat = True
        Me.num069MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num069MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num069MSR010C050.Location = New System.Drawing.Point(413, 8)
        Me.num069MSR010C050.Maximum = "999999999"
        Me.num069MSR010C050.MaxLength = 11
        Me.num069MSR010C050.Minimum = "0"
        Me.num069MSR010C050.Name = "num069MSR010C050"
        Me.num069MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num069MSR010C050.TabIndex = 5
        Me.num069MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl068MSR010C050
        '
        Me.lbl068MSR010C050.Location = New System.Drawing.Point(389, 11)
        Me.lbl068MSR010C050.Name = "lbl068MSR010C050"
        Me.lbl068MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl068MSR010C050.TabIndex = 4
        Me.lbl068MSR010C050.Text = "～"
        '
        'num067MSR010C050
        '
        Me.num067MSR010C050.CommaFormat = True
        Me.num067MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num067MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num067MSR010C050.Location = New System.Drawing.Point(254, 8)
        Me.num067MSR010C050.Maximum = "999999999"
        Me.num067MSR010C050.MaxLength = 11
        Me.num067MSR010C050.Minimum = "0"
        Me.num067MSR010C050.Name = "num067MSR010C050"
        Me.num067MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num067MSR010C050.TabIndex = 3
        Me.num067MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'num074MSR010C050
        '
        Me.num074MSR010C050.CommaFormat = True
        Me.num074MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num074MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num074MSR010C050.Location = New System.Drawing.Point(413, 35)
        Me.num074MSR010C050.Maximum = "999999999"
        Me.num074MSR010C050.MaxLength = 11
        Me.num074MSR010C050.Minimum = "0"
        Me.num074MSR010C050.Name = "num074MSR010C050"
        Me.num074MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num074MSR010C050.TabIndex = 10
        Me.num074MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl073MSR010C050
        '
        Me.lbl073MSR010C050.Location = New System.Drawing.Point(389, 38)
        Me.lbl073MSR010C050.Name = "lbl073MSR010C050"
        Me.lbl073MSR010C050.Size = New System.Drawing.Size(23, 15)
        Me.lbl073MSR010C050.TabIndex = 9
        Me.lbl073MSR010C050.Text = "～"
        '
        'num072MSR010C050
        '
        Me.num072MSR010C050.CommaFormat = True
        Me.num072MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num072MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num072MSR010C050.Location = New System.Drawing.Point(254, 35)
        Me.num072MSR010C050.Maximum = "999999999"
        Me.num072MSR010C050.MaxLength = 11
        Me.num072MSR010C050.Minimum = "0"
        Me.num072MSR010C050.Name = "num072MSR010C050"
        Me.num072MSR010C050.Size = New System.Drawing.Size(135, 22)
        Me.num072MSR010C050.TabIndex = 8
        Me.num072MSR010C050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk070MSR010C050
        '
        Me.chk070MSR010C050.Comment = ""
        Me.chk070MSR010C050.LinkControls = New String() {"cmb071MSR010C050", "num072MSR010C050", "num074MSR010C050"}
        Me.chk070MSR010C050.Location = New System.Drawing.Point(20, 37)
        Me.chk070MSR010C050.Name = "chk070MSR010C050"
        Me.chk070MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk070MSR010C050.TabIndex = 6
        Me.chk070MSR010C050.UseVisualStyleBackColor = True
        '
        'cmb071MSR010C050
        '
        Me.cmb071MSR010C050.ColWidths = New String() {"0", "24"}
        Me.cmb071MSR010C050.Comment = ""
        Me.cmb071MSR010C050.DisplayMember = "MED_COST_NM"
        Me.cmb071MSR010C050.DisplayMemberEx = ""
        Me.cmb071MSR010C050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb071MSR010C050.DropDownWidth = 195
        Me.cmb071MSR010C050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb071MSR010C050.FormattingEnabled = True
        Me.cmb071MSR010C050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb071MSR010C050.LinkControl = ""
        Me.cmb071MSR010C050.Location = New System.Drawing.Point(37, 35)
        Me.cmb071MSR010C050.MaxLength = 12
        Me.cmb071MSR010C050.Name = "cmb071MSR010C050"
        Me.cmb071MSR010C050.Size = New System.Drawing.Size(215, 23)
        Me.cmb071MSR010C050.TabIndex = 7
        Me.cmb071MSR010C050.ValueMember = "MED_COST_CD"
        '
        'chk065MSR010C050
        '
        Me.chk065MSR010C050.Comment = ""
        Me.chk065MSR010C050.LinkControls = New String() {"cmb066MSR010C050", "num067MSR010C050", "num069MSR010C050"}
        Me.chk065MSR010C050.Location = New System.Drawing.Point(20, 10)
        Me.chk065MSR010C050.Name = "chk065MSR010C050"
        Me.chk065MSR010C050.Size = New System.Drawing.Size(15, 19)
        Me.chk065MSR010C050.TabIndex = 1
        Me.chk065MSR010C050.UseVisualStyleBackColor = True
        '
        'MSR010C050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "医療費"
        Me.Name = "MSR010C050"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C050.ResumeLayout(False)
        Me.tpg001MSR010C050.PerformLayout()
        Me.tpg064MSR010C050.ResumeLayout(False)
        Me.tpg064MSR010C050.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
