' Runs a search dialog whose F11 key fetches detail rows from the form that opened it, through
' GetData, and whose F10 and F12 keys switch tabs and close the dialog. GetData checks the input,
' then picks a fetch method on pFrm by that form's name and by pExeMode. It stores the result in
' rDtSelect and tests the row count against an environment limit. Only an accepted result sets
' rFormReturn to OK and closes the dialog. SetFocus works on the currently selected tab, so the
' tab chosen with F10 decides where focus lands after an empty search.
Imports TELREMEX

Partial Public Class ZALVANO020F020
    Inherits ZALVANO000F010

#Region "定数/変数定義"
    #Region "定数"
    #End Region
    #Region "変数"
    #End Region
#End Region

#Region "列挙定数定義"
    ''' <summary>
    ''' Values count up from 1, so eLend is 2, eBack 3, eUpdate 4, eInspect 5 and eUrgedBack 6.
    ''' </summary>
    Public Enum Enum_SrchExeMode As Byte
        eReceipt = 1    '受領情報入力
        eLend           '貸出情報入力
        eBack           '戻り情報入力
        eUpdate         '入替更新情報入力
        eInspect        '貸出検査情報入力
        eUrgedBack      '督促依頼情報入力
    End Enum
#End Region

#Region "フォーカスを設定"
    Private Sub SetFocus()
        '開始ログ
        log(TELREMEX.clsSysMst.logLevel.DBG, "SetFocus", "次のコントロールにフォーカスを設定 Start")
        Dim ctlCount As Integer
        Try
            ' Walks the tab's controls from the highest index down, so the checked BT_CheckBox
            ' with the highest index decides where focus goes; if no check box is checked, focus
            ' is left unchanged.
            For ctlCount = Me.tab006ZALVANO020F020.SelectedTab.Controls.Count - 1 To 0 Step -1
                If (TypeOf Me.tab006ZALVANO020F020.SelectedTab.Controls(ctlCount) Is TELREMEX.BT_CheckBox) Then
                    If CType(Me.tab006ZALVANO020F020.SelectedTab.Controls(ctlCount), TELREMEX.BT_CheckBox).Checked Then
                        ' The arguments ask for forward order, tab stops only, nested controls
                        ' included, and wrap-around at the end of the tab.
                        If Me.tab006ZALVANO020F020.SelectedTab.SelectNextControl(CType(Me.tab006ZALVANO020F020.SelectedTab.Controls(ctlCount), TELREMEX.BT_CheckBox), True, True, True, True) Then
                            Select Case True
                                Case TypeOf Me.ActiveControl Is TELREMEX.BT_Number
                                    CType(Me.ActiveControl, TELREMEX.BT_Number).SelectAll()
                                Case TypeOf Me.ActiveControl Is TextBox
                                    CType(Me.ActiveControl, TextBox).SelectAll()
                                Case TypeOf Me.ActiveControl Is MaskedTextBox
                                    CType(Me.ActiveControl, MaskedTextBox).SelectAll()
                                Case Else
                                    Me.ActiveControl.Select()
                            End Select
                        End If
                        ' Leaves after the first checked box found, even if no next control could
                        ' take focus.
                        Exit Sub
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "データ取得処理"
    Private Sub GetData()
        '開始ログ
        log(TELREMEX.clsSysMst.logLevel.DBG, "GetData", "検索処理 Start")
        Dim iMaxRow As Integer
        Try
            '入力チェック
            If (Not ChkInputData()) Then
                Exit Sub
            End If

            '各フォーム毎の取得処理
            Select Case CType(pFrm, TELREMEX.frmBase).Name
                Case CST_ZALVANO010F010_ID
                    Select Case pExeMode
                        Case Enum_SrchExeMode.eReceipt              '受領
                            ' All fetch calls on ZALVANO010F010 pass DetailSelect.
                            rDtSelect = CType(pFrm, ZALVANO010F010).GetReceipt(clsZALVANO020F020.Enum_SelType.DetailSelect)
                        Case Enum_SrchExeMode.eLend                 '貸出
                            rDtSelect = CType(pFrm, ZALVANO010F010).GetLend(clsZALVANO020F020.Enum_SelType.DetailSelect)
                        Case Enum_SrchExeMode.eBack                 '戻り
                            rDtSelect = CType(pFrm, ZALVANO010F010).GetBack(clsZALVANO020F020.Enum_SelType.DetailSelect)
                        Case Enum_SrchExeMode.eUpdate               '入替
                            ' A visible tpg062 page selects update mode, passed to GetUpdate as
                            ' True.
                            If (tpg062ZALVANO020F020.Visible) Then      '更新モードか？
                                rDtSelect = CType(pFrm, ZALVANO010F010).GetUpdate(clsZALVANO020F020.Enum_SelType.DetailSelect, True)
                            Else
                                rDtSelect = CType(pFrm, ZALVANO010F010).GetUpdate(clsZALVANO020F020.Enum_SelType.DetailSelect, False)
                            End If
                        ' Catches eInspect and also eUrgedBack or any other mode value, so all of
                        ' them fetch through GetInspect.
                        Case Else                                   '貸出検査
                            rDtSelect = CType(pFrm, ZALVANO010F010).GetInspect(clsZALVANO020F020.Enum_SelType.DetailSelect)
                    End Select
                Case CST_ZALVANO020F010_ID
                    rDtSelect = CType(pFrm, ZALVANO020F010).GetDataBackFromDetail
                Case Else
                    ' For an unknown caller the result is Nothing, which leads to the no-record
                    ' message below.
                    rDtSelect = Nothing
            End Select
            'レコード数取得
            iMaxRow = CInt(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00055))

            Select Case True
                ' Cases are tested in order, so the Nothing check runs before any Rows.Count
                ' access.
                Case ((rDtSelect Is Nothing) OrElse (rDtSelect.Rows.Count <= 0))
                    '該当レコード無しの場合
                    showMsg("E0004")
                    SetFocus()

                ' With a limit of 500, a result of 501 rows shows E0017 and keeps the dialog open;
                ' 500 rows is accepted.
                Case (rDtSelect.Rows.Count > iMaxRow)   '表示件数を超えている場合

                    showMsg("E0017", New String() {"表示件数が" & iMaxRow & "件を", "条件を見直し、再度検索してください。"})

                Case Else
                    rFormReturn = Enum_FormReturn.OK
                    '画面クローズ処理
                    EndProc()
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "F10キー押下処理"
    Public Overrides Function F10KeyProc() As Boolean
        '開始ログ
        log(TELREMEX.clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理 Start")
        Try
            With Me.tab006ZALVANO020F020
                ' Wraps around: with three tabs, index 2 goes back to 0.
                If .SelectedIndex < .TabPages.Count - 1 Then
                    .SelectedIndex += 1
                Else
                    .SelectedIndex = 0
                End If
            End With
        Catch ex As Exception
            Throw
        End Try
        Return (True)
    End Function
#End Region

#Region "F11キー押下処理"
    ''' <summary>
    ''' F11キー押下処理
    ''' </summary>
    Public Overrides Function F11KeyProc() As Boolean
        '開始ログ
        log(TELREMEX.clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下処理 Start")
        Try
            ' The Finally block restores the cursor even when GetData throws; True is returned
            ' whether or not rows were found.
            Me.Cursor = Cursors.WaitCursor
            GetData()
            Return (True)
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "F12キー押下処理"
    Public Overrides Function F12KeyProc() As Boolean
        '開始ログ
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 Start")
        Try
            '閉じるボタン押下処理
            CloseForm()
            Return (True)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
