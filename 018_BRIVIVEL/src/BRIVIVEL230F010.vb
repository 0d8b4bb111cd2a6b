' Looks up disease master records and hands one chosen record back to the owning form. The first
' tab runs a single-text search on code, kana, kanji or abbreviation with a chosen match mode. The
' second tab drills down from large group to middle group to diseases, filtering tables loaded
' once at Load. The third tab joins several space-separated words with AND or OR. All results land
' in dgv029, and confirming builds an entry that FormClosing passes to OwnerForm.backForm.
' Shown_Flg separates a normal close from one before Shown finished, and control values are
' recalled and saved only in NORMAL mode.
Imports TELREMEX
Imports XCM.clsAdditional
Imports TELREMEX.frmBase
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports XCM.datMTM_DISEASE9

''' <summary>
''' This is the ICD-9 disease search dialog, opened from an TELREMEX.frmBase owner. On confirmation,
''' backForm receives an entry keyed by the calling control name that holds the overwrite/add choice
''' and the selected record.
''' </summary>
Public Class BRIVIVEL230F010
    Inherits BRIVIVEL.BRIVIVEL000F010

#Region "定数定義"

    ''' <summary>
    ''' 検索パターン
    ''' </summary>
    Private Enum Enum_Mode
        '通常検索
        NORMAL = 1
        '入力検索
        INPUT_SEARCH = 2
    End Enum

    '定数
    Private Const WILDCARDCHAR As String = "%"            '部分一致時のワイルドカード
    Private Const ANDENZAN As String = " AND "            '複数文字列検索時用（並び）
    Private Const ORENZAN As String = " OR "              '複数文字列検索時用（どれか１つ）

    'mst200_disease9 テーブルのカラム名と検索条件のカラム名の対応
    Private Const DISEASE_KNM As String = " DISEASE_KNM LIKE "    '病名カナ
    Private Const DISEASE_NM As String = " DISEASE_NM LIKE "      '病名漢字

    'データグリッドビューのカラム名
    Private Const C_L_GRP_CD As String = "c01016BRIVIVEL230F010"   '大分類コード
    ''' <summary>
    ''' These grid column names are used to read the group code from the current row of dgv016 and
    ''' dgv017 when the drill-down filters are built.
    ''' </summary>
    Private Const C_M_GRP_CD As String = "c01017BRIVIVEL230F010"   '中分類コード

#End Region

#Region "メンバ変数"

#Region "画面間パラメータ格納用"
    ''回想対象コントロール配列
    Private LastValueCtl As String() = {"tab003BRIVIVEL230F010", "rdo006BRIVIVEL230F010", "rdo007BRIVIVEL230F010", _
                                        "rdo008BRIVIVEL230F010", "rdo009BRIVIVEL230F010", "lik013BRIVIVEL230F010", _
                                        "rdo020BRIVIVEL230F010", "rdo021BRIVIVEL230F010", _
                                        "rdo026BRIVIVEL230F010", "rdo027BRIVIVEL230F010"}
    ''' <summary>
    ''' Holds the code given to the three-argument constructor. A non-empty value switches to
    ''' INPUT_SEARCH, and Shown copies it into txt011. getReturnDISEASE9 later overwrites it with
    ''' the code of the confirmed row.
    ''' </summary>
    Private _DISEASE_CD As String
    'mst200_disease9レコード（画面間パラメータ格納）
    Private _MTM_DISEASE9OneRec As DictionaryEntry

#End Region

    '呼び元コントロール名
    Private _OwnerCtl As String = Nothing
    ' 閉じる時の処理区分 (0:[閉じる],1:[確定]ボタンクリック,9:[戻る]ボタンクリック)
    Private fret As Enum_FormReturn = Enum_FormReturn.NONE
    ' 呼び元フォームオブジェクト
    Private OwnerForm As TELREMEX.frmBase

    'クラスのインスタンス
    Private cliGridSort As clsGridSort                                ' グリッドのソート処理を行う
    ''' <summary>
    ''' Created in Load and released in FormClosing once the close goes ahead.
    ''' </summary>
    Private cliGridStyle As clsGridStyle                              ' グリッドのスタイルを設定する

    'データテーブル
    Private DataMTM_DISEASE9 As DataTable                               ' mst200_disease9
    ''' <summary>
    ''' Holds the whole middle-group table, loaded once in Load and filtered in memory by L_GRP_CD
    ''' whenever the large-group selection changes. No query runs per click.
    ''' </summary>
    Private DataMTM_DISEASE9_M_GRP As DataTable                         ' mtm_m_group

    ''' <summary>
    ''' Holds the Enum_Mode value as text, for example "1" for NORMAL. Shown and FormClosing compare
    ''' it with the enum values.
    ''' </summary>
    Private SearchMode As String                                        ' 起動時の処理パターン
    Private cliCom As clsCom                                          ' 共通処理小
    ''' <summary>
    ''' Set only at the very end of Shown. While it is False, FormClosing takes the early-close
    ''' path: it cancels the owner's search and saves no recall values.
    ''' </summary>
    Private Shown_Flg As Boolean = False                                ' Form_Shownが発生済みか
    ''' <summary>
    ''' Lets SetFocus clear the large-group selection only the first time the category tab takes
    ''' focus. Later visits keep the user's selection.
    ''' </summary>
    Private pbGrpSelected As Boolean = False                            ' 分類選択表示中
#End Region

#Region "初期処理"

    ''' <summary>
    ''' With no caller name, _OwnerCtl stays Nothing. LoadLastValue, SaveLastValue and the key of
    ''' the returned entry then all get Nothing.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' コントロールが初期化を必要とする場合、その適切な初期化を
        ' InitializeComponent() 呼び出しの後に追加してください。

        _OwnerCtl = Nothing
        'フォーム単独起動時の検索パターンを設定する
        SearchMode = CStr(Enum_Mode.NORMAL)
    End Sub

    ''' <summary>
    ''' The caller's control name is both the recall key and the key of the returned entry. This
    ''' constructor always uses NORMAL mode, so earlier values are restored.
    ''' </summary>
    Public Sub New(ByVal OwnerCtl As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' コントロールが初期化を必要とする場合、その適切な初期化を
        ' InitializeComponent() 呼び出しの後に追加してください。
        _DISEASE_CD = Nothing
        _OwnerCtl = OwnerCtl
        'フォーム単独起動時の検索パターンを設定する
        SearchMode = CStr(Enum_Mode.NORMAL)
    End Sub

    '----------------------------------------------------------------------------------
    ' 『Sub New』
    '   機能：初期処理
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Public Sub New(ByVal ownerctl As String, ByVal DISEASE_CD As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' コントロールが初期化を必要とする場合、その適切な初期化を
        ' InitializeComponent() 呼び出しの後に追加してください。

        _DISEASE_CD = DISEASE_CD
        ' Stored before the mode is chosen so that Shown can copy the code into the search box.
        _OwnerCtl = ownerctl

        ' An empty string and Nothing are treated the same. For example, "" gives NORMAL and "250"
        ' gives INPUT_SEARCH.
        If String.IsNullOrEmpty(_DISEASE_CD) Then
            '病名コード指定なしの場合
            'フォーム単独起動時の検索パターンを設定する
            SearchMode = CStr(Enum_Mode.NORMAL)
        Else
            '外部からの呼び元より検索を行う場合
            SearchMode = CStr(Enum_Mode.INPUT_SEARCH)
        End If

    End Sub

    ''' <summary>
    ''' Creates the helpers and loads the full disease table and the middle-group table that the
    ''' category tab filters for the rest of the form's life. It then sets grid heights, the
    ''' overwrite/add combo, the custom sort and the default search options. On any failure it
    ''' reports the error, tells the owner the search is cancelled and calls EndProc.
    ''' </summary>
    Private Sub BRIVIVEL230F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(logLevel.NRM, "BRIVIVEL230F010_Load", "病名９検索画面＿初期表示 Start")

        Try
            'クラスのインスタンスを生成する
            cliCom = New clsCom                                                 '共通処理
            ' cliGridSort must exist before setGridSortCriteria registers criteria on it further
            ' down.
            cliGridSort = New clsGridSort                                       'グリッドのソート処理を行う
            cliGridStyle = New clsGridStyle                                     'グリッドのスタイルを設定する
            ' The owner must be an TELREMEX.frmBase, because the closing paths and the Load error path
            ' all call into it.
            OwnerForm = DirectCast(Me.Owner, TELREMEX.frmBase)

            'データテーブルを設定する
            'すべてのデータを取得する
            DataMTM_DISEASE9 = getMTM_DISEASE9_ALL()
            ' The dgv016 and dgv017 SelectionChanged handlers filter these two tables directly, so
            ' both must be loaded before the category grids are used.
            DataMTM_DISEASE9_M_GRP = getMTM_DISEASE9_M_GRP()

            'データグリッドビューの行の高さを設定する
            cliGridStyle.setGridHeight(Me.dgv016BRIVIVEL230F010)
            ' All three grids get the common row height, including the result grid dgv029 shared
            ' by every tab.
            cliGridStyle.setGridHeight(Me.dgv017BRIVIVEL230F010)
            cliGridStyle.setGridHeight(Me.dgv029BRIVIVEL230F010)

            'コンボボックスの設定をする（上書き・追加）
            cmb002BRIVIVEL230F010.DataSource = getOverWrite()


            '検索結果一覧の独自ソート条件を設定する
            Me.dgv029BRIVIVEL230F010.AutoGenerateColumns = False
            ' AutoGenerateColumns is turned off first, so dgv029 keeps its designed columns, and
            ' the sort criteria refer to them by data column name.
            setGridSortCriteria()

            '検索タブの設定
            CType(Me.rdo006BRIVIVEL230F010, TELREMEX.BT_RadioButton).Checked = True           '病名コード
            ' These defaults apply in NORMAL mode too, unless LoadLastValue in Shown later
            ' restores other values for this caller.
            Me.lik013BRIVIVEL230F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.PrefixMatch   '部分一致
            CType(Me.rdo020BRIVIVEL230F010, TELREMEX.BT_RadioButton).Checked = True           'カナ検索
            CType(Me.rdo026BRIVIVEL230F010, TELREMEX.BT_RadioButton).Checked = True           'AND検索

        Catch ex As Exception
            ' Shown_Flg is still False here, so the close started by EndProc goes through the
            ' early-close path of FormClosing.
            ErrorProc(ex, True)
            OwnerForm.setCancelFlg(True)                            '検索中止フラグ設定（中止）

            Call EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' In NORMAL mode, restores the tab and options last used for this caller. In INPUT_SEARCH
    ''' mode, forces the code search on the first tab with prefix match and fills in the passed
    ''' code, without running a search. It then loads the large-group grid, clears its selection,
    ''' moves focus by tab and marks the form as shown.
    ''' </summary>
    Private Sub BRIVIVEL230F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        log(logLevel.NRM, "BRIVIVEL230F010_Shown", "病名９検索画面＿初期値表示 Start")

        Try
            ' SearchMode is text and the enum is numeric, so the value "1" is compared with NORMAL
            ' (1).
            If SearchMode = Enum_Mode.NORMAL Then
                LoadLastValue(LastValueCtl, _OwnerCtl)          ' 回想
            End If
            If SearchMode = Enum_Mode.INPUT_SEARCH Then
                ' INPUT_SEARCH skips the recall and sets every search option explicitly, so the
                ' passed code is always searched as a code prefix.
                Me.tab003BRIVIVEL230F010.SelectedIndex = 0
                CType(Me.rdo006BRIVIVEL230F010, TELREMEX.BT_RadioButton).Checked = True                           '病名コード
                Me.txt011BRIVIVEL230F010.Text = _DISEASE_CD
                Me.lik013BRIVIVEL230F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.PrefixMatch   '部分一致
                CType(Me.rdo020BRIVIVEL230F010, TELREMEX.BT_RadioButton).Checked = True           'カナ検索
                CType(Me.rdo026BRIVIVEL230F010, TELREMEX.BT_RadioButton).Checked = True           'AND検索
            End If
            '検索結果件数のクリア
            lbl031BRIVIVEL230F010.Text = Nothing

            '大分類データグリッド設定
            Me.dgv016BRIVIVEL230F010.DataSource = getMTM_DISEASE9_L_GRP()
            '選択解除
            Me.dgv016BRIVIVEL230F010.ClearSelection()

            ' Must follow the tab choice above, because SetFocus picks the control from the
            ' selected tab index.
            Call SetFocus()

            ' Set last, so that an exception anywhere above leaves the flag False and the later
            ' close is treated as an early close.
            Shown_Flg = True
        Catch ex As Exception
            ErrorProc(ex, True)
            Call EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' After a completed Shown, saves recall values in NORMAL mode and hands the result to the
    ''' owner: with the record when fret was set by UpdProc, without it otherwise. If Shown never
    ''' completed, it only cancels the owner's search. It then disposes the two cached tables and
    ''' unbinds the grids. Finally reports any error and drops references only when the close is not
    ''' cancelled.
    ''' </summary>
    Private Sub BRIVIVEL230F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(logLevel.NRM, "BRIVIVEL230F010_FormClosing", "病名９検索画面＿終了処理 Start")

        Dim ex2 As Exception = Nothing

        Try

            ' A failed Shown or Load leaves this False, so the owner is not given a result or
            ' recall data from a half-set-up form.
            If Shown_Flg = True Then
                Try
                    If SearchMode = Enum_Mode.NORMAL Then
                        SaveLastValue(LastValueCtl, _OwnerCtl)          ' 回想
                    End If
                Catch ex As Exception
                    ' The save error is kept and reported by the Finally block below, not thrown.
                    ex2 = ex
                End Try
                ' A failed save of recall values cancels the close and keeps the form open. The
                ' Finally block still shows the error.
                If Not ex2 Is Nothing Then
                    e.Cancel = True
                    Exit Sub
                End If

                Try
                    ' fret is NONE unless UpdProc set it to OK just before Close. So closing by
                    ' button, F12 or the window frame returns no record.
                    If fret = Enum_FormReturn.NONE Then
                        OwnerForm.backForm(False)               '通常閉じる
                    Else
                        ' Passes the entry built by getReturnDISEASE9, keyed by the caller name
                        ' and holding the combo value and the record.
                        OwnerForm.backForm(False, fret, _MTM_DISEASE9OneRec)    '（確定の場合）
                    End If
                    Call setCloseFlg()

                Catch ex As Exception
                    ' Cancelling and rethrowing sends the error to the outer Catch and Finally.
                    ' The form stays open and its tables and helpers are kept.
                    e.Cancel = True
                    Throw
                End Try
            Else
                ' 初期処理が完了する前にクローズした場合

                '背景の呼び元画面も閉じる
                Call setCloseFlg()
                ' The owner's search is marked cancelled so that it knows no result came back from
                ' an early close.
                OwnerForm.setCancelFlg(True)            '検索中止フラグ設定（中止）
                OwnerForm.backForm(False)           '通常閉じる
            End If

            ' データテーブルが生成されている場合
            If Not DataMTM_DISEASE9 Is Nothing Then
                ' Disposed only when created, since Load may have failed before the queries ran.
                DataMTM_DISEASE9.Dispose()
            End If
            If Not DataMTM_DISEASE9_M_GRP Is Nothing Then
                DataMTM_DISEASE9_M_GRP.Dispose()
            End If

            '検索結果リストのクリア
            Me.dgv016BRIVIVEL230F010.DataSource = Nothing
            ' The grids are unbound after the tables are disposed so they no longer point at
            ' released data.
            Me.dgv017BRIVIVEL230F010.DataSource = Nothing
            Me.dgv029BRIVIVEL230F010.DataSource = Nothing

        Catch ex As Exception
            ' Kept and reported in Finally rather than thrown out of the closing event.
            ex2 = ex

        Finally
            If Not ex2 Is Nothing Then ErrorProc(ex2, True)
            ex2 = Nothing

            ' References are dropped only when the form really closes. A cancelled close leaves
            ' the helpers and tables usable.
            If e.Cancel = False Then
                DataMTM_DISEASE9 = Nothing
                DataMTM_DISEASE9_M_GRP = Nothing
                cliGridSort = Nothing
                cliGridStyle = Nothing
                cliCom = Nothing
            End If
        End Try
    End Sub

#End Region

#Region "イベント"

    '----------------------------------------------------------------------------------
    ' 『btn004BRIVIVEL000F010_Click』
    '   機能：確定ボタン押下
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        log(logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")

        Try
            ' UpdProc may close the form. Errors it rethrows are shown here and the form stays
            ' open.
            Call UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

    '----------------------------------------------------------------------------------
    ' 『btn005BRIVIVEL000F010_Click』
    '   機能：閉じるボタン押下
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")

        Try
            ' Errors from EndProc are reported here, leaving the form open.
            Call EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『btn014BRIVIVEL230F010_Click』
    '   機能：検索タブ検索ボタン押下
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub btn014BRIVIVEL230F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn014BRIVIVEL230F010.Click

        log(logLevel.NRM, "btn014BRIVIVEL230F010_Click", "検索タブ検索ボタンクリック Start")

        Try
            ' Focus moves to the result grid afterwards, even if validation stopped the search.
            Call SearchProc1()
            'データグリッドへフォーカス
            Call Me.dgv029BRIVIVEL230F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『btn028BRIVIVEL230F010_Click』
    '   機能：複数文字列検索タブ検索ボタン押下
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub btn028BRIVIVEL230F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn028BRIVIVEL230F010.Click

        log(logLevel.NRM, "btn028BRIVIVEL230F010_Click", "複数文字列検索タブ検索ボタンクリック Start")

        Try
            ' Same flow as the single-text search, but reads the multi-word tab's inputs.
            Call SearchProc2()
            'データグリッドへフォーカス
            Call Me.dgv029BRIVIVEL230F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『dgv016BRIVIVEL230F010_SelectionChanged』
    '   機能：分類検索タブ大分類データグリッド内容変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub dgv016BRIVIVEL230F010_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv016BRIVIVEL230F010.SelectionChanged

        log(logLevel.NRM, "dgv016BRIVIVEL230F010_SelectionChanged", "分類検索病名大分類一覧グリッド内容変更 Start")

        Dim rows() As DataRow

        Try
            ' After this guard, the current row's large-group code is run through getDtItmValue
            ' and quoted into a DataTable.Select filter. For example, code 01 gives "L_GRP_CD =
            ' '01'" over the cached middle-group table.
            If dgv016BRIVIVEL230F010.CurrentRow Is Nothing OrElse _
               dgv016BRIVIVEL230F010.CurrentRow.Index < 0 Then
                '範囲外が選択された場合
                Exit Sub
            End If

            '選択されている大分類の中分類データを表示する
            '大分類コードを取り出して選択中分類データを持つ行を選び出す
            rows = DataMTM_DISEASE9_M_GRP.Select( _
                "L_GRP_CD = '" + _
                cliCom.getDtItmValue(dgv016BRIVIVEL230F010.Rows(dgv016BRIVIVEL230F010.CurrentRow.Index).Cells.Item(C_L_GRP_CD).Value.ToString()) + "'")

            ' With no row selected, the schema-only Clone is bound, so dgv017 shows no rows but
            ' keeps its columns. The filtered rows above are then not used.
            If dgv016BRIVIVEL230F010.SelectedRows Is Nothing OrElse _
               dgv016BRIVIVEL230F010.SelectedRows.Count = 0 Then
                '行の選択がされていない場合はデータを消去する
                dgv017BRIVIVEL230F010.DataSource = DataMTM_DISEASE9_M_GRP.Clone
            Else
                ' Only middle groups under the chosen large group are shown. dgv017's selection is
                ' then cleared, so no disease list appears until the user picks one.
                dgv017BRIVIVEL230F010.DataSource = cliCom.getTableFromRows(DataMTM_DISEASE9_M_GRP, rows)
            End If
            '選択解除
            dgv017BRIVIVEL230F010.ClearSelection()

        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『dgv017BRIVIVEL230F010_SelectionChanged』
    '   機能：分類検索タブ中分類データグリッド内容変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub dgv017BRIVIVEL230F010_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv017BRIVIVEL230F010.SelectionChanged

        ' Filters the cached full disease table by GRP_CD2 in memory. The count label is blanked
        ' first so that an early exit does not leave a stale count.
        log(logLevel.NRM, "dgv017BRIVIVEL230F010_SelectionChanged", "分類検索病名中分類一覧グリッド内容変更 Start")

        Dim rows() As DataRow

        Try
            'ステータスバーの件数表示を消す
            lbl031BRIVIVEL230F010.Text = Nothing

            ' Both levels need a current row, because the middle-group list only has meaning under
            ' a chosen large group.
            If dgv016BRIVIVEL230F010.CurrentRow Is Nothing OrElse _
               dgv016BRIVIVEL230F010.CurrentRow.Index < 0 Then
                '範囲外が選択された場合
                Exit Sub
            End If

            If dgv017BRIVIVEL230F010.CurrentRow Is Nothing OrElse _
               dgv017BRIVIVEL230F010.CurrentRow.Index < 0 Then
                '範囲外が選択された場合
                Exit Sub
            End If

            '選択されている中分類を持つ病名の一覧
            '中分類コードを取り出して検索するデータを持つ行を選び出す
            rows = DataMTM_DISEASE9.Select( _
                "GRP_CD2 = '" + _
                cliCom.getDtItmValue(dgv017BRIVIVEL230F010.Rows(dgv017BRIVIVEL230F010.CurrentRow.Index).Cells.Item(C_M_GRP_CD).Value.ToString()) + "'")

            ' As with the middle-group grid, no selected row binds an empty Clone, and the count
            ' label then shows 0.
            If dgv017BRIVIVEL230F010.SelectedRows Is Nothing OrElse _
               dgv017BRIVIVEL230F010.SelectedRows.Count = 0 Then
                '行の選択がされていない場合はデータを消去する
                dgv029BRIVIVEL230F010.DataSource = DataMTM_DISEASE9.Clone
            Else
                ' The count is formatted with "#,##0". For example, 1234 rows show as "1,234".
                dgv029BRIVIVEL230F010.DataSource = cliCom.getTableFromRows(DataMTM_DISEASE9, rows)

                '件数が0の場合はメッセージを表示
                If DirectCast(dgv029BRIVIVEL230F010.DataSource, DataTable).Rows.Count = 0 Then
                    ' A selected middle group with no diseases shows message E0010, the same
                    ' message the text searches use.
                    showMsg("E0010")
                End If
            End If
            '選択解除
            dgv029BRIVIVEL230F010.ClearSelection()

            'ステータスバーに件数を表示
            lbl031BRIVIVEL230F010.Text = DirectCast(dgv029BRIVIVEL230F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『dgv029BRIVIVEL230F010_SelectionChanged』
    '   機能：病名検索結果一覧グリッド内容変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub dgv029BRIVIVEL230F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv029BRIVIVEL230F010.SelectionChanged

        ' Copies the current result row into the detail labels by fixed cell position. Positions
        ' 0, 1, 2 and 4 to 9 are shown, and 3 is skipped. The positions follow dgv029's designed
        ' column order, not the query's, so reordering grid columns changes which label gets which
        ' value.
        log(logLevel.NRM, "dgv029BRIVIVEL230F010_SelectionChanged", "病名検索結果一覧グリッド内容変更 Start")

        Try
            ' CurrentRow can be Nothing while the grid is rebound or cleared.
            If dgv029BRIVIVEL230F010.CurrentRow Is Nothing OrElse _
               dgv029BRIVIVEL230F010.CurrentRow.Index < 0 Then
                '範囲外が選択された場合
                Exit Sub
            End If

            ' With no selected row, every detail label is blanked.
            If dgv029BRIVIVEL230F010.SelectedRows Is Nothing OrElse _
               dgv029BRIVIVEL230F010.SelectedRows.Count = 0 Then
                '行の選択がされていない場合はデータを消去する
                lbl033BRIVIVEL230F010.Text = Nothing
                lbl034BRIVIVEL230F010.Text = Nothing
                lbl030BRIVIVEL230F010.Text = Nothing
                lbl036BRIVIVEL230F010.Text = Nothing
                lbl039BRIVIVEL230F010.Text = Nothing
                lbl042BRIVIVEL230F010.Text = Nothing
                lbl037BRIVIVEL230F010.Text = Nothing
                lbl040BRIVIVEL230F010.Text = Nothing
                lbl043BRIVIVEL230F010.Text = Nothing
            Else
                ' A cell whose Value is Nothing leaves that label's earlier text in place. A
                ' database null arrives as DBNull, which is not Nothing and prints as an empty
                ' string.
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(0).Value Is Nothing Then
                Else
                    lbl033BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(0).Value.ToString()     '病名コード
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(1).Value Is Nothing Then
                Else
                    lbl034BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(1).Value.ToString()     '病名日本語
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(2).Value Is Nothing Then
                Else
                    lbl030BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(2).Value.ToString()     '病名カナ
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(4).Value Is Nothing Then
                Else
                    lbl036BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(4).Value.ToString()     '大分類
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(5).Value Is Nothing Then
                Else
                    lbl039BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(5).Value.ToString()     '中分類コード
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(6).Value Is Nothing Then
                Else
                    lbl042BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(6).Value.ToString()     '300分類コード
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(7).Value Is Nothing Then
                Else
                    lbl037BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(7).Value.ToString()     '大分類名称
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(8).Value Is Nothing Then
                Else
                    lbl040BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(8).Value.ToString()     '中分類名称
                End If
                If dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(9).Value Is Nothing Then
                Else
                    lbl043BRIVIVEL230F010.Text = dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells.Item(9).Value.ToString()     '300分類名称
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

    '----------------------------------------------------------------------------------
    ' 『dgv029BRIVIVEL230F010_CellDoubleClick』
    '   機能：病名検索結果一覧グリッドダブルクリック
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub dgv029BRIVIVEL230F010_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv029BRIVIVEL230F010.CellDoubleClick

        log(logLevel.NRM, "dgv029BRIVIVEL230F010_CellDoubleClick", "病名検索結果一覧グリッドダブルクリック Start")

        Try
            ' RowIndex is -1 for the column header, so a double-click there does not confirm.
            If e.RowIndex < 0 Then
                Exit Sub
            Else
                '確定処理を行う
                Call UpdProc()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『rdo006BRIVIVEL230F010_CheckedChanged』
    '   機能：検索タブ検索種類変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub rdo006BRIVIVEL230F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        rdo006BRIVIVEL230F010.CheckedChanged, rdo007BRIVIVEL230F010.CheckedChanged, rdo008BRIVIVEL230F010.CheckedChanged, rdo009BRIVIVEL230F010.CheckedChanged

        ' One handler serves the four search-type radios. Each switch raises CheckedChanged for
        ' the radio being unchecked too, so only the newly checked one acts. The IME is Off for
        ' codes, Katakana for kana, and On for kanji and abbreviations.
        log(logLevel.NRM, "rdo006BRIVIVEL230F010_CheckedChanged", "検索タブ検索種類変更 Start")

        Try
            If DirectCast(sender, TELREMEX.BT_RadioButton).Checked = True Then
                CType(Me.txt011BRIVIVEL230F010, TELREMEX.BT_TextBox).Focus()
                ' Select Case True runs the first case whose radio is checked.
                Select Case True
                    Case CBool(Me.rdo006BRIVIVEL230F010.Checked)
                        '病名コード
                        CType(Me.txt011BRIVIVEL230F010, TELREMEX.BT_TextBox).ImeMode = System.Windows.Forms.ImeMode.Off
                    Case CBool(Me.rdo007BRIVIVEL230F010.Checked)
                        'カナ検索
                        CType(Me.txt011BRIVIVEL230F010, TELREMEX.BT_TextBox).ImeMode = System.Windows.Forms.ImeMode.Katakana
                    Case CBool(Me.rdo008BRIVIVEL230F010.Checked)
                        '漢字検索
                        CType(Me.txt011BRIVIVEL230F010, TELREMEX.BT_TextBox).ImeMode = System.Windows.Forms.ImeMode.On
                    Case CBool(Me.rdo009BRIVIVEL230F010.Checked)
                        '略称
                        CType(Me.txt011BRIVIVEL230F010, TELREMEX.BT_TextBox).ImeMode = System.Windows.Forms.ImeMode.On
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『rdo020BRIVIVEL230F010_CheckedChanged』
    '   機能：複数文字列検索タブ検索種類変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub rdo020BRIVIVEL230F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        rdo020BRIVIVEL230F010.CheckedChanged, rdo021BRIVIVEL230F010.CheckedChanged

        ' Same as the radio handler above for the multi-word tab: only the newly checked radio
        ' acts, and it sets Katakana for kana or On for kanji.
        log(logLevel.NRM, "rdo020BRIVIVEL230F010_CheckedChanged", "複数文字列検索タブ検索種類変更 Start")

        Try
            If DirectCast(sender, TELREMEX.BT_RadioButton).Checked = True Then
                CType(Me.txt023BRIVIVEL230F010, TELREMEX.BT_TextBox).Focus()
                Select Case True
                    Case CBool(Me.rdo020BRIVIVEL230F010.Checked)
                        'カナ検索
                        CType(Me.txt023BRIVIVEL230F010, TELREMEX.BT_TextBox).ImeMode = System.Windows.Forms.ImeMode.Katakana
                    Case CBool(Me.rdo021BRIVIVEL230F010.Checked)
                        '漢字検索
                        CType(Me.txt023BRIVIVEL230F010, TELREMEX.BT_TextBox).ImeMode = System.Windows.Forms.ImeMode.On
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『rdo026BRIVIVEL230F010_CheckedChanged』
    '   機能：複数文字列検索タブ検索方法変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub rdo026BRIVIVEL230F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo026BRIVIVEL230F010.CheckedChanged, rdo027BRIVIVEL230F010.CheckedChanged

        ' Changing between AND and OR only returns focus to the word box. The operator is read
        ' when the search runs.
        log(logLevel.NRM, "rdo026BRIVIVEL230F010_CheckedChanged", "複数文字列検索タブ検索方法変更 Start")

        Try
            CType(Me.txt023BRIVIVEL230F010, TELREMEX.BT_TextBox).Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『tab003BRIVIVEL230F010_Click』
    '   機能：検索タブ変更
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub tab003BRIVIVEL230F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab003BRIVIVEL230F010.Click

        log(logLevel.NRM, "tab003BRIVIVEL230F010_Click", "検索タブ変更 Start")

        Try
            ' Clicking the tab moves focus to that tab's main input. On the category tab the first
            ' visit also clears the large-group selection.
            Call SetFocus()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

#End Region

#Region "内部処理"

    '----------------------------------------------------------------------------------
    ' 『getMTM_DISEASE9』
    '   機能：病名９マスタ一覧データ取得
    '   返送：病名９マスタレコード
    '   備考：検索タブ用
    '----------------------------------------------------------------------------------
    Private Function getMTM_DISEASE9() As DataTable

        ' Picks one of four queries by the search-type radio. All four share the same SELECT and
        ' LEFT JOINs and differ only in the column tested against @SEARCH_CD and the ORDER BY
        ' column. The LEFT JOINs keep disease rows whose group codes have no match, with null
        ' group names.
        log(logLevel.DBG, "getMTM_DISEASE9", "病名９マスタ一覧データ取得 Start")

        Try
            '返送値
            getMTM_DISEASE9 = New DataTable

            ' The connection object is disposed when the Using block ends, including when the
            ' query throws.
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Select Case True
                    ' A code search is ordered by code, and each name search by the same column it
                    ' filters on.
                    Case CBool(Me.rdo006BRIVIVEL230F010.Checked)
                        '病名コード
                        db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                                    " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                                    " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                                    "WHERE (DISEASE_CD LIKE @SEARCH_CD ) ORDER BY DISEASE_CD", False)
                    Case CBool(Me.rdo007BRIVIVEL230F010.Checked)
                        'カナ検索
                        db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                                    " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                                    " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                                    "WHERE (DISEASE_KNM LIKE @SEARCH_CD ) ORDER BY DISEASE_KNM", False)
                    Case CBool(Me.rdo008BRIVIVEL230F010.Checked)
                        '漢字検索
                        db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                                    " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                                    " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                                    "WHERE (DISEASE_NM LIKE @SEARCH_CD ) ORDER BY DISEASE_NM", False)
                    Case CBool(Me.rdo009BRIVIVEL230F010.Checked)
                        '略称
                        db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                                    " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                                    " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                                    "WHERE (DISEASE_RNM LIKE @SEARCH_CD ) ORDER BY DISEASE_RNM", False)
                End Select

                ' The parameter and its wildcards are added after the SQL is set, using the match
                ' mode chosen in lik013.
                Call setSqlPara1(db)
                ' execQueryDa receives the table created at the top of the function, which is then
                ' returned.
                Call db.execQueryDa(getMTM_DISEASE9)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『getMTM_DISEASE9_Plurals』
    '   機能：病名９マスタ(複数分類)一覧データ取得
    '   返送：病名９マスタレコード
    '   備考：複数文字列検索タブ用
    '----------------------------------------------------------------------------------
    Private Function getMTM_DISEASE9_Plurals() As DataTable

        ' Builds one LIKE condition per word, each with its own parameter, joined by AND or OR.
        ' For example, kanji with AND on "ab cd" gives " DISEASE_NM LIKE @SEARCH_WORD0 AND
        ' DISEASE_NM LIKE @SEARCH_WORD1" with values "%ab%" and "%cd%". With OR, rows matching
        ' either word come back.
        log(logLevel.DBG, "getMTM_DISEASE9_Plurals", "病名９マスタ(複数分類)一覧データ取得 Start")

        Try
            '返送値
            getMTM_DISEASE9_Plurals = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                ' 検索文字列を取得
                Dim Find_Phrase As String = Me.txt023BRIVIVEL230F010.Text       '検索文字列
                Dim Word_Count As Integer       '単語数
                Dim SearchWord() As String      '単語配列
                Dim i As Long

                '変数の初期化
                Dim Sql_Where As String = Nothing
                Dim LikeKey_L As String = Nothing
                Dim LikeKey_R As String = Nothing
                Dim Connection_Phrase As String = Nothing   ' 複数の検索文字列をつなげる時をどのオペレータで接続するかを表す
                Dim SearchColumn As String = Nothing        ' 検索対象カラム

                '全角スペースを半角スペースに置換する
                Find_Phrase = Replace(Find_Phrase, "　", " ")

                ' 単語と単語の間のスペースを区切り文字としてデータを抽出する
                SearchWord = Find_Phrase.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)   '半角スペースで単語を抽出
                ' Without this fallback the loop below would leave Sql_Where as Nothing, and the
                ' query would end in "WHERE ()".
                If SearchWord.Length = 0 Then SearchWord = New String() {String.Empty}
                ' Empty words from leading, trailing or repeated half-width spaces are dropped.
                ' Input of spaces only keeps one empty word, whose pattern "%%" matches any
                ' non-null value. For example, "a b" and "a  b" both give two words.
                Word_Count = SearchWord.Length

                '--検索時の文字列成分の設定
                '複数文字列検索では部分一致のみの為、部分一致条件(%〜%)の設定
                LikeKey_R = WILDCARDCHAR
                ' Both sides get "%", so every word is a contains match, whatever the first tab's
                ' match mode is.
                LikeKey_L = WILDCARDCHAR


                '検索対象カラムの設定
                '　（カナ、漢字 何れに対するか、を設定）
                Select Case True
                    ' The column constant already holds "LIKE ", so only the parameter name is
                    ' appended in the loop.
                    Case CBool(Me.rdo020BRIVIVEL230F010.Checked)
                        '病名カナ
                        SearchColumn = DISEASE_KNM
                    Case CBool(Me.rdo021BRIVIVEL230F010.Checked)
                        '病名漢字
                        SearchColumn = DISEASE_NM
                    Case Else
                End Select


                '検索方法の設定
                '　（スペース区切りの検索文字列を　AND　or　OR　で検索）
                Select Case True
                    ' AND requires every word in the column. OR requires any one of them.
                    Case CBool(Me.rdo026BRIVIVEL230F010.Checked)
                        Connection_Phrase = ANDENZAN      ' AND
                    Case CBool(Me.rdo027BRIVIVEL230F010.Checked)
                        Connection_Phrase = ORENZAN       ' OR
                End Select


                '検索条件編集
                '　（単語ごとの条件を（検索方法：AND　or　OR)で結合する）

                ' 最初の単語以外に単語の間に検索文字列連結用の演算子を挟む
                For i = 0 To Word_Count - 1
                    ' The first word has no operator in front. Later words are prefixed by
                    ' Connection_Phrase. For three words with OR this gives C@SEARCH_WORD0 OR
                    ' C@SEARCH_WORD1 OR C@SEARCH_WORD2, where C is the column condition.
                    If i = 0 Then
                        Sql_Where = SearchColumn + "@SEARCH_WORD" + CStr(i)
                    Else
                        Sql_Where = Sql_Where + Connection_Phrase + _
                                    SearchColumn + "@SEARCH_WORD" + CStr(i)
                    End If
                Next

                ''文字列置換と空白行の排除
                Sql_Where = Replace(Sql_Where, "　", " ")

                '--検索処理
                Select Case True
                    ' The same SELECT and joins as the other queries, with the built conditions in
                    ' brackets and results ordered by kana.
                    Case CBool(Me.rdo020BRIVIVEL230F010.Checked)
                        '病名カナ
                        db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                                    " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                                    " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                                    "WHERE (" & Sql_Where & ") ORDER BY DISEASE_KNM", False)
                    ' Ordered by the kanji name, the column being searched.
                    Case CBool(Me.rdo021BRIVIVEL230F010.Checked)
                        '病名漢字
                        db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                                    " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                                    " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                                    "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                                    "WHERE (" & Sql_Where & ") ORDER BY DISEASE_NM", False)
                End Select

                '単語ごとの検索パラメータを設定する
                For i = 0 To Word_Count - 1
                    ' The names come from the same index i as the WHERE clause, so each parameter
                    ' matches its condition one for one.
                    db.setParamDa("@SEARCH_WORD" + CStr(i), clsDB.Enum_dbType.dbNVarChar)
                    ' Each word is wrapped as "%word%". A single empty word from spaces-only input
                    ' becomes "%%".
                    db.setValDa("@SEARCH_WORD" + CStr(i), LikeKey_L + SearchWord(CInt(i)) + LikeKey_R, False)
                Next

                ' The search-type parameters are added after the word parameters. The query has
                ' already been set above.
                Call setSqlPara2(db)
                ' The table created at the top of the function is filled and returned.
                Call db.execQueryDa(getMTM_DISEASE9_Plurals)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『getMTM_DISEASE9_ALL』
    '   機能：病名９マスタ一覧データ全件取得
    '   返送：病名９マスタレコード
    '   備考：検索タブ用
    '----------------------------------------------------------------------------------
    Private Function getMTM_DISEASE9_ALL() As DataTable

        ' Returns every disease row with its group names, ordered by code. Load caches it for the
        ' category tab, and both search buttons use it when their search box is empty.
        log(logLevel.DBG, "getMTM_DISEASE9_ALL", "病名９マスタ一覧データ全件取得 Start")

        Try
            '返送値
            getMTM_DISEASE9_ALL = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' 全件抽出  
                db.setSQLDa("SELECT D.DISEASE_CD, D.DISEASE_KNM, D.DISEASE_NM, D.DISEASE_RNM, D.GRP_CD1, D.GRP_CD2, D.GRP_CD3, " & _
                            " L.L_GRP_NM, M.M_GRP_NM, G.GRP300_NM " & _
                            " FROM (((MTM_DISEASE9 D LEFT JOIN MTM_DISEASE9_L_GRP L ON D.GRP_CD1=L.L_GRP_CD ) " & _
                            "LEFT JOIN MTM_DISEASE9_M_GRP M ON D.GRP_CD2=M.M_GRP_CD ) " & _
                            "LEFT JOIN MTM_DISEASE9_300GRP G ON D.GRP_CD3=G.GRP300_CD ) " & _
                            "ORDER BY DISEASE_CD", False)
                ' No parameters are needed, because there is no WHERE clause.
                Call db.execQueryDa(getMTM_DISEASE9_ALL)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『getMTM_DISEASE9_L_GRP』
    '   機能：病名９大分類マスタ一覧データ取得
    '   返送：病名９大分類マスタレコード
    '   備考：検索タブ用
    '----------------------------------------------------------------------------------
    Private Function getMTM_DISEASE9_L_GRP() As DataTable

        ' Rows come back in whatever order the database returns, because there is no ORDER BY.
        ' Shown binds them straight to dgv016.
        log(logLevel.DBG, "getMTM_DISEASE9_L_GRP", "病名９大分類マスタ一覧データ取得 Start")

        Try
            '返送値
            getMTM_DISEASE9_L_GRP = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                ' Returns the code column whose grid column C_L_GRP_CD is read when the
                ' middle-group filter is built.
                db.setSQLDa(" SELECT L_GRP_CD, L_GRP_NM FROM MTM_DISEASE9_L_GRP ", False)
                Call db.execQueryDa(getMTM_DISEASE9_L_GRP)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『getMTM_DISEASE9_M_GRP』
    '   機能：病名９中分類マスタ一覧データ取得
    '   返送：病名９中分類マスタレコード
    '   備考：検索タブ用
    '----------------------------------------------------------------------------------
    Private Function getMTM_DISEASE9_M_GRP() As DataTable

        ' Includes L_GRP_CD so that the cached table can be filtered in memory by the chosen large
        ' group.
        log(logLevel.DBG, "getMTM_DISEASE9_M_GRP", "病名９中分類マスタ一覧データ取得 Start")

        Try
            '返送値
            getMTM_DISEASE9_M_GRP = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' M_GRP_CD is the value later matched against GRP_CD2 of the diseases.
                db.setSQLDa(" SELECT L_GRP_CD, M_GRP_CD, M_GRP_NM FROM MTM_DISEASE9_M_GRP ", False)
                Call db.execQueryDa(getMTM_DISEASE9_M_GRP)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『setSqlPara1』
    '   機能：SQLパラメータをセットする(検索タブ用）
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub setSqlPara1(ByVal db As clsDB)

        ' Adds @SEARCH_CD and sets its value to the search text wrapped in wildcards by the match
        ' mode in lik013. The third argument of setValDa is True when the text is empty.
        log(logLevel.DBG, "setSqlPara1", "SQLパラメータをセットする(検索タブ用) Start")

        ' WILDCHAR_L is put in front of the text and WILDCHAR_R after it. A side left as Nothing
        ' adds nothing.
        Dim WILDCHAR_L As String = Nothing          ' 後方一致用ワイルドカード
        Dim WILDCHAR_R As String = Nothing          ' 前方一致用ワイルドカード

        Try
            db.setParamDa("@SEARCH_CD", clsDB.Enum_dbType.dbNVarChar)          '検索コード

            Select Case True
                ' PrefixMatch puts the wildcard only after the text, so "250" becomes "250%"
                ' and matches values that start with it. Load and INPUT_SEARCH mode both set this
                ' as the default.
                Case CBool(Me.lik013BRIVIVEL230F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.PrefixMatch)
                    ' 前方一致
                    WILDCHAR_R = WILDCARDCHAR
                ' BackwardMatch puts the wildcard in front, so "250" becomes "%250" and matches
                ' values that end with it.
                Case CBool(Me.lik013BRIVIVEL230F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BackwardMatch)
                    ' 後方一致
                    WILDCHAR_L = WILDCARDCHAR
                ' BroadMatch puts the wildcard on both sides, so "250" becomes "%250%" and
                ' matches values that contain it anywhere.
                Case CBool(Me.lik013BRIVIVEL230F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BroadMatch)
                    '前後方一致
                    WILDCHAR_L = WILDCARDCHAR
                    WILDCHAR_R = WILDCARDCHAR
                ' ExactMatch leaves both sides empty, so "250" is sent as "250" and LIKE then
                ' compares without added wildcards.
                Case CBool(Me.lik013BRIVIVEL230F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.ExactMatch)
                    ' 全件（使わないけど一応）
            End Select

            '値の設定（     検索コード)
            db.setValDa("@SEARCH_CD", WILDCHAR_L + Me.txt011BRIVIVEL230F010.Text + WILDCHAR_R, _
                             String.IsNullOrEmpty(Me.txt011BRIVIVEL230F010.Text))

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『setSqlPara2』
    '   機能：SQLパラメータをセットする（複数文字列検索タブ用）
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub setSqlPara2(ByVal db As clsDB)

        ' Adds two text parameters reflecting the kana/kanji radios. A checked radio gives "-1"
        ' with False as the third argument. An unchecked radio gives an empty string with True.
        ' For example, with kana checked, @DISEASE_KNM_RDO is "-1" and @DISEASE_NM_RDO is "".
        log(logLevel.DBG, "setSqlPara2", "SQLパラメータをセットする（複数文字列検索タブ用） Start")

        Try
            ' 検索種類の設定
            db.setParamDa("@DISEASE_KNM_RDO", clsDB.Enum_dbType.dbNVarChar)            'カナ検索
            db.setParamDa("@DISEASE_NM_RDO", clsDB.Enum_dbType.dbNVarChar)             '漢字検索

            ' IIf evaluates both branches. Both are constants here, so only the choice depends on
            ' the radio.
            db.setValDa("@DISEASE_NM_RDO", IIf(Me.rdo021BRIVIVEL230F010.Checked, CStr(-1), String.Empty), Not Me.rdo021BRIVIVEL230F010.Checked)
            db.setValDa("@DISEASE_KNM_RDO", IIf(Me.rdo020BRIVIVEL230F010.Checked, CStr(-1), String.Empty), Not Me.rdo020BRIVIVEL230F010.Checked)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『SearchProc1』
    '   機能：検索処理
    '   返送：なし
    '   備考：検索タブ用
    '----------------------------------------------------------------------------------
    Private Sub SearchProc1()
        ' Runs only when ValidateChildren passes. An empty box lists all rows, otherwise
        ' getMTM_DISEASE9 is used. The count and, for zero rows, message E0010 follow. The cursor
        ' is reset in Finally even when the query throws.
        log(logLevel.DBG, "SearchProc1", "病名９検索処理 Start")

        Try
            '入力チェックを行う
            If ValidateChildren() = True Then
                ' Cursor.Current shows the wait cursor while the query blocks the UI thread.
                Cursor.Current = Cursors.WaitCursor

                'ステータスバーの件数表示を消す
                lbl031BRIVIVEL230F010.Text = Nothing

                '検索文字列が空の場合は全件表示
                If String.IsNullOrEmpty(Me.txt011BRIVIVEL230F010.Text) Then
                    ' An empty box returns all rows regardless of the selected search type and
                    ' match mode.
                    Me.dgv029BRIVIVEL230F010.DataSource = getMTM_DISEASE9_ALL()
                Else
                    Me.dgv029BRIVIVEL230F010.DataSource = getMTM_DISEASE9()
                End If

                'ステータスバーに件数を表示
                lbl031BRIVIVEL230F010.Text = DirectCast(dgv029BRIVIVEL230F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

                '件数が0の場合はメッセージを表示
                If DirectCast(dgv029BRIVIVEL230F010.DataSource, DataTable).Rows.Count = 0 Then
                    showMsg("E0010")
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『SearchProc2』
    '   機能：検索処理
    '   返送：なし
    '   備考：複数文字列検索タブ用
    '----------------------------------------------------------------------------------
    Private Sub SearchProc2()
        ' Same flow as SearchProc1, reading the multi-word box and using getMTM_DISEASE9_Plurals.
        log(logLevel.DBG, "SearchProc2", "病名９検索処理 Start")

        Try
            '入力チェックを行う
            If ValidateChildren() = True Then
                Cursor.Current = Cursors.WaitCursor

                'ステータスバーの件数表示を消す
                lbl031BRIVIVEL230F010.Text = Nothing

                '検索文字列が空の場合は全件表示
                If String.IsNullOrEmpty(Me.txt023BRIVIVEL230F010.Text) Then
                    ' Only a truly empty box lists all rows. Text made of spaces is not empty, so
                    ' it goes to getMTM_DISEASE9_Plurals and matches through "%%".
                    Me.dgv029BRIVIVEL230F010.DataSource = getMTM_DISEASE9_ALL()
                Else
                    Me.dgv029BRIVIVEL230F010.DataSource = getMTM_DISEASE9_Plurals()
                End If

                'ステータスバーに件数を表示
                lbl031BRIVIVEL230F010.Text = DirectCast(dgv029BRIVIVEL230F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

                '件数が0の場合はメッセージを表示
                If DirectCast(dgv029BRIVIVEL230F010.DataSource, DataTable).Rows.Count = 0 Then
                    showMsg("E0010")
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『UpdProc』
    '   機能：確定処理
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub UpdProc()

        ' Confirms only after validation passes and dgv029 has a current cell. Otherwise message
        ' E0005 is shown and the form stays open.
        log(logLevel.DBG, "UpdProc", "確定処理 Start")

        Try

            '入力チェックを行う
            If ValidateChildren() = True Then

                If Not dgv029BRIVIVEL230F010.CurrentCell Is Nothing AndAlso _
                  dgv029BRIVIVEL230F010.CurrentCell.ColumnIndex >= 0 Then
                Else
                    ' Without a current cell there is no row to read a code from, so nothing is
                    ' returned.
                    showMsg("E0005")
                    Exit Sub
                End If

                ' fret must be set before Close. FormClosing reads it to decide whether to pass
                ' the record to backForm.
                fret = Enum_FormReturn.OK
                ' Fills _MTM_DISEASE9OneRec, which FormClosing then hands to the owner.
                getReturnDISEASE9()  '確定された病名９情報を戻り値用に取得する
                Call Me.Close()      '画面を閉じる
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『SetFocus』
    '   機能：Focus処理
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub SetFocus()

        ' Focuses the main control of the selected tab: txt011 on tab 0, dgv016 on tab 1 and
        ' txt023 on tab 2.
        log(logLevel.DBG, "SetFocus", "フォーカス処理 Start")

        Try
            Select Case True
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 0)
                    CType(Me.txt011BRIVIVEL230F010, TELREMEX.BT_TextBox).Focus()
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 1)
                    dgv016BRIVIVEL230F010.Focus()
                    ' Only on the first visit to the category tab is the large-group selection
                    ' cleared, so no middle groups appear until the user picks one.
                    If Not pbGrpSelected Then
                        dgv016BRIVIVEL230F010.ClearSelection()
                        pbGrpSelected = True
                    End If
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 2)
                    CType(Me.txt023BRIVIVEL230F010, TELREMEX.BT_TextBox).Focus()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '----------------------------------------------------------------------------------
    ' 『getReturnDISEASE9』
    '   機能：戻り値用病名９マスタ情報取得
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub getReturnDISEASE9()
        ' Finds the result column bound to DISEASE_CD, reads that code from the current row and
        ' loads the full record through clsMTM_DISEASE9. It packs an ArrayList of [combo selected
        ' value, record] under a DictionaryEntry keyed by the caller control name. If no column is
        ' bound to DISEASE_CD, the entry is left as it was.
        log(logLevel.DBG, "getReturnDISEASE9", "戻り値用病名９マスタ情報取得 Start")
        '変数の初期化
        '病名９マスタを格納する配列
        Dim MTM_DISEASE9_ALL As ArrayList
        '病名９マスタクラス
        Dim MTM_DISEASE9 As clsMTM_DISEASE9
        'マスタレコード
        Dim DISEASE9OneRec As datMTM_DISEASE9_OneRec = Nothing
        Try
            MTM_DISEASE9_ALL = New ArrayList

            '入力チェックを行う
            If (dgv029BRIVIVEL230F010.CurrentCell IsNot Nothing AndAlso
                dgv029BRIVIVEL230F010.CurrentCell.ColumnIndex >= 0) = False Then
                ' Repeats UpdProc's current-cell check, so the entry is never built from an empty
                ' selection.
                Exit Sub
            End If


            '検索結果一覧データグリッドの現在選択されている　病名コードから病名９マスタレコードを取得する

            For Each col As DataGridViewColumn In dgv029BRIVIVEL230F010.Columns
                ' The column is found by data property name rather than position, so reordering
                ' the grid columns does not change which value is read.
                If col.DataPropertyName = "DISEASE_CD" Then
                    _DISEASE_CD = CStr(dgv029BRIVIVEL230F010.Rows(dgv029BRIVIVEL230F010.CurrentRow.Index).Cells(col.Index).Value)
                    MTM_DISEASE9 = New clsMTM_DISEASE9
                    DISEASE9OneRec = MTM_DISEASE9.getMTM_DISEASE9OneRec(_DISEASE_CD)
                    ' Index 0 of the list is the overwrite/add choice and index 1 is the record.
                    ' The owner reads them in that order.
                    MTM_DISEASE9_ALL.Add(cmb002BRIVIVEL230F010.SelectedValue)
                    MTM_DISEASE9_ALL.Add(DISEASE9OneRec)
                    ' The key is the caller's control name, which is Nothing when the
                    ' parameterless constructor was used.
                    _MTM_DISEASE9OneRec.Key = _OwnerCtl
                    _MTM_DISEASE9OneRec.Value = MTM_DISEASE9_ALL
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            MTM_DISEASE9 = Nothing
        End Try

    End Sub

    '----------------------------------------------------------------------------------
    ' 『setGridSortCriteria』
    '   機能：独自ソート条件作成
    '   返送：なし
    '   備考：
    '----------------------------------------------------------------------------------
    Private Sub setGridSortCriteria()
        ' Registers, for the DISEASE_KNM column of the result grid, a criteria list holding
        ' DISEASE_CD with SortNone, for the custom sort in clsGridSort.
        log(logLevel.DBG, "setGridSortCriteria", "独自ソート条件作成 Start")
        ' 病名検索
        Try
            Dim SortCriteria As New ArrayList        ' ソートキーリスト
            SortCriteria.Add(New DictionaryEntry("DISEASE_CD", clsGridSort.Enum_SortType.SortNone))
            ' The key is the data column name, which stays the same because the grid's columns are
            ' not generated automatically.
            Call cliGridSort.Add("DISEASE_KNM", SortCriteria)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Function Key"

    '----------------------------------------------------------------------------------
    ' 『F7KeyProc』
    '   機能：Ｆ７キー押下
    '   返送：ture (常にture）
    '   備考：
    '----------------------------------------------------------------------------------
    Public Overrides Function F7KeyProc() As Boolean

        ' Runs the base handling, then confirms. True is returned even when UpdProc showed a
        ' message and did not close.
        log(logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try

            MyBase.F7KeyProc()

            Call UpdProc()

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    '----------------------------------------------------------------------------------
    ' 『F10KeyProc』
    '   機能：Ｆ１０キー押下　検索タブの切り替え
    '   返送：treu　 (常に true)
    '   備考：
    '----------------------------------------------------------------------------------
    Public Overrides Function F10KeyProc() As Boolean

        ' Cycles the search tabs 0 to 1 to 2 and back to 0. For example, pressing F10 on tab 2
        ' returns to tab 0.
        log(logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下 Start")

        Try
            MyBase.F10KeyProc()

            Select Case True
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 0)
                    Me.tab003BRIVIVEL230F010.SelectedIndex = 1
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 1)
                    Me.tab003BRIVIVEL230F010.SelectedIndex = 2
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 2)
                    Me.tab003BRIVIVEL230F010.SelectedIndex = 0
            End Select

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『F12KeyProc』
    '   機能：Ｆ１２キー押下
    '   返送：ture (常にture）
    '   備考：
    '----------------------------------------------------------------------------------
    Public Overrides Function F12KeyProc() As Boolean

        ' Runs the base handling and closes through EndProc without returning a record.
        log(logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try

            MyBase.F12KeyProc()

            '検索処理以外の処理場合はオートバリデーションを実行しない
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            Call EndProc()

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    '----------------------------------------------------------------------------------
    ' 『F11KeyProc』
    '   機能：Ｆ１１キー押下
    '   返送：ture (常にture）
    '   備考：
    '----------------------------------------------------------------------------------
    Public Overrides Function F11KeyProc() As Boolean

        ' Runs the search of the selected tab. The category tab has no search of its own, and
        ' focus still moves to the result grid afterwards.
        log(logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()
            Select Case True
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 0)
                    ' SearchProc1 is the same search the first tab's button runs.
                    SearchProc1()
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 1)
                    'ボタンがないので検索処理はなし
                    Exit Select
                Case CBool(Me.tab003BRIVIVEL230F010.SelectedIndex = 2)
                    SearchProc2()
            End Select

            'データグリッドへフォーカス
            Call Me.dgv029BRIVIVEL230F010.Focus()

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    '----------------------------------------------------------------------------------
    ' 『EnterProc』
    '   機能：ＥＮＴＥＲキー押下
    '   返送：ture (常にture）
    '   備考：
    '----------------------------------------------------------------------------------
    Public Overrides Function EnterProc() As Boolean

        ' Enter walks the drill-down: from dgv016 to dgv017, then from dgv017 to dgv029, selecting
        ' each current row. On dgv029 with a current cell it confirms. Any other control gets the
        ' base Enter handling. The walk cases return True.
        log(logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try
            Select Case True
                Case CBool(Me.ActiveControl.Name = dgv016BRIVIVEL230F010.Name)
                    ' DGV016BRIVIVEL230F010がActive Controlの場合
                    ' フォーカスを移します。階層が上がります。
                    If Not dgv017BRIVIVEL230F010.CurrentRow Is Nothing Then
                        dgv017BRIVIVEL230F010.Focus()
                        ' The SelectionChanged handlers fill the next level only when a row is
                        ' selected, so the current row is marked selected here.
                        dgv017BRIVIVEL230F010.CurrentRow.Selected = True
                    End If
                Case CBool(Me.ActiveControl.Name = dgv017BRIVIVEL230F010.Name)
                    ' DGV017BRIVIVEL230F010がActive Controlの場合
                    ' フォーカスを移します。階層が上がります。
                    If Not dgv029BRIVIVEL230F010.CurrentRow Is Nothing Then
                        dgv029BRIVIVEL230F010.Focus()
                        dgv029BRIVIVEL230F010.CurrentRow.Selected = True
                    End If
                Case CBool(Me.ActiveControl.Name = dgv029BRIVIVEL230F010.Name)
                    ' DGV029BRIVIVEL230F010がActive Controlの場合
                    If dgv029BRIVIVEL230F010.CurrentCell Is Nothing OrElse _
                      dgv029BRIVIVEL230F010.CurrentCell.ColumnIndex < 0 Then
                        ' With no current cell in dgv029 there is nothing to confirm, so Enter
                        ' falls back to the base handling.
                        Return MyBase.EnterProc()
                    Else
                        Call UpdProc()
                    End If
                Case Else
                    ' Text boxes and other controls keep the base class's Enter behaviour.
                    Return MyBase.EnterProc()
            End Select
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

End Class
