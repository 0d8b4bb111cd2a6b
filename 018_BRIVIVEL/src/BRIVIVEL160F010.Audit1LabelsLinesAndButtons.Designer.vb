Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lbl287BRIVIVEL160F010
        '
        Me.lbl287BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl287BRIVIVEL160F010.TabIndex = 200
        Me.lbl287BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl276BRIVIVEL160F010
        '
        Me.lbl276BRIVIVEL160F010.Location = New System.Drawing.Point(3, 396)
        Me.lbl276BRIVIVEL160F010.Name = "lbl276BRIVIVEL160F010"
        Me.lbl276BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl276BRIVIVEL160F010.TabIndex = 189
        Me.lbl276BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl265BRIVIVEL160F010
        '
        Me.lbl265BRIVIVEL160F010.Location = New System.Drawing.Point(3, 373)
        Me.lbl265BRIVIVEL160F010.Name = "lbl265BRIVIVEL160F010"
        Me.lbl265BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl265BRIVIVEL160F010.TabIndex = 178
        Me.lbl265BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl254BRIVIVEL160F010
        '
        Me.lbl254BRIVIVEL160F010.Location = New System.Drawing.Point(3, 350)
        Me.lbl254BRIVIVEL160F010.Name = "lbl254BRIVIVEL160F010"
        Me.lbl254BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl254BRIVIVEL160F010.TabIndex = 167
        Me.lbl254BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl243BRIVIVEL160F010
        '
        Me.lbl243BRIVIVEL160F010.Location = New System.Drawing.Point(3, 327)
        Me.lbl243BRIVIVEL160F010.Name = "lbl243BRIVIVEL160F010"
        Me.lbl243BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl243BRIVIVEL160F010.TabIndex = 156
        Me.lbl243BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl232BRIVIVEL160F010
        '
        Me.lbl232BRIVIVEL160F010.Location = New System.Drawing.Point(3, 304)
        Me.lbl232BRIVIVEL160F010.Name = "lbl232BRIVIVEL160F010"
        Me.lbl232BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl232BRIVIVEL160F010.TabIndex = 145
        Me.lbl232BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl221BRIVIVEL160F010
        '
        Me.lbl221BRIVIVEL160F010.Location = New System.Drawing.Point(3, 281)
        Me.lbl221BRIVIVEL160F010.Name = "lbl221BRIVIVEL160F010"
        Me.lbl221BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl221BRIVIVEL160F010.TabIndex = 134
        Me.lbl221BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl210BRIVIVEL160F010
        '
        Me.lbl210BRIVIVEL160F010.Location = New System.Drawing.Point(3, 258)
        Me.lbl210BRIVIVEL160F010.Name = "lbl210BRIVIVEL160F010"
        Me.lbl210BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl210BRIVIVEL160F010.TabIndex = 123
        Me.lbl210BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl199BRIVIVEL160F010
        '
        Me.lbl199BRIVIVEL160F010.Location = New System.Drawing.Point(3, 235)
        Me.lbl199BRIVIVEL160F010.Name = "lbl199BRIVIVEL160F010"
        Me.lbl199BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl199BRIVIVEL160F010.TabIndex = 112
        Me.lbl199BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl188BRIVIVEL160F010
        '
        Me.lbl188BRIVIVEL160F010.Location = New System.Drawing.Point(3, 212)
        Me.lbl188BRIVIVEL160F010.Name = "lbl188BRIVIVEL160F010"
        Me.lbl188BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl188BRIVIVEL160F010.TabIndex = 101
        Me.lbl188BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl177BRIVIVEL160F010
        '
        Me.lbl177BRIVIVEL160F010.Location = New System.Drawing.Point(3, 189)
        Me.lbl177BRIVIVEL160F010.Name = "lbl177BRIVIVEL160F010"
        Me.lbl177BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl177BRIVIVEL160F010.TabIndex = 90
        Me.lbl177BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl166BRIVIVEL160F010
        '
        Me.lbl166BRIVIVEL160F010.Location = New System.Drawing.Point(3, 166)
        Me.lbl166BRIVIVEL160F010.Name = "lbl166BRIVIVEL160F010"
        Me.lbl166BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl166BRIVIVEL160F010.TabIndex = 79
        Me.lbl166BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl155BRIVIVEL160F010
        '
        Me.lbl155BRIVIVEL160F010.Location = New System.Drawing.Point(3, 143)
        Me.lbl155BRIVIVEL160F010.Name = "lbl155BRIVIVEL160F010"
        Me.lbl155BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl155BRIVIVEL160F010.TabIndex = 68
        Me.lbl155BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl144BRIVIVEL160F010
        '
        Me.lbl144BRIVIVEL160F010.Location = New System.Drawing.Point(3, 120)
        Me.lbl144BRIVIVEL160F010.Name = "lbl144BRIVIVEL160F010"
        Me.lbl144BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl144BRIVIVEL160F010.TabIndex = 57
        Me.lbl144BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl133BRIVIVEL160F010
        '
        Me.lbl133BRIVIVEL160F010.Location = New System.Drawing.Point(3, 97)
        Me.lbl133BRIVIVEL160F010.Name = "lbl133BRIVIVEL160F010"
        Me.lbl133BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl133BRIVIVEL160F010.TabIndex = 46
        Me.lbl133BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl122BRIVIVEL160F010
        '
        Me.lbl122BRIVIVEL160F010.Location = New System.Drawing.Point(3, 74)
        Me.lbl122BRIVIVEL160F010.Name = "lbl122BRIVIVEL160F010"
        Me.lbl122BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl122BRIVIVEL160F010.TabIndex = 35
        Me.lbl122BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl111BRIVIVEL160F010
        '
        Me.lbl111BRIVIVEL160F010.Location = New System.Drawing.Point(3, 51)
        Me.lbl111BRIVIVEL160F010.Name = "lbl111BRIVIVEL160F010"
        Me.lbl111BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl111BRIVIVEL160F010.TabIndex = 24
        Me.lbl111BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl100BRIVIVEL160F010
        '
        Me.lbl100BRIVIVEL160F010.Location = New System.Drawing.Point(4, 28)
        Me.lbl100BRIVIVEL160F010.Name = "lbl100BRIVIVEL160F010"
        Me.lbl100BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl100BRIVIVEL160F010.TabIndex = 12
        Me.lbl100BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'spc066BRIVIVEL160F010
        '
        Me.spc066BRIVIVEL160F010.Location = New System.Drawing.Point(0, 0)
        Me.spc066BRIVIVEL160F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc066BRIVIVEL160F010.Name = "spc066BRIVIVEL160F010"
        Me.spc066BRIVIVEL160F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin088BRIVIVEL160F010, Me.lin087BRIVIVEL160F010, Me.lin086BRIVIVEL160F010, Me.lin085BRIVIVEL160F010, Me.lin084BRIVIVEL160F010, Me.lin083BRIVIVEL160F010, Me.lin082BRIVIVEL160F010, Me.lin081BRIVIVEL160F010, Me.lin080BRIVIVEL160F010, Me.lin079BRIVIVEL160F010, Me.lin078BRIVIVEL160F010, Me.lin077BRIVIVEL160F010, Me.lin076BRIVIVEL160F010, Me.lin075BRIVIVEL160F010, Me.lin074BRIVIVEL160F010, Me.lin073BRIVIVEL160F010, Me.lin072BRIVIVEL160F010, Me.lin071BRIVIVEL160F010, Me.lin069BRIVIVEL160F010, Me.lin068BRIVIVEL160F010, Me.lin067BRIVIVEL160F010, Me.lin070BRIVIVEL160F010})
        Me.spc066BRIVIVEL160F010.Size = New System.Drawing.Size(1110, 460)
        Me.spc066BRIVIVEL160F010.TabIndex = 0
        Me.spc066BRIVIVEL160F010.TabStop = False
        '
        'lin088BRIVIVEL160F010
        '
        Me.lin088BRIVIVEL160F010.Enabled = False
        Me.lin088BRIVIVEL160F010.Name = "lin088BRIVIVEL160F010"
        Me.lin088BRIVIVEL160F010.X1 = 0
        Me.lin088BRIVIVEL160F010.X2 = 1192
        Me.lin088BRIVIVEL160F010.Y1 = 437
        Me.lin088BRIVIVEL160F010.Y2 = 437
        '
        'lin087BRIVIVEL160F010
        '
        Me.lin087BRIVIVEL160F010.Enabled = False
        Me.lin087BRIVIVEL160F010.Name = "lin087BRIVIVEL160F010"
        Me.lin087BRIVIVEL160F010.X1 = 0
        Me.lin087BRIVIVEL160F010.X2 = 1192
        Me.lin087BRIVIVEL160F010.Y1 = 414
        Me.lin087BRIVIVEL160F010.Y2 = 414
        '
        'lin086BRIVIVEL160F010
        '
        Me.lin086BRIVIVEL160F010.Enabled = False
        Me.lin086BRIVIVEL160F010.Name = "lin086BRIVIVEL160F010"
        Me.lin086BRIVIVEL160F010.X1 = 0
        Me.lin086BRIVIVEL160F010.X2 = 1192
        Me.lin086BRIVIVEL160F010.Y1 = 391
        Me.lin086BRIVIVEL160F010.Y2 = 391
        '
        'lin085BRIVIVEL160F010
        '
        Me.lin085BRIVIVEL160F010.Enabled = False
        Me.lin085BRIVIVEL160F010.Name = "lin085BRIVIVEL160F010"
        Me.lin085BRIVIVEL160F010.X1 = 0
        Me.lin085BRIVIVEL160F010.X2 = 1192
        Me.lin085BRIVIVEL160F010.Y1 = 368
        Me.lin085BRIVIVEL160F010.Y2 = 368
        '
        'lin084BRIVIVEL160F010
        '
        Me.lin084BRIVIVEL160F010.Enabled = False
        Me.lin084BRIVIVEL160F010.Name = "lin084BRIVIVEL160F010"
        Me.lin084BRIVIVEL160F010.X1 = 0
        Me.lin084BRIVIVEL160F010.X2 = 1192
        Me.lin084BRIVIVEL160F010.Y1 = 345
        Me.lin084BRIVIVEL160F010.Y2 = 345
        '
        'lin083BRIVIVEL160F010
        '
        Me.lin083BRIVIVEL160F010.Enabled = False
        Me.lin083BRIVIVEL160F010.Name = "lin083BRIVIVEL160F010"
        Me.lin083BRIVIVEL160F010.X1 = 0
        Me.lin083BRIVIVEL160F010.X2 = 1192
        Me.lin083BRIVIVEL160F010.Y1 = 322
        Me.lin083BRIVIVEL160F010.Y2 = 322
        '
        'lin082BRIVIVEL160F010
        '
        Me.lin082BRIVIVEL160F010.Enabled = False
        Me.lin082BRIVIVEL160F010.Name = "lin082BRIVIVEL160F010"
        Me.lin082BRIVIVEL160F010.X1 = 0
        Me.lin082BRIVIVEL160F010.X2 = 1192
        Me.lin082BRIVIVEL160F010.Y1 = 299
        Me.lin082BRIVIVEL160F010.Y2 = 299
        '
        'lin081BRIVIVEL160F010
        '
        Me.lin081BRIVIVEL160F010.Enabled = False
        Me.lin081BRIVIVEL160F010.Name = "lin081BRIVIVEL160F010"
        Me.lin081BRIVIVEL160F010.X1 = 0
        Me.lin081BRIVIVEL160F010.X2 = 1192
        Me.lin081BRIVIVEL160F010.Y1 = 276
        Me.lin081BRIVIVEL160F010.Y2 = 276
        '
        'lin080BRIVIVEL160F010
        '
        Me.lin080BRIVIVEL160F010.Enabled = False
        Me.lin080BRIVIVEL160F010.Name = "lin080BRIVIVEL160F010"
        Me.lin080BRIVIVEL160F010.X1 = 0
        Me.lin080BRIVIVEL160F010.X2 = 1192
        Me.lin080BRIVIVEL160F010.Y1 = 253
        Me.lin080BRIVIVEL160F010.Y2 = 253
        '
        'lin079BRIVIVEL160F010
        '
        Me.lin079BRIVIVEL160F010.Enabled = False
        Me.lin079BRIVIVEL160F010.Name = "lin079BRIVIVEL160F010"
        Me.lin079BRIVIVEL160F010.X1 = 0
        Me.lin079BRIVIVEL160F010.X2 = 1192
        Me.lin079BRIVIVEL160F010.Y1 = 230
        Me.lin079BRIVIVEL160F010.Y2 = 230
        '
        'lin078BRIVIVEL160F010
        '
        Me.lin078BRIVIVEL160F010.Enabled = False
        Me.lin078BRIVIVEL160F010.Name = "lin078BRIVIVEL160F010"
        Me.lin078BRIVIVEL160F010.X1 = 0
        Me.lin078BRIVIVEL160F010.X2 = 1192
        Me.lin078BRIVIVEL160F010.Y1 = 207
        Me.lin078BRIVIVEL160F010.Y2 = 207
        '
        'lin077BRIVIVEL160F010
        '
        Me.lin077BRIVIVEL160F010.Enabled = False
        Me.lin077BRIVIVEL160F010.Name = "lin077BRIVIVEL160F010"
        Me.lin077BRIVIVEL160F010.X1 = 0
        Me.lin077BRIVIVEL160F010.X2 = 1192
        Me.lin077BRIVIVEL160F010.Y1 = 184
        Me.lin077BRIVIVEL160F010.Y2 = 184
        '
        'lin076BRIVIVEL160F010
        '
        Me.lin076BRIVIVEL160F010.Enabled = False
        Me.lin076BRIVIVEL160F010.Name = "lin076BRIVIVEL160F010"
        Me.lin076BRIVIVEL160F010.X1 = 0
        Me.lin076BRIVIVEL160F010.X2 = 1192
        Me.lin076BRIVIVEL160F010.Y1 = 161
        Me.lin076BRIVIVEL160F010.Y2 = 161
        '
        'lin075BRIVIVEL160F010
        '
        Me.lin075BRIVIVEL160F010.Enabled = False
        Me.lin075BRIVIVEL160F010.Name = "lin075BRIVIVEL160F010"
        Me.lin075BRIVIVEL160F010.X1 = 0
        Me.lin075BRIVIVEL160F010.X2 = 1192
        Me.lin075BRIVIVEL160F010.Y1 = 138
        Me.lin075BRIVIVEL160F010.Y2 = 138
        '
        'lin074BRIVIVEL160F010
        '
        Me.lin074BRIVIVEL160F010.Enabled = False
        Me.lin074BRIVIVEL160F010.Name = "lin074BRIVIVEL160F010"
        Me.lin074BRIVIVEL160F010.X1 = 0
        Me.lin074BRIVIVEL160F010.X2 = 1192
        Me.lin074BRIVIVEL160F010.Y1 = 115
        Me.lin074BRIVIVEL160F010.Y2 = 115
        '
        'lin073BRIVIVEL160F010
        '
        Me.lin073BRIVIVEL160F010.Enabled = False
        Me.lin073BRIVIVEL160F010.Name = "lin073BRIVIVEL160F010"
        Me.lin073BRIVIVEL160F010.X1 = 0
        Me.lin073BRIVIVEL160F010.X2 = 1192
        Me.lin073BRIVIVEL160F010.Y1 = 92
        Me.lin073BRIVIVEL160F010.Y2 = 92
        '
        'lin072BRIVIVEL160F010
        '
        Me.lin072BRIVIVEL160F010.Enabled = False
        Me.lin072BRIVIVEL160F010.Name = "lin072BRIVIVEL160F010"
        Me.lin072BRIVIVEL160F010.X1 = 0
        Me.lin072BRIVIVEL160F010.X2 = 1192
        Me.lin072BRIVIVEL160F010.Y1 = 69
        Me.lin072BRIVIVEL160F010.Y2 = 69
        '
        'lin071BRIVIVEL160F010
        '
        Me.lin071BRIVIVEL160F010.Enabled = False
        Me.lin071BRIVIVEL160F010.Name = "lin071BRIVIVEL160F010"
        Me.lin071BRIVIVEL160F010.X1 = 0
        Me.lin071BRIVIVEL160F010.X2 = 1192
        Me.lin071BRIVIVEL160F010.Y1 = 46
        Me.lin071BRIVIVEL160F010.Y2 = 46
        '
        'lin069BRIVIVEL160F010
        '
        Me.lin069BRIVIVEL160F010.Enabled = False
        Me.lin069BRIVIVEL160F010.Name = "lin069BRIVIVEL160F010"
        Me.lin069BRIVIVEL160F010.X1 = 570
        Me.lin069BRIVIVEL160F010.X2 = 570
        Me.lin069BRIVIVEL160F010.Y1 = 0
        Me.lin069BRIVIVEL160F010.Y2 = 460
        '
        'lin068BRIVIVEL160F010
        '
        Me.lin068BRIVIVEL160F010.Enabled = False
        Me.lin068BRIVIVEL160F010.Name = "lin068BRIVIVEL160F010"
        Me.lin068BRIVIVEL160F010.X1 = 362
        Me.lin068BRIVIVEL160F010.X2 = 362
        Me.lin068BRIVIVEL160F010.Y1 = 0
        Me.lin068BRIVIVEL160F010.Y2 = 460
        '
        'lin067BRIVIVEL160F010
        '
        Me.lin067BRIVIVEL160F010.Enabled = False
        Me.lin067BRIVIVEL160F010.Name = "lin067BRIVIVEL160F010"
        Me.lin067BRIVIVEL160F010.X1 = 180
        Me.lin067BRIVIVEL160F010.X2 = 180
        Me.lin067BRIVIVEL160F010.Y1 = 0
        Me.lin067BRIVIVEL160F010.Y2 = 460
        '
        'lin070BRIVIVEL160F010
        '
        Me.lin070BRIVIVEL160F010.Enabled = False
        Me.lin070BRIVIVEL160F010.Name = "lin070BRIVIVEL160F010"
        Me.lin070BRIVIVEL160F010.X1 = 0
        Me.lin070BRIVIVEL160F010.X2 = 1192
        Me.lin070BRIVIVEL160F010.Y1 = 23
        Me.lin070BRIVIVEL160F010.Y2 = 23
        '
        'btn108BRIVIVEL160F010
        '
        Me.btn108BRIVIVEL160F010.ButtonText = ""
        Me.btn108BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn108BRIVIVEL160F010.Location = New System.Drawing.Point(575, 24)
        Me.btn108BRIVIVEL160F010.Name = "btn108BRIVIVEL160F010"
        Me.btn108BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn108BRIVIVEL160F010.TabIndex = 21
        Me.btn108BRIVIVEL160F010.TabStop = False
        '
        'btn306BRIVIVEL160F010
        '
        Me.btn306BRIVIVEL160F010.ButtonText = ""
        Me.btn306BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn306BRIVIVEL160F010.Location = New System.Drawing.Point(575, 438)
        Me.btn306BRIVIVEL160F010.Name = "btn306BRIVIVEL160F010"
        Me.btn306BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn306BRIVIVEL160F010.TabIndex = 219
        Me.btn306BRIVIVEL160F010.TabStop = False
        '
        'btn295BRIVIVEL160F010
        '
        Me.btn295BRIVIVEL160F010.ButtonText = ""
        Me.btn295BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn295BRIVIVEL160F010.Location = New System.Drawing.Point(575, 415)
        Me.btn295BRIVIVEL160F010.Name = "btn295BRIVIVEL160F010"
        Me.btn295BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn295BRIVIVEL160F010.TabIndex = 208
        Me.btn295BRIVIVEL160F010.TabStop = False
        '
        'btn284BRIVIVEL160F010
        '
        Me.btn284BRIVIVEL160F010.ButtonText = ""
        Me.btn284BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn284BRIVIVEL160F010.Location = New System.Drawing.Point(575, 392)
        Me.btn284BRIVIVEL160F010.Name = "btn284BRIVIVEL160F010"
        Me.btn284BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn284BRIVIVEL160F010.TabIndex = 197
        Me.btn284BRIVIVEL160F010.TabStop = False
        '
        'btn273BRIVIVEL160F010
        '
        Me.btn273BRIVIVEL160F010.ButtonText = ""
        Me.btn273BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn273BRIVIVEL160F010.Location = New System.Drawing.Point(575, 369)
        Me.btn273BRIVIVEL160F010.Name = "btn273BRIVIVEL160F010"
        Me.btn273BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn273BRIVIVEL160F010.TabIndex = 186
        Me.btn273BRIVIVEL160F010.TabStop = False
        '
        'btn262BRIVIVEL160F010
        '
        Me.btn262BRIVIVEL160F010.ButtonText = ""
        Me.btn262BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn262BRIVIVEL160F010.Location = New System.Drawing.Point(575, 346)
        Me.btn262BRIVIVEL160F010.Name = "btn262BRIVIVEL160F010"
        Me.btn262BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn262BRIVIVEL160F010.TabIndex = 175
        Me.btn262BRIVIVEL160F010.TabStop = False
        '
        'btn251BRIVIVEL160F010
        '
        Me.btn251BRIVIVEL160F010.ButtonText = ""
        Me.btn251BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn251BRIVIVEL160F010.Location = New System.Drawing.Point(575, 323)
        Me.btn251BRIVIVEL160F010.Name = "btn251BRIVIVEL160F010"
        Me.btn251BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn251BRIVIVEL160F010.TabIndex = 164
        Me.btn251BRIVIVEL160F010.TabStop = False
        '
        'btn240BRIVIVEL160F010
        '
        Me.btn240BRIVIVEL160F010.ButtonText = ""
        Me.btn240BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn240BRIVIVEL160F010.Location = New System.Drawing.Point(575, 300)
        Me.btn240BRIVIVEL160F010.Name = "btn240BRIVIVEL160F010"
        Me.btn240BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn240BRIVIVEL160F010.TabIndex = 153
        Me.btn240BRIVIVEL160F010.TabStop = False
        '
        'btn229BRIVIVEL160F010
        '
        Me.btn229BRIVIVEL160F010.ButtonText = ""
        Me.btn229BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn229BRIVIVEL160F010.Location = New System.Drawing.Point(575, 277)
        Me.btn229BRIVIVEL160F010.Name = "btn229BRIVIVEL160F010"
        Me.btn229BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn229BRIVIVEL160F010.TabIndex = 142
        Me.btn229BRIVIVEL160F010.TabStop = False
        '
        'btn218BRIVIVEL160F010
        '
        Me.btn218BRIVIVEL160F010.ButtonText = ""
        Me.btn218BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn218BRIVIVEL160F010.Location = New System.Drawing.Point(575, 254)
        Me.btn218BRIVIVEL160F010.Name = "btn218BRIVIVEL160F010"
        Me.btn218BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn218BRIVIVEL160F010.TabIndex = 131
        Me.btn218BRIVIVEL160F010.TabStop = False
        '
        'btn207BRIVIVEL160F010
        '
        Me.btn207BRIVIVEL160F010.ButtonText = ""
        Me.btn207BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn207BRIVIVEL160F010.Location = New System.Drawing.Point(575, 231)
        Me.btn207BRIVIVEL160F010.Name = "btn207BRIVIVEL160F010"
        Me.btn207BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn207BRIVIVEL160F010.TabIndex = 120
        Me.btn207BRIVIVEL160F010.TabStop = False
        '
        'btn196BRIVIVEL160F010
        '
        Me.btn196BRIVIVEL160F010.ButtonText = ""
        Me.btn196BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn196BRIVIVEL160F010.Location = New System.Drawing.Point(575, 208)
        Me.btn196BRIVIVEL160F010.Name = "btn196BRIVIVEL160F010"
        Me.btn196BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn196BRIVIVEL160F010.TabIndex = 109
        Me.btn196BRIVIVEL160F010.TabStop = False
        '
        'btn185BRIVIVEL160F010
        '
        Me.btn185BRIVIVEL160F010.ButtonText = ""
        Me.btn185BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn185BRIVIVEL160F010.Location = New System.Drawing.Point(575, 185)
        Me.btn185BRIVIVEL160F010.Name = "btn185BRIVIVEL160F010"
        Me.btn185BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn185BRIVIVEL160F010.TabIndex = 98
        Me.btn185BRIVIVEL160F010.TabStop = False
        '
        'btn174BRIVIVEL160F010
        '
        Me.btn174BRIVIVEL160F010.ButtonText = ""
        Me.btn174BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn174BRIVIVEL160F010.Location = New System.Drawing.Point(575, 162)
        Me.btn174BRIVIVEL160F010.Name = "btn174BRIVIVEL160F010"
        Me.btn174BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn174BRIVIVEL160F010.TabIndex = 87
        Me.btn174BRIVIVEL160F010.TabStop = False
        '
        'btn163BRIVIVEL160F010
        '
        Me.btn163BRIVIVEL160F010.ButtonText = ""
        Me.btn163BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn163BRIVIVEL160F010.Location = New System.Drawing.Point(575, 139)
        Me.btn163BRIVIVEL160F010.Name = "btn163BRIVIVEL160F010"
        Me.btn163BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn163BRIVIVEL160F010.TabIndex = 76
        Me.btn163BRIVIVEL160F010.TabStop = False
        '
        'btn152BRIVIVEL160F010
        '
        Me.btn152BRIVIVEL160F010.ButtonText = ""
        Me.btn152BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn152BRIVIVEL160F010.Location = New System.Drawing.Point(575, 116)
        Me.btn152BRIVIVEL160F010.Name = "btn152BRIVIVEL160F010"
        Me.btn152BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn152BRIVIVEL160F010.TabIndex = 65
        Me.btn152BRIVIVEL160F010.TabStop = False
        '
        'btn141BRIVIVEL160F010
        '
        Me.btn141BRIVIVEL160F010.ButtonText = ""
        Me.btn141BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn141BRIVIVEL160F010.Location = New System.Drawing.Point(575, 93)
        Me.btn141BRIVIVEL160F010.Name = "btn141BRIVIVEL160F010"
        Me.btn141BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn141BRIVIVEL160F010.TabIndex = 54
        Me.btn141BRIVIVEL160F010.TabStop = False
        '
        'btn130BRIVIVEL160F010
        '
        Me.btn130BRIVIVEL160F010.ButtonText = ""
        Me.btn130BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn130BRIVIVEL160F010.Location = New System.Drawing.Point(575, 70)
        Me.btn130BRIVIVEL160F010.Name = "btn130BRIVIVEL160F010"
        Me.btn130BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn130BRIVIVEL160F010.TabIndex = 43
        Me.btn130BRIVIVEL160F010.TabStop = False
        '
        'btn119BRIVIVEL160F010
        '
        Me.btn119BRIVIVEL160F010.ButtonText = ""
        Me.btn119BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn119BRIVIVEL160F010.Location = New System.Drawing.Point(575, 47)
        Me.btn119BRIVIVEL160F010.Name = "btn119BRIVIVEL160F010"
        Me.btn119BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn119BRIVIVEL160F010.TabIndex = 32
        Me.btn119BRIVIVEL160F010.TabStop = False
        '
        'btn097BRIVIVEL160F010
        '
        Me.btn097BRIVIVEL160F010.ButtonText = ""
        Me.btn097BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn097BRIVIVEL160F010.Location = New System.Drawing.Point(575, 1)
        Me.btn097BRIVIVEL160F010.Name = "btn097BRIVIVEL160F010"
        Me.btn097BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn097BRIVIVEL160F010.TabIndex = 9
        Me.btn097BRIVIVEL160F010.TabStop = False
        '
        'tpg309BRIVIVEL160F010
        '
        Me.tpg309BRIVIVEL160F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg309BRIVIVEL160F010.Controls.Add(Me.pnl323BRIVIVEL160F010)
        Me.tpg309BRIVIVEL160F010.Controls.Add(Me.pnl310BRIVIVEL160F010)
        Me.tpg309BRIVIVEL160F010.Location = New System.Drawing.Point(4, 23)
        Me.tpg309BRIVIVEL160F010.Name = "tpg309BRIVIVEL160F010"
        Me.tpg309BRIVIVEL160F010.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg309BRIVIVEL160F010.Size = New System.Drawing.Size(1113, 485)
        Me.tpg309BRIVIVEL160F010.TabIndex = 1
        Me.tpg309BRIVIVEL160F010.Text = "監査２"
        '
        'pnl323BRIVIVEL160F010
        '
        Me.pnl323BRIVIVEL160F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl348BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl347BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn564BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb565BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl566BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn553BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb554BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl555BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn542BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb543BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl544BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn531BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb532BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl533BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn520BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb521BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl522BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn509BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb510BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl511BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn498BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb499BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl500BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn487BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb488BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl489BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn476BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb477BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl478BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn465BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb466BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl467BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn454BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb455BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl456BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn443BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb444BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl445BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn432BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb433BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl434BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn421BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb422BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl423BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn410BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb411BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl412BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn399BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb400BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl401BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn388BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb389BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl390BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn377BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb378BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl379BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn366BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb367BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl368BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.btn355BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb356BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl357BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb562BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl563BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb560BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl561BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb558BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl559BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb551BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl552BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb549BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl550BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb547BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl548BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb540BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl541BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb538BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl539BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb536BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl537BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb529BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl530BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb527BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl528BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb525BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl526BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb518BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl519BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb516BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl517BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb514BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl515BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb507BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl508BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb505BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl506BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb503BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl504BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb496BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl497BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb494BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl495BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb492BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl493BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb485BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl486BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb483BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl484BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb481BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl482BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb474BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl475BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb472BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl473BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb470BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl471BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb463BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl464BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb461BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl462BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb459BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl460BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb452BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl453BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb450BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl451BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb448BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl449BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb441BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl442BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb439BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl440BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb437BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl438BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb430BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl431BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb428BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl429BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb426BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl427BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb419BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl420BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb417BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl418BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb415BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl416BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb408BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl409BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb406BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl407BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb404BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl405BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb397BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl398BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb395BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl396BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb393BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl394BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb386BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl387BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb384BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl385BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb382BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl383BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb375BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl376BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb373BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl374BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb371BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl372BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb364BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl365BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb362BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl363BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb360BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl361BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb353BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl354BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb351BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl352BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.cmb349BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl350BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl557BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl546BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl535BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl524BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl513BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl502BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl491BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl480BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl469BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl458BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl447BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl436BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl425BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl414BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl403BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl392BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl381BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl370BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl359BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl556BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl545BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl534BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl523BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl512BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl501BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl490BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl479BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl468BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl457BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl446BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl435BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl424BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl413BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl402BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl391BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl380BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl369BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.lbl358BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.Controls.Add(Me.spc324BRIVIVEL160F010)
        Me.pnl323BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.pnl323BRIVIVEL160F010.Location = New System.Drawing.Point(0, 23)
        Me.pnl323BRIVIVEL160F010.Name = "pnl323BRIVIVEL160F010"
        Me.pnl323BRIVIVEL160F010.Size = New System.Drawing.Size(1112, 462)
        Me.pnl323BRIVIVEL160F010.TabIndex = 3
        '
        'lbl348BRIVIVEL160F010
        '
        Me.lbl348BRIVIVEL160F010.Location = New System.Drawing.Point(186, 5)
        Me.lbl348BRIVIVEL160F010.Name = "lbl348BRIVIVEL160F010"
        Me.lbl348BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl348BRIVIVEL160F010.TabIndex = 2
        Me.lbl348BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl347BRIVIVEL160F010
        '
        Me.lbl347BRIVIVEL160F010.Location = New System.Drawing.Point(3, 5)
        Me.lbl347BRIVIVEL160F010.Name = "lbl347BRIVIVEL160F010"
        Me.lbl347BRIVIVEL160F010.Size = New System.Drawing.Size(170, 15)
        Me.lbl347BRIVIVEL160F010.TabIndex = 1
        Me.lbl347BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn564BRIVIVEL160F010
        '
        Me.btn564BRIVIVEL160F010.ButtonText = ""
        Me.btn564BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn564BRIVIVEL160F010.Location = New System.Drawing.Point(575, 438)
        Me.btn564BRIVIVEL160F010.Name = "btn564BRIVIVEL160F010"
        Me.btn564BRIVIVEL160F010.Size = New System.Drawing.Size(120, 23)
        Me.btn564BRIVIVEL160F010.TabIndex = 219
        Me.btn564BRIVIVEL160F010.TabStop = False
        '
        'cmb565BRIVIVEL160F010
        '
        Me.cmb565BRIVIVEL160F010.ColWidths = New String() {"8", "40"}
        Me.cmb565BRIVIVEL160F010.DisplayMember = "STAFF_CD"
        Me.cmb565BRIVIVEL160F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb565BRIVIVEL160F010.DoctorFlg = True
        Me.cmb565BRIVIVEL160F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb565BRIVIVEL160F010.DropDownWidth = 224
        Me.cmb565BRIVIVEL160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb565BRIVIVEL160F010.FormattingEnabled = True
        Me.cmb565BRIVIVEL160F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb565BRIVIVEL160F010.LinkControl = "lbl566BRIVIVEL160F010"
        Me.cmb565BRIVIVEL160F010.Location = New System.Drawing.Point(696, 438)
        Me.cmb565BRIVIVEL160F010.MaxLength = 8
        Me.cmb565BRIVIVEL160F010.Name = "cmb565BRIVIVEL160F010"
        Me.cmb565BRIVIVEL160F010.Size = New System.Drawing.Size(85, 23)
        Me.cmb565BRIVIVEL160F010.StaffCombo = True
        Me.cmb565BRIVIVEL160F010.TabIndex = 79
        Me.cmb565BRIVIVEL160F010.ValueMember = "STAFF_CD"
        '
        'lbl566BRIVIVEL160F010
        '
        Me.lbl566BRIVIVEL160F010.AutoEllipsis = True
        Me.lbl566BRIVIVEL160F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl566BRIVIVEL160F010.Location = New System.Drawing.Point(784, 440)
        Me.lbl566BRIVIVEL160F010.Name = "lbl566BRIVIVEL160F010"
        Me.lbl566BRIVIVEL160F010.Size = New System.Drawing.Size(135, 15)
        Me.lbl566BRIVIVEL160F010.TabIndex = 221
        Me.lbl566BRIVIVEL160F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn553BRIVIVEL160F010
        '
        Me.btn553BRIVIVEL160F010.ButtonText = ""
    End Sub

End Class
