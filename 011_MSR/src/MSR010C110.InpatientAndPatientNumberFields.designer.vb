Partial Class MSR010C110
    Inherits MSR.MSR000C020

#Region " Windows Form Designer generated code "

    Friend WithEvents tpg001MSR010C110 As System.Windows.Forms.TabPage
    Friend WithEvents lbl002MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl003MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents pnl004MSR010C110 As System.Windows.Forms.Panel
    Friend WithEvents dte007MSR010C110 As TELREMEX.BT_Date
    Friend WithEvents cmb010MSR010C110 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl011MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk012MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents chk014MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl013MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl015MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk016MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents chk017MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents chk019MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl018MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk022MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents chk021MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl020MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk034MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl033MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk032MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl031MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk030MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl029MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk028MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl027MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents chk026MSR010C110 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb024MSR010C110 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl025MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents tpg035MSR010C110 As System.Windows.Forms.TabPage
    Friend WithEvents lbl036MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl037MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents lbl038MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents dte041MSR010C110 As TELREMEX.BT_Date
    Friend WithEvents dte039MSR010C110 As TELREMEX.BT_Date
    Friend WithEvents lbl040MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents pnl042MSR010C110 As System.Windows.Forms.Panel
    Friend WithEvents cmb048MSR010C110 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl049MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents cmb045MSR010C110 As TELREMEX.BT_MultiComboBox
    Friend WithEvents lbl046MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents rdo047MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo044MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo043MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents tpg050MSR010C110 As System.Windows.Forms.TabPage
    Friend WithEvents lbl051MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents tpg174MSR010C110 As System.Windows.Forms.TabPage
    Friend WithEvents lbl175MSR010C110 As System.Windows.Forms.Label
    Friend WithEvents pnl176MSR010C110 As System.Windows.Forms.Panel
    Friend WithEvents rdo177MSR010C110 As TELREMEX.BT_RadioButton
    Friend WithEvents msk178MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk197MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk196MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk195MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk194MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk193MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk192MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk191MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk190MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk189MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk188MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk187MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk186MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk185MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk184MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk183MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk182MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk181MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk180MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk179MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk227MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk226MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk225MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk224MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk223MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk222MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk221MSR010C110 As TELREMEX.BT_Mask
    Friend WithEvents msk220MSR010C110 As TELREMEX.BT_Mask
#End Region

End Class
