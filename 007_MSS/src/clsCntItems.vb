''' <summary>
''' 件数項目（件数取得チェック・件数ボタン・処理番号の組）
''' </summary>
Public Class clsCntItems
    ''' <summary>件数取得チェック</summary>
    Public chk As TELREMEX.BT_CheckBox
    ''' <summary>件数ボタン</summary>
    Public btn As TELREMEX.BT_Button
    ''' <summary>処理番号（MTT_SEARCH_RESULT.SEARCH_NO）</summary>
    Public searchNo As MSS010F010.Enum_SearchNo

    ''' <summary>
    ''' Keeps the three references as given, with no checks, so a Nothing control or button is
    ''' stored as is. Each instance pairs one count check box and its button with the search number
    ''' they stand for.
    ''' </summary>
    Public Sub New(ByVal chk As TELREMEX.BT_CheckBox, ByVal btn As TELREMEX.BT_Button, ByVal searchNo As MSS010F010.Enum_SearchNo)
        Me.chk = chk
        Me.btn = btn
        Me.searchNo = searchNo
    End Sub
End Class
