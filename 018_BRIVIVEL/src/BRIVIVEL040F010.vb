' Lets the user choose which columns of a parent DataGridView are shown, and in what order,
' through a checkbox list backed by a DataTable. The constructor takes the parent grid and a list
' of datXTM_ITEMLIST items. Shown builds the table from that list, replaces each row's check state
' and order with the parent column's current Visible and DisplayIndex, drops rows whose key
' matches no parent column, and sorts by order. The up/down, select-all, clear-all and
' initial-value buttons edit the table. Confirm (button or F7) writes Visible and DisplayIndex
' back to the parent columns. Every close then notifies the owner form through backForm.
Imports TELREMEX

Public Class BRIVIVEL040F010
    Inherits BRIVIVEL000F010

#Region " 定数・変数定義 "
    '表示項目一覧項目列名（クラス内プロパティへ）
    Const CST_CLM_SELECT As String = "c01006BRIVIVEL040F010"
    Const CST_CLM_CLMCD As String = "c02006BRIVIVEL040F010"
    Const CST_CLM_CLMNM As String = "c03006BRIVIVEL040F010"
    Const CST_CLM_DSPORDER As String = "c04006BRIVIVEL040F010"

    ''' <summary>
    ''' Number of grid rows the move buttons treat as visible at once when deciding whether to keep
    ''' the current scroll position.
    ''' </summary>
    Const CST_DISP_ROW_CNT As Integer = 13

    ''' <summary>
    ''' 親画面インスタンス
    ''' </summary>
    Dim mFrm As TELREMEX.frmBase

    ''' <summary>
    ''' 親画面の戻り値を設定するGridView
    ''' </summary>
    Dim pValueDgv As DataGridView = Nothing

    ''' <summary>
    ''' 現在の表示値
    ''' </summary>
    Dim pValueInit As ArrayList = Nothing

    ''' <summary>
    ''' クラススタイル
    ''' </summary>
    Dim cliGridStyle As clsGridStyle

    ''' <summary>
    ''' ビジネスロジック
    ''' </summary>
    Dim cliXTM_ITMSEL_LIST As clsXTM_ITMSEL_LIST = Nothing

#End Region

#Region " コンストラクタ "
    ''' <summary>
    ''' Only stores the parent grid and the initial list; nothing is read until Shown. Elements of
    ''' pInitArray are cast to datXTM_ITEMLIST in Shown and exeInit. A Nothing list leaves the grid
    ''' unbound and makes the initial-value button show an error.
    ''' </summary>
    Public Sub New(ByVal pDgv As DataGridView, ByVal pInitArray As ArrayList)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pValueDgv = pDgv
        pValueInit = pInitArray
    End Sub
#End Region

#Region " フォームイベント "
    ''' <summary>
    ''' 画面ロードイベント
    ''' </summary>
    Private Sub BRIVIVEL040F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "画面ロード START")

        ' Owner must be a TELREMEX.frmBase, because FormClosing calls setCloseFlg and backForm on
        ' it; any other owner makes the cast throw, and ErrorProc handles it.
        Try

            '親画面のインスタンスを格納
            mFrm = CType(Me.Owner, TELREMEX.frmBase)

            'ビジネスロジック
            cliXTM_ITMSEL_LIST = New clsXTM_ITMSEL_LIST

            cliGridStyle = New clsGridStyle
            cliGridStyle.setGridHeight(dgv006BRIVIVEL040F010)


        Catch ex As Exception

            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 画面オープン後イベント
    ''' </summary>
    Private Sub BRIVIVEL040F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "画面表示 START")

        Dim curRow As DataRow = Nothing
        Dim newRow As DataRow = Nothing
        Dim newDt As DataTable = Nothing
        Dim pChk As Boolean = False
        Dim pArray As ArrayList = Nothing

        ' Matched by ResumeLayout in Finally, which also runs when the Exit Sub below leaves the
        ' Try early.
        Me.SuspendLayout()

        Try

            pArray = New ArrayList

            ' With no initial list the grid stays unbound, and FuncEnd later treats a Nothing
            ' DataSource as a plain close without saving.
            If pValueInit Is Nothing Then
                Exit Sub
            End If


            'データグリッドに初期情報を設定
            newDt = setGrid()
            ' Each initial item becomes one row holding its check state, key, display name and
            ' display order. The key is later matched against parent column Names.
            For Each dd As datXTM_ITEMLIST In pValueInit
                newRow = newDt.NewRow()

                With newRow
                    .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_SELECT).DataPropertyName) = dd.CHKSTATE
                    .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName) = dd.KEY_NO
                    .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMNM).DataPropertyName) = dd.DSP_NM
                    .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName) = dd.DSPORDER
                End With
                newDt.Rows.Add(newRow)
            Next

            ' The grid is bound to a copy, so every later edit reaches the copy through
            ' DataBoundItem and newDt is no longer used.
            dgv006BRIVIVEL040F010.DataSource = newDt.Copy()

            '項目追加時の「項目追加」対応
            For Each dx As Windows.Forms.DataGridViewRow In dgv006BRIVIVEL040F010.Rows
                ' Reconciles each row with the parent grid: when a parent column's Name equals the
                ' row key, the column's current Visible and DisplayIndex replace the initial
                ' values. For example, a hidden parent column "A" at DisplayIndex 3 gives row A a
                ' check of 0 and an order of 3.
                curRow = (CType(dx.DataBoundItem(), DataRowView)).Row

                pChk = False

                For Each col As DataGridViewColumn In pValueDgv.Columns

                    With curRow

                        If col.Name = .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString Then

                            'レイアウトの表示順、チェックON/OFF情報はGridより取得
                            .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_SELECT).DataPropertyName) = IIf(col.Visible, clsConst.Enum_CheckBox_Flg.CheckOn, 0)
                            .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName) = col.DisplayIndex

                            pChk = True

                            Exit For

                        End If

                    End With
                Next

                ' Keys with no parent column are only collected here and removed after the loop,
                ' so the Rows collection is not changed while it is being enumerated.
                If pChk = False Then
                    pArray.Add(curRow.Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString)
                End If

            Next

            '項目削除時の「項目削除」対応
            If Not pArray Is Nothing AndAlso pArray.Count > 0 Then
                ' For each collected key, removes the first grid row with that key; a duplicated
                ' key would leave its later rows in place.
                For Each str As String In pArray

                    For Each dx As Windows.Forms.DataGridViewRow In dgv006BRIVIVEL040F010.Rows
                        curRow = (CType(dx.DataBoundItem(), DataRowView)).Row
                        If str = curRow.Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString Then
                            dgv006BRIVIVEL040F010.Rows.Remove(dx)
                            Exit For
                        End If
                    Next
                Next
            End If

            '表示順にソート
            setInitDsporder()

            '先頭行にカーソルを合わせる
            If dgv006BRIVIVEL040F010.Columns.Count > 0 AndAlso dgv006BRIVIVEL040F010.Rows.Count > 0 Then
                ' Puts the cursor on the first cell after sorting, only when the grid has both
                ' columns and rows.
                dgv006BRIVIVEL040F010.CurrentCell = dgv006BRIVIVEL040F010.Rows(0).Cells(0)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            curRow = Nothing
            newDt = Nothing
            pArray = Nothing
            newRow = Nothing
            Me.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' 画面クローズイベント
    ''' </summary>
    Private Sub BRIVIVEL040F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "画面クローズ START")

        Try

            ' Runs on every close path, including after a confirmed save, and always reports
            ' CANSEL to the owner with this form's name paired with an empty string.
            mFrm.setCloseFlg()
            mFrm.backForm(False, TELREMEX.frmBase.Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, ""))

            ' Disposes the bound table before the Finally block unbinds it.
            If dgv006BRIVIVEL040F010.DataSource IsNot Nothing Then
                CType(dgv006BRIVIVEL040F010.DataSource, DataTable).Dispose()
            End If

        Catch ex As Exception

            ErrorProc(ex, True)
        Finally

            ' References are released even if the owner callback threw.
            pValueDgv = Nothing
            pValueInit = Nothing

            mFrm = Nothing

            cliXTM_ITMSEL_LIST = Nothing

            dgv006BRIVIVEL040F010.DataSource = Nothing

            cliGridStyle = Nothing

        End Try

    End Sub

#End Region

#Region " ボタンイベント等 "
    ''' <summary>
    ''' 終了ボタン
    ''' </summary>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "終了ボタン START")

        Try

            ' True makes FuncEnd close at once, with no validation or prompt.
            FuncEnd(True)

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 選択項目を↑に移動ボタン
    ''' </summary>
    Private Sub btn004BRIVIVEL040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL040F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "選択項目を↑に移動ボタン START")

        Dim cRow As Integer = 0
        Dim cCol As Integer = 0
        Dim posRow As Integer = 0

        Try

            With dgv006BRIVIVEL040F010

                ' No current cell means the grid is empty or unbound, so there is nothing to move.
                If .CurrentCell Is Nothing Then
                    Exit Sub
                End If

                '一番上の場合は終了
                If .CurrentRow.Index = 0 Then
                    Exit Sub
                End If

                ' Row, column and first visible row are saved before the swap so the cursor and
                ' scroll position can be restored afterwards.
                cRow = .CurrentRow.Index
                cCol = .CurrentCell.ColumnIndex
                posRow = .FirstDisplayedScrollingRowIndex

                setChangeRow(.CurrentRow.Index, .CurrentRow.Index - 1)

                ' Moves the cursor to the row above in the same column, where the moved item is
                ' expected to sit.
                .CurrentCell = .Rows(cRow - 1).Cells(cCol)

                ' If the target row is inside the 13-row window starting at posRow, the old scroll
                ' position is restored so the view does not jump. If it is above the window, the
                ' grid scrolls so the target becomes the first visible row, but only when posRow
                ' is at least 2. For example, with posRow 5 and cRow 5 the target is 4, posRow-1
                ' is 4, which is greater than 0, so row 4 becomes the first visible row.
                If (cRow - 1) <= (posRow + CST_DISP_ROW_CNT - 1) And cRow - 1 >= posRow Then
                    .FirstDisplayedScrollingRowIndex = posRow
                Else
                    If (cRow - 1) < posRow Then
                        If posRow - 1 > 0 Then
                            .FirstDisplayedScrollingRowIndex = .CurrentRow.Index
                        End If
                    Else

                    End If

                End If

            End With

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try


    End Sub

    ''' <summary>
    ''' 選択項目を↓に移動ボタン
    ''' </summary>
    Private Sub btn005BRIVIVEL040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL040F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "選択項目を↓に移動ボタン START")

        Dim cRow As Integer = 0
        Dim cCol As Integer = 0
        Dim posRow As Integer = 0

        Try

            'Gridの項目順変更
            With dgv006BRIVIVEL040F010

                If .CurrentCell Is Nothing Then
                    Exit Sub
                End If

                '一番下の場合は終了
                If .CurrentRow.Index = .Rows.Count - 1 Then
                    Exit Sub
                End If

                cRow = .CurrentRow.Index
                cCol = .CurrentCell.ColumnIndex
                posRow = .FirstDisplayedScrollingRowIndex

                ' Same steps as the up button, with the neighbour below; the guard above keeps
                ' sIndex inside Rows.
                setChangeRow(.CurrentRow.Index, .CurrentRow.Index + 1)

                .CurrentCell = .Rows(cRow + 1).Cells(cCol)

                ' Keeps posRow when the target row stays within the 13-row window. A target below
                ' the window falls into the empty Else, so scrolling is left to the CurrentCell
                ' assignment.
                If (cRow + 1) <= (posRow + CST_DISP_ROW_CNT - 1) And cRow + 1 >= posRow Then
                    .FirstDisplayedScrollingRowIndex = posRow
                Else
                    If (cRow + 1) < posRow Then
                        If posRow + 1 > 0 Then
                            .FirstDisplayedScrollingRowIndex = .CurrentRow.Index
                        End If
                    Else

                    End If
                End If

            End With

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 全選択ボタン
    ''' </summary>
    Private Sub btn001BRIVIVEL040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL040F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "全選択ボタン START")

        Try

            ' Sets every row to CheckOn; the clear-all button passes False to set every row to 0.
            setGridSelect(True)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 全解除ボタン
    ''' </summary>
    Private Sub btn002BRIVIVEL040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002BRIVIVEL040F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "全解除ボタン START")

        Try

            setGridSelect(False)

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 初期値ボタン
    ''' </summary>
    Private Sub btn003BRIVIVEL040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn003BRIVIVEL040F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "初期値ボタン START")

        Try
            ' The initial-value reset needs the list given to the constructor; without it the
            ' error message is shown and the grid is left unchanged.
            If pValueInit Is Nothing Then
                showMsg("E0003", "初期化データが存在しない", "初期化処理", Nothing)
                Exit Sub
            End If

            ' Only a Yes answer resets the rows, and the completion message appears only after
            ' exeInit returns without throwing.
            If confMsg("Q0005", "初期値に戻", Nothing) = MsgBoxResult.Yes Then

                '初期値を反映
                Call exeInit()

                showMsg("I0007", "初期値", Nothing)

            Else
                Exit Sub
            End If

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 確定ボタン
    ''' </summary>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "確定ボタンクリック START")

        Try
            ' False makes FuncEnd run the check and confirmation before writing back. Exceptions
            ' are rethrown here instead of going to ErrorProc.
            FuncEnd(False)

        Catch ex As Exception
            Throw

        End Try
    End Sub

#End Region

#Region " 明細部クリック処理 "

    ''' <summary>
    ''' GridチェックボックスON/OFF
    ''' </summary>
    Private Sub dgv006BRIVIVEL040F010_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv006BRIVIVEL040F010.CellContentClick

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "チェックボックスクリック START")

        Try
            'チェックボックスのON/OFFはその場でコミット
            With dgv006BRIVIVEL040F010
                ' Only the checkbox column is committed. The toggled value then reaches the bound
                ' row at once, so chkListCheck and exeUpdDgv see it without the user leaving the
                ' cell.
                If .Columns(e.ColumnIndex).Name = CST_CLM_SELECT Then
                    .CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
                End If
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region " メソッド "

    ''' <summary>
    ''' グレッドに1項目でもチェックがあるか確認
    ''' </summary>
    ''' <returns>
    ''' True : チェックあり
    ''' False : チェックなし
    '''  </returns>
    Private Function chkListCheck() As Boolean

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "一覧にチェックがあるか確認 START")

        Dim datr() As DataRow = Nothing
        Try

            ' Builds a filter of the form "<select column>=<numeric value of CheckOn>" over the
            ' bound table and returns True as soon as one row matches.
            datr = CType(dgv006BRIVIVEL040F010.DataSource, DataTable).Select(dgv006BRIVIVEL040F010.Columns(CST_CLM_SELECT).DataPropertyName & "=" & clsConst.Enum_CheckBox_Flg.CheckOn)

            If datr.Length > 0 Then Return True

            Return False

        Catch ex As Exception
            Throw

        Finally
            datr = Nothing
        End Try
    End Function


    ''' <summary>
    ''' 作成するデータテーブルの項目
    ''' </summary>
    ''' <returns>
    ''' グリッド表示用のデータテーブル
    ''' </returns>
    Private Function setGrid() As DataTable

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "グリッド用のデータテーブル作成 START")

        '戻り値
        Dim pDt As DataTable = Nothing

        Try

            ' The column names are the grid columns' DataPropertyName values, so binding maps each
            ' table column to its grid column. Check state and order are Integer; key and name are
            ' String.
            pDt = New DataTable

            With pDt
                .Columns.Add(dgv006BRIVIVEL040F010.Columns(CST_CLM_SELECT).DataPropertyName, GetType(Integer))
                .Columns.Add(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName, GetType(String))
                .Columns.Add(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMNM).DataPropertyName, GetType(String))
                .Columns.Add(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName, GetType(Integer))
            End With

            Return pDt

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 終了時処理
    ''' </summary>
    ''' <param name="pEndFlg">
    ''' True:メッセージなし終了	
    ''' False:メッセージ「はい」「いいえ」
    ''' </param>
    Private Sub FuncEnd(ByVal pEndFlg As Boolean)

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "終了処理 START")

        Dim pMsgRes As Object

        Try

            ' True skips every check and closes. False closes without saving when nothing is bound
            ' or the grid has no rows; otherwise it requires a checked row and a Yes answer before
            ' writing back.
            If pEndFlg = True Then
                EndProc()
                Exit Sub
            Else
                If dgv006BRIVIVEL040F010.DataSource Is Nothing Then
                    EndProc()
                    Exit Sub
                End If

                If dgv006BRIVIVEL040F010.Rows.Count < 1 Then
                    EndProc()
                    Exit Sub
                End If

                '一覧に１件もチェックが入っていない場合はエラー
                If chkListCheck() = False Then
                    ' With no checked row the form stays open, so the parent grid cannot end up
                    ' with every listed column hidden.
                    showMsg("E0005")
                    Exit Sub
                End If

                ' Any answer other than Yes leaves the form open with the edits unsaved.
                pMsgRes = confMsg("Q0005", "表示項目を保存", Nothing)

                If pMsgRes = MsgBoxResult.Yes Then
                    '親画面項目の表示状態、表示順を入れる
                    Call exeUpdDgv()
                    EndProc()
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' グリッドの編集
    ''' </summary>
    Private Sub exeUpdDgv()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "グリッド精査 START")

        Dim hideCnt As Integer
        Dim pChk As Boolean

        Try
            ' First pass counts the parent columns whose Name matches no grid key. These columns
            ' are not listed here, and the count offsets every DisplayIndex set below.
            hideCnt = 0
            For Each col As DataGridViewColumn In pValueDgv.Columns
                pChk = False
                For Each dx As DataGridViewRow In dgv006BRIVIVEL040F010.Rows

                    ' Compares an Object cell value with a String name, so the comparison is
                    ' late-bound on the key text.
                    If dx.Cells(CST_CLM_CLMCD).Value = col.Name Then
                        '項目が存在する場合スキップ
                        pChk = True
                        Exit For
                    End If
                Next

                If pChk = False Then
                    '項目がグリッドに存在しない場合はカウントUP
                    hideCnt += 1
                End If
            Next

            ' Second pass walks the grid rows in their displayed order and gives the matching
            ' parent column its visibility and position. For example, with 5 parent columns of
            ' which 2 are unlisted, hideCnt is 2, so grid rows 0, 1 and 2 get DisplayIndex 2, 3
            ' and 4 and the unlisted columns take the leading positions.
            For Each dx As DataGridViewRow In dgv006BRIVIVEL040F010.Rows
                For Each col As DataGridViewColumn In pValueDgv.Columns
                    If dx.Cells(CST_CLM_CLMCD).Value = col.Name Then
                        'レイアウトの表示順、チェックON/OFF情報はGridより取得
                        col.Visible = IIf(dx.Cells(CST_CLM_SELECT).Value = CStr(clsConst.Enum_CheckBox_Flg.CheckOn), True, False)
                        ' The column is visible only when the check cell equals the CheckOn value
                        ' compared as a string; any other value hides it.
                        col.DisplayIndex = dx.Index + hideCnt
                        Exit For
                    End If
                Next
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 初期値設定（グリッド）
    ''' </summary>
    Private Sub exeInit()

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "初期値設定（グリッド） START")

        Dim newRow As DataRow = Nothing
        Dim ChkKey As String = String.Empty

        Try
            '初期処理後そのまま選択行に戻るよう、選択行のキーを保持
            If Not dgv006BRIVIVEL040F010.CurrentRow Is Nothing Then
                ChkKey = (CType(dgv006BRIVIVEL040F010.CurrentRow.DataBoundItem, DataRowView)).Row.Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString
            End If

            ' For each initial item, the first grid row with the same key gets its initial check
            ' state and order back. Items whose rows were removed in Shown find no match and are
            ' skipped. Display names are not reset.
            For Each dd As datXTM_ITEMLIST In pValueInit

                For Each dx As DataGridViewRow In dgv006BRIVIVEL040F010.Rows

                    newRow = (CType(dx.DataBoundItem, DataRowView)).Row

                    With newRow

                        If dd.KEY_NO = .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString Then

                            .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_SELECT).DataPropertyName) = dd.CHKSTATE
                            .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName) = dd.DSPORDER
                            Exit For
                        End If
                    End With
                Next
            Next

            '表示順にソート
            Call setInitDsporder()

            '初期処理前の選択行へ
            If dgv006BRIVIVEL040F010.Columns.Count > 0 Then
                ' Returns the cursor to the first cell of the row with the saved key; if no row
                ' matches, the current cell is left where the sort put it.
                For Each dr As DataGridViewRow In dgv006BRIVIVEL040F010.Rows
                    newRow = (CType(dr.DataBoundItem, DataRowView)).Row
                    If ChkKey = newRow.Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString Then
                        dgv006BRIVIVEL040F010.CurrentCell = dgv006BRIVIVEL040F010.Rows(dr.Index).Cells(0)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            newRow = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 初期状態で表示順で表示するようにソート
    ''' </summary>
    Private Sub setInitDsporder()

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "グリッド初期化ソート START")

        Dim gSort As clsGridSort = Nothing '共通クラス（ソート用）
        Dim pArray As ArrayList = Nothing

        Try

            ' Builds the sort specification: a list holding one entry (the order column's
            ' DataPropertyName, ascending), registered under CST_CLM_DSPORDER.
            gSort = New clsGridSort
            pArray = New ArrayList

            pArray.Add(New DictionaryEntry(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName, clsGridSort.Enum_SortType.SortAsc))
            gSort.Add(CST_CLM_DSPORDER, pArray)
            ' Sorts the grid rows by that registered key, passing the order column's index.
            gSort.SortRow(dgv006BRIVIVEL040F010, CST_CLM_DSPORDER, dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).Index)

        Catch ex As Exception
            Throw
        Finally
            ' The helper and its list are cleared even when sorting throws.
            If Not gSort Is Nothing Then
                gSort.Clear()
            End If
            If Not pArray Is Nothing Then
                pArray.Clear()
            End If
            gSort = Nothing
            pArray = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 全選択・全解除時の処理
    ''' </summary>
    ''' <param name="pSelected">
    ''' True : 全選択
    ''' False : 全解除
    ''' </param>
    Private Sub setGridSelect(ByVal pSelected As Boolean)
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "項目選択 START")

        Dim curRow As DataRow = Nothing

        Try

            With dgv006BRIVIVEL040F010

                ' Writes the check value straight to each bound DataRow, CheckOn for select-all
                ' and 0 for clear-all, instead of going through the grid cells.
                For Each dr As DataGridViewRow In .Rows

                    curRow = (CType(dr.DataBoundItem, DataRowView)).Row
                    curRow.Item(.Columns(CST_CLM_SELECT).DataPropertyName) = IIf(pSelected, clsConst.Enum_CheckBox_Flg.CheckOn, 0)

                Next

                '全選択・全解除時はデータをコミット
                If Not .DataSource Is Nothing Then
                    ' AcceptChanges commits the bulk change in the table.
                    CType(.DataSource, DataTable).AcceptChanges()
                End If

            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 行データの入れ替え
    ''' </summary>
    ''' <param name="mIndex">移動元の行番号</param>
    ''' <param name="sIndex">移動先の行番号</param>
    Private Sub setChangeRow(ByVal mIndex As Integer, ByVal sIndex As Integer)
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod().Name, "グリッド項目の入れ替え START")

        Dim pDspOrder1 As Integer = 0
        Dim pClmName1 As String = Nothing
        Dim pDspOrder2 As Integer = 0
        Dim pClmName2 As String = Nothing
        Dim curRow As DataRow = Nothing

        Try
            With dgv006BRIVIVEL040F010

                ' Reads the order and key of both rows through their grid positions. CInt on the
                ' text means the order column must hold an integer.
                curRow = (CType(.Rows(mIndex).DataBoundItem, DataRowView)).Row
                pDspOrder1 = CInt(curRow.Item(.Columns(CST_CLM_DSPORDER).DataPropertyName).ToString)
                pClmName1 = curRow.Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString
                curRow = Nothing

                curRow = (CType(.Rows(sIndex).DataBoundItem, DataRowView)).Row
                pDspOrder2 = CInt(curRow.Item(.Columns(CST_CLM_DSPORDER).DataPropertyName).ToString)
                pClmName2 = curRow.Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString
                curRow = Nothing

                ' Two passes over the table, matched by key rather than by row: pass 0 gives key1
                ' the order of the second row, and pass 1 gives key2 the order of the first. For
                ' example, moving A (order 3) down past B (order 4) leaves A at 4 and B at 3.
                ' Every row sharing a matched key is updated.
                For counter As Integer = 0 To 1

                    For Each dr As DataRow In CType(.DataSource, DataTable).Rows
                        With dr
                            '表示順更新
                            If (counter = 0 AndAlso .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString = pClmName1) OrElse _
                               (counter = 1 AndAlso .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_CLMCD).DataPropertyName).ToString = pClmName2) Then
                                If counter = 0 Then
                                    .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName) = pDspOrder2
                                Else
                                    .Item(dgv006BRIVIVEL040F010.Columns(CST_CLM_DSPORDER).DataPropertyName) = pDspOrder1
                                End If
                            End If
                        End With

                    Next

                Next

                'データをコミット
                If Not .DataSource Is Nothing Then
                    ' Commits the swapped orders in the table; this method does not move rows in
                    ' the grid itself.
                    CType(dgv006BRIVIVEL040F010.DataSource, DataTable).AcceptChanges()
                End If

            End With
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' F7キークリック処理
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "F7キークリック START")

        Try

            ' Runs the base F7 handling first, then the same validated save path as the confirm
            ' button, and returns True when neither throws.
            MyBase.F7KeyProc()

            FuncEnd(False)

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F12キークリック処理
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod().Name, "F12キークリック START")

        Try
            ' Runs the base F12 handling, then closes without a prompt. On an exception ErrorProc
            ' handles it and the function returns False by default.
            MyBase.F12KeyProc()

            FuncEnd(True)

            Return True

        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Function

#End Region


End Class
