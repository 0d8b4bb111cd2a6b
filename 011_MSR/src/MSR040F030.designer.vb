<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR040F030
    Inherits MSR.MSR000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chk001MSR040F030 = New TELREMEX.BT_CheckBox()
        Me.cmb002MSR040F030 = New TELREMEX.BT_MultiComboBox()
        Me.chk003MSR040F030 = New TELREMEX.BT_CheckBox()
        Me.chk004MSR040F030 = New TELREMEX.BT_CheckBox()
        Me.chk006MSR040F030 = New TELREMEX.BT_CheckBox()
        Me.lbl005MSR040F030 = New System.Windows.Forms.Label()
        Me.lbl007MSR040F030 = New System.Windows.Forms.Label()
        Me.pnl001MSR000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl002MSR000F010
        '
        Me.lbl002MSR000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MSR000F010.Text = "検 索 結 果 更 新"
        '
        'chk001MSR040F030
        '
        Me.chk001MSR040F030.AutoSize = True
        Me.chk001MSR040F030.LinkControls = New String() {"cmb002MSR040F030"}
        Me.chk001MSR040F030.Location = New System.Drawing.Point(192, 85)
        Me.chk001MSR040F030.Name = "chk001MSR040F030"
        Me.chk001MSR040F030.Size = New System.Drawing.Size(106, 19)
        Me.chk001MSR040F030.TabIndex = 1
        Me.chk001MSR040F030.Text = "統計対象外"
        Me.chk001MSR040F030.UseVisualStyleBackColor = True
        '
        'cmb002MSR040F030
        '
        Me.cmb002MSR040F030.ColWidths = New String() {"0", "6"}
        Me.cmb002MSR040F030.DisplayMember = "CHK_NM"
        Me.cmb002MSR040F030.DisplayMemberEx = "CHK_NM"
        Me.cmb002MSR040F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002MSR040F030.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb002MSR040F030.DropDownWidth = 55
        Me.cmb002MSR040F030.FirstValue = Nothing
        Me.cmb002MSR040F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MSR040F030.FormattingEnabled = True
        Me.cmb002MSR040F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002MSR040F030.LinkControl = Nothing
        Me.cmb002MSR040F030.Location = New System.Drawing.Point(314, 83)
        Me.cmb002MSR040F030.Name = "cmb002MSR040F030"
        Me.cmb002MSR040F030.Size = New System.Drawing.Size(75, 23)
        Me.cmb002MSR040F030.TabIndex = 2
        Me.cmb002MSR040F030.ValueMember = "CHK_CD"
        '
        'chk003MSR040F030
        '
        Me.chk003MSR040F030.AutoSize = True
        Me.chk003MSR040F030.LinkControls = New String(-1) {}
        Me.chk003MSR040F030.Location = New System.Drawing.Point(192, 125)
        Me.chk003MSR040F030.Name = "chk003MSR040F030"
        Me.chk003MSR040F030.Size = New System.Drawing.Size(154, 19)
        Me.chk003MSR040F030.TabIndex = 3
        Me.chk003MSR040F030.Text = "在院日数の再計算"
        Me.chk003MSR040F030.UseVisualStyleBackColor = True
        '
        'chk004MSR040F030
        '
        Me.chk004MSR040F030.AutoSize = True
        Me.chk004MSR040F030.LinkControls = New String(-1) {}
        Me.chk004MSR040F030.Location = New System.Drawing.Point(192, 165)
        Me.chk004MSR040F030.Name = "chk004MSR040F030"
        Me.chk004MSR040F030.Size = New System.Drawing.Size(170, 19)
        Me.chk004MSR040F030.TabIndex = 4
        Me.chk004MSR040F030.Text = "再入院の再チェック"
        Me.chk004MSR040F030.UseVisualStyleBackColor = True
        '
        'chk006MSR040F030
        '
        Me.chk006MSR040F030.AutoSize = True
        Me.chk006MSR040F030.LinkControls = New String(-1) {}
        Me.chk006MSR040F030.Location = New System.Drawing.Point(192, 205)
        Me.chk006MSR040F030.Name = "chk006MSR040F030"
        Me.chk006MSR040F030.Size = New System.Drawing.Size(266, 19)
        Me.chk006MSR040F030.TabIndex = 5
        Me.chk006MSR040F030.Text = "同一疾病自院再入院の再チェック"
        Me.chk006MSR040F030.UseVisualStyleBackColor = True
        '
        'lbl005MSR040F030
        '
        Me.lbl005MSR040F030.AutoSize = True
        Me.lbl005MSR040F030.Location = New System.Drawing.Point(368, 167)
        Me.lbl005MSR040F030.Name = "lbl005MSR040F030"
        Me.lbl005MSR040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl005MSR040F030.TabIndex = 0
        Me.lbl005MSR040F030.Text = "（設定）"
        '
        'lbl007MSR040F030
        '
        Me.lbl007MSR040F030.AutoSize = True
        Me.lbl007MSR040F030.Location = New System.Drawing.Point(464, 207)
        Me.lbl007MSR040F030.Name = "lbl007MSR040F030"
        Me.lbl007MSR040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl007MSR040F030.TabIndex = 0
        Me.lbl007MSR040F030.Text = "（設定）"
        '
        'MSR040F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(794, 283)
        Me.Controls.Add(Me.lbl007MSR040F030)
        Me.Controls.Add(Me.lbl005MSR040F030)
        Me.Controls.Add(Me.chk006MSR040F030)
        Me.Controls.Add(Me.chk004MSR040F030)
        Me.Controls.Add(Me.chk003MSR040F030)
        Me.Controls.Add(Me.chk001MSR040F030)
        Me.Controls.Add(Me.cmb002MSR040F030)
        Me.Name = "MSR040F030"
        Me.Text = "検索結果更新"
        Me.Title = "検 索 結 果 更 新"
        Me.Controls.SetChildIndex(Me.cmb002MSR040F030, 0)
        Me.Controls.SetChildIndex(Me.chk001MSR040F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MSR000F010, 0)
        Me.Controls.SetChildIndex(Me.chk003MSR040F030, 0)
        Me.Controls.SetChildIndex(Me.chk004MSR040F030, 0)
        Me.Controls.SetChildIndex(Me.chk006MSR040F030, 0)
        Me.Controls.SetChildIndex(Me.lbl005MSR040F030, 0)
        Me.Controls.SetChildIndex(Me.lbl007MSR040F030, 0)
        Me.pnl001MSR000F010.ResumeLayout(False)
        Me.pnl001MSR000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk001MSR040F030 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb002MSR040F030 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk003MSR040F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk004MSR040F030 As TELREMEX.BT_CheckBox
    Friend WithEvents chk006MSR040F030 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl005MSR040F030 As System.Windows.Forms.Label
    Friend WithEvents lbl007MSR040F030 As System.Windows.Forms.Label
End Class
