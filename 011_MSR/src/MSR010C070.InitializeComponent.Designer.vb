Partial Class MSR010C070
    Inherits MSR.MSR000C030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tpg001MSR010C070 = New System.Windows.Forms.TabPage()
        Me.cmb039MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk038MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik041MSR010C070 = New TELREMEX.BT_Like()
        Me.txt040MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb035MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk034MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik037MSR010C070 = New TELREMEX.BT_Like()
        Me.txt036MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb031MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk030MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik033MSR010C070 = New TELREMEX.BT_Like()
        Me.txt032MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb027MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk026MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik029MSR010C070 = New TELREMEX.BT_Like()
        Me.txt028MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb023MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk022MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik025MSR010C070 = New TELREMEX.BT_Like()
        Me.txt024MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb019MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk018MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik021MSR010C070 = New TELREMEX.BT_Like()
        Me.txt020MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb015MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk014MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik017MSR010C070 = New TELREMEX.BT_Like()
        Me.txt016MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb011MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk010MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik013MSR010C070 = New TELREMEX.BT_Like()
        Me.txt012MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb007MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk006MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik009MSR010C070 = New TELREMEX.BT_Like()
        Me.txt008MSR010C070 = New TELREMEX.BT_TextBox()
        Me.cmb003MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk002MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.lik005MSR010C070 = New TELREMEX.BT_Like()
        Me.txt004MSR010C070 = New TELREMEX.BT_TextBox()
        Me.tpg042MSR010C070 = New System.Windows.Forms.TabPage()
        Me.num092MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl091MSR010C070 = New System.Windows.Forms.Label()
        Me.num090MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb089MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk088MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num087MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl086MSR010C070 = New System.Windows.Forms.Label()
        Me.num085MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb084MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk083MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num082MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl081MSR010C070 = New System.Windows.Forms.Label()
        Me.num080MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb079MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk078MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num077MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl076MSR010C070 = New System.Windows.Forms.Label()
        Me.num075MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb074MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk073MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num072MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl071MSR010C070 = New System.Windows.Forms.Label()
        Me.num070MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb069MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk068MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num067MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl066MSR010C070 = New System.Windows.Forms.Label()
        Me.num065MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb064MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk063MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num062MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl061MSR010C070 = New System.Windows.Forms.Label()
        Me.num060MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb059MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk058MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num057MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl056MSR010C070 = New System.Windows.Forms.Label()
        Me.num055MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb054MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk053MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num052MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl051MSR010C070 = New System.Windows.Forms.Label()
        Me.num050MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb049MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk048MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.num047MSR010C070 = New TELREMEX.BT_Number()
        Me.lbl046MSR010C070 = New System.Windows.Forms.Label()
        Me.num045MSR010C070 = New TELREMEX.BT_Number()
        Me.cmb044MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk043MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.tpg093MSR010C070 = New System.Windows.Forms.TabPage()
        Me.dte143MSR010C070 = New TELREMEX.BT_Date()
        Me.dte141MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl142MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb140MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk139MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte138MSR010C070 = New TELREMEX.BT_Date()
        Me.dte136MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl137MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb135MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk134MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte133MSR010C070 = New TELREMEX.BT_Date()
        Me.dte131MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl132MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb130MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk129MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte128MSR010C070 = New TELREMEX.BT_Date()
        Me.dte126MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl127MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb125MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk124MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte123MSR010C070 = New TELREMEX.BT_Date()
        Me.dte121MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl122MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb120MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk119MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte118MSR010C070 = New TELREMEX.BT_Date()
        Me.dte116MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl117MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb115MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk114MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte113MSR010C070 = New TELREMEX.BT_Date()
        Me.dte111MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl112MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb110MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk109MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte108MSR010C070 = New TELREMEX.BT_Date()
        Me.dte106MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl107MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb105MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk104MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte103MSR010C070 = New TELREMEX.BT_Date()
        Me.dte101MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl102MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb100MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk099MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.dte098MSR010C070 = New TELREMEX.BT_Date()
        Me.dte096MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl097MSR010C070 = New System.Windows.Forms.Label()
        Me.cmb095MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk094MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.tpg144MSR010C070 = New System.Windows.Forms.TabPage()
        Me.dte178MSR010C070 = New TELREMEX.BT_Date()
        Me.dte176MSR010C070 = New TELREMEX.BT_Date()
        Me.lbl177MSR010C070 = New System.Windows.Forms.Label()
        Me.chk175MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb174MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb173MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk172MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb171MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb170MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk169MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb168MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb167MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk166MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb165MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb164MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk163MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb162MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb161MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk160MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb159MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb158MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk157MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb156MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb155MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk154MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb153MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb152MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk151MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb150MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb149MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk148MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.cmb147MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.cmb146MSR010C070 = New TELREMEX.BT_MultiComboBox()
        Me.chk145MSR010C070 = New TELREMEX.BT_CheckBox()
        Me.tab001MSR000C020.SuspendLayout()
        Me.tpg001MSR010C070.SuspendLayout()
        Me.tpg042MSR010C070.SuspendLayout()
        Me.tpg093MSR010C070.SuspendLayout()
        Me.tpg144MSR010C070.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab001MSR000C020
        '
        Me.tab001MSR000C020.Controls.Add(Me.tpg001MSR010C070)
        Me.tab001MSR000C020.Controls.Add(Me.tpg042MSR010C070)
        Me.tab001MSR000C020.Controls.Add(Me.tpg093MSR010C070)
        Me.tab001MSR000C020.Controls.Add(Me.tpg144MSR010C070)
        Me.tab001MSR000C020.ItemSize = New System.Drawing.Size(140, 21)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg144MSR010C070, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg093MSR010C070, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg042MSR010C070, 0)
        Me.tab001MSR000C020.Controls.SetChildIndex(Me.tpg001MSR010C070, 0)
        '
        'tpg001MSR010C070
        '
        Me.tpg001MSR010C070.BackColor = System.Drawing.SystemColors.Control
        Me.tpg001MSR010C070.Controls.Add(Me.cmb039MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk038MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik041MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt040MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb035MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk034MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik037MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt036MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb031MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk030MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik033MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt032MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb027MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk026MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik029MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt028MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb023MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk022MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik025MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt024MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb019MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk018MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik021MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt020MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb015MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk014MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik017MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt016MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb011MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk010MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik013MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt012MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb007MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk006MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik009MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt008MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.cmb003MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.chk002MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.lik005MSR010C070)
        Me.tpg001MSR010C070.Controls.Add(Me.txt004MSR010C070)
        Me.tpg001MSR010C070.Location = New System.Drawing.Point(4, 25)
        Me.tpg001MSR010C070.Name = "tpg001MSR010C070"
        Me.tpg001MSR010C070.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg001MSR010C070.Size = New System.Drawing.Size(1132, 411)
        Me.tpg001MSR010C070.TabIndex = 0
        Me.tpg001MSR010C070.Text = "補足２－文字"
        '
        'cmb039MSR010C070
        '
        Me.cmb039MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb039MSR010C070.Comment = ""
        Me.cmb039MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb039MSR010C070.DisplayMemberEx = ""
        Me.cmb039MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb039MSR010C070.DropDownWidth = 241
        Me.cmb039MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb039MSR010C070.FormattingEnabled = True
        Me.cmb039MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb039MSR010C070.LinkControl = ""
        Me.cmb039MSR010C070.Location = New System.Drawing.Point(583, 224)
        Me.cmb039MSR010C070.MaxLength = 30
        Me.cmb039MSR010C070.Name = "cmb039MSR010C070"
        Me.cmb039MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb039MSR010C070.TabIndex = 38
        Me.cmb039MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk038MSR010C070
        '
        Me.chk038MSR010C070.Comment = ""
        Me.chk038MSR010C070.LinkControls = New String() {"cmb039MSR010C070", "txt040MSR010C070", "lik041MSR010C070"}
        Me.chk038MSR010C070.Location = New System.Drawing.Point(566, 226)
        Me.chk038MSR010C070.Name = "chk038MSR010C070"
        Me.chk038MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk038MSR010C070.TabIndex = 37
        Me.chk038MSR010C070.UseVisualStyleBackColor = True
        '
        'lik041MSR010C070
        '
        Me.lik041MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik041MSR010C070.LinkNextFocusControl = "txt040MSR010C070"
        Me.lik041MSR010C070.Location = New System.Drawing.Point(848, 247)
        Me.lik041MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik041MSR010C070.Name = "lik041MSR010C070"
        Me.lik041MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik041MSR010C070.TabIndex = 40
        '
        'txt040MSR010C070
        '
        Me.txt040MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt040MSR010C070.Location = New System.Drawing.Point(848, 224)
        Me.txt040MSR010C070.MaxLength = 30
        Me.txt040MSR010C070.Name = "txt040MSR010C070"
        Me.txt040MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt040MSR010C070.TabIndex = 39
        '
        'cmb035MSR010C070
        '
        Me.cmb035MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb035MSR010C070.Comment = ""
        Me.cmb035MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb035MSR010C070.DisplayMemberEx = ""
        Me.cmb035MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb035MSR010C070.DropDownWidth = 241
        Me.cmb035MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb035MSR010C070.FormattingEnabled = True
        Me.cmb035MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb035MSR010C070.LinkControl = ""
        Me.cmb035MSR010C070.Location = New System.Drawing.Point(583, 170)
        Me.cmb035MSR010C070.MaxLength = 30
        Me.cmb035MSR010C070.Name = "cmb035MSR010C070"
        Me.cmb035MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb035MSR010C070.TabIndex = 34
        Me.cmb035MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk034MSR010C070
        '
        Me.chk034MSR010C070.Comment = ""
        Me.chk034MSR010C070.LinkControls = New String() {"cmb035MSR010C070", "txt036MSR010C070", "lik037MSR010C070"}
        Me.chk034MSR010C070.Location = New System.Drawing.Point(566, 172)
        Me.chk034MSR010C070.Name = "chk034MSR010C070"
        Me.chk034MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk034MSR010C070.TabIndex = 33
        Me.chk034MSR010C070.UseVisualStyleBackColor = True
        '
        'lik037MSR010C070
        '
        Me.lik037MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik037MSR010C070.LinkNextFocusControl = "txt036MSR010C070"
        Me.lik037MSR010C070.Location = New System.Drawing.Point(848, 193)
        Me.lik037MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik037MSR010C070.Name = "lik037MSR010C070"
        Me.lik037MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik037MSR010C070.TabIndex = 36
        '
        'txt036MSR010C070
        '
        Me.txt036MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt036MSR010C070.Location = New System.Drawing.Point(848, 170)
        Me.txt036MSR010C070.MaxLength = 30
        Me.txt036MSR010C070.Name = "txt036MSR010C070"
        Me.txt036MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt036MSR010C070.TabIndex = 35
        '
        'cmb031MSR010C070
        '
        Me.cmb031MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb031MSR010C070.Comment = ""
        Me.cmb031MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb031MSR010C070.DisplayMemberEx = ""
        Me.cmb031MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb031MSR010C070.DropDownWidth = 241
        Me.cmb031MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb031MSR010C070.FormattingEnabled = True
        Me.cmb031MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb031MSR010C070.LinkControl = ""
        Me.cmb031MSR010C070.Location = New System.Drawing.Point(583, 116)
        Me.cmb031MSR010C070.MaxLength = 30
        Me.cmb031MSR010C070.Name = "cmb031MSR010C070"
        Me.cmb031MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb031MSR010C070.TabIndex = 30
        Me.cmb031MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk030MSR010C070
        '
        Me.chk030MSR010C070.Comment = ""
        Me.chk030MSR010C070.LinkControls = New String() {"cmb031MSR010C070", "txt032MSR010C070", "lik033MSR010C070"}
        Me.chk030MSR010C070.Location = New System.Drawing.Point(566, 118)
        Me.chk030MSR010C070.Name = "chk030MSR010C070"
        Me.chk030MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk030MSR010C070.TabIndex = 29
        Me.chk030MSR010C070.UseVisualStyleBackColor = True
        '
        'lik033MSR010C070
        '
        Me.lik033MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik033MSR010C070.LinkNextFocusControl = "txt032MSR010C070"
        Me.lik033MSR010C070.Location = New System.Drawing.Point(848, 139)
        Me.lik033MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik033MSR010C070.Name = "lik033MSR010C070"
        Me.lik033MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik033MSR010C070.TabIndex = 32
        '
        'txt032MSR010C070
        '
        Me.txt032MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt032MSR010C070.Location = New System.Drawing.Point(848, 116)
        Me.txt032MSR010C070.MaxLength = 30
        Me.txt032MSR010C070.Name = "txt032MSR010C070"
        Me.txt032MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt032MSR010C070.TabIndex = 31
        '
        'cmb027MSR010C070
        '
        Me.cmb027MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb027MSR010C070.Comment = ""
        Me.cmb027MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb027MSR010C070.DisplayMemberEx = ""
        Me.cmb027MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MSR010C070.DropDownWidth = 241
        Me.cmb027MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb027MSR010C070.FormattingEnabled = True
        Me.cmb027MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb027MSR010C070.LinkControl = ""
        Me.cmb027MSR010C070.Location = New System.Drawing.Point(583, 62)
        Me.cmb027MSR010C070.MaxLength = 30
        Me.cmb027MSR010C070.Name = "cmb027MSR010C070"
        Me.cmb027MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb027MSR010C070.TabIndex = 26
        Me.cmb027MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk026MSR010C070
        '
        Me.chk026MSR010C070.Comment = ""
        Me.chk026MSR010C070.LinkControls = New String() {"cmb027MSR010C070", "txt028MSR010C070", "lik029MSR010C070"}
        Me.chk026MSR010C070.Location = New System.Drawing.Point(566, 64)
        Me.chk026MSR010C070.Name = "chk026MSR010C070"
        Me.chk026MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk026MSR010C070.TabIndex = 25
        Me.chk026MSR010C070.UseVisualStyleBackColor = True
        '
        'lik029MSR010C070
        '
        Me.lik029MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik029MSR010C070.LinkNextFocusControl = "txt028MSR010C070"
        Me.lik029MSR010C070.Location = New System.Drawing.Point(848, 85)
        Me.lik029MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik029MSR010C070.Name = "lik029MSR010C070"
        Me.lik029MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik029MSR010C070.TabIndex = 28
        '
        'txt028MSR010C070
        '
        Me.txt028MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt028MSR010C070.Location = New System.Drawing.Point(848, 62)
        Me.txt028MSR010C070.MaxLength = 30
        Me.txt028MSR010C070.Name = "txt028MSR010C070"
        Me.txt028MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt028MSR010C070.TabIndex = 27
        '
        'cmb023MSR010C070
        '
        Me.cmb023MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb023MSR010C070.Comment = ""
        Me.cmb023MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb023MSR010C070.DisplayMemberEx = ""
        Me.cmb023MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MSR010C070.DropDownWidth = 241
        Me.cmb023MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023MSR010C070.FormattingEnabled = True
        Me.cmb023MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023MSR010C070.LinkControl = ""
        Me.cmb023MSR010C070.Location = New System.Drawing.Point(583, 8)
        Me.cmb023MSR010C070.MaxLength = 30
        Me.cmb023MSR010C070.Name = "cmb023MSR010C070"
        Me.cmb023MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb023MSR010C070.TabIndex = 22
        Me.cmb023MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk022MSR010C070
        '
        Me.chk022MSR010C070.Comment = ""
        Me.chk022MSR010C070.LinkControls = New String() {"cmb023MSR010C070", "txt024MSR010C070", "lik025MSR010C070"}
        Me.chk022MSR010C070.Location = New System.Drawing.Point(566, 10)
        Me.chk022MSR010C070.Name = "chk022MSR010C070"
        Me.chk022MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk022MSR010C070.TabIndex = 21
        Me.chk022MSR010C070.UseVisualStyleBackColor = True
        '
        'lik025MSR010C070
        '
        Me.lik025MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik025MSR010C070.LinkNextFocusControl = "txt024MSR010C070"
        Me.lik025MSR010C070.Location = New System.Drawing.Point(848, 31)
        Me.lik025MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik025MSR010C070.Name = "lik025MSR010C070"
        Me.lik025MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik025MSR010C070.TabIndex = 24
        '
        'txt024MSR010C070
        '
        Me.txt024MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt024MSR010C070.Location = New System.Drawing.Point(848, 8)
        Me.txt024MSR010C070.MaxLength = 30
        Me.txt024MSR010C070.Name = "txt024MSR010C070"
        Me.txt024MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt024MSR010C070.TabIndex = 23
        '
        'cmb019MSR010C070
        '
        Me.cmb019MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb019MSR010C070.Comment = ""
        Me.cmb019MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb019MSR010C070.DisplayMemberEx = ""
        Me.cmb019MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MSR010C070.DropDownWidth = 241
        Me.cmb019MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019MSR010C070.FormattingEnabled = True
        Me.cmb019MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019MSR010C070.LinkControl = ""
        Me.cmb019MSR010C070.Location = New System.Drawing.Point(37, 224)
        Me.cmb019MSR010C070.MaxLength = 30
        Me.cmb019MSR010C070.Name = "cmb019MSR010C070"
        Me.cmb019MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb019MSR010C070.TabIndex = 18
        Me.cmb019MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk018MSR010C070
        '
        Me.chk018MSR010C070.Comment = ""
        Me.chk018MSR010C070.LinkControls = New String() {"cmb019MSR010C070", "txt020MSR010C070", "lik021MSR010C070"}
        Me.chk018MSR010C070.Location = New System.Drawing.Point(20, 226)
        Me.chk018MSR010C070.Name = "chk018MSR010C070"
        Me.chk018MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk018MSR010C070.TabIndex = 17
        Me.chk018MSR010C070.UseVisualStyleBackColor = True
        '
        'lik021MSR010C070
        '
        Me.lik021MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik021MSR010C070.LinkNextFocusControl = "txt020MSR010C070"
        Me.lik021MSR010C070.Location = New System.Drawing.Point(302, 247)
        Me.lik021MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik021MSR010C070.Name = "lik021MSR010C070"
        Me.lik021MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik021MSR010C070.TabIndex = 20
        '
        'txt020MSR010C070
        '
        Me.txt020MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt020MSR010C070.Location = New System.Drawing.Point(302, 224)
        Me.txt020MSR010C070.MaxLength = 30
        Me.txt020MSR010C070.Name = "txt020MSR010C070"
        Me.txt020MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt020MSR010C070.TabIndex = 19
        '
        'cmb015MSR010C070
        '
        Me.cmb015MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb015MSR010C070.Comment = ""
        Me.cmb015MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb015MSR010C070.DisplayMemberEx = ""
        Me.cmb015MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015MSR010C070.DropDownWidth = 241
        Me.cmb015MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb015MSR010C070.FormattingEnabled = True
        Me.cmb015MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015MSR010C070.LinkControl = ""
        Me.cmb015MSR010C070.Location = New System.Drawing.Point(37, 170)
        Me.cmb015MSR010C070.MaxLength = 30
        Me.cmb015MSR010C070.Name = "cmb015MSR010C070"
        Me.cmb015MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb015MSR010C070.TabIndex = 14
        Me.cmb015MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk014MSR010C070
        '
        Me.chk014MSR010C070.Comment = ""
        Me.chk014MSR010C070.LinkControls = New String() {"cmb015MSR010C070", "txt016MSR010C070", "lik017MSR010C070"}
        Me.chk014MSR010C070.Location = New System.Drawing.Point(20, 172)
        Me.chk014MSR010C070.Name = "chk014MSR010C070"
        Me.chk014MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk014MSR010C070.TabIndex = 13
        Me.chk014MSR010C070.UseVisualStyleBackColor = True
        '
        'lik017MSR010C070
        '
        Me.lik017MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik017MSR010C070.LinkNextFocusControl = "txt016MSR010C070"
        Me.lik017MSR010C070.Location = New System.Drawing.Point(302, 193)
        Me.lik017MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik017MSR010C070.Name = "lik017MSR010C070"
        Me.lik017MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik017MSR010C070.TabIndex = 16
        '
        'txt016MSR010C070
        '
        Me.txt016MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt016MSR010C070.Location = New System.Drawing.Point(302, 170)
        Me.txt016MSR010C070.MaxLength = 30
        Me.txt016MSR010C070.Name = "txt016MSR010C070"
        Me.txt016MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt016MSR010C070.TabIndex = 15
        '
        'cmb011MSR010C070
        '
        Me.cmb011MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb011MSR010C070.Comment = ""
        Me.cmb011MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb011MSR010C070.DisplayMemberEx = ""
        Me.cmb011MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MSR010C070.DropDownWidth = 241
        Me.cmb011MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MSR010C070.FormattingEnabled = True
        Me.cmb011MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MSR010C070.LinkControl = ""
        Me.cmb011MSR010C070.Location = New System.Drawing.Point(37, 116)
        Me.cmb011MSR010C070.MaxLength = 30
        Me.cmb011MSR010C070.Name = "cmb011MSR010C070"
        Me.cmb011MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb011MSR010C070.TabIndex = 10
        Me.cmb011MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk010MSR010C070
        '
        Me.chk010MSR010C070.Comment = ""
        Me.chk010MSR010C070.LinkControls = New String() {"cmb011MSR010C070", "txt012MSR010C070", "lik013MSR010C070"}
        Me.chk010MSR010C070.Location = New System.Drawing.Point(20, 118)
        Me.chk010MSR010C070.Name = "chk010MSR010C070"
        Me.chk010MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk010MSR010C070.TabIndex = 9
        Me.chk010MSR010C070.UseVisualStyleBackColor = True
        '
        'lik013MSR010C070
        '
        Me.lik013MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik013MSR010C070.LinkNextFocusControl = "txt012MSR010C070"
        Me.lik013MSR010C070.Location = New System.Drawing.Point(302, 139)
        Me.lik013MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik013MSR010C070.Name = "lik013MSR010C070"
        Me.lik013MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik013MSR010C070.TabIndex = 12
        '
        'txt012MSR010C070
        '
        Me.txt012MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt012MSR010C070.Location = New System.Drawing.Point(302, 116)
        Me.txt012MSR010C070.MaxLength = 30
        Me.txt012MSR010C070.Name = "txt012MSR010C070"
        Me.txt012MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt012MSR010C070.TabIndex = 11
        '
        'cmb007MSR010C070
        '
        Me.cmb007MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb007MSR010C070.Comment = ""
        Me.cmb007MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb007MSR010C070.DisplayMemberEx = ""
        Me.cmb007MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb007MSR010C070.DropDownWidth = 241
        Me.cmb007MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb007MSR010C070.FormattingEnabled = True
        Me.cmb007MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb007MSR010C070.LinkControl = ""
        Me.cmb007MSR010C070.Location = New System.Drawing.Point(37, 62)
        Me.cmb007MSR010C070.MaxLength = 30
        Me.cmb007MSR010C070.Name = "cmb007MSR010C070"
        Me.cmb007MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb007MSR010C070.TabIndex = 6
        Me.cmb007MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk006MSR010C070
        '
        Me.chk006MSR010C070.Comment = ""
        Me.chk006MSR010C070.LinkControls = New String() {"cmb007MSR010C070", "txt008MSR010C070", "lik009MSR010C070"}
        Me.chk006MSR010C070.Location = New System.Drawing.Point(20, 64)
        Me.chk006MSR010C070.Name = "chk006MSR010C070"
        Me.chk006MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk006MSR010C070.TabIndex = 5
        Me.chk006MSR010C070.UseVisualStyleBackColor = True
        '
        'lik009MSR010C070
        '
        Me.lik009MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik009MSR010C070.LinkNextFocusControl = "txt008MSR010C070"
        Me.lik009MSR010C070.Location = New System.Drawing.Point(302, 85)
        Me.lik009MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik009MSR010C070.Name = "lik009MSR010C070"
        Me.lik009MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik009MSR010C070.TabIndex = 8
        '
        'txt008MSR010C070
        '
        Me.txt008MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt008MSR010C070.Location = New System.Drawing.Point(302, 62)
        Me.txt008MSR010C070.MaxLength = 30
        Me.txt008MSR010C070.Name = "txt008MSR010C070"
        Me.txt008MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt008MSR010C070.TabIndex = 7
        '
        'cmb003MSR010C070
        '
        Me.cmb003MSR010C070.ColWidths = New String() {"0", "30"}
        Me.cmb003MSR010C070.Comment = ""
        Me.cmb003MSR010C070.DisplayMember = "ITEM_NM"
        Me.cmb003MSR010C070.DisplayMemberEx = ""
        Me.cmb003MSR010C070.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MSR010C070.DropDownWidth = 241
        Me.cmb003MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MSR010C070.FormattingEnabled = True
        Me.cmb003MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MSR010C070.LinkControl = ""
        Me.cmb003MSR010C070.Location = New System.Drawing.Point(37, 8)
        Me.cmb003MSR010C070.MaxLength = 30
        Me.cmb003MSR010C070.Name = "cmb003MSR010C070"
        Me.cmb003MSR010C070.Size = New System.Drawing.Size(263, 23)
        Me.cmb003MSR010C070.TabIndex = 2
        Me.cmb003MSR010C070.ValueMember = "SPT_FIELD_NM"
        '
        'chk002MSR010C070
        '
        Me.chk002MSR010C070.Comment = ""
        Me.chk002MSR010C070.LinkControls = New String() {"cmb003MSR010C070", "txt004MSR010C070", "lik005MSR010C070"}
        Me.chk002MSR010C070.Location = New System.Drawing.Point(20, 10)
        Me.chk002MSR010C070.Name = "chk002MSR010C070"
        Me.chk002MSR010C070.Size = New System.Drawing.Size(15, 19)
        Me.chk002MSR010C070.TabIndex = 1
        Me.chk002MSR010C070.UseVisualStyleBackColor = True
        '
        'lik005MSR010C070
        '
        Me.lik005MSR010C070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik005MSR010C070.LinkNextFocusControl = "txt004MSR010C070"
        Me.lik005MSR010C070.Location = New System.Drawing.Point(302, 31)
        Me.lik005MSR010C070.Margin = New System.Windows.Forms.Padding(4)
        Me.lik005MSR010C070.Name = "lik005MSR010C070"
        Me.lik005MSR010C070.Size = New System.Drawing.Size(195, 22)
        Me.lik005MSR010C070.TabIndex = 4
        '
        'txt004MSR010C070
        '
        Me.txt004MSR010C070.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt004MSR010C070.Location = New System.Drawing.Point(302, 8)
        Me.txt004MSR010C070.MaxLength = 30
        Me.txt004MSR010C070.Name = "txt004MSR010C070"
        Me.txt004MSR010C070.Size = New System.Drawing.Size(230, 22)
        Me.txt004MSR010C070.TabIndex = 3
        '
        'tpg042MSR010C070
        '
        Me.tpg042MSR010C070.BackColor = System.Drawing.SystemColors.Control
        Me.tpg042MSR010C070.Controls.Add(Me.num092MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl091MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num090MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb089MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk088MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num087MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl086MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num085MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb084MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk083MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num082MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl081MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num080MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb079MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk078MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num077MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl076MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num075MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb074MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk073MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num072MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl071MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num070MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb069MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk068MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num067MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl066MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num065MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb064MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk063MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num062MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl061MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num060MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb059MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.chk058MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num057MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.lbl056MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.num055MSR010C070)
        Me.tpg042MSR010C070.Controls.Add(Me.cmb054MSR010C070)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
