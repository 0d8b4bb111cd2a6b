<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIVIVEL140F020
    Inherits BRIVIVEL.BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn001BRIVIVEL140F020 = New System.Windows.Forms.Button()
        Me.btn002BRIVIVEL140F020 = New System.Windows.Forms.Button()
        Me.lbl003BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl004BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl005BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl006BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl007BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl008BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl009BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl010BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl011BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl012BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl014BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl015BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl016BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl017BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl018BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl019BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl020BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl021BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl022BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl023BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl024BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl025BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl026BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl027BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl028BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl029BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl030BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl031BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl032BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl033BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl034BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl035BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl036BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl037BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl038BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl039BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl040BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl041BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl042BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl043BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl044BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl045BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl046BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl047BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.lbl048BRIVIVEL140F020 = New System.Windows.Forms.Label()
        Me.chk049BRIVIVEL140F020 = New TELREMEX.BT_CheckBox()
        Me.chk050BRIVIVEL140F020 = New TELREMEX.BT_CheckBox()
        Me.chk051BRIVIVEL140F020 = New TELREMEX.BT_CheckBox()
        Me.chk052BRIVIVEL140F020 = New TELREMEX.BT_CheckBox()
        Me.chk053BRIVIVEL140F020 = New TELREMEX.BT_CheckBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(715, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(1607, 7)
        Me.btn004BRIVIVEL000F010.Visible = False
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002BRIVIVEL000F010.Text = "手 術 名 マ ス タ 参 照"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn002BRIVIVEL140F020)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn001BRIVIVEL140F020)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(807, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn001BRIVIVEL140F020, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn002BRIVIVEL140F020, 0)
        '
        'btn001BRIVIVEL140F020
        '
        Me.btn001BRIVIVEL140F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL140F020.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn001BRIVIVEL140F020.Location = New System.Drawing.Point(661, 15)
        Me.btn001BRIVIVEL140F020.Name = "btn001BRIVIVEL140F020"
        Me.btn001BRIVIVEL140F020.Size = New System.Drawing.Size(24, 24)
        Me.btn001BRIVIVEL140F020.TabIndex = 0
        Me.btn001BRIVIVEL140F020.TabStop = False
        Me.btn001BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'btn002BRIVIVEL140F020
        '
        Me.btn002BRIVIVEL140F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn002BRIVIVEL140F020.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn002BRIVIVEL140F020.Location = New System.Drawing.Point(685, 15)
        Me.btn002BRIVIVEL140F020.Name = "btn002BRIVIVEL140F020"
        Me.btn002BRIVIVEL140F020.Size = New System.Drawing.Size(24, 24)
        Me.btn002BRIVIVEL140F020.TabIndex = 0
        Me.btn002BRIVIVEL140F020.TabStop = False
        Me.btn002BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'lbl003BRIVIVEL140F020
        '
        Me.lbl003BRIVIVEL140F020.Location = New System.Drawing.Point(7, 67)
        Me.lbl003BRIVIVEL140F020.Name = "lbl003BRIVIVEL140F020"
        Me.lbl003BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl003BRIVIVEL140F020.TabIndex = 0
        Me.lbl003BRIVIVEL140F020.Text = "  管理番号"
        '
        'lbl004BRIVIVEL140F020
        '
        Me.lbl004BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl004BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004BRIVIVEL140F020.Location = New System.Drawing.Point(111, 64)
        Me.lbl004BRIVIVEL140F020.Name = "lbl004BRIVIVEL140F020"
        Me.lbl004BRIVIVEL140F020.Size = New System.Drawing.Size(19, 21)
        Me.lbl004BRIVIVEL140F020.TabIndex = 0
        Me.lbl004BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005BRIVIVEL140F020
        '
        Me.lbl005BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl005BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005BRIVIVEL140F020.Location = New System.Drawing.Point(133, 64)
        Me.lbl005BRIVIVEL140F020.Name = "lbl005BRIVIVEL140F020"
        Me.lbl005BRIVIVEL140F020.Size = New System.Drawing.Size(66, 21)
        Me.lbl005BRIVIVEL140F020.TabIndex = 0
        Me.lbl005BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006BRIVIVEL140F020
        '
        Me.lbl006BRIVIVEL140F020.Location = New System.Drawing.Point(7, 92)
        Me.lbl006BRIVIVEL140F020.Name = "lbl006BRIVIVEL140F020"
        Me.lbl006BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl006BRIVIVEL140F020.TabIndex = 0
        Me.lbl006BRIVIVEL140F020.Text = "ＩＣＤ９ＣＭ"
        '
        'lbl007BRIVIVEL140F020
        '
        Me.lbl007BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl007BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL140F020.Location = New System.Drawing.Point(111, 89)
        Me.lbl007BRIVIVEL140F020.Name = "lbl007BRIVIVEL140F020"
        Me.lbl007BRIVIVEL140F020.Size = New System.Drawing.Size(53, 21)
        Me.lbl007BRIVIVEL140F020.TabIndex = 0
        Me.lbl007BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl008BRIVIVEL140F020
        '
        Me.lbl008BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl008BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008BRIVIVEL140F020.Location = New System.Drawing.Point(167, 89)
        Me.lbl008BRIVIVEL140F020.Name = "lbl008BRIVIVEL140F020"
        Me.lbl008BRIVIVEL140F020.Size = New System.Drawing.Size(53, 21)
        Me.lbl008BRIVIVEL140F020.TabIndex = 0
        Me.lbl008BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl009BRIVIVEL140F020
        '
        Me.lbl009BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl009BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009BRIVIVEL140F020.Location = New System.Drawing.Point(223, 89)
        Me.lbl009BRIVIVEL140F020.Name = "lbl009BRIVIVEL140F020"
        Me.lbl009BRIVIVEL140F020.Size = New System.Drawing.Size(53, 21)
        Me.lbl009BRIVIVEL140F020.TabIndex = 0
        Me.lbl009BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010BRIVIVEL140F020
        '
        Me.lbl010BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl010BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010BRIVIVEL140F020.Location = New System.Drawing.Point(279, 89)
        Me.lbl010BRIVIVEL140F020.Name = "lbl010BRIVIVEL140F020"
        Me.lbl010BRIVIVEL140F020.Size = New System.Drawing.Size(53, 21)
        Me.lbl010BRIVIVEL140F020.TabIndex = 0
        Me.lbl010BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011BRIVIVEL140F020
        '
        Me.lbl011BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl011BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011BRIVIVEL140F020.Location = New System.Drawing.Point(335, 89)
        Me.lbl011BRIVIVEL140F020.Name = "lbl011BRIVIVEL140F020"
        Me.lbl011BRIVIVEL140F020.Size = New System.Drawing.Size(53, 21)
        Me.lbl011BRIVIVEL140F020.TabIndex = 0
        Me.lbl011BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012BRIVIVEL140F020
        '
        Me.lbl012BRIVIVEL140F020.Location = New System.Drawing.Point(7, 117)
        Me.lbl012BRIVIVEL140F020.Name = "lbl012BRIVIVEL140F020"
        Me.lbl012BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl012BRIVIVEL140F020.TabIndex = 0
        Me.lbl012BRIVIVEL140F020.Text = "   手術名"
        '
        'lbl013BRIVIVEL140F020
        '
        Me.lbl013BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl013BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013BRIVIVEL140F020.Location = New System.Drawing.Point(111, 114)
        Me.lbl013BRIVIVEL140F020.Name = "lbl013BRIVIVEL140F020"
        Me.lbl013BRIVIVEL140F020.Size = New System.Drawing.Size(683, 46)
        Me.lbl013BRIVIVEL140F020.TabIndex = 0
        '
        'lbl014BRIVIVEL140F020
        '
        Me.lbl014BRIVIVEL140F020.Location = New System.Drawing.Point(7, 167)
        Me.lbl014BRIVIVEL140F020.Name = "lbl014BRIVIVEL140F020"
        Me.lbl014BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl014BRIVIVEL140F020.TabIndex = 0
        Me.lbl014BRIVIVEL140F020.Text = " 手術名カナ"
        '
        'lbl015BRIVIVEL140F020
        '
        Me.lbl015BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl015BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015BRIVIVEL140F020.Location = New System.Drawing.Point(111, 164)
        Me.lbl015BRIVIVEL140F020.Name = "lbl015BRIVIVEL140F020"
        Me.lbl015BRIVIVEL140F020.Size = New System.Drawing.Size(683, 46)
        Me.lbl015BRIVIVEL140F020.TabIndex = 0
        '
        'lbl016BRIVIVEL140F020
        '
        Me.lbl016BRIVIVEL140F020.Location = New System.Drawing.Point(7, 217)
        Me.lbl016BRIVIVEL140F020.Name = "lbl016BRIVIVEL140F020"
        Me.lbl016BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl016BRIVIVEL140F020.TabIndex = 0
        Me.lbl016BRIVIVEL140F020.Text = "  学会英名"
        '
        'lbl017BRIVIVEL140F020
        '
        Me.lbl017BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl017BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017BRIVIVEL140F020.Location = New System.Drawing.Point(111, 214)
        Me.lbl017BRIVIVEL140F020.Name = "lbl017BRIVIVEL140F020"
        Me.lbl017BRIVIVEL140F020.Size = New System.Drawing.Size(683, 46)
        Me.lbl017BRIVIVEL140F020.TabIndex = 0
        '
        'lbl018BRIVIVEL140F020
        '
        Me.lbl018BRIVIVEL140F020.Location = New System.Drawing.Point(7, 267)
        Me.lbl018BRIVIVEL140F020.Name = "lbl018BRIVIVEL140F020"
        Me.lbl018BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl018BRIVIVEL140F020.TabIndex = 0
        Me.lbl018BRIVIVEL140F020.Text = "  対応状況"
        '
        'lbl019BRIVIVEL140F020
        '
        Me.lbl019BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl019BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019BRIVIVEL140F020.Location = New System.Drawing.Point(111, 264)
        Me.lbl019BRIVIVEL140F020.Name = "lbl019BRIVIVEL140F020"
        Me.lbl019BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl019BRIVIVEL140F020.TabIndex = 0
        Me.lbl019BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020BRIVIVEL140F020
        '
        Me.lbl020BRIVIVEL140F020.Location = New System.Drawing.Point(7, 292)
        Me.lbl020BRIVIVEL140F020.Name = "lbl020BRIVIVEL140F020"
        Me.lbl020BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl020BRIVIVEL140F020.TabIndex = 0
        Me.lbl020BRIVIVEL140F020.Text = "   大分類"
        '
        'lbl021BRIVIVEL140F020
        '
        Me.lbl021BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl021BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021BRIVIVEL140F020.Location = New System.Drawing.Point(111, 289)
        Me.lbl021BRIVIVEL140F020.Name = "lbl021BRIVIVEL140F020"
        Me.lbl021BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl021BRIVIVEL140F020.TabIndex = 0
        Me.lbl021BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022BRIVIVEL140F020
        '
        Me.lbl022BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl022BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022BRIVIVEL140F020.Location = New System.Drawing.Point(164, 289)
        Me.lbl022BRIVIVEL140F020.Name = "lbl022BRIVIVEL140F020"
        Me.lbl022BRIVIVEL140F020.Size = New System.Drawing.Size(630, 21)
        Me.lbl022BRIVIVEL140F020.TabIndex = 0
        Me.lbl022BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023BRIVIVEL140F020
        '
        Me.lbl023BRIVIVEL140F020.Location = New System.Drawing.Point(7, 317)
        Me.lbl023BRIVIVEL140F020.Name = "lbl023BRIVIVEL140F020"
        Me.lbl023BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl023BRIVIVEL140F020.TabIndex = 0
        Me.lbl023BRIVIVEL140F020.Text = "   中分類"
        '
        'lbl024BRIVIVEL140F020
        '
        Me.lbl024BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl024BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024BRIVIVEL140F020.Location = New System.Drawing.Point(111, 314)
        Me.lbl024BRIVIVEL140F020.Name = "lbl024BRIVIVEL140F020"
        Me.lbl024BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl024BRIVIVEL140F020.TabIndex = 0
        Me.lbl024BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025BRIVIVEL140F020
        '
        Me.lbl025BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl025BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025BRIVIVEL140F020.Location = New System.Drawing.Point(164, 314)
        Me.lbl025BRIVIVEL140F020.Name = "lbl025BRIVIVEL140F020"
        Me.lbl025BRIVIVEL140F020.Size = New System.Drawing.Size(630, 21)
        Me.lbl025BRIVIVEL140F020.TabIndex = 0
        Me.lbl025BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026BRIVIVEL140F020
        '
        Me.lbl026BRIVIVEL140F020.Location = New System.Drawing.Point(7, 342)
        Me.lbl026BRIVIVEL140F020.Name = "lbl026BRIVIVEL140F020"
        Me.lbl026BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl026BRIVIVEL140F020.TabIndex = 0
        Me.lbl026BRIVIVEL140F020.Text = "  3桁分類"
        '
        'lbl027BRIVIVEL140F020
        '
        Me.lbl027BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl027BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027BRIVIVEL140F020.Location = New System.Drawing.Point(111, 339)
        Me.lbl027BRIVIVEL140F020.Name = "lbl027BRIVIVEL140F020"
        Me.lbl027BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl027BRIVIVEL140F020.TabIndex = 0
        Me.lbl027BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028BRIVIVEL140F020
        '
        Me.lbl028BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl028BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028BRIVIVEL140F020.Location = New System.Drawing.Point(164, 339)
        Me.lbl028BRIVIVEL140F020.Name = "lbl028BRIVIVEL140F020"
        Me.lbl028BRIVIVEL140F020.Size = New System.Drawing.Size(630, 21)
        Me.lbl028BRIVIVEL140F020.TabIndex = 0
        Me.lbl028BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl029BRIVIVEL140F020
        '
        Me.lbl029BRIVIVEL140F020.Location = New System.Drawing.Point(7, 367)
        Me.lbl029BRIVIVEL140F020.Name = "lbl029BRIVIVEL140F020"
        Me.lbl029BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl029BRIVIVEL140F020.TabIndex = 0
        Me.lbl029BRIVIVEL140F020.Text = "   細分類"
        '
        'lbl030BRIVIVEL140F020
        '
        Me.lbl030BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl030BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030BRIVIVEL140F020.Location = New System.Drawing.Point(111, 364)
        Me.lbl030BRIVIVEL140F020.Name = "lbl030BRIVIVEL140F020"
        Me.lbl030BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl030BRIVIVEL140F020.TabIndex = 0
        Me.lbl030BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031BRIVIVEL140F020
        '
        Me.lbl031BRIVIVEL140F020.Location = New System.Drawing.Point(7, 392)
        Me.lbl031BRIVIVEL140F020.Name = "lbl031BRIVIVEL140F020"
        Me.lbl031BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl031BRIVIVEL140F020.TabIndex = 0
        Me.lbl031BRIVIVEL140F020.Text = "    出典"
        '
        'lbl032BRIVIVEL140F020
        '
        Me.lbl032BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl032BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032BRIVIVEL140F020.Location = New System.Drawing.Point(111, 389)
        Me.lbl032BRIVIVEL140F020.Name = "lbl032BRIVIVEL140F020"
        Me.lbl032BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl032BRIVIVEL140F020.TabIndex = 0
        Me.lbl032BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033BRIVIVEL140F020
        '
        Me.lbl033BRIVIVEL140F020.Location = New System.Drawing.Point(7, 417)
        Me.lbl033BRIVIVEL140F020.Name = "lbl033BRIVIVEL140F020"
        Me.lbl033BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl033BRIVIVEL140F020.TabIndex = 0
        Me.lbl033BRIVIVEL140F020.Text = "  修正年月"
        '
        'lbl034BRIVIVEL140F020
        '
        Me.lbl034BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl034BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034BRIVIVEL140F020.Location = New System.Drawing.Point(111, 414)
        Me.lbl034BRIVIVEL140F020.Name = "lbl034BRIVIVEL140F020"
        Me.lbl034BRIVIVEL140F020.Size = New System.Drawing.Size(66, 21)
        Me.lbl034BRIVIVEL140F020.TabIndex = 0
        Me.lbl034BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035BRIVIVEL140F020
        '
        Me.lbl035BRIVIVEL140F020.Location = New System.Drawing.Point(7, 442)
        Me.lbl035BRIVIVEL140F020.Name = "lbl035BRIVIVEL140F020"
        Me.lbl035BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl035BRIVIVEL140F020.TabIndex = 0
        Me.lbl035BRIVIVEL140F020.Text = "   ひな型"
        '
        'lbl036BRIVIVEL140F020
        '
        Me.lbl036BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl036BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036BRIVIVEL140F020.Location = New System.Drawing.Point(111, 439)
        Me.lbl036BRIVIVEL140F020.Name = "lbl036BRIVIVEL140F020"
        Me.lbl036BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl036BRIVIVEL140F020.TabIndex = 0
        Me.lbl036BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037BRIVIVEL140F020
        '
        Me.lbl037BRIVIVEL140F020.Location = New System.Drawing.Point(11, 467)
        Me.lbl037BRIVIVEL140F020.Name = "lbl037BRIVIVEL140F020"
        Me.lbl037BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl037BRIVIVEL140F020.TabIndex = 0
        Me.lbl037BRIVIVEL140F020.Text = "レセ電算ﾏｽﾀｰ"
        '
        'lbl038BRIVIVEL140F020
        '
        Me.lbl038BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl038BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038BRIVIVEL140F020.Location = New System.Drawing.Point(111, 464)
        Me.lbl038BRIVIVEL140F020.Name = "lbl038BRIVIVEL140F020"
        Me.lbl038BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl038BRIVIVEL140F020.TabIndex = 0
        Me.lbl038BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039BRIVIVEL140F020
        '
        Me.lbl039BRIVIVEL140F020.Location = New System.Drawing.Point(7, 492)
        Me.lbl039BRIVIVEL140F020.Name = "lbl039BRIVIVEL140F020"
        Me.lbl039BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl039BRIVIVEL140F020.TabIndex = 0
        Me.lbl039BRIVIVEL140F020.Text = "    性別"
        '
        'lbl040BRIVIVEL140F020
        '
        Me.lbl040BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl040BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040BRIVIVEL140F020.Location = New System.Drawing.Point(111, 489)
        Me.lbl040BRIVIVEL140F020.Name = "lbl040BRIVIVEL140F020"
        Me.lbl040BRIVIVEL140F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl040BRIVIVEL140F020.TabIndex = 0
        Me.lbl040BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041BRIVIVEL140F020
        '
        Me.lbl041BRIVIVEL140F020.Location = New System.Drawing.Point(7, 517)
        Me.lbl041BRIVIVEL140F020.Name = "lbl041BRIVIVEL140F020"
        Me.lbl041BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl041BRIVIVEL140F020.TabIndex = 0
        Me.lbl041BRIVIVEL140F020.Text = "  レセ電算"
        '
        'lbl042BRIVIVEL140F020
        '
        Me.lbl042BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl042BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042BRIVIVEL140F020.Location = New System.Drawing.Point(111, 514)
        Me.lbl042BRIVIVEL140F020.Name = "lbl042BRIVIVEL140F020"
        Me.lbl042BRIVIVEL140F020.Size = New System.Drawing.Size(115, 21)
        Me.lbl042BRIVIVEL140F020.TabIndex = 0
        Me.lbl042BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl043BRIVIVEL140F020
        '
        Me.lbl043BRIVIVEL140F020.Location = New System.Drawing.Point(7, 542)
        Me.lbl043BRIVIVEL140F020.Name = "lbl043BRIVIVEL140F020"
        Me.lbl043BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl043BRIVIVEL140F020.TabIndex = 0
        Me.lbl043BRIVIVEL140F020.Text = "点数表コード"
        '
        'lbl044BRIVIVEL140F020
        '
        Me.lbl044BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl044BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl044BRIVIVEL140F020.Location = New System.Drawing.Point(111, 539)
        Me.lbl044BRIVIVEL140F020.Name = "lbl044BRIVIVEL140F020"
        Me.lbl044BRIVIVEL140F020.Size = New System.Drawing.Size(115, 21)
        Me.lbl044BRIVIVEL140F020.TabIndex = 0
        Me.lbl044BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl045BRIVIVEL140F020
        '
        Me.lbl045BRIVIVEL140F020.Location = New System.Drawing.Point(7, 567)
        Me.lbl045BRIVIVEL140F020.Name = "lbl045BRIVIVEL140F020"
        Me.lbl045BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl045BRIVIVEL140F020.TabIndex = 0
        Me.lbl045BRIVIVEL140F020.Text = "院内手術ｺｰﾄﾞ"
        '
        'lbl046BRIVIVEL140F020
        '
        Me.lbl046BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl046BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl046BRIVIVEL140F020.Location = New System.Drawing.Point(111, 564)
        Me.lbl046BRIVIVEL140F020.Name = "lbl046BRIVIVEL140F020"
        Me.lbl046BRIVIVEL140F020.Size = New System.Drawing.Size(115, 21)
        Me.lbl046BRIVIVEL140F020.TabIndex = 0
        Me.lbl046BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl047BRIVIVEL140F020
        '
        Me.lbl047BRIVIVEL140F020.Location = New System.Drawing.Point(7, 592)
        Me.lbl047BRIVIVEL140F020.Name = "lbl047BRIVIVEL140F020"
        Me.lbl047BRIVIVEL140F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl047BRIVIVEL140F020.TabIndex = 0
        Me.lbl047BRIVIVEL140F020.Text = " 最終更新日"
        '
        'lbl048BRIVIVEL140F020
        '
        Me.lbl048BRIVIVEL140F020.AutoEllipsis = True
        Me.lbl048BRIVIVEL140F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl048BRIVIVEL140F020.Location = New System.Drawing.Point(111, 589)
        Me.lbl048BRIVIVEL140F020.Name = "lbl048BRIVIVEL140F020"
        Me.lbl048BRIVIVEL140F020.Size = New System.Drawing.Size(115, 21)
        Me.lbl048BRIVIVEL140F020.TabIndex = 0
        Me.lbl048BRIVIVEL140F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk049BRIVIVEL140F020
        '
        Me.chk049BRIVIVEL140F020.CanInput = False
        Me.chk049BRIVIVEL140F020.Comment = ""
        Me.chk049BRIVIVEL140F020.LinkControls = New String(-1) {}
        Me.chk049BRIVIVEL140F020.Location = New System.Drawing.Point(114, 613)
        Me.chk049BRIVIVEL140F020.Name = "chk049BRIVIVEL140F020"
        Me.chk049BRIVIVEL140F020.Size = New System.Drawing.Size(122, 19)
        Me.chk049BRIVIVEL140F020.TabIndex = 0
        Me.chk049BRIVIVEL140F020.TabStop = False
        Me.chk049BRIVIVEL140F020.Text = "頻度１"
        Me.chk049BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'chk050BRIVIVEL140F020
        '
        Me.chk050BRIVIVEL140F020.CanInput = False
        Me.chk050BRIVIVEL140F020.Comment = ""
        Me.chk050BRIVIVEL140F020.LinkControls = New String(-1) {}
        Me.chk050BRIVIVEL140F020.Location = New System.Drawing.Point(239, 613)
        Me.chk050BRIVIVEL140F020.Name = "chk050BRIVIVEL140F020"
        Me.chk050BRIVIVEL140F020.Size = New System.Drawing.Size(122, 19)
        Me.chk050BRIVIVEL140F020.TabIndex = 0
        Me.chk050BRIVIVEL140F020.TabStop = False
        Me.chk050BRIVIVEL140F020.Text = "頻度２"
        Me.chk050BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'chk051BRIVIVEL140F020
        '
        Me.chk051BRIVIVEL140F020.CanInput = False
        Me.chk051BRIVIVEL140F020.Comment = ""
        Me.chk051BRIVIVEL140F020.LinkControls = New String(-1) {}
        Me.chk051BRIVIVEL140F020.Location = New System.Drawing.Point(364, 614)
        Me.chk051BRIVIVEL140F020.Name = "chk051BRIVIVEL140F020"
        Me.chk051BRIVIVEL140F020.Size = New System.Drawing.Size(122, 19)
        Me.chk051BRIVIVEL140F020.TabIndex = 0
        Me.chk051BRIVIVEL140F020.TabStop = False
        Me.chk051BRIVIVEL140F020.Text = "頻度３"
        Me.chk051BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'chk052BRIVIVEL140F020
        '
        Me.chk052BRIVIVEL140F020.CanInput = False
        Me.chk052BRIVIVEL140F020.Comment = ""
        Me.chk052BRIVIVEL140F020.LinkControls = New String(-1) {}
        Me.chk052BRIVIVEL140F020.Location = New System.Drawing.Point(489, 614)
        Me.chk052BRIVIVEL140F020.Name = "chk052BRIVIVEL140F020"
        Me.chk052BRIVIVEL140F020.Size = New System.Drawing.Size(122, 19)
        Me.chk052BRIVIVEL140F020.TabIndex = 0
        Me.chk052BRIVIVEL140F020.TabStop = False
        Me.chk052BRIVIVEL140F020.Text = "頻度４"
        Me.chk052BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'chk053BRIVIVEL140F020
        '
        Me.chk053BRIVIVEL140F020.CanInput = False
        Me.chk053BRIVIVEL140F020.Comment = ""
        Me.chk053BRIVIVEL140F020.LinkControls = New String(-1) {}
        Me.chk053BRIVIVEL140F020.Location = New System.Drawing.Point(614, 614)
        Me.chk053BRIVIVEL140F020.Name = "chk053BRIVIVEL140F020"
        Me.chk053BRIVIVEL140F020.Size = New System.Drawing.Size(122, 19)
        Me.chk053BRIVIVEL140F020.TabIndex = 0
        Me.chk053BRIVIVEL140F020.TabStop = False
        Me.chk053BRIVIVEL140F020.Text = "頻度５"
        Me.chk053BRIVIVEL140F020.UseVisualStyleBackColor = True
        '
        'BRIVIVEL140F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(807, 665)
        Me.Controls.Add(Me.chk053BRIVIVEL140F020)
        Me.Controls.Add(Me.chk052BRIVIVEL140F020)
        Me.Controls.Add(Me.chk051BRIVIVEL140F020)
        Me.Controls.Add(Me.chk050BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl048BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl046BRIVIVEL140F020)
        Me.Controls.Add(Me.chk049BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl047BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl044BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl045BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl042BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl043BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl040BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl041BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl038BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl039BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl036BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl037BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl034BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl035BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl032BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl033BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl030BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl031BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl028BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl029BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl027BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl025BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl026BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl024BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl022BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl023BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl021BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl019BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl020BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl017BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl018BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl015BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl013BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl007BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl016BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl008BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl014BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl012BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl009BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl010BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl011BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl006BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl005BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl004BRIVIVEL140F020)
        Me.Controls.Add(Me.lbl003BRIVIVEL140F020)
        Me.Name = "BRIVIVEL140F020"
        Me.Text = "手術名マスタ参照"
        Me.Title = "手 術 名 マ ス タ 参 照"
        Me.Controls.SetChildIndex(Me.lbl003BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl004BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl005BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl006BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl011BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl010BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl009BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl008BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl007BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl018BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl017BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl020BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl019BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl021BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl023BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl022BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl024BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl026BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl025BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl027BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl029BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl028BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl031BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl030BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl033BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl032BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl035BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl034BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl037BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl036BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl039BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl038BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl041BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl040BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl043BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl042BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl045BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl044BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl047BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.chk049BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl046BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.lbl048BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.chk050BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.chk051BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.chk052BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.chk053BRIVIVEL140F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn001BRIVIVEL140F020 As System.Windows.Forms.Button
    Friend WithEvents btn002BRIVIVEL140F020 As System.Windows.Forms.Button
    Friend WithEvents lbl003BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl004BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl005BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl006BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl007BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl008BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl009BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl010BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl011BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl012BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl014BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl015BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl016BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl017BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl018BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl019BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl020BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl021BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl022BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl023BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl024BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl025BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl026BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl027BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl028BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl029BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl030BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl031BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl032BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl033BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl034BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl035BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl036BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl037BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl038BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl039BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl040BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl041BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl042BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl043BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl044BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl045BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl046BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl047BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents lbl048BRIVIVEL140F020 As System.Windows.Forms.Label
    Friend WithEvents chk049BRIVIVEL140F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk050BRIVIVEL140F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk051BRIVIVEL140F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk052BRIVIVEL140F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk053BRIVIVEL140F020 As TELREMEX.BT_CheckBox
End Class
