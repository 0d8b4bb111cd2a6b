' Helpers for a form that lists lend items in DataGridViews on several tab pages. They show
' selected and total row counts, enable or hide print controls based on checked rows, record a
' From/To date range error, trim a DataTable to its selected rows, and set one value in every
' checkbox cell. The larger path starts in UpdMngStatus, which rewrites status columns of the rows
' matching one lend item after a receipt, update, return, lend or history deletion and may raise
' pbDelRow. The caller passes that flag on to DelRowAfterUpdStatus, which removes rows that no
' longer belong on the tab. These methods share the tab page names, the lookup tables phtLendAim,
' phtStaffDiv, phtLendLct and pdtStaffInfo, and the pSettingReceiptDt flag.
Imports TELREMEX
Imports BRIVIVEL


Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region " 内部使用クラス定義 "

#End Region

#Region " 項目(ユーザ定義) "
    'ライブラリ生成用

#End Region

    ''' <summary>
    ''' レコードカウント表示
    ''' </summary>
    ''' <param name="dtData">画面に反映していたSQL(select)で取得したデータセット</param>
    ''' <param name="lblSelCnt">データグリッドビューの選択行数表示用ラベル</param>
    ''' <param name="lblAllCnt">データグリッドビューの全行数表示用ラベル</param>
    Private Sub SetCount(ByRef dtData As DataTable, ByRef lblSelCnt As Label, ByRef lblAllCnt As Label)

        log(clsSysMst.logLevel.NRM, "SetCount", "（共通）件数設定 Start")

        Try
            ' A null or empty table shows a plain 0 in both labels, which matches what "#,##0"
            ' would give for zero.
            If dtData Is Nothing OrElse dtData.Rows.Count = 0 Then
                lblSelCnt.Text = 0.ToString()
                lblAllCnt.Text = 0.ToString()
            Else
                ' Counts rows whose SELECTED column equals the text '1', so the table must have a
                ' SELECTED column or Select throws. The format adds group separators, so 1234 rows
                ' show as "1,234".
                lblSelCnt.Text = dtData.Select("SELECTED = '1' ").Length.ToString("#,##0")
                lblAllCnt.Text = dtData.Rows.Count.ToString("#,##0")
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' レコードカウント表示
    ''' </summary>
    ''' <param name="dgv">画面に表示しているデータグリッドビュー</param>
    ''' <param name="lblSelCnt">データグリッドビューの選択行数表示用ラベル</param>
    ''' <param name="lblAllCnt">データグリッドビューの全行数表示用ラベル</param>
    Private Sub SetCountDgv(ByRef dgv As DataGridView, ByRef lblSelCnt As Label, ByRef lblAllCnt As Label)

        log(clsSysMst.logLevel.NRM, "SetCountDgv", "（共通）件数設定(DataGridView) Start")

        Try
            ' EndEdit commits a cell still being edited, such as a checkbox that was just clicked,
            ' so its new value is included in the count.
            dgv.EndEdit()

            If dgv Is Nothing OrElse dgv.Rows.Count = 0 Then
                lblSelCnt.Text = 0.ToString()
                lblAllCnt.Text = 0.ToString()
            Else
                'SELECTEDの列名を取得
                'SELECTED以外で命名しチェックボックスを追加している場合にも対応（変換処理は過去のケースを尊重した）
                Dim strSelctColName As String = Nothing
                ' If several columns are bound to SELECTED, the last one wins. If none is, the
                ' name stays Nothing and the cell lookup below fails, so the grid must contain
                ' such a column.
                For Each col As DataGridViewColumn In dgv.Columns
                    If col.DataPropertyName = "SELECTED" Then
                        strSelctColName = col.Name
                    End If
                Next
                'カウント用変数
                Dim cntSelect As Integer = 0
                'レコードごとSELECTED列を評価
                For Each r As DataGridViewRow In dgv.Rows
                    ' Compares the cell's text form, so only values that print as "1" are counted;
                    ' a Boolean True prints as "True" and is not counted. Each cell value must be
                    ' non-null for ToString to work.
                    If r.Cells(strSelctColName).Value.ToString() = "1" Then
                        cntSelect += 1
                    End If
                Next

                ' Format with "#,##0" turns 12345 into "12,345", matching SetCount's output.
                lblSelCnt.Text = Format(cntSelect, "#,##0")
                lblAllCnt.Text = Format(dgv.Rows.Count, "#,##0")
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 一覧欄・チェックボックスの状態によるボタンの使用可/不可を設定する
    ''' </summary>
    ''' <param name="dgv">ボタンの状態を取得するDataGridView</param>
    ''' <param name="strChkColNm">チェックボックスのコントロール名</param>
    ''' <param name="bUseUpdFlg">更新済データの制御を行うか</param>
    ''' <param name="strPrtCtlNm">使用不可にするコントロール名</param>
    ''' <param name="eDspMode">ボタンの表示モード</param>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2012.10.24 新規作成
    ''' 2014.07.14 [ｸﾞﾙｰﾌﾟBOX追加]ｸﾞﾙｰﾌﾟBOXのコントロール名を印刷関連コントロールの設定に追加
    '''                ﾊﾟﾗﾒｰﾀ名変更：strPanelCtlNm → strPrtCtlNm、型変更：String() → PrtCtlInfo()
    ''' </remarks>
    Private Sub SetControlPrint(ByRef dgv As DataGridView,
                                ByVal strChkColNm As String,
                                ByVal bUseUpdFlg As Boolean,
                                ByVal strPrtCtlNm As PrtCtlInfo(),
                                ByVal eDspMode As Enum_PrtCtlDspMode)
        Dim strClsName As String

        log(clsSysMst.logLevel.NRM, "SetControlPrint", "（共通）印刷関連コントロール設定 Start")
        Try
            Dim bEnabled As Boolean = False

            ' The controls are enabled only when the grid has rows and ChkUpdated finds a
            ' qualifying checked row; otherwise they are disabled. The DataSource must be a
            ' DataTable, because any other binding type fails this cast.
            If dgv.DataSource IsNot Nothing AndAlso DirectCast(dgv.DataSource, DataTable).Rows.Count > 0 Then
                '更新済データを元にしたチェック判定を行っているIF
                If (ChkUpdated(dgv, strChkColNm, bUseUpdFlg)) Then
                    bEnabled = True
                End If
            End If

            ' Each entry is looked up by name anywhere in the form's control tree. Only the first
            ' match is used, and names that are not found are skipped.
            For Each pr As PrtCtlInfo In strPrtCtlNm
                Dim ctlFind() As Control = Me.Controls.Find(pr.CtlNm, True)
                If ctlFind.Length > 0 Then
                    strClsName = ctlFind(0).GetType().Name
                    ' This compares the exact runtime type name, so a control of a class derived
                    ' from Panel matches no branch and is left unchanged.
                    If strClsName = GetType(Panel).Name Then
                        'パネルコントロールの場合のみ設定
                        Dim pnl As Panel = DirectCast(ctlFind(0), System.Windows.Forms.Panel)
                        pnl.Enabled = bEnabled
                        ' A control is hidden only when its entry is marked Report and the
                        ' requested mode is Excel; every other combination shows it. A later call
                        ' in Report mode therefore shows again controls that an Excel call had
                        ' hidden.
                        If pr.CtlDsp = Enum_PrtCtlDspMode.Report AndAlso eDspMode = Enum_PrtCtlDspMode.Excel Then
                            pnl.Visible = False
                        Else
                            pnl.Visible = True
                        End If
                    ElseIf strClsName = GetType(GroupBox).Name Then
                        'グループボックスコントロールの場合のみ設定
                        Dim gb As GroupBox = DirectCast(ctlFind(0), System.Windows.Forms.GroupBox)
                        gb.Enabled = bEnabled
                        If pr.CtlDsp = Enum_PrtCtlDspMode.Report AndAlso eDspMode = Enum_PrtCtlDspMode.Excel Then
                            gb.Visible = False
                        Else
                            gb.Visible = True
                        End If
                    ElseIf strClsName = GetType(Label).Name Then
                        'ラベルコントロールの場合のみ設定
                        Dim lbl As Label = DirectCast(ctlFind(0), System.Windows.Forms.Label)
                        ' Labels only have their visibility changed; their Enabled state is never
                        ' changed here.
                        If pr.CtlDsp = Enum_PrtCtlDspMode.Report AndAlso eDspMode = Enum_PrtCtlDspMode.Excel Then
                            lbl.Visible = False
                        Else
                            lbl.Visible = True
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' チェックボックスの状態により更新済データの有無をチェック
    ''' </summary>
    ''' <param name="dgv">全てのデータを格納しているDataGridView</param>
    ''' <param name="strChkColNm">チェックボックスの列名</param>
    ''' <param name="bUseUpdFlg">更新済データの制御を行うか</param>
    ''' <returns>存在する：True 存在しない：False</returns>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2012.10.23 新規作成
    ''' 2013.03.13 更新フラグによるチェック処理は行わない場合にはチェック状態を判定するように修正
    ''' </remarks>
    Private Function ChkUpdated(ByRef dgv As DataGridView,
                                ByVal strChkColNm As String,
                                ByVal bUseUpdFlg As Boolean) As Boolean

        log(clsSysMst.logLevel.NRM, "ChkUpdated", "更新済・選択チェックボックス行の有無チェック Start")
        Try
            ' Without the update flag, any row whose checkbox cell is "1" is enough, and the loop
            ' returns at the first such row.
            If bUseUpdFlg = False Then
                For Each dgvr As DataGridViewRow In dgv.Rows
                    If dgvr.Cells(strChkColNm).Value = "1" Then
                        Return True
                    End If
                Next
            Else
                Dim dr As DataRow = Nothing
                For Each dgvr As DataGridViewRow In dgv.Rows
                    ' Each grid row must be bound to a DataRowView. UPDFLG is read from the
                    ' underlying DataRow, so it does not need to be a visible grid column.
                    dr = DirectCast(dgvr.DataBoundItem, DataRowView).Row

                    ' A row qualifies only if it is both checked and has UPDFLG "1"; a checked row
                    ' with any other flag is ignored.
                    If dgvr.Cells(strChkColNm).Value = "1" AndAlso dr("UPDFLG").ToString() = "1" Then
                        Return True
                    End If
                Next
                dr = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try

        ' Reached when no row qualifies, which includes an empty grid.
        Return False
    End Function

    ''' <summary>
    ''' チェックボックスの状態により更新済 or 更新エラーデータの有無をチェック
    ''' </summary>
    ''' <param name="dgv">全てのデータを格納しているDataGridView</param>
    ''' <param name="strChkColNm">チェックボックスの列名</param>
    ''' <param name="bUseUpdFlg">更新済データの制御を行うか</param>
    ''' <returns>存在する：True 存在しない：False</returns>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2012.10.23 新規作成
    ''' 2013.03.13 更新フラグによるチェック処理は行わない場合にはチェック状態を判定するように修正
    ''' </remarks>
    Private Function ChkUpdatedOrUpdateError(ByRef dgv As DataGridView,
                                ByVal strChkColNm As String,
                                ByVal bUseUpdFlg As Boolean) As Boolean

        log(clsSysMst.logLevel.NRM, "ChkUpdatedOrUpdateError", "更新済・更新エラー・選択チェックボックス行の有無チェック Start")
        Try
            If bUseUpdFlg = False Then
                For Each dgvr As DataGridViewRow In dgv.Rows
                    If dgvr.Cells(strChkColNm).Value = "1" Then
                        Return True
                    End If
                Next
            Else
                Dim dr As DataRow = Nothing
                For Each dgvr As DataGridViewRow In dgv.Rows
                    dr = DirectCast(dgvr.DataBoundItem, DataRowView).Row

                    ' Works like ChkUpdated, except that UPDFLG "9" is accepted as well as "1".
                    If dgvr.Cells(strChkColNm).Value = "1" AndAlso (dr("UPDFLG").ToString() = "1" OrElse dr("UPDFLG").ToString() = "9") Then
                        Return True
                    End If
                Next
                dr = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try

        Return False
    End Function

    ''' <summary>
    ''' 日付From日付Toチェック
    ''' </summary>
    ''' <param name="pDteFrom">検索日付From</param>
    ''' <param name="pDteTo">検索日付To</param>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2013.04.17 新規作成
    ''' </remarks>
    Private Sub ChkFromToDate(ByVal pDateText As String,
                              ByRef pDteFrom As TELREMEX.BT_Date,
                              ByRef pDteTo As TELREMEX.BT_Date)
        log(clsSysMst.logLevel.NRM, "ChkFromToDate", "検索日付のチェック Start")
        Try
            ' The comparison runs only when both dates have text, so a range with either end empty
            ' passes without a check.
            If Not String.IsNullOrEmpty(pDteFrom.Text) AndAlso Not String.IsNullOrEmpty(pDteTo.Text) Then
                If pDteFrom.DateValue > pDteTo.DateValue Then
                    ' A reversed range is recorded through addErrList instead of being thrown. The
                    ' From control's name identifies the field, and the messages are built by
                    ' putting pDateText in place of REP_STR_DATE. Equal dates pass.
                    addErrList("E0003", pDteFrom.Name, _
                               MSG_PRM_FROM_TO.Replace(REP_STR_DATE, pDateText), _
                               {MSG_PRM_DATE_COMP.Replace(REP_STR_DATE, pDateText), "検索", Nothing})
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    '''  未選択データテーブル行削除
    ''' </summary>
    ''' <param name="dt">選択データテーブル</param>
    ''' <returns>選択データテーブル</returns>
    ''' <remarks>
    ''' [編集履歴]
    ''' </remarks>
    Private Function DelUnSelectRow(ByRef dt As DataTable) As DataTable

        log(clsSysMst.logLevel.NRM, "DelUnSelectRow", "未選択データテーブル行削除")

        Dim dtDelUnSlc As DataTable = Nothing    ' 未選択削除済テーブル

        Try
            dtDelUnSlc = New DataTable()

            If dt IsNot Nothing Then

                ' Commits pending changes first, so that the selections and deletions below work
                ' on a table with no earlier pending edits.
                dt.AcceptChanges()

                ' 未選択データの検索
                Dim drDelete() As DataRow = dt.Select("SELECTED = '0' ")

                '未選択データの行数がデータ全体の行数の半分より多い場合は
                '        ※選択件数人数の分岐
                If CInt(dt.Rows.Count / 2) < drDelete.Length Then
                    ' This branch is taken when unselected rows exceed half of all rows, judged
                    ' with CInt, which rounds halves to even. With 10 rows the threshold is 5, so
                    ' 6 unselected rows take this copy path and 5 take the in-place delete path.
                    ' With 5 rows, CInt(2.5) gives 2, so 3 unselected rows take the copy path.
                    Dim dt_slc() As DataRow = dt.Select("SELECTED = '1' ")

                    dtDelUnSlc = dt.Clone()
                    For Each dr As DataRow In dt_slc
                        dtDelUnSlc.ImportRow(dr)
                    Next
                    ' Because dt is passed ByRef, the caller's variable is also switched to the
                    ' copied table that holds only selected rows, and that same object is
                    ' returned.
                    dt = dtDelUnSlc

                Else
                    '2012.06.21 未選択データの削除
                    For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                        ' SELECTED must hold numeric text for CInt. A deleted row stays in Rows
                        ' until AcceptChanges runs, so walking down from the last index visits
                        ' each original row exactly once.
                        If CInt(dt.Rows(i)("SELECTED").ToString()) = CDbl("0") Then
                            dt.Rows(i).Delete()
                        End If
                    Next
                End If

                ' AcceptChanges physically removes the rows marked Deleted, leaving only the
                ' selected rows.
                dt.AcceptChanges()

            End If

            Return dt

        Catch ex As Exception
            Throw
        Finally
            If dtDelUnSlc IsNot Nothing Then
                dtDelUnSlc.Dispose()
            End If
        End Try

    End Function

    ''' <summary>
    ''' 画面グリッドに同一値を設定
    ''' </summary>
    ''' <param name="pDgv">設定対象のDataGridView</param>
    ''' <param name="htColNm">列名を格納しているHashTable</param>
    ''' <param name="pSetVal">設定する値</param>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2012.08.13 新規作成
    ''' </remarks>
    Private Sub SetAllRowEqualValue(ByRef pDgv As DataGridView, ByRef htColNm As Hashtable, ByVal pSetVal As String)

        log(clsSysMst.logLevel.NRM, "SetAllRowEqualValue", "全行同一値を設定 Start")

        Try
            Dim strSelColNm As String = Nothing
            ' htColNm maps the logical key "SELECTED" to the grid's actual column name. Without
            ' that mapping, nothing is changed.
            If htColNm.Contains("SELECTED") Then
                strSelColNm = CType(htColNm.Item("SELECTED"), String)
            Else
                Exit Sub
            End If

            If pDgv IsNot Nothing Then
                For Each r As DataGridViewRow In pDgv.Rows
                    ' Read-only cells are skipped, so locked rows keep their checkbox state. For
                    ' example, passing "1" checks every editable row.
                    If Not r.Cells(strSelColNm).ReadOnly Then
                        r.Cells(strSelColNm).Value = pSetVal
                    End If
                Next
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 管理状況の更新を行う(DataTable)
    ''' </summary>
    ''' <param name="pDtUpd">対象を含むDataTable</param>
    ''' <param name="pDatLend">管理状況更新の対象となるデータクラス datLENDITM</param>
    ''' <param name="pTabPageNm">各タブページの名称</param>
    ''' <param name="pbDelRow">引数がTrue：戻り値用のdatLENDITM.SettingReceiptDt確認 False：判定処理を行わない。</param>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2013.04.18 新規作成
    ''' 2013.06.03 確認ダイアログに対応する為、判定処理を行わなくする為の引数追加。
    ''' </remarks>
    Private Sub UpdMngStatus(ByRef pDtUpd As DataTable, _
                             ByVal pDatLend As datLENDITM, _
                             ByVal pTabPageNm As String, _
                             ByRef pbDelRow As Boolean)

        log(clsSysMst.logLevel.NRM, "UpdMngStatus", "管理状況更新(DataTable) Start")

        Dim bClear As Boolean
        Dim htApp As Hashtable = Nothing
        Dim dtApp As datLORRIRIA_LENDITM_ByLendItmCd = Nothing
        Dim datLendAim As datMTM_LENDAIM = Nothing
        Dim datLendLct As datMTM_LENDITEM_LCT = Nothing
        Dim datStaffDiv As datXTM_STAFF_DIV = Nothing
        Dim drLiStatus() As DataRow = Nothing
        Dim foundStaffRows() As DataRow = Nothing

        Try

            ' For a null or empty table the method returns without touching pbDelRow.
            If pDtUpd Is Nothing OrElse pDtUpd.Rows.Count = 0 Then
                Exit Sub
            End If

            '貸出物コード、患者番号をキーに該当する行を取得
            drLiStatus = pDtUpd.Select(CreateSqlSelMngStatus(pDatLend.LENDITEM_CD, pDatLend.PATIENT_NO, pDatLend.HSP_HISTORY_NO, pDatLend.CH_NO))

            ' Rows are matched on lend item code, patient number, history number and CH number,
            ' using the filter from CreateSqlSelMngStatus. Every matching row is updated in the
            ' same way.
            If drLiStatus IsNot Nothing AndAlso drLiStatus.Length > 0 Then

                For Each dr As DataRow In drLiStatus
                    With dr

                        '更新区分による管理状況の更新
                        Select Case pDatLend.enumMode

                            Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.RECEIPT, BRIVIVEL.BRIVIVEL080F010.Enum_Mode.UPDATE

                                '更新済データと判定された場合、関連項目のクリアを行わない。
                                If pDatLend.SELECTUPDATE Then
                                    ' SELECTUPDATE marks data already judged as updated. In that
                                    ' case the status is overwritten only when the new code is
                                    ' non-empty, so an empty MNGSTATUS_CD keeps the row's status.
                                    ' When it is False, even empty values are written, which
                                    ' clears the row.
                                    bClear = False
                                Else
                                    bClear = True
                                End If

                                If bClear OrElse Not String.IsNullOrEmpty(pDatLend.MNGSTATUS_CD) Then
                                    .Item("MNGSTATUS_CD") = pDatLend.MNGSTATUS_CD
                                    .Item("MNGSTATUS1_RNM") = pDatLend.MNGSTATUS_RNM
                                End If

                                Select Case pTabPageNm

                                    '2013.04.23 概要納品返却再出力（医師別）（回収分）
                                    Case tpg002ZALVANO020F010.Name, tpg083ZALVANO020F010.Name
                                        ' The receipt date follows the same rule: it is written
                                        ' when clearing, or when a non-empty date is supplied.
                                        If bClear OrElse Not String.IsNullOrEmpty(pDatLend.RECEIPT_DT) Then
                                            .Item("RECEIPT_DT") = pDatLend.RECEIPT_DT
                                        End If
                                        'データクラスのマスタ名称を（表示用）セット
                                        htApp = cliLORRIRIA_LENDITM.getLendItmByLendItmCd(.Item("PATIENT_NO").ToString(), _
                                                                    CInt(.Item("HSP_HISTORY_NO").ToString()), _
                                                                    CInt(.Item("CH_NO").ToString()))

                                        ' The summary data is reloaded using the patient, history
                                        ' and CH numbers from the row. The returned Hashtable is
                                        ' keyed by lend item code, so the summary fields are
                                        ' copied only when this item is present in it.
                                        If htApp.Contains(pDatLend.LENDITEM_CD) Then
                                            'キーが存在する場合1件目をセット
                                            dtApp = CType(htApp.Item(pDatLend.LENDITEM_CD), datLORRIRIA_LENDITM_ByLendItmCd)

                                            .Item("SUMMARY_MAKER_CD") = dtApp.SUMMARY_MAKER_CD
                                            .Item("SUMMARY_APPROVAL_DT") = dtApp.SUMMARY_APPROVAL_DT
                                        End If


                                        If pTabPageNm = tpg002ZALVANO020F010.Name Then
                                            If htApp.Contains(pDatLend.LENDITEM_CD) Then .Item("SUMMARY_MAKER_CD_SAVE") = dtApp.SUMMARY_MAKER_CD

                                            ' On tpg002, pbDelRow is raised when pSettingReceiptDt
                                            ' is False and a receipt date was supplied. This
                                            ' method never resets the flag to False, so once True
                                            ' it stays True for the caller, and
                                            ' DelRowAfterUpdStatus then removes rows that have a
                                            ' RECEIPT_DT.
                                            If pSettingReceiptDt = False AndAlso Not String.IsNullOrEmpty(pDatLend.RECEIPT_DT) Then
                                                pbDelRow = True
                                            End If
                                        End If

                                        '2012.12.17-2013.03.20 クリアは行わない
                                    Case Else

                                End Select

                            Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.BACK


                                ' In BACK mode the status is always overwritten on every matched
                                ' row, even with empty values.
                                .Item("MNGSTATUS_CD") = pDatLend.MNGSTATUS_CD
                                .Item("MNGSTATUS1_RNM") = pDatLend.MNGSTATUS_RNM


                                'データクラスをキャストし返却日を設定する
                                If Not pDatLend.clsLEND Is Nothing AndAlso .Item("LENDSERIAL_NO").ToString() = pDatLend.clsLEND.LENDSERIAL_NO.ToString() Then

                                    ' The return date is written only to the row whose
                                    ' LENDSERIAL_NO equals the lend record's serial. Setting
                                    ' pbDelRow lets DelRowAfterUpdStatus drop rows that now have a
                                    ' BACK_DT.
                                    .Item("BACK_DT") = pDatLend.clsLEND.BACK_DT  '返却日を編集

                                    pbDelRow = True

                                End If


                            Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.LEND


                                ' LEND mode changes only tpg083 and tpg144; on other tabs the
                                ' matched rows stay unchanged.
                                Select Case pTabPageNm
                                    '2013.04.30 総貸出一覧（回収分）、貸出一覧（回収分）追加
                                    Case tpg083ZALVANO020F010.Name, _
                                         tpg144ZALVANO020F010.Name

                                        If Not pDatLend.clsLEND Is Nothing AndAlso .Item("LENDSERIAL_NO").ToString() = pDatLend.clsLEND.LENDSERIAL_NO.ToString() Then

                                            .Item("LENDAIM_CD") = pDatLend.clsLEND.LENDAIM_CD    '貸出事由コード

                                            ' The lend reason code is looked up in phtLendAim. An
                                            ' empty or unknown code gets an empty name and display
                                            ' order 0, so the sort columns never keep a stale
                                            ' value.
                                            If Not String.IsNullOrEmpty(pDatLend.clsLEND.LENDAIM_CD) AndAlso phtLendAim.Contains(pDatLend.clsLEND.LENDAIM_CD) Then
                                                '貸出事由マスタ
                                                datLendAim = CType(phtLendAim(pDatLend.clsLEND.LENDAIM_CD), datMTM_LENDAIM)

                                                .Item("LENDAIM_RNM") = datLendAim.LENDAIM_RNM        '貸出事由装備・略称
                                                .Item("LENDAIM_DSPORDER") = datLendAim.DSPORDER      '表示順
                                            Else
                                                .Item("LENDAIM_RNM") = String.Empty                  '貸出事由装備・略称
                                                .Item("LENDAIM_DSPORDER") = 0                        '表示順
                                            End If

                                            .Item("EXPECTBACK_DT") = pDatLend.clsLEND.EXPECTBACK_DT  '返却予定日

                                            ' On tpg144 the flag leads DelRowAfterUpdStatus to
                                            ' apply its BACK_DT and FIXED_CD filtering.
                                            If pTabPageNm = tpg144ZALVANO020F010.Name Then
                                                pbDelRow = True
                                            End If

                                            .Item("ISSUE_DT") = pDatLend.clsLEND.ISSUE_DT            '貸出日

                                            .Item("BORROWER_DIV") = pDatLend.clsLEND.BORROWER_DIV    '借用者区分

                                            If Not String.IsNullOrEmpty(pDatLend.clsLEND.BORROWER_DIV) AndAlso phtStaffDiv.Contains(pDatLend.clsLEND.BORROWER_DIV) Then
                                                '職員区分マスタ
                                                datStaffDiv = CType(phtStaffDiv(pDatLend.clsLEND.BORROWER_DIV), datXTM_STAFF_DIV)

                                                .Item("BORROWERDIV_RNM") = datStaffDiv.STAFFDIV_RNM      '職員区分名称(略)
                                                .Item("BORROWERDIV_DSPORDER") = datStaffDiv.DSPORDER     '表示順
                                            Else
                                                .Item("BORROWERDIV_RNM") = String.Empty                  '職員区分名称(略)
                                                .Item("BORROWERDIV_DSPORDER") = 0                        '表示順
                                            End If

                                            .Item("BORROWER_CD") = pDatLend.clsLEND.BORROWER_CD          '借用者コード

                                            ' The borrower is looked up in pdtStaffInfo by
                                            ' STAFF_CD and the first match is used; with no match
                                            ' the name is blank and the order is 0. STAFF_DSPORDER
                                            ' must hold numeric text for CInt.
                                            foundStaffRows = pdtStaffInfo.Select("STAFF_CD = '職員コード' ".Replace("職員コード", cliCom.getDtItmValue(pDatLend.clsLEND.BORROWER_CD)))

                                            If foundStaffRows.Length > 0 Then
                                                .Item("BORROWER_NM") = foundStaffRows(0)("STAFF_NM").ToString() '職員名称
                                                .Item("BORROWER_DSPORDER") = CInt(foundStaffRows(0)("STAFF_DSPORDER").ToString()) '表示順
                                            Else
                                                .Item("BORROWER_NM") = String.Empty                  '職員名称
                                                .Item("BORROWER_DSPORDER") = 0                       '表示順
                                            End If

                                            '2013.04.25 総貸出一覧（回収分）
                                            If pTabPageNm = tpg083ZALVANO020F010.Name Then
                                                .Item("LCT_CD") = pDatLend.clsLEND.LCT_CD            '所在コード

                                                If Not String.IsNullOrEmpty(pDatLend.clsLEND.LCT_CD) AndAlso phtLendLct.Contains(pDatLend.clsLEND.LCT_CD) Then
                                                    '貸出物所在地マスタ
                                                    datLendLct = CType(phtLendLct(pDatLend.clsLEND.LCT_CD), datMTM_LENDITEM_LCT)

                                                    .Item("LCT_RNM") = datLendLct.LCT_RNM            '所在名称(略)
                                                    .Item("LCT_DSPORDER") = datLendLct.DSPORDER      '表示順
                                                Else
                                                    .Item("LCT_RNM") = String.Empty                  '貸出物所在地・略称
                                                    .Item("LCT_DSPORDER") = 0                        '表示順
                                                End If

                                                If Not String.IsNullOrEmpty(pDatLend.clsLEND.EXPECTBACK_DT) Then
                                                    ' PASSEDDAYS is the number of days from the expected
                                                    ' return date to now. A date three days in the past
                                                    ' gives 3, and a future date gives a negative count.
                                                    ' EXPECTBACK_DT must be text that CDate can parse.
                                                    .Item("PASSEDDAYS") = DateDiff(DateInterval.Day, _
                                                                                   CDate(pDatLend.clsLEND.EXPECTBACK_DT), _
                                                                                   Now)
                                                Else
                                                    .Item("PASSEDDAYS") = 0
                                                End If


                                            End If

                                        End If

                                End Select


                            Case BRIVIVEL.BRIVIVEL080F010.Enum_Mode.DELLENDHISTORY

                                ' DELLENDHISTORY updates only the status columns. Any mode not
                                ' listed in this Select Case leaves the matched rows unchanged.
                                .Item("MNGSTATUS_CD") = pDatLend.MNGSTATUS_CD
                                .Item("MNGSTATUS1_RNM") = pDatLend.MNGSTATUS_RNM

                        End Select

                    End With
                Next

            End If

        Catch ex As Exception
            Throw
        Finally
            htApp = Nothing
            dtApp = Nothing
            datLendAim = Nothing
            datLendLct = Nothing
            datStaffDiv = Nothing
            foundStaffRows = Nothing
            drLiStatus = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 管理状況更新後の削除
    ''' </summary>
    ''' <param name="pDtUpd">対象のテーブル</param>
    ''' <param name="pTabPageNm">対象タブページの名称</param>
    ''' <param name="pbDelRow">削除を行うか True 行う, False 行わない</param>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2013.04.18 新規作成
    ''' </remarks>
    Private Sub DelRowAfterUpdStatus(ByRef pDtUpd As DataTable, ByVal pTabPageNm As String, ByVal pbDelRow As Boolean)

        log(clsSysMst.logLevel.NRM, "DelRowAfterUpdStatus", "管理状況更新後の削除(DataTable) Start")
        Try

            If pDtUpd Is Nothing OrElse pDtUpd.Rows.Count = 0 Then
                Exit Sub
            End If

            ' On tpg002, UpdSummaryReturn(GetReturnOrder()) runs for any non-empty table, whether
            ' or not pbDelRow is set; only the deletions below depend on the flag.
            If pTabPageNm = tpg002ZALVANO020F010.Name Then
                '=================================================================
                '概要納品返却（荷扱）
                '=================================================================
                '回収処理
                UpdSummaryReturn(GetReturnOrder())

                '更新区分が概要納品返却 (未返却)の場合
                If pbDelRow Then
                    For i As Integer = pDtUpd.Rows.Count - 1 To 0 Step -1
                        ' Every row with any receipt date is removed. The loop runs backward, and
                        ' the AcceptChanges call that follows purges the rows marked Deleted.
                        If Not String.IsNullOrEmpty(pDtUpd.Rows(i)("RECEIPT_DT").ToString()) Then
                            pDtUpd.Rows(i).Delete()
                        End If
                    Next
                    pDtUpd.AcceptChanges()
                End If

            Else
                '=================================================================
                '返却一覧（廃棄分）
                '未処分一覧（破損品・持帰品・廃棄品）
                '貸出中一覧（未回収分）
                '=================================================================
                If pbDelRow Then
                    For i As Integer = pDtUpd.Rows.Count - 1 To 0 Step -1
                        ' Every row with a return date is removed.
                        If Not String.IsNullOrEmpty(pDtUpd.Rows(i)("BACK_DT").ToString()) Then
                            pDtUpd.Rows(i).Delete()
                        End If
                    Next
                    ' This AcceptChanges is needed before the tpg144 pass, because reading a field
                    ' of a row marked Deleted throws, and that pass reads every remaining row.
                    pDtUpd.AcceptChanges()

                    '2013.05.02 確定区分が'1'で返却予定日が未設定のデータ以外を削除する。
                    If pTabPageNm = tpg144ZALVANO020F010.Name Then
                        Dim datAim As datMTM_LENDAIM = Nothing
                        ' Only rows whose lend reason has FIXED_CD "1" and no expected return date
                        ' are kept; every other row is deleted, including a row whose LENDAIM_CD
                        ' is empty or not a key in phtLendAim.
                        For i As Integer = pDtUpd.Rows.Count - 1 To 0 Step -1
                            '貸出事由マスタ・データクラス生成
                            datAim = CType(phtLendAim.Item(pDtUpd.Rows(i)("LENDAIM_CD").ToString()), datMTM_LENDAIM)

                            '確定区分が'1'かつ返却予定日が未設定の場合は削除しない
                            If datAim IsNot Nothing AndAlso datAim.FIXED_CD = "1" AndAlso _
                               String.IsNullOrEmpty(pDtUpd.Rows(i)("EXPECTBACK_DT").ToString()) Then
                                Continue For
                            End If

                            pDtUpd.Rows(i).Delete()
                        Next
                        pDtUpd.AcceptChanges()

                        'データクラスを解放
                        datAim = Nothing
                    End If

                End If

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' 管理状況更新用Select文を生成する
    ''' </summary>
    ''' <param name="pLendItmCd">貸出物コード</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <returns>生成したWHERE句</returns>
    ''' <remarks>
    ''' [編集履歴]
    ''' 2012.06.06 新規作成
    ''' </remarks>
    Private Function CreateSqlSelMngStatus(ByVal pLendItmCd As String,
                                          ByVal pPatientNo As String,
                                          ByVal pHspHistoryNo As Integer,
                                          ByVal pChNo As Integer) As String
        log(clsSysMst.logLevel.NRM, "CreateSqlSelMngStatus", "管理状況更新用Select文生成 Start")
        Dim sRtn As String = String.Empty

        Try
            ' Each placeholder word in the template is replaced. The text keys go inside quotes
            ' after passing through cliCom.getDtItmValue, while the two numbers are inserted bare.
            ' For example, history 2 and CH 1 give "HSP_HISTORY_NO = 2 AND CH_NO = 1".
            sRtn = "LENDITEM_CD = '貸出物コード' AND PATIENT_NO = '患者番号' AND HSP_HISTORY_NO = 入退院歴番号 AND CH_NO = 科歴番号 ".Replace("貸出物コード", cliCom.getDtItmValue(pLendItmCd)).Replace("患者番号", cliCom.getDtItmValue(pPatientNo)).Replace("入退院歴番号", pHspHistoryNo.ToString()).Replace("科歴番号", pChNo.ToString())
        Catch ex As Exception
            Throw
        End Try

        Return sRtn

    End Function
End Class
