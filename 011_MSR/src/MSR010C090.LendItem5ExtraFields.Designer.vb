Partial Class MSR010C090
    Inherits MSR000C030

    Friend WithEvents cmb173MSR010C090 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl174MSR010C090 As System.Windows.Forms.Label
    Friend WithEvents cmb175MSR010C090 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk172MSR010C090 As TELREMEX.BT_CheckBox
    Friend WithEvents num171MSR010C090 As TELREMEX.BT_Number
    Friend WithEvents lbl170MSR010C090 As System.Windows.Forms.Label
    Friend WithEvents num169MSR010C090 As TELREMEX.BT_Number
    Friend WithEvents chk168MSR010C090 As TELREMEX.BT_CheckBox
    Friend WithEvents dte167MSR010C090 As TELREMEX.BT_Date
    Friend WithEvents dte165MSR010C090 As TELREMEX.BT_Date
    Friend WithEvents lbl166MSR010C090 As System.Windows.Forms.Label
    Friend WithEvents chk164MSR010C090 As TELREMEX.BT_CheckBox
End Class
