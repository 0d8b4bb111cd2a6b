Partial Class BRIVIVEL180F010
    Inherits BRIVIVEL.BRIVIVEL000F030

#Region "Windows Form Designer generated code "

    Private WithEvents cmb005BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb002BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb015BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb008BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb030BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb058BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb055BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb040BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb034BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb066BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb080BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb108BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb105BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb090BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb100BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents cmb087BRIVIVEL180F010 As TELREMEX.BT_MultiComboBox
    Private WithEvents lbl097BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl095BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl093BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl113BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents txt111BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents btn078BRIVIVEL180F010 As System.Windows.Forms.Button
    Private WithEvents btn077BRIVIVEL180F010 As System.Windows.Forms.Button
    Private WithEvents txt103BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents lbl091BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl101BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl088BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents msk085BRIVIVEL180F010 As TELREMEX.BT_Mask
    Private WithEvents dte084BRIVIVEL180F010 As TELREMEX.BT_Date
    Private WithEvents lbl028BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl112BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl110BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl089BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl094BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl099BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl098BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl096BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl092BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl102BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl086BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl083BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl079BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl065BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl073BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl071BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl063BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl061BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl057BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl054BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl044BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl038BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl025BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl022BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl019BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl050BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl047BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl029BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl026BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl023BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl020BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl017BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl014BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl004BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl007BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl001BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl006BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl003BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl016BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl012BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents msk011BRIVIVEL180F010 As TELREMEX.BT_Mask
#End Region

End Class
