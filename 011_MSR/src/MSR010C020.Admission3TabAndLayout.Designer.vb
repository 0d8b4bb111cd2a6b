Partial Class MSR010C020
    Inherits MSR.MSR000C020

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()

        '
        'lik584MSR010C020
        '
        Me.lik584MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik584MSR010C020.LinkNextFocusControl = "chk559MSR010C020"
        Me.lik584MSR010C020.Location = New System.Drawing.Point(160, 301)
        Me.lik584MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik584MSR010C020.Name = "lik584MSR010C020"
        Me.lik584MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik584MSR010C020.TabIndex = 54
        '
        'txt583MSR010C020
        '
        Me.txt583MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt583MSR010C020.Location = New System.Drawing.Point(160, 278)
        Me.txt583MSR010C020.MaxLength = 20
        Me.txt583MSR010C020.Name = "txt583MSR010C020"
        Me.txt583MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt583MSR010C020.TabIndex = 53
        Me.txt583MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk582MSR010C020
        '
        Me.chk582MSR010C020.Comment = "　　　医師名"
        Me.chk582MSR010C020.LinkControls = New String() {"txt583MSR010C020", "lik584MSR010C020"}
        Me.chk582MSR010C020.Location = New System.Drawing.Point(20, 280)
        Me.chk582MSR010C020.Name = "chk582MSR010C020"
        Me.chk582MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk582MSR010C020.TabIndex = 52
        Me.chk582MSR010C020.Text = "　　　医師名"
        Me.chk582MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl578MSR010C020
        '
        Me.lbl578MSR010C020.AutoEllipsis = True
        Me.lbl578MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl578MSR010C020.Location = New System.Drawing.Point(263, 198)
        Me.lbl578MSR010C020.Name = "lbl578MSR010C020"
        Me.lbl578MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl578MSR010C020.TabIndex = 48
        Me.lbl578MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn576MSR010C020
        '
        Me.btn576MSR010C020.Location = New System.Drawing.Point(36, 197)
        Me.btn576MSR010C020.Name = "btn576MSR010C020"
        Me.btn576MSR010C020.Size = New System.Drawing.Size(119, 23)
        Me.btn576MSR010C020.TabIndex = 46
        Me.btn576MSR010C020.TabStop = False
        Me.btn576MSR010C020.Text = "  医療機関"
        Me.btn576MSR010C020.UseVisualStyleBackColor = True
        '
        'chk575MSR010C020
        '
        Me.chk575MSR010C020.Comment = "医師コード"
        Me.chk575MSR010C020.LinkControls = New String() {"cmb577MSR010C020", "btn576MSR010C020"}
        Me.chk575MSR010C020.Location = New System.Drawing.Point(20, 199)
        Me.chk575MSR010C020.Name = "chk575MSR010C020"
        Me.chk575MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk575MSR010C020.TabIndex = 45
        Me.chk575MSR010C020.Tag = "　"
        Me.chk575MSR010C020.UseVisualStyleBackColor = True
        '
        'lik581MSR010C020
        '
        Me.lik581MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik581MSR010C020.LinkNextFocusControl = "txt584MSR010C020"
        Me.lik581MSR010C020.Location = New System.Drawing.Point(160, 247)
        Me.lik581MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik581MSR010C020.Name = "lik581MSR010C020"
        Me.lik581MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik581MSR010C020.TabIndex = 51
        '
        'txt580MSR010C020
        '
        Me.txt580MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt580MSR010C020.Location = New System.Drawing.Point(160, 224)
        Me.txt580MSR010C020.MaxLength = 40
        Me.txt580MSR010C020.Name = "txt580MSR010C020"
        Me.txt580MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt580MSR010C020.TabIndex = 50
        Me.txt580MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk579MSR010C020
        '
        Me.chk579MSR010C020.Comment = "　　　医療機関名"
        Me.chk579MSR010C020.LinkControls = New String() {"txt580MSR010C020", "lik581MSR010C020"}
        Me.chk579MSR010C020.Location = New System.Drawing.Point(20, 226)
        Me.chk579MSR010C020.Name = "chk579MSR010C020"
        Me.chk579MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk579MSR010C020.TabIndex = 49
        Me.chk579MSR010C020.Text = "    医療機関名"
        Me.chk579MSR010C020.UseVisualStyleBackColor = True
        '
        'chk572MSR010C020
        '
        Me.chk572MSR010C020.Comment = "医療機関グループコード"
        Me.chk572MSR010C020.LinkControls = New String() {"cmb573MSR010C020"}
        Me.chk572MSR010C020.Location = New System.Drawing.Point(20, 172)
        Me.chk572MSR010C020.Name = "chk572MSR010C020"
        Me.chk572MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk572MSR010C020.TabIndex = 42
        Me.chk572MSR010C020.Text = "紹介先グループ"
        Me.chk572MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb573MSR010C020
        '
        Me.cmb573MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb573MSR010C020.DisplayMember = "MED_AGENCY_GRP_CD"
        Me.cmb573MSR010C020.DisplayMemberEx = "MED_AGENCY_GRP_NM"
        Me.cmb573MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb573MSR010C020.DropDownWidth = 320
        Me.cmb573MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb573MSR010C020.LinkControl = "lbl574MSR010C020"
        Me.cmb573MSR010C020.Location = New System.Drawing.Point(160, 170)
        Me.cmb573MSR010C020.MaxLength = 9
        Me.cmb573MSR010C020.Name = "cmb573MSR010C020"
        Me.cmb573MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb573MSR010C020.TabIndex = 43
        Me.cmb573MSR010C020.ValueMember = "MED_AGENCY_GRP_CD"
        '
        'lbl574MSR010C020
        '
        Me.lbl574MSR010C020.AutoEllipsis = True
        Me.lbl574MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl574MSR010C020.Location = New System.Drawing.Point(263, 171)
        Me.lbl574MSR010C020.Name = "lbl574MSR010C020"
        Me.lbl574MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl574MSR010C020.TabIndex = 44
        Me.lbl574MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lik571MSR010C020
        '
        Me.lik571MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik571MSR010C020.LinkNextFocusControl = "txt432MSR010C020"
        Me.lik571MSR010C020.Location = New System.Drawing.Point(160, 139)
        Me.lik571MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik571MSR010C020.Name = "lik571MSR010C020"
        Me.lik571MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik571MSR010C020.TabIndex = 41
        '
        'txt570MSR010C020
        '
        Me.txt570MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt570MSR010C020.Location = New System.Drawing.Point(160, 116)
        Me.txt570MSR010C020.MaxLength = 20
        Me.txt570MSR010C020.Name = "txt570MSR010C020"
        Me.txt570MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt570MSR010C020.TabIndex = 40
        Me.txt570MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk569MSR010C020
        '
        Me.chk569MSR010C020.Comment = "　　　医師名"
        Me.chk569MSR010C020.LinkControls = New String() {"txt570MSR010C020", "lik571MSR010C020"}
        Me.chk569MSR010C020.Location = New System.Drawing.Point(20, 118)
        Me.chk569MSR010C020.Name = "chk569MSR010C020"
        Me.chk569MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk569MSR010C020.TabIndex = 39
        Me.chk569MSR010C020.Text = "　　　医師名"
        Me.chk569MSR010C020.UseVisualStyleBackColor = True
        '
        'lbl565MSR010C020
        '
        Me.lbl565MSR010C020.AutoEllipsis = True
        Me.lbl565MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl565MSR010C020.Location = New System.Drawing.Point(263, 36)
        Me.lbl565MSR010C020.Name = "lbl565MSR010C020"
        Me.lbl565MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl565MSR010C020.TabIndex = 35
        Me.lbl565MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn563MSR010C020
        '
        Me.btn563MSR010C020.Location = New System.Drawing.Point(36, 35)
        Me.btn563MSR010C020.Name = "btn563MSR010C020"
        Me.btn563MSR010C020.Size = New System.Drawing.Size(119, 23)
        Me.btn563MSR010C020.TabIndex = 33
        Me.btn563MSR010C020.TabStop = False
        Me.btn563MSR010C020.Text = "  医療機関"
        Me.btn563MSR010C020.UseVisualStyleBackColor = True
        '
        'chk562MSR010C020
        '
        Me.chk562MSR010C020.Comment = "医師コード"
        Me.chk562MSR010C020.LinkControls = New String() {"cmb564MSR010C020", "btn563MSR010C020"}
        Me.chk562MSR010C020.Location = New System.Drawing.Point(20, 37)
        Me.chk562MSR010C020.Name = "chk562MSR010C020"
        Me.chk562MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk562MSR010C020.TabIndex = 32
        Me.chk562MSR010C020.Tag = "　"
        Me.chk562MSR010C020.UseVisualStyleBackColor = True
        '
        'lik568MSR010C020
        '
        Me.lik568MSR010C020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lik568MSR010C020.LinkNextFocusControl = "txt429MSR010C020"
        Me.lik568MSR010C020.Location = New System.Drawing.Point(160, 85)
        Me.lik568MSR010C020.Margin = New System.Windows.Forms.Padding(4)
        Me.lik568MSR010C020.Name = "lik568MSR010C020"
        Me.lik568MSR010C020.Size = New System.Drawing.Size(195, 22)
        Me.lik568MSR010C020.TabIndex = 38
        '
        'txt567MSR010C020
        '
        Me.txt567MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt567MSR010C020.Location = New System.Drawing.Point(160, 62)
        Me.txt567MSR010C020.MaxLength = 40
        Me.txt567MSR010C020.Name = "txt567MSR010C020"
        Me.txt567MSR010C020.Size = New System.Drawing.Size(230, 22)
        Me.txt567MSR010C020.TabIndex = 37
        Me.txt567MSR010C020.TextType = TELREMEX.BT_TextBox.Enum_TextType.Nomarl
        '
        'chk566MSR010C020
        '
        Me.chk566MSR010C020.Comment = "　　　医療機関名"
        Me.chk566MSR010C020.LinkControls = New String() {"txt567MSR010C020", "lik568MSR010C020"}
        Me.chk566MSR010C020.Location = New System.Drawing.Point(20, 64)
        Me.chk566MSR010C020.Name = "chk566MSR010C020"
        Me.chk566MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk566MSR010C020.TabIndex = 36
        Me.chk566MSR010C020.Text = "    医療機関名"
        Me.chk566MSR010C020.UseVisualStyleBackColor = True
        '
        'chk559MSR010C020
        '
        Me.chk559MSR010C020.Comment = "医療機関グループコード"
        Me.chk559MSR010C020.LinkControls = New String() {"cmb560MSR010C020"}
        Me.chk559MSR010C020.Location = New System.Drawing.Point(20, 10)
        Me.chk559MSR010C020.Name = "chk559MSR010C020"
        Me.chk559MSR010C020.Size = New System.Drawing.Size(140, 19)
        Me.chk559MSR010C020.TabIndex = 29
        Me.chk559MSR010C020.Text = "紹介元グループ"
        Me.chk559MSR010C020.UseVisualStyleBackColor = True
        '
        'cmb560MSR010C020
        '
        Me.cmb560MSR010C020.ColWidths = New String() {"9", "30"}
        Me.cmb560MSR010C020.DisplayMember = "MED_AGENCY_GRP_CD"
        Me.cmb560MSR010C020.DisplayMemberEx = "MED_AGENCY_GRP_NM"
        Me.cmb560MSR010C020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb560MSR010C020.DropDownWidth = 320
        Me.cmb560MSR010C020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb560MSR010C020.LinkControl = "lbl561MSR010C020"
        Me.cmb560MSR010C020.Location = New System.Drawing.Point(160, 8)
        Me.cmb560MSR010C020.MaxLength = 9
        Me.cmb560MSR010C020.Name = "cmb560MSR010C020"
        Me.cmb560MSR010C020.Size = New System.Drawing.Size(100, 23)
        Me.cmb560MSR010C020.TabIndex = 30
        Me.cmb560MSR010C020.ValueMember = "MED_AGENCY_GRP_CD"
        '
        'lbl561MSR010C020
        '
        Me.lbl561MSR010C020.AutoEllipsis = True
        Me.lbl561MSR010C020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl561MSR010C020.Location = New System.Drawing.Point(263, 9)
        Me.lbl561MSR010C020.Name = "lbl561MSR010C020"
        Me.lbl561MSR010C020.Size = New System.Drawing.Size(250, 20)
        Me.lbl561MSR010C020.TabIndex = 31
        Me.lbl561MSR010C020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSR010C020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ctlText = "詳細１"
        Me.Name = "MSR010C020"
        Me.tab001MSR000C020.ResumeLayout(False)
        Me.tpg001MSR010C020.ResumeLayout(False)
        Me.tpg001MSR010C020.PerformLayout()
        Me.tpg081MSR010C020.ResumeLayout(False)
        Me.tpg081MSR010C020.PerformLayout()
        Me.tpg171MSR010C020.ResumeLayout(False)
        Me.tpg171MSR010C020.PerformLayout()
        Me.tpg241MSR010C020.ResumeLayout(False)
        Me.tpg241MSR010C020.PerformLayout()
        Me.tpg346MSR010C020.ResumeLayout(False)
        Me.tpg346MSR010C020.PerformLayout()
        Me.tpg418MSR010C020.ResumeLayout(False)
        Me.tpg418MSR010C020.PerformLayout()
        Me.tpg487MSR010C020.ResumeLayout(False)
        Me.tpg487MSR010C020.PerformLayout()
        Me.tpg553MSR010C020.ResumeLayout(False)
        Me.tpg553MSR010C020.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
