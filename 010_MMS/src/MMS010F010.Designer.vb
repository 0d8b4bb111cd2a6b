Partial Class MMS010F010
    Inherits MMS.MMS000F010

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MMS010F010 = New System.Windows.Forms.TabControl
        Me.tag002MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl009MMS010F010 = New System.Windows.Forms.Label
        Me.pnl010MMS010F010 = New System.Windows.Forms.Panel
        Me.btn011MMS010F010 = New System.Windows.Forms.Button
        Me.btn012MMS010F010 = New System.Windows.Forms.Button
        Me.btn014MMS010F010 = New System.Windows.Forms.Button
        Me.btn013MMS010F010 = New System.Windows.Forms.Button
        Me.tag003MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl047MMS010F010 = New System.Windows.Forms.Label
        Me.pnl048MMS010F010 = New System.Windows.Forms.Panel
        Me.btn049MMS010F010 = New System.Windows.Forms.Button
        Me.btn050MMS010F010 = New System.Windows.Forms.Button
        Me.btn051MMS010F010 = New System.Windows.Forms.Button
        Me.lbl019MMS010F010 = New System.Windows.Forms.Label
        Me.pnl020MMS010F010 = New System.Windows.Forms.Panel
        Me.btn023MMS010F010 = New System.Windows.Forms.Button
        Me.btn022MMS010F010 = New System.Windows.Forms.Button
        Me.btn021MMS010F010 = New System.Windows.Forms.Button
        Me.lbl015MMS010F010 = New System.Windows.Forms.Label
        Me.pnl016MMS010F010 = New System.Windows.Forms.Panel
        Me.btn017MMS010F010 = New System.Windows.Forms.Button
        Me.lbl024MMS010F010 = New System.Windows.Forms.Label
        Me.pnl025MMS010F010 = New System.Windows.Forms.Panel
        Me.btn042MMS010F010 = New System.Windows.Forms.Button
        Me.btn026MMS010F010 = New System.Windows.Forms.Button
        Me.btn039MMS010F010 = New System.Windows.Forms.Button
        Me.btn033MMS010F010 = New System.Windows.Forms.Button
        Me.btn041MMS010F010 = New System.Windows.Forms.Button
        Me.btn043MMS010F010 = New System.Windows.Forms.Button
        Me.btn045MMS010F010 = New System.Windows.Forms.Button
        Me.btn046MMS010F010 = New System.Windows.Forms.Button
        Me.btn035MMS010F010 = New System.Windows.Forms.Button
        Me.btn040MMS010F010 = New System.Windows.Forms.Button
        Me.btn029MMS010F010 = New System.Windows.Forms.Button
        Me.btn034MMS010F010 = New System.Windows.Forms.Button
        Me.btn044MMS010F010 = New System.Windows.Forms.Button
        Me.btn028MMS010F010 = New System.Windows.Forms.Button
        Me.btn027MMS010F010 = New System.Windows.Forms.Button
        Me.btn037MMS010F010 = New System.Windows.Forms.Button
        Me.btn038MMS010F010 = New System.Windows.Forms.Button
        Me.btn032MMS010F010 = New System.Windows.Forms.Button
        Me.btn036MMS010F010 = New System.Windows.Forms.Button
        Me.btn031MMS010F010 = New System.Windows.Forms.Button
        Me.btn030MMS010F010 = New System.Windows.Forms.Button
        Me.tag004MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl077MMS010F010 = New System.Windows.Forms.Label
        Me.lbl073MMS010F010 = New System.Windows.Forms.Label
        Me.lbl069MMS010F010 = New System.Windows.Forms.Label
        Me.lbl057MMS010F010 = New System.Windows.Forms.Label
        Me.lbl052MMS010F010 = New System.Windows.Forms.Label
        Me.pnl053MMS010F010 = New System.Windows.Forms.Panel
        Me.btn056MMS010F010 = New System.Windows.Forms.Button
        Me.btn055MMS010F010 = New System.Windows.Forms.Button
        Me.btn054MMS010F010 = New System.Windows.Forms.Button
        Me.pnl078MMS010F010 = New System.Windows.Forms.Panel
        Me.btn081MMS010F010 = New System.Windows.Forms.Button
        Me.btn082MMS010F010 = New System.Windows.Forms.Button
        Me.btn080MMS010F010 = New System.Windows.Forms.Button
        Me.btn079MMS010F010 = New System.Windows.Forms.Button
        Me.pnl058MMS010F010 = New System.Windows.Forms.Panel
        Me.btn060MMS010F010 = New System.Windows.Forms.Button
        Me.btn063MMS010F010 = New System.Windows.Forms.Button
        Me.btn066MMS010F010 = New System.Windows.Forms.Button
        Me.btn061MMS010F010 = New System.Windows.Forms.Button
        Me.btn065MMS010F010 = New System.Windows.Forms.Button
        Me.btn064MMS010F010 = New System.Windows.Forms.Button
        Me.btn068MMS010F010 = New System.Windows.Forms.Button
        Me.btn062MMS010F010 = New System.Windows.Forms.Button
        Me.btn059MMS010F010 = New System.Windows.Forms.Button
        Me.pnl070MMS010F010 = New System.Windows.Forms.Panel
        Me.btn072MMS010F010 = New System.Windows.Forms.Button
        Me.btn071MMS010F010 = New System.Windows.Forms.Button
        Me.pnl074MMS010F010 = New System.Windows.Forms.Panel
        Me.btn076MMS010F010 = New System.Windows.Forms.Button
        Me.btn075MMS010F010 = New System.Windows.Forms.Button
        Me.tag005MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl095MMS010F010 = New System.Windows.Forms.Label
        Me.lbl090MMS010F010 = New System.Windows.Forms.Label
        Me.lbl083MMS010F010 = New System.Windows.Forms.Label
        Me.lbl098MMS010F010 = New System.Windows.Forms.Label
        Me.pnl084MMS010F010 = New System.Windows.Forms.Panel
        Me.btn085MMS010F010 = New System.Windows.Forms.Button
        Me.btn089MMS010F010 = New System.Windows.Forms.Button
        Me.btn088MMS010F010 = New System.Windows.Forms.Button
        Me.btn087MMS010F010 = New System.Windows.Forms.Button
        Me.btn086MMS010F010 = New System.Windows.Forms.Button
        Me.pnl096MMS010F010 = New System.Windows.Forms.Panel
        Me.btn097MMS010F010 = New System.Windows.Forms.Button
        Me.lbl104MMS010F010 = New System.Windows.Forms.Label
        Me.pnl099MMS010F010 = New System.Windows.Forms.Panel
        Me.btn102MMS010F010 = New System.Windows.Forms.Button
        Me.btn103MMS010F010 = New System.Windows.Forms.Button
        Me.btn101MMS010F010 = New System.Windows.Forms.Button
        Me.btn100MMS010F010 = New System.Windows.Forms.Button
        Me.pnl091MMS010F010 = New System.Windows.Forms.Panel
        Me.btn094MMS010F010 = New System.Windows.Forms.Button
        Me.btn093MMS010F010 = New System.Windows.Forms.Button
        Me.btn092MMS010F010 = New System.Windows.Forms.Button
        Me.pnl105MMS010F010 = New System.Windows.Forms.Panel
        Me.btn111MMS010F010 = New System.Windows.Forms.Button
        Me.btn110MMS010F010 = New System.Windows.Forms.Button
        Me.btn108MMS010F010 = New System.Windows.Forms.Button
        Me.btn109MMS010F010 = New System.Windows.Forms.Button
        Me.btn107MMS010F010 = New System.Windows.Forms.Button
        Me.btn106MMS010F010 = New System.Windows.Forms.Button
        Me.tag006MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl122MMS010F01 = New System.Windows.Forms.Label
        Me.pnl123MMS010F010 = New System.Windows.Forms.Panel
        Me.btn124MMS010F010 = New System.Windows.Forms.Button
        Me.lbl119MMS010F010 = New System.Windows.Forms.Label
        Me.lbl116MMS010F010 = New System.Windows.Forms.Label
        Me.lbl112MMS010F010 = New System.Windows.Forms.Label
        Me.pnl113MMS010F010 = New System.Windows.Forms.Panel
        Me.btn115MMS010F010 = New System.Windows.Forms.Button
        Me.btn114MMS010F010 = New System.Windows.Forms.Button
        Me.pnl120MMS010F010 = New System.Windows.Forms.Panel
        Me.btn121MMS010F010 = New System.Windows.Forms.Button
        Me.pnl117MMS010F010 = New System.Windows.Forms.Panel
        Me.btn118MMS010F010 = New System.Windows.Forms.Button
        Me.tag007MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl125MMS010F010 = New System.Windows.Forms.Label
        Me.pnl126MMS010F010 = New System.Windows.Forms.Panel
        Me.btn130MMS010F010 = New System.Windows.Forms.Button
        Me.btn129MMS010F010 = New System.Windows.Forms.Button
        Me.btn128MMS010F010 = New System.Windows.Forms.Button
        Me.btn127MMS010F010 = New System.Windows.Forms.Button
        Me.tag008MMS010F010 = New System.Windows.Forms.TabPage
        Me.lbl131MMS010F010 = New System.Windows.Forms.Label
        Me.pnl132MMS010F010 = New System.Windows.Forms.Panel
        Me.btn137MMS010F010 = New System.Windows.Forms.Button
        Me.btn136MMS010F010 = New System.Windows.Forms.Button
        Me.btn135MMS010F010 = New System.Windows.Forms.Button
        Me.btn134MMS010F010 = New System.Windows.Forms.Button
        Me.btn133MMS010F010 = New System.Windows.Forms.Button
        Me.pnl001MMS000F010.SuspendLayout()
        CType(Me.pct003MMS000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MMS010F010.SuspendLayout()
        Me.tag002MMS010F010.SuspendLayout()
        Me.pnl010MMS010F010.SuspendLayout()
        Me.tag003MMS010F010.SuspendLayout()
        Me.pnl048MMS010F010.SuspendLayout()
        Me.pnl020MMS010F010.SuspendLayout()
        Me.pnl016MMS010F010.SuspendLayout()
        Me.pnl025MMS010F010.SuspendLayout()
        Me.tag004MMS010F010.SuspendLayout()
        Me.pnl053MMS010F010.SuspendLayout()
        Me.pnl078MMS010F010.SuspendLayout()
        Me.pnl058MMS010F010.SuspendLayout()
        Me.pnl070MMS010F010.SuspendLayout()
        Me.pnl074MMS010F010.SuspendLayout()
        Me.tag005MMS010F010.SuspendLayout()
        Me.pnl084MMS010F010.SuspendLayout()
        Me.pnl096MMS010F010.SuspendLayout()
        Me.pnl099MMS010F010.SuspendLayout()
        Me.pnl091MMS010F010.SuspendLayout()
        Me.pnl105MMS010F010.SuspendLayout()
        Me.tag006MMS010F010.SuspendLayout()
        Me.pnl123MMS010F010.SuspendLayout()
        Me.pnl113MMS010F010.SuspendLayout()
        Me.pnl120MMS010F010.SuspendLayout()
        Me.pnl117MMS010F010.SuspendLayout()
        Me.tag007MMS010F010.SuspendLayout()
        Me.pnl126MMS010F010.SuspendLayout()
        Me.tag008MMS010F010.SuspendLayout()
        Me.pnl132MMS010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn006MMS000F010
        '
        Me.btn006MMS000F010.Location = New System.Drawing.Point(677, 5)
        Me.btn006MMS000F010.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        '
        'btn003MMS000F010
        '
        Me.btn003MMS000F010.Location = New System.Drawing.Point(378, 5)
        Me.btn003MMS000F010.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        '
        'btn004MMS000F010
        '
        Me.btn004MMS000F010.Location = New System.Drawing.Point(478, 5)
        Me.btn004MMS000F010.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        '
        'btn005MMS000F010
        '
        Me.btn005MMS000F010.Location = New System.Drawing.Point(577, 5)
        Me.btn005MMS000F010.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        '
        'btn007MMS000F010
        '
        Me.btn007MMS000F010.Location = New System.Drawing.Point(776, 7)
        Me.btn007MMS000F010.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.btn007MMS000F010.Text = "終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lbl002MMS000F010
        '
        Me.lbl002MMS000F010.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.lbl002MMS000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002MMS000F010.Text = "マ ス タ 保 守"
        '
        'pnl001MMS000F010
        '
        Me.pnl001MMS000F010.Size = New System.Drawing.Size(870, 55)
        '
        'pct003MMS000F010
        '
        Me.pct003MMS000F010.Location = New System.Drawing.Point(14, 11)
        Me.pct003MMS000F010.Size = New System.Drawing.Size(241, 35)
        '
        'tab001MMS010F010
        '
        Me.tab001MMS010F010.Controls.Add(Me.tag002MMS010F010)
        Me.tab001MMS010F010.Controls.Add(Me.tag003MMS010F010)
        Me.tab001MMS010F010.Controls.Add(Me.tag004MMS010F010)
        Me.tab001MMS010F010.Controls.Add(Me.tag005MMS010F010)
        Me.tab001MMS010F010.Controls.Add(Me.tag006MMS010F010)
        Me.tab001MMS010F010.Controls.Add(Me.tag007MMS010F010)
        Me.tab001MMS010F010.Controls.Add(Me.tag008MMS010F010)
        Me.tab001MMS010F010.Location = New System.Drawing.Point(5, 63)
        Me.tab001MMS010F010.Multiline = True
        Me.tab001MMS010F010.Name = "tab001MMS010F010"
        Me.tab001MMS010F010.SelectedIndex = 0
        Me.tab001MMS010F010.Size = New System.Drawing.Size(863, 422)
        Me.tab001MMS010F010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab001MMS010F010.TabIndex = 1
        Me.tab001MMS010F010.TabStop = False
        '
        'tag002MMS010F010
        '
        Me.tag002MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag002MMS010F010.Controls.Add(Me.lbl009MMS010F010)
        Me.tag002MMS010F010.Controls.Add(Me.pnl010MMS010F010)
        Me.tag002MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag002MMS010F010.Name = "tag002MMS010F010"
        Me.tag002MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag002MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag002MMS010F010.TabIndex = 0
        Me.tag002MMS010F010.Text = "頻用"
        '
        'lbl009MMS010F010
        '
        Me.lbl009MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl009MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl009MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl009MMS010F010.Name = "lbl009MMS010F010"
        Me.lbl009MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl009MMS010F010.TabIndex = 9
        Me.lbl009MMS010F010.Text = "頻用"
        Me.lbl009MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl010MMS010F010
        '
        Me.pnl010MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl010MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl010MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl010MMS010F010.Controls.Add(Me.btn011MMS010F010)
        Me.pnl010MMS010F010.Controls.Add(Me.btn012MMS010F010)
        Me.pnl010MMS010F010.Controls.Add(Me.btn014MMS010F010)
        Me.pnl010MMS010F010.Controls.Add(Me.btn013MMS010F010)
        Me.pnl010MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl010MMS010F010.Name = "pnl010MMS010F010"
        Me.pnl010MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl010MMS010F010.TabIndex = 10
        '
        'btn011MMS010F010
        '
        Me.btn011MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn011MMS010F010.ForeColor = System.Drawing.Color.Green
        Me.btn011MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn011MMS010F010.Name = "btn011MMS010F010"
        Me.btn011MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn011MMS010F010.TabIndex = 11
        Me.btn011MMS010F010.Text = "職員"
        Me.btn011MMS010F010.UseVisualStyleBackColor = True
        '
        'btn012MMS010F010
        '
        Me.btn012MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn012MMS010F010.ForeColor = System.Drawing.Color.Green
        Me.btn012MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn012MMS010F010.Name = "btn012MMS010F010"
        Me.btn012MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn012MMS010F010.TabIndex = 12
        Me.btn012MMS010F010.Text = "使用者"
        Me.btn012MMS010F010.UseVisualStyleBackColor = True
        '
        'btn014MMS010F010
        '
        Me.btn014MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn014MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn014MMS010F010.Name = "btn014MMS010F010"
        Me.btn014MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn014MMS010F010.TabIndex = 14
        Me.btn014MMS010F010.Text = "手術"
        Me.btn014MMS010F010.UseVisualStyleBackColor = True
        '
        'btn013MMS010F010
        '
        Me.btn013MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn013MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn013MMS010F010.Name = "btn013MMS010F010"
        Me.btn013MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn013MMS010F010.TabIndex = 13
        Me.btn013MMS010F010.Text = "病名"
        Me.btn013MMS010F010.UseVisualStyleBackColor = True
        '
        'tag003MMS010F010
        '
        Me.tag003MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag003MMS010F010.Controls.Add(Me.lbl047MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.pnl048MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.lbl019MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.pnl020MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.lbl015MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.pnl016MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.lbl024MMS010F010)
        Me.tag003MMS010F010.Controls.Add(Me.pnl025MMS010F010)
        Me.tag003MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag003MMS010F010.Name = "tag003MMS010F010"
        Me.tag003MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag003MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag003MMS010F010.TabIndex = 1
        Me.tag003MMS010F010.Text = "マスタ１"
        '
        'lbl047MMS010F010
        '
        Me.lbl047MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl047MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl047MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl047MMS010F010.Location = New System.Drawing.Point(14, 327)
        Me.lbl047MMS010F010.Name = "lbl047MMS010F010"
        Me.lbl047MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl047MMS010F010.TabIndex = 47
        Me.lbl047MMS010F010.Text = "入退院情報"
        Me.lbl047MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl048MMS010F010
        '
        Me.pnl048MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl048MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl048MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl048MMS010F010.Controls.Add(Me.btn049MMS010F010)
        Me.pnl048MMS010F010.Controls.Add(Me.btn050MMS010F010)
        Me.pnl048MMS010F010.Controls.Add(Me.btn051MMS010F010)
        Me.pnl048MMS010F010.Location = New System.Drawing.Point(7, 343)
        Me.pnl048MMS010F010.Name = "pnl048MMS010F010"
        Me.pnl048MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl048MMS010F010.TabIndex = 48
        '
        'btn049MMS010F010
        '
        Me.btn049MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn049MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn049MMS010F010.Name = "btn049MMS010F010"
        Me.btn049MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn049MMS010F010.TabIndex = 49
        Me.btn049MMS010F010.Text = "入退院自由項目"
        Me.btn049MMS010F010.UseVisualStyleBackColor = True
        '
        'btn050MMS010F010
        '
        Me.btn050MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn050MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn050MMS010F010.Name = "btn050MMS010F010"
        Me.btn050MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn050MMS010F010.TabIndex = 50
        Me.btn050MMS010F010.Text = "入退院コンボ"
        Me.btn050MMS010F010.UseVisualStyleBackColor = True
        '
        'btn051MMS010F010
        '
        Me.btn051MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn051MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn051MMS010F010.Name = "btn051MMS010F010"
        Me.btn051MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn051MMS010F010.TabIndex = 51
        Me.btn051MMS010F010.Text = "補足項目抽出設定"
        Me.btn051MMS010F010.UseVisualStyleBackColor = True
        '
        'lbl019MMS010F010
        '
        Me.lbl019MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl019MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl019MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl019MMS010F010.Location = New System.Drawing.Point(14, 68)
        Me.lbl019MMS010F010.Name = "lbl019MMS010F010"
        Me.lbl019MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl019MMS010F010.TabIndex = 19
        Me.lbl019MMS010F010.Text = "死亡情報"
        Me.lbl019MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl020MMS010F010
        '
        Me.pnl020MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl020MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl020MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl020MMS010F010.Controls.Add(Me.btn023MMS010F010)
        Me.pnl020MMS010F010.Controls.Add(Me.btn022MMS010F010)
        Me.pnl020MMS010F010.Controls.Add(Me.btn021MMS010F010)
        Me.pnl020MMS010F010.Location = New System.Drawing.Point(7, 84)
        Me.pnl020MMS010F010.Name = "pnl020MMS010F010"
        Me.pnl020MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl020MMS010F010.TabIndex = 20
        '
        'btn023MMS010F010
        '
        Me.btn023MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn023MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn023MMS010F010.Name = "btn023MMS010F010"
        Me.btn023MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn023MMS010F010.TabIndex = 23
        Me.btn023MMS010F010.Text = "死亡場所"
        Me.btn023MMS010F010.UseVisualStyleBackColor = True
        '
        'btn022MMS010F010
        '
        Me.btn022MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn022MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn022MMS010F010.Name = "btn022MMS010F010"
        Me.btn022MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn022MMS010F010.TabIndex = 22
        Me.btn022MMS010F010.Text = "術後死亡区分"
        Me.btn022MMS010F010.UseVisualStyleBackColor = True
        '
        'btn021MMS010F010
        '
        Me.btn021MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn021MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn021MMS010F010.Name = "btn021MMS010F010"
        Me.btn021MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn021MMS010F010.TabIndex = 21
        Me.btn021MMS010F010.Text = "死亡区分"
        Me.btn021MMS010F010.UseVisualStyleBackColor = True
        '
        'lbl015MMS010F010
        '
        Me.lbl015MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl015MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl015MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl015MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl015MMS010F010.Name = "lbl015MMS010F010"
        Me.lbl015MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl015MMS010F010.TabIndex = 15
        Me.lbl015MMS010F010.Text = "基本情報"
        Me.lbl015MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl016MMS010F010
        '
        Me.pnl016MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl016MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl016MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl016MMS010F010.Controls.Add(Me.btn017MMS010F010)
        Me.pnl016MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl016MMS010F010.Name = "pnl016MMS010F010"
        Me.pnl016MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl016MMS010F010.TabIndex = 16
        '
        'btn017MMS010F010
        '
        Me.btn017MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn017MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn017MMS010F010.Name = "btn017MMS010F010"
        Me.btn017MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn017MMS010F010.TabIndex = 17
        Me.btn017MMS010F010.Text = "国籍"
        Me.btn017MMS010F010.UseVisualStyleBackColor = True
        '
        'lbl024MMS010F010
        '
        Me.lbl024MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl024MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl024MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl024MMS010F010.Location = New System.Drawing.Point(14, 133)
        Me.lbl024MMS010F010.Name = "lbl024MMS010F010"
        Me.lbl024MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl024MMS010F010.TabIndex = 24
        Me.lbl024MMS010F010.Text = "科歴情報"
        Me.lbl024MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl025MMS010F010
        '
        Me.pnl025MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl025MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl025MMS010F010.Controls.Add(Me.btn042MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn026MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn039MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn033MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn041MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn043MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn045MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn046MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn035MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn040MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn029MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn034MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn044MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn028MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn027MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn037MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn038MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn032MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn036MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn031MMS010F010)
        Me.pnl025MMS010F010.Controls.Add(Me.btn030MMS010F010)
        Me.pnl025MMS010F010.Location = New System.Drawing.Point(7, 149)
        Me.pnl025MMS010F010.Name = "pnl025MMS010F010"
        Me.pnl025MMS010F010.Size = New System.Drawing.Size(836, 173)
        Me.pnl025MMS010F010.TabIndex = 25
        '
        'btn042MMS010F010
        '
        Me.btn042MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn042MMS010F010.Location = New System.Drawing.Point(171, 105)
        Me.btn042MMS010F010.Name = "btn042MMS010F010"
        Me.btn042MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn042MMS010F010.TabIndex = 42
        Me.btn042MMS010F010.Text = "同居状況"
        Me.btn042MMS010F010.UseVisualStyleBackColor = True
        '
        'btn026MMS010F010
        '
        Me.btn026MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn026MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn026MMS010F010.Name = "btn026MMS010F010"
        Me.btn026MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn026MMS010F010.TabIndex = 26
        Me.btn026MMS010F010.Text = "住所"
        Me.btn026MMS010F010.UseVisualStyleBackColor = True
        '
        'btn039MMS010F010
        '
        Me.btn039MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn039MMS010F010.Location = New System.Drawing.Point(505, 73)
        Me.btn039MMS010F010.Name = "btn039MMS010F010"
        Me.btn039MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn039MMS010F010.TabIndex = 39
        Me.btn039MMS010F010.Text = "職業"
        Me.btn039MMS010F010.UseVisualStyleBackColor = True
        '
        'btn033MMS010F010
        '
        Me.btn033MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn033MMS010F010.Location = New System.Drawing.Point(338, 40)
        Me.btn033MMS010F010.Name = "btn033MMS010F010"
        Me.btn033MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn033MMS010F010.TabIndex = 33
        Me.btn033MMS010F010.Text = "開始経路"
        Me.btn033MMS010F010.UseVisualStyleBackColor = True
        '
        'btn041MMS010F010
        '
        Me.btn041MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn041MMS010F010.Location = New System.Drawing.Point(5, 105)
        Me.btn041MMS010F010.Name = "btn041MMS010F010"
        Me.btn041MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn041MMS010F010.TabIndex = 41
        Me.btn041MMS010F010.Text = "続柄"
        Me.btn041MMS010F010.UseVisualStyleBackColor = True
        '
        'btn043MMS010F010
        '
        Me.btn043MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn043MMS010F010.Location = New System.Drawing.Point(338, 105)
        Me.btn043MMS010F010.Name = "btn043MMS010F010"
        Me.btn043MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn043MMS010F010.TabIndex = 43
        Me.btn043MMS010F010.Text = "医療機関"
        Me.btn043MMS010F010.UseVisualStyleBackColor = True
        '
        'btn045MMS010F010
        '
        Me.btn045MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn045MMS010F010.Location = New System.Drawing.Point(672, 105)
        Me.btn045MMS010F010.Name = "btn045MMS010F010"
        Me.btn045MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn045MMS010F010.TabIndex = 45
        Me.btn045MMS010F010.Text = "がん登録状況"
        Me.btn045MMS010F010.UseVisualStyleBackColor = True
        '
        'btn046MMS010F010
        '
        Me.btn046MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn046MMS010F010.Location = New System.Drawing.Point(5, 138)
        Me.btn046MMS010F010.Name = "btn046MMS010F010"
        Me.btn046MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn046MMS010F010.TabIndex = 46
        Me.btn046MMS010F010.Text = "登録状況"
        Me.btn046MMS010F010.UseVisualStyleBackColor = True
        '
        'btn035MMS010F010
        '
        Me.btn035MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn035MMS010F010.Location = New System.Drawing.Point(672, 40)
        Me.btn035MMS010F010.Name = "btn035MMS010F010"
        Me.btn035MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn035MMS010F010.TabIndex = 35
        Me.btn035MMS010F010.Text = "終了転帰"
        Me.btn035MMS010F010.UseVisualStyleBackColor = True
        '
        'btn040MMS010F010
        '
        Me.btn040MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn040MMS010F010.Location = New System.Drawing.Point(672, 73)
        Me.btn040MMS010F010.Name = "btn040MMS010F010"
        Me.btn040MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn040MMS010F010.TabIndex = 40
        Me.btn040MMS010F010.Text = "保険"
        Me.btn040MMS010F010.UseVisualStyleBackColor = True
        '
        'btn029MMS010F010
        '
        Me.btn029MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn029MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn029MMS010F010.Name = "btn029MMS010F010"
        Me.btn029MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn029MMS010F010.TabIndex = 29
        Me.btn029MMS010F010.Text = "病棟"
        Me.btn029MMS010F010.UseVisualStyleBackColor = True
        '
        'btn034MMS010F010
        '
        Me.btn034MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn034MMS010F010.Location = New System.Drawing.Point(505, 40)
        Me.btn034MMS010F010.Name = "btn034MMS010F010"
        Me.btn034MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn034MMS010F010.TabIndex = 34
        Me.btn034MMS010F010.Text = "終了経路"
        Me.btn034MMS010F010.UseVisualStyleBackColor = True
        '
        'btn044MMS010F010
        '
        Me.btn044MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn044MMS010F010.Location = New System.Drawing.Point(505, 105)
        Me.btn044MMS010F010.Name = "btn044MMS010F010"
        Me.btn044MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn044MMS010F010.TabIndex = 44
        Me.btn044MMS010F010.Text = "対診科"
        Me.btn044MMS010F010.UseVisualStyleBackColor = True
        '
        'btn028MMS010F010
        '
        Me.btn028MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn028MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn028MMS010F010.Name = "btn028MMS010F010"
        Me.btn028MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn028MMS010F010.TabIndex = 28
        Me.btn028MMS010F010.Text = "診療科"
        Me.btn028MMS010F010.UseVisualStyleBackColor = True
        '
        'btn027MMS010F010
        '
        Me.btn027MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn027MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn027MMS010F010.Name = "btn027MMS010F010"
        Me.btn027MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn027MMS010F010.TabIndex = 27
        Me.btn027MMS010F010.Text = "診療圏"
        Me.btn027MMS010F010.UseVisualStyleBackColor = True
        '
        'btn037MMS010F010
        '
        Me.btn037MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn037MMS010F010.Location = New System.Drawing.Point(171, 73)
        Me.btn037MMS010F010.Name = "btn037MMS010F010"
        Me.btn037MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn037MMS010F010.TabIndex = 37
        Me.btn037MMS010F010.Text = "感染症"
        Me.btn037MMS010F010.UseVisualStyleBackColor = True
        '
        'btn038MMS010F010
        '
        Me.btn038MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn038MMS010F010.Location = New System.Drawing.Point(338, 73)
        Me.btn038MMS010F010.Name = "btn038MMS010F010"
        Me.btn038MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn038MMS010F010.TabIndex = 38
        Me.btn038MMS010F010.Text = "アレルギー"
        Me.btn038MMS010F010.UseVisualStyleBackColor = True
        '
        'btn032MMS010F010
        '
        Me.btn032MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn032MMS010F010.Location = New System.Drawing.Point(171, 40)
        Me.btn032MMS010F010.Name = "btn032MMS010F010"
        Me.btn032MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn032MMS010F010.TabIndex = 32
        Me.btn032MMS010F010.Text = "予定緊急"
        Me.btn032MMS010F010.UseVisualStyleBackColor = True
        '
        'btn036MMS010F010
        '
        Me.btn036MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn036MMS010F010.Location = New System.Drawing.Point(5, 73)
        Me.btn036MMS010F010.Name = "btn036MMS010F010"
        Me.btn036MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn036MMS010F010.TabIndex = 36
        Me.btn036MMS010F010.Text = "医師区分"
        Me.btn036MMS010F010.UseVisualStyleBackColor = True
        '
        'btn031MMS010F010
        '
        Me.btn031MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn031MMS010F010.Location = New System.Drawing.Point(5, 40)
        Me.btn031MMS010F010.Name = "btn031MMS010F010"
        Me.btn031MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn031MMS010F010.TabIndex = 31
        Me.btn031MMS010F010.Text = "入院形態"
        Me.btn031MMS010F010.UseVisualStyleBackColor = True
        '
        'btn030MMS010F010
        '
        Me.btn030MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn030MMS010F010.Location = New System.Drawing.Point(672, 8)
        Me.btn030MMS010F010.Name = "btn030MMS010F010"
        Me.btn030MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn030MMS010F010.TabIndex = 30
        Me.btn030MMS010F010.Text = "入院目的"
        Me.btn030MMS010F010.UseVisualStyleBackColor = True
        '
        'tag004MMS010F010
        '
        Me.tag004MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag004MMS010F010.Controls.Add(Me.lbl077MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.lbl073MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.lbl069MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.lbl057MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.lbl052MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.pnl053MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.pnl078MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.pnl058MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.pnl070MMS010F010)
        Me.tag004MMS010F010.Controls.Add(Me.pnl074MMS010F010)
        Me.tag004MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag004MMS010F010.Name = "tag004MMS010F010"
        Me.tag004MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag004MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag004MMS010F010.TabIndex = 4
        Me.tag004MMS010F010.Text = "マスタ２"
        '
        'lbl077MMS010F010
        '
        Me.lbl077MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl077MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl077MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl077MMS010F010.Location = New System.Drawing.Point(14, 294)
        Me.lbl077MMS010F010.Name = "lbl077MMS010F010"
        Me.lbl077MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl077MMS010F010.TabIndex = 77
        Me.lbl077MMS010F010.Text = "ｸﾘﾆｶﾙﾊﾟｽ情報"
        Me.lbl077MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl073MMS010F010
        '
        Me.lbl073MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl073MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl073MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl073MMS010F010.Location = New System.Drawing.Point(14, 230)
        Me.lbl073MMS010F010.Name = "lbl073MMS010F010"
        Me.lbl073MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl073MMS010F010.TabIndex = 73
        Me.lbl073MMS010F010.Text = "治療処置情報"
        Me.lbl073MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl069MMS010F010
        '
        Me.lbl069MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl069MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl069MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl069MMS010F010.Location = New System.Drawing.Point(14, 165)
        Me.lbl069MMS010F010.Name = "lbl069MMS010F010"
        Me.lbl069MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl069MMS010F010.TabIndex = 69
        Me.lbl069MMS010F010.Text = "検査情報"
        Me.lbl069MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl057MMS010F010
        '
        Me.lbl057MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl057MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl057MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl057MMS010F010.Location = New System.Drawing.Point(14, 68)
        Me.lbl057MMS010F010.Name = "lbl057MMS010F010"
        Me.lbl057MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl057MMS010F010.TabIndex = 57
        Me.lbl057MMS010F010.Text = "手術情報"
        Me.lbl057MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl052MMS010F010
        '
        Me.lbl052MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl052MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl052MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl052MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl052MMS010F010.Name = "lbl052MMS010F010"
        Me.lbl052MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl052MMS010F010.TabIndex = 52
        Me.lbl052MMS010F010.Text = "病名情報"
        Me.lbl052MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl053MMS010F010
        '
        Me.pnl053MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl053MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl053MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl053MMS010F010.Controls.Add(Me.btn056MMS010F010)
        Me.pnl053MMS010F010.Controls.Add(Me.btn055MMS010F010)
        Me.pnl053MMS010F010.Controls.Add(Me.btn054MMS010F010)
        Me.pnl053MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl053MMS010F010.Name = "pnl053MMS010F010"
        Me.pnl053MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl053MMS010F010.TabIndex = 53
        '
        'btn056MMS010F010
        '
        Me.btn056MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn056MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn056MMS010F010.Name = "btn056MMS010F010"
        Me.btn056MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn056MMS010F010.TabIndex = 56
        Me.btn056MMS010F010.Text = "組織形態"
        Me.btn056MMS010F010.UseVisualStyleBackColor = True
        '
        'btn055MMS010F010
        '
        Me.btn055MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn055MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn055MMS010F010.Name = "btn055MMS010F010"
        Me.btn055MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn055MMS010F010.TabIndex = 55
        Me.btn055MMS010F010.Text = "病名転帰"
        Me.btn055MMS010F010.UseVisualStyleBackColor = True
        '
        'btn054MMS010F010
        '
        Me.btn054MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn054MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn054MMS010F010.Name = "btn054MMS010F010"
        Me.btn054MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn054MMS010F010.TabIndex = 54
        Me.btn054MMS010F010.Text = "病名区分"
        Me.btn054MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl078MMS010F010
        '
        Me.pnl078MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl078MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl078MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl078MMS010F010.Controls.Add(Me.btn081MMS010F010)
        Me.pnl078MMS010F010.Controls.Add(Me.btn082MMS010F010)
        Me.pnl078MMS010F010.Controls.Add(Me.btn080MMS010F010)
        Me.pnl078MMS010F010.Controls.Add(Me.btn079MMS010F010)
        Me.pnl078MMS010F010.Location = New System.Drawing.Point(7, 310)
        Me.pnl078MMS010F010.Name = "pnl078MMS010F010"
        Me.pnl078MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl078MMS010F010.TabIndex = 78
        '
        'btn081MMS010F010
        '
        Me.btn081MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn081MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn081MMS010F010.Name = "btn081MMS010F010"
        Me.btn081MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn081MMS010F010.TabIndex = 81
        Me.btn081MMS010F010.Text = "バリアンス有無"
        Me.btn081MMS010F010.UseVisualStyleBackColor = True
        '
        'btn082MMS010F010
        '
        Me.btn082MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn082MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn082MMS010F010.Name = "btn082MMS010F010"
        Me.btn082MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn082MMS010F010.TabIndex = 82
        Me.btn082MMS010F010.Text = "バリアンス理由"
        Me.btn082MMS010F010.UseVisualStyleBackColor = True
        '
        'btn080MMS010F010
        '
        Me.btn080MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn080MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn080MMS010F010.Name = "btn080MMS010F010"
        Me.btn080MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn080MMS010F010.TabIndex = 80
        Me.btn080MMS010F010.Text = "バリアンス種類"
        Me.btn080MMS010F010.UseVisualStyleBackColor = True
        '
        'btn079MMS010F010
        '
        Me.btn079MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn079MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn079MMS010F010.Name = "btn079MMS010F010"
        Me.btn079MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn079MMS010F010.TabIndex = 79
        Me.btn079MMS010F010.Text = "クリニカルパス"
        Me.btn079MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl058MMS010F010
        '
        Me.pnl058MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl058MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl058MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl058MMS010F010.Controls.Add(Me.btn060MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn063MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn066MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn061MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn065MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn064MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn068MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn062MMS010F010)
        Me.pnl058MMS010F010.Controls.Add(Me.btn059MMS010F010)
        Me.pnl058MMS010F010.Location = New System.Drawing.Point(7, 84)
        Me.pnl058MMS010F010.Name = "pnl058MMS010F010"
        Me.pnl058MMS010F010.Size = New System.Drawing.Size(836, 76)
        Me.pnl058MMS010F010.TabIndex = 58
        '
        'btn060MMS010F010
        '
        Me.btn060MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn060MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn060MMS010F010.Name = "btn060MMS010F010"
        Me.btn060MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn060MMS010F010.TabIndex = 60
        Me.btn060MMS010F010.Text = "ASA-PS"
        Me.btn060MMS010F010.UseVisualStyleBackColor = True
        '
        'btn063MMS010F010
        '
        Me.btn063MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn063MMS010F010.Location = New System.Drawing.Point(672, 8)
        Me.btn063MMS010F010.Name = "btn063MMS010F010"
        Me.btn063MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn063MMS010F010.TabIndex = 63
        Me.btn063MMS010F010.Text = "手術予定緊急"
        Me.btn063MMS010F010.UseVisualStyleBackColor = True
        '
        'btn066MMS010F010
        '
        Me.btn066MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn066MMS010F010.Location = New System.Drawing.Point(338, 40)
        Me.btn066MMS010F010.Name = "btn066MMS010F010"
        Me.btn066MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn066MMS010F010.TabIndex = 66
        Me.btn066MMS010F010.Text = "手術側数"
        Me.btn066MMS010F010.UseVisualStyleBackColor = True
        '
        'btn061MMS010F010
        '
        Me.btn061MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn061MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn061MMS010F010.Name = "btn061MMS010F010"
        Me.btn061MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn061MMS010F010.TabIndex = 61
        Me.btn061MMS010F010.Text = "手術回数"
        Me.btn061MMS010F010.UseVisualStyleBackColor = True
        '
        'btn065MMS010F010
        '
        Me.btn065MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn065MMS010F010.Location = New System.Drawing.Point(171, 40)
        Me.btn065MMS010F010.Name = "btn065MMS010F010"
        Me.btn065MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn065MMS010F010.TabIndex = 65
        Me.btn065MMS010F010.Text = "麻酔"
        Me.btn065MMS010F010.UseVisualStyleBackColor = True
        '
        'btn064MMS010F010
        '
        Me.btn064MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn064MMS010F010.Location = New System.Drawing.Point(5, 40)
        Me.btn064MMS010F010.Name = "btn064MMS010F010"
        Me.btn064MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn064MMS010F010.TabIndex = 64
        Me.btn064MMS010F010.Text = "手術担当医区分"
        Me.btn064MMS010F010.UseVisualStyleBackColor = True
        '
        'btn068MMS010F010
        '
        Me.btn068MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn068MMS010F010.Location = New System.Drawing.Point(505, 40)
        Me.btn068MMS010F010.Name = "btn068MMS010F010"
        Me.btn068MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn068MMS010F010.TabIndex = 68
        Me.btn068MMS010F010.Text = "手術補助区分２"
        Me.btn068MMS010F010.UseVisualStyleBackColor = True
        '
        'btn062MMS010F010
        '
        Me.btn062MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn062MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn062MMS010F010.Name = "btn062MMS010F010"
        Me.btn062MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn062MMS010F010.TabIndex = 62
        Me.btn062MMS010F010.Text = "手術補助区分１"
        Me.btn062MMS010F010.UseVisualStyleBackColor = True
        '
        'btn059MMS010F010
        '
        Me.btn059MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn059MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn059MMS010F010.Name = "btn059MMS010F010"
        Me.btn059MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn059MMS010F010.TabIndex = 59
        Me.btn059MMS010F010.Text = "手術区分"
        Me.btn059MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl070MMS010F010
        '
        Me.pnl070MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl070MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl070MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl070MMS010F010.Controls.Add(Me.btn072MMS010F010)
        Me.pnl070MMS010F010.Controls.Add(Me.btn071MMS010F010)
        Me.pnl070MMS010F010.Location = New System.Drawing.Point(7, 181)
        Me.pnl070MMS010F010.Name = "pnl070MMS010F010"
        Me.pnl070MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl070MMS010F010.TabIndex = 70
        '
        'btn072MMS010F010
        '
        Me.btn072MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn072MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn072MMS010F010.Name = "btn072MMS010F010"
        Me.btn072MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn072MMS010F010.TabIndex = 72
        Me.btn072MMS010F010.Text = "検査補助区分"
        Me.btn072MMS010F010.UseVisualStyleBackColor = True
        '
        'btn071MMS010F010
        '
        Me.btn071MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn071MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn071MMS010F010.Name = "btn071MMS010F010"
        Me.btn071MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn071MMS010F010.TabIndex = 71
        Me.btn071MMS010F010.Text = "検査区分"
        Me.btn071MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl074MMS010F010
        '
        Me.pnl074MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl074MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl074MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl074MMS010F010.Controls.Add(Me.btn076MMS010F010)
        Me.pnl074MMS010F010.Controls.Add(Me.btn075MMS010F010)
        Me.pnl074MMS010F010.Location = New System.Drawing.Point(7, 246)
        Me.pnl074MMS010F010.Name = "pnl074MMS010F010"
        Me.pnl074MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl074MMS010F010.TabIndex = 74
        '
        'btn076MMS010F010
        '
        Me.btn076MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn076MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn076MMS010F010.Name = "btn076MMS010F010"
        Me.btn076MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn076MMS010F010.TabIndex = 76
        Me.btn076MMS010F010.Text = "治療処置補助区分"
        Me.btn076MMS010F010.UseVisualStyleBackColor = True
        '
        'btn075MMS010F010
        '
        Me.btn075MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn075MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn075MMS010F010.Name = "btn075MMS010F010"
        Me.btn075MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn075MMS010F010.TabIndex = 75
        Me.btn075MMS010F010.Text = "治療処置区分"
        Me.btn075MMS010F010.UseVisualStyleBackColor = True
        '
        'tag005MMS010F010
        '
        Me.tag005MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag005MMS010F010.Controls.Add(Me.lbl095MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.lbl090MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.lbl083MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.lbl098MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.pnl084MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.pnl096MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.lbl104MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.pnl099MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.pnl091MMS010F010)
        Me.tag005MMS010F010.Controls.Add(Me.pnl105MMS010F010)
        Me.tag005MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag005MMS010F010.Name = "tag005MMS010F010"
        Me.tag005MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag005MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag005MMS010F010.TabIndex = 2
        Me.tag005MMS010F010.Text = "マスタ３"
        '
        'lbl095MMS010F010
        '
        Me.lbl095MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl095MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl095MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl095MMS010F010.Location = New System.Drawing.Point(14, 133)
        Me.lbl095MMS010F010.Name = "lbl095MMS010F010"
        Me.lbl095MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl095MMS010F010.TabIndex = 95
        Me.lbl095MMS010F010.Text = "医療費情報"
        Me.lbl095MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl090MMS010F010
        '
        Me.lbl090MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl090MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl090MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl090MMS010F010.Location = New System.Drawing.Point(14, 68)
        Me.lbl090MMS010F010.Name = "lbl090MMS010F010"
        Me.lbl090MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl090MMS010F010.TabIndex = 90
        Me.lbl090MMS010F010.Text = "救命救急情報"
        Me.lbl090MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl083MMS010F010
        '
        Me.lbl083MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl083MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl083MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl083MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl083MMS010F010.Name = "lbl083MMS010F010"
        Me.lbl083MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl083MMS010F010.TabIndex = 83
        Me.lbl083MMS010F010.Text = "分娩情報"
        Me.lbl083MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl098MMS010F010
        '
        Me.lbl098MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl098MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl098MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl098MMS010F010.Location = New System.Drawing.Point(14, 197)
        Me.lbl098MMS010F010.Name = "lbl098MMS010F010"
        Me.lbl098MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl098MMS010F010.TabIndex = 98
        Me.lbl098MMS010F010.Text = "補足情報"
        Me.lbl098MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl084MMS010F010
        '
        Me.pnl084MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl084MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl084MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl084MMS010F010.Controls.Add(Me.btn085MMS010F010)
        Me.pnl084MMS010F010.Controls.Add(Me.btn089MMS010F010)
        Me.pnl084MMS010F010.Controls.Add(Me.btn088MMS010F010)
        Me.pnl084MMS010F010.Controls.Add(Me.btn087MMS010F010)
        Me.pnl084MMS010F010.Controls.Add(Me.btn086MMS010F010)
        Me.pnl084MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl084MMS010F010.Name = "pnl084MMS010F010"
        Me.pnl084MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl084MMS010F010.TabIndex = 84
        '
        'btn085MMS010F010
        '
        Me.btn085MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn085MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn085MMS010F010.Name = "btn085MMS010F010"
        Me.btn085MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn085MMS010F010.TabIndex = 85
        Me.btn085MMS010F010.Text = "帝王切開"
        Me.btn085MMS010F010.UseVisualStyleBackColor = True
        '
        'btn089MMS010F010
        '
        Me.btn089MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn089MMS010F010.Location = New System.Drawing.Point(672, 8)
        Me.btn089MMS010F010.Name = "btn089MMS010F010"
        Me.btn089MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn089MMS010F010.TabIndex = 89
        Me.btn089MMS010F010.Text = "分娩死産場所"
        Me.btn089MMS010F010.UseVisualStyleBackColor = True
        '
        'btn088MMS010F010
        '
        Me.btn088MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn088MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn088MMS010F010.Name = "btn088MMS010F010"
        Me.btn088MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn088MMS010F010.TabIndex = 88
        Me.btn088MMS010F010.Text = "分娩チェック項目"
        Me.btn088MMS010F010.UseVisualStyleBackColor = True
        '
        'btn087MMS010F010
        '
        Me.btn087MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn087MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn087MMS010F010.Name = "btn087MMS010F010"
        Me.btn087MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn087MMS010F010.TabIndex = 87
        Me.btn087MMS010F010.Text = "分娩コンボ"
        Me.btn087MMS010F010.UseVisualStyleBackColor = True
        '
        'btn086MMS010F010
        '
        Me.btn086MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn086MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn086MMS010F010.Name = "btn086MMS010F010"
        Me.btn086MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn086MMS010F010.TabIndex = 86
        Me.btn086MMS010F010.Text = "分娩自由項目"
        Me.btn086MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl096MMS010F010
        '
        Me.pnl096MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl096MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl096MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl096MMS010F010.Controls.Add(Me.btn097MMS010F010)
        Me.pnl096MMS010F010.Location = New System.Drawing.Point(7, 149)
        Me.pnl096MMS010F010.Name = "pnl096MMS010F010"
        Me.pnl096MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl096MMS010F010.TabIndex = 96
        '
        'btn097MMS010F010
        '
        Me.btn097MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn097MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn097MMS010F010.Name = "btn097MMS010F010"
        Me.btn097MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn097MMS010F010.TabIndex = 97
        Me.btn097MMS010F010.Text = "医療費項目"
        Me.btn097MMS010F010.UseVisualStyleBackColor = True
        '
        'lbl104MMS010F010
        '
        Me.lbl104MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl104MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl104MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl104MMS010F010.Location = New System.Drawing.Point(14, 262)
        Me.lbl104MMS010F010.Name = "lbl104MMS010F010"
        Me.lbl104MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl104MMS010F010.TabIndex = 104
        Me.lbl104MMS010F010.Text = "貸出情報"
        Me.lbl104MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl099MMS010F010
        '
        Me.pnl099MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl099MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl099MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl099MMS010F010.Controls.Add(Me.btn102MMS010F010)
        Me.pnl099MMS010F010.Controls.Add(Me.btn103MMS010F010)
        Me.pnl099MMS010F010.Controls.Add(Me.btn101MMS010F010)
        Me.pnl099MMS010F010.Controls.Add(Me.btn100MMS010F010)
        Me.pnl099MMS010F010.Location = New System.Drawing.Point(7, 213)
        Me.pnl099MMS010F010.Name = "pnl099MMS010F010"
        Me.pnl099MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl099MMS010F010.TabIndex = 99
        '
        'btn102MMS010F010
        '
        Me.btn102MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn102MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn102MMS010F010.Name = "btn102MMS010F010"
        Me.btn102MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn102MMS010F010.TabIndex = 102
        Me.btn102MMS010F010.Text = "補足情報２項目"
        Me.btn102MMS010F010.UseVisualStyleBackColor = True
        '
        'btn103MMS010F010
        '
        Me.btn103MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn103MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn103MMS010F010.Name = "btn103MMS010F010"
        Me.btn103MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn103MMS010F010.TabIndex = 103
        Me.btn103MMS010F010.Text = "補足情報２内容"
        Me.btn103MMS010F010.UseVisualStyleBackColor = True
        '
        'btn101MMS010F010
        '
        Me.btn101MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn101MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn101MMS010F010.Name = "btn101MMS010F010"
        Me.btn101MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn101MMS010F010.TabIndex = 101
        Me.btn101MMS010F010.Text = "補足情報１項目"
        Me.btn101MMS010F010.UseVisualStyleBackColor = True
        '
        'btn100MMS010F010
        '
        Me.btn100MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn100MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn100MMS010F010.Name = "btn100MMS010F010"
        Me.btn100MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn100MMS010F010.TabIndex = 100
        Me.btn100MMS010F010.Text = "補足項目タブ名"
        Me.btn100MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl091MMS010F010
        '
        Me.pnl091MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl091MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl091MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl091MMS010F010.Controls.Add(Me.btn094MMS010F010)
        Me.pnl091MMS010F010.Controls.Add(Me.btn093MMS010F010)
        Me.pnl091MMS010F010.Controls.Add(Me.btn092MMS010F010)
        Me.pnl091MMS010F010.Location = New System.Drawing.Point(7, 84)
        Me.pnl091MMS010F010.Name = "pnl091MMS010F010"
        Me.pnl091MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl091MMS010F010.TabIndex = 91
        '
        'btn094MMS010F010
        '
        Me.btn094MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn094MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn094MMS010F010.Name = "btn094MMS010F010"
        Me.btn094MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn094MMS010F010.TabIndex = 94
        Me.btn094MMS010F010.Text = "救命救急重傷区分"
        Me.btn094MMS010F010.UseVisualStyleBackColor = True
        '
        'btn093MMS010F010
        '
        Me.btn093MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn093MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn093MMS010F010.Name = "btn093MMS010F010"
        Me.btn093MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn093MMS010F010.TabIndex = 93
        Me.btn093MMS010F010.Text = "救命救急入法"
        Me.btn093MMS010F010.UseVisualStyleBackColor = True
        '
        'btn092MMS010F010
        '
        Me.btn092MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn092MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn092MMS010F010.Name = "btn092MMS010F010"
        Me.btn092MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn092MMS010F010.TabIndex = 92
        Me.btn092MMS010F010.Text = "救命救急出法"
        Me.btn092MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl105MMS010F010
        '
        Me.pnl105MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl105MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl105MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl105MMS010F010.Controls.Add(Me.btn111MMS010F010)
        Me.pnl105MMS010F010.Controls.Add(Me.btn110MMS010F010)
        Me.pnl105MMS010F010.Controls.Add(Me.btn108MMS010F010)
        Me.pnl105MMS010F010.Controls.Add(Me.btn109MMS010F010)
        Me.pnl105MMS010F010.Controls.Add(Me.btn107MMS010F010)
        Me.pnl105MMS010F010.Controls.Add(Me.btn106MMS010F010)
        Me.pnl105MMS010F010.Location = New System.Drawing.Point(7, 278)
        Me.pnl105MMS010F010.Name = "pnl105MMS010F010"
        Me.pnl105MMS010F010.Size = New System.Drawing.Size(836, 76)
        Me.pnl105MMS010F010.TabIndex = 105
        '
        'btn111MMS010F010
        '
        Me.btn111MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn111MMS010F010.Location = New System.Drawing.Point(5, 40)
        Me.btn111MMS010F010.Name = "btn111MMS010F010"
        Me.btn111MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn111MMS010F010.TabIndex = 111
        Me.btn111MMS010F010.Text = "所在場所"
        Me.btn111MMS010F010.UseVisualStyleBackColor = True
        '
        'btn110MMS010F010
        '
        Me.btn110MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn110MMS010F010.Location = New System.Drawing.Point(672, 8)
        Me.btn110MMS010F010.Name = "btn110MMS010F010"
        Me.btn110MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn110MMS010F010.TabIndex = 110
        Me.btn110MMS010F010.Text = "貸出目的"
        Me.btn110MMS010F010.UseVisualStyleBackColor = True
        '
        'btn108MMS010F010
        '
        Me.btn108MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn108MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn108MMS010F010.Name = "btn108MMS010F010"
        Me.btn108MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn108MMS010F010.TabIndex = 108
        Me.btn108MMS010F010.Text = "保管場所"
        Me.btn108MMS010F010.UseVisualStyleBackColor = True
        '
        'btn109MMS010F010
        '
        Me.btn109MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn109MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn109MMS010F010.Name = "btn109MMS010F010"
        Me.btn109MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn109MMS010F010.TabIndex = 109
        Me.btn109MMS010F010.Text = "診療録整理状況"
        Me.btn109MMS010F010.UseVisualStyleBackColor = True
        '
        'btn107MMS010F010
        '
        Me.btn107MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn107MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn107MMS010F010.Name = "btn107MMS010F010"
        Me.btn107MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn107MMS010F010.TabIndex = 107
        Me.btn107MMS010F010.Text = "管理状況"
        Me.btn107MMS010F010.UseVisualStyleBackColor = True
        '
        'btn106MMS010F010
        '
        Me.btn106MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn106MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn106MMS010F010.Name = "btn106MMS010F010"
        Me.btn106MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn106MMS010F010.TabIndex = 106
        Me.btn106MMS010F010.Text = "貸出物"
        Me.btn106MMS010F010.UseVisualStyleBackColor = True
        '
        'tag006MMS010F010
        '
        Me.tag006MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag006MMS010F010.Controls.Add(Me.lbl122MMS010F01)
        Me.tag006MMS010F010.Controls.Add(Me.pnl123MMS010F010)
        Me.tag006MMS010F010.Controls.Add(Me.lbl119MMS010F010)
        Me.tag006MMS010F010.Controls.Add(Me.lbl116MMS010F010)
        Me.tag006MMS010F010.Controls.Add(Me.lbl112MMS010F010)
        Me.tag006MMS010F010.Controls.Add(Me.pnl113MMS010F010)
        Me.tag006MMS010F010.Controls.Add(Me.pnl120MMS010F010)
        Me.tag006MMS010F010.Controls.Add(Me.pnl117MMS010F010)
        Me.tag006MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag006MMS010F010.Name = "tag006MMS010F010"
        Me.tag006MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag006MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag006MMS010F010.TabIndex = 14
        Me.tag006MMS010F010.Text = "マスタ４"
        '
        'lbl122MMS010F01
        '
        Me.lbl122MMS010F01.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl122MMS010F01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl122MMS010F01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl122MMS010F01.Location = New System.Drawing.Point(14, 197)
        Me.lbl122MMS010F01.Name = "lbl122MMS010F01"
        Me.lbl122MMS010F01.Size = New System.Drawing.Size(157, 20)
        Me.lbl122MMS010F01.TabIndex = 122
        Me.lbl122MMS010F01.Text = "病院名"
        Me.lbl122MMS010F01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl123MMS010F010
        '
        Me.pnl123MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl123MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl123MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl123MMS010F010.Controls.Add(Me.btn124MMS010F010)
        Me.pnl123MMS010F010.Location = New System.Drawing.Point(7, 213)
        Me.pnl123MMS010F010.Name = "pnl123MMS010F010"
        Me.pnl123MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl123MMS010F010.TabIndex = 123
        '
        'btn124MMS010F010
        '
        Me.btn124MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn124MMS010F010.ForeColor = System.Drawing.Color.Green
        Me.btn124MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn124MMS010F010.Name = "btn124MMS010F010"
        Me.btn124MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn124MMS010F010.TabIndex = 124
        Me.btn124MMS010F010.Text = "病院名"
        Me.btn124MMS010F010.UseVisualStyleBackColor = True
        '
        'lbl119MMS010F010
        '
        Me.lbl119MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl119MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl119MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl119MMS010F010.Location = New System.Drawing.Point(14, 133)
        Me.lbl119MMS010F010.Name = "lbl119MMS010F010"
        Me.lbl119MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl119MMS010F010.TabIndex = 119
        Me.lbl119MMS010F010.Text = "検索条件"
        Me.lbl119MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl116MMS010F010
        '
        Me.lbl116MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl116MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl116MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl116MMS010F010.Location = New System.Drawing.Point(14, 68)
        Me.lbl116MMS010F010.Name = "lbl116MMS010F010"
        Me.lbl116MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl116MMS010F010.TabIndex = 116
        Me.lbl116MMS010F010.Text = "統計"
        Me.lbl116MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl112MMS010F010
        '
        Me.lbl112MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl112MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl112MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl112MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl112MMS010F010.Name = "lbl112MMS010F010"
        Me.lbl112MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl112MMS010F010.TabIndex = 112
        Me.lbl112MMS010F010.Text = "監査情報"
        Me.lbl112MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl113MMS010F010
        '
        Me.pnl113MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl113MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl113MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl113MMS010F010.Controls.Add(Me.btn115MMS010F010)
        Me.pnl113MMS010F010.Controls.Add(Me.btn114MMS010F010)
        Me.pnl113MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl113MMS010F010.Name = "pnl113MMS010F010"
        Me.pnl113MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl113MMS010F010.TabIndex = 113
        '
        'btn115MMS010F010
        '
        Me.btn115MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn115MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn115MMS010F010.Name = "btn115MMS010F010"
        Me.btn115MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn115MMS010F010.TabIndex = 115
        Me.btn115MMS010F010.Text = "監査情報項目"
        Me.btn115MMS010F010.UseVisualStyleBackColor = True
        '
        'btn114MMS010F010
        '
        Me.btn114MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn114MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn114MMS010F010.Name = "btn114MMS010F010"
        Me.btn114MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn114MMS010F010.TabIndex = 114
        Me.btn114MMS010F010.Text = "監査項目タブ名"
        Me.btn114MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl120MMS010F010
        '
        Me.pnl120MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl120MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl120MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl120MMS010F010.Controls.Add(Me.btn121MMS010F010)
        Me.pnl120MMS010F010.Location = New System.Drawing.Point(7, 149)
        Me.pnl120MMS010F010.Name = "pnl120MMS010F010"
        Me.pnl120MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl120MMS010F010.TabIndex = 120
        '
        'btn121MMS010F010
        '
        Me.btn121MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn121MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn121MMS010F010.Name = "btn121MMS010F010"
        Me.btn121MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn121MMS010F010.TabIndex = 121
        Me.btn121MMS010F010.Text = "検索条件登録"
        Me.btn121MMS010F010.UseVisualStyleBackColor = True
        '
        'pnl117MMS010F010
        '
        Me.pnl117MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl117MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl117MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl117MMS010F010.Controls.Add(Me.btn118MMS010F010)
        Me.pnl117MMS010F010.Location = New System.Drawing.Point(7, 84)
        Me.pnl117MMS010F010.Name = "pnl117MMS010F010"
        Me.pnl117MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl117MMS010F010.TabIndex = 117
        '
        'btn118MMS010F010
        '
        Me.btn118MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn118MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn118MMS010F010.Name = "btn118MMS010F010"
        Me.btn118MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn118MMS010F010.TabIndex = 118
        Me.btn118MMS010F010.Text = "軸区分パターン"
        Me.btn118MMS010F010.UseVisualStyleBackColor = True
        '
        'tag007MMS010F010
        '
        Me.tag007MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag007MMS010F010.Controls.Add(Me.lbl125MMS010F010)
        Me.tag007MMS010F010.Controls.Add(Me.pnl126MMS010F010)
        Me.tag007MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag007MMS010F010.Name = "tag007MMS010F010"
        Me.tag007MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag007MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag007MMS010F010.TabIndex = 5
        Me.tag007MMS010F010.Text = "がん登録"
        '
        'lbl125MMS010F010
        '
        Me.lbl125MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl125MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl125MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl125MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl125MMS010F010.Name = "lbl125MMS010F010"
        Me.lbl125MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl125MMS010F010.TabIndex = 125
        Me.lbl125MMS010F010.Text = "がん登録"
        Me.lbl125MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl126MMS010F010
        '
        Me.pnl126MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl126MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl126MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl126MMS010F010.Controls.Add(Me.btn130MMS010F010)
        Me.pnl126MMS010F010.Controls.Add(Me.btn129MMS010F010)
        Me.pnl126MMS010F010.Controls.Add(Me.btn128MMS010F010)
        Me.pnl126MMS010F010.Controls.Add(Me.btn127MMS010F010)
        Me.pnl126MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl126MMS010F010.Name = "pnl126MMS010F010"
        Me.pnl126MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl126MMS010F010.TabIndex = 126
        '
        'btn130MMS010F010
        '
        Me.btn130MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn130MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn130MMS010F010.Name = "btn130MMS010F010"
        Me.btn130MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn130MMS010F010.TabIndex = 130
        Me.btn130MMS010F010.Text = "連携病名コード"
        Me.btn130MMS010F010.UseVisualStyleBackColor = True
        '
        'btn129MMS010F010
        '
        Me.btn129MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn129MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn129MMS010F010.Name = "btn129MMS010F010"
        Me.btn129MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn129MMS010F010.TabIndex = 129
        Me.btn129MMS010F010.Text = "補足項目抽出設定"
        Me.btn129MMS010F010.UseVisualStyleBackColor = True
        '
        'btn128MMS010F010
        '
        Me.btn128MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn128MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn128MMS010F010.Name = "btn128MMS010F010"
        Me.btn128MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn128MMS010F010.TabIndex = 128
        Me.btn128MMS010F010.Text = "治療項目抽出設定"
        Me.btn128MMS010F010.UseVisualStyleBackColor = True
        '
        'btn127MMS010F010
        '
        Me.btn127MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn127MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn127MMS010F010.Name = "btn127MMS010F010"
        Me.btn127MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn127MMS010F010.TabIndex = 127
        Me.btn127MMS010F010.Text = "検査項目抽出設定"
        Me.btn127MMS010F010.UseVisualStyleBackColor = True
        '
        'tag008MMS010F010
        '
        Me.tag008MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.tag008MMS010F010.Controls.Add(Me.lbl131MMS010F010)
        Me.tag008MMS010F010.Controls.Add(Me.pnl132MMS010F010)
        Me.tag008MMS010F010.Location = New System.Drawing.Point(4, 25)
        Me.tag008MMS010F010.Name = "tag008MMS010F010"
        Me.tag008MMS010F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tag008MMS010F010.Size = New System.Drawing.Size(855, 393)
        Me.tag008MMS010F010.TabIndex = 18
        Me.tag008MMS010F010.Text = "DPC設定"
        '
        'lbl131MMS010F010
        '
        Me.lbl131MMS010F010.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl131MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl131MMS010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl131MMS010F010.Location = New System.Drawing.Point(14, 3)
        Me.lbl131MMS010F010.Name = "lbl131MMS010F010"
        Me.lbl131MMS010F010.Size = New System.Drawing.Size(157, 20)
        Me.lbl131MMS010F010.TabIndex = 131
        Me.lbl131MMS010F010.Text = "DPC項目補足設定"
        Me.lbl131MMS010F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl132MMS010F010
        '
        Me.pnl132MMS010F010.BackColor = System.Drawing.Color.Azure
        Me.pnl132MMS010F010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnl132MMS010F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl132MMS010F010.Controls.Add(Me.btn137MMS010F010)
        Me.pnl132MMS010F010.Controls.Add(Me.btn136MMS010F010)
        Me.pnl132MMS010F010.Controls.Add(Me.btn135MMS010F010)
        Me.pnl132MMS010F010.Controls.Add(Me.btn134MMS010F010)
        Me.pnl132MMS010F010.Controls.Add(Me.btn133MMS010F010)
        Me.pnl132MMS010F010.Location = New System.Drawing.Point(7, 20)
        Me.pnl132MMS010F010.Name = "pnl132MMS010F010"
        Me.pnl132MMS010F010.Size = New System.Drawing.Size(836, 44)
        Me.pnl132MMS010F010.TabIndex = 132
        '
        'btn137MMS010F010
        '
        Me.btn137MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn137MMS010F010.Location = New System.Drawing.Point(669, 8)
        Me.btn137MMS010F010.Name = "btn137MMS010F010"
        Me.btn137MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn137MMS010F010.TabIndex = 137
        Me.btn137MMS010F010.Text = "DPC2014"
        Me.btn137MMS010F010.UseVisualStyleBackColor = True
        '
        'btn136MMS010F010
        '
        Me.btn136MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn136MMS010F010.Location = New System.Drawing.Point(505, 8)
        Me.btn136MMS010F010.Name = "btn136MMS010F010"
        Me.btn136MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn136MMS010F010.TabIndex = 136
        Me.btn136MMS010F010.Text = "DPC2012"
        Me.btn136MMS010F010.UseVisualStyleBackColor = True
        '
        'btn135MMS010F010
        '
        Me.btn135MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn135MMS010F010.Location = New System.Drawing.Point(338, 8)
        Me.btn135MMS010F010.Name = "btn135MMS010F010"
        Me.btn135MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn135MMS010F010.TabIndex = 135
        Me.btn135MMS010F010.Text = "DPC2010"
        Me.btn135MMS010F010.UseVisualStyleBackColor = True
        '
        'btn134MMS010F010
        '
        Me.btn134MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn134MMS010F010.Location = New System.Drawing.Point(171, 8)
        Me.btn134MMS010F010.Name = "btn134MMS010F010"
        Me.btn134MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn134MMS010F010.TabIndex = 134
        Me.btn134MMS010F010.Text = "DPC2008"
        Me.btn134MMS010F010.UseVisualStyleBackColor = True
        '
        'btn133MMS010F010
        '
        Me.btn133MMS010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn133MMS010F010.Location = New System.Drawing.Point(5, 8)
        Me.btn133MMS010F010.Name = "btn133MMS010F010"
        Me.btn133MMS010F010.Size = New System.Drawing.Size(158, 29)
        Me.btn133MMS010F010.TabIndex = 133
        Me.btn133MMS010F010.Text = "DPC2006"
        Me.btn133MMS010F010.UseVisualStyleBackColor = True
        '
        'MMS010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(873, 518)
        Me.Controls.Add(Me.tab001MMS010F010)
        Me.HeaderButtonCount = 1
        Me.Name = "MMS010F010"
        Me.Text = "マスタ保守"
        Me.Title = "マ ス タ 保 守"
        Me.Controls.SetChildIndex(Me.pnl001MMS000F010, 0)
        Me.Controls.SetChildIndex(Me.tab001MMS010F010, 0)
        Me.pnl001MMS000F010.ResumeLayout(False)
        Me.pnl001MMS000F010.PerformLayout()
        CType(Me.pct003MMS000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab001MMS010F010.ResumeLayout(False)
        Me.tag002MMS010F010.ResumeLayout(False)
        Me.pnl010MMS010F010.ResumeLayout(False)
        Me.tag003MMS010F010.ResumeLayout(False)
        Me.pnl048MMS010F010.ResumeLayout(False)
        Me.pnl020MMS010F010.ResumeLayout(False)
        Me.pnl016MMS010F010.ResumeLayout(False)
        Me.pnl025MMS010F010.ResumeLayout(False)
        Me.tag004MMS010F010.ResumeLayout(False)
        Me.pnl053MMS010F010.ResumeLayout(False)
        Me.pnl078MMS010F010.ResumeLayout(False)
        Me.pnl058MMS010F010.ResumeLayout(False)
        Me.pnl070MMS010F010.ResumeLayout(False)
        Me.pnl074MMS010F010.ResumeLayout(False)
        Me.tag005MMS010F010.ResumeLayout(False)
        Me.pnl084MMS010F010.ResumeLayout(False)
        Me.pnl096MMS010F010.ResumeLayout(False)
        Me.pnl099MMS010F010.ResumeLayout(False)
        Me.pnl091MMS010F010.ResumeLayout(False)
        Me.pnl105MMS010F010.ResumeLayout(False)
        Me.tag006MMS010F010.ResumeLayout(False)
        Me.pnl123MMS010F010.ResumeLayout(False)
        Me.pnl113MMS010F010.ResumeLayout(False)
        Me.pnl120MMS010F010.ResumeLayout(False)
        Me.pnl117MMS010F010.ResumeLayout(False)
        Me.tag007MMS010F010.ResumeLayout(False)
        Me.pnl126MMS010F010.ResumeLayout(False)
        Me.tag008MMS010F010.ResumeLayout(False)
        Me.pnl132MMS010F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
