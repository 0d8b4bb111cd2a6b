Partial Class XCM010F010
    Inherits XCM000F010

    Friend WithEvents rdo056XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo049XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo042XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo035XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo062XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo055XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo048XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo041XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo034XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo061XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo054XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo047XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo040XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo033XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo060XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo053XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo046XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo039XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo032XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo108XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo101XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo094XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo087XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo080XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo073XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo107XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo100XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo093XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo086XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo079XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo072XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo106XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo099XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo092XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo085XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo078XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo071XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo105XCM010F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo098XCM010F010 As TELREMEX.BT_RadioButton
End Class
