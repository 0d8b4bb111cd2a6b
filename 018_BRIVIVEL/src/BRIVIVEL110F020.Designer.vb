<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BRIVIVEL110F020
    Inherits BRIVIVEL.BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btn001BRIVIVEL110F020 = New System.Windows.Forms.Button()
        Me.btn002BRIVIVEL110F020 = New System.Windows.Forms.Button()
        Me.lbl003BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl004BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl005BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl006BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl007BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl008BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl009BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl010BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl011BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl012BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl013BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl014BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl015BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl016BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl017BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl018BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl019BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl020BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl021BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl022BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl023BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl024BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl025BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl026BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl027BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl028BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl029BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl030BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl031BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl032BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl033BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl034BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl035BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl036BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl037BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl038BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl039BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl040BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl041BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl042BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl043BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl044BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl045BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl046BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl047BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl048BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl049BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl050BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl051BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl052BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl053BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl054BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl055BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl056BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl057BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl058BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl059BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl060BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.lbl061BRIVIVEL110F020 = New System.Windows.Forms.Label()
        Me.grp062BRIVIVEL110F020 = New System.Windows.Forms.GroupBox()
        Me.chk067BRIVIVEL110F020 = New TELREMEX.BT_CheckBox()
        Me.chk066BRIVIVEL110F020 = New TELREMEX.BT_CheckBox()
        Me.chk065BRIVIVEL110F020 = New TELREMEX.BT_CheckBox()
        Me.chk064BRIVIVEL110F020 = New TELREMEX.BT_CheckBox()
        Me.chk063BRIVIVEL110F020 = New TELREMEX.BT_CheckBox()
        Me.pnl001BRIVIVEL000F010.SuspendLayout()
        Me.grp062BRIVIVEL110F020.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn005BRIVIVEL000F010
        '
        Me.btn005BRIVIVEL000F010.CausesValidation = False
        Me.btn005BRIVIVEL000F010.Location = New System.Drawing.Point(800, 7)
        '
        'btn004BRIVIVEL000F010
        '
        Me.btn004BRIVIVEL000F010.Location = New System.Drawing.Point(1607, 7)
        Me.btn004BRIVIVEL000F010.Visible = False
        '
        'lbl002BRIVIVEL000F010
        '
        Me.lbl002BRIVIVEL000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002BRIVIVEL000F010.Text = "病 名 マ ス タ 参 照"
        '
        'pnl001BRIVIVEL000F010
        '
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn002BRIVIVEL110F020)
        Me.pnl001BRIVIVEL000F010.Controls.Add(Me.btn001BRIVIVEL110F020)
        Me.pnl001BRIVIVEL000F010.Size = New System.Drawing.Size(892, 55)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn005BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn004BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.lbl002BRIVIVEL000F010, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn001BRIVIVEL110F020, 0)
        Me.pnl001BRIVIVEL000F010.Controls.SetChildIndex(Me.btn002BRIVIVEL110F020, 0)
        '
        'btn001BRIVIVEL110F020
        '
        Me.btn001BRIVIVEL110F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn001BRIVIVEL110F020.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn001BRIVIVEL110F020.Location = New System.Drawing.Point(746, 15)
        Me.btn001BRIVIVEL110F020.Name = "btn001BRIVIVEL110F020"
        Me.btn001BRIVIVEL110F020.Size = New System.Drawing.Size(24, 24)
        Me.btn001BRIVIVEL110F020.TabIndex = 0
        Me.btn001BRIVIVEL110F020.TabStop = False
        Me.btn001BRIVIVEL110F020.UseVisualStyleBackColor = True
        '
        'btn002BRIVIVEL110F020
        '
        Me.btn002BRIVIVEL110F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn002BRIVIVEL110F020.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn002BRIVIVEL110F020.Location = New System.Drawing.Point(770, 15)
        Me.btn002BRIVIVEL110F020.Name = "btn002BRIVIVEL110F020"
        Me.btn002BRIVIVEL110F020.Size = New System.Drawing.Size(24, 24)
        Me.btn002BRIVIVEL110F020.TabIndex = 0
        Me.btn002BRIVIVEL110F020.TabStop = False
        Me.btn002BRIVIVEL110F020.UseVisualStyleBackColor = True
        '
        'lbl003BRIVIVEL110F020
        '
        Me.lbl003BRIVIVEL110F020.Location = New System.Drawing.Point(12, 64)
        Me.lbl003BRIVIVEL110F020.Name = "lbl003BRIVIVEL110F020"
        Me.lbl003BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl003BRIVIVEL110F020.TabIndex = 0
        Me.lbl003BRIVIVEL110F020.Text = "   管理番号"
        '
        'lbl004BRIVIVEL110F020
        '
        Me.lbl004BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl004BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004BRIVIVEL110F020.Location = New System.Drawing.Point(132, 62)
        Me.lbl004BRIVIVEL110F020.Name = "lbl004BRIVIVEL110F020"
        Me.lbl004BRIVIVEL110F020.Size = New System.Drawing.Size(19, 21)
        Me.lbl004BRIVIVEL110F020.TabIndex = 0
        Me.lbl004BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005BRIVIVEL110F020
        '
        Me.lbl005BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl005BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005BRIVIVEL110F020.Location = New System.Drawing.Point(154, 62)
        Me.lbl005BRIVIVEL110F020.Name = "lbl005BRIVIVEL110F020"
        Me.lbl005BRIVIVEL110F020.Size = New System.Drawing.Size(81, 21)
        Me.lbl005BRIVIVEL110F020.TabIndex = 0
        Me.lbl005BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006BRIVIVEL110F020
        '
        Me.lbl006BRIVIVEL110F020.Location = New System.Drawing.Point(12, 89)
        Me.lbl006BRIVIVEL110F020.Name = "lbl006BRIVIVEL110F020"
        Me.lbl006BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl006BRIVIVEL110F020.TabIndex = 0
        Me.lbl006BRIVIVEL110F020.Text = "  ＩＣＤ１０"
        '
        'lbl007BRIVIVEL110F020
        '
        Me.lbl007BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl007BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007BRIVIVEL110F020.Location = New System.Drawing.Point(132, 86)
        Me.lbl007BRIVIVEL110F020.Name = "lbl007BRIVIVEL110F020"
        Me.lbl007BRIVIVEL110F020.Size = New System.Drawing.Size(60, 21)
        Me.lbl007BRIVIVEL110F020.TabIndex = 0
        Me.lbl007BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl008BRIVIVEL110F020
        '
        Me.lbl008BRIVIVEL110F020.Location = New System.Drawing.Point(12, 114)
        Me.lbl008BRIVIVEL110F020.Name = "lbl008BRIVIVEL110F020"
        Me.lbl008BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl008BRIVIVEL110F020.TabIndex = 0
        Me.lbl008BRIVIVEL110F020.Text = "     病名"
        '
        'lbl009BRIVIVEL110F020
        '
        Me.lbl009BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl009BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009BRIVIVEL110F020.Location = New System.Drawing.Point(132, 110)
        Me.lbl009BRIVIVEL110F020.Name = "lbl009BRIVIVEL110F020"
        Me.lbl009BRIVIVEL110F020.Size = New System.Drawing.Size(748, 31)
        Me.lbl009BRIVIVEL110F020.TabIndex = 0
        Me.lbl009BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010BRIVIVEL110F020
        '
        Me.lbl010BRIVIVEL110F020.Location = New System.Drawing.Point(12, 147)
        Me.lbl010BRIVIVEL110F020.Name = "lbl010BRIVIVEL110F020"
        Me.lbl010BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl010BRIVIVEL110F020.TabIndex = 0
        Me.lbl010BRIVIVEL110F020.Text = "   病名カナ"
        '
        'lbl011BRIVIVEL110F020
        '
        Me.lbl011BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl011BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011BRIVIVEL110F020.Location = New System.Drawing.Point(132, 144)
        Me.lbl011BRIVIVEL110F020.Name = "lbl011BRIVIVEL110F020"
        Me.lbl011BRIVIVEL110F020.Size = New System.Drawing.Size(748, 31)
        Me.lbl011BRIVIVEL110F020.TabIndex = 0
        Me.lbl011BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012BRIVIVEL110F020
        '
        Me.lbl012BRIVIVEL110F020.Location = New System.Drawing.Point(11, 181)
        Me.lbl012BRIVIVEL110F020.Name = "lbl012BRIVIVEL110F020"
        Me.lbl012BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl012BRIVIVEL110F020.TabIndex = 0
        Me.lbl012BRIVIVEL110F020.Text = "院内病名コード"
        '
        'lbl013BRIVIVEL110F020
        '
        Me.lbl013BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl013BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013BRIVIVEL110F020.Location = New System.Drawing.Point(132, 178)
        Me.lbl013BRIVIVEL110F020.Name = "lbl013BRIVIVEL110F020"
        Me.lbl013BRIVIVEL110F020.Size = New System.Drawing.Size(87, 21)
        Me.lbl013BRIVIVEL110F020.TabIndex = 0
        Me.lbl013BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014BRIVIVEL110F020
        '
        Me.lbl014BRIVIVEL110F020.Location = New System.Drawing.Point(237, 181)
        Me.lbl014BRIVIVEL110F020.Name = "lbl014BRIVIVEL110F020"
        Me.lbl014BRIVIVEL110F020.Size = New System.Drawing.Size(79, 15)
        Me.lbl014BRIVIVEL110F020.TabIndex = 0
        Me.lbl014BRIVIVEL110F020.Text = "ICD10確度"
        '
        'lbl015BRIVIVEL110F020
        '
        Me.lbl015BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl015BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015BRIVIVEL110F020.Location = New System.Drawing.Point(319, 178)
        Me.lbl015BRIVIVEL110F020.Name = "lbl015BRIVIVEL110F020"
        Me.lbl015BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl015BRIVIVEL110F020.TabIndex = 0
        Me.lbl015BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016BRIVIVEL110F020
        '
        Me.lbl016BRIVIVEL110F020.Location = New System.Drawing.Point(11, 205)
        Me.lbl016BRIVIVEL110F020.Name = "lbl016BRIVIVEL110F020"
        Me.lbl016BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl016BRIVIVEL110F020.TabIndex = 0
        Me.lbl016BRIVIVEL110F020.Text = " 複数ICD候補"
        '
        'lbl017BRIVIVEL110F020
        '
        Me.lbl017BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl017BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017BRIVIVEL110F020.Location = New System.Drawing.Point(132, 202)
        Me.lbl017BRIVIVEL110F020.Name = "lbl017BRIVIVEL110F020"
        Me.lbl017BRIVIVEL110F020.Size = New System.Drawing.Size(745, 21)
        Me.lbl017BRIVIVEL110F020.TabIndex = 0
        Me.lbl017BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl018BRIVIVEL110F020
        '
        Me.lbl018BRIVIVEL110F020.Location = New System.Drawing.Point(11, 229)
        Me.lbl018BRIVIVEL110F020.Name = "lbl018BRIVIVEL110F020"
        Me.lbl018BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl018BRIVIVEL110F020.TabIndex = 0
        Me.lbl018BRIVIVEL110F020.Text = "    大分類"
        '
        'lbl019BRIVIVEL110F020
        '
        Me.lbl019BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl019BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019BRIVIVEL110F020.Location = New System.Drawing.Point(132, 226)
        Me.lbl019BRIVIVEL110F020.Name = "lbl019BRIVIVEL110F020"
        Me.lbl019BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl019BRIVIVEL110F020.TabIndex = 0
        Me.lbl019BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020BRIVIVEL110F020
        '
        Me.lbl020BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl020BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020BRIVIVEL110F020.Location = New System.Drawing.Point(186, 226)
        Me.lbl020BRIVIVEL110F020.Name = "lbl020BRIVIVEL110F020"
        Me.lbl020BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl020BRIVIVEL110F020.TabIndex = 0
        Me.lbl020BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021BRIVIVEL110F020
        '
        Me.lbl021BRIVIVEL110F020.Location = New System.Drawing.Point(12, 253)
        Me.lbl021BRIVIVEL110F020.Name = "lbl021BRIVIVEL110F020"
        Me.lbl021BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl021BRIVIVEL110F020.TabIndex = 0
        Me.lbl021BRIVIVEL110F020.Text = "    中分類"
        '
        'lbl022BRIVIVEL110F020
        '
        Me.lbl022BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl022BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022BRIVIVEL110F020.Location = New System.Drawing.Point(132, 250)
        Me.lbl022BRIVIVEL110F020.Name = "lbl022BRIVIVEL110F020"
        Me.lbl022BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl022BRIVIVEL110F020.TabIndex = 0
        Me.lbl022BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl023BRIVIVEL110F020
        '
        Me.lbl023BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl023BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023BRIVIVEL110F020.Location = New System.Drawing.Point(186, 250)
        Me.lbl023BRIVIVEL110F020.Name = "lbl023BRIVIVEL110F020"
        Me.lbl023BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl023BRIVIVEL110F020.TabIndex = 0
        Me.lbl023BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl024BRIVIVEL110F020
        '
        Me.lbl024BRIVIVEL110F020.Location = New System.Drawing.Point(12, 277)
        Me.lbl024BRIVIVEL110F020.Name = "lbl024BRIVIVEL110F020"
        Me.lbl024BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl024BRIVIVEL110F020.TabIndex = 0
        Me.lbl024BRIVIVEL110F020.Text = "    小分類"
        '
        'lbl025BRIVIVEL110F020
        '
        Me.lbl025BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl025BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025BRIVIVEL110F020.Location = New System.Drawing.Point(132, 274)
        Me.lbl025BRIVIVEL110F020.Name = "lbl025BRIVIVEL110F020"
        Me.lbl025BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl025BRIVIVEL110F020.TabIndex = 0
        Me.lbl025BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026BRIVIVEL110F020
        '
        Me.lbl026BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl026BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026BRIVIVEL110F020.Location = New System.Drawing.Point(186, 274)
        Me.lbl026BRIVIVEL110F020.Name = "lbl026BRIVIVEL110F020"
        Me.lbl026BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl026BRIVIVEL110F020.TabIndex = 0
        Me.lbl026BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl027BRIVIVEL110F020
        '
        Me.lbl027BRIVIVEL110F020.Location = New System.Drawing.Point(12, 301)
        Me.lbl027BRIVIVEL110F020.Name = "lbl027BRIVIVEL110F020"
        Me.lbl027BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl027BRIVIVEL110F020.TabIndex = 0
        Me.lbl027BRIVIVEL110F020.Text = "   300分類"
        '
        'lbl028BRIVIVEL110F020
        '
        Me.lbl028BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl028BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028BRIVIVEL110F020.Location = New System.Drawing.Point(132, 298)
        Me.lbl028BRIVIVEL110F020.Name = "lbl028BRIVIVEL110F020"
        Me.lbl028BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl028BRIVIVEL110F020.TabIndex = 0
        Me.lbl028BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl029BRIVIVEL110F020
        '
        Me.lbl029BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl029BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029BRIVIVEL110F020.Location = New System.Drawing.Point(186, 298)
        Me.lbl029BRIVIVEL110F020.Name = "lbl029BRIVIVEL110F020"
        Me.lbl029BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl029BRIVIVEL110F020.TabIndex = 0
        Me.lbl029BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl030BRIVIVEL110F020
        '
        Me.lbl030BRIVIVEL110F020.Location = New System.Drawing.Point(12, 325)
        Me.lbl030BRIVIVEL110F020.Name = "lbl030BRIVIVEL110F020"
        Me.lbl030BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl030BRIVIVEL110F020.TabIndex = 0
        Me.lbl030BRIVIVEL110F020.Text = "    ａ分類"
        '
        'lbl031BRIVIVEL110F020
        '
        Me.lbl031BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl031BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031BRIVIVEL110F020.Location = New System.Drawing.Point(132, 322)
        Me.lbl031BRIVIVEL110F020.Name = "lbl031BRIVIVEL110F020"
        Me.lbl031BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl031BRIVIVEL110F020.TabIndex = 0
        Me.lbl031BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl032BRIVIVEL110F020
        '
        Me.lbl032BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl032BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032BRIVIVEL110F020.Location = New System.Drawing.Point(186, 322)
        Me.lbl032BRIVIVEL110F020.Name = "lbl032BRIVIVEL110F020"
        Me.lbl032BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl032BRIVIVEL110F020.TabIndex = 0
        Me.lbl032BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033BRIVIVEL110F020
        '
        Me.lbl033BRIVIVEL110F020.Location = New System.Drawing.Point(12, 349)
        Me.lbl033BRIVIVEL110F020.Name = "lbl033BRIVIVEL110F020"
        Me.lbl033BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl033BRIVIVEL110F020.TabIndex = 0
        Me.lbl033BRIVIVEL110F020.Text = "    ｂ分類"
        '
        'lbl034BRIVIVEL110F020
        '
        Me.lbl034BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl034BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034BRIVIVEL110F020.Location = New System.Drawing.Point(132, 346)
        Me.lbl034BRIVIVEL110F020.Name = "lbl034BRIVIVEL110F020"
        Me.lbl034BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl034BRIVIVEL110F020.TabIndex = 0
        Me.lbl034BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035BRIVIVEL110F020
        '
        Me.lbl035BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl035BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035BRIVIVEL110F020.Location = New System.Drawing.Point(186, 346)
        Me.lbl035BRIVIVEL110F020.Name = "lbl035BRIVIVEL110F020"
        Me.lbl035BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl035BRIVIVEL110F020.TabIndex = 0
        Me.lbl035BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl036BRIVIVEL110F020
        '
        Me.lbl036BRIVIVEL110F020.Location = New System.Drawing.Point(12, 373)
        Me.lbl036BRIVIVEL110F020.Name = "lbl036BRIVIVEL110F020"
        Me.lbl036BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl036BRIVIVEL110F020.TabIndex = 0
        Me.lbl036BRIVIVEL110F020.Text = "    ｃ分類"
        '
        'lbl037BRIVIVEL110F020
        '
        Me.lbl037BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl037BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037BRIVIVEL110F020.Location = New System.Drawing.Point(132, 370)
        Me.lbl037BRIVIVEL110F020.Name = "lbl037BRIVIVEL110F020"
        Me.lbl037BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl037BRIVIVEL110F020.TabIndex = 0
        Me.lbl037BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl038BRIVIVEL110F020
        '
        Me.lbl038BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl038BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038BRIVIVEL110F020.Location = New System.Drawing.Point(186, 370)
        Me.lbl038BRIVIVEL110F020.Name = "lbl038BRIVIVEL110F020"
        Me.lbl038BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl038BRIVIVEL110F020.TabIndex = 0
        Me.lbl038BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039BRIVIVEL110F020
        '
        Me.lbl039BRIVIVEL110F020.Location = New System.Drawing.Point(12, 397)
        Me.lbl039BRIVIVEL110F020.Name = "lbl039BRIVIVEL110F020"
        Me.lbl039BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl039BRIVIVEL110F020.TabIndex = 0
        Me.lbl039BRIVIVEL110F020.Text = "   死因分類"
        '
        'lbl040BRIVIVEL110F020
        '
        Me.lbl040BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl040BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040BRIVIVEL110F020.Location = New System.Drawing.Point(132, 394)
        Me.lbl040BRIVIVEL110F020.Name = "lbl040BRIVIVEL110F020"
        Me.lbl040BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl040BRIVIVEL110F020.TabIndex = 0
        Me.lbl040BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041BRIVIVEL110F020
        '
        Me.lbl041BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl041BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041BRIVIVEL110F020.Location = New System.Drawing.Point(186, 394)
        Me.lbl041BRIVIVEL110F020.Name = "lbl041BRIVIVEL110F020"
        Me.lbl041BRIVIVEL110F020.Size = New System.Drawing.Size(691, 21)
        Me.lbl041BRIVIVEL110F020.TabIndex = 0
        Me.lbl041BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl042BRIVIVEL110F020
        '
        Me.lbl042BRIVIVEL110F020.Location = New System.Drawing.Point(12, 421)
        Me.lbl042BRIVIVEL110F020.Name = "lbl042BRIVIVEL110F020"
        Me.lbl042BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl042BRIVIVEL110F020.TabIndex = 0
        Me.lbl042BRIVIVEL110F020.Text = "   複数分類"
        '
        'lbl043BRIVIVEL110F020
        '
        Me.lbl043BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl043BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043BRIVIVEL110F020.Location = New System.Drawing.Point(132, 418)
        Me.lbl043BRIVIVEL110F020.Name = "lbl043BRIVIVEL110F020"
        Me.lbl043BRIVIVEL110F020.Size = New System.Drawing.Size(60, 21)
        Me.lbl043BRIVIVEL110F020.TabIndex = 0
        Me.lbl043BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl044BRIVIVEL110F020
        '
        Me.lbl044BRIVIVEL110F020.Location = New System.Drawing.Point(237, 421)
        Me.lbl044BRIVIVEL110F020.Name = "lbl044BRIVIVEL110F020"
        Me.lbl044BRIVIVEL110F020.Size = New System.Drawing.Size(135, 15)
        Me.lbl044BRIVIVEL110F020.TabIndex = 0
        Me.lbl044BRIVIVEL110F020.Text = "採択区分"
        '
        'lbl045BRIVIVEL110F020
        '
        Me.lbl045BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl045BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045BRIVIVEL110F020.Location = New System.Drawing.Point(375, 418)
        Me.lbl045BRIVIVEL110F020.Name = "lbl045BRIVIVEL110F020"
        Me.lbl045BRIVIVEL110F020.Size = New System.Drawing.Size(19, 21)
        Me.lbl045BRIVIVEL110F020.TabIndex = 0
        Me.lbl045BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl046BRIVIVEL110F020
        '
        Me.lbl046BRIVIVEL110F020.Location = New System.Drawing.Point(12, 445)
        Me.lbl046BRIVIVEL110F020.Name = "lbl046BRIVIVEL110F020"
        Me.lbl046BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl046BRIVIVEL110F020.TabIndex = 0
        Me.lbl046BRIVIVEL110F020.Text = "   レセ電算"
        '
        'lbl047BRIVIVEL110F020
        '
        Me.lbl047BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl047BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047BRIVIVEL110F020.Location = New System.Drawing.Point(132, 442)
        Me.lbl047BRIVIVEL110F020.Name = "lbl047BRIVIVEL110F020"
        Me.lbl047BRIVIVEL110F020.Size = New System.Drawing.Size(92, 21)
        Me.lbl047BRIVIVEL110F020.TabIndex = 0
        Me.lbl047BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl048BRIVIVEL110F020
        '
        Me.lbl048BRIVIVEL110F020.Location = New System.Drawing.Point(237, 445)
        Me.lbl048BRIVIVEL110F020.Name = "lbl048BRIVIVEL110F020"
        Me.lbl048BRIVIVEL110F020.Size = New System.Drawing.Size(135, 15)
        Me.lbl048BRIVIVEL110F020.TabIndex = 0
        Me.lbl048BRIVIVEL110F020.Text = "レセ電算対応表記"
        '
        'lbl049BRIVIVEL110F020
        '
        Me.lbl049BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl049BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049BRIVIVEL110F020.Location = New System.Drawing.Point(375, 442)
        Me.lbl049BRIVIVEL110F020.Name = "lbl049BRIVIVEL110F020"
        Me.lbl049BRIVIVEL110F020.Size = New System.Drawing.Size(461, 21)
        Me.lbl049BRIVIVEL110F020.TabIndex = 0
        Me.lbl049BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl050BRIVIVEL110F020
        '
        Me.lbl050BRIVIVEL110F020.Location = New System.Drawing.Point(12, 469)
        Me.lbl050BRIVIVEL110F020.Name = "lbl050BRIVIVEL110F020"
        Me.lbl050BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl050BRIVIVEL110F020.TabIndex = 0
        Me.lbl050BRIVIVEL110F020.Text = "   病名交換"
        '
        'lbl051BRIVIVEL110F020
        '
        Me.lbl051BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl051BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl051BRIVIVEL110F020.Location = New System.Drawing.Point(132, 466)
        Me.lbl051BRIVIVEL110F020.Name = "lbl051BRIVIVEL110F020"
        Me.lbl051BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl051BRIVIVEL110F020.TabIndex = 0
        Me.lbl051BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl052BRIVIVEL110F020
        '
        Me.lbl052BRIVIVEL110F020.Location = New System.Drawing.Point(237, 469)
        Me.lbl052BRIVIVEL110F020.Name = "lbl052BRIVIVEL110F020"
        Me.lbl052BRIVIVEL110F020.Size = New System.Drawing.Size(135, 15)
        Me.lbl052BRIVIVEL110F020.TabIndex = 0
        Me.lbl052BRIVIVEL110F020.Text = "レセ電算対応確度"
        '
        'lbl053BRIVIVEL110F020
        '
        Me.lbl053BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl053BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053BRIVIVEL110F020.Location = New System.Drawing.Point(375, 466)
        Me.lbl053BRIVIVEL110F020.Name = "lbl053BRIVIVEL110F020"
        Me.lbl053BRIVIVEL110F020.Size = New System.Drawing.Size(19, 21)
        Me.lbl053BRIVIVEL110F020.TabIndex = 0
        Me.lbl053BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl054BRIVIVEL110F020
        '
        Me.lbl054BRIVIVEL110F020.Location = New System.Drawing.Point(12, 493)
        Me.lbl054BRIVIVEL110F020.Name = "lbl054BRIVIVEL110F020"
        Me.lbl054BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl054BRIVIVEL110F020.TabIndex = 0
        Me.lbl054BRIVIVEL110F020.Text = "     略称"
        '
        'lbl055BRIVIVEL110F020
        '
        Me.lbl055BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl055BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl055BRIVIVEL110F020.Location = New System.Drawing.Point(132, 490)
        Me.lbl055BRIVIVEL110F020.Name = "lbl055BRIVIVEL110F020"
        Me.lbl055BRIVIVEL110F020.Size = New System.Drawing.Size(170, 21)
        Me.lbl055BRIVIVEL110F020.TabIndex = 0
        Me.lbl055BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl056BRIVIVEL110F020
        '
        Me.lbl056BRIVIVEL110F020.Location = New System.Drawing.Point(12, 517)
        Me.lbl056BRIVIVEL110F020.Name = "lbl056BRIVIVEL110F020"
        Me.lbl056BRIVIVEL110F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl056BRIVIVEL110F020.TabIndex = 0
        Me.lbl056BRIVIVEL110F020.Text = "   更新日付"
        '
        'lbl057BRIVIVEL110F020
        '
        Me.lbl057BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl057BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl057BRIVIVEL110F020.Location = New System.Drawing.Point(132, 514)
        Me.lbl057BRIVIVEL110F020.Name = "lbl057BRIVIVEL110F020"
        Me.lbl057BRIVIVEL110F020.Size = New System.Drawing.Size(92, 21)
        Me.lbl057BRIVIVEL110F020.TabIndex = 0
        Me.lbl057BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl058BRIVIVEL110F020
        '
        Me.lbl058BRIVIVEL110F020.Location = New System.Drawing.Point(237, 517)
        Me.lbl058BRIVIVEL110F020.Name = "lbl058BRIVIVEL110F020"
        Me.lbl058BRIVIVEL110F020.Size = New System.Drawing.Size(135, 15)
        Me.lbl058BRIVIVEL110F020.TabIndex = 0
        Me.lbl058BRIVIVEL110F020.Text = "変更履歴番号"
        '
        'lbl059BRIVIVEL110F020
        '
        Me.lbl059BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl059BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059BRIVIVEL110F020.Location = New System.Drawing.Point(375, 514)
        Me.lbl059BRIVIVEL110F020.Name = "lbl059BRIVIVEL110F020"
        Me.lbl059BRIVIVEL110F020.Size = New System.Drawing.Size(50, 21)
        Me.lbl059BRIVIVEL110F020.TabIndex = 0
        Me.lbl059BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl060BRIVIVEL110F020
        '
        Me.lbl060BRIVIVEL110F020.Location = New System.Drawing.Point(438, 517)
        Me.lbl060BRIVIVEL110F020.Name = "lbl060BRIVIVEL110F020"
        Me.lbl060BRIVIVEL110F020.Size = New System.Drawing.Size(151, 15)
        Me.lbl060BRIVIVEL110F020.TabIndex = 0
        Me.lbl060BRIVIVEL110F020.Text = "移行先病名管理番号"
        '
        'lbl061BRIVIVEL110F020
        '
        Me.lbl061BRIVIVEL110F020.AutoEllipsis = True
        Me.lbl061BRIVIVEL110F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061BRIVIVEL110F020.Location = New System.Drawing.Point(592, 514)
        Me.lbl061BRIVIVEL110F020.Name = "lbl061BRIVIVEL110F020"
        Me.lbl061BRIVIVEL110F020.Size = New System.Drawing.Size(81, 21)
        Me.lbl061BRIVIVEL110F020.TabIndex = 0
        Me.lbl061BRIVIVEL110F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp062BRIVIVEL110F020
        '
        Me.grp062BRIVIVEL110F020.Controls.Add(Me.chk067BRIVIVEL110F020)
        Me.grp062BRIVIVEL110F020.Controls.Add(Me.chk066BRIVIVEL110F020)
        Me.grp062BRIVIVEL110F020.Controls.Add(Me.chk065BRIVIVEL110F020)
        Me.grp062BRIVIVEL110F020.Controls.Add(Me.chk064BRIVIVEL110F020)
        Me.grp062BRIVIVEL110F020.Controls.Add(Me.chk063BRIVIVEL110F020)
        Me.grp062BRIVIVEL110F020.Location = New System.Drawing.Point(131, 531)
        Me.grp062BRIVIVEL110F020.Name = "grp062BRIVIVEL110F020"
        Me.grp062BRIVIVEL110F020.Size = New System.Drawing.Size(635, 35)
        Me.grp062BRIVIVEL110F020.TabIndex = 0
        Me.grp062BRIVIVEL110F020.TabStop = False
        '
        'chk067BRIVIVEL110F020
        '
        Me.chk067BRIVIVEL110F020.CanInput = False
        Me.chk067BRIVIVEL110F020.LinkControls = New String(-1) {}
        Me.chk067BRIVIVEL110F020.Location = New System.Drawing.Point(506, 12)
        Me.chk067BRIVIVEL110F020.Name = "chk067BRIVIVEL110F020"
        Me.chk067BRIVIVEL110F020.Size = New System.Drawing.Size(122, 19)
        Me.chk067BRIVIVEL110F020.TabIndex = 0
        Me.chk067BRIVIVEL110F020.TabStop = False
        Me.chk067BRIVIVEL110F020.Text = "頻度５"
        Me.chk067BRIVIVEL110F020.UseVisualStyleBackColor = True
        '
        'chk066BRIVIVEL110F020
        '
        Me.chk066BRIVIVEL110F020.CanInput = False
        Me.chk066BRIVIVEL110F020.LinkControls = New String(-1) {}
        Me.chk066BRIVIVEL110F020.Location = New System.Drawing.Point(381, 12)
        Me.chk066BRIVIVEL110F020.Name = "chk066BRIVIVEL110F020"
        Me.chk066BRIVIVEL110F020.Size = New System.Drawing.Size(122, 19)
        Me.chk066BRIVIVEL110F020.TabIndex = 0
        Me.chk066BRIVIVEL110F020.TabStop = False
        Me.chk066BRIVIVEL110F020.Text = "頻度４"
        Me.chk066BRIVIVEL110F020.UseVisualStyleBackColor = True
        '
        'chk065BRIVIVEL110F020
        '
        Me.chk065BRIVIVEL110F020.CanInput = False
        Me.chk065BRIVIVEL110F020.LinkControls = New String(-1) {}
        Me.chk065BRIVIVEL110F020.Location = New System.Drawing.Point(256, 12)
        Me.chk065BRIVIVEL110F020.Name = "chk065BRIVIVEL110F020"
        Me.chk065BRIVIVEL110F020.Size = New System.Drawing.Size(122, 19)
        Me.chk065BRIVIVEL110F020.TabIndex = 0
        Me.chk065BRIVIVEL110F020.TabStop = False
        Me.chk065BRIVIVEL110F020.Text = "頻度３"
        Me.chk065BRIVIVEL110F020.UseVisualStyleBackColor = True
        '
        'chk064BRIVIVEL110F020
        '
        Me.chk064BRIVIVEL110F020.CanInput = False
        Me.chk064BRIVIVEL110F020.LinkControls = New String(-1) {}
        Me.chk064BRIVIVEL110F020.Location = New System.Drawing.Point(131, 12)
        Me.chk064BRIVIVEL110F020.Name = "chk064BRIVIVEL110F020"
        Me.chk064BRIVIVEL110F020.Size = New System.Drawing.Size(122, 19)
        Me.chk064BRIVIVEL110F020.TabIndex = 0
        Me.chk064BRIVIVEL110F020.TabStop = False
        Me.chk064BRIVIVEL110F020.Text = "頻度２"
        Me.chk064BRIVIVEL110F020.UseVisualStyleBackColor = True
        '
        'chk063BRIVIVEL110F020
        '
        Me.chk063BRIVIVEL110F020.CanInput = False
        Me.chk063BRIVIVEL110F020.LinkControls = New String(-1) {}
        Me.chk063BRIVIVEL110F020.Location = New System.Drawing.Point(6, 12)
        Me.chk063BRIVIVEL110F020.Name = "chk063BRIVIVEL110F020"
        Me.chk063BRIVIVEL110F020.Size = New System.Drawing.Size(122, 19)
        Me.chk063BRIVIVEL110F020.TabIndex = 0
        Me.chk063BRIVIVEL110F020.TabStop = False
        Me.chk063BRIVIVEL110F020.Text = "頻度１"
        Me.chk063BRIVIVEL110F020.UseVisualStyleBackColor = False
        '
        'BRIVIVEL110F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(892, 597)
        Me.Controls.Add(Me.lbl061BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl060BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl059BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl058BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl057BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl056BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl055BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl054BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl053BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl052BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl051BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl050BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl049BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl048BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl047BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl046BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl045BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl044BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl043BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl042BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl041BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl040BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl039BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl038BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl037BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl036BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl035BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl034BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl033BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl032BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl031BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl030BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl029BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl028BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl027BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl026BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl025BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl024BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl023BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl022BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl021BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl020BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl019BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl018BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl017BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl016BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl015BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl014BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl013BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl012BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl011BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl010BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl009BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl008BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl007BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl006BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl005BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl004BRIVIVEL110F020)
        Me.Controls.Add(Me.lbl003BRIVIVEL110F020)
        Me.Controls.Add(Me.grp062BRIVIVEL110F020)
        Me.Name = "BRIVIVEL110F020"
        Me.Text = "病名マスタ参照"
        Me.Title = "病 名 マ ス タ 参 照"
        Me.Controls.SetChildIndex(Me.grp062BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001BRIVIVEL000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl004BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl005BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl006BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl007BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl008BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl009BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl010BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl011BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl012BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl013BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl014BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl015BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl016BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl017BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl018BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl019BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl020BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl021BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl022BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl023BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl024BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl025BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl026BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl027BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl028BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl029BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl030BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl031BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl032BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl033BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl034BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl035BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl036BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl037BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl038BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl039BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl040BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl041BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl042BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl043BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl044BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl045BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl046BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl047BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl048BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl049BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl050BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl051BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl052BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl053BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl054BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl055BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl056BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl057BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl058BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl059BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl060BRIVIVEL110F020, 0)
        Me.Controls.SetChildIndex(Me.lbl061BRIVIVEL110F020, 0)
        Me.pnl001BRIVIVEL000F010.ResumeLayout(False)
        Me.pnl001BRIVIVEL000F010.PerformLayout()
        Me.grp062BRIVIVEL110F020.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn001BRIVIVEL110F020 As System.Windows.Forms.Button
    Friend WithEvents btn002BRIVIVEL110F020 As System.Windows.Forms.Button
    Friend WithEvents lbl003BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl004BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl005BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl006BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl007BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl008BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl009BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl010BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl011BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl012BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl013BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl014BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl015BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl016BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl017BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl018BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl019BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl020BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl021BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl022BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl023BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl024BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl025BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl026BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl027BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl028BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl029BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl030BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl031BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl032BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl033BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl034BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl035BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl036BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl037BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl038BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl039BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl040BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl041BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl042BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl043BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl044BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl045BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl046BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl047BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl048BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl049BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl050BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl051BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl052BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl053BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl054BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl055BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl056BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl057BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl058BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl059BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl060BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents lbl061BRIVIVEL110F020 As System.Windows.Forms.Label
    Friend WithEvents grp062BRIVIVEL110F020 As System.Windows.Forms.GroupBox
    Friend WithEvents chk063BRIVIVEL110F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk064BRIVIVEL110F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk065BRIVIVEL110F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk066BRIVIVEL110F020 As TELREMEX.BT_CheckBox
    Friend WithEvents chk067BRIVIVEL110F020 As TELREMEX.BT_CheckBox
End Class
