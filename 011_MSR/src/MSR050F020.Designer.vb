<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR050F020
    Inherits MSR.MSR000F030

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
        Me.chk001MSR050F020 = New System.Windows.Forms.CheckBox()
        Me.pnl001MSR000F030.SuspendLayout()
        CType(Me.pct003MSR000F030, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp009MSR000F030.SuspendLayout()
        Me.grp028MSR000F030.SuspendLayout()
        Me.grp005MSR000F030.SuspendLayout()
        Me.grp046MSR000F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp009MSR000F030
        '
        Me.grp009MSR000F030.Controls.Add(Me.chk001MSR050F020)
        Me.grp009MSR000F030.Size = New System.Drawing.Size(780, 260)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo021MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo022MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo023MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo024MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo025MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo020MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.chk001MSR050F020, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.lbl010MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.btn027MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.btn026MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.lbl011MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.cmb012MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.btn013MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo014MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo015MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo016MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo017MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo018MSR000F030, 0)
        Me.grp009MSR000F030.Controls.SetChildIndex(Me.rdo019MSR000F030, 0)
        '
        'btn026MSR000F030
        '
        Me.btn026MSR000F030.Location = New System.Drawing.Point(591, 214)
        '
        'btn027MSR000F030
        '
        Me.btn027MSR000F030.Location = New System.Drawing.Point(683, 214)
        '
        'grp028MSR000F030
        '
        Me.grp028MSR000F030.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp028MSR000F030.Location = New System.Drawing.Point(2, 309)
        Me.grp028MSR000F030.Size = New System.Drawing.Size(780, 235)
        '
        'grp046MSR000F030
        '
        Me.grp046MSR000F030.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grp046MSR000F030.Location = New System.Drawing.Point(2, 541)
        '
        'btn044MSR000F030
        '
        Me.btn044MSR000F030.Location = New System.Drawing.Point(143, 188)
        Me.btn044MSR000F030.Visible = True
        '
        'btn043MSR000F030
        '
        Me.btn043MSR000F030.Location = New System.Drawing.Point(56, 188)
        Me.btn043MSR000F030.Visible = True
        '
        'btn042MSR000F030
        '
        Me.btn042MSR000F030.Location = New System.Drawing.Point(729, 163)
        Me.btn042MSR000F030.Visible = True
        '
        'txt039MSR000F030
        '
        Me.txt039MSR000F030.Location = New System.Drawing.Point(180, 139)
        Me.txt039MSR000F030.Visible = True
        '
        'lbl040MSR000F030
        '
        Me.lbl040MSR000F030.Location = New System.Drawing.Point(53, 168)
        Me.lbl040MSR000F030.Visible = True
        '
        'lbl038MSR000F030
        '
        Me.lbl038MSR000F030.Location = New System.Drawing.Point(53, 142)
        Me.lbl038MSR000F030.Visible = True
        '
        'btn045MSR000F030
        '
        Me.btn045MSR000F030.Location = New System.Drawing.Point(685, 188)
        Me.btn045MSR000F030.Size = New System.Drawing.Size(86, 40)
        Me.btn045MSR000F030.Visible = True
        '
        'rdo018MSR000F030
        '
        Me.rdo018MSR000F030.Size = New System.Drawing.Size(241, 19)
        Me.rdo018MSR000F030.TabIndex = 7
        Me.rdo018MSR000F030.Text = "科歴情報一覧表(詳細･病棟別)"
        Me.rdo018MSR000F030.Visible = True
        '
        'rdo017MSR000F030
        '
        Me.rdo017MSR000F030.Size = New System.Drawing.Size(257, 19)
        Me.rdo017MSR000F030.TabIndex = 6
        Me.rdo017MSR000F030.Text = "科歴情報一覧表(詳細･診療科別)"
        Me.rdo017MSR000F030.Visible = True
        '
        'rdo016MSR000F030
        '
        Me.rdo016MSR000F030.Size = New System.Drawing.Size(265, 19)
        Me.rdo016MSR000F030.TabIndex = 5
        Me.rdo016MSR000F030.Text = "科歴情報一覧表(詳細･病名･手術)"
        Me.rdo016MSR000F030.Visible = True
        '
        'rdo015MSR000F030
        '
        Me.rdo015MSR000F030.Size = New System.Drawing.Size(185, 19)
        Me.rdo015MSR000F030.Text = "科歴情報一覧表(詳細)"
        Me.rdo015MSR000F030.Visible = True
        '
        'rdo014MSR000F030
        '
        Me.rdo014MSR000F030.Size = New System.Drawing.Size(137, 19)
        Me.rdo014MSR000F030.Text = "科歴情報一覧表"
        '
        'rdo025MSR000F030
        '
        Me.rdo025MSR000F030.Size = New System.Drawing.Size(145, 19)
        Me.rdo025MSR000F030.TabIndex = 14
        Me.rdo025MSR000F030.Text = "科歴情報(EXCEL)"
        Me.rdo025MSR000F030.Visible = True
        '
        'rdo024MSR000F030
        '
        Me.rdo024MSR000F030.Size = New System.Drawing.Size(153, 19)
        Me.rdo024MSR000F030.TabIndex = 13
        Me.rdo024MSR000F030.Text = "科歴情報(すべて)"
        Me.rdo024MSR000F030.Visible = True
        '
        'rdo023MSR000F030
        '
        Me.rdo023MSR000F030.Size = New System.Drawing.Size(233, 19)
        Me.rdo023MSR000F030.TabIndex = 12
        Me.rdo023MSR000F030.Text = "科歴情報一覧表(前回と今回)"
        Me.rdo023MSR000F030.Visible = True
        '
        'rdo022MSR000F030
        '
        Me.rdo022MSR000F030.Size = New System.Drawing.Size(305, 19)
        Me.rdo022MSR000F030.TabIndex = 11
        Me.rdo022MSR000F030.Text = "科歴情報一覧表(詳細･病名･手術･死亡)"
        Me.rdo022MSR000F030.Visible = True
        '
        'rdo021MSR000F030
        '
        Me.rdo021MSR000F030.Size = New System.Drawing.Size(265, 19)
        Me.rdo021MSR000F030.TabIndex = 10
        Me.rdo021MSR000F030.Text = "科歴情報一覧表(詳細･病名･死亡)"
        Me.rdo021MSR000F030.Visible = True
        '
        'rdo020MSR000F030
        '
        Me.rdo020MSR000F030.Size = New System.Drawing.Size(225, 19)
        Me.rdo020MSR000F030.TabIndex = 9
        Me.rdo020MSR000F030.Text = "科歴情報一覧表(詳細･死亡)"
        Me.rdo020MSR000F030.Visible = True
        '
        'rdo019MSR000F030
        '
        Me.rdo019MSR000F030.Size = New System.Drawing.Size(241, 19)
        Me.rdo019MSR000F030.TabIndex = 8
        Me.rdo019MSR000F030.Text = "科歴情報一覧表(詳細･医師別)"
        Me.rdo019MSR000F030.Visible = True
        '
        'txt041MSR000F030
        '
        Me.txt041MSR000F030.Location = New System.Drawing.Point(180, 164)
        Me.txt041MSR000F030.Visible = True
        '
        'chk001MSR050F020
        '
        Me.chk001MSR050F020.AutoSize = True
        Me.chk001MSR050F020.Location = New System.Drawing.Point(291, 99)
        Me.chk001MSR050F020.Name = "chk001MSR050F020"
        Me.chk001MSR050F020.Size = New System.Drawing.Size(90, 19)
        Me.chk001MSR050F020.TabIndex = 4
        Me.chk001MSR050F020.TabStop = False
        Me.chk001MSR050F020.Text = "患者単位"
        Me.chk001MSR050F020.UseVisualStyleBackColor = True
        '
        'MSR050F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(786, 703)
        Me.Name = "MSR050F020"
        Me.pnl001MSR000F030.ResumeLayout(False)
        Me.pnl001MSR000F030.PerformLayout()
        CType(Me.pct003MSR000F030, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp009MSR000F030.ResumeLayout(False)
        Me.grp009MSR000F030.PerformLayout()
        Me.grp028MSR000F030.ResumeLayout(False)
        Me.grp028MSR000F030.PerformLayout()
        Me.grp005MSR000F030.ResumeLayout(False)
        Me.grp005MSR000F030.PerformLayout()
        Me.grp046MSR000F030.ResumeLayout(False)
        Me.grp046MSR000F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk001MSR050F020 As System.Windows.Forms.CheckBox
End Class
