Partial Class MSR010C110
    Inherits MSR000C020

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'msk227MSR010C110
        '
        Me.msk227MSR010C110.ResetOnSpace = False
        Me.msk227MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk227MSR010C110.TabIndex = 53
        '
        'msk226MSR010C110
        '
        Me.msk226MSR010C110.Enabled = False
        Me.msk226MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk226MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk226MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk226MSR010C110.Location = New System.Drawing.Point(414, 270)
        Me.msk226MSR010C110.Mask = "9999999999"
        Me.msk226MSR010C110.Name = "msk226MSR010C110"
        Me.msk226MSR010C110.ResetOnSpace = False
        Me.msk226MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk226MSR010C110.TabIndex = 52
        '
        'msk225MSR010C110
        '
        Me.msk225MSR010C110.Enabled = False
        Me.msk225MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk225MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk225MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk225MSR010C110.Location = New System.Drawing.Point(294, 270)
        Me.msk225MSR010C110.Mask = "9999999999"
        Me.msk225MSR010C110.Name = "msk225MSR010C110"
        Me.msk225MSR010C110.ResetOnSpace = False
        Me.msk225MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk225MSR010C110.TabIndex = 51
        '
        'msk224MSR010C110
        '
        Me.msk224MSR010C110.Enabled = False
        Me.msk224MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk224MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk224MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk224MSR010C110.Location = New System.Drawing.Point(174, 270)
        Me.msk224MSR010C110.Mask = "9999999999"
        Me.msk224MSR010C110.Name = "msk224MSR010C110"
        Me.msk224MSR010C110.ResetOnSpace = False
        Me.msk224MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk224MSR010C110.TabIndex = 50
        '
        'msk223MSR010C110
        '
        Me.msk223MSR010C110.Enabled = False
        Me.msk223MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk223MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk223MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk223MSR010C110.Location = New System.Drawing.Point(54, 270)
        Me.msk223MSR010C110.Mask = "9999999999"
        Me.msk223MSR010C110.Name = "msk223MSR010C110"
        Me.msk223MSR010C110.ResetOnSpace = False
        Me.msk223MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk223MSR010C110.TabIndex = 49
        '
        'msk222MSR010C110
        '
        Me.msk222MSR010C110.Enabled = False
        Me.msk222MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk222MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk222MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk222MSR010C110.Location = New System.Drawing.Point(534, 243)
        Me.msk222MSR010C110.Mask = "9999999999"
        Me.msk222MSR010C110.Name = "msk222MSR010C110"
        Me.msk222MSR010C110.ResetOnSpace = False
        Me.msk222MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk222MSR010C110.TabIndex = 48
        '
        'msk221MSR010C110
        '
        Me.msk221MSR010C110.Enabled = False
        Me.msk221MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk221MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk221MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk221MSR010C110.Location = New System.Drawing.Point(414, 243)
        Me.msk221MSR010C110.Mask = "9999999999"
        Me.msk221MSR010C110.Name = "msk221MSR010C110"
        Me.msk221MSR010C110.ResetOnSpace = False
        Me.msk221MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk221MSR010C110.TabIndex = 47
        '
        'msk220MSR010C110
        '
        Me.msk220MSR010C110.Enabled = False
        Me.msk220MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk220MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk220MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk220MSR010C110.Location = New System.Drawing.Point(294, 243)
        Me.msk220MSR010C110.Mask = "9999999999"
        Me.msk220MSR010C110.Name = "msk220MSR010C110"
        Me.msk220MSR010C110.ResetOnSpace = False
        Me.msk220MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk220MSR010C110.TabIndex = 46
        '
        'msk219MSR010C110
        '
        Me.msk219MSR010C110.Enabled = False
        Me.msk219MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk219MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk219MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk219MSR010C110.Location = New System.Drawing.Point(174, 243)
        Me.msk219MSR010C110.Mask = "9999999999"
        Me.msk219MSR010C110.Name = "msk219MSR010C110"
        Me.msk219MSR010C110.ResetOnSpace = False
        Me.msk219MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk219MSR010C110.TabIndex = 45
        '
        'msk218MSR010C110
        '
        Me.msk218MSR010C110.Enabled = False
        Me.msk218MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk218MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk218MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk218MSR010C110.Location = New System.Drawing.Point(54, 243)
        Me.msk218MSR010C110.Mask = "9999999999"
        Me.msk218MSR010C110.Name = "msk218MSR010C110"
        Me.msk218MSR010C110.ResetOnSpace = False
        Me.msk218MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk218MSR010C110.TabIndex = 44
        '
        'msk217MSR010C110
        '
        Me.msk217MSR010C110.Enabled = False
        Me.msk217MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk217MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk217MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk217MSR010C110.Location = New System.Drawing.Point(534, 216)
        Me.msk217MSR010C110.Mask = "9999999999"
        Me.msk217MSR010C110.Name = "msk217MSR010C110"
        Me.msk217MSR010C110.ResetOnSpace = False
        Me.msk217MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk217MSR010C110.TabIndex = 43
        '
        'msk216MSR010C110
        '
        Me.msk216MSR010C110.Enabled = False
        Me.msk216MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk216MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk216MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk216MSR010C110.Location = New System.Drawing.Point(414, 216)
        Me.msk216MSR010C110.Mask = "9999999999"
        Me.msk216MSR010C110.Name = "msk216MSR010C110"
        Me.msk216MSR010C110.ResetOnSpace = False
        Me.msk216MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk216MSR010C110.TabIndex = 42
        '
        'msk215MSR010C110
        '
        Me.msk215MSR010C110.Enabled = False
        Me.msk215MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk215MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk215MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk215MSR010C110.Location = New System.Drawing.Point(294, 216)
        Me.msk215MSR010C110.Mask = "9999999999"
        Me.msk215MSR010C110.Name = "msk215MSR010C110"
        Me.msk215MSR010C110.ResetOnSpace = False
        Me.msk215MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk215MSR010C110.TabIndex = 41
        '
        'msk214MSR010C110
        '
        Me.msk214MSR010C110.Enabled = False
        Me.msk214MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk214MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk214MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk214MSR010C110.Location = New System.Drawing.Point(174, 216)
        Me.msk214MSR010C110.Mask = "9999999999"
        Me.msk214MSR010C110.Name = "msk214MSR010C110"
        Me.msk214MSR010C110.ResetOnSpace = False
        Me.msk214MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk214MSR010C110.TabIndex = 40
        '
        'msk213MSR010C110
        '
        Me.msk213MSR010C110.Enabled = False
        Me.msk213MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk213MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk213MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk213MSR010C110.Location = New System.Drawing.Point(54, 216)
        Me.msk213MSR010C110.Mask = "9999999999"
        Me.msk213MSR010C110.Name = "msk213MSR010C110"
        Me.msk213MSR010C110.ResetOnSpace = False
        Me.msk213MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk213MSR010C110.TabIndex = 39
        '
        'msk212MSR010C110
        '
        Me.msk212MSR010C110.Enabled = False
        Me.msk212MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk212MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk212MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk212MSR010C110.Location = New System.Drawing.Point(534, 189)
        Me.msk212MSR010C110.Mask = "9999999999"
        Me.msk212MSR010C110.Name = "msk212MSR010C110"
        Me.msk212MSR010C110.ResetOnSpace = False
        Me.msk212MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk212MSR010C110.TabIndex = 38
        '
        'msk211MSR010C110
        '
        Me.msk211MSR010C110.Enabled = False
        Me.msk211MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk211MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk211MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk211MSR010C110.Location = New System.Drawing.Point(414, 189)
        Me.msk211MSR010C110.Mask = "9999999999"
        Me.msk211MSR010C110.Name = "msk211MSR010C110"
        Me.msk211MSR010C110.ResetOnSpace = False
        Me.msk211MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk211MSR010C110.TabIndex = 37
        '
        'msk210MSR010C110
        '
        Me.msk210MSR010C110.Enabled = False
        Me.msk210MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk210MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk210MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk210MSR010C110.Location = New System.Drawing.Point(294, 189)
        Me.msk210MSR010C110.Mask = "9999999999"
        Me.msk210MSR010C110.Name = "msk210MSR010C110"
        Me.msk210MSR010C110.ResetOnSpace = False
        Me.msk210MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk210MSR010C110.TabIndex = 36
        '
        'msk209MSR010C110
        '
        Me.msk209MSR010C110.Enabled = False
        Me.msk209MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk209MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk209MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk209MSR010C110.Location = New System.Drawing.Point(174, 189)
        Me.msk209MSR010C110.Mask = "9999999999"
        Me.msk209MSR010C110.Name = "msk209MSR010C110"
        Me.msk209MSR010C110.ResetOnSpace = False
        Me.msk209MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk209MSR010C110.TabIndex = 35
        '
        'msk208MSR010C110
        '
        Me.msk208MSR010C110.Enabled = False
        Me.msk208MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk208MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk208MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk208MSR010C110.Location = New System.Drawing.Point(54, 189)
        Me.msk208MSR010C110.Mask = "9999999999"
        Me.msk208MSR010C110.Name = "msk208MSR010C110"
        Me.msk208MSR010C110.ResetOnSpace = False
        Me.msk208MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk208MSR010C110.TabIndex = 34
        '
        'msk207MSR010C110
        '
        Me.msk207MSR010C110.Enabled = False
        Me.msk207MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk207MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk207MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk207MSR010C110.Location = New System.Drawing.Point(534, 162)
        Me.msk207MSR010C110.Mask = "9999999999"
        Me.msk207MSR010C110.Name = "msk207MSR010C110"
        Me.msk207MSR010C110.ResetOnSpace = False
        Me.msk207MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk207MSR010C110.TabIndex = 33
        '
        'msk206MSR010C110
        '
        Me.msk206MSR010C110.Enabled = False
        Me.msk206MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk206MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk206MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk206MSR010C110.Location = New System.Drawing.Point(414, 162)
        Me.msk206MSR010C110.Mask = "9999999999"
        Me.msk206MSR010C110.Name = "msk206MSR010C110"
        Me.msk206MSR010C110.ResetOnSpace = False
        Me.msk206MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk206MSR010C110.TabIndex = 32
        '
        'msk205MSR010C110
        '
        Me.msk205MSR010C110.Enabled = False
        Me.msk205MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk205MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk205MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk205MSR010C110.Location = New System.Drawing.Point(294, 162)
        Me.msk205MSR010C110.Mask = "9999999999"
        Me.msk205MSR010C110.Name = "msk205MSR010C110"
        Me.msk205MSR010C110.ResetOnSpace = False
        Me.msk205MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk205MSR010C110.TabIndex = 31
        '
        'msk204MSR010C110
        '
        Me.msk204MSR010C110.Enabled = False
        Me.msk204MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk204MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk204MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk204MSR010C110.Location = New System.Drawing.Point(174, 162)
        Me.msk204MSR010C110.Mask = "9999999999"
        Me.msk204MSR010C110.Name = "msk204MSR010C110"
        Me.msk204MSR010C110.ResetOnSpace = False
        Me.msk204MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk204MSR010C110.TabIndex = 30
        '
        'msk203MSR010C110
        '
        Me.msk203MSR010C110.Enabled = False
        Me.msk203MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk203MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk203MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk203MSR010C110.Location = New System.Drawing.Point(54, 162)
        Me.msk203MSR010C110.Mask = "9999999999"
        Me.msk203MSR010C110.Name = "msk203MSR010C110"
        Me.msk203MSR010C110.ResetOnSpace = False
        Me.msk203MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk203MSR010C110.TabIndex = 29
        '
        'msk202MSR010C110
        '
        Me.msk202MSR010C110.Enabled = False
        Me.msk202MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk202MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk202MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk202MSR010C110.Location = New System.Drawing.Point(534, 135)
        Me.msk202MSR010C110.Mask = "9999999999"
        Me.msk202MSR010C110.Name = "msk202MSR010C110"
        Me.msk202MSR010C110.ResetOnSpace = False
        Me.msk202MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk202MSR010C110.TabIndex = 28
        '
        'msk201MSR010C110
        '
        Me.msk201MSR010C110.Enabled = False
        Me.msk201MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk201MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk201MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk201MSR010C110.Location = New System.Drawing.Point(414, 135)
        Me.msk201MSR010C110.Mask = "9999999999"
        Me.msk201MSR010C110.Name = "msk201MSR010C110"
        Me.msk201MSR010C110.ResetOnSpace = False
        Me.msk201MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk201MSR010C110.TabIndex = 27
        '
        'msk200MSR010C110
        '
        Me.msk200MSR010C110.Enabled = False
        Me.msk200MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk200MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk200MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk200MSR010C110.Location = New System.Drawing.Point(294, 135)
        Me.msk200MSR010C110.Mask = "9999999999"
        Me.msk200MSR010C110.Name = "msk200MSR010C110"
        Me.msk200MSR010C110.ResetOnSpace = False
        Me.msk200MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk200MSR010C110.TabIndex = 26
        '
        'msk199MSR010C110
        '
        Me.msk199MSR010C110.Enabled = False
        Me.msk199MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk199MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk199MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk199MSR010C110.Location = New System.Drawing.Point(174, 135)
        Me.msk199MSR010C110.Mask = "9999999999"
        Me.msk199MSR010C110.Name = "msk199MSR010C110"
        Me.msk199MSR010C110.ResetOnSpace = False
        Me.msk199MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk199MSR010C110.TabIndex = 25
        '
        'msk198MSR010C110
        '
        Me.msk198MSR010C110.Enabled = False
        Me.msk198MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk198MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk198MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk198MSR010C110.Location = New System.Drawing.Point(54, 135)
        Me.msk198MSR010C110.Mask = "9999999999"
        Me.msk198MSR010C110.Name = "msk198MSR010C110"
        Me.msk198MSR010C110.ResetOnSpace = False
        Me.msk198MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk198MSR010C110.TabIndex = 24
        '
        'msk197MSR010C110
        '
        Me.msk197MSR010C110.Enabled = False
        Me.msk197MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk197MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk197MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk197MSR010C110.Location = New System.Drawing.Point(534, 108)
        Me.msk197MSR010C110.Mask = "9999999999"
        Me.msk197MSR010C110.Name = "msk197MSR010C110"
        Me.msk197MSR010C110.ResetOnSpace = False
        Me.msk197MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk197MSR010C110.TabIndex = 23
        '
        'msk196MSR010C110
        '
        Me.msk196MSR010C110.Enabled = False
        Me.msk196MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk196MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk196MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk196MSR010C110.Location = New System.Drawing.Point(414, 108)
        Me.msk196MSR010C110.Mask = "9999999999"
        Me.msk196MSR010C110.Name = "msk196MSR010C110"
        Me.msk196MSR010C110.ResetOnSpace = False
        Me.msk196MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk196MSR010C110.TabIndex = 22
        '
        'msk195MSR010C110
        '
        Me.msk195MSR010C110.Enabled = False
        Me.msk195MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk195MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk195MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk195MSR010C110.Location = New System.Drawing.Point(294, 108)
        Me.msk195MSR010C110.Mask = "9999999999"
        Me.msk195MSR010C110.Name = "msk195MSR010C110"
        Me.msk195MSR010C110.ResetOnSpace = False
        Me.msk195MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk195MSR010C110.TabIndex = 21
        '
        'msk194MSR010C110
        '
        Me.msk194MSR010C110.Enabled = False
        Me.msk194MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk194MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk194MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk194MSR010C110.Location = New System.Drawing.Point(174, 108)
        Me.msk194MSR010C110.Mask = "9999999999"
        Me.msk194MSR010C110.Name = "msk194MSR010C110"
        Me.msk194MSR010C110.ResetOnSpace = False
        Me.msk194MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk194MSR010C110.TabIndex = 20
        '
        'msk193MSR010C110
        '
        Me.msk193MSR010C110.Enabled = False
        Me.msk193MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk193MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk193MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk193MSR010C110.Location = New System.Drawing.Point(54, 108)
        Me.msk193MSR010C110.Mask = "9999999999"
        Me.msk193MSR010C110.Name = "msk193MSR010C110"
        Me.msk193MSR010C110.ResetOnSpace = False
        Me.msk193MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk193MSR010C110.TabIndex = 19
        '
        'msk192MSR010C110
        '
        Me.msk192MSR010C110.Enabled = False
        Me.msk192MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk192MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk192MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk192MSR010C110.Location = New System.Drawing.Point(534, 81)
        Me.msk192MSR010C110.Mask = "9999999999"
        Me.msk192MSR010C110.Name = "msk192MSR010C110"
        Me.msk192MSR010C110.ResetOnSpace = False
        Me.msk192MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk192MSR010C110.TabIndex = 18
        '
        'msk191MSR010C110
        '
        Me.msk191MSR010C110.Enabled = False
        Me.msk191MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk191MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk191MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk191MSR010C110.Location = New System.Drawing.Point(414, 81)
        Me.msk191MSR010C110.Mask = "9999999999"
        Me.msk191MSR010C110.Name = "msk191MSR010C110"
        Me.msk191MSR010C110.ResetOnSpace = False
        Me.msk191MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk191MSR010C110.TabIndex = 17
        '
        'msk190MSR010C110
        '
        Me.msk190MSR010C110.Enabled = False
        Me.msk190MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk190MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk190MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk190MSR010C110.Location = New System.Drawing.Point(294, 81)
        Me.msk190MSR010C110.Mask = "9999999999"
        Me.msk190MSR010C110.Name = "msk190MSR010C110"
        Me.msk190MSR010C110.ResetOnSpace = False
        Me.msk190MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk190MSR010C110.TabIndex = 16
        '
        'msk189MSR010C110
        '
        Me.msk189MSR010C110.Enabled = False
        Me.msk189MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk189MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk189MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk189MSR010C110.Location = New System.Drawing.Point(174, 81)
        Me.msk189MSR010C110.Mask = "9999999999"
        Me.msk189MSR010C110.Name = "msk189MSR010C110"
        Me.msk189MSR010C110.ResetOnSpace = False
        Me.msk189MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk189MSR010C110.TabIndex = 15
        '
        'msk188MSR010C110
        '
        Me.msk188MSR010C110.Enabled = False
        Me.msk188MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk188MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk188MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk188MSR010C110.Location = New System.Drawing.Point(54, 81)
        Me.msk188MSR010C110.Mask = "9999999999"
        Me.msk188MSR010C110.Name = "msk188MSR010C110"
        Me.msk188MSR010C110.ResetOnSpace = False
        Me.msk188MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk188MSR010C110.TabIndex = 14
        '
        'msk187MSR010C110
        '
        Me.msk187MSR010C110.Enabled = False
        Me.msk187MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk187MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk187MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk187MSR010C110.Location = New System.Drawing.Point(534, 54)
        Me.msk187MSR010C110.Mask = "9999999999"
        Me.msk187MSR010C110.Name = "msk187MSR010C110"
        Me.msk187MSR010C110.ResetOnSpace = False
        Me.msk187MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk187MSR010C110.TabIndex = 13
        '
        'msk186MSR010C110
        '
        Me.msk186MSR010C110.Enabled = False
        Me.msk186MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk186MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk186MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk186MSR010C110.Location = New System.Drawing.Point(414, 54)
        Me.msk186MSR010C110.Mask = "9999999999"
        Me.msk186MSR010C110.Name = "msk186MSR010C110"
        Me.msk186MSR010C110.ResetOnSpace = False
        Me.msk186MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk186MSR010C110.TabIndex = 12
        '
        'msk185MSR010C110
        '
        Me.msk185MSR010C110.Enabled = False
        Me.msk185MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk185MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk185MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk185MSR010C110.Location = New System.Drawing.Point(294, 54)
        Me.msk185MSR010C110.Mask = "9999999999"
        Me.msk185MSR010C110.Name = "msk185MSR010C110"
        Me.msk185MSR010C110.ResetOnSpace = False
        Me.msk185MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk185MSR010C110.TabIndex = 11
        '
        'msk184MSR010C110
        '
        Me.msk184MSR010C110.Enabled = False
        Me.msk184MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk184MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk184MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk184MSR010C110.Location = New System.Drawing.Point(174, 54)
        Me.msk184MSR010C110.Mask = "9999999999"
        Me.msk184MSR010C110.Name = "msk184MSR010C110"
        Me.msk184MSR010C110.ResetOnSpace = False
        Me.msk184MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk184MSR010C110.TabIndex = 10
        '
        'msk183MSR010C110
        '
        Me.msk183MSR010C110.Enabled = False
        Me.msk183MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk183MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk183MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk183MSR010C110.Location = New System.Drawing.Point(54, 54)
        Me.msk183MSR010C110.Mask = "9999999999"
        Me.msk183MSR010C110.Name = "msk183MSR010C110"
        Me.msk183MSR010C110.ResetOnSpace = False
        Me.msk183MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk183MSR010C110.TabIndex = 9
        '
        'msk182MSR010C110
        '
        Me.msk182MSR010C110.Enabled = False
        Me.msk182MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk182MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk182MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk182MSR010C110.Location = New System.Drawing.Point(534, 27)
        Me.msk182MSR010C110.Mask = "9999999999"
        Me.msk182MSR010C110.Name = "msk182MSR010C110"
        Me.msk182MSR010C110.ResetOnSpace = False
        Me.msk182MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk182MSR010C110.TabIndex = 8
        '
        'msk181MSR010C110
        '
        Me.msk181MSR010C110.Enabled = False
        Me.msk181MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk181MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk181MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk181MSR010C110.Location = New System.Drawing.Point(414, 27)
        Me.msk181MSR010C110.Mask = "9999999999"
        Me.msk181MSR010C110.Name = "msk181MSR010C110"
        Me.msk181MSR010C110.ResetOnSpace = False
        Me.msk181MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk181MSR010C110.TabIndex = 7
        '
        'msk180MSR010C110
        '
        Me.msk180MSR010C110.Enabled = False
        Me.msk180MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk180MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk180MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk180MSR010C110.Location = New System.Drawing.Point(294, 27)
        Me.msk180MSR010C110.Mask = "9999999999"
        Me.msk180MSR010C110.Name = "msk180MSR010C110"
        Me.msk180MSR010C110.ResetOnSpace = False
        Me.msk180MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk180MSR010C110.TabIndex = 6
        '
        'msk179MSR010C110
        '
        Me.msk179MSR010C110.Enabled = False
        Me.msk179MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk179MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk179MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk179MSR010C110.Location = New System.Drawing.Point(174, 27)
        Me.msk179MSR010C110.Mask = "9999999999"
        Me.msk179MSR010C110.Name = "msk179MSR010C110"
        Me.msk179MSR010C110.ResetOnSpace = False
        Me.msk179MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk179MSR010C110.TabIndex = 5
        '
        'msk178MSR010C110
        '
        Me.msk178MSR010C110.Enabled = False
        Me.msk178MSR010C110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk178MSR010C110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk178MSR010C110.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk178MSR010C110.Location = New System.Drawing.Point(54, 27)
        Me.msk178MSR010C110.Mask = "9999999999"
        Me.msk178MSR010C110.Name = "msk178MSR010C110"
        Me.msk178MSR010C110.ResetOnSpace = False
        Me.msk178MSR010C110.Size = New System.Drawing.Size(86, 22)
        Me.msk178MSR010C110.TabIndex = 4
        '
        'rdo177MSR010C110
        '
        Me.rdo177MSR010C110.BackColorLinkControls = New String(-1) {}
        Me.rdo177MSR010C110.LinkContorolBackColor = System.Drawing.Color.Empty
        Me.rdo177MSR010C110.LinkControls = New String() {"msk178MSR010C110", "msk179MSR010C110", "msk180MSR010C110", "msk181MSR010C110", "msk182MSR010C110", "msk183MSR010C110", "msk184MSR010C110", "msk185MSR010C110", "msk186MSR010C110", "msk187MSR010C110", "msk188MSR010C110", "msk189MSR010C110", "msk190MSR010C110", "msk191MSR010C110", "msk192MSR010C110", "msk193MSR010C110", "msk194MSR010C110", "msk195MSR010C110", "msk196MSR010C110", "msk197MSR010C110", "msk198MSR010C110", "msk199MSR010C110", "msk200MSR010C110", "msk201MSR010C110", "msk202MSR010C110", "msk203MSR010C110", "msk204MSR010C110", "msk205MSR010C110", "msk20" &
        "6MSR010C110", "msk207MSR010C110", "msk208MSR010C110", "msk209MSR010C110", "msk210MSR010C110", "msk211MSR010C110", "msk212MSR010C110", "msk213MSR010C110", "msk214MSR010C110", "msk215MSR010C110", "msk216MSR010C110", "msk217MSR010C110", "msk218MSR010C110", "msk219MSR010C110", "msk220MSR010C110", "msk221MSR010C110", "msk222MSR010C110", "msk223MSR010C110", "msk224MSR010C110", "msk225MSR010C110", "msk226MSR010C110", "msk227MSR010C110"}
    End Sub

End Class
