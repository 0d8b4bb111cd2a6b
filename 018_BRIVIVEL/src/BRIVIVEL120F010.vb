' A search dialog that lets the user pick one row of MTM_DISEASE_FORM, optionally with a row from
' MTM_DISEASE_FORM_6DIG_CD, and hands it back to the owner form. Load reads the whole form table
' once into DataMTM_DISEASE_FORM. Rows are then found either by a text search (SearchProc queries
' the database with a LIKE parameter built by setSqlPara) or by picking a group in dgv013, which
' filters that cached table in memory with no new query. Every confirm path (button, grid double
' click, Enter, F7) goes through UpdProc, which fills fret and _FORM_CDOneRec before Close.
' FormClosing then passes them to OwnerForm.backForm, and Shown_Flg decides whether a close saves
' last values and returns a result.
Imports TELREMEX

Public Class BRIVIVEL120F010 : Inherits BRIVIVEL000F010
    ''' <summary>
    ''' Wildcard that setSqlPara puts before and/or after the search text, depending on the match
    ''' mode chosen in lik010.
    ''' </summary>
    Const WILDCARDCHAR As String = "%"
    'DBの値と合わせるためのハードコーディングの項目
    Const C_FORM_GRP_CD As String = "c01013BRIVIVEL120F010"

#Region "Enum定義"
    ''' <summary>
    ''' SearchMode is declared String, so these values are stored in it and compared back through
    ''' implicit conversion; keep them as plain numbers.
    ''' </summary>
    Private Enum Enum_Mode As Integer
        NORMAL = 1
        INPUT_SEARCH = 2
    End Enum
#End Region

#Region "変数エリア"
    ''' <summary>
    ''' Names of the controls whose values LoadLastValue restores in Shown and SaveLastValue stores
    ''' in FormClosing, keyed by _OwnerCtl; both happen only in NORMAL mode.
    ''' </summary>
    Private LastValueCtl() As String = New String() {"rdo004BRIVIVEL120F010", _
                                                     "rdo005BRIVIVEL120F010", _
                                                     "rdo006BRIVIVEL120F010", _
                                                     "tab001BRIVIVEL120F010", _
                                                     "lik010BRIVIVEL120F010"}
    ''' <summary>
    ''' _FORM_CD is the code supplied by the caller and seeds the search box in INPUT_SEARCH mode;
    ''' _MNG_DIV and _MNG_NO hold the keys of the chosen dgv014 row while getReturnDISEASE_FORM
    ''' looks the full record up.
    ''' </summary>
    Private _FORM_CD, _
            _MNG_DIV, _
            _MNG_NO As String
    ''' <summary>
    ''' _FORM_CDOneRec is the result given to backForm on a confirmed close: Key is the owner
    ''' control name and Value is an ArrayList holding one record.
    ''' </summary>
    Private _FORM_CDOneRec, _
            _FORM_GRP_CD As DictionaryEntry
    Private _OwnerCtl As String = Nothing   'オーナーコントロール
    ''' <summary>
    ''' Starts as CANSEL, so closing without confirming reports cancel; only UpdProc sets OK, and it
    ''' falls back to CANSEL when confirming fails.
    ''' </summary>
    Private fret As TELREMEX.frmBase.Enum_FormReturn = TELREMEX.frmBase.Enum_FormReturn.CANSEL
    Private OwnerForm As TELREMEX.frmBase
    Private cliGridSort As clsGridSort
    Private cliGridStyle As clsGridStyle
    ''' <summary>
    ''' Full copy of MTM_DISEASE_FORM loaded once in Load; group filtering selects from it instead
    ''' of querying, and FormClosing disposes it.
    ''' </summary>
    Private DataMTM_DISEASE_FORM As DataTable
    ''' <summary>
    ''' Rebuilt for each confirm in UpdProc and filled with one record by getReturnDISEASE_FORM.
    ''' </summary>
    Private ar As ArrayList
    Private SearchMode As String
    Private cliCom As clsCom
    ''' <summary>
    ''' Set only at the end of a successful Shown; FormClosing uses it to tell a normal close from
    ''' one after a failed Load or Shown.
    ''' </summary>
    Private Shown_Flg As Boolean = False
    ''' <summary>
    ''' Becomes True on the first cell click in dgv013 and is never reset here; after that SetFocus
    ''' keeps the group selection when the group tab is reopened.
    ''' </summary>
    Private pGrpSelected As Boolean = False
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' ownerctl keys both the saved last values and the returned result; a Nothing or empty FORM_CD
    ''' gives NORMAL mode, any other value INPUT_SEARCH.
    ''' </summary>
    Public Sub New(ByVal ownerctl As String, ByVal FORM_CD As String)
        ' この呼び出しはﾃﾞｻﾞｲﾅｰで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _FORM_CD = FORM_CD
        _OwnerCtl = ownerctl
        If String.IsNullOrEmpty(_FORM_CD) Then
            SearchMode = Enum_Mode.NORMAL
        Else
            SearchMode = Enum_Mode.INPUT_SEARCH
        End If
    End Sub
#End Region

#Region "イベントプロシージャ"

    '------------------------------------------------------------
    '
    '   処   理   概   要:  初期表示処理
    '
    '   備           考:  1.初期表示、画面クリア
    '
    '------------------------------------------------------------
    Private Sub BRIVIVEL120F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Helpers and the cached table are built before anything is shown, because Shown and the
        ' dgv013 SelectionChanged handler use cliCom and DataMTM_DISEASE_FORM.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL120F010_Load", "組織形態検索画面＿初期表示 Start")
        Try
            cliCom = New clsCom
            cliGridSort = New clsGridSort
            cliGridStyle = New clsGridStyle
            ' The form must be opened with an owner of type TELREMEX.frmBase, since the load failure
            ' path and every close path call into it.
            OwnerForm = Me.Owner
            '組織形態の全データ一括取得（コンボボックスの件数分SELECT発行しない）
            DataMTM_DISEASE_FORM = getDISEASE_FORM_ALL()
            'グリッドの設定
            dgv017BRIVIVEL120F010.DataSource = getDISEASE_FORM_6DIG_CD()
            ' All three grids get the same row height setting from clsGridStyle.
            cliGridStyle.setGridHeight(dgv013BRIVIVEL120F010)
            cliGridStyle.setGridHeight(dgv014BRIVIVEL120F010)
            cliGridStyle.setGridHeight(dgv017BRIVIVEL120F010)
            ' dgv014 shows only its designer-defined columns; getReturnDISEASE_FORM finds the
            ' MNG_DIV and MNG_NO cells by DataPropertyName, so columns bound to those fields must
            ' exist on the grid.
            dgv014BRIVIVEL120F010.AutoGenerateColumns = False
            '「列クリックでソート」用のデータを作成
            setGridSortCriteria()
            '入力制御
            rdo004BRIVIVEL120F010.Checked = True    'コード
            ' Prefix match is the default; in NORMAL mode Shown may replace it, because lik010 is
            ' one of the LastValueCtl controls.
            lik010BRIVIVEL120F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
        Catch ex As Exception
            ' On a load failure the error is reported and the owner is marked canceled before
            ' EndProc; since Shown_Flg is still False, a close at this point takes the FormClosing
            ' branch that returns no result and saves no last values.
            ErrorProc(ex, True)
            OwnerForm.setCancelFlg(True)
            EndProc()
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '   処   理   概   要:  初期値表示処理
    '
    '   備           考:  1.初期値表示、件数表示
    '
    '------------------------------------------------------------
    Private Sub BRIVIVEL120F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.NRM, "BRIVIVEL120F010_Shown", "組織形態検索画面＿初期値表示 Start")
        Try
            '最終入力データ値抽出処理
            If SearchMode = Enum_Mode.NORMAL Then
                LoadLastValue(LastValueCtl, _OwnerCtl)
            End If
            If SearchMode = Enum_Mode.INPUT_SEARCH Then    '形態入力補助からの検索ボタンクリック
                tab001BRIVIVEL120F010.SelectedIndex = 0
                rdo004BRIVIVEL120F010.Checked = True     'コード
                txt008BRIVIVEL120F010.Text = _FORM_CD
                lik010BRIVIVEL120F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch     '前方一致
            End If

            '分類の取得
            dgv013BRIVIVEL120F010.DataSource = getDISEASE_FORM_DIV()
            ' The current 分化度 row is unhighlighted so getReturnDISEASE_FORM, which checks
            ' CurrentRow.Selected, treats 分化度 as not chosen until the user picks one.
            If Not dgv017BRIVIVEL120F010.CurrentRow Is Nothing Then
                If dgv017BRIVIVEL120F010.CurrentRow.Index < 0 Then
                Else
                    dgv017BRIVIVEL120F010.CurrentRow.Selected = False
                End If
            End If
            'フォーカス設定
            SetFocus()
            ' Runs after SetFocus so no group starts selected; when this changes the selection,
            ' the handler sees zero selected rows and binds dgv014 to an empty copy of the table.
            dgv013BRIVIVEL120F010.ClearSelection()
            ' Set last, so any exception above leaves the flag False and the close takes the
            ' no-result branch.
            Shown_Flg = True
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '   処   理   概   要:  終了処理
    '
    '   備           考:  1.項目を保存
    '                    2.選択データを戻り値に設定
    '
    '------------------------------------------------------------
    Private Sub BRIVIVEL120F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "BRIVIVEL120F010_FormClosing", "組織形態検索画面＿終了処理 Start")
        ' Collects an error from either inner step so that it is reported once in Finally.
        Dim ex As Exception = Nothing
        Try
            If Shown_Flg = True Then
                '最終入力データ格納処理
                Try
                    ' If saving last values fails, the close is canceled and the form stays open;
                    ' the Finally block still runs, reports the error and keeps the helpers
                    ' because e.Cancel is True.
                    If SearchMode = Enum_Mode.NORMAL Then
                        SaveLastValue(LastValueCtl, _OwnerCtl)
                    End If
                Catch exIn As Exception
                    ex = exIn
                End Try

                If Not ex Is Nothing Then
                    e.Cancel = True
                    Exit Sub
                End If

                Try
                    ' A canceled selection returns nothing to the owner; an OK selection also
                    ' passes fret and the one-record entry built by UpdProc.
                    If fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL Then
                        OwnerForm.backForm(False)
                    Else
                        OwnerForm.backForm(False, fret, _FORM_CDOneRec)
                    End If
                    setCloseFlg()
                Catch ex2 As Exception
                    ' The close is canceled and the error rethrown to the outer Catch, which
                    ' stores it so Finally reports it; the grids stay bound because the unbinding
                    ' below is skipped.
                    e.Cancel = True
                    Throw
                End Try
            Else
                ' Reached when Shown never finished, so nothing is saved and the owner is told the
                ' dialog was canceled.
                setCloseFlg()
                OwnerForm.setCancelFlg(True)
                OwnerForm.backForm(False)
            End If
            ' Reached only when the close was not canceled above; the grids are unbound before the
            ' cached table is disposed, so none still refers to it.
            dgv013BRIVIVEL120F010.DataSource = Nothing
            dgv014BRIVIVEL120F010.DataSource = Nothing
            dgv017BRIVIVEL120F010.DataSource = Nothing
            If Not DataMTM_DISEASE_FORM Is Nothing Then
                DataMTM_DISEASE_FORM.Dispose()
            End If
        Catch exIn2 As Exception
            ex = exIn2
        Finally
            If Not ex Is Nothing Then
                ErrorProc(ex, True)
            End If
            ex = Nothing
            ' References are released only if the close goes ahead; a canceled close leaves the
            ' form in use and still needing them.
            If Not e.Cancel Then
                DataMTM_DISEASE_FORM = Nothing
                cliGridSort = Nothing
                cliGridStyle = Nothing
                cliCom = Nothing
            End If
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '   処   理   概   要:  確定ボタンクリック処理
    '
    '   備           考:  1.確定処理を実行する
    '
    '------------------------------------------------------------
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004BRIVIVEL000F010.Click
        ' Same confirm path as double click, Enter and F7.
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")
        Try
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '   処   理   概   要:  閉じるボタンクリック処理
    '
    '   備           考:  1.終了処理を実行する
    '
    '------------------------------------------------------------
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '   処   理   概   要:  検索ボタンクリック処理
    '
    '   備           考:  1.検索処理を実行する
    '
    '------------------------------------------------------------
    Private Sub btn011BRIVIVEL120F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn011BRIVIVEL120F010.Click
        ' Focus moves to the result grid so that Enter can confirm the current row at once through
        ' EnterProc.
        log(clsSysMst.logLevel.NRM, "btn011BRIVIVEL120F010_Click", "検索ボタンクリック Start")
        Try
            SearchProc()
            dgv014BRIVIVEL120F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：分類検索一覧グリッド内容クリック処理
    '
    '備  考   ：一覧グリッド内容をクリックした時に発生する
    '
    '------------------------------------------------------------
    Private Sub dgv013BRIVIVEL120F010_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv013BRIVIVEL120F010.CellClick
        log(clsSysMst.logLevel.NRM, "dgv013BRIVIVEL120F010_CellClick", "分類検索一覧グリッド内容クリック Start")
        Try
            ' Records that the user chose a group; SetFocus reads this flag.
            pGrpSelected = True
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：分類検索一覧グリッドセルカーソル移動処理
    '
    '備  考   ：一覧グリッドのセルカーソル移動をした時に発生する
    '
    '------------------------------------------------------------
    Private Sub dgv013BRIVIVEL120F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv013BRIVIVEL120F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv013BRIVIVEL120F010_SelectionChanged", "分類検索一覧グリッド内容クリック Start")
        Try
            ' Cleared first so an early exit does not leave a stale count.
            lbl015BRIVIVEL120F010.Text = Nothing
            If dgv013BRIVIVEL120F010.CurrentRow Is Nothing Then : Exit Sub : End If
            If dgv013BRIVIVEL120F010.CurrentRow.Index < 0 Then : Exit Sub : End If

            ' Rows of the cached table whose FORM_GRP_CD equals the code in the current dgv013
            ' row; the cell value passes through cliCom.getDtItmValue before it goes into the
            ' filter.
            Dim tF() As DataRow
            'クリックされた形態分類のコードを取得
            tF = DataMTM_DISEASE_FORM.Select("FORM_GRP_CD = '" & cliCom.getDtItmValue(dgv013BRIVIVEL120F010.Rows(dgv013BRIVIVEL120F010.CurrentRow.Index).Cells(C_FORM_GRP_CD).Value.ToString) & "'")
            '選択なし?
            If dgv013BRIVIVEL120F010.SelectedRows Is Nothing OrElse dgv013BRIVIVEL120F010.SelectedRows.Count = 0 Then
                '組織形態検索結果一覧のグリッドを未選択状態にする
                dgv014BRIVIVEL120F010.DataSource = DataMTM_DISEASE_FORM.Clone
                ' CurrentRow can exist with nothing selected (after ClearSelection), so the
                ' selected-row count decides: with none, dgv014 gets the table's columns and no
                ' rows, and no message is shown.
                dgv014BRIVIVEL120F010.ClearSelection()
            Else
                ' Builds a table from the matched rows; a group with no forms shows E0010 but
                ' still switches focus to the result grid.
                dgv014BRIVIVEL120F010.DataSource = cliCom.getTableFromRows(DataMTM_DISEASE_FORM, tF)
                If CType(dgv014BRIVIVEL120F010.DataSource, DataTable).Rows.Count = 0 Then
                    showMsg("E0010", New String() {})
                End If
                dgv014BRIVIVEL120F010.Focus()
            End If

            ' Row count with thousands separators, e.g. 3 rows shows "3" and 1234 rows shows
            ' "1,234".
            lbl015BRIVIVEL120F010.Text = CType(dgv014BRIVIVEL120F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
            '分化度は未選択にしておく
            If dgv017BRIVIVEL120F010.CurrentRow Is Nothing Then : Exit Sub : End If
            If dgv017BRIVIVEL120F010.CurrentRow.Index < 0 Then : Exit Sub : End If
            ' A new group means a new form choice, so any chosen 分化度 row is dropped.
            dgv017BRIVIVEL120F010.CurrentRow.Selected = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：組織形態一覧グリッドセルダブルクリック処理
    '
    '備  考   ：一覧グリッドのセルをダブルクリックをした時に発生する
    '
    '------------------------------------------------------------
    Private Sub dgv014BRIVIVEL120F010_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv014BRIVIVEL120F010.CellDoubleClick
        log(clsSysMst.logLevel.NRM, "dgv014BRIVIVEL120F010_CellDoubleClick", "組織形態一覧グリッドダブルクリック Start")
        Try
            '無効なセルオブジェクトをクリックした
            If (e.RowIndex < 0) Then : Exit Sub : End If
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：組織形態一覧グリッドセルカーソル移動処理
    '
    '備  考   ：一覧グリッドのセルカーソル移動をした時に発生する
    '
    '------------------------------------------------------------
    Private Sub dgv014BRIVIVEL120F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv014BRIVIVEL120F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv014BRIVIVEL120F010_SelectionChanged", "組織形態一覧グリッド内容変更 Start")
        Try
            '分化度は未選択にしておく
            If dgv017BRIVIVEL120F010.CurrentRow Is Nothing Then : Exit Sub : End If
            If dgv017BRIVIVEL120F010.CurrentRow.Index < 0 Then : Exit Sub : End If
            dgv017BRIVIVEL120F010.CurrentRow.Selected = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：分化度一覧グリッドセルダブルクリック処理
    '
    '備  考   ：一覧グリッドのセルをダブルクリックをした時に発生する
    '
    '------------------------------------------------------------
    Private Sub dgv017BRIVIVEL120F010_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv017BRIVIVEL120F010.CellDoubleClick
        log(clsSysMst.logLevel.NRM, "dgv017BRIVIVEL120F010_CellDoubleClick", "分化度一覧グリッドダブルクリック Start")
        Try
            '無効なセルオブジェクトをクリックした
            If (e.RowIndex < 0) Then : Exit Sub : End If
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：検索種類ラジオボタン変更処理
    '
    '備  考   ：ラジオボタンの値が変わった時に発生する
    '
    '------------------------------------------------------------
    Private Sub rdoBRIVIVEL120F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdo004BRIVIVEL120F010.CheckedChanged, _
    rdo005BRIVIVEL120F010.CheckedChanged, _
    rdo006BRIVIVEL120F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, "rdoBRIVIVEL120F010_CheckedChanged", "検索種類変更 Start")
        Try
            ' CheckedChanged fires for both the radio being unchecked and the one being checked;
            ' acting only for the checked sender avoids doing the work twice.
            If CType(sender, TELREMEX.BT_RadioButton).Checked Then
                txt008BRIVIVEL120F010.Focus()
                With txt008BRIVIVEL120F010
                    Select Case True
                        Case rdo004BRIVIVEL120F010.Checked 'コード
                            ' IME is turned on only for the kanji name search; code and English
                            ' searches take direct input.
                            .ImeMode = Windows.Forms.ImeMode.Off
                        Case rdo005BRIVIVEL120F010.Checked '漢字
                            .ImeMode = Windows.Forms.ImeMode.On
                        Case rdo006BRIVIVEL120F010.Checked '英語
                            .ImeMode = Windows.Forms.ImeMode.Off
                    End Select
                End With
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：検索タブ変更処理
    '
    '------------------------------------------------------------
    Private Sub tab001BRIVIVEL120F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab001BRIVIVEL120F010.Click
        log(clsSysMst.logLevel.NRM, "tab001BRIVIVEL120F010_Click", "検索タブ変更 Start")
        Try
            ' Moves focus to the control belonging to the newly chosen tab.
            SetFocus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "プロシージャ"
    '------------------------------------------------------------
    '
    '処理概要 ：組織形態一覧データ取得処理
    '
    '戻  値   ：組織形態一覧のデータテーブル
    '
    '備  考   ：データベースより組織形態一覧データを取得する
    '
    '------------------------------------------------------------
    Private Function getDISEASE_FORM() As DataTable

        ' The checked radio decides both the column matched with LIKE and the sort column; the
        ' search text is sent as the @SEARCH_CD parameter rather than joined into the SQL.
        log(clsSysMst.logLevel.DBG, "getDISEASE_FORM", "組織形態一覧データ取得 Start")
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Select Case True
                    Case rdo004BRIVIVEL120F010.Checked 'コード
                        db.setSQLDa("SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
                                    " FROM MTM_DISEASE_FORM " & _
                                    " WHERE ( FORM_CD LIKE @SEARCH_CD ) ORDER BY FORM_CD", False)
                    Case rdo005BRIVIVEL120F010.Checked '漢字
                        db.setSQLDa("SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
                                    " FROM MTM_DISEASE_FORM " & _
                                    " WHERE ( FORM_NM LIKE @SEARCH_CD ) ORDER BY FORM_NM", False)
                    Case rdo006BRIVIVEL120F010.Checked '英語
                        db.setSQLDa("SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
                                    " FROM MTM_DISEASE_FORM " & _
                                    " WHERE ( FORM_ENGLISHNM LIKE @SEARCH_CD ) ORDER BY FORM_ENGLISHNM", False)
                End Select
                'パラメータ設定
                setSqlPara(db)
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            ' Rethrown so that the calling event handler reports it through ErrorProc.
            Throw
        End Try

        Return dt
    End Function

    '------------------------------------------------------------
    '
    '処理概要 ：組織形態一覧データ全データ取得処理
    '
    '戻  値   ：組織形態一覧の全データのデータテーブル
    '
    '備  考   ：データベースより組織形態一覧データをすべて取得する
    '
    '------------------------------------------------------------
    Private Function getDISEASE_FORM_ALL() As DataTable

        ' Unfiltered; used both for the in-memory cache at Load and for a search with an empty
        ' text box.
        log(clsSysMst.logLevel.DBG, "getDISEASE_FORM_ALL", "組織形態一覧データ取得 Start")
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
                            " FROM MTM_DISEASE_FORM " & _
                            " ORDER BY FORM_CD", False)
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

    '------------------------------------------------------------
    '
    '処理概要 ：分類形態一覧データ取得処理
    '
    '戻  値   ：分類形態一覧のデータテーブル
    '
    '備  考   ：データベースより分類形態一覧データを取得する
    '
    '------------------------------------------------------------
    Private Function getDISEASE_FORM_DIV() As DataTable

        ' Source of the group grid dgv013, sorted by group code.
        log(clsSysMst.logLevel.DBG, "getDISEASE_FORM_DIV", "分類形態一覧データ取得 Start")
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa(" SELECT FORM_GRP_CD, FORM_GRP_NM FROM MTM_DISEASE_FORM_DIV " & _
                            " ORDER BY FORM_GRP_CD ", False)
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    '------------------------------------------------------------
    '
    '処理概要 ：分化度一覧データ取得処理
    '
    '戻  値   ：分化度形態一覧のデータテーブル
    '
    '備  考   ：データベースより分化度一覧データを取得する
    '
    '------------------------------------------------------------
    Private Function getDISEASE_FORM_6DIG_CD() As DataTable

        ' Source of the 分化度 grid dgv017, sorted by FORM6_CD.
        log(clsSysMst.logLevel.DBG, "getDISEASE_FORM_6DIG_CD", "分化度一覧データ取得 Start")
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa(" SELECT FORM6_CD, FORM6_NM FROM MTM_DISEASE_FORM_6DIG_CD" & _
                            " ORDER BY FORM6_CD ", False)
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    '------------------------------------------------------------
    '
    '処理概要 ：SQLパラメータ設定処理
    '
    '戻  値   ：なし
    '
    '備  考   ：SQLに使うパラメータをセットする
    '
    '------------------------------------------------------------
    Private Sub setSqlPara(ByVal db As TELREMEX.clsDB)
        log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")
        Dim initialStr As String = Nothing
        Dim LastStr As String = Nothing

        Try
            ' Declares @SEARCH_CD before its value is set; the match mode decides where the
            ' wildcard goes.
            db.setParamDa("@SEARCH_CD", clsDB.Enum_dbType.dbNVarChar)
            '前方、あいまい検索時に「%」追加
            Select Case True
                ' For search text 81: prefix gives 81%, backward gives %81, broad gives %81%, and
                ' exact leaves 81 unchanged.
                Case lik010BRIVIVEL120F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
                    '前方一致
                    LastStr = WILDCARDCHAR
                Case lik010BRIVIVEL120F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch
                    '後方一致
                    initialStr = WILDCARDCHAR
                Case lik010BRIVIVEL120F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch
                    '中間一致
                    initialStr = WILDCARDCHAR
                    LastStr = WILDCARDCHAR
                Case lik010BRIVIVEL120F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch
                    '完全一致
            End Select
            ' The third argument tells setValDa whether the text box is empty; SearchProc only
            ' reaches this with non-empty text.
            db.setValDa("@SEARCH_CD", initialStr & txt008BRIVIVEL120F010.Text & LastStr, String.IsNullOrEmpty(txt008BRIVIVEL120F010.Text))
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：検索処理
    '
    '戻  値   ：なし
    '
    '備  考   ：一覧データを検索条件で抽出する
    '
    '------------------------------------------------------------
    Private Sub SearchProc()
        ' Nothing happens when ValidateChildren fails; otherwise the result grid is rebound and
        ' the count label refreshed.
        log(clsSysMst.logLevel.DBG, "SearchProc", "組織形態検索処理 Start")
        Try
            '検証エラーあり?
            If ValidateChildren() Then

                'マウスカーソルを砂時計表示に変更
                Cursor.Current = Cursors.WaitCursor
                lbl015BRIVIVEL120F010.Text = Nothing
                '検索文字未入力?
                If String.IsNullOrEmpty(txt008BRIVIVEL120F010.Text) Then
                    '全データを一覧表示
                    dgv014BRIVIVEL120F010.DataSource = getDISEASE_FORM_ALL()
                Else
                    ' Only non-empty text hits the LIKE query; empty text lists every row.
                    dgv014BRIVIVEL120F010.DataSource = getDISEASE_FORM()
                End If
                'データが検索で抽出された場合
                lbl015BRIVIVEL120F010.Text = CType(dgv014BRIVIVEL120F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                '検索結果は0件?
                If CType(dgv014BRIVIVEL120F010.DataSource, DataTable).Rows.Count = 0 Then
                    ' A zero count still replaces the grid with the empty result before the
                    ' message.
                    showMsg("E0010", New String() {})
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            'マウスカーソルを元に戻す
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '戻  値   ：なし
    '
    '------------------------------------------------------------
    Private Sub UpdProc()
        ' Needs a current cell in dgv014; with none, fret stays CANSEL, E0005 is shown and the
        ' form stays open.
        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")
        Try
            '検証エラーあり?
            If ValidateChildren() Then
                '選択なし?
                If dgv014BRIVIVEL120F010.CurrentCell Is Nothing OrElse dgv014BRIVIVEL120F010.CurrentCell.ColumnIndex < 0 Then
                    fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
                    showMsg("E0005", New String() {})
                Else

                    ' fret, ar and _FORM_CDOneRec are all set before Close, because FormClosing
                    ' reads them to build the value passed to backForm.
                    fret = TELREMEX.frmBase.Enum_FormReturn.OK
                    ar = New ArrayList
                    getReturnDISEASE_FORM()
                    _FORM_CDOneRec.Key = _OwnerCtl
                    _FORM_CDOneRec.Value = ar
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Reset so that a later close after this failure reports cancel instead of OK.
            fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
            Throw
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：フォーカス処理
    '
    '戻  値   ：なし
    '
    '備  考   ：初期表示時、分類検索時のフォーカスを設定する
    '
    '------------------------------------------------------------
    Private Sub SetFocus()
        ' Tab 0 focuses the search text; tab 1 focuses the group grid and clears its selection
        ' until the user has clicked a group.
        log(clsSysMst.logLevel.DBG, "SetFocus", "フォーカス処理 Start")
        Try
            Select Case True
                Case tab001BRIVIVEL120F010.SelectedIndex = 0 '検索
                    txt008BRIVIVEL120F010.Focus()
                Case tab001BRIVIVEL120F010.SelectedIndex = 1 '分類検索
                    dgv013BRIVIVEL120F010.Focus()
                    If pGrpSelected = False Then
                        dgv013BRIVIVEL120F010.ClearSelection()
                    End If
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：戻り値取得処理
    '
    '戻  値   ：なし
    '
    '備  考   ：戻り値用の単一レコードデータを設定する
    '           MTM_DISEASE_FORMクラスを使わずInsert用の取得処理
    '
    '------------------------------------------------------------
    Private Sub getReturnDISEASE_FORM()
        ' Reads the keys of the current dgv014 row, reloads the full record with
        ' getMTM_DISEASE_FORMOneRec, copies it into a datMTM_DISEASE_FORM_OneRecAdd together with
        ' the chosen FORM6_CD, and adds that to ar.
        log(clsSysMst.logLevel.DBG, "getReturnDISEASE_FORM", "戻り値用組織形態情報取得 Start")
        Dim clsDISEASE_FORM As clsMTM_DISEASE_FORM
        Dim DISEASE_FORMOneRec As datMTM_DISEASE_FORM_OneRec = Nothing
        Try
            Dim datMTM_DISEASE_FORM_OneRecAdd As New datMTM_DISEASE_FORM_OneRecAdd
            '選択なし?
            If dgv014BRIVIVEL120F010.CurrentCell Is Nothing Then : Exit Sub : End If
            If dgv014BRIVIVEL120F010.CurrentCell.ColumnIndex < 0 Then
                Exit Sub
            Else
                ' This loop must run before the MNG_NO loop, because the lookup there uses
                ' _MNG_DIV.
                For Each clmX As DataGridViewColumn In dgv014BRIVIVEL120F010.Columns
                    If clmX.DataPropertyName = "MNG_DIV" Then
                        _MNG_DIV = dgv014BRIVIVEL120F010.Rows(dgv014BRIVIVEL120F010.CurrentRow.Index).Cells(clmX.Index).Value
                    End If
                Next
                For Each clmX As DataGridViewColumn In dgv014BRIVIVEL120F010.Columns
                    If clmX.DataPropertyName = "MNG_NO" Then
                        _MNG_NO = dgv014BRIVIVEL120F010.Rows(dgv014BRIVIVEL120F010.CurrentRow.Index).Cells(clmX.Index).Value
                        clsDISEASE_FORM = New clsMTM_DISEASE_FORM
                        DISEASE_FORMOneRec = clsDISEASE_FORM.getMTM_DISEASE_FORMOneRec(_MNG_DIV, _MNG_NO)
                        '組織形態
                        datMTM_DISEASE_FORM_OneRecAdd.MNG_DIV = DISEASE_FORMOneRec.MNG_DIV
                        datMTM_DISEASE_FORM_OneRecAdd.MNG_NO = DISEASE_FORMOneRec.MNG_NO
                        datMTM_DISEASE_FORM_OneRecAdd.FORM_CD = DISEASE_FORMOneRec.FORM_CD
                        datMTM_DISEASE_FORM_OneRecAdd.FORM_NM = DISEASE_FORMOneRec.FORM_NM
                        datMTM_DISEASE_FORM_OneRecAdd.FORM_ENGLISHNM = DISEASE_FORMOneRec.FORM_ENGLISHNM
                        datMTM_DISEASE_FORM_OneRecAdd.FORM_GRP_CD = DISEASE_FORMOneRec.FORM_GRP_CD
                        ' Stops at the first column bound to MNG_NO, so the record is fetched
                        ' once.
                        Exit For
                    End If
                Next

            End If
            '分化度
            '分化度を選択していない場合は選択不可のため行見出しよりも優先させる
            If dgv017BRIVIVEL120F010.CurrentRow Is Nothing OrElse dgv017BRIVIVEL120F010.CurrentRow.Index < 0 Then
                datMTM_DISEASE_FORM_OneRecAdd.FORM6_CD = Nothing
            Else
                If Not dgv017BRIVIVEL120F010.CurrentRow.Selected Then
                    datMTM_DISEASE_FORM_OneRecAdd.FORM6_CD = Nothing
                Else
                    ' Takes the first cell of the current dgv017 row as the code.
                    datMTM_DISEASE_FORM_OneRecAdd.FORM6_CD = dgv017BRIVIVEL120F010.Rows(dgv017BRIVIVEL120F010.CurrentRow.Index).Cells(0).Value.ToString()
                End If
            End If

            ' ar ends up with one entry, which becomes the Value of _FORM_CDOneRec.
            ar.Add(datMTM_DISEASE_FORM_OneRecAdd)
        Catch ex As Exception
            Throw
        Finally
            ' Runs on success and on failure alike, dropping the lookup objects.
            clsDISEASE_FORM = Nothing
            DISEASE_FORMOneRec = Nothing
        End Try
    End Sub

    '------------------------------------------------------------
    '
    '処理概要 ：「列クリックでソート」処理
    '
    '戻  値   ：なし
    '
    '備  考   ：事前に列クリックソート条件を作成
    '
    '------------------------------------------------------------
    Private Sub setGridSortCriteria()
        ' Registers under key FORM_NM a criteria list holding one entry, FORM_CD with
        ' Enum_SortType.SortNone, for column-click sorting in cliGridSort.
        log(clsSysMst.logLevel.DBG, "setGridSortCriteria", "独自ソート条件作成 Start")
        Dim _sortCriteria As ArrayList
        Try
            _sortCriteria = New ArrayList

            _sortCriteria.Add(New DictionaryEntry("FORM_CD", clsGridSort.Enum_SortType.SortNone))

            cliGridSort.Add("FORM_NM", _sortCriteria)

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "キーイベント"
    '------------------------------------------------------------
    '
    '機能　　：Ｆ７キー処理
    '
    '返り値　：実行：成功？
    '
    '備考　　：キーイベントへのイベント定義
    '
    '------------------------------------------------------------
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")
        Try
            ' The base handler runs first, then confirm; True is returned even when UpdProc
            ' refuses for a lack of selection or failed validation.
            MyBase.F7KeyProc()
            UpdProc()
        Catch ex As Exception
            Throw
        End Try
        Return (True)
    End Function

    '------------------------------------------------------------
    '
    '機能　　：Ｆ10キー処理
    '
    '返り値　：実行：成功？
    '
    '備考　　：キーイベントへのイベント定義
    '
    '------------------------------------------------------------
    Public Overrides Function F10KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下 Start")
        Try
            MyBase.F10KeyProc()
            ' Toggles between the search tab (0) and the group tab (1); any other index is left as
            ' it is.
            Select Case True
                Case tab001BRIVIVEL120F010.SelectedIndex = 0 '検索
                    tab001BRIVIVEL120F010.SelectedIndex = 1 '分類検索
                Case tab001BRIVIVEL120F010.SelectedIndex = 1 '分類検索
                    tab001BRIVIVEL120F010.SelectedIndex = 0 '検索
            End Select
        Catch ex As Exception
            Throw
        End Try
        Return (True)
    End Function

    '------------------------------------------------------------
    '
    '機能　　：Ｆ12キー処理
    '
    '返り値　：実行：成功？
    '
    '備考　　：キーイベントへのイベント定義
    '
    '------------------------------------------------------------
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")
        Try
            MyBase.F12KeyProc()
            ' Turning off automatic validation lets the dialog close even if the focused control
            ' holds an invalid value.
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
            EndProc()
        Catch ex As Exception
            Throw
        End Try
        Return (True)
    End Function

    '------------------------------------------------------------
    '
    '機能　　：Ｆ11キー処理
    '
    '返り値　：実行：成功？
    '
    '備考　　：キーイベントへのイベント定義
    '
    '------------------------------------------------------------
    Public Overrides Function F11KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")
        Try
            MyBase.F11KeyProc()
            ' F11 searches only on the search tab; on the group tab only the base handler runs.
            Select Case True
                Case tab001BRIVIVEL120F010.SelectedIndex = 0 '検索
                    SearchProc()
                    dgv014BRIVIVEL120F010.Focus()
            End Select
        Catch ex As Exception
            Throw
        End Try
        Return (True)
    End Function

    '------------------------------------------------------------
    '
    '機能　　：Enterキー処理
    '
    '返り値　：実行：成功？
    '
    '備考　　：キーイベントへのイベント定義
    '
    '------------------------------------------------------------
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")
        Try
            ' Enter confirms only when a result or 分化度 grid has focus with a real current cell;
            ' otherwise the base Enter behavior applies.
            Select Case True
                Case Me.ActiveControl.Name = dgv014BRIVIVEL120F010.Name 'グリッドにカーソル
                    'Nothing、空のセルクリック時は編集しない
                    If dgv014BRIVIVEL120F010.CurrentCell Is Nothing _
                    OrElse dgv014BRIVIVEL120F010.CurrentCell.ColumnIndex < 0 _
                    OrElse dgv014BRIVIVEL120F010.CurrentCell.RowIndex < 0 Then
                        Return MyBase.EnterProc()
                    Else
                        UpdProc()
                        Return True
                    End If
                ' Confirming from dgv017 still uses the current dgv014 row as the chosen form.
                Case Me.ActiveControl.Name = dgv017BRIVIVEL120F010.Name 'グリッドにカーソル
                    'Nothing、空のセルクリック時は編集しない
                    If dgv017BRIVIVEL120F010.CurrentCell Is Nothing _
                    OrElse dgv017BRIVIVEL120F010.CurrentCell.ColumnIndex < 0 _
                    OrElse dgv017BRIVIVEL120F010.CurrentCell.RowIndex < 0 Then
                        Return MyBase.EnterProc()
                    Else
                        UpdProc()
                        Return True
                    End If
                Case Else
                    Return (MyBase.EnterProc())
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
