' Runs the disease-name searches of a multi-tab selection form, filters the disease master table
' for display, and turns the chosen grid row into a return record. ChangedDataMTM_DISEASE narrows
' DataMTM_DISEASE into DataMTM_DISEASE_CH, which the search methods reuse as their result whenever
' the search text is empty. Otherwise a query method supplies a fresh table, which is kept in
' DataMTM_DISEASE_SE and bound to dgv059BRIVIVEL110F010. The confirm and add methods check the
' current row of that grid and of the ICD candidate grid dgv068BRIVIVEL110F010, set fret, and call
' getReturnDISEASE or AddReturnDISEASE, which append one master record to Returnsar. Confirm
' closes the form after one record, while add leaves it open so further rows can be appended, and
' ChkPrintCondition reads DataMTM_DISEASE_SE to decide whether output is allowed.
Imports TELREMEX
Imports TELREMEX.BT_Like

Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL.BRIVIVEL000F010

#Region "メソッド"

    ''' <summary>
    ''' SQLのパラメータのセット
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub setSqlPara(ByVal db As clsDB)
        ' Both affixes stay Nothing unless a match mode sets them; VB's & treats Nothing as an
        ' empty string, so ExactMatch, or any other MatchingCriteria value, sends the converted
        ' text with no wildcard at all.
        Dim strEnd As String = Nothing
        Dim strTop As String = Nothing

        log(clsSysMst.logLevel.DBG, "setSqlPara", "索引用語検索タブ用SQLパラメータをセットする Start")

        Try
            '検索コード
            db.setParamDa("@SEARCH_CD", clsDB.Enum_dbType.dbNVarChar)
            '漢字カナ区分（カナ）
            db.setParamDa("@KNM_KANJI_DIV_KNM_RDO", clsDB.Enum_dbType.dbNVarChar)
            '漢字カナ区分（漢字）
            db.setParamDa("@KNM_KANJI_DIV_KANJI_RDO", clsDB.Enum_dbType.dbNVarChar)

            ' The % goes after the text for PrefixMatch, before it for BackwardMatch, on both sides for
            ' BroadMatch and nowhere for ExactMatch. For BroadMatch and a text of A01 the
            ' parameter is % + getDtItmLike("A01") + %.
            Select Case True
                ' Select Case True runs only the first case whose comparison is True, so at most
                ' one affix layout is applied.
                Case lik044BRIVIVEL110F010.MatchingCriteria = Enum_MatchingCriteria.PrefixMatch
                    strEnd = "%"
                Case lik044BRIVIVEL110F010.MatchingCriteria = Enum_MatchingCriteria.BackwardMatch
                    strTop = "%"
                Case lik044BRIVIVEL110F010.MatchingCriteria = Enum_MatchingCriteria.BroadMatch
                    strTop = "%"
                    strEnd = "%"
                ' ExactMatch has an empty body on purpose. In the setValDa calls below, the third
                ' argument is True when the search box is empty or the radio button is unchecked;
                ' a checked radio sends the string "-1" from CStr(-1), an unchecked one an empty
                ' string.
                Case lik044BRIVIVEL110F010.MatchingCriteria = Enum_MatchingCriteria.ExactMatch
            End Select
            ' 検索コード
            db.setValDa("@SEARCH_CD", strTop & cliCom.getDtItmLike(txt042BRIVIVEL110F010.Text) & strEnd, String.IsNullOrEmpty(txt042BRIVIVEL110F010.Text))

            ' 漢字カナ区分（カナ）
            db.setValDa("@KNM_KANJI_DIV_KNM_RDO", IIf(rdo040BRIVIVEL110F010.Checked, CStr(-1), String.Empty), Not rdo040BRIVIVEL110F010.Checked)
            ' 漢字カナ区分（漢字）
            db.setValDa("@KNM_KANJI_DIV_KANJI_RDO", IIf(rdo039BRIVIVEL110F010.Checked, CStr(-1), String.Empty), Not rdo039BRIVIVEL110F010.Checked)

        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its original stack trace,
            ' so the Try is only a pass-through; every method below repeats this pattern.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索タブの検索処理
    ''' </summary>
    ''' <remarks>検索タブの検索処理を行う</remarks>
    Private Sub SearchProc()
        log(clsSysMst.logLevel.DBG, "SearchProc", "検索タブ検索処理 Start")

        Try
            ' ＷｉagCursor
            Cursor = Cursors.WaitCursor

            ' ValidateChildren validates every child control; if any fails the whole search is
            ' skipped, and the Finally block still restores the cursor.
            If ValidateChildren() = True Then
                'ラベルのクリア
                lbl061BRIVIVEL110F010.Text = Nothing

                ' With the representative-name box checked the result comes from setMTM_DISEASE();
                ' otherwise the source depends on whether the free-text box is empty.
                If chk030BRIVIVEL110F010.Checked Then
                    '代表病名で検索の時
                    If DataMTM_DISEASE_SE Is Nothing Then
                        ' With no earlier result table nothing is searched; Exit Sub inside Try
                        ' still runs Finally, so the cursor is reset while the count label stays
                        ' cleared.
                        Exit Sub
                    Else
                        DataMTM_DISEASE_SE = setMTM_DISEASE()
                        dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
                    End If
                Else
                    '全ての病態病名で検索の時
                    If String.IsNullOrEmpty(txt029BRIVIVEL110F010.Text) Then
                        ' An empty search text shows the whole display-filtered master table; SE
                        ' and CH then refer to the same DataTable object rather than two copies.
                        DataMTM_DISEASE_SE = DataMTM_DISEASE_CH
                        dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
                    Else
                        DataMTM_DISEASE_SE = getMTM_DISEASE()
                        dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
                    End If
                End If
                ' 取得件数を表示する
                lbl061BRIVIVEL110F010.Text = CType(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                '追加時の場合
                If SearchMode = Enum_Mode.ADDITION Then
                    ' In add mode the 追加しました。 message left by AddProc is cleared so it is not read
                    ' as referring to the new result.
                    lbl060BRIVIVEL110F010.Text = Nothing
                End If
                dgv059BRIVIVEL110F010.Focus()

                ' With no hits the detail labels and ICD candidate grid are emptied so nothing
                ' from the previous selection stays on screen.
                If CType(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count = 0 Then
                    lbl063BRIVIVEL110F010.Text = Nothing
                    lbl064BRIVIVEL110F010.Text = Nothing
                    lbl065BRIVIVEL110F010.Text = Nothing
                    lbl067BRIVIVEL110F010.Text = Nothing
                    ' ICD表示を非表示に
                    With dgv068BRIVIVEL110F010
                        ' Clone copies the columns but no rows, so dgv068's RowCount drops to 0
                        ' and the confirm and add methods then skip their ICD candidate check.
                        If TypeOf (.DataSource) Is DataTable Then
                            ' データテーブルのスキーマのみ取得
                            .DataSource = CType(.DataSource, DataTable).Clone
                        End If
                        ' The candidate grid and the two buttons stay disabled until other code
                        ' enables them again.
                        .Enabled = False
                    End With
                    btn069BRIVIVEL110F010.Enabled = False
                    btn070BRIVIVEL110F010.Enabled = False
                    ' 「該当するデータがありません」メッセージを出力する
                    showMsg("E0010")
                    ' 検索条件の先頭テキストボックスにフォーカスを設定する
                    setFocus(True)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' カーソルを元に戻す
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 検索タブの検索処理を行う
    ''' </summary>
    ''' <remarks>検索タブの検索処理を行う</remarks>
    Private Sub SearchProc1()
        ' Index-word search fills a separate grid, dgv046BRIVIVEL110F010, and
        ' DataMTM_DISEASE_FROM_INDEX_WORD; it leaves DataMTM_DISEASE_SE and the count label
        ' untouched, so ChkPrintCondition still sees the last result of another tab.
        log(clsSysMst.logLevel.DBG, "SearchProc1", "索引用語検索タブ検索処理 Start")

        Try
            ' ＷｉagCursor
            Cursor = Cursors.WaitCursor

            If ValidateChildren() = True Then
                Select Case True
                    ' Empty text lists every index word and reuses the display-filtered table
                    ' DataMTM_DISEASE_CH for the disease side instead of querying.
                    Case String.IsNullOrEmpty(txt042BRIVIVEL110F010.Text) = True
                        '病名情報を取得する(全索引用語)
                        dgv046BRIVIVEL110F010.DataSource = getMTM_DISEASE_INDEX_WORD_ALL()
                        '病名情報を取得する(全索引用語)
                        DataMTM_DISEASE_FROM_INDEX_WORD = DataMTM_DISEASE_CH
                    ' Non-empty text runs two queries: one for the index words shown in the grid
                    ' and one for the diseases reached from them.
                    Case Else
                        '病名情報を取得する
                        dgv046BRIVIVEL110F010.DataSource = getMTM_DISEASE_INDEX_WORD()
                        '病名情報を取得する
                        DataMTM_DISEASE_FROM_INDEX_WORD = getMTM_DISEASE_FROM_INDEX_WORD()
                End Select
            End If
            '追加時の場合
            If SearchMode = Enum_Mode.ADDITION Then
                ' This test sits outside the ValidateChildren check, so in add mode the added
                ' message is cleared even when validation fails.
                lbl060BRIVIVEL110F010.Text = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' カーソルを元に戻す
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 検索タブの検索処理を行う
    ''' </summary>
    ''' <remarks>検索タブの検索処理を行う</remarks>
    Private Sub SearchProc2()
        log(clsSysMst.logLevel.DBG, "SearchProc2", "複数文字列検索タブ病名検索処理 Start")

        Try
            ' ＷｉagCursor
            Cursor = Cursors.WaitCursor

            If ValidateChildren() = True Then
                'ラベルのクリア
                lbl061BRIVIVEL110F010.Text = Nothing

                Select Case True
                    ' Same shape as the free-text branch of SearchProc: an empty multi-string box
                    ' shows the whole filtered master table, otherwise getMTM_DISEASE_Plurals
                    ' supplies a new table.
                    Case String.IsNullOrEmpty(txt053BRIVIVEL110F010.Text) = True

                        '病名情報を取得する(全病名)
                        DataMTM_DISEASE_SE = DataMTM_DISEASE_CH
                        dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
                    Case Else
                        '病名情報を取得する
                        DataMTM_DISEASE_SE = getMTM_DISEASE_Plurals()
                        dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE
                End Select
                ' 取得件数を表示する
                lbl061BRIVIVEL110F010.Text = CType(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                '追加時の場合
                If SearchMode = Enum_Mode.ADDITION Then
                    lbl060BRIVIVEL110F010.Text = Nothing
                End If
                dgv059BRIVIVEL110F010.Focus()

                ' Zero hits are handled as in SearchProc: details cleared, ICD grid reduced to its
                ' schema and disabled, E0010 shown and focus returned to the first search box with
                ' its text selected.
                If CType(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count = 0 Then
                    lbl063BRIVIVEL110F010.Text = Nothing
                    lbl064BRIVIVEL110F010.Text = Nothing
                    lbl065BRIVIVEL110F010.Text = Nothing
                    lbl067BRIVIVEL110F010.Text = Nothing
                    ' ICD表示を非表示に
                    With dgv068BRIVIVEL110F010
                        If TypeOf (.DataSource) Is DataTable Then
                            ' データテーブルのスキーマのみ取得
                            .DataSource = CType(.DataSource, DataTable).Clone
                        End If
                        .Enabled = False
                    End With
                    btn069BRIVIVEL110F010.Enabled = False
                    btn070BRIVIVEL110F010.Enabled = False
                    ' 「該当するデータがありません」メッセージを出力する
                    showMsg("E0010")
                    ' 検索条件の先頭テキストボックスにフォーカスを設定する
                    setFocus(True)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' カーソルを元に戻す
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 検索タブの検索処理を行う
    ''' </summary>
    ''' <remarks>検索タブの検索処理を行う</remarks>
    Private Sub SearchProc3()
        log(clsSysMst.logLevel.DBG, "SearchProc3", "複数ＩＣＤ候補検索病名検索処理 Start")

        Try
            ' ＷｉagCursor
            Cursor = Cursors.WaitCursor

            ' Unlike the other searches there is no empty-input fallback;
            ' getMTM_DISEASE_PLURAL_ICD_CANDIDATE is always called once validation passes.
            If ValidateChildren() = True Then
                'ラベルのクリア
                lbl061BRIVIVEL110F010.Text = Nothing

                '病名情報を取得する
                DataMTM_DISEASE_SE = getMTM_DISEASE_PLURAL_ICD_CANDIDATE()
                '検索処理後データテーブルを退避
                dgv059BRIVIVEL110F010.DataSource = DataMTM_DISEASE_SE

                ' 取得件数を表示する
                lbl061BRIVIVEL110F010.Text = CType(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                '追加時の場合
                If SearchMode = Enum_Mode.ADDITION Then
                    lbl060BRIVIVEL110F010.Text = Nothing
                End If
                dgv059BRIVIVEL110F010.Focus()

                If CType(dgv059BRIVIVEL110F010.DataSource, DataTable).Rows.Count = 0 Then
                    lbl063BRIVIVEL110F010.Text = Nothing
                    lbl064BRIVIVEL110F010.Text = Nothing
                    lbl065BRIVIVEL110F010.Text = Nothing
                    lbl067BRIVIVEL110F010.Text = Nothing
                    ' ICD表示を非表示に
                    With dgv068BRIVIVEL110F010
                        If TypeOf (.DataSource) Is DataTable Then
                            ' データテーブルのスキーマのみ取得
                            .DataSource = CType(.DataSource, DataTable).Clone
                        End If
                        .Enabled = False
                    End With
                    btn069BRIVIVEL110F010.Enabled = False
                    btn070BRIVIVEL110F010.Enabled = False
                    ' 「該当するデータがありません」メッセージを出力する
                    showMsg("E0010")
                    ' 検索条件の先頭テキストボックスにフォーカスを設定する
                    setFocus(True)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' カーソルを元に戻す
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 確定処理
    ''' </summary>
    ''' <remarks>確定処理を行う</remarks>
    Private Sub UpdProc()
        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try
            ' A failed validation leaves fret unchanged and the form open.
            If ValidateChildren() = True Then
                ' No current cell, or a cell outside the data columns, means no disease is chosen;
                ' fret becomes CANSEL and the form stays open for another try.
                If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                    ' 「病名を選択してください」メッセージを出力する
                    fret = Enum_FormReturn.CANSEL
                    showMsg("E0020", "病名を選択", Nothing)
                Else
                    '複数ＩＣＤ候補がある病態病名の場合
                    If Not dgv068BRIVIVEL110F010.RowCount = 0 Then
                        ' When the chosen disease has ICD candidates, the candidate grid's current
                        ' row must be selected, not merely current; otherwise the confirm is
                        ' refused before any record is read.
                        If dgv068BRIVIVEL110F010.CurrentRow.Selected = False Then
                            fret = Enum_FormReturn.CANSEL
                            showMsg("E0020", "複数ＩＣＤ候補があります。選択", Nothing)
                            Exit Sub
                        End If
                    End If
                    ' The first cell of the current row must hold text; a row whose first cell is
                    ' empty counts as no selection.
                    If String.IsNullOrEmpty(dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(0).Value.ToString) Then
                        fret = Enum_FormReturn.CANSEL
                        showMsg("E0020", "病名を選択", Nothing)
                        Exit Sub
                    End If
                    ' リターンコードに"確定"を設定する
                    fret = Enum_FormReturn.OK
                    ' 戻り値用の情報を取得する
                    getReturnDISEASE()
                    ' 画面を閉じる
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 確定処理（複数分類）
    ''' </summary>
    ''' <remarks>確定処理を行う</remarks>
    Private Sub UpdProc1()
        ' Same checks as UpdProc except the empty-first-cell test, so a row whose first cell is
        ' blank can still be confirmed here.
        log(clsSysMst.logLevel.DBG, "UpdProc1", "確定処理(複数分類) Start")

        Try
            If ValidateChildren() = True Then
                If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                    ' 「病名を選択してください」メッセージを出力する
                    fret = Enum_FormReturn.CANSEL
                    showMsg("E0020", "病名を選択", Nothing)
                Else
                    '複数ＩＣＤ候補がある病態病名の場合
                    If Not dgv068BRIVIVEL110F010.RowCount = 0 Then
                        If dgv068BRIVIVEL110F010.CurrentRow.Selected = False Then
                            fret = Enum_FormReturn.CANSEL
                            showMsg("E0020", "複数ＩＣＤ候補があります。選択", Nothing)
                            Exit Sub
                        End If
                    End If

                    ' リターンコードに"確定"を設定する
                    fret = Enum_FormReturn.OK
                    ' 戻り値用の情報を取得する
                    getReturnDISEASE()
                    ' 画面を閉じる
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 追加処理
    ''' </summary>
    ''' <remarks>追加処理を行う</remarks>
    Private Sub AddProc()
        ' Unlike UpdProc there is no ValidateChildren call and no Close: each successful call
        ' appends one record to Returnsar and the form stays open for more.
        log(clsSysMst.logLevel.DBG, "AddProc", "追加処理 Start")

        Try
            If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                ' 「病名を選択してください」メッセージを出力する
                fret = Enum_FormReturn.CANSEL
                showMsg("E0020", "病名を選択", Nothing)
                ' Clears the previous added message so a failed attempt is not shown as added; the
                ' two later refusals leave the label as it was.
                lbl060BRIVIVEL110F010.Text = Nothing
            Else
                '複数ＩＣＤ候補がある病態病名の場合
                If Not dgv068BRIVIVEL110F010.RowCount = 0 Then
                    If dgv068BRIVIVEL110F010.CurrentRow.Selected = False Then
                        fret = Enum_FormReturn.CANSEL
                        showMsg("E0020", "複数ＩＣＤ候補があります。選択", Nothing)
                        Exit Sub
                    End If
                End If
                If String.IsNullOrEmpty(dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(0).Value.ToString) Then
                    fret = Enum_FormReturn.CANSEL
                    showMsg("E0020", "病名を選択", Nothing)
                    Exit Sub
                End If
                ' リターンコードに"確定"を設定する
                fret = Enum_FormReturn.OK
                ' 戻り値用の情報を取得する
                AddReturnDISEASE()
                ' SearchProc, SearchProc1, SearchProc2 and SearchProc3 clear this text in add mode
                ' when a new search runs.
                lbl060BRIVIVEL110F010.Text = "追加しました。"
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 追加処理（複数分類）
    ''' </summary>
    ''' <remarks>追加処理を行う</remarks>
    Private Sub AddProc1()
        ' Same as AddProc without the empty-first-cell test.
        log(clsSysMst.logLevel.DBG, "AddProc1", "追加処理(複数分類) Start")

        Try
            If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                ' 「病名を選択してください」メッセージを出力する
                fret = Enum_FormReturn.CANSEL
                showMsg("E0020", "病名を選択", Nothing)
                lbl060BRIVIVEL110F010.Text = Nothing
            Else
                '複数ＩＣＤ候補がある病態病名の場合
                If Not dgv068BRIVIVEL110F010.RowCount = 0 Then
                    If dgv068BRIVIVEL110F010.CurrentRow.Selected = False Then
                        fret = Enum_FormReturn.CANSEL
                        showMsg("E0020", "複数ＩＣＤ候補があります。選択", Nothing)
                        Exit Sub
                    End If
                End If
                ' リターンコードに"確定"を設定する
                fret = Enum_FormReturn.OK
                ' 戻り値用の情報を取得する
                AddReturnDISEASE()
                lbl060BRIVIVEL110F010.Text = "追加しました。"
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' フォーカス制御
    ''' </summary>
    ''' <param name="pTextSelectAll">[入力]テキストボックスのテキストが全選択された状態の場合はtrue</param>
    ''' <remarks>フォーカス制御</remarks>
    Private Sub setFocus(Optional ByVal pTextSelectAll As Object = False)
        ' pTextSelectAll is an Object converted to Boolean where it is tested; SearchProc passes
        ' True so the search text is selected after focusing.
        log(clsSysMst.logLevel.DBG, "SetFocus", "フォーカス処理 Start")

        Try
            ' Tab index 0 focuses txt029, 1 the grid dgv035, 2 txt042 and 3 txt053; any other
            ' index leaves focus where it is.
            Select Case True
                Case tab018BRIVIVEL110F010.SelectedIndex = 0
                    txt029BRIVIVEL110F010.Focus()
                    If pTextSelectAll Then
                        txt029BRIVIVEL110F010.SelectAll()
                    End If
                Case tab018BRIVIVEL110F010.SelectedIndex = 1
                    dgv035BRIVIVEL110F010.Focus()
                    ' The grid's selection is cleared only while pbGrpSelected is False; setting
                    ' it True keeps later visits from wiping a selection the user made.
                    If Not pbGrpSelected Then
                        '病態グループ選択フラグがfalseの場合
                        dgv035BRIVIVEL110F010.ClearSelection()
                        pbGrpSelected = True
                    End If
                Case tab018BRIVIVEL110F010.SelectedIndex = 2
                    txt042BRIVIVEL110F010.Focus()
                    If pTextSelectAll Then
                        txt042BRIVIVEL110F010.SelectAll()
                    End If
                Case tab018BRIVIVEL110F010.SelectedIndex = 3
                    txt053BRIVIVEL110F010.Focus()
                    If pTextSelectAll Then
                        txt053BRIVIVEL110F010.SelectAll()
                    End If
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 病名マスタデータテーブル変更
    ''' </summary>
    ''' <remarks>データテーブルを表示用に変更する。</remarks>
    Private Sub ChangedDataMTM_DISEASE()
        ' Builds DataMTM_DISEASE_CH, the table the searches fall back to, in two passes: first by
        ' facility radio button, then by group and hidden flags.
        log(clsSysMst.logLevel.DBG, "ChangedDataMTM_DISEASE", "データテーブル変更 Start")

        Try
            Dim row As DataRow()                    ' データ行
            Dim cntGrp As Integer = 0               ' グループフラグの数
            Dim strGrp As String = Nothing          ' グループフラグの文字列

            ' rdo008 filters with MNG_DIV_F and rdo009 with MNG_DIV_U; rdo010, or no checked
            ' radio, takes the master table itself rather than a copy.
            Select Case True
                Case rdo008BRIVIVEL110F010.Checked        ' 自施設
                    row = DataMTM_DISEASE.Select(MNG_DIV_F)
                    DataMTM_DISEASE_CH = cliCom.getTableFromRows(DataMTM_DISEASE, row)
                Case rdo009BRIVIVEL110F010.Checked        ' 旧自施設
                    row = DataMTM_DISEASE.Select(MNG_DIV_U)
                    DataMTM_DISEASE_CH = cliCom.getTableFromRows(DataMTM_DISEASE, row)
                Case rdo010BRIVIVEL110F010.Checked        ' 全施設共通
                    DataMTM_DISEASE_CH = DataMTM_DISEASE
                Case Else
                    DataMTM_DISEASE_CH = DataMTM_DISEASE
            End Select

            ' An empty table returns here before the flag filter, and CH stays the empty table.
            If DataMTM_DISEASE_CH.Rows.Count = 0 Then
                Exit Sub
            End If

            ' 病態グループフラグ
            If chk012BRIVIVEL110F010.Visible Then
                ' A group flag counts only when its checkbox is both visible and checked; a hidden
                ' checked box is ignored.
                If chk012BRIVIVEL110F010.Checked Then
                    cntGrp = cntGrp + 1
                    strGrp = "( DSP_GRP1_FLG <> 0"
                End If
            End If
            If chk013BRIVIVEL110F010.Visible Then
                If chk013BRIVIVEL110F010.Checked Then
                    ' The first term opens the bracket and later ones join with OR; cntGrp only
                    ' ever rises from 0 to 1 and marks that the bracket is open. With boxes 1 and
                    ' 3 checked the text is ( DSP_GRP1_FLG <> 0 OR DSP_GRP3_FLG <> 0 followed by
                    ' ENDSQL.
                    If Not (cntGrp = 0) Then
                        strGrp = strGrp & " OR DSP_GRP2_FLG <> 0"
                    Else
                        cntGrp = cntGrp + 1
                        strGrp = "( DSP_GRP2_FLG <> 0"
                    End If
                End If
            End If
            If chk014BRIVIVEL110F010.Visible Then
                If chk014BRIVIVEL110F010.Checked Then
                    If Not (cntGrp = 0) Then
                        strGrp = strGrp & " OR DSP_GRP3_FLG <> 0"
                    Else
                        cntGrp = cntGrp + 1
                        strGrp = "( DSP_GRP3_FLG <> 0"
                    End If
                End If
            End If
            If chk015BRIVIVEL110F010.Visible Then
                If chk015BRIVIVEL110F010.Checked Then
                    If Not (cntGrp = 0) Then
                        strGrp = strGrp & " OR DSP_GRP4_FLG <> 0"
                    Else
                        cntGrp = cntGrp + 1
                        strGrp = "( DSP_GRP4_FLG <> 0"
                    End If
                End If
            End If
            If chk016BRIVIVEL110F010.Visible Then
                If chk016BRIVIVEL110F010.Checked Then
                    If Not (cntGrp = 0) Then
                        strGrp = strGrp & " OR DSP_GRP5_FLG <> 0"
                    Else
                        cntGrp = cntGrp + 1
                        strGrp = "( DSP_GRP5_FLG <> 0"
                    End If
                End If
            End If
            ' ENDSQL is appended once, after the last group term.
            If Not (cntGrp = 0) Then
                strGrp = strGrp & ENDSQL
            End If

            ' 非表示フラグ
            If chk017BRIVIVEL110F010.Checked = False Then
                '非表示も含めるがチェックされていない場合
                If String.IsNullOrEmpty(strGrp) Then
                    ' Unless the show-hidden box is checked, hidden rows are excluded: NONDSP_FLG
                    ' stands alone when no group term exists, otherwise it is joined with AND
                    ' after the group part.
                    strGrp = NONDSP_FLG
                Else
                    strGrp = strGrp & " AND NONDSP_FLG = 0"
                End If
            End If

            ' With no group term and the show-hidden box checked, strGrp stays Nothing and CH
            ' keeps the facility result unchanged.
            If Not String.IsNullOrEmpty(strGrp) Then
                '条件（病態グループフラグ、非表示フラグ）を設定している場合
                row = DataMTM_DISEASE_CH.Select(strGrp)
                ' The matching rows are copied into a new table by getTableFromRows, which
                ' replaces CH.
                DataMTM_DISEASE_CH = cliCom.getTableFromRows(DataMTM_DISEASE_CH, row)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 戻り値用病名マスタ情報取得
    ''' </summary>
    ''' <remarks>戻り値用病名マスタ情報取得する。</remarks>
    Private Sub getReturnDISEASE()
        log(clsSysMst.logLevel.DBG, "getReturnDISEASE", "戻り値用病名マスタ情報取得 Start")
        Dim obj_MtmDisease As clsMTM_DISEASE
        Dim data_MtmDisease As datMTM_DISEASE_OneRec = Nothing

        Try
            ' UpdProc, UpdProc1 and the add methods check the same condition first, so from them
            ' this exit is not reached.
            If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                Exit Sub
            Else
                'カラムを順に検索し値を取得する
                For Each column As DataGridViewColumn In dgv059BRIVIVEL110F010.Columns
                    Select Case True
                        '管理区分の場合
                        Case column.DataPropertyName = "MNG_DIV"
                            ' The loop does not stop at a match, so if several columns bind
                            ' MNG_DIV the last one's value wins; with none, _MNG_DIV keeps
                            ' whatever it held before.
                            _MNG_DIV = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(column.Index).Value
                    End Select
                Next
                'カラムを順に検索し値を取得する
                For Each column_1 As DataGridViewColumn In dgv059BRIVIVEL110F010.Columns
                    Select Case True
                        '管理番号の場合
                        Case column_1.DataPropertyName = "MNG_NO"
                            ' MNG_DIV is read in an earlier separate pass so _MNG_DIV is already
                            ' set for the lookup here, whatever the column order.
                            _MNG_NO = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(column_1.Index).Value

                            obj_MtmDisease = New clsMTM_DISEASE
                            ' The full master record is read by division and number rather than
                            ' copied from the grid row, so the return record carries every master
                            ' field.
                            data_MtmDisease = obj_MtmDisease.getMTM_DISEASE_OneRec(_MNG_DIV, _MNG_NO)

                            '複数ＩＣＤ候補がある病態病名の場合
                            If Not dgv068BRIVIVEL110F010.RowCount = 0 Then
                                ' The master ICD10_CD is replaced by the first cell of the
                                ' candidate grid's current row, the candidate the confirm and add
                                ' checks required to be selected.
                                data_MtmDisease.ICD10_CD = dgv068BRIVIVEL110F010.Rows(dgv068BRIVIVEL110F010.CurrentRow.Index).Cells(0).Value
                            End If


                            Returnsar.Add(data_MtmDisease)
                            ' Exit For stops at the first MNG_NO column, so one call appends at
                            ' most one record; with no MNG_NO column nothing is appended.
                            Exit For
                    End Select
                Next
            End If

        Catch ex As Exception
            Throw
        Finally
            ' This only drops the local reference; the record already added to Returnsar is a
            ' separate variable and is unaffected.
            obj_MtmDisease = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 戻り値用病名マスタ情報追加
    ''' </summary>
    ''' <remarks>戻り値用病名マスタ情報追加する。</remarks>
    Private Sub AddReturnDISEASE()
        ' Same lookup and ICD override as getReturnDISEASE; AddProc calls it once per add, and
        ' nothing here checks Returnsar for an earlier entry of the same row.
        log(clsSysMst.logLevel.DBG, "AddReturnDISEASE", "戻り値用病名マスタ情報追加 Start")
        Dim obj_MtmDisease As clsMTM_DISEASE
        Dim data_MtmDisease As datMTM_DISEASE_OneRec = Nothing

        Try
            If dgv059BRIVIVEL110F010.CurrentCell Is Nothing OrElse dgv059BRIVIVEL110F010.CurrentCell.ColumnIndex < 0 Then
                Exit Sub
            Else
                'カラムを順に検索し値を取得する
                For Each column As DataGridViewColumn In dgv059BRIVIVEL110F010.Columns
                    Select Case True
                        '管理区分の場合
                        Case column.DataPropertyName = "MNG_DIV"
                            _MNG_DIV = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(column.Index).Value
                    End Select
                Next
                'カラムを順に検索し値を取得する
                For Each column_1 As DataGridViewColumn In dgv059BRIVIVEL110F010.Columns
                    Select Case True
                        '管理番号の場合
                        Case column_1.DataPropertyName = "MNG_NO"
                            _MNG_NO = dgv059BRIVIVEL110F010.Rows(dgv059BRIVIVEL110F010.CurrentRow.Index).Cells(column_1.Index).Value

                            obj_MtmDisease = New clsMTM_DISEASE
                            data_MtmDisease = obj_MtmDisease.getMTM_DISEASE_OneRec(_MNG_DIV, _MNG_NO)
                            '複数ＩＣＤ候補がある病態病名の場合
                            If Not dgv068BRIVIVEL110F010.RowCount = 0 Then
                                data_MtmDisease.ICD10_CD = dgv068BRIVIVEL110F010.Rows(dgv068BRIVIVEL110F010.CurrentRow.Index).Cells(0).Value
                            End If
                            Returnsar.Add(data_MtmDisease)
                            Exit For
                    End Select
                Next
            End If

        Catch ex As Exception
            Throw
        Finally
            obj_MtmDisease = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 出力条件のチェック
    ''' </summary>
    ''' <returns>
    ''' true:  出力条件ＯＫ　
    ''' false: 出力条件ＮＧ
    ''' </returns>
    ''' <remarks>
    ''' 検索結果が存在しない場合、Falseを返す
    ''' </remarks>
    Private Function ChkPrintCondition() As Boolean
        log(clsSysMst.logLevel.DBG, "ChkPrintCondition", "出力条件のチェック")
        Dim chk As Boolean = False

        Try
            ' Output is allowed only when the last search result table exists and has at least one
            ' row; before any search SE is Nothing and the check gives False.
            If DataMTM_DISEASE_SE Is Nothing Then
                chk = False
            Else
                If DataMTM_DISEASE_SE.Rows.Count = 0 Then
                    chk = False
                Else
                    chk = True
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

        Return chk

    End Function

#End Region
End Class
