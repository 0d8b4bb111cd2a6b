' Runs the search for the return side of the lending form. It checks the search inputs, fetches
' matching rows, merges them into the shared table pdtBack that backs grid dgv241, and then sets
' which buttons and inputs can be used. srcBackInfo drives the flow in order: chkSearchBack,
' GetBack, the row-limit check, the merge, the grid binding, the count update and finally
' setControlStyleBack. getKonzaiBack and getUnitBack both read the same five lending-unit
' checkboxes into a flag array for the helpers chkKonzai and getMaxUnit. chkSearchBack queues
' input errors with addErrList and counts them with getErrCount before any search runs.
Imports TELREMEX

Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

#Region "Grobal"
    'バック情報

#End Region

#Region "Const"
    'グリッド列名

    'スリップコード桁数

#End Region

#Region "（返却）管理単位混在チェック処理"
    ''' <summary>
    ''' （返却）管理単位混在チェック処理
    ''' </summary>
    Private Function getKonzaiBack() As Boolean
        log(clsSysMst.logLevel.DBG, "getKonzaiBack", "（返却）管理単位混在チェック処理")
        Try

            'フォームのチェックボックスをLISTに入れる
            Dim list(5) As Integer
            ' The array has six slots, 0 to 5, and slot 0 is never set. chk215 maps to slot 1 and
            ' so on up to chk219 in slot 5, each holding 1 when checked and 0 otherwise.
            If chk215ZALVANO010F010.Checked Then
                list(1) = 1
            End If
            If chk216ZALVANO010F010.Checked Then
                list(2) = 1
            End If
            If chk217ZALVANO010F010.Checked Then
                list(3) = 1
            End If
            If chk218ZALVANO010F010.Checked Then
                list(4) = 1
            End If
            If chk219ZALVANO010F010.Checked Then
                list(5) = 1
            End If

            '管理単位混在関数起動
            If chkKonzai(list) = True Then
                ' The result is inverted: this function returns False when chkKonzai returns True,
                ' and True when chkKonzai returns False.
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Throw with no argument rethrows the original exception with its stack trace, so the
            ' catch adds nothing but passes the error to the caller.
            Throw
        End Try
    End Function
#End Region

#Region "（返却）管理単位取得処理"
    ''' <summary>
    ''' （返却）管理単位取得処理
    ''' </summary>
    Private Function getUnitBack() As clsConst.Enum_LendUnit
        log(clsSysMst.logLevel.DBG, "getUnitBack", "（返却）管理単位取得処理")
        Try

            'フォームのチェックボックスをLISTに入れる
            Dim list(5) As Integer
            ' Builds the same slot 1 to 5 flag array as getKonzaiBack. With no box checked every
            ' slot is 0, and the result for that case is whatever getMaxUnit returns.
            If chk215ZALVANO010F010.Checked Then
                list(1) = 1
            End If
            If chk216ZALVANO010F010.Checked Then
                list(2) = 1
            End If
            If chk217ZALVANO010F010.Checked Then
                list(3) = 1
            End If
            If chk218ZALVANO010F010.Checked Then
                list(4) = 1
            End If
            If chk219ZALVANO010F010.Checked Then
                list(5) = 1
            End If

            '最も上位の管理単位は
            Return getMaxUnit(list)

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "（返却）コントロールスタイル設定"
    ''' <summary> 
    ''' （返却）コントロールスタイル設定
    ''' </summary> 
    Private Sub setControlStyleBack()
        log(clsSysMst.logLevel.DBG, "setControlStyleBack", "（返却）コントロールスタイル設定")
        Try

            'データグリッドにデータが存在するか
            If dgv241ZALVANO010F010.Rows IsNot Nothing AndAlso dgv241ZALVANO010F010.Rows.Count > 0 Then

                '選択フラグがデータグリッドに存在する
                If chkUpdatedOrAlreadyUpdateOrUpdatedError(dgv241ZALVANO010F010, C_COL_BACK_SELECTED) Then

                    '検索ボタン押下後
                    '更新後
                    btn220ZALVANO010F010.Enabled = True '貸出へ
                    ' This branch runs when chkUpdatedOrAlreadyUpdateOrUpdatedError returns True
                    ' for the selection column. Selection, clearing of unselected rows and the
                    ' return inputs are locked, while moving on, sorting, full clear, printing and
                    ' the name option are enabled.
                    btn221ZALVANO010F010.Enabled = True 'サマリ受領へ
                    btn232ZALVANO010F010.Enabled = False '全選択
                    btn233ZALVANO010F010.Enabled = False '全解除
                    btn234ZALVANO010F010.Enabled = True '並べ替え
                    btn235ZALVANO010F010.Enabled = False '選択外クリア
                    btn236ZALVANO010F010.Enabled = True '全クリア
                    dte243ZALVANO010F010.Enabled = False '返却日
                    btn244ZALVANO010F010.Enabled = False '返却取扱者ボタン
                    cmb245ZALVANO010F010.Enabled = False '返却取扱者
                    btn247ZALVANO010F010.Enabled = False '返却
                    pnl250ZALVANO010F010.Enabled = True  '返却一覧印刷
                    grp257ZALVANO010F010.Enabled = True  '氏名有無

                Else

                    ' Rows exist but the flag check failed, so select, sort, clearing, the return
                    ' date, handler and return button are enabled, while the print panel and the
                    ' name option stay locked.
                    btn220ZALVANO010F010.Enabled = False '貸出へ
                    btn221ZALVANO010F010.Enabled = False 'サマリ受領へ
                    btn232ZALVANO010F010.Enabled = True '全選択
                    btn233ZALVANO010F010.Enabled = True '全解除
                    btn234ZALVANO010F010.Enabled = True '並べ替え
                    btn235ZALVANO010F010.Enabled = True '選択外クリア
                    btn236ZALVANO010F010.Enabled = True '全クリア

                    dte243ZALVANO010F010.Enabled = True  '返却日
                    btn244ZALVANO010F010.Enabled = True  '返却取扱者ボタン
                    cmb245ZALVANO010F010.Enabled = True  '返却取扱者

                    btn247ZALVANO010F010.Enabled = True  '返却
                    pnl250ZALVANO010F010.Enabled = False '返却一覧印刷
                    grp257ZALVANO010F010.Enabled = False  '氏名有無

                End If

            Else

                '初期表示後
                btn220ZALVANO010F010.Enabled = False '貸出へ
                btn221ZALVANO010F010.Enabled = False 'サマリ受領へ
                btn232ZALVANO010F010.Enabled = False '全選択
                btn233ZALVANO010F010.Enabled = False '全解除
                ' With no rows, sorting and selection are off, but the return date and the
                ' return handler stay editable.
                btn234ZALVANO010F010.Enabled = False '並べ替え
                btn235ZALVANO010F010.Enabled = False '選択外クリア
                btn236ZALVANO010F010.Enabled = False '全クリア

                dte243ZALVANO010F010.Enabled = True  '返却日
                btn244ZALVANO010F010.Enabled = True  '返却取扱者ボタン
                cmb245ZALVANO010F010.Enabled = True  '返却取扱者

                ' With an empty grid, this method leaves the return button disabled along with
                ' printing and the name option.
                btn247ZALVANO010F010.Enabled = False  '返却
                pnl250ZALVANO010F010.Enabled = False '返却一覧印刷
                grp257ZALVANO010F010.Enabled = False   '氏名有無

            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "（返却）検索起動処理"
    ''' <summary> 
    ''' （返却）検索起動処理
    ''' </summary> 
    Private Sub srcBackInfo()
        log(clsSysMst.logLevel.DBG, "srcBackInfo", "（返却）検索起動処理")
        Try

            '検索チェック
            If chkSearchBack() = False Then
                ' A failed check stops the search before pdtBack is touched, so the previous
                ' results stay on screen.
                Exit Sub
            End If

            'バックデータテーブルにデータが取得済み
            If pdtBack IsNot Nothing Then

                'データグリッドで全項目未更新
                If chkUpdated(dgv241ZALVANO010F010, C_COL_BACK_SELECTED) Then

                    'バックデータテーブルクリア
                    pdtBack.Rows.Clear()

                End If

            End If

            '検索処理
            Dim dt As DataTable = GetBack(clsZALVANO020F020.Enum_SelType.NormalSelect)
            ' GetBack is asked for a normal select. A Nothing result ends the search without
            ' rebinding the grid, although pdtBack may already have been emptied by the clear
            ' above.
            If dt Is Nothing Then
                Exit Sub
            End If
            ' The limit is read from environment setting ENV_00055 and converted with CLng. For a
            ' limit of 500, 500 rows pass, while 501 rows show message E0017 and stop.
            If dt.Rows.Count > CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) Then

                showMsg("E0017", "表示件数が" & CLng(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055)) & "件を", "条件を見直し、再度検索してください。")
                ' Leaving here skips the merge, so none of the fetched rows reach pdtBack or the
                ' grid. setControlStyleBack runs only after the new DataSource is bound, so its
                ' row count reflects the merged data.
                Exit Sub

            End If

            'マージ
            pdtBack = mergeDataTableMngInfo(pdtBack, dt)

            'データソース
            dgv241ZALVANO010F010.DataSource = pdtBack

            'グリッドスタイル
            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)

            '件数設定
            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)

            'コントロールスタイル設定
            setControlStyleBack()

            'スリップチェック
            If rdo227ZALVANO010F010.Checked Then

                'スリップフォーカス
                msk228ZALVANO010F010.Focus()

            End If

        Catch ex As Exception
            ' Exceptions reach the caller unchanged, and no grid or button state is restored.
            Throw
        End Try
    End Sub

#End Region

#Region "（返却）検索チェック処理"
    ''' <summary> 
    ''' （返却）検索チェック処理
    ''' </summary> 
    Private Function chkSearchBack() As Boolean
        log(clsSysMst.logLevel.DBG, "chkSearchBack", "（返却）検索チェック処理")
        Try

            'バリデーションチェック
            If ValidateChildren(ValidationConstraints.Visible) = False Then
                ' ValidateChildren runs the Validating handlers of the visible child controls. If
                ' any of them cancels, the search stops before the custom checks below add
                ' anything to the error list.
                Return False
            End If

            '貸出単位
            If chk215ZALVANO010F010.Checked = False AndAlso _
                  chk216ZALVANO010F010.Checked = False AndAlso _
                  chk217ZALVANO010F010.Checked = False AndAlso _
                  chk218ZALVANO010F010.Checked = False AndAlso _
                  chk219ZALVANO010F010.Checked = False Then

                ' E0014 is queued against chk215 when none of the five lending-unit boxes is
                ' checked. Checking then continues, so several errors can be reported together.
                addErrList("E0014", chk215ZALVANO010F010.Name, chk215ZALVANO010F010.Text, "貸出物", Nothing)
            End If

            '番号に入力があるか
            If String.IsNullOrEmpty(msk228ZALVANO010F010.Text) = True Then

                '患者番号
                If rdo223ZALVANO010F010.Checked Then

                    ' When the number box is empty, each number-type radio queues E0016 under its
                    ' own caption, except the barcode option. The barcode option queues nothing:
                    ' it returns False at once if no error is queued yet, and otherwise falls
                    ' through to the error handling at the end, so an empty barcode never passes.
                    addErrList("E0016", msk228ZALVANO010F010.Name, rdo223ZALVANO010F010.Text, rdo223ZALVANO010F010.Text, Nothing)

                ElseIf rdo224ZALVANO010F010.Checked Then

                    addErrList("E0016", msk228ZALVANO010F010.Name, rdo224ZALVANO010F010.Text, rdo224ZALVANO010F010.Text, Nothing)

                ElseIf rdo226ZALVANO010F010.Checked Then
                    'バーコード
                    '属性：任意
                    If getErrCount() = 0 Then Return False

                ElseIf rdo227ZALVANO010F010.Checked Then
                    '患者番号＋入番

                    addErrList("E0016", msk228ZALVANO010F010.Name, rdo227ZALVANO010F010.Text, rdo227ZALVANO010F010.Text, Nothing)

                End If

            End If

            'スリプNo
            If rdo225ZALVANO010F010.Checked Then

                'スリップコードは10桁か
                If msk228ZALVANO010F010.Text.Length <> C_LEN_SLIP_CD Then

                    ' A slip number is checked by length alone, and any length other than
                    ' C_LEN_SLIP_CD queues E0016.
                    addErrList("E0016", msk228ZALVANO010F010.Name, rdo225ZALVANO010F010.Text, rdo225ZALVANO010F010.Text, Nothing)

                End If

            End If

            '入番
            If num229ZALVANO010F010.Visible Then

                ' num229 is required only while it is visible. When hidden, its content is
                ' ignored.
                If String.IsNullOrEmpty(num229ZALVANO010F010.Text) Then
                    '必須

                    addErrList("E0016", num229ZALVANO010F010.Name, "入番", "入番", Nothing)

                End If

            End If

            'エラーへ
            If getErrCount() > 0 Then

                'フォーカス移動
                nextErrForm()

                ' A single queued error from any of the checks above is enough to fail the search.
                Return False

            End If

            ' Reaching this point means control validation passed and getErrCount reported no
            ' queued error.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


End Class
