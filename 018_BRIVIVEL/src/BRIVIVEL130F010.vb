' Provides a search dialog that returns one cause-group record from MTM_CAUSE_GRP to its owner
' form. The first tab searches by code or by name with a LIKE pattern. The second tab browses
' large groups, then cause groups, then 4-digit codes. Load reads the whole cause-group and
' 4-digit tables into memory once, and the two SelectionChanged handlers filter those copies
' instead of querying the database again. Every confirm path (button, double-click, F7, Enter)
' goes through UpdProc, which builds the return record and calls Close. FormClosing then passes
' fret and _CAUSE_GRP_CDOneRec to the owner through backForm. A non-empty code passed to the
' constructor selects input-search mode, which pre-fills the text box and skips saving and
' restoring the last values.
Option Explicit On
Option Infer Off

Imports TELREMEX

Public Class BRIVIVEL130F010
    Inherits BRIVIVEL000F010

#Region "定数定義"
    '************************************************************************************************
    '* 機能      : 定数定義
    '* 機能詳細  :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************

    ''' <summary>
    ''' 項目名定数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const WILDCARDCHAR As String = "%"

    ''' <summary>
    ''' Column name in dgv012 whose cell holds the large-group code for filtering DataMTM_CAUSE_GRP;
    ''' it must match the designer column name, or the Cells lookup by name throws.
    ''' </summary>
    Private Const C_CAUSE_L_GRP_CD As String = "c01012BRIVIVEL130F010"
    ''' <summary>
    ''' Column name in dgv013 whose cell holds the 4-digit pattern for filtering DataMTM_CAUSE_4GRP;
    ''' it must match the designer column name in the same way.
    ''' </summary>
    Private Const C_CAUSE_4GRP_PTN As String = "c04013BRIVIVEL130F010"
#End Region

#Region "列挙型"
    '************************************************************************************************
    '* 機能      : 数値 
    '* 機能詳細  :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Enum Enum_Mode
        ''' <summary>
        ''' NORMAL restores and saves the last-used radio, tab and match settings; INPUT_SEARCH is
        ''' chosen when a code is passed in and instead forces the first tab with that code
        ''' pre-filled.
        ''' </summary>
        NORMAL = 1      ' 一覧集計
        INPUT_SEARCH    ' 画面入力検索
    End Enum

#End Region

#Region "構造体"

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Controls whose state LoadLastValue restores on Shown and SaveLastValue stores on closing,
    ''' keyed by the owner control name; both calls happen only in NORMAL mode.
    ''' </summary>
    Private LastValueCtl() As String = New String() {"rdo004BRIVIVEL130F010", "rdo005BRIVIVEL130F010", "tab001BRIVIVEL130F010", "lik009BRIVIVEL130F010"}
    Private _CAUSE_GRP_CD As String
    ''' <summary>
    ''' Result handed to the owner by backForm: Key is the owner control name and Value is the
    ''' ArrayList built in UpdProc, holding one record.
    ''' </summary>
    Private _CAUSE_GRP_CDOneRec As Collections.DictionaryEntry
    Private _CAUSE_4DIGS_CD As Collections.DictionaryEntry
    Private _OwnerCtl As String = Nothing
    ''' <summary>
    ''' Starts at 0. UpdProc sets OK or CANSEL, and FormClosing uses the value to choose between the
    ''' backForm call with the record and the one without it.
    ''' </summary>
    Private fret As frmBase.Enum_FormReturn = 0
    Private OwnerForm As frmBase
    Private cliGridSort As clsGridSort
    Private cliGridStyle As clsGridStyle
    ''' <summary>
    ''' Full MTM_CAUSE_GRP contents, loaded once in Load and filtered in memory when a large group
    ''' is selected; disposed in FormClosing.
    ''' </summary>
    Private DataMTM_CAUSE_GRP As DataTable
    ''' <summary>
    ''' Full MTM_CAUSE_4GRP contents, loaded once in Load and filtered in memory when a cause-group
    ''' row is selected.
    ''' </summary>
    Private DataMTM_CAUSE_4GRP As DataTable
    ''' <summary>
    ''' Return list, recreated on each confirm in UpdProc and filled by getReturnCAUSE_GRP.
    ''' </summary>
    Private ar As ArrayList
    ''' <summary>
    ''' Mode set by the constructor and read in Shown and FormClosing to decide whether last values
    ''' are restored and saved.
    ''' </summary>
    Private SearchMode As String
    Private cliCom As clsCom
    ''' <summary>
    ''' Becomes True only at the end of a successful Shown; FormClosing uses it to choose between
    ''' returning a result and signalling cancellation to the owner.
    ''' </summary>
    Private Shown_Flg As Boolean = False
    ''' <summary>
    ''' Becomes True after the first cell click in dgv012; until then SetFocus keeps that grid's
    ''' selection cleared.
    ''' </summary>
    Private pGrpSelected As Boolean = False

#End Region

#Region "サブルーチン"
    '************************************************************************************************
    '* 機能      : サブルーチン 
    '* 機能詳細  :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Public Sub New(ByVal ownerctl As String)

        'この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _CAUSE_GRP_CD = Nothing
        ' No code is given, so the dialog opens in NORMAL mode with the last saved settings.
        _OwnerCtl = ownerctl
        SearchMode = Enum_Mode.NORMAL
    End Sub

    ''' <summary>
    ''' Opens with a code to search for. For example, passing "" or Nothing gives NORMAL, while any
    ''' non-empty text gives INPUT_SEARCH.
    ''' </summary>
    Public Sub New(ByVal ownerctl As String, ByVal CAUSE_GRP_CD As String)

        'この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _CAUSE_GRP_CD = CAUSE_GRP_CD

        '画面間引き渡し項目設定
        _OwnerCtl = ownerctl
        If String.IsNullOrEmpty(_CAUSE_GRP_CD) Then
            SearchMode = Enum_Mode.NORMAL
        Else
            SearchMode = Enum_Mode.INPUT_SEARCH
        End If
    End Sub

    '************************************************************************************************
    '* 機能      : 外因分類検索画面＿初期表示 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub BRIVIVEL130F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Load order matters: OwnerForm must be set before the data loads, because the Catch
        ' below calls OwnerForm.setCancelFlg.
        Call log(clsSysMst.logLevel.NRM, "BRIVIVEL130F010_Load", "外因分類検索画面＿初期表示 Start")

        Try
            'データクラス生成
            cliCom = New clsCom()

            ' 独自ソートクラスインスタンス作成
            cliGridSort = New clsGridSort()

            ' Gridスタイルクラスインスタンス作成
            cliGridStyle = New clsGridStyle()

            '外因検索一覧作成
            OwnerForm = CType(Me.Owner, frmBase)
            ' Both master tables are read once here. Later browsing filters these copies, so
            ' database changes made while the dialog is open are not seen until it is reopened.
            DataMTM_CAUSE_GRP = getCAUSE_GRP_ALL()

            DataMTM_CAUSE_4GRP = getCAUSE_4GRP()

            'DataGrid見出しの高さを設定
            cliGridStyle.setGridHeight(dgv012BRIVIVEL130F010)
            cliGridStyle.setGridHeight(dgv013BRIVIVEL130F010)
            cliGridStyle.setGridHeight(dgv016BRIVIVEL130F010)

            ' Only designer-defined columns are shown. getReturnCAUSE_GRP finds the code column
            ' through its DataPropertyName, so those bindings must stay in place.
            dgv013BRIVIVEL130F010.AutoGenerateColumns = False

            'ソート条件設定
            setGridSortCriteria()

            'ラジオボタン初期化
            rdo004BRIVIVEL130F010.Checked = True
            ' Prefix match is the default; setSqlPara turns it into a trailing wildcard.
            lik009BRIVIVEL130F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
        Catch ex As Exception
            ' A load failure is reported, the owner is flagged as cancelled, and the dialog is
            ' closed at once.
            ErrorProc(ex, True)
            '強制終了
            OwnerForm.setCancelFlg(True)
            EndProc()
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 外因分類検索画面＿初期値表示 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub BRIVIVEL130F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs after Load has built the tables, and finishes the initial state that depends on the
        ' mode.
        Call log(clsSysMst.logLevel.NRM, "BRIVIVEL130F010_Shown", "外因分類検索画面＿初期値表示 Start")

        Try
            ' In NORMAL mode, restores the radio, tab and match settings saved at the last close
            ' for the same owner control.
            If SearchMode = Enum_Mode.NORMAL Then
                Call LoadLastValue(LastValueCtl, _OwnerCtl)
            End If

            ' In INPUT_SEARCH mode, overrides whatever the designer or restored values set: first
            ' tab, code search, prefix match, and the passed code in the box. The search itself is
            ' not run here.
            If SearchMode = Enum_Mode.INPUT_SEARCH Then
                tab001BRIVIVEL130F010.SelectedIndex = 0
                rdo004BRIVIVEL130F010.Checked = True
                txt007BRIVIVEL130F010.Text = _CAUSE_GRP_CD
                lik009BRIVIVEL130F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
            End If

            '検索件数初期化
            lbl014BRIVIVEL130F010.Text = Nothing

            ' Filling dgv012 raises its SelectionChanged, which fills dgv013 from the in-memory
            ' cause-group table.
            dgv012BRIVIVEL130F010.DataSource = getCAUSE_LGRP_DIV()

            SetFocus()

            ' Clearing the selection leaves no large group chosen. The next SelectionChanged then
            ' shows an empty clone in dgv013, and its count label shows 0.
            dgv012BRIVIVEL130F010.ClearSelection()

            ' Set last, so a failure earlier in Shown makes FormClosing take the cancel branch
            ' instead of returning a result.
            Shown_Flg = True
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 自画面に関連する終了処理 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub BRIVIVEL130F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing either returns the chosen record to the owner or signals cancellation, then
        ' releases the tables. Any error cancels the close and is reported in Finally.
        Call log(clsSysMst.logLevel.NRM, "BRIVIVEL130F010_FormClosing", "外因分類検索画面＿終了処理 Start")

        Dim returnExcept As Exception = Nothing
        Try
            ' The result and the last values are handled only if Shown completed; otherwise the
            ' else branch just cancels back to the owner.
            If Shown_Flg Then
                Try
                    ' Last values are saved only in NORMAL mode, so an input search never
                    ' overwrites the settings a normal search restores.
                    If SearchMode = Enum_Mode.NORMAL Then
                        Call SaveLastValue(LastValueCtl, _OwnerCtl)
                    End If
                Catch oExcept As Exception
                    returnExcept = oExcept
                End Try

                ' If saving fails, the close is cancelled and the form stays open. Exit Sub still
                ' runs Finally, which reports the stored exception.
                If returnExcept IsNot Nothing Then
                    e.Cancel = True
                    Exit Sub
                End If

                Try
                    ' CANSEL returns control without a record. Any other fret value passes the
                    ' DictionaryEntry built in UpdProc.
                    If fret = Enum_FormReturn.CANSEL Then
                        OwnerForm.backForm(False)
                    Else
                        OwnerForm.backForm(False, fret, _CAUSE_GRP_CDOneRec)
                    End If

                    'ログ出力レベルをもとに戻す
                    Call setCloseFlg()
                Catch ex As Exception
                    ' A backForm failure keeps the form open. The rethrow is caught by the outer
                    ' Catch and reported in Finally rather than escaping the handler.
                    e.Cancel = True
                    Throw
                End Try
            Else
                'ログ出力レベルをもとに戻す
                Call setCloseFlg()
                ' Shown never completed, so the owner is told the dialog was cancelled and gets no
                ' record.
                OwnerForm.setCancelFlg(True)
                OwnerForm.backForm(False)
            End If

            ' Runs only when the close was not cancelled above.
            If DataMTM_CAUSE_GRP IsNot Nothing Then
                DataMTM_CAUSE_GRP.Dispose()
            End If

            If DataMTM_CAUSE_4GRP IsNot Nothing Then
                DataMTM_CAUSE_4GRP.Dispose()
            End If

            '取得データソースをクリアする
            dgv012BRIVIVEL130F010.DataSource = Nothing
            ' Data sources are detached after disposal so the grids no longer refer to the
            ' released tables.
            dgv013BRIVIVEL130F010.DataSource = Nothing
            dgv016BRIVIVEL130F010.DataSource = Nothing

        Catch oExcept As Exception
            returnExcept = oExcept
        Finally
            If returnExcept IsNot Nothing Then
                ErrorProc(returnExcept, True)
            End If
            returnExcept = Nothing
            ' References are dropped only when the close proceeds. A cancelled close keeps them,
            ' because the form remains in use.
            If e.Cancel = False Then
                DataMTM_CAUSE_GRP = Nothing
                DataMTM_CAUSE_4GRP = Nothing
                cliGridSort = Nothing
                cliGridStyle = Nothing
                cliCom = Nothing
            End If
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 確定ボタンクリック*
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        Call log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")

        Try
            ' Confirms the current dgv013 row and closes the form if one is selected.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 閉じるボタンクリック 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        Call log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")

        Try
            'フォームを閉じる。
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 検索ボタンクリック 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub btn010BRIVIVEL130F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn010BRIVIVEL130F010.Click
        Call log(clsSysMst.logLevel.NRM, "btn010BRIVIVEL130F010_Click", "検索ボタンクリック Start")

        Try
            ' Runs the first-tab search, then moves focus to the result grid so Enter or a
            ' double-click can confirm.
            SearchProc()

            dgv013BRIVIVEL130F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 分類検索一覧グリッド内容変更 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub dgv012BRIVIVEL130F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv012BRIVIVEL130F010.SelectionChanged
        ' Filters the in-memory cause-group table to the current large group and shows the result
        ' and its row count in dgv013.
        Call log(clsSysMst.logLevel.NRM, "dgv012BRIVIVEL130F010_SelectionChanged", "分類検索一覧グリッド内容変更 Start")

        Try
            lbl014BRIVIVEL130F010.Text = Nothing

            ' No current row, for example while the DataSource is being replaced, so there is
            ' nothing to filter on.
            If dgv012BRIVIVEL130F010.CurrentRow Is Nothing OrElse dgv012BRIVIVEL130F010.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            ' The large-group code from the current row's C_CAUSE_L_GRP_CD cell is placed inside
            ' quotes in a DataTable.Select filter expression.
            Dim dataRows() As DataRow = DataMTM_CAUSE_GRP.Select("CAUSE_L_GRP_CD = '" & cliCom.getDtItmValue(dgv012BRIVIVEL130F010.Rows(dgv012BRIVIVEL130F010.CurrentRow.Index).Cells(C_CAUSE_L_GRP_CD).Value.ToString) & "'")

            ' With nothing selected, an empty Clone keeps the same columns, so the grid layout and
            ' a 0 count still work.
            If dgv012BRIVIVEL130F010.SelectedRows Is Nothing OrElse dgv012BRIVIVEL130F010.SelectedRows.Count = 0 Then
                dgv013BRIVIVEL130F010.DataSource = DataMTM_CAUSE_GRP.Clone
            Else
                ' getTableFromRows builds the table that dgv013 shows from the rows matching the
                ' large group.
                dgv013BRIVIVEL130F010.DataSource = cliCom.getTableFromRows(DataMTM_CAUSE_GRP, dataRows)

                If CType(dgv013BRIVIVEL130F010.DataSource, DataTable).Rows.Count = 0 Then
                    Call showMsg("E0010")
                End If
            End If

            dgv013BRIVIVEL130F010.ClearSelection()

            ' Count with thousands separators; for example, 1234 rows shows as "1,234", and an
            ' empty table shows "0".
            lbl014BRIVIVEL130F010.Text = CType(dgv013BRIVIVEL130F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 外因分類一覧グリッドダブルクリック 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub dgv013BRIVIVEL130F010_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv013BRIVIVEL130F010.CellDoubleClick
        Call log(clsSysMst.logLevel.NRM, "dgv013BRIVIVEL130F010_CellDoubleClick", "外因分類一覧グリッドダブルクリック Start")

        Try
            ' A RowIndex of -1 means the column header was double-clicked, which must not confirm.
            If e.RowIndex < 0 Then
                Exit Sub
            End If

            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 外因分類一覧グリッド内容クリック 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub dgv012BRIVIVEL130F010_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv012BRIVIVEL130F010.CellClick
        Call log(clsSysMst.logLevel.NRM, "dgv012BRIVIVEL130F010_CellClick", "外因分類一覧グリッド内容クリック Start")

        Try
            ' Records that the user has chosen a large group, so SetFocus stops clearing dgv012's
            ' selection.
            pGrpSelected = True
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 外因分類一覧グリッド内容変更 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub dgv013BRIVIVEL130F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv013BRIVIVEL130F010.SelectionChanged
        ' Shows in dgv016 the 4-digit codes whose pattern matches the current cause-group row.
        Call log(clsSysMst.logLevel.NRM, "dgv013BRIVIVEL130F010_SelectionChanged", "外因分類一覧グリッド内容変更 Start")

        Try
            If dgv013BRIVIVEL130F010.CurrentRow Is Nothing OrElse dgv013BRIVIVEL130F010.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            ' The filter value is taken from the C_CAUSE_4GRP_PTN cell of dgv013's current row.
            Dim dataRows() As DataRow = DataMTM_CAUSE_4GRP.Select("CAUSE_4GRP_PTN = '" & cliCom.getDtItmValue(dgv013BRIVIVEL130F010.Rows(dgv013BRIVIVEL130F010.CurrentRow.Index).Cells(C_CAUSE_4GRP_PTN).Value.ToString) & "'")

            If dgv013BRIVIVEL130F010.SelectedRows Is Nothing OrElse dgv013BRIVIVEL130F010.SelectedRows.Count = 0 Then
                dgv016BRIVIVEL130F010.DataSource = DataMTM_CAUSE_4GRP.Clone
            Else
                dgv016BRIVIVEL130F010.DataSource = cliCom.getTableFromRows(DataMTM_CAUSE_4GRP, dataRows)
            End If

            ' Leaves no 4-digit row selected. getReturnCAUSE_GRP returns a 4-digit code only when
            ' dgv016's current row is selected, so the user must choose one explicitly.
            dgv016BRIVIVEL130F010.ClearSelection()

            If dgv016BRIVIVEL130F010.RowCount <> 0 Then
                dgv016BRIVIVEL130F010.CurrentRow.Selected = False
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 外因細分類一覧グリッドダブルクリック 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub dgv016BRIVIVEL130F010_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv016BRIVIVEL130F010.CellDoubleClick
        Call log(clsSysMst.logLevel.NRM, "dgv016BRIVIVEL130F010_CellDoubleClick", "外因細分類一覧グリッドダブルクリック Start")

        Try
            ' A header double-click (RowIndex -1) is ignored.
            If e.RowIndex < 0 Then
                Exit Sub
            End If

            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 検索種類変更 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub rdo004BRIVIVEL130F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo004BRIVIVEL130F010.CheckedChanged, rdo005BRIVIVEL130F010.CheckedChanged
        Call log(clsSysMst.logLevel.NRM, "rdo004BRIVIVEL130F010_CheckedChanged", "検索種類変更 Start")

        Try
            ' The handler is shared by both radio buttons and fires for the one being unchecked
            ' too; only the newly checked one acts. Code search turns the IME off and name search
            ' turns it on.
            If CType(sender, BT_RadioButton).Checked Then
                txt007BRIVIVEL130F010.Focus()
                Select Case True
                    Case rdo004BRIVIVEL130F010.Checked
                        txt007BRIVIVEL130F010.ImeMode = Windows.Forms.ImeMode.Off
                    Case rdo005BRIVIVEL130F010.Checked
                        txt007BRIVIVEL130F010.ImeMode = Windows.Forms.ImeMode.[On]
                End Select
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 検索タブ変更 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub tab001BRIVIVEL130F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab001BRIVIVEL130F010.Click
        Call log(clsSysMst.logLevel.NRM, "tab001BRIVIVEL130F010_Click", "検索タブ変更 Start")
        Try
            ' Switching tabs moves focus to that tab's entry control.
            SetFocus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '************************************************************************************************
    '* 機能      : 外因分類一覧データ取得 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Function getCAUSE_GRP() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getCAUSE_GRP", "外因分類一覧データ取得 Start")

        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Select Case True
                '外因分類コード、外因分類前方一致
                Case rdo004BRIVIVEL130F010.Checked
                    Call db.setSQLDa("SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
                                     " FROM MTM_CAUSE_GRP " & _
                                     " WHERE ( CAUSE_GRP_CD LIKE @SEARCH_CD )" & _
                                     " ORDER BY CAUSE_GRP_CD", False _
                                     )
                    '外因分類名称、傷病名称検索
                Case rdo005BRIVIVEL130F010.Checked
                    Call db.setSQLDa("SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
                                                 " FROM MTM_CAUSE_GRP " & _
                                                 " WHERE ( CAUSE_GRP_NM LIKE @SEARCH_CD )" & _
                                                 " ORDER BY CAUSE_GRP_NM", False _
                                             )
            End Select

            ' The parameter is bound after the SQL text is set, because setSqlPara adds it to the
            ' same db object.
            setSqlPara(db)

            Call db.execQueryDa(dt)

        End Using

        Return dt
    End Function

    ''' <summary>
    ''' Unfiltered cause-group list, used at Load and when the search box is empty.
    ''' </summary>
    Private Function getCAUSE_GRP_ALL() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getCAUSE_GRP_ALL", "外因分類一覧データ取得 Start")

        Dim table As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Call db.setSQLDa("SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
                                " FROM MTM_CAUSE_GRP " & _
                                " ORDER BY CAUSE_GRP_CD", False _
                               )

            Call db.execQueryDa(table)
        End Using

        Return table
    End Function

    '************************************************************************************************
    '* 機能      : 分類形態一覧データ取得 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Function getCAUSE_LGRP_DIV() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getCAUSE_LGRP_DIV", "分類形態一覧データ取得 Start")

        Dim table As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Call db.setSQLDa(" SELECT CAUSE_L_GRP_CD, CAUSE_L_GRP_NM " & _
                                "FROM MTM_CAUSE_LGRP " & _
                                "ORDER BY CAUSE_L_GRP_CD ", False _
                                )

            Call db.execQueryDa(table)
        End Using

        Return table
    End Function

    '************************************************************************************************
    '* 機能      : 分化度一覧データ取得 
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Function getCAUSE_4GRP() As DataTable
        Call log(clsSysMst.logLevel.DBG, "getCAUSE_4GRP", "分化度一覧データ取得 Start")

        Dim table As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Call db.setSQLDa(" SELECT CAUSE_4DIGS_CD, CAUSE_4GRP_NM, CAUSE_4GRP_PTN " & _
                                "FROM MTM_CAUSE_4GRP " & _
                                "ORDER BY CAUSE_4DIGS_CD ", False _
                                )

            Call db.execQueryDa(table)
        End Using

        Return table
    End Function

    '************************************************************************************************
    '* 機能      : SQLパラメータをセットする 
    '* 機能詳細  :
    '* 引数      :データベースクラス
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Private Sub setSqlPara(ByVal db As clsDB)
        Call log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")

        Dim postWildcard As String = Nothing
        Dim preWildcard As String = Nothing

        Try
            'パラメータの値がNULLの場合、NULLが設定されます。
            'NULLを設定すると検索条件がヒットしないため、該当する場合のパラメータには
            'NULL、又は、空文字を設定してください。

            db.setParamDa("@SEARCH_CD", clsDB.Enum_dbType.dbNVarChar)

            Select Case True
                '前方一致
                Case lik009BRIVIVEL130F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
                    postWildcard = WILDCARDCHAR
                    '後方一致
                Case lik009BRIVIVEL130F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch
                    preWildcard = WILDCARDCHAR
                    '部分一致
                Case lik009BRIVIVEL130F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch
                    preWildcard = WILDCARDCHAR
                    postWildcard = WILDCARDCHAR
                    '完全一致
                Case lik009BRIVIVEL130F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch
                    'nop
            End Select

            ' The third argument is whether the box is empty. getCAUSE_GRP is reached only from
            ' SearchProc when the text is non-empty, so that flag is False on the paths shown.
            Call db.setValDa("@SEARCH_CD", preWildcard + txt007BRIVIVEL130F010.Text + postWildcard, String.IsNullOrEmpty(txt007BRIVIVEL130F010.Text))

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Validation must pass before searching. An empty box loads the whole table instead of
    ''' building a LIKE query. The wait cursor is reset in Finally, and exceptions go back to the
    ''' caller, which reports them.
    ''' </summary>
    Private Sub SearchProc()
        Call log(clsSysMst.logLevel.DBG, "SearchProc", "外因分類検索処理 Start")

        Try
            If ValidateChildren() Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                lbl014BRIVIVEL130F010.Text = Nothing

                If String.IsNullOrEmpty(txt007BRIVIVEL130F010.Text) Then
                    dgv013BRIVIVEL130F010.DataSource = getCAUSE_GRP_ALL()
                Else
                    dgv013BRIVIVEL130F010.DataSource = getCAUSE_GRP()
                End If

                '0件メッセージ出力
                lbl014BRIVIVEL130F010.Text = CType(dgv013BRIVIVEL130F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                ' An empty result shows message E0010; the label still shows "0".
                If CType(dgv013BRIVIVEL130F010.DataSource, DataTable).Rows.Count = 0 Then
                    Call showMsg("E0010")
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A current cell in dgv013 is required. Without one, fret becomes CANSEL, message E0005 is
    ''' shown, and the form stays open; a later close then returns no record.
    ''' </summary>
    Private Sub UpdProc()
        Call log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Dim returnOneRecMTM_CAUSE_GRP As datMTM_CAUSE_GRP_OneRec = Nothing

        Try
            If ValidateChildren() Then
                If dgv013BRIVIVEL130F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL130F010.CurrentCell.ColumnIndex < 0 Then
                    fret = Enum_FormReturn.CANSEL
                    Call showMsg("E0005")
                    Exit Sub
                End If

                fret = Enum_FormReturn.OK

                ' A fresh list on each confirm means a repeated confirm never carries over an
                ' earlier record.
                ar = New ArrayList()

                getReturnCAUSE_GRP()

                '値の設定
                _CAUSE_GRP_CDOneRec.Key = _OwnerCtl
                _CAUSE_GRP_CDOneRec.Value = ar

                'フォームを閉じる。
                Me.Close()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Puts focus on the first tab's text box or on the second tab's large-group grid. The grid's
    ''' selection stays cleared until the user has clicked a group.
    ''' </summary>
    Private Sub SetFocus()
        Call log(clsSysMst.logLevel.DBG, "SetFocus", "フォーカス処理 Start")

        Try
            Select Case True
                Case tab001BRIVIVEL130F010.SelectedIndex = 0
                    txt007BRIVIVEL130F010.Focus()
                Case tab001BRIVIVEL130F010.SelectedIndex = 1
                    dgv012BRIVIVEL130F010.Focus()
                    If pGrpSelected = False Then
                        dgv012BRIVIVEL130F010.ClearSelection()
                    End If
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Finds the dgv013 column bound to CAUSE_GRP_CD and reads the code from the current row. It
    ''' then re-reads the full record through getMTM_CAUSE_GRPOneRec and copies its five fields into
    ''' the add record. The 4-digit code is filled in only if dgv016's current row is selected, and
    ''' the record is added to ar.
    ''' </summary>
    Private Sub getReturnCAUSE_GRP()
        Call log(clsSysMst.logLevel.DBG, "getReturnCAUSE_GRP", "戻り値用外因分類情報取得 Start")
        Dim cliMTM_CAUSE_GRP As clsMTM_CAUSE_GRP = Nothing
        Dim oneRecMTM_CAUSE_GRP As datMTM_CAUSE_GRP_OneRec = Nothing

        Try
            'データクラス生成
            Dim oneRecMTM_CAUSE_GRPAdd As New datMTM_CAUSE_GRP_OneRecAdd

            ' UpdProc checks the same condition first, so on the paths shown this exit is not
            ' reached. If it were, ar would stay empty.
            If dgv013BRIVIVEL130F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL130F010.CurrentCell.ColumnIndex < 0 Then
                Exit Sub
            End If

            For Each column As DataGridViewColumn In dgv013BRIVIVEL130F010.Columns
                ' The match is on DataPropertyName rather than on column position. If no column is
                ' bound to CAUSE_GRP_CD, the code fields stay unset but the record is still added.
                If column.DataPropertyName = "CAUSE_GRP_CD" Then

                    _CAUSE_GRP_CD = CStr(dgv013BRIVIVEL130F010.Rows(dgv013BRIVIVEL130F010.CurrentRow.Index).Cells(column.Index).Value)
                    cliMTM_CAUSE_GRP = New clsMTM_CAUSE_GRP
                    oneRecMTM_CAUSE_GRP = cliMTM_CAUSE_GRP.getMTM_CAUSE_GRPOneRec(_CAUSE_GRP_CD)

                    oneRecMTM_CAUSE_GRPAdd.CAUSE_GRP_CD = oneRecMTM_CAUSE_GRP.CAUSE_GRP_CD
                    oneRecMTM_CAUSE_GRPAdd.CAUSE_GRP_NM = oneRecMTM_CAUSE_GRP.CAUSE_GRP_NM
                    oneRecMTM_CAUSE_GRPAdd.CAUSE_L_GRP_CD = oneRecMTM_CAUSE_GRP.CAUSE_L_GRP_CD
                    oneRecMTM_CAUSE_GRPAdd.CAUSE_4GRP_PTN = oneRecMTM_CAUSE_GRP.CAUSE_4GRP_PTN
                    oneRecMTM_CAUSE_GRPAdd.DEATH_GRP_CD = oneRecMTM_CAUSE_GRP.DEATH_GRP_CD

                    Exit For
                End If
            Next

            ' No current row, or a current row that is not selected, gives a Nothing 4-digit code.
            ' The cleared selection in dgv013's SelectionChanged makes Nothing the default.
            If dgv016BRIVIVEL130F010.CurrentRow Is Nothing OrElse dgv016BRIVIVEL130F010.CurrentRow.Index < 0 Then
                oneRecMTM_CAUSE_GRPAdd.EXOGENOUS_4DIGS_CD = Nothing
            ElseIf Not dgv016BRIVIVEL130F010.CurrentRow.Selected Then
                oneRecMTM_CAUSE_GRPAdd.EXOGENOUS_4DIGS_CD = Nothing
            Else
                ' Reads the first cell, so the 4-digit code column must stay first in dgv016's
                ' designer column order.
                oneRecMTM_CAUSE_GRPAdd.EXOGENOUS_4DIGS_CD = dgv016BRIVIVEL130F010.Rows(dgv016BRIVIVEL130F010.CurrentRow.Index).Cells(0).Value.ToString

            End If
            ar.Add(oneRecMTM_CAUSE_GRPAdd)

        Catch ex As Exception
            Throw
        Finally
            cliMTM_CAUSE_GRP = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Registers with cliGridSort, for the CAUSE_GRP_NM column, a list holding one entry:
    ''' CAUSE_GRP_CD paired with SortNone. The ar here is a local list, not the return-list field.
    ''' </summary>
    Private Sub setGridSortCriteria()
        Call log(clsSysMst.logLevel.DBG, "setGridSortCriteria", "独自ソート条件作成 Start")

        Try
            Dim ar As New ArrayList()
            ar.Add(New Collections.DictionaryEntry("CAUSE_GRP_CD", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("CAUSE_GRP_NM", ar)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Functionプロシージャ"
    '************************************************************************************************
    '* 機能      : Ｆ７キー押下
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Public Overrides Function F7KeyProc() As Boolean
        ' The base handling runs first, then the same confirm path as the button. True is returned
        ' unless an exception is thrown.
        Call log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            '基底処理をコール
            Call MyBase.F7KeyProc()
            Call UpdProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    '************************************************************************************************
    '* 機能      : Ｆ１０キー押下
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Public Overrides Function F10KeyProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下 Start")

        Try
            '基底処理をコール
            Call MyBase.F10KeyProc()

            ' Toggles between the two tabs: 0 becomes 1 and 1 becomes 0.
            Select Case True
                Case tab001BRIVIVEL130F010.SelectedIndex = 0
                    tab001BRIVIVEL130F010.SelectedIndex = 1
                Case tab001BRIVIVEL130F010.SelectedIndex = 1
                    tab001BRIVIVEL130F010.SelectedIndex = 0
            End Select

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    '************************************************************************************************
    '* 機能      : Ｆ１２キー押下
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Public Overrides Function F12KeyProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            '基底処理をコール
            Call MyBase.F12KeyProc()
            ' Automatic validation is turned off so that an invalid entry in the current control
            ' cannot block the close.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            Call EndProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    '************************************************************************************************
    '* 機能      : Ｆ１１キー押下
    '* 機能詳細  :
    '* 引数      :
    '* 戻り値    :
    '* 備考      :
    '* 作成日時  :
    '************************************************************************************************
    Public Overrides Function F11KeyProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            '基底処理をコール
            Call MyBase.F11KeyProc()

            ' Searching applies only to the first tab; on the browse tab, F11 does nothing beyond
            ' the base handling.
            Select Case True
                Case tab001BRIVIVEL130F010.SelectedIndex = 0
                    Call SearchProc()

                    dgv013BRIVIVEL130F010.Focus()
            End Select
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキーを押した際の処理です。
    ''' </summary>
    ''' <returns>判定結果【True:移動/False:処理終了】。</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try
            ' Enter is routed by the active control. In dgv012 it moves to dgv013 and selects its
            ' current row, then falls out of the Select and returns the default False. In dgv013
            ' or dgv016 it confirms when a current cell exists, and otherwise defers to the base
            ' handling.
            Select Case True
                Case Me.ActiveControl.Name = dgv012BRIVIVEL130F010.Name
                    If dgv013BRIVIVEL130F010.CurrentRow IsNot Nothing Then
                        dgv013BRIVIVEL130F010.Focus()
                        dgv013BRIVIVEL130F010.CurrentRow.Selected = True
                    End If
                Case Me.ActiveControl.Name = dgv013BRIVIVEL130F010.Name
                    If dgv013BRIVIVEL130F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL130F010.CurrentCell.ColumnIndex < 0 Then
                        Return MyBase.EnterProc()
                    Else
                        ' UpdProc closes the form on success, so True is returned without any
                        ' further movement.
                        Call UpdProc()
                        'end処理が走るため、処理を終える
                        Return True
                    End If
                Case Me.ActiveControl.Name = dgv016BRIVIVEL130F010.Name
                    If dgv016BRIVIVEL130F010.CurrentCell Is Nothing OrElse dgv016BRIVIVEL130F010.CurrentCell.ColumnIndex < 0 Then
                        Return MyBase.EnterProc()
                    Else
                        ' Enter in the 4-digit grid confirms as well, returning the cause group
                        ' together with the selected 4-digit code.
                        Call UpdProc()
                        'end処理が走るため、処理を終える
                        Return True
                    End If
                Case Else
                    Return MyBase.EnterProc()
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region
End Class
