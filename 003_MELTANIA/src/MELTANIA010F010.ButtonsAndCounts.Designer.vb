Partial Class MELTANIA010F010
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn005MELTANIA010F010 As System.Windows.Forms.Button
    Friend WithEvents btn004MELTANIA010F010 As System.Windows.Forms.Button
    Friend WithEvents num110MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num105MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num100MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num095MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num090MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num085MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num080MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num075MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num070MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num065MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num060MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num055MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num050MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num045MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num040MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num035MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num030MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num025MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num020MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num015MELTANIA010F010 As System.Windows.Forms.NumericUpDown
    Friend WithEvents msk113MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk108MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk103MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk098MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk093MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk088MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk083MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk078MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk073MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk068MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk111MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk106MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msk101MELTANIA010F010 As System.Windows.Forms.MaskedTextBox
End Class
