' Maintains medical agency group master records on a form that lists every group in a grid and
' edits one group's code, name and display order. Fields are filled by double-clicking or pressing
' Enter on a grid row, or by typing a code, which looks the record up when it differs from the
' last loaded code. Save and delete each run in their own database transaction and then call
' repaint. Repaint reloads the grid, reselects the row for the code in the text box and clears the
' fields. State is shared across events: _MedGrp holds the record being edited, Grp_CD_tmp holds
' the code last loaded, and return_FLG holds the result handed to the owner form on close.
Imports XCM.clsReportBaseMgr
Imports XCM.clsProgressBarMgr
Imports XCM.clsNVL
Imports TELREMEX.clsMisc
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports TELREMEX.frmBase
Imports BRIVIVEL
Imports TELREMEX
Imports XCM.ctlInputSupportTextBox


''' <summary>
''' <para><see cref="XMS130F020"/><br/>
''' 医事マスタ：グループマスタクラス</para>
''' </summary>
''' <remarks></remarks>
Partial Public Class XMS130F020
    Inherits XMS000F010

#Region "定数・変数定義"

    ''' <summary>
    ''' Launch mode read by the Load handler; only eFromMenu changes button visibility there.
    ''' </summary>
    Enum Enum_XMS130F020_RunMode

        ''' <summary>メニューからの起動</summary>
        eFromMenu = 1

        ''' <summary>メニュー以外からの起動</summary>
        eFromOther = 2

    End Enum

    ''' <summary>親フォーム</summary>
    Private pFrm As XMS130F010

    ''' <summary>画面制御＿戻り値を設定</summary>
    Private return_FLG As Enum_FormReturn = Enum_FormReturn.NONE

    ''' <summary>起動要因</summary>
    Private eRunMode As Enum_XMS130F020_RunMode = Enum_XMS130F020_RunMode.eFromMenu

    ''' <summary>グリッドライブラリ</summary>
    Private cliGridStyle As BRIVIVEL.clsGridStyle

    ''' <summary>グリッドソートライブラリ</summary>
    Private cliGridSort As BRIVIVEL.clsGridSort

    ''' <summary>医事マスタグループVo</summary>
    Private _MedGrp As BRIVIVEL.datMTM_MED_AGENCY_GRP_OneRec = Nothing

    ''' <summary>保存前値</summary>
    Private Grp_CD_tmp As String

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' The mode is stored before Load runs, so the Load handler sees the value passed here.
    ''' </summary>
    Public Sub New(ByVal pRunMode As Enum_XMS130F020_RunMode)

        MyBase.New()
        InitializeComponent()

        ' 起動要因を変数に移し変え
        eRunMode = pRunMode
    End Sub

#End Region

#Region "フォームイベント処理"

    ''' <summary>
    ''' <para> 画面終了時の処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XMS130F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループマスタ画面＿閉じる Start")

        Try

            '終了フラグオン
            setCloseFlg()

            '親フォームの存在チェック
            If pFrm IsNot Nothing Then

                ' NONE means the Shown handler never completed, so the owner is notified without a
                ' result; otherwise the result is passed with this form's Name as the entry key.
                If Me.return_FLG = Enum_FormReturn.NONE Then
                    pFrm.backForm(False)
                Else
                    pFrm.backForm(False, Me.return_FLG, _
                             New DictionaryEntry(Me.Name, Nothing))
                End If

            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            ' Nothing設定
            _MedGrp = Nothing
            ' These references are released in Finally, so they are dropped even when notifying
            ' the owner throws.
            cliGridStyle = Nothing
            pFrm = Nothing
            Grp_CD_tmp = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' <para> 画面ロード時の処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XMS130F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The owner must be set before the form is shown, because pFrm is taken from Owner here
        ' and FormClosing reports back through it.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループマスタ画面＿初期設定 Start")

        Try

            ' 呼び出し元フォーム設定
            pFrm = Me.Owner

            ' グリッドスタイル関連 初期化
            cliGridStyle = New BRIVIVEL.clsGridStyle
            ' The sort helper must exist before setGridSortCriteria registers columns on it.
            cliGridSort = New BRIVIVEL.clsGridSort

            ' グリッドの初期設定
            cliGridStyle.setGridHeight(Me.dgv008XMS130F020)

            ' グリッドソート
            setGridSortCriteria()

            ' 起動要因で、ボタンの表示/非表示を決める
            If eRunMode = Enum_XMS130F020_RunMode.eFromMenu Then

                ' ボタン[戻る，登録]を表示する
                btn004XMS000F010.Visible = True
                ' When launched from elsewhere, both buttons keep the visibility set in the
                ' designer.
                btn005XMS000F010.Visible = True
            Else

            End If

        Catch ex As Exception

            ' A failure during setup is reported first, then the screen is cancelled.
            Call ErrorProc(ex, True)
            Call CancelProc()

        End Try

    End Sub

    ''' <summary>
    ''' <para> 初期表示時の処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XMS130F020_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The record is created before repaint so that getInputData always has an object to fill,
        ' even if no code lookup ever happens.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループマスタ画面＿初期値設定 Start")

        Try

            ' 内部構造体初期化
            _MedGrp = New BRIVIVEL.datMTM_MED_AGENCY_GRP_OneRec

            ' 画面再表示
            Call repaint()

            ' 初期化OK
            return_FLG = Enum_FormReturn.CANSEL

        Catch ex As Exception

            ' return_FLG is set to CANSEL only after repaint succeeds, so a failed start leaves
            ' NONE and the owner receives no result.
            Call ErrorProc(ex, True)
            Call CancelProc()

        End Try

    End Sub

#End Region

#Region "ボタン押下処理"

    ''' <summary>
    ''' <para>保存ボタンクリック時処理</para> 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn006XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006XMS000F010.Click

        ' Exceptions from UpdProc are caught and reported here, unlike the F7 path, which rethrows
        ' them.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "保存ボタンクリック時 Start")

        Try

            ' 保存処理
            Call UpdProc()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' <para>削除ボタンクリック時処理</para> 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn007XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007XMS000F010.Click

        ' Exceptions from DelProc are caught and reported here, unlike the F5 path, which rethrows
        ' them.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "削除ボタンクリック時 Start")

        Try

            ' 削除処理
            Call DelProc()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "コントロールイベント処理"

    ''' <summary>
    ''' <para>医療機関グループ一覧グリッドダブルクリック</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgv008XMS130F020_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv008XMS130F020.CellDoubleClick

        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループ一覧グリッドダブルクリック時 Start")

        Try

            ' A RowIndex of -1 is the header row, which is ignored; setRowGrid then reads the
            ' grid's CurrentRow rather than e.RowIndex.
            If (e.RowIndex > -1) Then
                ' 明細行

                ' 一覧への反映
                Call setRowGrid()
            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' <para> 医療機関グループコード入力開始時の処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt002XMS130F020_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt002XMS130F020.Enter

        ' The code is captured on entry so Validated can tell whether the user actually changed
        ' it.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループコード入力開始 START")

        Try

            ' 保存前値を保持する
            Grp_CD_tmp = txt002XMS130F020.Text

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' <para> 医療機関グループコード入力時のチェック処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt002XMS130F020_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt002XMS130F020.Validated

        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループコード入力 Start")

        Try

            ' The comparison ignores width, kana type and case. For example, a full-width "ＡＢ"
            ' against "ab" gives 0, counts as unchanged, and skips the database lookup.
            If System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(Grp_CD_tmp, _
                                                         txt002XMS130F020.Text, _
                                                         Globalization.CompareOptions.IgnoreWidth Or Globalization.CompareOptions.IgnoreKanaType Or Globalization.CompareOptions.IgnoreCase) <> 0 _
                Then
                '値が異なる場合

                Using cliMTM_MED_AGENCY_GRP As New BRIVIVEL.clsMTM_MED_AGENCY_GRP

                    ' 1レコード分を取得する
                    _MedGrp = cliMTM_MED_AGENCY_GRP.getMED_AGENCY_GRPOneRec(txt002XMS130F020.Text)

                End Using

                ' If no record exists for the typed code, a fresh record replaces the old one and
                ' the name and order boxes are emptied. The typed code itself is copied into the
                ' record only by getInputData at save time.
                If _MedGrp Is Nothing Then
                    ' 取得できない場合

                    ' レコードのクラスをインスタンス化する
                    _MedGrp = New BRIVIVEL.datMTM_MED_AGENCY_GRP_OneRec
                    txt004XMS130F020.Text = Nothing
                    num006XMS130F020.Text = Nothing

                Else

                    txt004XMS130F020.Text = _MedGrp.MED_AGENCY_GRP_NM
                    If _MedGrp.DSPORDER.HasValue Then
                        ' DSPORDER is nullable; when it has no value the order box is left empty.
                        num006XMS130F020.Text = _MedGrp.DSPORDER.Value
                    Else
                        num006XMS130F020.Text = Nothing
                    End If

                End If

                '保存前値を保持する
                Grp_CD_tmp = txt002XMS130F020.Text
            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "グリッドイベント処理"

    ''' <summary>
    ''' <para>グリッドソート処理</para>
    ''' </summary>
    ''' <param name="sender">DataGridView</param>
    ''' <param name="e">DataGridViewCellMouseEventArgs</param>
    ''' <remarks>グリッドソート処理</remarks>
    Private Sub dgv008XMS130F020_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv008XMS130F020.ColumnHeaderMouseClick

        ' Sort requests are ignored on an empty grid and on columns whose SortMode is not
        ' Programmatic. Otherwise the column's DataPropertyName is handed to cliGridSort, which
        ' matches the keys registered in setGridSortCriteria.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "グリッドソート Start")

        'カーソルを変更する
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            If DirectCast(sender, DataGridView).Rows.Count <= 0 Then
                Exit Sub
            End If

            If DirectCast(sender, DataGridView).Columns.Item(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                Exit Sub
            End If

            cliGridSort.SortRow(sender, DirectCast(sender, DataGridView).Columns.Item(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            'カーソルを変更する
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub

#End Region

#Region "ユーザー定義メソッド"

    ''' <summary>
    ''' <para>独自ソート条件作成</para>
    ''' </summary>
    ''' <remarks>独自ソート条件作成</remarks>
    Private Sub setGridSortCriteria()
        ' Each data property is registered under its own name with a single-entry list that pairs
        ' that property with SortNone, so each sortable column sorts on itself alone.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "独自ソート条件作成 Start")
        Try
            Dim ahList As ArrayList

            ahList = New ArrayList
            ahList.Add(New DictionaryEntry("MED_AGENCY_GRP_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("MED_AGENCY_GRP_CD", ahList)

            ahList = New ArrayList
            ahList.Add(New DictionaryEntry("MED_AGENCY_GRP_NM", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("MED_AGENCY_GRP_NM", ahList)

            ahList = New ArrayList
            ahList.Add(New DictionaryEntry("DSPORDER", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("DSPORDER", ahList)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    '''  一覧への反映
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setRowGrid()

        ' Called on grid double-click and on Enter while the grid has focus.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "一覧への反映 START")

        Try

            Dim prRow As System.Data.DataRow

            ' There is nothing to copy when no row is current, for example after the selection is
            ' cleared.
            If Me.dgv008XMS130F020.CurrentRow Is Nothing OrElse Me.dgv008XMS130F020.CurrentRow.Index < 0 Then
                ' 解除された場合
                Exit Sub
            End If

            ' The grid is bound to a DataTable by SetGrid, so each bound item is a DataRowView.
            prRow = DirectCast(Me.dgv008XMS130F020.CurrentRow.DataBoundItem, DataRowView).Row

            Me.txt002XMS130F020.Text = prRow.Item("MED_AGENCY_GRP_CD").ToString
            Me.txt004XMS130F020.Text = prRow.Item("MED_AGENCY_GRP_NM").ToString
            ' A DBNull display order becomes an empty string here, leaving the box empty.
            Me.num006XMS130F020.Text = prRow.Item("DSPORDER").ToString

            '保存前値を保持する
            Grp_CD_tmp = txt002XMS130F020.Text

            prRow = Nothing

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' <para>[入力チェック] 医療機関グループの登録処理実行前</para>
    ''' </summary>
    ''' <returns>True=成功, False=失敗</returns>
    ''' <remarks></remarks>
    Private Function chkChSave() As Boolean

        ' Errors are collected first and reported together, so a missing name is shown alongside
        ' any problem with the code.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループ情報を保存する際のチェック START")

        Try

            ' エラーリストのクリア
            clearErrList()

            ' 必須入力チェック
            If String.IsNullOrEmpty(txt002XMS130F020.Text) = True Then
                ' 未入力の場合
                addErrList("E0001", txt002XMS130F020.Name, lbl001XMS130F020.Text, Nothing)
            Else
                ' The character-set check runs only on a non-empty code; an empty code already has
                ' a required-field error.
                If clsMisc.chkSjis(txt002XMS130F020.Text) = False Then
                    ' 特殊文字の場合

                    addErrList("E0021", txt002XMS130F020.Name, lbl001XMS130F020.Text, _
                               New String() {"特殊文字", Nothing})
                End If
            End If

            ' 必須入力チェック
            If String.IsNullOrEmpty(txt004XMS130F020.Text) = True Then
                ' 未入力の場合

                addErrList("E0001", txt004XMS130F020.Name, lbl003XMS130F020.Text, Nothing)
            End If


            ' Any collected error opens the error screen and returns False, and UpdProc then stops
            ' before touching the database. The display order is not checked here; getInputData
            ' handles non-numeric input.
            If getErrCount() > 0 Then

                ' エラー画面に遷移する
                nextErrForm()

                Return False
            End If

            Return True

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Function

    ''' <summary>
    ''' <para>[入力チェック] 医療機関グループの削除処理実行前</para>
    ''' </summary>
    ''' <returns>True=成功, False=失敗</returns>
    ''' <remarks></remarks>
    Private Function chkChDel() As Boolean

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "医療機関グループ情報を削除する際のチェック START")

        Try

            ' エラーリストのクリア
            clearErrList()

            ' Only the presence of a code is checked; whether the group exists is not checked
            ' before the delete runs.
            If String.IsNullOrEmpty(txt002XMS130F020.Text) = True Then
                '未選択の場合
                addErrList("E0014", txt002XMS130F020.Name, lbl001XMS130F020.Text, New String() {"医療機関グループコード", Nothing})
            End If

            If getErrCount() > 0 Then

                ' エラー画面に遷移する
                nextErrForm()

                Return False
            End If

            Return True

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Function

    ''' <summary>
    ''' <para>入力値を構造体に保持</para>
    ''' </summary>
    ''' <remarks>入力値を構造体に保持する</remarks>
    Private Sub getInputData()

        ' _MedGrp must be non-null here; it is created in Shown and replaced in Validated.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "入力値を内部構造体に保持 START")

        Try
            ' Voに反映する
            _MedGrp.MED_AGENCY_GRP_CD = txt002XMS130F020.Text
            _MedGrp.MED_AGENCY_GRP_NM = txt004XMS130F020.Text

            Dim iChkPageGrpNo As Integer

            ' A value such as "12" is stored as 12. An empty or non-integer value such as "1.5"
            ' leaves DSPORDER without a value.
            If Integer.TryParse(num006XMS130F020.Text, iChkPageGrpNo) Then

                _MedGrp.DSPORDER = iChkPageGrpNo

            Else

                _MedGrp.DSPORDER = Nothing

            End If

        Catch ex As Exception

            Throw

        End Try
    End Sub

    ''' <summary>
    ''' <para>保存処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "保存処理 START")

        Try
            ' The wait cursor is reset in Finally, which also runs on the early Exit Sub when
            ' validation fails.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' 保存時のチェック実行
            If chkChSave() = False Then
                Exit Sub
            End If

            ' 入力値を内部構造体に保持する
            Call getInputData()

            ' トランザクション開始
            Using cliDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                Using cliMTM_MED_AGENCY_GRP As New BRIVIVEL.clsMTM_MED_AGENCY_GRP

                    Try

                        ' The call with True runs first. Only when it returns 0 is the same record
                        ' passed again with False, and both calls fall inside one transaction.
                        cliDB.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' insert or updateを実行（update時にupdateとならない為）
                        If cliMTM_MED_AGENCY_GRP.execInsUpdMTM_MED_AGENCY_GRP_OneRec(cliDB, _MedGrp, True) = 0 Then
                            ' insert or updateの結果、insert実行の場合
                            Call cliMTM_MED_AGENCY_GRP.execInsUpdMTM_MED_AGENCY_GRP_OneRec(cliDB, _MedGrp, False)

                        End If
                        cliDB.ctlTran(clsDB.Enum_TranMode.Commit, False)
                    Catch ex As Exception

                        ' Any failure rolls back both calls and rethrows. return_FLG and the
                        ' fields then keep their previous values because repaint is skipped.
                        cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        Throw

                    End Try

                End Using

            End Using

            ' OK is set only after a successful commit, so the owner is told the master changed.
            Me.return_FLG = Enum_FormReturn.OK

            ' 再描画
            Call repaint()

        Catch ex As Exception

            Throw

        Finally

            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' <para>削除処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelProc()

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "削除処理 START")

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' 削除時のチェック実行
            If chkChDel() = False Then
                Exit Sub
            End If

            ' トランザクション開始
            Using cliDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                Using cliMTM_MED_AGENCY_GRP As New BRIVIVEL.clsMTM_MED_AGENCY_GRP

                    Try

                        cliDB.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' 削除を実行
                        cliMTM_MED_AGENCY_GRP.execDelMED_AGENCY_GRP_Patient(cliDB, txt002XMS130F020.Text)
                        cliDB.ctlTran(clsDB.Enum_TranMode.Commit, False)

                    Catch ex As Exception

                        cliDB.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        Throw

                    End Try

                End Using

            End Using

            Me.return_FLG = Enum_FormReturn.OK

            ' 再描画
            Call repaint()

        Catch ex As Exception

            Throw

        Finally

            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' <para>グリッドセット処理</para> 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetGrid()

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "グリッドセット START")

        ' Stays Nothing when the grid has no current row, so no row is deliberately reselected
        ' after the reload.
        Dim strCurCD As String = Nothing

        Try

            If Me.dgv008XMS130F020.CurrentRow IsNot Nothing Then

                ' The text box still holds the code just saved, because repaint calls SetGrid
                ' before clearing the fields.
                strCurCD = txt002XMS130F020.Text

            End If

            Using cliMTM_MED_AGENCY_GRP As New BRIVIVEL.clsMTM_MED_AGENCY_GRP

                dgv008XMS130F020.DataSource = cliMTM_MED_AGENCY_GRP.getMED_AGENCY_GRP

            End Using

            For Each prGridRow As DataGridViewRow In dgv008XMS130F020.Rows

                ' Uses the same width, kana and case-insensitive match as the code lookup. If
                ' several rows match, the last one becomes current.
                If Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(strCurCD, DirectCast(prGridRow.DataBoundItem, DataRowView).Row.Item("MED_AGENCY_GRP_CD").ToString, _
                                                               Globalization.CompareOptions.IgnoreWidth Or Globalization.CompareOptions.IgnoreKanaType Or Globalization.CompareOptions.IgnoreCase) = 0 Then

                    dgv008XMS130F020.CurrentCell = prGridRow.Cells(0)

                End If

            Next

            ' The count shown is the bound table's row count, formatted with thousands separators;
            ' for example, 1234 rows display as "1,234". No data source or zero rows display 0.
            If Me.dgv008XMS130F020.DataSource IsNot Nothing Then

                ' 取得件数を表示
                If dgv008XMS130F020.RowCount = 0 Then
                    lbl009XMS130F020.Text = 0
                Else
                    lbl009XMS130F020.Text = DirectCast(Me.dgv008XMS130F020.DataSource, DataTable).Rows.Count.ToString("#,##0")
                End If

            Else
                lbl009XMS130F020.Text = 0
            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub
#End Region

#Region "共通・メソッドオーバーライド"

    ''' <summary>
    ''' <para>画面再描画</para>
    ''' </summary>
    ''' <remarks>画面再描画を行う。</remarks>
    Public Overrides Sub repaint()

        ' The order matters: the grid is reloaded while the text box still holds the current code
        ' so SetGrid can reselect it, and only then are the fields and baseline cleared.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "画面再描画 Start")

        Try

            ' データグリッドの列の自動追加を拒否する
            dgv008XMS130F020.AutoGenerateColumns = False
            '表示
            Call SetGrid()

            '明細内容を初期化クリア
            '主キー
            txt002XMS130F020.Text = Nothing
            txt004XMS130F020.Text = Nothing
            num006XMS130F020.Text = Nothing

            ' フォーカス設定
            Me.txt002XMS130F020.Focus()

            '保存前値を保持する
            Grp_CD_tmp = Nothing

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' <para> 印刷・プレビュー処理</para>
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function printProc(ByVal prRepid As BRIVIVEL.clsReportMastFunc.Enum_ReportId, ByVal prPrintFlg As Boolean) As Boolean

        ' Printing and preview are delegated to a report object built with this form, and its
        ' result is returned.
        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "印刷・プレビュー処理 START")

        Try

            ' レポートイベントハンドラ
            Using cliXMS130R020 As New XMS130R020(Me)

                Return cliXMS130R020.Prn_MED_AGENCY_GRP(prPrintFlg)

            End Using

        Catch ex As Exception

            Throw

        End Try
    End Function

    ''' <summary>
    ''' <para>F5キー押下処理</para>
    ''' </summary>
    ''' <remarks>子フォームのF5キー押下処理</remarks>
    Public Overrides Function F5KeyProc() As Boolean

        ' Common base F5 handling runs first, then the delete. True is returned unless an
        ' exception propagates to the caller.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "Ｆ５キー押下 Start")

        Try

            ' マスタメンテナンス共通の処理
            Call MyBase.F5KeyProc()

            ' 処理実行
            Call Me.DelProc()

        Catch ex As Exception

            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' <para>F7キー押下処理</para>
    ''' </summary>
    ''' <remarks>子フォームのF7キー押下処理</remarks>
    Public Overrides Function F7KeyProc() As Boolean

        ' Common base F7 handling runs first, then the save. True is returned unless an exception
        ' propagates to the caller.
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "Ｆ７キー押下 Start")

        Try

            ' マスタメンテナンス共通の処理
            Call MyBase.F7KeyProc()

            ' 処理実行
            Call Me.UpdProc()

        Catch ex As Exception

            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' <para>Enterキー押下処理</para>
    ''' </summary>
    ''' <returns>Enter後動作しないフラグ(True：動作しない、False：動作する)</returns>
    ''' <remarks>子フォームのEnterキー押下処理</remarks>
    Public Overrides Function EnterProc() As Boolean
        log(logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "ENTER処理 START")

        Try
            ' Enter on the grid loads the current row into the fields; anywhere else, the base
            ' Enter handling runs. True is returned in both cases, which by this method's contract
            ' suppresses the follow-up Enter action.
            If Me.ActiveControl.Name = dgv008XMS130F020.Name Then
                Me.setRowGrid()

            Else
                MyBase.EnterProc()

            End If

        Catch ex As Exception
            Throw

        End Try

        Return True
    End Function

#End Region


End Class
