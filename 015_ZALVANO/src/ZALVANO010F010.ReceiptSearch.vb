' Runs the receipt tab's search and keeps its controls in step with the result. srcReceipt first
' calls chkSearchReceipt, which checks the search inputs, records any errors through addErrList
' and reports them through nextErrForm. If the inputs pass, srcReceipt fetches rows with
' GetReceipt and rejects a result larger than the ENV_00055 environment limit. It then merges the
' rows into the form-level table pdtReceipt and binds that table to dgv038. setControlStyleReceipt
' must run after that binding, because it decides which buttons and entry fields are enabled from
' the grid's row count and the state of its selected rows.
Imports TELREMEX

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "定数定義"

#End Region

#Region "変数定義"
#End Region

#Region "publicメソッド"
#End Region

#Region "privateメソッド"
    ''' <summary>
    '''  （受領）コントロールスタイル設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setControlStyleReceipt()
        ' The controls end up in one of three states: empty grid, non-empty grid whose selected
        ' rows have an update state, and non-empty grid whose selected rows have none. srcReceipt
        ' calls this after rebinding the grid, so the state always matches the rows just shown.
        log(clsSysMst.logLevel.DBG, "setControlStyleReceipt", "（受領）コントロールスタイル設定")

        Try
            ' Rows is tested for Nothing first, and AndAlso skips reading Count in that case. A
            ' null row collection and a zero row count both fall to the Else branch below.
            If Not dgv038ZALVANO010F010.Rows Is Nothing AndAlso dgv038ZALVANO010F010.Rows.Count > 0 Then  'Gridが空でない場合
                ' When this check is True, every entry field is locked. Only the to-print group,
                ' the to-audit and to-lend buttons, sort, clear-all, the print panel and the
                ' name option stay usable. Select, deselect, clear-unselected and the
                ' receipt button are turned off in this state.
                If chkUpdatedOrAlreadyUpdateOrUpdatedError(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED) Then    '選択行に超非同期中、更新中、更新完了更新エラーがある
                    grp476ZALVANO010F010.Enabled = True           '（印刷へ）GroupBox
                    btn009ZALVANO010F010.Enabled = True           '監査へボタン
                    btn010ZALVANO010F010.Enabled = True           '貸出へボタン
                    btn029ZALVANO010F010.Enabled = False          '全選択ボタン
                    btn030ZALVANO010F010.Enabled = False          '全解除ボタン
                    btn031ZALVANO010F010.Enabled = True           '並べ替えボタン 
                    btn032ZALVANO010F010.Enabled = False          '選択外クリアボタン
                    btn033ZALVANO010F010.Enabled = True           '全クリアボタン

                    dte043ZALVANO010F010.Enabled = False          'BT_Date  '（診療録）受領日
                    nud045ZALVANO010F010.Enabled = False          'BT_number'（診療録）数
                    cmb047ZALVANO010F010.Enabled = False          ' （診療録）管理状況
                    cmb050ZALVANO010F010.Enabled = False          '（診療録）保管場所
                    cmb053ZALVANO010F010.Enabled = False          '（診療録）整理状況
                    btn055ZALVANO010F010.Enabled = False          '受領者ボタン
                    cmb056ZALVANO010F010.Enabled = False          '受領者
                    dte061ZALVANO010F010.Enabled = False          'BT_Date  '（サマリ）受領日
                    nud063ZALVANO010F010.Enabled = False          'BT_number'（サマリ）数
                    cmb064ZALVANO010F010.Enabled = False          '（サマリ）管理状況
                    cmb066ZALVANO010F010.Enabled = False          '（サマリ）保管場所
                    rdo069ZALVANO010F010.Enabled = False          '（サマリ作成者）代表医師 
                    rdo070ZALVANO010F010.Enabled = False          '（サマリ作成者）作成者指定
                    btn071ZALVANO010F010.Enabled = False          '（サマリ作成者）作成者ボタン
                    cmb072ZALVANO010F010.Enabled = False          '（サマリ作成者）作成者
                    dte075ZALVANO010F010.Enabled = False          'BT_Date  '（サマリ）サマリ承認日
                    dte080ZALVANO010F010.Enabled = False          'BT_Date  '（貸出物３）受領日
                    nud082ZALVANO010F010.Enabled = False          'BT_number'（貸出物３）数
                    cmb083ZALVANO010F010.Enabled = False          '（貸出物３）管理状況
                    cmb085ZALVANO010F010.Enabled = False          '（貸出物３）保管場所
                    dte091ZALVANO010F010.Enabled = False          'BT_Date  '（貸出物４）受領日
                    nud093ZALVANO010F010.Enabled = False          'BT_number'（貸出物４）数
                    cmb094ZALVANO010F010.Enabled = False          '（貸出物４）管理状況
                    cmb096ZALVANO010F010.Enabled = False          '（貸出物４）保管場所
                    dte102ZALVANO010F010.Enabled = False          'BT_Date  '（貸出物５）受領日
                    nud104ZALVANO010F010.Enabled = False          'BT_number'（貸出物５）数
                    cmb105ZALVANO010F010.Enabled = False          '（貸出物５）管理状況
                    cmb107ZALVANO010F010.Enabled = False          '（貸出物５）保管場所
                    btn114ZALVANO010F010.Enabled = False          '受領ボタン
                    ' The print panel and the name option are enabled in both non-empty branches;
                    ' only the empty-grid branch turns them off.
                    pnl117ZALVANO010F010.Enabled = True           '（受領一覧印刷）Panel
                    grp124ZALVANO010F010.Enabled = True           ' （氏名有無）GroupBox
                Else                                                                    '選択行に超非同期中、更新中、更新完了更新エラーがない
                    ' This branch is the one above with every flag inverted, except sort,
                    ' clear-all, the print panel and the name option, which are True in both.
                    grp476ZALVANO010F010.Enabled = False          '（印刷へ）GroupBox
                    btn009ZALVANO010F010.Enabled = False          '監査へボタン
                    btn010ZALVANO010F010.Enabled = False          '貸出へボタン
                    btn029ZALVANO010F010.Enabled = True           '全選択ボタン
                    btn030ZALVANO010F010.Enabled = True           '全解除ボタン
                    btn031ZALVANO010F010.Enabled = True           '並べ替えボタン 
                    btn032ZALVANO010F010.Enabled = True           '選択外クリアボタン
                    btn033ZALVANO010F010.Enabled = True           '全クリアボタン
                    dte043ZALVANO010F010.Enabled = True           'BT_Date  '（診療録）受領日
                    nud045ZALVANO010F010.Enabled = True           'BT_number'（診療録）数
                    cmb047ZALVANO010F010.Enabled = True           ' （診療録）管理状況
                    cmb050ZALVANO010F010.Enabled = True           '（診療録）保管場所
                    cmb053ZALVANO010F010.Enabled = True           '（診療録）整理状況
                    btn055ZALVANO010F010.Enabled = True           '受領者ボタン
                    cmb056ZALVANO010F010.Enabled = True           '受領者
                    dte061ZALVANO010F010.Enabled = True           'BT_Date  '（サマリ）受領日
                    nud063ZALVANO010F010.Enabled = True           'BT_number'（サマリ）数
                    cmb064ZALVANO010F010.Enabled = True           '（サマリ）管理状況
                    cmb066ZALVANO010F010.Enabled = True           '（サマリ）保管場所
                    rdo069ZALVANO010F010.Enabled = True           '（サマリ作成者）代表医師 
                    rdo070ZALVANO010F010.Enabled = True           '（サマリ作成者）作成者指定
                    btn071ZALVANO010F010.Enabled = True           '（サマリ作成者）作成者ボタン
                    cmb072ZALVANO010F010.Enabled = True           '（サマリ作成者）作成者
                    dte075ZALVANO010F010.Enabled = True           'BT_Date  '（サマリ）サマリ承認日
                    dte080ZALVANO010F010.Enabled = True           'BT_Date  '（貸出物３）受領日
                    nud082ZALVANO010F010.Enabled = True           'BT_number'（貸出物３）数
                    cmb083ZALVANO010F010.Enabled = True           '（貸出物３）管理状況
                    cmb085ZALVANO010F010.Enabled = True           '（貸出物３）保管場所
                    dte091ZALVANO010F010.Enabled = True           'BT_Date  '（貸出物４）受領日
                    nud093ZALVANO010F010.Enabled = True           'BT_number'（貸出物４）数
                    cmb094ZALVANO010F010.Enabled = True           '（貸出物４）管理状況
                    cmb096ZALVANO010F010.Enabled = True           '（貸出物４）保管場所
                    dte102ZALVANO010F010.Enabled = True           'BT_Date  '（貸出物５）受領日
                    nud104ZALVANO010F010.Enabled = True           'BT_number'（貸出物５）数
                    cmb105ZALVANO010F010.Enabled = True           '（貸出物５）管理状況
                    cmb107ZALVANO010F010.Enabled = True           '（貸出物５）保管場所
                    btn114ZALVANO010F010.Enabled = True           '受領ボタン
                    pnl117ZALVANO010F010.Enabled = True           '（受領一覧印刷）Panel
                    grp124ZALVANO010F010.Enabled = True           ' （氏名有無）GroupBox
                End If

            Else                                                                                'Gridが空の場合
                ' With no rows there is nothing to select, sort, receive or print, so every row
                ' operation, the print panel and the name option are turned off. The entry
                ' fields stay enabled so input can be prepared before the first search.
                grp476ZALVANO010F010.Enabled = False          '（印刷へ）GroupBox
                btn009ZALVANO010F010.Enabled = False          '監査へボタン
                btn010ZALVANO010F010.Enabled = False          '貸出へボタン
                btn029ZALVANO010F010.Enabled = False          '全選択ボタン
                btn030ZALVANO010F010.Enabled = False          '全解除ボタン
                btn031ZALVANO010F010.Enabled = False          '並べ替えボタン 
                btn032ZALVANO010F010.Enabled = False          '選択外クリアボタン
                btn033ZALVANO010F010.Enabled = False          '全クリアボタン
                dte043ZALVANO010F010.Enabled = True           'BT_Date  '（診療録）受領日
                nud045ZALVANO010F010.Enabled = True           'BT_number'（診療録）数
                cmb047ZALVANO010F010.Enabled = True           ' （診療録）管理状況
                cmb050ZALVANO010F010.Enabled = True           '（診療録）保管場所
                cmb053ZALVANO010F010.Enabled = True           '（診療録）整理状況
                btn055ZALVANO010F010.Enabled = True           '受領者ボタン
                cmb056ZALVANO010F010.Enabled = True           '受領者
                dte061ZALVANO010F010.Enabled = True           'BT_Date  '（サマリ）受領日
                nud063ZALVANO010F010.Enabled = True           'BT_number'（サマリ）数
                cmb064ZALVANO010F010.Enabled = True           '（サマリ）管理状況
                cmb066ZALVANO010F010.Enabled = True           '（サマリ）保管場所
                rdo069ZALVANO010F010.Enabled = True           '（サマリ作成者）代表医師 
                rdo070ZALVANO010F010.Enabled = True           '（サマリ作成者）作成者指定
                btn071ZALVANO010F010.Enabled = True           '（サマリ作成者）作成者ボタン
                cmb072ZALVANO010F010.Enabled = True           '（サマリ作成者）作成者
                dte075ZALVANO010F010.Enabled = True           'BT_Date  '（サマリ）サマリ承認日
                dte080ZALVANO010F010.Enabled = True           'BT_Date  '（貸出物３）受領日
                nud082ZALVANO010F010.Enabled = True           'BT_number'（貸出物３）数
                cmb083ZALVANO010F010.Enabled = True           '（貸出物３）管理状況
                cmb085ZALVANO010F010.Enabled = True           '（貸出物３）保管場所
                dte091ZALVANO010F010.Enabled = True           'BT_Date  '（貸出物４）受領日
                nud093ZALVANO010F010.Enabled = True           'BT_number'（貸出物４）数
                cmb094ZALVANO010F010.Enabled = True           '（貸出物４）管理状況
                cmb096ZALVANO010F010.Enabled = True           '（貸出物４）保管場所
                dte102ZALVANO010F010.Enabled = True           'BT_Date  '（貸出物５）受領日
                nud104ZALVANO010F010.Enabled = True           'BT_number'（貸出物５）数
                cmb105ZALVANO010F010.Enabled = True           '（貸出物５）管理状況
                cmb107ZALVANO010F010.Enabled = True           '（貸出物５）保管場所
                ' Unlike the entry fields above, the receipt button is off here, so values can be
                ' typed but not submitted until the grid has rows.
                btn114ZALVANO010F010.Enabled = False          '受領ボタン
                pnl117ZALVANO010F010.Enabled = False          '（受領一覧印刷）Panel
                grp124ZALVANO010F010.Enabled = False          '（氏名有無）GroupBox
            End If

        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its stack trace kept, so
            ' callers see any failure from the checks or control updates unchanged.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' （受領）貸出物検索処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub srcReceipt()
        ' Each step below returns early on failure, and no control is changed until the fetched
        ' rows pass the size limit.
        log(clsSysMst.logLevel.DBG, "srcReceipt", "（受領）検索起動処理")
        Try
            '入力チェック
            If Not chkSearchReceipt() Then
                Return
            End If
            '更新されている場合、Gridをクリアします。
            If Not pdtReceipt Is Nothing Then
                ' When the selected rows show an update, the held table's rows are emptied before
                ' the fetch, and its columns stay. The merge below then builds on an empty table
                ' instead of keeping the earlier rows. The clear happens before any later return,
                ' so it stands even if the fetch yields Nothing or too many rows.
                If chkUpdated(dgv038ZALVANO010F010, C_COL_RECEIPT_SELECTED) Then                      '選択行に更新がある
                    pdtReceipt.Rows.Clear()
                End If
            End If
            '選択処理実行
            Dim dt As DataTable = GetReceipt(clsZALVANO020F020.Enum_SelType.NormalSelect)

            ' A Nothing result ends the search with no message, and the grid binding and counts
            ' are left as they were.
            If dt Is Nothing Then
                Return
            End If

            '最大件数チェック
            If dt.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then
                ' The limit is the ENV_00055 environment value converted with CLng, and it is
                ' compared with the fetched rows only, not the merged total. For example, with a
                ' limit of 1000, a fetch of 1001 rows shows E0017 and returns before the merge,
                ' while 1000 rows continue.
                showMsg("E0017", "表示件数が" & CStr(CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055))) & "件を", _
                                 "条件を見直し、再度検索してください。")
                Return
            End If
            ' The merged table is stored back in pdtReceipt and bound, so the next search merges
            ' into it.
            pdtReceipt = mergeDataTableMngInfo(pdtReceipt, dt)               'テーブルマージ
            Me.dgv038ZALVANO010F010.DataSource = pdtReceipt                      'データソース 
            setGridStyle(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010)            'Grid設定 
            updDisplayCount(C_COL_RECEIPT_SELECTED, dgv038ZALVANO010F010, lbl034ZALVANO010F010, lbl036ZALVANO010F010)       '件数表示
            ' This must follow the DataSource assignment, because it reads dgv038's row count to
            ' choose the enabled state.
            setControlStyleReceipt()                                        'Control設定
            '返却番号初期値設定
            If Me.rdo021ZALVANO010F010.Checked = True Then
                ' Focus moves to the number field only in the patient number plus entry number
                ' mode.
                Me.msk023ZALVANO010F010.Focus()
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region
#Region "検索処理"
    ''' <summary>
    '''  （受領）検索入力チェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkSearchReceipt() As Boolean
        ' Returns True only when every check passes. Errors from all the required-field checks are
        ' collected first and then shown together.
        log(clsSysMst.logLevel.DBG, "chkSearchReceipt", "（受領）検索入力チェック処理")
        Try
            ' With Visible, ValidateChildren runs the Validating events of the visible child
            ' controls and returns False if any handler cancels. This return comes before any
            ' error is added, so no error window is opened.
            If Not ValidateChildren(ValidationConstraints.Visible) Then Return False

            '1) 必須入力項目⇒画面表示時にクリア
            If Not (chk003ZALVANO010F010.Checked OrElse _
                    chk004ZALVANO010F010.Checked OrElse _
                    chk005ZALVANO010F010.Checked OrElse _
                    chk006ZALVANO010F010.Checked OrElse _
                    chk007ZALVANO010F010.Checked) Then
                ' At least one of the five item checkboxes must be ticked. The error is tied to
                ' chk003 by name whichever of them is missing.
                addErrList("E0014", chk003ZALVANO010F010.Name, chk003ZALVANO010F010.Text, "貸出物", Nothing)     'Messageid "貸出物" 
            End If
            '2)-(番号の種類ごと)-番号の必須チェック
            If String.IsNullOrEmpty(msk023ZALVANO010F010.Text) Then
                If Me.rdo019ZALVANO010F010.Checked Then       '①患者番号
                    addErrList("E0016", msk023ZALVANO010F010.Name, rdo019ZALVANO010F010.Text, rdo019ZALVANO010F010.Text, Nothing)   '患者番号
                ElseIf Me.rdo020ZALVANO010F010.Checked Then   '②病歴番号
                    addErrList("E0016", msk023ZALVANO010F010.Name, rdo020ZALVANO010F010.Text, rdo020ZALVANO010F010.Text, Nothing)   '病歴番号
                ElseIf Me.rdo021ZALVANO010F010.Checked Then   '③患者番号＋入番
                    ' Mode ③ reports the missing number with rdo019's text, the same label as mode
                    ' ①, and not rdo021's own text.
                    addErrList("E0016", msk023ZALVANO010F010.Name, rdo019ZALVANO010F010.Text, rdo019ZALVANO010F010.Text, Nothing)   '患者番号
                ElseIf Me.rdo022ZALVANO010F010.Checked Then   '④バーコード
                    ' Barcode mode adds no error for an empty number field. If nothing is recorded
                    ' yet, it returns False with no error window. If the item-checkbox error is
                    ' already recorded, the count is 1, so the code falls through and that error
                    ' is shown.
                    If getErrCount() = 0 Then Return False
                End If
            End If
            ' The entry number is checked only while its field is visible, whichever number mode
            ' is selected.
            If num024ZALVANO010F010.Visible Then
                '入番
                If String.IsNullOrEmpty(num024ZALVANO010F010.Text) Then
                    addErrList("E0016", num024ZALVANO010F010.Name, "入番", "入番", Nothing)
                End If
            End If

            '必須エラーが存在する場合	
            If getErrCount() > 0 Then
                ' Windowingの表示
                nextErrForm()
                ' nextErrForm shows the recorded errors, and False stops srcReceipt before any
                ' fetch.
                Return False
            End If
            ' True is reached only when validation succeeded and no error was recorded by any
            ' check above.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
