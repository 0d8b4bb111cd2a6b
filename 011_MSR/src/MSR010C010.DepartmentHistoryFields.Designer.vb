Partial Class MSR010C010
    Inherits MSR.MSR000C020

    Friend WithEvents chk083MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb106MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb099MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn111MSR010C010 As System.Windows.Forms.Button
    Friend WithEvents lbl113MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents cmb112MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk110MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb101MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk100MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk107MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb108MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl109MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk105MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk102MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb103MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl104MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk096MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb097MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl098MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents msk095MSR010C010 As TELREMEX.BT_Mask
    Friend WithEvents msk093MSR010C010 As TELREMEX.BT_Mask
    Friend WithEvents lbl094MSR010C010 As System.Windows.Forms.Label
    Friend WithEvents chk092MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb091MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk090MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb089MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk088MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb087MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk086MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents chk126MSR010C010 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb129MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents cmb127MSR010C010 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl128MSR010C010 As System.Windows.Forms.Label
End Class
