Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     デザイナーサポートに必要なメソッドです。このメソッドの内容を
    '''     コード エディターを使用して変更しないでください。
    ''' </summary>
    '''-------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'c15474ZALVANO010F010
        '
        c15474ZALVANO010F010.ToolTipText = "サマリ管理状況"
        c15474ZALVANO010F010.Width = 65
        '
        'c16474ZALVANO010F010
        '
        c16474ZALVANO010F010.HeaderText = ""
        c16474ZALVANO010F010.ImageIdx = TELREMEX.clsBmp.Enum_BmpType.Delete
        c16474ZALVANO010F010.Name = C_COL_INSPECT_DEL
        c16474ZALVANO010F010.ReadOnly = True
        c16474ZALVANO010F010.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        c16474ZALVANO010F010.Width = 24
        '
        'grp449ZALVANO010F010
        '
        grp449ZALVANO010F010.Controls.Add(rdo460ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(rdo457ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(rdo458ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(rdo459ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(msk461ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(lbl452ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(cmb451ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(num462ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(dte454ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(dte456ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(chk450ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(chk453ZALVANO010F010)
        grp449ZALVANO010F010.Controls.Add(lbl455ZALVANO010F010)
        grp449ZALVANO010F010.Location = New System.Drawing.Point(4, 17)
        grp449ZALVANO010F010.Name = "grp449ZALVANO010F010"
        grp449ZALVANO010F010.Size = New System.Drawing.Size(725, 64)
        grp449ZALVANO010F010.TabIndex = 0
        grp449ZALVANO010F010.TabStop = False
        '
        'rdo460ZALVANO010F010
        '
        rdo460ZALVANO010F010.Location = New System.Drawing.Point(615, 14)
        rdo460ZALVANO010F010.Name = "rdo460ZALVANO010F010"
        rdo460ZALVANO010F010.Size = New System.Drawing.Size(105, 19)
        rdo460ZALVANO010F010.TabIndex = C_LEN_SLIP_CD
        rdo460ZALVANO010F010.Text = "バーコード"
        rdo460ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo457ZALVANO010F010
        '
        rdo457ZALVANO010F010.Checked = True
        rdo457ZALVANO010F010.Location = New System.Drawing.Point(308, 14)
        rdo457ZALVANO010F010.Name = "rdo457ZALVANO010F010"
        rdo457ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
        rdo457ZALVANO010F010.TabIndex = 7
        rdo457ZALVANO010F010.TabStop = True
        rdo457ZALVANO010F010.Text = "患者番号"
        rdo457ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo458ZALVANO010F010
        '
        rdo458ZALVANO010F010.Location = New System.Drawing.Point(403, 14)
        rdo458ZALVANO010F010.Name = "rdo458ZALVANO010F010"
        rdo458ZALVANO010F010.Size = New System.Drawing.Size(90, 19)
        rdo458ZALVANO010F010.TabIndex = 8
        rdo458ZALVANO010F010.TabStop = True
        rdo458ZALVANO010F010.Text = "病歴番号"
        rdo458ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'rdo459ZALVANO010F010
        '
        rdo459ZALVANO010F010.Location = New System.Drawing.Point(498, 14)
        rdo459ZALVANO010F010.Name = "rdo459ZALVANO010F010"
        rdo459ZALVANO010F010.Size = New System.Drawing.Size(114, 19)
        rdo459ZALVANO010F010.TabIndex = 9
        rdo459ZALVANO010F010.TabStop = True
        rdo459ZALVANO010F010.Text = "患者番+入番"
        rdo459ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'msk461ZALVANO010F010
        '
        msk461ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        msk461ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        msk461ZALVANO010F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        msk461ZALVANO010F010.Location = New System.Drawing.Point(327, 38)
        msk461ZALVANO010F010.Mask = "9999999999"
        msk461ZALVANO010F010.Name = "msk461ZALVANO010F010"
        msk461ZALVANO010F010.ResetOnSpace = False
        msk461ZALVANO010F010.Size = New System.Drawing.Size(86, 22)
        msk461ZALVANO010F010.TabIndex = 11
        msk461ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl452ZALVANO010F010
        '
        lbl452ZALVANO010F010.AutoEllipsis = True
        lbl452ZALVANO010F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        lbl452ZALVANO010F010.Location = New System.Drawing.Point(125, 13)
        lbl452ZALVANO010F010.Name = "lbl452ZALVANO010F010"
        lbl452ZALVANO010F010.Size = New System.Drawing.Size(167, 20)
        lbl452ZALVANO010F010.TabIndex = 2
        lbl452ZALVANO010F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb451ZALVANO010F010
        '
        cmb451ZALVANO010F010.ColWidths = New String() {"2", "32"}
        cmb451ZALVANO010F010.DisplayMember = "DEPT_CD"
        cmb451ZALVANO010F010.DisplayMemberEx = "DEPT_NM"
        cmb451ZALVANO010F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        cmb451ZALVANO010F010.DropDownWidth = 157
        cmb451ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Off
        cmb451ZALVANO010F010.LinkControl = "lbl452ZALVANO010F010"
        cmb451ZALVANO010F010.Location = New System.Drawing.Point(76, 12)
        cmb451ZALVANO010F010.MaxLength = 2
        cmb451ZALVANO010F010.Name = "cmb451ZALVANO010F010"
        cmb451ZALVANO010F010.Size = New System.Drawing.Size(46, 23)
        cmb451ZALVANO010F010.TabIndex = 1
        cmb451ZALVANO010F010.ValueMember = "DEPT_CD"
        '
        'num462ZALVANO010F010
        '
        num462ZALVANO010F010.BackColor = System.Drawing.Color.White
        num462ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        num462ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        num462ZALVANO010F010.Location = New System.Drawing.Point(416, 38)
        num462ZALVANO010F010.Maximum = "999"
        num462ZALVANO010F010.MaxLength = 3
        num462ZALVANO010F010.Minimum = "1"
        num462ZALVANO010F010.Name = "num462ZALVANO010F010"
        num462ZALVANO010F010.Size = New System.Drawing.Size(31, 22)
        num462ZALVANO010F010.TabIndex = 12
        num462ZALVANO010F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dte454ZALVANO010F010
        '
        dte454ZALVANO010F010.AutoSize = True
        dte454ZALVANO010F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        dte454ZALVANO010F010.DateValue = New Date(CType(0, Long))
        dte454ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dte454ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        dte454ZALVANO010F010.Location = New System.Drawing.Point(76, 37)
        dte454ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0)
        dte454ZALVANO010F010.Name = "dte454ZALVANO010F010"
        dte454ZALVANO010F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        dte454ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
        dte454ZALVANO010F010.TabIndex = 4
        dte454ZALVANO010F010.ToDateLinkControl = "dte456ZALVANO010F010"
        '
        'dte456ZALVANO010F010
        '
        dte456ZALVANO010F010.AutoSize = True
        dte456ZALVANO010F010.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        dte456ZALVANO010F010.DateValue = New Date(CType(0, Long))
        dte456ZALVANO010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        dte456ZALVANO010F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        dte456ZALVANO010F010.Location = New System.Drawing.Point(213, 37)
        dte456ZALVANO010F010.Margin = New System.Windows.Forms.Padding(0)
        dte456ZALVANO010F010.Name = "dte456ZALVANO010F010"
        dte456ZALVANO010F010.Padding = New System.Windows.Forms.Padding(0, 1, 1, 1)
        dte456ZALVANO010F010.Size = New System.Drawing.Size(115, 25)
        dte456ZALVANO010F010.TabIndex = 6
        '
        'chk450ZALVANO010F010
        '
        chk450ZALVANO010F010.Comment = ""
        chk450ZALVANO010F010.LinkControls = New String() {"cmb451ZALVANO010F010"}
        chk450ZALVANO010F010.Location = New System.Drawing.Point(7, 14)
        chk450ZALVANO010F010.Name = "chk450ZALVANO010F010"
        chk450ZALVANO010F010.Size = New System.Drawing.Size(75, 19)
        chk450ZALVANO010F010.TabIndex = 0
        chk450ZALVANO010F010.Text = "診療科"
        chk450ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'chk453ZALVANO010F010
        '
        chk453ZALVANO010F010.Comment = ""
        chk453ZALVANO010F010.LinkControls = New String() {"dte454ZALVANO010F010", "dte456ZALVANO010F010"}
        chk453ZALVANO010F010.Location = New System.Drawing.Point(7, 40)
        chk453ZALVANO010F010.Name = "chk453ZALVANO010F010"
        chk453ZALVANO010F010.Size = New System.Drawing.Size(75, 19)
        chk453ZALVANO010F010.TabIndex = 3
        chk453ZALVANO010F010.Text = C_LBLTITLE_END_KONZAI
        chk453ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'lbl455ZALVANO010F010
        '
        lbl455ZALVANO010F010.Location = New System.Drawing.Point(188, 42)
        lbl455ZALVANO010F010.Name = "lbl455ZALVANO010F010"
        lbl455ZALVANO010F010.Size = New System.Drawing.Size(23, 15)
        lbl455ZALVANO010F010.TabIndex = 5
        lbl455ZALVANO010F010.Text = "～"
        '
        'chk464ZALVANO010F010
        '
        chk464ZALVANO010F010.Comment = ""
        chk464ZALVANO010F010.LinkControls = New String() {""}
        chk464ZALVANO010F010.Location = New System.Drawing.Point(1055, 66)
        chk464ZALVANO010F010.Name = "chk464ZALVANO010F010"
        chk464ZALVANO010F010.Size = New System.Drawing.Size(155, 19)
        chk464ZALVANO010F010.TabIndex = 3
        chk464ZALVANO010F010.Text = "表示と同時に選択"
        chk464ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'btn475ZALVANO010F010
        '
        btn475ZALVANO010F010.Location = New System.Drawing.Point(1173, 535)
        btn475ZALVANO010F010.Name = "btn475ZALVANO010F010"
        btn475ZALVANO010F010.Size = New System.Drawing.Size(85, 40)
        btn475ZALVANO010F010.TabIndex = 17
        btn475ZALVANO010F010.TabStop = False
        btn475ZALVANO010F010.Text = "監査" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        btn475ZALVANO010F010.UseVisualStyleBackColor = True
        '
        'ZALVANO010F010
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1274, 696)
        Me.Controls.Add(Me.tab001ZALVANO010F010)
        Me.Name = "ZALVANO010F010"
        Me.Text = "受領／貸出"
        Me.Title = "受 領 ／ 貸 出"
        Me.Controls.SetChildIndex(tab001ZALVANO010F010, 0)
        Me.Controls.SetChildIndex(pnl001ZALVANO000F010, 0)
        pnl001ZALVANO000F010.ResumeLayout(False)
        pnl001ZALVANO000F010.PerformLayout()
        tab001ZALVANO010F010.ResumeLayout(False)
        tpg002ZALVANO010F010.ResumeLayout(False)
        pnl482ZALVANO010F010.ResumeLayout(False)
        CType(nud045ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp479ZALVANO010F010.ResumeLayout(False)
        pnl483ZALVANO010F010.ResumeLayout(False)
        pnl483ZALVANO010F010.PerformLayout()
        CType(nud063ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp068ZALVANO010F010.ResumeLayout(False)
        grp476ZALVANO010F010.ResumeLayout(False)
        pnl098ZALVANO010F010.ResumeLayout(False)
        CType(nud104ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        pnl076ZALVANO010F010.ResumeLayout(False)
        CType(nud082ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        pnl115ZALVANO010F010.ResumeLayout(False)
        grp124ZALVANO010F010.ResumeLayout(False)
        pnl117ZALVANO010F010.ResumeLayout(False)
        CType(dgv038ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp011ZALVANO010F010.ResumeLayout(False)
        grp011ZALVANO010F010.PerformLayout()
        pnl087ZALVANO010F010.ResumeLayout(False)
        CType(nud093ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        tpg127ZALVANO010F010.ResumeLayout(False)
        tpg127ZALVANO010F010.PerformLayout()
        pnl206ZALVANO010F010.ResumeLayout(False)
        pnl208ZALVANO010F010.ResumeLayout(False)
        pnl198ZALVANO010F010.ResumeLayout(False)
        pnl200ZALVANO010F010.ResumeLayout(False)
        pnl193ZALVANO010F010.ResumeLayout(False)
        pnl195ZALVANO010F010.ResumeLayout(False)
        grp211ZALVANO010F010.ResumeLayout(False)
        CType(dgv162ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp135ZALVANO010F010.ResumeLayout(False)
        grp135ZALVANO010F010.PerformLayout()
        tpg214ZALVANO010F010.ResumeLayout(False)
        tpg214ZALVANO010F010.PerformLayout()
        pnl250ZALVANO010F010.ResumeLayout(False)
        pnl248ZALVANO010F010.ResumeLayout(False)
        grp257ZALVANO010F010.ResumeLayout(False)
        CType(dgv241ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp222ZALVANO010F010.ResumeLayout(False)
        grp222ZALVANO010F010.PerformLayout()
        tpg260ZALVANO010F010.ResumeLayout(False)
        pnl481ZALVANO010F010.ResumeLayout(False)
        CType(nud299ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp484ZALVANO010F010.ResumeLayout(False)
        pnl480ZALVANO010F010.ResumeLayout(False)
        grp322ZALVANO010F010.ResumeLayout(False)
        CType(nud317ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        pnl352ZALVANO010F010.ResumeLayout(False)
        CType(nud358ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        pnl341ZALVANO010F010.ResumeLayout(False)
        CType(nud347ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        pnl330ZALVANO010F010.ResumeLayout(False)
        CType(nud336ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        pnl369ZALVANO010F010.ResumeLayout(False)
        grp378ZALVANO010F010.ResumeLayout(False)
        pnl371ZALVANO010F010.ResumeLayout(False)
        CType(dgv292ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp266ZALVANO010F010.ResumeLayout(False)
        grp266ZALVANO010F010.PerformLayout()
        tpg381ZALVANO010F010.ResumeLayout(False)
        tpg381ZALVANO010F010.PerformLayout()
        pnl440ZALVANO010F010.ResumeLayout(False)
        pnl442ZALVANO010F010.ResumeLayout(False)
        pnl432ZALVANO010F010.ResumeLayout(False)
        pnl434ZALVANO010F010.ResumeLayout(False)
        pnl427ZALVANO010F010.ResumeLayout(False)
        pnl429ZALVANO010F010.ResumeLayout(False)
        grp445ZALVANO010F010.ResumeLayout(False)
        CType(dgv397ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp382ZALVANO010F010.ResumeLayout(False)
        grp382ZALVANO010F010.PerformLayout()
        tpg448ZALVANO010F010.ResumeLayout(False)
        CType(dgv474ZALVANO010F010, System.ComponentModel.ISupportInitialize).EndInit()
        grp449ZALVANO010F010.ResumeLayout(False)
        grp449ZALVANO010F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
