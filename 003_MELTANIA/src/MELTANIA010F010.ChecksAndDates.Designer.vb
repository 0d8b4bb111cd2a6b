Partial Class MELTANIA010F010
    Inherits System.Windows.Forms.Form

    Friend WithEvents msk096MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk091MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk086MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk081MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk076MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk071MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk066MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chk109MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk104MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk099MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk089MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk094MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk084MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk079MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk069MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk074MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents chk064MELTANIA010F010 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl112MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl107MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl102MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl097MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl092MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl087MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl082MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl077MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl072MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl067MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents txt007MELTANIA010F010 As System.Windows.Forms.TextBox
    Friend WithEvents lbl006MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl013MELTANIA010F010 As System.Windows.Forms.Label
    Friend WithEvents msk063MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk058MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk053MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk048MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk043MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk038MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk033MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk028MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk023MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk018MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk061MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk056MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
End Class
