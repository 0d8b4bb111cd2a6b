' Designer-side half of a Windows Forms form that inherits XCM000F010. It declares 22
' BT_RadioButton fields and four standard Label fields as WithEvents, so event handlers can bind
' to them. It also holds private state for a date value, a BT_Date reference and a
' DictionaryEntry. Dispose releases the designer's component container before handing off to the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XCM010F010
    Inherits XCM000F010

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not from a finalizer; the Nothing
        ' check covers a form whose designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs for both values of disposing, after the container has been released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rdo091XCM010F010 As BT_RadioButton
    Friend WithEvents rdo084XCM010F010 As BT_RadioButton
    Friend WithEvents rdo077XCM010F010 As BT_RadioButton
    Friend WithEvents rdo070XCM010F010 As BT_RadioButton
    Friend WithEvents rdo104XCM010F010 As BT_RadioButton
    Friend WithEvents rdo097XCM010F010 As BT_RadioButton
    Friend WithEvents rdo090XCM010F010 As BT_RadioButton
    Friend WithEvents rdo083XCM010F010 As BT_RadioButton
    Friend WithEvents rdo076XCM010F010 As BT_RadioButton
    Friend WithEvents rdo069XCM010F010 As BT_RadioButton
    Friend WithEvents rdo103XCM010F010 As BT_RadioButton
    Friend WithEvents rdo096XCM010F010 As BT_RadioButton
    Friend WithEvents rdo089XCM010F010 As BT_RadioButton
    Friend WithEvents rdo082XCM010F010 As BT_RadioButton
    Friend WithEvents rdo075XCM010F010 As BT_RadioButton
    Friend WithEvents rdo068XCM010F010 As BT_RadioButton
    Friend WithEvents rdo102XCM010F010 As BT_RadioButton
    Friend WithEvents rdo095XCM010F010 As BT_RadioButton
    Friend WithEvents rdo088XCM010F010 As BT_RadioButton
    Friend WithEvents rdo081XCM010F010 As BT_RadioButton
    Friend WithEvents rdo074XCM010F010 As BT_RadioButton
    Friend WithEvents rdo067XCM010F010 As BT_RadioButton
    Friend WithEvents lbl111XCM010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl109XCM010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl110XCM010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl112XCM010F010 As System.Windows.Forms.Label

#Region "定数/変数"

    ''' <summary>
    ''' A class-level Dim is a private field; it keeps the default Date value until assigned.
    ''' </summary>
    Dim _Date As Date                    '表示年月
    Dim _Ctl As BT_Date

    ''' <summary>DictionaryEntry</summary>
    Private _de As DictionaryEntry

#End Region

End Class
