Partial Class MSR010C040
    Inherits MSR000C030

    Friend WithEvents chk281MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents chk306MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb307MSR010C040 As TELREMEX.BT_MultiComboBox
    Friend WithEvents num312MSR010C040 As TELREMEX.BT_Number
    Friend WithEvents num310MSR010C040 As TELREMEX.BT_Number
    Friend WithEvents chk309MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents dte316MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents dte314MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents chk313MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents chk318MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb319MSR010C040 As TELREMEX.BT_MultiComboBox
    Friend WithEvents dte328MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents dte326MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents chk325MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents dte324MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents dte322MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents chk321MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents dte336MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents dte334MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents chk333MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb331MSR010C040 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk329MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents chk337MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb338MSR010C040 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk340MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb341MSR010C040 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk343MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb344MSR010C040 As TELREMEX.BT_MultiComboBox
    Friend WithEvents dte352MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents dte350MSR010C040 As TELREMEX.BT_Date
    Friend WithEvents chk349MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents lik348MSR010C040 As TELREMEX.BT_Like
    Friend WithEvents txt347MSR010C040 As TELREMEX.BT_TextBox
    Friend WithEvents chk346MSR010C040 As TELREMEX.BT_CheckBox
    Friend WithEvents txt013MSR010C040 As TELREMEX.BT_TextBox
    Friend WithEvents txt011MSR010C040 As TELREMEX.BT_TextBox
    Friend WithEvents txt075MSR010C040 As TELREMEX.BT_TextBox
    Friend WithEvents txt073MSR010C040 As TELREMEX.BT_TextBox
    Friend WithEvents msk023MSR010C040 As TELREMEX.BT_Mask
    Friend WithEvents msk021MSR010C040 As TELREMEX.BT_Mask
    Friend WithEvents msk085MSR010C040 As TELREMEX.BT_Mask
    Friend WithEvents msk083MSR010C040 As TELREMEX.BT_Mask

End Class
