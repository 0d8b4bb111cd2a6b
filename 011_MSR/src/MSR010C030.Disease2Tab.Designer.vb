Partial Public Class MSR010C030
    Inherits MSR000C030

    '''<summary>
    '''部品の初期化メソッドです。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lbl050MSR010C030
        '
        Me.lbl050MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl050MSR010C030.TabIndex = 7
        Me.lbl050MSR010C030.Text = "～"
        '
        'chk048MSR010C030
        '
        Me.chk048MSR010C030.LinkControls = New String() {"txt049MSR010C030", "txt051MSR010C030"}
        Me.chk048MSR010C030.Location = New System.Drawing.Point(20, 37)
        Me.chk048MSR010C030.Name = "chk048MSR010C030"
        Me.chk048MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk048MSR010C030.TabIndex = 5
        Me.chk048MSR010C030.Text = "ＩＣＤ１０"
        Me.chk048MSR010C030.UseVisualStyleBackColor = True
        '
        'chk044MSR010C030
        '
        Me.chk044MSR010C030.Comment = "病名区分コード"
        Me.chk044MSR010C030.LinkControls = New String() {"cmb045MSR010C030", "cmb047MSR010C030"}
        Me.chk044MSR010C030.Location = New System.Drawing.Point(20, 10)
        Me.chk044MSR010C030.Name = "chk044MSR010C030"
        Me.chk044MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk044MSR010C030.TabIndex = 1
        Me.chk044MSR010C030.Text = "病名区分"
        Me.chk044MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb047MSR010C030
        '
        Me.cmb047MSR010C030.ColWidths = New String() {"0", "4"}
        Me.cmb047MSR010C030.DisplayMember = "NOT_NM"
        Me.cmb047MSR010C030.DisplayMemberEx = "NOT_NM"
        Me.cmb047MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb047MSR010C030.DropDownWidth = 40
        Me.cmb047MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb047MSR010C030.Location = New System.Drawing.Point(391, 8)
        Me.cmb047MSR010C030.MaxLength = 3
        Me.cmb047MSR010C030.Name = "cmb047MSR010C030"
        Me.cmb047MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb047MSR010C030.TabIndex = 4
        Me.cmb047MSR010C030.ValueMember = "NOT_CD"
        '
        'cmb045MSR010C030
        '
        Me.cmb045MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb045MSR010C030.DisplayMember = "DISEASE_DIV_CD"
        Me.cmb045MSR010C030.DisplayMemberEx = "DISEASE_DIV_NM"
        Me.cmb045MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb045MSR010C030.DropDownWidth = 188
        Me.cmb045MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb045MSR010C030.LinkControl = "lbl046MSR010C030"
        Me.cmb045MSR010C030.Location = New System.Drawing.Point(160, 8)
        Me.cmb045MSR010C030.MaxLength = 2
        Me.cmb045MSR010C030.Name = "cmb045MSR010C030"
        Me.cmb045MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb045MSR010C030.TabIndex = 2
        Me.cmb045MSR010C030.ValueMember = "DISEASE_DIV_CD"
        '
        'lbl046MSR010C030
        '
        Me.lbl046MSR010C030.AutoEllipsis = True
        Me.lbl046MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl046MSR010C030.Location = New System.Drawing.Point(218, 9)
        Me.lbl046MSR010C030.Name = "lbl046MSR010C030"
        Me.lbl046MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl046MSR010C030.TabIndex = 3
        Me.lbl046MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg121MSR010C030
        '
        Me.tpg121MSR010C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg121MSR010C030.Controls.Add(Me.dte140MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte138MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl139MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk137MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte160MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte158MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl159MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk157MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte156MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte154MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl155MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk153MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte152MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte150MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl151MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk149MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte148MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte146MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl147MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk145MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte144MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte142MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl143MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk141MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.cmb136MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lik135MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.txt134MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk133MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.cmb132MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lik131MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.txt130MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk129MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte128MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.dte126MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl127MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk125MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.chk122MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.cmb123MSR010C030)
        Me.tpg121MSR010C030.Controls.Add(Me.lbl124MSR010C030)
        Me.tpg121MSR010C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg121MSR010C030.Name = "tpg121MSR010C030"
        Me.tpg121MSR010C030.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg121MSR010C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg121MSR010C030.TabIndex = 5
        Me.tpg121MSR010C030.Text = "病名２"
        '
        'dte140MSR010C030
        '
        Me.dte140MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte140MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte140MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte140MSR010C030.Location = New System.Drawing.Point(298, 170)
        Me.dte140MSR010C030.Name = "dte140MSR010C030"
        Me.dte140MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte140MSR010C030.TabIndex = 19
        '
        'dte138MSR010C030
        '
        Me.dte138MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte138MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte138MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte138MSR010C030.Location = New System.Drawing.Point(160, 170)
        Me.dte138MSR010C030.Name = "dte138MSR010C030"
        Me.dte138MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte138MSR010C030.TabIndex = 17
        Me.dte138MSR010C030.ToDateLinkControl = "dte140MSR010C030"
        '
        'lbl139MSR010C030
        '
        Me.lbl139MSR010C030.Location = New System.Drawing.Point(272, 175)
        Me.lbl139MSR010C030.Name = "lbl139MSR010C030"
        Me.lbl139MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl139MSR010C030.TabIndex = 18
        Me.lbl139MSR010C030.Text = "～"
        '
        'chk137MSR010C030
        '
        Me.chk137MSR010C030.Comment = "診断日"
        Me.chk137MSR010C030.LinkControls = New String() {"dte138MSR010C030", "dte140MSR010C030"}
        Me.chk137MSR010C030.Location = New System.Drawing.Point(20, 172)
        Me.chk137MSR010C030.Name = "chk137MSR010C030"
        Me.chk137MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk137MSR010C030.TabIndex = 16
        Me.chk137MSR010C030.Text = "診断日"
        Me.chk137MSR010C030.UseVisualStyleBackColor = True
        '
        'dte160MSR010C030
        '
        Me.dte160MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte160MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte160MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte160MSR010C030.Location = New System.Drawing.Point(844, 332)
        Me.dte160MSR010C030.Name = "dte160MSR010C030"
        Me.dte160MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte160MSR010C030.TabIndex = 39
        '
        'dte158MSR010C030
        '
        Me.dte158MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte158MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte158MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte158MSR010C030.Location = New System.Drawing.Point(706, 332)
        Me.dte158MSR010C030.Name = "dte158MSR010C030"
        Me.dte158MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte158MSR010C030.TabIndex = 37
        Me.dte158MSR010C030.ToDateLinkControl = "dte160MSR010C030"
        '
        'lbl159MSR010C030
        '
        Me.lbl159MSR010C030.Location = New System.Drawing.Point(818, 337)
        Me.lbl159MSR010C030.Name = "lbl159MSR010C030"
        Me.lbl159MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl159MSR010C030.TabIndex = 38
        Me.lbl159MSR010C030.Text = "～"
        '
        'chk157MSR010C030
        '
        Me.chk157MSR010C030.Comment = "新規登録日"
        Me.chk157MSR010C030.LinkControls = New String() {"dte158MSR010C030", "dte160MSR010C030"}
        Me.chk157MSR010C030.Location = New System.Drawing.Point(566, 334)
        Me.chk157MSR010C030.Name = "chk157MSR010C030"
        Me.chk157MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk157MSR010C030.TabIndex = 36
        Me.chk157MSR010C030.Text = "新規登録日"
        Me.chk157MSR010C030.UseVisualStyleBackColor = True
        '
        'dte156MSR010C030
        '
        Me.dte156MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte156MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte156MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte156MSR010C030.Location = New System.Drawing.Point(844, 305)
        Me.dte156MSR010C030.Name = "dte156MSR010C030"
        Me.dte156MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte156MSR010C030.TabIndex = 35
        '
        'dte154MSR010C030
        '
        Me.dte154MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte154MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte154MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte154MSR010C030.Location = New System.Drawing.Point(706, 305)
        Me.dte154MSR010C030.Name = "dte154MSR010C030"
        Me.dte154MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte154MSR010C030.TabIndex = 33
        Me.dte154MSR010C030.ToDateLinkControl = "dte156MSR010C030"
        '
        'lbl155MSR010C030
        '
        Me.lbl155MSR010C030.Location = New System.Drawing.Point(818, 310)
        Me.lbl155MSR010C030.Name = "lbl155MSR010C030"
        Me.lbl155MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl155MSR010C030.TabIndex = 34
        Me.lbl155MSR010C030.Text = "～"
        '
        'chk153MSR010C030
        '
        Me.chk153MSR010C030.Comment = "データ取込日"
        Me.chk153MSR010C030.LinkControls = New String() {"dte154MSR010C030", "dte156MSR010C030"}
        Me.chk153MSR010C030.Location = New System.Drawing.Point(566, 307)
        Me.chk153MSR010C030.Name = "chk153MSR010C030"
        Me.chk153MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk153MSR010C030.TabIndex = 32
        Me.chk153MSR010C030.Text = "データ取込日"
        Me.chk153MSR010C030.UseVisualStyleBackColor = True
        '
        'dte152MSR010C030
        '
        Me.dte152MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte152MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte152MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte152MSR010C030.Location = New System.Drawing.Point(844, 278)
        Me.dte152MSR010C030.Name = "dte152MSR010C030"
        Me.dte152MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte152MSR010C030.TabIndex = 31
        '
        'dte150MSR010C030
        '
        Me.dte150MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte150MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte150MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte150MSR010C030.Location = New System.Drawing.Point(706, 278)
        Me.dte150MSR010C030.Name = "dte150MSR010C030"
        Me.dte150MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte150MSR010C030.TabIndex = 29
        Me.dte150MSR010C030.ToDateLinkControl = "dte152MSR010C030"
        '
        'lbl151MSR010C030
        '
        Me.lbl151MSR010C030.Location = New System.Drawing.Point(818, 283)
        Me.lbl151MSR010C030.Name = "lbl151MSR010C030"
        Me.lbl151MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl151MSR010C030.TabIndex = 30
        Me.lbl151MSR010C030.Text = "～"
        '
        'chk149MSR010C030
        '
        Me.chk149MSR010C030.Comment = "最終更新日"
        Me.chk149MSR010C030.LinkControls = New String() {"dte150MSR010C030", "dte152MSR010C030"}
        Me.chk149MSR010C030.Location = New System.Drawing.Point(566, 280)
        Me.chk149MSR010C030.Name = "chk149MSR010C030"
        Me.chk149MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk149MSR010C030.TabIndex = 28
        Me.chk149MSR010C030.Text = "最終更新日"
        Me.chk149MSR010C030.UseVisualStyleBackColor = True
        '
        'dte148MSR010C030
        '
        Me.dte148MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte148MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte148MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte148MSR010C030.Location = New System.Drawing.Point(298, 224)
        Me.dte148MSR010C030.Name = "dte148MSR010C030"
        Me.dte148MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte148MSR010C030.TabIndex = 27
        '
        'dte146MSR010C030
        '
        Me.dte146MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte146MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte146MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte146MSR010C030.Location = New System.Drawing.Point(160, 224)
        Me.dte146MSR010C030.Name = "dte146MSR010C030"
        Me.dte146MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte146MSR010C030.TabIndex = 25
        Me.dte146MSR010C030.ToDateLinkControl = "dte148MSR010C030"
        '
        'lbl147MSR010C030
        '
        Me.lbl147MSR010C030.Location = New System.Drawing.Point(272, 229)
        Me.lbl147MSR010C030.Name = "lbl147MSR010C030"
        Me.lbl147MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl147MSR010C030.TabIndex = 26
        Me.lbl147MSR010C030.Text = "～"
        '
        'chk145MSR010C030
        '
        Me.chk145MSR010C030.Comment = "終了日"
        Me.chk145MSR010C030.LinkControls = New String() {"dte146MSR010C030", "dte148MSR010C030"}
        Me.chk145MSR010C030.Location = New System.Drawing.Point(20, 226)
        Me.chk145MSR010C030.Name = "chk145MSR010C030"
        Me.chk145MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk145MSR010C030.TabIndex = 24
        Me.chk145MSR010C030.Text = "終了日"
        Me.chk145MSR010C030.UseVisualStyleBackColor = True
        '
        'dte144MSR010C030
        '
        Me.dte144MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte144MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte144MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte144MSR010C030.Location = New System.Drawing.Point(298, 197)
        Me.dte144MSR010C030.Name = "dte144MSR010C030"
        Me.dte144MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte144MSR010C030.TabIndex = 23
        '
        'dte142MSR010C030
        '
        Me.dte142MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte142MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte142MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte142MSR010C030.Location = New System.Drawing.Point(160, 197)
        Me.dte142MSR010C030.Name = "dte142MSR010C030"
        Me.dte142MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte142MSR010C030.TabIndex = 21
        Me.dte142MSR010C030.ToDateLinkControl = "dte144MSR010C030"
        '
        'lbl143MSR010C030
        '
        Me.lbl143MSR010C030.Location = New System.Drawing.Point(272, 202)
        Me.lbl143MSR010C030.Name = "lbl143MSR010C030"
        Me.lbl143MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl143MSR010C030.TabIndex = 22
        Me.lbl143MSR010C030.Text = "～"
        '
        'chk141MSR010C030
        '
        Me.chk141MSR010C030.Comment = "発症日"
        Me.chk141MSR010C030.LinkControls = New String() {"dte142MSR010C030", "dte144MSR010C030"}
        Me.chk141MSR010C030.Location = New System.Drawing.Point(20, 199)
        Me.chk141MSR010C030.Name = "chk141MSR010C030"
        Me.chk141MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk141MSR010C030.TabIndex = 20
        Me.chk141MSR010C030.Text = "発症日"
        Me.chk141MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb136MSR010C030
        '
        Me.cmb136MSR010C030.ColWidths = New String() {"0", "4"}
        Me.cmb136MSR010C030.DisplayMember = "NOT_NM"
        Me.cmb136MSR010C030.DisplayMemberEx = "NOT_NM"
        Me.cmb136MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb136MSR010C030.DropDownWidth = 40
        Me.cmb136MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb136MSR010C030.Location = New System.Drawing.Point(392, 116)
        Me.cmb136MSR010C030.MaxLength = 3
        Me.cmb136MSR010C030.Name = "cmb136MSR010C030"
        Me.cmb136MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb136MSR010C030.TabIndex = 15
        Me.cmb136MSR010C030.ValueMember = "NOT_CD"
        '
        'lik135MSR010C030
        '
        Me.lik135MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik135MSR010C030.LinkNextFocusControl = "txt134MSR010C030"
        Me.lik135MSR010C030.Location = New System.Drawing.Point(160, 139)
        Me.lik135MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik135MSR010C030.Name = "lik135MSR010C030"
        Me.lik135MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik135MSR010C030.TabIndex = 14
        '
        'txt134MSR010C030
        '
        Me.txt134MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt134MSR010C030.Location = New System.Drawing.Point(160, 116)
        Me.txt134MSR010C030.MaxLength = 10
        Me.txt134MSR010C030.Name = "txt134MSR010C030"
        Me.txt134MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt134MSR010C030.TabIndex = 13
        '
        'chk133MSR010C030
        '
        Me.chk133MSR010C030.Comment = "備考２"
        Me.chk133MSR010C030.LinkControls = New String() {"txt134MSR010C030", "lik135MSR010C030", "cmb136MSR010C030"}
        Me.chk133MSR010C030.Location = New System.Drawing.Point(20, 118)
        Me.chk133MSR010C030.Name = "chk133MSR010C030"
        Me.chk133MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk133MSR010C030.TabIndex = 12
        Me.chk133MSR010C030.Text = "備考２"
        Me.chk133MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb132MSR010C030
        '
        Me.cmb132MSR010C030.ColWidths = New String() {"0", "4"}
        Me.cmb132MSR010C030.DisplayMember = "NOT_NM"
        Me.cmb132MSR010C030.DisplayMemberEx = "NOT_NM"
        Me.cmb132MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb132MSR010C030.DropDownWidth = 40
        Me.cmb132MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb132MSR010C030.Location = New System.Drawing.Point(392, 62)
        Me.cmb132MSR010C030.MaxLength = 3
        Me.cmb132MSR010C030.Name = "cmb132MSR010C030"
        Me.cmb132MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb132MSR010C030.TabIndex = 11
        Me.cmb132MSR010C030.ValueMember = "NOT_CD"
        '
        'lik131MSR010C030
        '
        Me.lik131MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik131MSR010C030.LinkNextFocusControl = "txt130MSR010C030"
        Me.lik131MSR010C030.Location = New System.Drawing.Point(160, 85)
        Me.lik131MSR010C030.Margin = New System.Windows.Forms.Padding(4)
        Me.lik131MSR010C030.Name = "lik131MSR010C030"
        Me.lik131MSR010C030.Size = New System.Drawing.Size(195, 22)
        Me.lik131MSR010C030.TabIndex = 10
        '
        'txt130MSR010C030
        '
        Me.txt130MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt130MSR010C030.Location = New System.Drawing.Point(160, 62)
        Me.txt130MSR010C030.MaxLength = 10
        Me.txt130MSR010C030.Name = "txt130MSR010C030"
        Me.txt130MSR010C030.Size = New System.Drawing.Size(230, 22)
        Me.txt130MSR010C030.TabIndex = 9
        '
        'chk129MSR010C030
        '
        Me.chk129MSR010C030.Comment = "備考１"
        Me.chk129MSR010C030.LinkControls = New String() {"txt130MSR010C030", "lik131MSR010C030", "cmb132MSR010C030"}
        Me.chk129MSR010C030.Location = New System.Drawing.Point(20, 64)
        Me.chk129MSR010C030.Name = "chk129MSR010C030"
        Me.chk129MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk129MSR010C030.TabIndex = 8
        Me.chk129MSR010C030.Text = "備考１"
        Me.chk129MSR010C030.UseVisualStyleBackColor = True
        '
        'dte128MSR010C030
        '
        Me.dte128MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte128MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte128MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte128MSR010C030.Location = New System.Drawing.Point(298, 35)
        Me.dte128MSR010C030.Name = "dte128MSR010C030"
        Me.dte128MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte128MSR010C030.TabIndex = 7
        '
        'dte126MSR010C030
        '
        Me.dte126MSR010C030.DateValue = New Date(CType(0, Long))
        Me.dte126MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte126MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte126MSR010C030.Location = New System.Drawing.Point(160, 35)
        Me.dte126MSR010C030.Name = "dte126MSR010C030"
        Me.dte126MSR010C030.Size = New System.Drawing.Size(111, 24)
        Me.dte126MSR010C030.TabIndex = 5
        Me.dte126MSR010C030.ToDateLinkControl = "dte128MSR010C030"
        '
        'lbl127MSR010C030
        '
        Me.lbl127MSR010C030.Location = New System.Drawing.Point(272, 40)
        Me.lbl127MSR010C030.Name = "lbl127MSR010C030"
        Me.lbl127MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl127MSR010C030.TabIndex = 6
        Me.lbl127MSR010C030.Text = "～"
        '
        'chk125MSR010C030
        '
        Me.chk125MSR010C030.Comment = "がん登録抽出日"
        Me.chk125MSR010C030.LinkControls = New String() {"dte126MSR010C030", "dte128MSR010C030"}
        Me.chk125MSR010C030.Location = New System.Drawing.Point(20, 37)
        Me.chk125MSR010C030.Name = "chk125MSR010C030"
        Me.chk125MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk125MSR010C030.TabIndex = 4
        Me.chk125MSR010C030.Text = "がん登録抽出日"
        Me.chk125MSR010C030.UseVisualStyleBackColor = True
        '
        'chk122MSR010C030
        '
        Me.chk122MSR010C030.Comment = "登録状況コード"
        Me.chk122MSR010C030.LinkControls = New String() {"cmb123MSR010C030"}
        Me.chk122MSR010C030.Location = New System.Drawing.Point(20, 10)
        Me.chk122MSR010C030.Name = "chk122MSR010C030"
        Me.chk122MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk122MSR010C030.TabIndex = 1
        Me.chk122MSR010C030.Text = "がん登録状況"
        Me.chk122MSR010C030.UseVisualStyleBackColor = True
        '
        'cmb123MSR010C030
        '
        Me.cmb123MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb123MSR010C030.DisplayMember = "REG_STATUS_CD"
        Me.cmb123MSR010C030.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb123MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb123MSR010C030.DropDownWidth = 188
        Me.cmb123MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb123MSR010C030.LinkControl = "lbl124MSR010C030"
        Me.cmb123MSR010C030.Location = New System.Drawing.Point(160, 8)
        Me.cmb123MSR010C030.MaxLength = 2
        Me.cmb123MSR010C030.Name = "cmb123MSR010C030"
        Me.cmb123MSR010C030.Size = New System.Drawing.Size(55, 23)
        Me.cmb123MSR010C030.TabIndex = 2
        Me.cmb123MSR010C030.ValueMember = "REG_STATUS_CD"
        '
        'lbl124MSR010C030
        '
        Me.lbl124MSR010C030.AutoEllipsis = True
        Me.lbl124MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl124MSR010C030.Location = New System.Drawing.Point(218, 9)
        Me.lbl124MSR010C030.Name = "lbl124MSR010C030"
        Me.lbl124MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl124MSR010C030.TabIndex = 3
        Me.lbl124MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg161MSR010C030
        '
        Me.tpg161MSR010C030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg161MSR010C030.Controls.Add(Me.msk188MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.msk186MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl187MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt178MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt176MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl177MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.btn238MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl240MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb239MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk237MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl236MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb235MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk234MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num233MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl232MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num231MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk230MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num229MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl228MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num227MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk226MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl225MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb224MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk223MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk220MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb221MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl222MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk217MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb218MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl219MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num216MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl215MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num214MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk213MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl212MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num211MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl210MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num209MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl208MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl207MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num206MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl205MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.num204MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk203MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.dte202MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.dte200MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl201MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk199MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt198MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk197MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt192MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt190MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl191MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk189MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt196MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt194MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl195MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk193MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk185MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk182MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb183MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl184MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lik181MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt180MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk179MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk175MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt174MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.txt172MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl173MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk171MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb170MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk169MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk166MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb167MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl168MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb165MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.chk162MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.cmb163MSR010C030)
        Me.tpg161MSR010C030.Controls.Add(Me.lbl164MSR010C030)
        Me.tpg161MSR010C030.Location = New System.Drawing.Point(4, 25)
        Me.tpg161MSR010C030.Name = "tpg161MSR010C030"
        Me.tpg161MSR010C030.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg161MSR010C030.Size = New System.Drawing.Size(1132, 411)
        Me.tpg161MSR010C030.TabIndex = 6
        Me.tpg161MSR010C030.Text = "手術１"
        '
        'msk188MSR010C030
        '
        Me.msk188MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk188MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk188MSR010C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk188MSR010C030.Location = New System.Drawing.Point(259, 224)
        Me.msk188MSR010C030.Mask = "00000000"
        Me.msk188MSR010C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk188MSR010C030.Name = "msk188MSR010C030"
        Me.msk188MSR010C030.ResetOnSpace = False
        Me.msk188MSR010C030.Size = New System.Drawing.Size(72, 22)
        Me.msk188MSR010C030.TabIndex = 27
        Me.msk188MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'msk186MSR010C030
        '
        Me.msk186MSR010C030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk186MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk186MSR010C030.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk186MSR010C030.Location = New System.Drawing.Point(160, 224)
        Me.msk186MSR010C030.Mask = "00000000"
        Me.msk186MSR010C030.MaskMode = TELREMEX.BT_Mask.Enm_MaskMode.MEDIS_NO
        Me.msk186MSR010C030.Name = "msk186MSR010C030"
        Me.msk186MSR010C030.ResetOnSpace = False
        Me.msk186MSR010C030.Size = New System.Drawing.Size(72, 22)
        Me.msk186MSR010C030.TabIndex = 25
        Me.msk186MSR010C030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl187MSR010C030
        '
        Me.lbl187MSR010C030.Location = New System.Drawing.Point(234, 228)
        Me.lbl187MSR010C030.Name = "lbl187MSR010C030"
        Me.lbl187MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl187MSR010C030.TabIndex = 26
        Me.lbl187MSR010C030.Text = "～"
        '
        'txt178MSR010C030
        '
        Me.txt178MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt178MSR010C030.Location = New System.Drawing.Point(308, 116)
        Me.txt178MSR010C030.MaxLength = 13
        Me.txt178MSR010C030.Name = "txt178MSR010C030"
        Me.txt178MSR010C030.Size = New System.Drawing.Size(120, 22)
        Me.txt178MSR010C030.TabIndex = 17
        Me.txt178MSR010C030.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'txt176MSR010C030
        '
        Me.txt176MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt176MSR010C030.Location = New System.Drawing.Point(160, 116)
        Me.txt176MSR010C030.MaxLength = 13
        Me.txt176MSR010C030.Name = "txt176MSR010C030"
        Me.txt176MSR010C030.Size = New System.Drawing.Size(120, 22)
        Me.txt176MSR010C030.TabIndex = 15
        Me.txt176MSR010C030.TextType = TELREMEX.BT_TextBox.Enum_TextType.ScoreCode
        '
        'lbl177MSR010C030
        '
        Me.lbl177MSR010C030.Location = New System.Drawing.Point(282, 119)
        Me.lbl177MSR010C030.Name = "lbl177MSR010C030"
        Me.lbl177MSR010C030.Size = New System.Drawing.Size(23, 15)
        Me.lbl177MSR010C030.TabIndex = 16
        Me.lbl177MSR010C030.Text = "～"
        '
        'btn238MSR010C030
        '
        Me.btn238MSR010C030.Location = New System.Drawing.Point(582, 251)
        Me.btn238MSR010C030.Name = "btn238MSR010C030"
        Me.btn238MSR010C030.Size = New System.Drawing.Size(103, 23)
        Me.btn238MSR010C030.TabIndex = 77
        Me.btn238MSR010C030.TabStop = False
        Me.btn238MSR010C030.Text = "医師"
        Me.btn238MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl240MSR010C030
        '
        Me.lbl240MSR010C030.AutoEllipsis = True
        Me.lbl240MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl240MSR010C030.Location = New System.Drawing.Point(802, 252)
        Me.lbl240MSR010C030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl240MSR010C030.Name = "lbl240MSR010C030"
        Me.lbl240MSR010C030.Size = New System.Drawing.Size(135, 20)
        Me.lbl240MSR010C030.TabIndex = 79
        Me.lbl240MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb239MSR010C030
        '
        Me.cmb239MSR010C030.ColWidths = New String() {"8", "20"}
        Me.cmb239MSR010C030.DisplayMember = "STAFF_CD"
        Me.cmb239MSR010C030.DisplayMemberEx = "STAFF_NM"
        Me.cmb239MSR010C030.DoctorFlg = True
        Me.cmb239MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb239MSR010C030.DropDownWidth = 235
        Me.cmb239MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb239MSR010C030.LinkControl = "lbl240MSR010C030"
        Me.cmb239MSR010C030.Location = New System.Drawing.Point(706, 251)
        Me.cmb239MSR010C030.MaxLength = 8
        Me.cmb239MSR010C030.Name = "cmb239MSR010C030"
        Me.cmb239MSR010C030.Size = New System.Drawing.Size(93, 23)
        Me.cmb239MSR010C030.StaffCombo = True
        Me.cmb239MSR010C030.TabIndex = 78
        Me.cmb239MSR010C030.ValueMember = "STAFF_CD"
        '
        'chk237MSR010C030
        '
        Me.chk237MSR010C030.Comment = "職員コード"
        Me.chk237MSR010C030.LinkControls = New String() {"cmb239MSR010C030", "btn238MSR010C030"}
        Me.chk237MSR010C030.Location = New System.Drawing.Point(566, 253)
        Me.chk237MSR010C030.Name = "chk237MSR010C030"
        Me.chk237MSR010C030.Size = New System.Drawing.Size(140, 19)
        Me.chk237MSR010C030.TabIndex = 76
        Me.chk237MSR010C030.Tag = "　"
        Me.chk237MSR010C030.UseVisualStyleBackColor = True
        '
        'lbl236MSR010C030
        '
        Me.lbl236MSR010C030.AutoEllipsis = True
        Me.lbl236MSR010C030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl236MSR010C030.Location = New System.Drawing.Point(764, 225)
        Me.lbl236MSR010C030.Name = "lbl236MSR010C030"
        Me.lbl236MSR010C030.Size = New System.Drawing.Size(170, 20)
        Me.lbl236MSR010C030.TabIndex = 75
        Me.lbl236MSR010C030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb235MSR010C030
        '
        Me.cmb235MSR010C030.ColWidths = New String() {"2", "20"}
        Me.cmb235MSR010C030.DisplayMember = "OPE_DOCTOR_DIV_CD"
        Me.cmb235MSR010C030.DisplayMemberEx = "OPE_DOCTOR_DIV_NM"
        Me.cmb235MSR010C030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb235MSR010C030.DropDownWidth = 188
        Me.cmb235MSR010C030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb235MSR010C030.LinkControl = "lbl236MSR010C030"
    End Sub
End Class
