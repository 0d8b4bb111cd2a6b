' A base results-list form that shows search results in a DataGridView, lets the user tick rows,
' sort them, choose columns and open one of two MEN forms for a row. Load checks the start status,
' the overridable getDataCnt against an environment limit, and the user's authorities, then
' prepares the columns. Shown fills the grid from the overridable getGridData. Derived forms
' supply the data, headers and sort rules through the overridable members, while the sort and
' column-choice dialogs report back through rcvData. On closing, the form clears its start status,
' saves the column layout unless the opening was cancelled, and returns to its owner; the button
' labelled CST_BTN_NAME_MST first copies the ticked rows and the current search into search number
' 0.
Imports System.Reflection
Imports TELREMEX
Imports TELREMEX.clsConst
Imports BRIVIVEL

Public Class MSR000F020

#Region "定数"
    ''' <summary>Ｆ１２キー入力時実行画面（入力画面）</summary>
    Private Const CST_SHOW_BRIVIVEL040F010 As String = "BRIVIVEL040F010"
    ''' <summary>
    ''' rcvData dispatches on this key and CST_SHOW_BRIVIVEL040F010; a DictionaryEntry with any
    ''' other key is ignored, so each must equal the key the matching dialog sends back.
    ''' </summary>
    Private Const CST_SHOW_BRIVIVEL020F010 As String = "BRIVIVEL020F010"
    ''' <summary>
    ''' Compared with btn008's text in Load and again in its click handler; TokeiProc runs only
    ''' while the button text equals this value.
    ''' </summary>
    Private Const CST_BTN_NAME_MST As String = "統計へ"
    ''' <summary>
    ''' Connectors getSchWhere uses to join condition rows; CST_AND's length is also used to cut the
    ''' first connector when the caller asks for a leading WHERE.
    ''' </summary>
    Private Const CST_WHERE As String = " WHERE "
    Private Const CST_AND As String = " AND "

    ''' <summary>
    ''' Lending unit code for which setUnVisibleColumns removes the NonDispClm columns from the
    ''' grid.
    ''' </summary>
    Private Const CST_LendItem_UnitCd1 As String = "1"

#End Region
#Region "構造体/クラス/列挙宣言"
    Public Enum ENUM_SEARCHTYPE As Byte
        ALL = 0         'ALL
        MAIN = 1        '主検索
        [WHERE] = 2     '検索処理WHERE条件
    End Enum
    ''' <summary>
    ''' Argument of chkGridCnt: CHK_ON requires at least one ticked row, and CHK_OFF requires at
    ''' least one unticked row.
    ''' </summary>
    Enum ENUM_CHKSELECT As Byte
        CHK_ON = 0      'チェックON
        CHK_OFF = 1     'チェックOFF
    End Enum
    ''' <summary>
    ''' Only MSR keeps btn004 visible; any other owner type hides it in Load, which also turns
    ''' ShiftF12KeyProc into a no-op.
    ''' </summary>
    Public Enum ENUM_OWNERTYPE As Byte
        MSR = 0 '管轄プログラムコード
        MSS = 1
    End Enum
    ''' <summary>
    ''' Chooses the statement setTokeiMstSql prepares; DEL runs the SQL text the caller passes in,
    ''' and the other three build fixed inserts into the search tables.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        DEL = 0
        SEARCH_RESULT = 1
        SEARCH_INFO = 2
        SEARCH_CND = 3
    End Enum
#End Region
#Region "プロパティ定義"

    Private _Title As String = "処理名称"
    <System.ComponentModel.Category("病歴大将"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue("処理名称"), _
     System.ComponentModel.Description("ヘッダーのタイトルを設定します。")> _
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            ' An empty title falls back to the default text, so the header never shows blank.
            If value.Length = 0 Then value = "処理名称"
            _Title = value
            Me.lbl002MSR000F020.Text = _Title

            Me.lbl002MSR000F020.Invalidate()
            ' The picture box takes the label's size and is placed 3 pixels right and 3 pixels
            ' down from the label, so it follows the title whenever the text changes.
            pct003MSR000F020.Height = Me.lbl002MSR000F020.Height
            pct003MSR000F020.Width = Me.lbl002MSR000F020.Width
            pct003MSR000F020.Location = New Point(Me.lbl002MSR000F020.Location.X + 3, Me.lbl002MSR000F020.Location.Y + 3)
            pct003MSR000F020.Invalidate()
        End Set
    End Property
#End Region
#Region "変数定義"
    ''' <summary>
    ''' Grid on which all list logic here operates; FormClosing sets it to Nothing, so no handler
    ''' may use it after the form closes.
    ''' </summary>
    Protected dgvList As DataGridView
    Protected pOwnerType As ENUM_OWNERTYPE = ENUM_OWNERTYPE.MSR
    ''' <summary>
    ''' When set, it keys the saved column layouts through getItemListKey and, after CInt, picks the
    ''' lending unit code in Load, so at that point it must hold a numeric string.
    ''' </summary>
    Protected pLendItem As String = Nothing         '貸出アイテムコード（一覧キー項目）
    Protected pSearchNo As Integer                  '検索番号

    ''' <summary>
    ''' Loads the default and the user's column lists in Load, applies tooltips and visible columns,
    ''' and writes the user's layout back in FormClosing.
    ''' </summary>
    Private cliXTM_ITMSEL_LIST As BRIVIVEL.clsXTM_ITMSEL_LIST

    ''' <summary>
    ''' Maps a column key to the fields it really sorts by; it is filled by setGridSortCriteria,
    ''' read by header clicks through the clicked column's DataPropertyName, and handed to the sort
    ''' dialog.
    ''' </summary>
    Private cliGridSort As BRIVIVEL.clsGridSort

    ''' <summary>
    ''' Default column list for this form and key; setListHeader renames entries here and, when
    ''' asked, removes them together with the matching entry in arXTM_SELECTLIST.
    ''' </summary>
    Private arXTM_ITEMLIST As ArrayList = Nothing
    ''' <summary>
    ''' The user's saved column list; when present, Load applies it instead of the default list.
    ''' </summary>
    Private arXTM_SELECTLIST As ArrayList = Nothing

    Private frmBRIVIVEL040F010 As BRIVIVEL.BRIVIVEL040F010 = Nothing       '表示項目決定（表示項目選択）
    Private frmBRIVIVEL020F010 As BRIVIVEL.BRIVIVEL020F010 = Nothing       '並べ替え

    'ST用ステータス/フラグ等宣言
    Private StartStatus As Boolean = False

    ''' <summary>
    ''' Lending unit code found from pLendItem in Load; setUnVisibleColumns tests it against
    ''' CST_LendItem_UnitCd1.
    ''' </summary>
    Private LendUnitCd As String = Nothing      '貸出し単位コード保持用

    ''' <summary>
    ''' Column names that setUnVisibleColumns removes from the grid when the lending unit code
    ''' equals CST_LendItem_UnitCd1.
    ''' </summary>
    Private NonDispClm() As String = {"c24001MSR160F010", "c26001MSR160F010", "c18001MSR170F010", "c20001MSR170F010"}
#End Region

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR000F020_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Keeps status, database and authority calls out of the designer.
        If Me.DesignMode Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        log(clsSysMst.logLevel.DBG, "MSR000F020_Load", "フォームロード START")

        Try
            '起動ステータス取得
            If Not Me.setStartStatus(True) Then
                ' ステータス異常
                CancelProc() : Exit Sub
            End If
            ' Marked only after a successful setStartStatus, so FormClosing knows it must call
            ' delStartStatus.
            StartStatus = True

            ' Row limit from ENV_00055. The limit applies only when it is positive. For example,
            ' with a limit of 5000, 5001 rows give W0003 and cancel the opening, while a limit of
            ' 0 disables the check; 0 rows always give E0010 first.
            Dim maxCnt As Integer = CInt(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055))
            '検索データ取得
            Dim dataCnt As Integer = getDataCnt()
            If dataCnt = 0 Then
                ' データなし[検索結果がありません。]
                showMsg("E0010") : CancelProc() : Exit Sub
            Else
                If dataCnt > maxCnt Then
                    If maxCnt > 0 Then
                        'W0003	対象件数が多すぎます。\n検索画面にて検索を絞ってください(%1%2)
                        showMsg("W0003", "対象件数を検索画面にて", Nothing) : CancelProc() : Exit Sub
                    End If
                End If
            End If

            '検索へボタン（遷移ボタン）非表示
            If pOwnerType <> ENUM_OWNERTYPE.MSR Then
                Me.btn004MSR000F020.Visible = False
            End If

            '参照遷移ボタンの制御
            With New BRIVIVEL.clsXTM_USER
                Try
                    ' Without the registration authority, rdo018 is disabled and rdo019 is forced
                    ' on, so nextNyutain can only open the reference form.
                    If Not .getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Touroku) Then '登録許可しない
                        Me.rdo018MSR000F020.Enabled = False
                        Me.rdo019MSR000F020.Checked = True
                    End If


                    ' Select Case True takes the first case that is true. Holders of any of the
                    ' three listed authorities keep the radio buttons as set above. Everyone else
                    ' gets rdo018 checked and rdo019 disabled, so a user lacking all four
                    ' authorities ends with both disabled.
                    Select Case True
                        Case .getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Sansyou) 'アクセス留保・コメント登録（情シス）
                        Case .getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Syoukai)
                        Case .getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Hojyo)
                        Case Else
                            '通常使用者
                            Me.rdo018MSR000F020.Checked = True
                            Me.rdo019MSR000F020.Enabled = False
                    End Select

                    ' With neither option available, the group is hidden, which makes nextNyutain
                    ' return at once. The PATIENT_NO column is replaced by a plain text column
                    ' with the same name, binding, header, tooltip, frozen, read-only, width and
                    ' sort settings, reinserted at its old index and display index so the layout
                    ' stays put.
                    If Not Me.rdo018MSR000F020.Enabled AndAlso Not Me.rdo019MSR000F020.Enabled Then
                        grp017MSR000F020.Visible = False
                        Dim hdrDgv As DataGridViewTextBoxColumn
                        For Each clm As DataGridViewColumn In dgvList.Columns
                            If clm.DataPropertyName = "PATIENT_NO" Then
                                hdrDgv = New DataGridViewTextBoxColumn()
                                With hdrDgv
                                    .Name = clm.Name
                                    .DataPropertyName = clm.DataPropertyName
                                    .HeaderText = clm.HeaderText
                                    .ToolTipText = clm.ToolTipText
                                    .Frozen = clm.Frozen
                                    .ReadOnly = clm.ReadOnly
                                    .Width = clm.Width
                                    .SortMode = clm.SortMode
                                End With
                                Dim Ordinal As Integer = clm.Index
                                Dim DisOrdinal As Integer = clm.DisplayIndex
                                With dgvList
                                    .Columns.Remove(hdrDgv.Name)
                                    .Columns.Insert(Ordinal, hdrDgv)
                                    .Columns(hdrDgv.Name).DisplayIndex = DisOrdinal
                                End With
                                ' The column collection has just been changed, so the loop must
                                ' stop after the swap.
                                Exit For
                            End If
                        Next
                    End If


                    ' btn008 is left alone when already hidden or when its text is not
                    ' CST_BTN_NAME_MST; only a visible button with that label is hidden, and only
                    ' for a user without PRD1_Toukei.
                    Select Case True
                        Case Not Me.btn008MSR000F020.Visible
                            '「統計へ」を表示していない場合、遷移をＮＧ
                        Case Not Me.btn008MSR000F020.Text = CST_BTN_NAME_MST
                            '名称が「統計へ」でない場合は遷移をＮＧ
                        Case Not .getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Toukei)
                            '統計画面開設権限無しの場合、統計遷移をＮＧ
                            Me.btn008MSR000F020.Visible = False
                        Case Else
                            '統計画面開設権限あり
                    End Select

                    ' btn006 visibility follows the PRD1_Kensaku authority alone.
                    Me.btn006MSR000F020.Visible = .getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Kensaku) 'Result出力プログラムコード

                Catch ex As Exception
                    Throw
                Finally
                End Try
            End With

            ' The sort map must exist before the header-click handler is attached and before the
            ' sort dialog can be opened.
            cliGridSort = New BRIVIVEL.clsGridSort
            setGridSortCriteria(cliGridSort)

            '参照の前に、一端Falseにしてセルを一通り作ってから後で上書きする方法
            dgvList.AutoGenerateColumns = False

            '画面編集情報取得
            cliXTM_ITMSEL_LIST = New BRIVIVEL.clsXTM_ITMSEL_LIST()
            ' Both lists are keyed on this form's Name plus getItemListKey, so each pLendItem
            ' value keeps its own default and saved layouts.
            arXTM_ITEMLIST = cliXTM_ITMSEL_LIST.getDispDefaultClm(Me.Name, getItemListKey())
            ' The saved list is per user (_userID); the default list is shared.
            arXTM_SELECTLIST = cliXTM_ITMSEL_LIST.getDispClm(Me.Name, getItemListKey(), _userID)

            'ToolTip設定
            cliXTM_ITMSEL_LIST.setGridToolTip(dgvList, arXTM_ITEMLIST)

            '貸出し単位コードを取得
            LendUnitCd = clsMSRCOMMON.getLendItemUnitCd(CType(CInt(pLendItem), Enum_Lenditem))

            ' Overridable hook, empty in the base. It runs before setDispClm so that headers
            ' renamed or columns dropped by the derived form are already reflected in both item
            ' lists.
            setListHeader()

            ' The user's saved selection wins over the default list; with neither list, the grid
            ' keeps its designed columns.
            Select Case True
                Case arXTM_SELECTLIST IsNot Nothing
                    cliXTM_ITMSEL_LIST.setDispClm(dgvList, arXTM_SELECTLIST)
                Case arXTM_ITEMLIST IsNot Nothing
                    cliXTM_ITMSEL_LIST.setDispClm(dgvList, arXTM_ITEMLIST)
                Case Else

            End Select

            '行自動拡張設定
            Dim st As New BRIVIVEL.clsGridStyle
            st.setGridHeight(dgvList)
            '独自ソート掛け
            AddHandler dgvList.ColumnHeaderMouseClick, AddressOf dgv_ColumnHeaderMouseClick
            AddHandler dgvList.CellContentClick, AddressOf dgv_CellContentClick
            AddHandler dgvList.CellDoubleClick, AddressOf dgv_CellDoubleClick
            AddHandler dgvList.MouseUp, AddressOf dgv_MouseUp

            ' ラジオボタンのTabStop解除
            Me.rdo018MSR000F020.TabStop = False
            Me.rdo019MSR000F020.TabStop = False

        Catch ex As Exception
            ' Any failure during loading is reported, and the opening is cancelled through the
            ' owner's cancel flag.
            ErrorProc(ex, True)
            CancelProc()
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub MSR000F020_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Me.DesignMode Then Exit Sub
        log(clsSysMst.logLevel.DBG, "MSR000F020_Shown", "フォーム表示 START")
        Me.Cursor = Cursors.WaitCursor

        Dim dt As DataTable = Nothing

        Try
            ' Lets the form finish painting before the possibly slow data query below.
            Application.DoEvents()

            'グリッドにデータを取得する
            dt = getGridData()
            '生年月日
            If TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00030) = 1 Then
                setBirthDayFormat(dt, dgvList)
            End If
            With dgvList
                .AllowUserToAddRows = False
                ' The grid binds to a copy, so the table returned by getGridData can be disposed
                ' in Finally without affecting the display.
                .DataSource = dt.Copy
                ' Removal runs after binding so the column set being pruned is the final one.
                setUnVisibleColumns(dgvList)
                ' Both labels start at the total row count; setSelectCnt later recounts ticked
                ' rows from column 0.
                lbl022MSR000F020.Text = .Rows.Count.ToString("#,##0")
                lbl020MSR000F020.Text = lbl022MSR000F020.Text

                If .Rows.Count > 0 Then
                    ' Puts focus on the first cell and scrolls to the top so keyboard use starts
                    ' at row 0.
                    .CurrentCell = .Rows(0).Cells(0)
                    .FirstDisplayedScrollingRowIndex = 0
                    .Select()
                End If
            End With

        Catch ex As Exception
            ErrorProc(ex, True)
            ' A failed fill also cancels the opening, and FormClosing then skips saving the
            ' layout.
            CancelProc()
        Finally
            If dt IsNot Nothing Then
                ' Only the local table is disposed; the grid holds its own copy.
                dt.Dispose()
                dt = Nothing
            End If
            Me.Cursor = Cursors.Default

            If Me.dgvList IsNot Nothing Then
                ' Resets the grid's own cursor as well, since it can differ from the form's.
                Me.dgvList.Cursor = Cursors.Default
            End If
        End Try

    End Sub

    Private Sub btn004MSR000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn004MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn004MSR000F010_Click", "検索へボタンクリックイベント START")
        Try
            ' BACK closes the owner only when the owner's Name is MSR020F010; with any other
            ' owner, this button does nothing.
            Me.EndProc(TELREMEX.frmBase.Enum_FormReturn.BACK)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    Private Sub btn005MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn005MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn005MSR000F020_Click", "閉じるボタンクリックイベント START")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Ｆ１２キー押下時の戻り値の設定（通常の閉じる（×)と区別する）
            Me.EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>フォームクローズ時（×ボタン押下時）の処理。</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR000F020_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.DBG, "MSR000F020_FormClosing", "フォームクローズ START")

        Try
            ' Inner Try so that a failure while clearing the status or saving the layout is
            ' reported, while the close flag and the return to the owner still run.
            Try

                If StartStatus Then
                    ' ステータスクリア
                    Me.delStartStatus()
                    ' Once the status is cleared, the layout is saved only if the owner's cancel
                    ' flag is clear. CancelProc sets that flag, so an opening abandoned in Load or
                    ' Shown does not overwrite the saved layout. NonExecClm names the columns the
                    ' save must skip.
                    StartStatus = False
                End If

                ' キャンセルされていない場合
                If Not DirectCast(Me.Owner, TELREMEX.frmBase).getCancelFlg Then

                    ' グリッドのカラム順/表示・非表示を更新する。
                    cliXTM_ITMSEL_LIST.exeUpdDispClm(_userID, Me.Name, getItemListKey(), Me.dgvList, NonExecClm())
                End If

            Catch ex As Exception
                ErrorProc(ex, True)
            End Try

            ' 閉じるFlgを設定
            setCloseFlg()

            ' The owner regains focus and is told through backForm(False) that this form is
            ' returning.
            If Me.Owner IsNot Nothing Then
                ' 呼出元画面に戻る
                With DirectCast(Me.Owner, TELREMEX.frmBase)
                    .Select()
                    .backForm(False)
                End With
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally

            ' References are released in Finally so they go even if returning to the owner fails;
            ' from here on, dgvList is Nothing.
            If Me.dgvList.DataSource IsNot Nothing Then Me.dgvList.DataSource = Nothing
            Me.dgvList = Nothing
            pOwnerType = ENUM_OWNERTYPE.MSR
            pLendItem = Nothing
            cliXTM_ITMSEL_LIST = Nothing
            cliGridSort = Nothing

            ' The lists are emptied before being dropped.
            If arXTM_ITEMLIST IsNot Nothing Then arXTM_ITEMLIST.Clear()
            If arXTM_SELECTLIST IsNot Nothing Then arXTM_SELECTLIST.Clear()
            arXTM_ITEMLIST = Nothing
            arXTM_SELECTLIST = Nothing
            frmBRIVIVEL040F010 = Nothing
            frmBRIVIVEL020F010 = Nothing

        End Try

    End Sub

    Private Sub rdobtn_click(sender As Object, e As System.EventArgs) Handles rdo018MSR000F020.Click, rdo019MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "rdobtn_CheckedChanged", "ラジオボタンクリック START")
        Try
            ' ラジオボタンのTabStop解除
            DirectCast(sender, RadioButton).TabStop = False
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    Protected Overridable Sub btn008MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn008MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn008MSR000F020_Click", "統計ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' sender is late-bound; TokeiProc runs only while the clicked button's text equals
            ' CST_BTN_NAME_MST.
            If sender.text = CST_BTN_NAME_MST Then TokeiProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn009MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn009MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn009MSR000F020_Click", "全選択ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Sets every row to ChkOn.
            setGridCheck(Enum_Chk.ChkOn, False)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn010MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn010MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn010MSR000F020_Click", "全解除ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Sets every row to ChkOff.
            setGridCheck(Enum_Chk.ChkOff, False)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn011MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn011MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn011MSR000F020_Click", "反転ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' With the invert flag set, setGridCheck flips each row and ignores the ChkOff
            ' argument.
            setGridCheck(Enum_Chk.ChkOff, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn012MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn012MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn012MSR000F020_Click", "並べ替えボタンクリック START")
        Try
            ' Any earlier dialog reference is dropped; rcvData disposes the dialog when it reports
            ' back.
            frmBRIVIVEL020F010 = Nothing
            ' The sort result comes back through rcvData under the key BRIVIVEL020F010.
            frmBRIVIVEL020F010 = New BRIVIVEL.BRIVIVEL020F010(Me.dgvList, cliGridSort)
            Call nextForm(frmBRIVIVEL020F010)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    Private Sub btn013MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn013MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn013MSR000F020_Click", "選択外クリアボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Works on the DataTable currently bound, which may already be a table built by an
            ' earlier clear.
            Dim dt As DataTable = DirectCast(Me.dgvList.DataSource, DataTable)
            Dim selectDr As DataRow() = dt.Select("SELECTED=" & Enum_Chk.ChkOn)
            ' When every row is ticked there is nothing to clear, so the grid and counts stay as
            ' they are.
            If dt.Rows.Count = selectDr.Length Then
                Exit Sub
            End If
            ' 件数が多い場合はインポート方法にて処理
            If dt.Rows.Count / 2 > selectDr.Length Then
                Dim dtN As New DataTable
                Try
                    dtN = dt.Clone
                    For Each dr As DataRow In selectDr
                        dtN.ImportRow(dr)
                    Next
                    dgvList.DataSource = dtN
                Catch ex As Exception
                    Throw
                Finally
                    dtN.Dispose()
                End Try
            Else
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Rows whose SELECTED value equals ChkOff are deleted; a loop by index over
                    ' the original count is used rather than For Each over the collection.
                    If dt.Rows(i)("SELECTED") = Enum_Chk.ChkOff Then dt.Rows(i).Delete()
                Next
                ' Commits the deletions so the deleted rows leave the table and the grid.
                dt.AcceptChanges()
            End If
            '選択件数取得判定
            setSelectCnt()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn014MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn014MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn014MSR000F020_Click", "表示項目ボタンクリック START")
        Try
            frmBRIVIVEL040F010 = Nothing
            ' The dialog closes back into rcvData under the key BRIVIVEL040F010.
            frmBRIVIVEL040F010 = New BRIVIVEL.BRIVIVEL040F010(Me.dgvList, arXTM_ITEMLIST)
            Call nextForm(frmBRIVIVEL040F010)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' ヘッダークリック動作 （ソート入れ）
    ''' </summary>
    ''' <param name="sender">起動時オブジェクト</param>
    ''' <param name="e">オブジェクトが渡すイベント</param>
    ''' <remarks></remarks>
    Protected Overridable Sub dgv_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        log(clsSysMst.logLevel.DBG, "dgv_ColumnHeaderMouseClick", "グリットヘッダクリック START")

        Dim ar As ArrayList = Nothing
        Dim Sort As BRIVIVEL.clsGridSort = Nothing

        Dim hash As DictionaryEntry

        Try

            ' 件数0の場合は処理対象外
            If Me.dgvList.Rows.Count <= 0 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            Dim Dgv As DataGridView = Me.dgvList
            ' Header clicks on column 0 and on the SELECTED checkbox column never sort.
            If e.ColumnIndex > 0 AndAlso Not (Dgv.Columns(e.ColumnIndex).DataPropertyName = "SELECTED") Then
                ar = New ArrayList
                ' If cliGridSort has keys for this column's DataPropertyName, they are used;
                ' otherwise the column sorts ascending by its own field. For example, a column
                ' bound to WARD_RNM sorts by WARD_DSPORDER, then WARD_CD.
                If Not cliGridSort.getItm(Dgv.Columns(e.ColumnIndex).DataPropertyName) Is Nothing Then
                    For Each HT As DictionaryEntry In cliGridSort.getItm(Dgv.Columns(e.ColumnIndex).DataPropertyName)
                        hash = HT
                        ar.Add(hash)
                    Next

                Else
                    ar.Add(New DictionaryEntry(Dgv.Columns(e.ColumnIndex).DataPropertyName, clsGridSort.Enum_SortType.SortAsc))
                End If

                ' SORT_SEQ is appended as the last key when the table has it, so rows with equal
                ' values keep a fixed order.
                If DirectCast(Dgv.DataSource, DataTable).Columns.Contains("SORT_SEQ") Then
                    ar.Add(New DictionaryEntry("SORT_SEQ", clsGridSort.Enum_SortType.SortAsc))
                End If

                ' A fresh clsGridSort holding only this column's keys, stored under the column
                ' Name, is what SortRow uses; cliGridSort itself is not changed.
                Sort = New BRIVIVEL.clsGridSort
                Sort.Add(Dgv.Columns(e.ColumnIndex).Name, ar)

                Sort.SortRow(Me.dgvList, Dgv.Columns(e.ColumnIndex).Name, e.ColumnIndex)

                If Dgv.Rows.Count > 0 Then
                    ' After sorting, the view returns to the first row, as in Shown.
                    Dgv.CurrentCell = Dgv.Rows(0).Cells(0)
                    Dgv.FirstDisplayedScrollingRowIndex = 0
                    Dgv.Select()
                End If

            End If
            Dgv = Nothing

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            If ar IsNot Nothing Then ar.Clear()
            ar = Nothing
            Sort = Nothing
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' セルクリック もしくは チェックボックスクリック
    ''' </summary>
    ''' <param name="sender">起動時オブジェクト</param>
    ''' <param name="e">オブジェクトが渡すイベント</param>
    ''' <remarks></remarks>
    Protected Overridable Sub dgv_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "チェックボックス編集/患者番号ボタンクリック START")
        Try
            ' Header and row-header clicks report -1, which would not index a cell.
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            Dim dataGridView1 As DataGridView = DirectCast(sender, DataGridView)
            'チェックボックスをクリックしたら選択フラグ変更
            Select Case True
                Case TypeOf dataGridView1.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn
                    ' Commits the checkbox edit at once so the new value is in the cell before
                    ' setSelectCnt counts column 0.
                    dataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
                    setSelectCnt()
                Case TypeOf dataGridView1.Columns(e.ColumnIndex) Is DataGridViewButtonColumn
                    ' A click in a button column opens the row's detail through nextNyutain.
                    nextNyutain(e.RowIndex)
            End Select
            dataGridView1 = Nothing
        Catch ex As Exception

            ErrorProc(ex, True)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' グリッドダブルクリック
    ''' </summary>
    ''' <param name="sender">起動時オブジェクト</param>
    ''' <param name="e">オブジェクトが渡すイベント</param>
    ''' <remarks></remarks>
    Protected Overridable Sub dgv_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "グリットダブルクリック START")

        Try

            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            Dim dataGridView1 As DataGridView = DirectCast(sender, DataGridView)

            ' Double-clicks on checkbox or button cells are ignored because single clicks already
            ' handle those columns.
            If Not (TypeOf dataGridView1.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn OrElse TypeOf dataGridView1.Columns(e.ColumnIndex) Is DataGridViewButtonColumn) Then
                nextNyutain(e.RowIndex)
            End If
            dataGridView1 = Nothing

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try

    End Sub

    Private Sub dgv_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "グリットマウスアップ START")

        Try

            Dim dgv As DataGridView = DirectCast(sender, DataGridView)

            ' An empty grid has no current cell to inspect.
            If dgv.Rows.Count = 0 Then
                ' グリットにレコードがない場合は処理終了
                Exit Sub
            End If

            'チェックボックスをクリックしたら選択フラグ変更
            If TypeOf dgv.Columns(dgv.CurrentCell.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso _
                dgv.IsCurrentCellDirty Then

                ' コントロール内のデータをコミットする
                dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
                ' Refreshes the counts after a checkbox edit committed on mouse up, so the labels
                ' follow ticks made by mouse as well as through CellContentClick.
                setSelectCnt()

            End If
            dgv = Nothing

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' キャンセル処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub CancelProc()
        log(clsSysMst.logLevel.DBG, "CancelProc", "画面開設中止 START")

        ' The statement in Finally closes the form even if setting the owner's cancel flag fails;
        ' the flag makes FormClosing skip saving the layout.
        Try
            ' MDIに画面設定中止を伝える
            DirectCast(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)

            ' フォームを閉じる
            ' （getStartStatus()や排他の外で呼び出してください
        Catch ex As Exception
            Throw
        Finally
            ' Closes with CANSEL through EndProc, which disables validation first.
            Me.EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL)
        End Try

    End Sub

    ''' <summary>
    ''' 選択/非選択セット
    ''' </summary>
    ''' <param name="pCheck">設定するチェック値</param>
    ''' <param name="pRev">反転フラグ</param>
    ''' <remarks></remarks>
    Private Sub setGridCheck(Optional ByVal pCheck As Enum_Chk = Enum_Chk.ChkOff, Optional ByVal pRev As Boolean = False)
        log(clsSysMst.logLevel.DBG, "setGridCheck", "選択状態セット START")

        Try
            Dim dt As DataTable = DirectCast(Me.dgvList.DataSource, DataTable)
            ' The top visible row is kept and restored after the rewrite so the view stays where
            ' the user left it; -1, when no row is shown, skips the restore.
            Dim sclRowIdx As Integer = dgvList.FirstDisplayedScrollingRowIndex
            ' Pending changes are accepted before and after the rewrite, so the table is left with
            ' no pending row changes afterwards.
            dt.AcceptChanges()

            ' In invert mode, a value equal to ChkOff becomes ChkOn, and any other value becomes
            ' ChkOff.
            If pRev Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(i)("SELECTED") = Enum_Chk.ChkOff Then
                        dt.Rows(i)("SELECTED") = Enum_Chk.ChkOn
                    Else
                        dt.Rows(i)("SELECTED") = Enum_Chk.ChkOff
                    End If
                Next
            Else
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Without invert, every row gets pCheck, whatever it held before.
                    dt.Rows(i)("SELECTED") = pCheck
                Next
            End If
            dt.AcceptChanges()

            If sclRowIdx > -1 Then dgvList.FirstDisplayedScrollingRowIndex = sclRowIdx

            '選択件数取得判定
            setSelectCnt()

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' １頁分の選択／合計件数設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub setSelectCnt()
        log(clsSysMst.logLevel.DBG, "setSelectCnt", "件数表示 START")

        Try

            ' With no rows, both labels show 0.
            If dgvList.Rows Is Nothing OrElse dgvList.Rows.Count = 0 Then
                lbl020MSR000F020.Text = "0"
                lbl022MSR000F020.Text = "0"
            Else
                Dim selCnt As Integer = 0
                For Each row As DataGridViewRow In dgvList.Rows
                    ' Counts the value of cell 0 in each grid row, so the selection checkbox must
                    ' be the first column. For example, 3 ticks among 120 rows show "3" and "120".
                    If row.Cells(0).Value = Enum_Chk.ChkOn Then selCnt += 1
                Next
                lbl020MSR000F020.Text = selCnt.ToString("#,##0")
                lbl022MSR000F020.Text = dgvList.Rows.Count.ToString("#,##0")
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 選択判定
    ''' </summary>
    ''' <param name="pCheck"></param>
    ''' <returns>判定結果</returns>
    ''' <remarks></remarks>
    Protected Function chkGridCnt(ByVal pCheck As ENUM_CHKSELECT) As Boolean
        log(clsSysMst.logLevel.DBG, "chkGridCnt", "件数取得判定 START")

        Dim chkselcnt As Integer
        Try
            With Me.dgvList
                ' Counting uses the bound DataTable, while the empty check uses the grid rows.
                If .Rows Is Nothing Then Return False
                If .Rows.Count = 0 Then
                    ' An empty grid shows E0005 whichever check was asked for.
                    showMsg("E0005")
                    Return False
                End If
                chkselcnt = DirectCast(.DataSource, DataTable).Select("SELECTED=" & Enum_Chk.ChkOn).Length

                Select Case pCheck
                    Case ENUM_CHKSELECT.CHK_ON
                        ' CHK_ON fails when nothing is ticked.
                        If chkselcnt = 0 Then
                            'E0005	選択がされていません。
                            showMsg("E0005")
                            Return False
                        End If
                    Case ENUM_CHKSELECT.CHK_OFF
                        ' CHK_OFF fails when the ticked count equals the grid row count, meaning
                        ' no row is left unticked.
                        If chkselcnt = .Rows.Count Then
                            'E0012	全て選択されています。%1は行えません。
                            showMsg("E0012", "全て選択", Nothing)
                            Return False
                        End If
                    ' Any other value is treated as a failed check, with no message.
                    Case Else
                        Return False
                End Select
            End With
            Return True
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 検索用DBパラメータセット
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="chk">選択情報挿入要否(True:必要/False:不要)</param>
    ''' <remarks></remarks>
    Protected Sub setSearchDbParam(ByRef db As TELREMEX.clsDB, Optional ByVal chk As Boolean = False)
        log(clsSysMst.logLevel.DBG, "setSearchDbParam", "検索用DBパラメータセット START")

        Dim dtExist As DataTable
        Try
            With db
                ' Every search query here is scoped by the current user and pSearchNo.
                .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@USER_CD", _userID)
                .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setValDa("@SEARCH_NO", pSearchNo)

                ' When chk is True, the tick codes and their display names (from
                ' clsConst.getExist), plus the checkbox flag code and name (from
                ' clsConst.getCheckBox), are also bound, for queries that need the selection state
                ' and its text.
                If chk Then
                    .setParamDa("@SELECTED", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@SELECTED", Enum_Chk.ChkOn, False)
                    .setParamDa("@CHK_CD_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setParamDa("@CHK_CD_OFF", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@CHK_CD_ON", Enum_Chk.ChkOn, False)
                    .setValDa("@CHK_CD_OFF", Enum_Chk.ChkOff, False)
                    .setParamDa("@CHK_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@CHK_NM_OFF", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    dtExist = clsConst.getExist
                    Try
                        .setValDa("@CHK_NM_ON", clsMSRCOMMON.getDtItem(dtExist, Enum_Chk.ChkOn))
                        .setValDa("@CHK_NM_OFF", clsMSRCOMMON.getDtItem(dtExist, Enum_Chk.ChkOff))
                    Finally
                        ' The getExist table is disposed as soon as both names have been read,
                        ' even if binding fails.
                        dtExist.Dispose()
                        dtExist = Nothing
                    End Try
                    .setParamDa("@FLG_CD_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@FLG_CD_ON", Enum_CheckBox_Flg.CheckOn, False)
                    .setParamDa("@FLG_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@FLG_NM_ON", clsMSRCOMMON.getDtItem(clsConst.getCheckBox, Enum_CheckBox_Flg.CheckOn))
                End If

            End With
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 一覧タイトル・ツールチップの設定
    ''' </summary>
    ''' <param name="colname">項目キー</param>
    ''' <param name="text">名称</param>
    ''' <param name="tiptext">ツールチップ</param>
    ''' <param name="del">名称なしの場合に非表示・削除するか</param>
    ''' <remarks></remarks>
    Protected Sub setListHeader(ByVal colname As String, Optional ByVal text As String = Nothing, Optional ByVal tiptext As String = Nothing, Optional ByRef del As Boolean = False)
        log(clsSysMst.logLevel.DBG, "setListHeader " + colname, "一覧タイトル・ツールチップの設定 START")

        Try

            ' A column name the grid does not have is ignored silently.
            If Not dgvList.Columns.Contains(colname) Then Exit Sub
            If text Is Nothing Then text = String.Empty
            If tiptext Is Nothing Then tiptext = String.Empty
            ' Either text fills in the other. For example, text Nothing with tiptext "Ward" makes
            ' both "Ward". When both are empty, the header is unchanged and, with del, the column
            ' is hidden.
            If text.Length = 0 AndAlso tiptext.Length > 0 Then
                text = tiptext
            ElseIf tiptext.Length = 0 AndAlso text.Length > 0 Then
                tiptext = text
            End If

            With dgvList.Columns(colname)
                If text.Length > 0 Then
                    .HeaderText = text
                    .ToolTipText = tiptext

                Else
                    If del Then .Visible = False

                End If
            End With

            ' 復活処理（×ボタンで閉じて、再度表示する）
            If Not arXTM_ITEMLIST Is Nothing Then

                ' Keeps the default item list in line with the header. A new name is written to
                ' DSP_NM; an empty name with del removes the key from both lists, so the column
                ' dialog no longer offers it.
                With arXTM_ITEMLIST
                    Dim editcolItem As datXTM_ITEMLIST

                    For i As Integer = 0 To .Count - 1
                        editcolItem = CType(.Item(i), datXTM_ITEMLIST)

                        If editcolItem.KEY_NO = colname Then

                            If text.Length > 0 Then
                                ' DSP_NM receives the tooltip text, not the header text.
                                editcolItem.DSP_NM = tiptext
                            Else
                                If del Then
                                    ' 選択項目リストから削除
                                    .RemoveAt(i)

                                    If Not arXTM_SELECTLIST Is Nothing Then
                                        With arXTM_SELECTLIST
                                            Dim selcolItem As datXTM_SELECTLIST

                                            For j As Integer = 0 To .Count - 1
                                                selcolItem = CType(.Item(j), datXTM_SELECTLIST)
                                                If selcolItem.KEY_NO = colname Then
                                                    ' Only the first matching entry in the saved list is
                                                    ' removed.
                                                    .RemoveAt(j)
                                                    Exit For
                                                End If
                                            Next j
                                        End With
                                    End If
                                End If
                            End If

                            ' Only the first matching key is handled, and RemoveAt(i) has shifted
                            ' the list, so the loop must stop here.
                            Exit For

                        End If
                    Next
                End With
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 一覧タイトル・ツールチップの設定（DBより）
    ''' </summary>
    ''' <param name="col"></param>
    ''' <remarks></remarks>
    Protected Sub setMst2ListHeader(ByRef col As Hashtable, ByVal sql As String)
        log(clsSysMst.logLevel.DBG, "setMst2ListHeader", "一覧タイトル・ツールチップの設定（DBより） START")

        Try
            ' Each master row maps ITEM_CD through col to a column name. The header comes from
            ' ITEM_RNM and the tooltip from ITEM_NM, with del True, and each matched key is
            ' removed from col.
            Using dt As DataTable = getDatatable(sql)
                For Each dr As DataRow In dt.Rows
                    If col.Contains(dr("ITEM_CD")) Then
                        setListHeader(col(dr("ITEM_CD")), dr("ITEM_RNM").ToString, dr("ITEM_NM").ToString, True)
                        col.Remove(dr("ITEM_CD"))
                    End If
                Next
            End Using
            ' Keys still left in col had no master row, so their columns are hidden and dropped
            ' from both item lists.
            For Each ht As DictionaryEntry In col
                setListHeader(ht.Value, Nothing, Nothing, True)
            Next

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' データ取得(パラメータなし)
    ''' </summary>
    ''' <param name="sql">SQL文</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function getDatatable(sql As String) As DataTable
        log(clsSysMst.logLevel.DBG, "getDatatable", "データ取得(パラメータなし) START")

        Try
            ' Opens its own connection per call; the returned table belongs to the caller, who
            ' must dispose it.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Dim dt As New DataTable

                db.setSQLDa(sql, False)
                db.execQueryDa(dt)
                Return dt

            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 最新入退院歴番号／科歴番号の取得
    ''' </summary>
    ''' <param name="key1">主伝票キー(１キー目)</param>
    ''' <param name="key2">伝票キー(２キーある場合のキー2、ない場合は-1)</param>
    ''' <returns>Integer最大番号 0は無し</returns>
    ''' <remarks></remarks>
    Private Function getKeyValue(key1 As String, Optional key2 As Integer = -1) As Integer
        log(clsSysMst.logLevel.DBG, "getKeyValue", "最新入退院歴番号／科歴番号の取得 START")

        Try
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                Using dt As New DataTable

                    With db
                        ' key2 of 0 or more picks the highest CH_NO for that patient and history;
                        ' the default -1 picks the highest HSP_HISTORY_NO for the patient.
                        If key2 >= 0 Then
                            .setSQLDa("SELECT MAX(CH_NO) AS NO " & _
                                    " FROM LORRIRIA_CH" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO" & _
                                    "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                        Else
                            .setSQLDa("SELECT MAX(HSP_HISTORY_NO) AS NO " & _
                                    " FROM LORRIRIA_HSP" & _
                                    " WHERE PATIENT_NO = @PATIENT_NO", False)
                        End If
                        .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@PATIENT_NO", key1)
                        If key2 >= 0 Then
                            .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            .setValDa("@HSP_HISTORY_NO", key2)
                        End If
                        .execQueryDa(dt)
                    End With

                    ' SQL MAX over no rows returns one NULL row, so NULL and an empty result both
                    ' map to 0, meaning none.
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 And Not IsDBNull(dt.Rows(0).Item("NO")) Then
                        Return CType(dt.Rows(0).Item("NO"), Integer)
                    Else
                        Return 0
                    End If

                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 項目リストKEY
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getItemListKey() As String
        Try
            ' Without a lending item, the grid's Name keys the saved column layout.
            If pLendItem Is Nothing Then
                Return dgvList.Name
            Else
                Return pLendItem
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索処理結果条件よりＳＱＬ文取得
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="TblCd">テーブルコード</param>
    ''' <returns>SQL文(先頭「 AND 」)</returns>
    ''' <remarks></remarks>
    Protected Function getSchWhere(ByRef db As TELREMEX.clsDB, ByVal TblCd As clsMSRCOMMON.Enum_Tbl_CD _
                                    , Optional ByVal OldTableName As String = Nothing _
                                    , Optional ByVal NewTableName As String = Nothing _
                                    , Optional ByVal bWhere As Boolean = False) As String
        log(clsSysMst.logLevel.DBG, "getSchWhere", "検索処理結果条件よりＳＱＬ文取得 START")

        Dim dtr As DataRow
        Dim rtn As String = Nothing
        Try
            Using dt As New DataTable
                With db
                    ' Reads the stored condition fragments for this user, search and table, in
                    ' SERIAL_NO order, skipping NULL ones.
                    .setSQLDa("SELECT SQL_SNT" & _
                                " FROM MTT_SEARCH_CND" & _
                                " WHERE USER_CD   = @USER_CD" & _
                                "   AND SEARCH_NO = @SEARCH_NO" & _
                                "   AND TABLE_CD = @TABLE_CD" & _
                                "   AND SQL_SNT IS NOT NULL" & _
                                " ORDER BY SERIAL_NO ", False)
                    .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@USER_CD", _userID)

                    .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@SEARCH_NO", pSearchNo)
                    .setParamDa("@TABLE_CD", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@TABLE_CD", CInt(TblCd))
                    .execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        'レコードがあった場合
                        For Each dtr In dt.Rows
                            ' Each fragment is wrapped as " AND  (fragment)". For example, rows
                            ' "A=1" and "B=2" give " AND  (A=1) AND  (B=2)".
                            rtn = rtn & String.Format("{0} ({1})", CST_AND, dtr("SQL_SNT").ToString)
                        Next

                        If bWhere Then
                            ' Substring(4) keeps the spaces after the first "AND", so the example
                            ' becomes " WHERE   (A=1) AND  (B=2)".
                            rtn = CST_WHERE + rtn.Substring(CST_AND.Length - 1)
                        End If

                        'テーブル名の置き換え
                        If Not OldTableName Is Nothing Then
                            ' A plain text replace over the whole string, so every occurrence of
                            ' OldTableName changes, including inside other names.
                            rtn = rtn.Replace(OldTableName, NewTableName)
                        End If

                    End If
                End With
            End Using
            ' Returns Nothing when no fragment exists, so callers get no condition at all rather
            ' than an empty one.
            Return rtn
        Catch ex As Exception
            Throw
        Finally
            dtr = Nothing
        End Try
    End Function

    Private Sub setUnVisibleColumns(ByVal dgv As System.Windows.Forms.DataGridView)

        log(clsSysMst.logLevel.DBG, "setUnVisibleColumns", "非表示列設定処理")

        Dim ClmCount As Integer = 0
        Try

            ' Columns are removed only for lending unit code "1"; for other codes the grid keeps
            ' its columns.
            If LendUnitCd = CST_LendItem_UnitCd1 Then

                ' Walks backwards so removing a column does not shift the indexes still to be
                ' visited.
                For j As Integer = dgv.Columns.Count - 1 To 0 Step -1

                    ' A column is removed when its Name appears in NonDispClm.
                    If Not Array.IndexOf(NonDispClm, dgv.Columns(j).Name) = -1 Then
                        dgv.Columns.RemoveAt(j)
                        ClmCount += 1
                    End If

                    ' Stops once as many columns as NonDispClm holds (4) have been removed.
                    If ClmCount > NonDispClm.Length - 1 Then Exit For
                Next
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

#Region "オーバーライドプロパティ/関数"
    ''' <summary>フォームを閉じる。</summary>
    Protected Overridable Sub EndProc(ByVal Ret As Enum_FormReturn)
        log(clsSysMst.logLevel.DBG, "EndProc", "フォームを閉じる START")

        Try
            Select Case Ret
                Case TELREMEX.frmBase.Enum_FormReturn.BACK
                    ' BACK closes the owner only when it is MSR020F010. Closing an owner also
                    ' closes the forms it owns, and this form's validation is turned off first so
                    ' it cannot block that.
                    If Me.Owner IsNot Nothing AndAlso _
                        Me.Owner.Name = "MSR020F010" Then
                        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
                        Me.Owner.Close()
                    End If

                Case TELREMEX.frmBase.Enum_FormReturn.CANSEL _
                    , TELREMEX.frmBase.Enum_FormReturn.CANSEL
                    ' Validation is switched off before Close so invalid input cannot keep the
                    ' form open.
                    Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
                    Me.Close()

                Case Else
                    ' Do Nothing

            End Select
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' データ件数取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function getDataCnt() As Integer
        ' Nothing converts to 0 for Integer, which Load treats as "no data".
        Return Nothing
    End Function

    ''' <summary>
    ''' 一覧ヘッダー入力
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub setListHeader()

    End Sub

    ''' <summary>
    ''' 表示、非表示対象でない項目リスト（キーナンバリング可能項目）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function NonExecClm() As String()
        ' The first two grid columns, by index, are the ones the layout save in FormClosing leaves
        ' out.
        Dim clmlist(1) As String
        Try
            clmlist(0) = dgvList.Columns(0).Name
            clmlist(1) = dgvList.Columns(1).Name
        Catch ex As Exception
            Throw
        End Try
        Return clmlist
    End Function

    ''' <summary>
    ''' 統計画面遷移処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub TokeiProc()

        log(clsSysMst.logLevel.DBG, "TokeiProc", "統計画面遷移処理 START")

        Try

            ' chkGridCnt has already shown E0005 when nothing is ticked, so the work below is
            ' skipped.
            If Not chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then
                ' 件数チェック
                Exit Try
            End If

            '検索結果データの作成
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    Dim SQL_WK As String()
                    ' Removes this user's earlier data for search number 0 (setTokeiMstSql binds
                    ' @SEARCH_NO_T to 0) from the result, info and condition tables before they
                    ' are refilled.
                    SQL_WK = _
                    {
                        "DELETE FROM MTT_SEARCH_RESULT " & _
                        " WHERE USER_CD   = @USER_CD" & _
                        "   AND SEARCH_NO = @SEARCH_NO_T", _
                        "DELETE FROM MTT_SEARCH_INFO" & _
                        " WHERE USER_CD   = @USER_CD" & _
                        "   AND SEARCH_NO = @SEARCH_NO_T", _
                        "DELETE FROM MTT_SEARCH_CND " & _
                        " WHERE USER_CD   = @USER_CD" & _
                        "   AND SEARCH_NO = @SEARCH_NO_T"
                    }

                    For Each SqlString As String In SQL_WK
                        ' Each delete is prepared through the DEL type, so it gets the common
                        ' parameters, and is then run.
                        setTokeiMstSql(db, ENUM_SQLTYPE.DEL, SqlString)
                        .execNonQuery()
                    Next


                    ' The insert and its parameters are prepared once; the loop below only sets
                    ' the key values per row and runs it.
                    setTokeiMstSql(db, ENUM_SQLTYPE.SEARCH_RESULT) '検索結果(ReSult)

                    'グリットにチェックされた行のPK項目を挿入する
                    Dim dr As DataRow
                    Try
                        For Each dgvR As DataGridViewRow In dgvList.Rows
                            ' Each row is read through DataBoundItem, so the keys come from the
                            ' bound data whatever sort the grid shows.
                            dr = DirectCast(dgvR.DataBoundItem, DataRowView).Row

                            ' Compared against the string form of ChkOn; only ticked rows are
                            ' written.
                            If dr("SELECTED") = CStr(Enum_Chk.ChkOn) Then
                                .setVal("@PATIENT_NO", dr("PATIENT_NO").ToString)
                                .setVal("@HSP_HISTORY_NO", dr("HSP_HISTORY_NO").ToString)
                                .setVal("@CH_NO", dr("CH_NO").ToString)
                                .setVal("@SERIAL_NO", dr("SERIAL_NO").ToString)
                                .execNonQuery()
                            Else
                                Continue For
                            End If
                        Next
                    Catch ex As Exception
                        Throw
                    Finally
                        dr = Nothing
                    End Try

                    ' Copies this search's INFO row from pSearchNo to search number 0.
                    setTokeiMstSql(db, ENUM_SQLTYPE.SEARCH_INFO)	'検索結果(INFO)
                    .execNonQuery()

                    ' Copies this search's condition rows from pSearchNo to search number 0,
                    ' keeping their SERIAL_NO.
                    setTokeiMstSql(db, ENUM_SQLTYPE.SEARCH_CND)	'検索結果(CND)
                    .execNonQuery()
                End With
            End Using

            Dim frm As Form
            Try
                ' The MST form is chosen by the runtime type name of the derived form. For any
                ' other type the method returns without opening a form, though search 0 has
                ' already been written.
                Select Case Me.GetType.Name
                    Case "MSR060F010"
                        frm = New MST.MST030F010
                    Case "MSR070F010"
                        frm = New MST.MST040F010
                    Case Else
                        Exit Sub
                End Select
                nextForm(frm)
            Finally
                frm = Nothing
            End Try

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    Protected Overridable Sub setTokeiMstSql(db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE, Optional sql As String = Nothing)
        log(clsSysMst.logLevel.DBG, "setTokeiMstSql", "SQL文/パラメータ設定 START")

        Try
            With db
                Select Case type
                    Case ENUM_SQLTYPE.DEL
                        .setSQL(sql, False)
                    Case ENUM_SQLTYPE.SEARCH_RESULT	'検索結果(ReSult)
                        .setSQL("INSERT INTO MTT_SEARCH_RESULT " & _
                            "( USER_CD" & _
                            ",SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",SERIAL_NO" & _
                            ",LASTUPDUSER_CD" & _
                            ",LASTUPD_DT" & _
                            ") VALUES ( @USER_CD" & _
                            ",@SEARCH_NO_T" & _
                            ",@PATIENT_NO" & _
                            ",@HSP_HISTORY_NO" & _
                            ",@CH_NO" & _
                            ",@SERIAL_NO" & _
                            ",@LASTUPDUSER_CD" & _
                            ",@LASTUPD_DT)", False)

                        ' Per-row keys for the result insert; TokeiProc sets their values for each
                        ' ticked row.
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)

                    Case ENUM_SQLTYPE.SEARCH_INFO	'検索結果(INFO)
                        .setSQL("INSERT INTO MTT_SEARCH_INFO " & _
                            "( USER_CD" & _
                            ",SEARCH_NO" & _
                            ",START_DT" & _
                            ",END_DT" & _
                            ",PATIENT_NUM" & _
                            ",HSP_HISTORY_NUM" & _
                            ",CH_NUM" & _
                            ",MAIN_TABLE_CD" & _
                            ",CND_NM" & _
                            ",CTRL_CD" & _
                            ",TITLE" & _
                            ",EXPLANATION" & _
                            ",LASTUPDUSER_CD" & _
                            ",LASTUPD_DT" & _
                            ") SELECT " & _
                            " USER_CD" & _
                            ",@SEARCH_NO_T AS SEARCH_NO" & _
                            ",START_DT" & _
                            ",END_DT" & _
                            ",PATIENT_NUM" & _
                            ",HSP_HISTORY_NUM" & _
                            ",CH_NUM" & _
                            ",MAIN_TABLE_CD" & _
                            ",CND_NM" & _
                            ",CTRL_CD" & _
                            ",TITLE" & _
                            ",EXPLANATION" & _
                            ",LASTUPDUSER_CD" & _
                            ",@LASTUPD_DT" & _
                            " FROM MTT_SEARCH_INFO AS w" & _
                            " WHERE w.USER_CD=@USER_CD" & _
                            "   AND w.SEARCH_NO=@SEARCH_NO", False)

                    Case ENUM_SQLTYPE.SEARCH_CND	'検索結果(CND)
                        .setSQL("INSERT INTO MTT_SEARCH_CND " & _
                            "( USER_CD" & _
                            ",SEARCH_NO" & _
                            ",SERIAL_NO" & _
                            ",TABLE_CD" & _
                            ",SQL_SNT" & _
                            ",TAB_NM" & _
                            ",ITEM_NM" & _
                            ",SQL_NM" & _
                            ",SQL_PLUS_NM" & _
                            ",LASTUPDUSER_CD" & _
                            ",LASTUPD_DT" & _
                            ") SELECT " & _
                            " USER_CD" & _
                            ",@SEARCH_NO_T AS SEARCH_NO" & _
                            ",SERIAL_NO" & _
                            ",TABLE_CD" & _
                            ",SQL_SNT" & _
                            ",TAB_NM" & _
                            ",ITEM_NM" & _
                            ",SQL_NM" & _
                            ",SQL_PLUS_NM" & _
                            ",LASTUPDUSER_CD" & _
                            ",@LASTUPD_DT" & _
                            " FROM MTT_SEARCH_CND AS w" & _
                            " WHERE w.USER_CD=@USER_CD" & _
                            "   AND w.SEARCH_NO=@SEARCH_NO", False)

                    Case Else
                        ' An unknown type leaves the command without SQL or the common parameters.
                        Exit Sub
                End Select

                'パラーメータ設定
                .setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@USER_CD", _userID)
                .setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@SEARCH_NO", pSearchNo)
                .setParam("@SEARCH_NO_T", clsDB.Enum_dbType.dbInt)
                .setVal("@SEARCH_NO_T", 0, False)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", _userID)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", DateTime.Now)
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>遷移画面からの戻る処理。</summary>
    ''' <param name="de">画面に返すKey/Value</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        log(clsSysMst.logLevel.DBG, "rcvData", "画面遷移から戻ってきたときの処理 START")

        ' ここで連携遷移先フォームのDictionaryEntryを受け取り、フォーム再表示時などの処理を行ってください。
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The reply's Key tells which dialog closed; other keys leave the grid untouched.
            Select Case de.Key
                Case CST_SHOW_BRIVIVEL020F010
                    ' A reply that is not a non-empty string keeps the current order, but the grid
                    ' still gets focus and the dialog is disposed.
                    If TypeOf (de.Value) Is String AndAlso _
                        Not String.IsNullOrEmpty(CStr(de.Value)) Then

                        With CType(dgvList.DataSource, DataTable)
                            Dim newSort As String = CStr(de.Value)
                            If .Columns.Contains("SORT_SEQ") Then
                                ' SORT_SEQ is appended as the last key when present. For example,
                                ' "WARD_CD ASC" becomes "WARD_CD ASC,SORT_SEQ".
                                newSort += ",SORT_SEQ"
                            End If
                            ' Sorting through DefaultView reorders what the grid shows without
                            ' changing the table's rows.
                            .DefaultView.Sort = newSort
                        End With

                        '先頭行を選択
                        If dgvList.Rows.Count > 0 Then
                            dgvList.CurrentCell = dgvList.Rows(0).Cells(0)
                            dgvList.FirstDisplayedScrollingRowIndex = 0
                        End If

                    End If
                    dgvList.Select()
                    ' The sort dialog is disposed here, after it has replied, not when it was
                    ' opened.
                    If frmBRIVIVEL020F010 IsNot Nothing Then frmBRIVIVEL020F010.Dispose()
                    frmBRIVIVEL020F010 = Nothing

                Case CST_SHOW_BRIVIVEL040F010
                    ' The column dialog needs no reply handling here; it is only disposed, and
                    ' focus returns to the grid.
                    If frmBRIVIVEL040F010 IsNot Nothing Then frmBRIVIVEL040F010.Dispose()
                    frmBRIVIVEL040F010 = Nothing
                    dgvList.Select()

                Case Else
                    Exit Try

            End Select

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>F12キー押下時の動作（SHIFT+F12で戻る）。</summary>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下処理 START")
        Me.Cursor = Cursors.WaitCursor
        Try
            ' F12 closes this form with CANSEL and reports the key as handled.
            Me.EndProc(TELREMEX.frmBase.Enum_FormReturn.CANSEL)
            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>ShiftF12キー押下時の動作。</summary>
    Public Overrides Function ShiftF12KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, "ShiftF12KeyProc", "ShiftＦ１２キー押下処理 START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' 検索へボタン非表示の場合、対象処理は無し
            If Not Me.btn004MSR000F020.Visible Then Return True
            ' Otherwise it behaves like btn004, closing the owner only when it is MSR020F010.
            Me.EndProc(TELREMEX.frmBase.Enum_FormReturn.BACK)
            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' 出力グリッドDataTable
    ''' </summary>
    ''' <returns>TABLE</returns>
    ''' <remarks></remarks>
    Protected Overridable Function getGridData() As DataTable
        ' Base returns Nothing; Shown needs a table, so derived forms must override this.
        Return Nothing
    End Function

    ''' <summary>
    ''' 独自ソート条件作成
    ''' </summary>
    ''' <param name="cliGridSort"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setGridSortCriteria(ByRef cliGridSort As BRIVIVEL.clsGridSort)
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "独自ソート条件作成 START")

        Dim ar As ArrayList = Nothing

        Try

            ' One list is reused; Clone gives each entry its own copy, so Clear does not empty
            ' entries already added.
            ar = New ArrayList

            ' The BIRTH_DT_JP text column sorts by the real BIRTH_DT. The name columns sort by
            ' their display order, then by code, for example DEPT_RNM by DEPT_DSPORDER, then
            ' DEPT_CD.
            ar.Add(New DictionaryEntry("BIRTH_DT", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("BIRTH_DT_JP", ar.Clone)

            ar.Clear()
            ar.Add(New DictionaryEntry("C_STAFF_DSPORDER", clsGridSort.Enum_SortType.SortAsc))
            ar.Add(New DictionaryEntry("C_STAFF_CD", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("C_STAFF_NM", ar.Clone)

            ar.Clear()
            ar.Add(New DictionaryEntry("WARD_DSPORDER", clsGridSort.Enum_SortType.SortAsc))
            ar.Add(New DictionaryEntry("WARD_CD", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("WARD_RNM", ar.Clone)

            ar.Clear()
            ar.Add(New DictionaryEntry("DEPT_DSPORDER", clsGridSort.Enum_SortType.SortAsc))
            ar.Add(New DictionaryEntry("DEPT_CD", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("DEPT_RNM", ar.Clone)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 生年月日の和暦表示設定
    ''' </summary>
    ''' <param name="datList"></param>
    ''' <param name="dgvList"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setBirthDayFormat(ByRef datList As DataTable, ByRef dgvList As DataGridView)
        log(clsSysMst.logLevel.DBG, "setBirthDayFormat", "生年月日の再設定 START")

        Dim cliCal As BRIVIVEL.clsCalender = Nothing
        Dim jCal As Globalization.JapaneseCalendar = Nothing

        Try
            ' Tables without BIRTH_DT are left unchanged, and the grid bindings stay as they are.
            If Not datList.Columns.Contains("BIRTH_DT") Then
                Exit Sub
            End If

            cliCal = New BRIVIVEL.clsCalender
            jCal = New Globalization.JapaneseCalendar

            ' The new column takes BIRTH_DT's data type and then receives the formatted text for
            ' each row.
            datList.Columns.Add("BIRTH_DT_JP", datList.Columns("BIRTH_DT").DataType)

            Dim Bday As Date

            For Each dr As DataRow In datList.Rows

                If Not String.IsNullOrEmpty(dr("BIRTH_DT").ToString) Then

                    If IsDate(dr("BIRTH_DT").ToString) Then
                        Bday = CDate(dr("BIRTH_DT").ToString)
                        ' The text is the era prefix from getGengoHalf, the two-digit year in
                        ' JapaneseCalendar, then month and day. For example, 1990-04-05 is era
                        ' year 2, giving the prefix plus "02/04/05".
                        dr("BIRTH_DT_JP") = cliCal.getGengoHalf(Bday) &
                                            jCal.GetYear(Bday).ToString("00") & "/" &
                                            Bday.ToString("MM/dd")
                    Else
                        ' Values that do not parse as dates are copied as they are; empty values
                        ' leave BIRTH_DT_JP empty.
                        dr("BIRTH_DT_JP") = dr("BIRTH_DT")
                    End If

                    ' Accepting each row keeps the added values from showing as pending changes in
                    ' the copy bound later.
                    dr.AcceptChanges()

                End If
            Next
            datList.AcceptChanges()

            For Each clm As DataGridViewColumn In dgvList.Columns

                ' Grid columns bound to BIRTH_DT are rebound to the text column;
                ' setGridSortCriteria still sorts them by BIRTH_DT.
                If clm.DataPropertyName = "BIRTH_DT" Then
                    clm.DataPropertyName = "BIRTH_DT_JP"
                End If

            Next

        Catch ex As Exception

            Throw
        Finally
            If cliCal IsNot Nothing Then
                cliCal.Dispose()
            End If
            cliCal = Nothing
            jCal = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 入退院歴遷移
    ''' </summary>
    ''' <param name="rowidx">選択した行NO</param>
    ''' <remarks></remarks>
    Protected Overridable Sub nextNyutain(rowidx As Integer)

        log(clsSysMst.logLevel.DBG, "nextNyutain", "入退院画面への遷移 START")

        Dim frmMEN010F010 As MEN.MEN010F010
        Dim frmMEN140F010 As MEN.MEN140F010
        Try

            ' A hidden radio group means the user may open neither form, so clicks and
            ' double-clicks do nothing.
            If Me.grp017MSR000F020.Visible = False Then Exit Sub
            If rowidx < 0 Then Exit Sub

            ' データ取得
            Dim dr As DataRow = Nothing
            Dim pid As String = Nothing
            Dim hhno As Integer = 0
            Dim ch As Integer = 0
            Try

                ' The row is read through DataBoundItem, so the right record is used even after
                ' the grid has been sorted.
                dr = DirectCast(dgvList.Rows(rowidx).DataBoundItem, DataRowView).Row

                With dr
                    pid = .Item("PATIENT_NO").ToString()
                    ' Missing key columns are looked up. For example, with neither column present,
                    ' hhno becomes the patient's highest history number and ch the highest CH_NO
                    ' within it; either is 0 when none exists.
                    If dr.Table.Columns.Contains("HSP_HISTORY_NO") Then
                        hhno = CInt(.Item("HSP_HISTORY_NO"))
                    Else
                        hhno = getKeyValue(pid)
                    End If
                    If dr.Table.Columns.Contains("CH_NO") Then
                        ch = CInt(.Item("CH_NO"))
                    Else
                        ch = getKeyValue(pid, hhno)
                    End If

                End With

                ' Under a debugger, the three keys are shown as "pid-hhno-ch" before the form
                ' opens.
                If System.Diagnostics.Debugger.IsAttached Then
                    showMsg("I0009", String.Format("{0}-{1}-{2}を", pid, hhno, ch), Nothing)
                End If

                ' rdo018 opens MEN010F010; otherwise MEN140F010 opens. Both receive the same
                ' patient, history and CH numbers.
                If DirectCast(rdo018MSR000F020, RadioButton).Checked Then
                    ' 登録へ
                    Try
                        frmMEN010F010 = New MEN.MEN010F010(pid, hhno, ch)
                        nextForm(frmMEN010F010)
                    Finally
                        frmMEN010F010 = Nothing
                    End Try

                Else
                    ' 参照へ
                    Try
                        frmMEN140F010 = New MEN.MEN140F010(pid, hhno, ch)
                        nextForm(frmMEN140F010)
                    Finally
                        frmMEN140F010 = Nothing
                    End Try

                End If

            Catch ex As Exception
                Throw
            Finally
                dr = Nothing
                pid = Nothing
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
    
End Class
