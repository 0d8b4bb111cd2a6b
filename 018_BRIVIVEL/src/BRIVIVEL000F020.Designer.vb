<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL000F020
    Inherits TELREMEX.frmBase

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
        Me.pnl001BRIVIVEL000F020 = New System.Windows.Forms.Panel()
        Me.lbl002BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.pct003BRIVIVEL000F020 = New System.Windows.Forms.PictureBox()
        Me.btn004BRIVIVEL000F020 = New System.Windows.Forms.Button()
        Me.btn005BRIVIVEL000F020 = New System.Windows.Forms.Button()
        Me.pnl006BRIVIVEL000F020 = New System.Windows.Forms.Panel()
        Me.lbl008BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl022BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl020BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl021BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl009BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl010BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl019BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl011BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl023BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl012BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl026BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl017BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl016BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl015BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl025BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl014BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl024BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl027BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.lbl018BRIVIVEL000F020 = New System.Windows.Forms.Label()
        Me.pnl001BRIVIVEL000F020.SuspendLayout()
        CType(Me.pct003BRIVIVEL000F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl006BRIVIVEL000F020.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001BRIVIVEL000F020
        '
        Me.pnl001BRIVIVEL000F020.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.lbl002BRIVIVEL000F020)
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.pct003BRIVIVEL000F020)
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.btn004BRIVIVEL000F020)
        Me.pnl001BRIVIVEL000F020.Controls.Add(Me.btn005BRIVIVEL000F020)
        Me.pnl001BRIVIVEL000F020.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001BRIVIVEL000F020.Location = New System.Drawing.Point(0, 0)
        Me.pnl001BRIVIVEL000F020.Name = "pnl001BRIVIVEL000F020"
        Me.pnl001BRIVIVEL000F020.Size = New System.Drawing.Size(1077, 55)
        Me.pnl001BRIVIVEL000F020.TabIndex = 0
        '
        'lbl002BRIVIVEL000F020
        '
        Me.lbl002BRIVIVEL000F020.AutoSize = True
        Me.lbl002BRIVIVEL000F020.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002BRIVIVEL000F020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002BRIVIVEL000F020.ForeColor = System.Drawing.Color.White
        Me.lbl002BRIVIVEL000F020.Location = New System.Drawing.Point(11, 8)
        Me.lbl002BRIVIVEL000F020.Name = "lbl002BRIVIVEL000F020"
        Me.lbl002BRIVIVEL000F020.Size = New System.Drawing.Size(145, 35)
        Me.lbl002BRIVIVEL000F020.TabIndex = 0
        Me.lbl002BRIVIVEL000F020.Text = "タイトル"
        '
        'pct003BRIVIVEL000F020
        '
        Me.pct003BRIVIVEL000F020.BackColor = System.Drawing.Color.Black
        Me.pct003BRIVIVEL000F020.Location = New System.Drawing.Point(14, 11)
        Me.pct003BRIVIVEL000F020.Name = "pct003BRIVIVEL000F020"
        Me.pct003BRIVIVEL000F020.Size = New System.Drawing.Size(145, 35)
        Me.pct003BRIVIVEL000F020.TabIndex = 2
        Me.pct003BRIVIVEL000F020.TabStop = False
        '
        'btn004BRIVIVEL000F020
        '
        Me.btn004BRIVIVEL000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn004BRIVIVEL000F020.Location = New System.Drawing.Point(895, 7)
        Me.btn004BRIVIVEL000F020.Name = "btn004BRIVIVEL000F020"
        Me.btn004BRIVIVEL000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn004BRIVIVEL000F020.TabIndex = 1
        Me.btn004BRIVIVEL000F020.TabStop = False
        Me.btn004BRIVIVEL000F020.Text = "確定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn004BRIVIVEL000F020.UseVisualStyleBackColor = True
        '
        'btn005BRIVIVEL000F020
        '
        Me.btn005BRIVIVEL000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn005BRIVIVEL000F020.Location = New System.Drawing.Point(986, 7)
        Me.btn005BRIVIVEL000F020.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn005BRIVIVEL000F020.Name = "btn005BRIVIVEL000F020"
        Me.btn005BRIVIVEL000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn005BRIVIVEL000F020.TabIndex = 2
        Me.btn005BRIVIVEL000F020.TabStop = False
        Me.btn005BRIVIVEL000F020.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn005BRIVIVEL000F020.UseVisualStyleBackColor = True
        '
        'pnl006BRIVIVEL000F020
        '
        Me.pnl006BRIVIVEL000F020.BackColor = System.Drawing.Color.LightGray
        Me.pnl006BRIVIVEL000F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl008BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl022BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl020BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl021BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl009BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl010BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl019BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl011BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl013BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl023BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl012BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl026BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl017BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl016BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl015BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl025BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl014BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl024BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl027BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Controls.Add(Me.lbl018BRIVIVEL000F020)
        Me.pnl006BRIVIVEL000F020.Location = New System.Drawing.Point(3, 57)
        Me.pnl006BRIVIVEL000F020.Name = "pnl006BRIVIVEL000F020"
        Me.pnl006BRIVIVEL000F020.Size = New System.Drawing.Size(1074, 55)
        Me.pnl006BRIVIVEL000F020.TabIndex = 1
        '
        'lbl008BRIVIVEL000F020
        '
        Me.lbl008BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl008BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl008BRIVIVEL000F020.Location = New System.Drawing.Point(4, 4)
        Me.lbl008BRIVIVEL000F020.Name = "lbl008BRIVIVEL000F020"
        Me.lbl008BRIVIVEL000F020.Size = New System.Drawing.Size(106, 22)
        Me.lbl008BRIVIVEL000F020.TabIndex = 1
        Me.lbl008BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl022BRIVIVEL000F020
        '
        Me.lbl022BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl022BRIVIVEL000F020.Location = New System.Drawing.Point(331, 28)
        Me.lbl022BRIVIVEL000F020.Name = "lbl022BRIVIVEL000F020"
        Me.lbl022BRIVIVEL000F020.Size = New System.Drawing.Size(24, 20)
        Me.lbl022BRIVIVEL000F020.TabIndex = 15
        Me.lbl022BRIVIVEL000F020.Text = "生"
        Me.lbl022BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020BRIVIVEL000F020
        '
        Me.lbl020BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl020BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl020BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl020BRIVIVEL000F020.Location = New System.Drawing.Point(182, 30)
        Me.lbl020BRIVIVEL000F020.Name = "lbl020BRIVIVEL000F020"
        Me.lbl020BRIVIVEL000F020.Size = New System.Drawing.Size(42, 19)
        Me.lbl020BRIVIVEL000F020.TabIndex = 13
        Me.lbl020BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021BRIVIVEL000F020
        '
        Me.lbl021BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl021BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl021BRIVIVEL000F020.Location = New System.Drawing.Point(211, 30)
        Me.lbl021BRIVIVEL000F020.Name = "lbl021BRIVIVEL000F020"
        Me.lbl021BRIVIVEL000F020.Size = New System.Drawing.Size(120, 19)
        Me.lbl021BRIVIVEL000F020.TabIndex = 14
        Me.lbl021BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009BRIVIVEL000F020
        '
        Me.lbl009BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl009BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl009BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl009BRIVIVEL000F020.Location = New System.Drawing.Point(182, 4)
        Me.lbl009BRIVIVEL000F020.Name = "lbl009BRIVIVEL000F020"
        Me.lbl009BRIVIVEL000F020.Size = New System.Drawing.Size(35, 20)
        Me.lbl009BRIVIVEL000F020.TabIndex = 2
        Me.lbl009BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010BRIVIVEL000F020
        '
        Me.lbl010BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010BRIVIVEL000F020.Location = New System.Drawing.Point(216, 5)
        Me.lbl010BRIVIVEL000F020.Name = "lbl010BRIVIVEL000F020"
        Me.lbl010BRIVIVEL000F020.Size = New System.Drawing.Size(17, 18)
        Me.lbl010BRIVIVEL000F020.TabIndex = 3
        Me.lbl010BRIVIVEL000F020.Text = "-"
        Me.lbl010BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl019BRIVIVEL000F020
        '
        Me.lbl019BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl019BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl019BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl019BRIVIVEL000F020.Location = New System.Drawing.Point(5, 29)
        Me.lbl019BRIVIVEL000F020.Name = "lbl019BRIVIVEL000F020"
        Me.lbl019BRIVIVEL000F020.Size = New System.Drawing.Size(177, 20)
        Me.lbl019BRIVIVEL000F020.TabIndex = 12
        Me.lbl019BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011BRIVIVEL000F020
        '
        Me.lbl011BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl011BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl011BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl011BRIVIVEL000F020.Location = New System.Drawing.Point(232, 4)
        Me.lbl011BRIVIVEL000F020.Name = "lbl011BRIVIVEL000F020"
        Me.lbl011BRIVIVEL000F020.Size = New System.Drawing.Size(35, 20)
        Me.lbl011BRIVIVEL000F020.TabIndex = 4
        Me.lbl011BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl013BRIVIVEL000F020
        '
        Me.lbl013BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl013BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl013BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl013BRIVIVEL000F020.Location = New System.Drawing.Point(349, 5)
        Me.lbl013BRIVIVEL000F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl013BRIVIVEL000F020.Name = "lbl013BRIVIVEL000F020"
        Me.lbl013BRIVIVEL000F020.Size = New System.Drawing.Size(98, 20)
        Me.lbl013BRIVIVEL000F020.TabIndex = 6
        Me.lbl013BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023BRIVIVEL000F020
        '
        Me.lbl023BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl023BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl023BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl023BRIVIVEL000F020.Location = New System.Drawing.Point(452, 29)
        Me.lbl023BRIVIVEL000F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl023BRIVIVEL000F020.Name = "lbl023BRIVIVEL000F020"
        Me.lbl023BRIVIVEL000F020.Size = New System.Drawing.Size(144, 20)
        Me.lbl023BRIVIVEL000F020.TabIndex = 16
        Me.lbl023BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012BRIVIVEL000F020
        '
        Me.lbl012BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.lbl012BRIVIVEL000F020.Location = New System.Drawing.Point(277, 4)
        Me.lbl012BRIVIVEL000F020.Name = "lbl012BRIVIVEL000F020"
        Me.lbl012BRIVIVEL000F020.Size = New System.Drawing.Size(77, 20)
        Me.lbl012BRIVIVEL000F020.TabIndex = 5
        Me.lbl012BRIVIVEL000F020.Text = "病歴番号"
        Me.lbl012BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl026BRIVIVEL000F020
        '
        Me.lbl026BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl026BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl026BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl026BRIVIVEL000F020.Location = New System.Drawing.Point(773, 29)
        Me.lbl026BRIVIVEL000F020.Name = "lbl026BRIVIVEL000F020"
        Me.lbl026BRIVIVEL000F020.Size = New System.Drawing.Size(144, 20)
        Me.lbl026BRIVIVEL000F020.TabIndex = 19
        Me.lbl026BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017BRIVIVEL000F020
        '
        Me.lbl017BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl017BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl017BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl017BRIVIVEL000F020.Location = New System.Drawing.Point(773, 4)
        Me.lbl017BRIVIVEL000F020.Name = "lbl017BRIVIVEL000F020"
        Me.lbl017BRIVIVEL000F020.Size = New System.Drawing.Size(144, 20)
        Me.lbl017BRIVIVEL000F020.TabIndex = 10
        Me.lbl017BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016BRIVIVEL000F020
        '
        Me.lbl016BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl016BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl016BRIVIVEL000F020.Location = New System.Drawing.Point(669, 4)
        Me.lbl016BRIVIVEL000F020.Name = "lbl016BRIVIVEL000F020"
        Me.lbl016BRIVIVEL000F020.Size = New System.Drawing.Size(98, 20)
        Me.lbl016BRIVIVEL000F020.TabIndex = 9
        Me.lbl016BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl015BRIVIVEL000F020
        '
        Me.lbl015BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.lbl015BRIVIVEL000F020.Location = New System.Drawing.Point(602, 4)
        Me.lbl015BRIVIVEL000F020.Name = "lbl015BRIVIVEL000F020"
        Me.lbl015BRIVIVEL000F020.Size = New System.Drawing.Size(61, 20)
        Me.lbl015BRIVIVEL000F020.TabIndex = 8
        Me.lbl015BRIVIVEL000F020.Text = "開始日"
        Me.lbl015BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl025BRIVIVEL000F020
        '
        Me.lbl025BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl025BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl025BRIVIVEL000F020.Location = New System.Drawing.Point(669, 29)
        Me.lbl025BRIVIVEL000F020.Name = "lbl025BRIVIVEL000F020"
        Me.lbl025BRIVIVEL000F020.Size = New System.Drawing.Size(98, 20)
        Me.lbl025BRIVIVEL000F020.TabIndex = 18
        Me.lbl025BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014BRIVIVEL000F020
        '
        Me.lbl014BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl014BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl014BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl014BRIVIVEL000F020.Location = New System.Drawing.Point(452, 4)
        Me.lbl014BRIVIVEL000F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl014BRIVIVEL000F020.Name = "lbl014BRIVIVEL000F020"
        Me.lbl014BRIVIVEL000F020.Size = New System.Drawing.Size(144, 20)
        Me.lbl014BRIVIVEL000F020.TabIndex = 7
        Me.lbl014BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl024BRIVIVEL000F020
        '
        Me.lbl024BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.lbl024BRIVIVEL000F020.Location = New System.Drawing.Point(601, 29)
        Me.lbl024BRIVIVEL000F020.Name = "lbl024BRIVIVEL000F020"
        Me.lbl024BRIVIVEL000F020.Size = New System.Drawing.Size(61, 20)
        Me.lbl024BRIVIVEL000F020.TabIndex = 17
        Me.lbl024BRIVIVEL000F020.Text = "終了日"
        Me.lbl024BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl027BRIVIVEL000F020
        '
        Me.lbl027BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl027BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl027BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl027BRIVIVEL000F020.Location = New System.Drawing.Point(923, 29)
        Me.lbl027BRIVIVEL000F020.Name = "lbl027BRIVIVEL000F020"
        Me.lbl027BRIVIVEL000F020.Size = New System.Drawing.Size(144, 20)
        Me.lbl027BRIVIVEL000F020.TabIndex = 20
        Me.lbl027BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl018BRIVIVEL000F020
        '
        Me.lbl018BRIVIVEL000F020.AutoEllipsis = True
        Me.lbl018BRIVIVEL000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl018BRIVIVEL000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl018BRIVIVEL000F020.Location = New System.Drawing.Point(923, 4)
        Me.lbl018BRIVIVEL000F020.Name = "lbl018BRIVIVEL000F020"
        Me.lbl018BRIVIVEL000F020.Size = New System.Drawing.Size(144, 20)
        Me.lbl018BRIVIVEL000F020.TabIndex = 11
        Me.lbl018BRIVIVEL000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BRIVIVEL000F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1077, 692)
        Me.Controls.Add(Me.pnl006BRIVIVEL000F020)
        Me.Controls.Add(Me.pnl001BRIVIVEL000F020)
        Me.Name = "BRIVIVEL000F020"
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F020, 0)
        Me.Controls.SetChildIndex(Me.pnl006BRIVIVEL000F020, 0)
        Me.pnl001BRIVIVEL000F020.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F020.PerformLayout()
        CType(Me.pct003BRIVIVEL000F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl006BRIVIVEL000F020.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pct003BRIVIVEL000F020 As System.Windows.Forms.PictureBox
    Public WithEvents btn005BRIVIVEL000F020 As System.Windows.Forms.Button
    Public WithEvents btn004BRIVIVEL000F020 As System.Windows.Forms.Button
    Public WithEvents lbl002BRIVIVEL000F020 As System.Windows.Forms.Label
    Public WithEvents pnl001BRIVIVEL000F020 As System.Windows.Forms.Panel
    Friend WithEvents pnl006BRIVIVEL000F020 As System.Windows.Forms.Panel
    Friend WithEvents lbl008BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl022BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl020BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl021BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl009BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl010BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl019BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl011BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl023BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl012BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl026BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl017BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl016BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl015BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl025BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl014BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl024BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl027BRIVIVEL000F020 As System.Windows.Forms.Label
    Friend WithEvents lbl018BRIVIVEL000F020 As System.Windows.Forms.Label

End Class
