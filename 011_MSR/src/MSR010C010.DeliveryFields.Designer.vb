Partial Class MSR010C010
    Inherits MSR.MSR000C020

    Friend WithEvents dte345MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents dte343MSR010C010 As TELREMEX.BT_Date
    Friend WithEvents lbl344MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk342MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl355MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num354MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl353MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num352MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl351MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl350MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num349MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl348MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num347MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk346MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl365MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num364MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl363MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num362MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl361MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl360MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num359MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl358MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num357MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk356MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents num369MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents lbl368MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents num367MSR010C010 As TELREMEX.BT_Number
    Friend WithEvents chk366MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk370MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb371MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl372MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents cmb374MSR010C010 As TELREMEX.BT_MultiComboBox
End Class
