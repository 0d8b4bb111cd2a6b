Partial Class MSR010C080
    Inherits MSR000C030

    Friend WithEvents lbl253MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents cmb249MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk248MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents chk250MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb247MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk246MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb245MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk244MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb227MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk226MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents pnl229MSR010C080 As System.Windows.Forms.Panel
    Friend WithEvents cmb238MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn237MSR010C080 As System.Windows.Forms.Button
    Friend WithEvents lbl239MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents cmb235MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk234MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents chk236MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb233MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk232MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb231MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk230MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb255MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk254MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents pnl257MSR010C080 As System.Windows.Forms.Panel
    Friend WithEvents cmb266MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents btn265MSR010C080 As System.Windows.Forms.Button
    Friend WithEvents lbl267MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents cmb263MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk262MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents chk264MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb261MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk260MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents cmb259MSR010C080 As TELREMEX.BT_MultiComboBox
    Friend WithEvents chk258MSR010C080 As TELREMEX.BT_CheckBox
    Friend WithEvents lbl256MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents lbl242MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents lbl228MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents lbl214MSR010C080 As System.Windows.Forms.Label
    Friend WithEvents lbl200MSR010C080 As System.Windows.Forms.Label
End Class
