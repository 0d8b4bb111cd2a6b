Imports TELREMEX
''' <summary>クリニカルパス検索画面</summary>
''' <remarks></remarks>
Public Class BRIVIVEL200F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    '============================================================================
    ' 定数・変数定義
    '----------------------------------------------------------------------------
    ' 定数定義
    '----------------------------------------------------------------------------
    ' コントロール名
    Private Const CONTROL_C01013BRIVIVEL200F010 As String = "c01013BRIVIVEL200F010" ' コード
    ''' <summary>
    ''' This constant and the code column above are grid column names that AddProc and
    ''' getReturnReason look up in the current row. The grid must have columns with exactly these
    ''' names, or those lookups fail.
    ''' </summary>
    Private Const CONTROL_C02013BRIVIVEL200F010 As String = "c02013BRIVIVEL200F010" ' クリニカルパス
    Private Const CONTROL_C03013BRIVIVEL200F010 As String = "c03013BRIVIVEL200F010" ' 分類
    Private Const CONTROL_C04013BRIVIVEL200F010 As String = "c04013BRIVIVEL200F010" ' 診療科

    ''' <summary>追加時メッセージ</summary>
    ''' <remarks></remarks>
    Private Const CNST_MESSAGE_ADD As String = "追加しました。"
    ''' <summary>フォーマット</summary>
    ''' <remarks></remarks>
    Private Const CONST_DISPCOUNTFORMAT As String = "#,##0"
    ''' <summary>ワイルドカード</summary>
    ''' <remarks></remarks>
    Private Const WILDCARDCHAR As String = "%"
    ''' <summary>遷移後フォームへ渡す画面項目名配列</summary>
    ''' <remarks></remarks>
    Private LastValueCtl As String() = New String() {"chk002BRIVIVEL200F010", "chk004BRIVIVEL200F010", "chk006BRIVIVEL200F010", "chk009BRIVIVEL200F010"}

    ' 列挙体
    Private Enum Enum_Mode
        ''' <summary>
        ''' Set by the two-argument constructor. One row is confirmed, and its code is returned to
        ''' the owner.
        ''' </summary>
        eSel                                        ' 選択
        ''' <summary>
        ''' Set by the one-argument constructor. Rows are collected into _PathArray, and the whole
        ''' list is returned to the owner.
        ''' </summary>
        eAdd                                        ' 追加
    End Enum


    '----------------------------------------------------------------------------
    ' 変数定義
    '----------------------------------------------------------------------------
    ' モード
    Private _Mode As Enum_Mode
    ' パラメータ
    Private _Para As String
    ' クリニカルパスコード
    Private _PathCode As String
    ' クリニカルパスレコード
    Private _PathOneRec As DictionaryEntry
    ' クリニカルパス(追加時)
    Private _PathArray As ArrayList
    ' 処理結果
    Private fret As TELREMEX.frmBase.Enum_FormReturn
    ' 初期処理済フラグ
    Private Shown_Flg As Boolean = False


    ' 呼び元の画面クラス
    Private OwnerForm As TELREMEX.frmBase

    ' グリッドスタイル設定用クラス
    Private cliGridStyle As clsGridStyle

    '============================================================================
    ' 機能：初期処理
    ' 引数：パラメータ
    '       パス
    ' 戻値：なし
    '============================================================================
    Public Sub New(ByVal pPara As String, ByVal pPathCode As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _Mode = Enum_Mode.eSel
        ' _Para is not read by this form. It is handed back unchanged as the Key of _PathOneRec in
        ' both modes.
        _Para = pPara
        ' A non-empty code makes Shown tick the code filter and prefill the code text box. No
        ' search runs on its own.
        _PathCode = pPathCode


    End Sub


    '============================================================================
    ' 機能：初期処理
    ' 引数：パラメータ
    ' 戻値：なし
    ' 備考：追加時
    '============================================================================
    Public Sub New(ByVal pPara As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _Mode = Enum_Mode.eAdd
        _Para = pPara
        ' With no code, Shown leaves the restored filter states as they were.
        _PathCode = Nothing

    End Sub

    '============================================================================
    ' 機能：クリニカルパス検索画面＿Ｌｏａｄ処理
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub BRIVIVEL200F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        log(clsSysMst.logLevel.NRM, "BRIVIVEL200F010_Load", "クリニカルパス検索＿Ｌｏａｄ処理 Start")

        ' コンボボックス設定Class
        Dim cliCombo As clsComboCom
        Dim dtDept As DataTable
        Dim dtPathGrp As DataTable

        ' OwnerForm is assigned first inside the Try because the Catch uses it to tell the caller
        ' the screen was cancelled.
        Try

            ' 呼び元の画面クラスを保存する
            OwnerForm = CType(Me.Owner, TELREMEX.frmBase)

            ' 初期処理
            cliGridStyle = New clsGridStyle

            ' コンボデータ取得　SQL作成
            cliCombo = New clsComboCom

            ' コンボデータ取得を取得する
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' 診療科コンボボックス用データを取得する
                dtDept = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Dept_Dsp)
                ' クリニカルパス分類コンボボックス用データを取得する
                dtPathGrp = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_PathGrp)
            End Using

            ' モードの初期設定
            If _Mode = Enum_Mode.eSel Then
                ' 選択モードの場合
                btn001BRIVIVEL200F010.Visible = False

                ' In select mode the add button and the add-message label are hidden. F3KeyProc
                ' tests the button's Visible flag, so F3 does nothing in this mode.
                lbl014BRIVIVEL200F010.Visible = False

            Else

                ' 追加モードの場合
                btn001BRIVIVEL200F010.Location = btn004BRIVIVEL000F010.Location

                ' In add mode the add button takes the confirm button's place, and the confirm
                ' button is hidden, which also disables F7. _PathArray is created only in this
                ' branch, so in select mode it stays Nothing and any code that reads it must check
                ' the mode first.
                btn004BRIVIVEL000F010.Visible = False

                ' パス配列の初期化
                _PathArray = New ArrayList
            End If

            ' グリッド初期設定
            cliGridStyle.setGridHeight(dgv013BRIVIVEL200F010)
            ' With auto-generation off, only the designer-defined columns appear, even though
            ' getPathData returns more fields. The column-name constants must match those designer
            ' columns.
            dgv013BRIVIVEL200F010.AutoGenerateColumns = False
            ' クリニカルパス分類コンボボックスデータ設定
            cmb007BRIVIVEL200F010.DataSource = dtPathGrp
            ' The combos are bound after the connection is disposed. Their Text is later sent
            ' unchanged as the group and department filter values in setSqlPara.
            cmb007BRIVIVEL200F010.setDropDownWidth()
            ' 診療科コンボボックスデータ設定
            cmb010BRIVIVEL200F010.DataSource = dtDept
            cmb010BRIVIVEL200F010.setDropDownWidth()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
            ' 呼び出し元の画面のモーダレス画面の実行中フラグを下げる
            OwnerForm.setCancelFlg(True)
            ' 終了処理
            MyBase.EndProc()
            ' Here the base EndProc is called directly, so this form's EndProc override, which
            ' sets fret and _PathOneRec, does not run on a load failure. The Finally block still
            ' runs after the Exit Sub.
            Exit Sub
        Finally
            ' Only the local references are dropped. The combos keep the tables bound as their
            ' DataSource.
            cliCombo = Nothing
            dtDept = Nothing
            dtPathGrp = Nothing
        End Try

    End Sub

    '============================================================================
    ' 機能：クリニカルパス検索画面＿初期値表示
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub BRIVIVEL200F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.NRM, "BRIVIVEL200F010_Shown", "クリニカルパス検索＿初期値表示 Start")
        ' LoadLastValue restores the four filter check boxes named in LastValueCtl. It runs before
        ' the caller's code is applied, so a passed code always wins over the restored state of
        ' the code check box.
        Try

            ' 項目復元
            LoadLastValue(LastValueCtl, Nothing)

            ' パス指定があればチェックをつける
            If (Not String.IsNullOrEmpty(_PathCode)) Then
                ' Ticking the code box means the next search treats the passed code as a prefix.
                ' For example, AB becomes AB% in setSqlPara.
                chk002BRIVIVEL200F010.Checked = True
                txt003BRIVIVEL200F010.Text = _PathCode
            End If

            ' チェック状態によりフォーカスを変更する
            setControlFocus()

            ' The message label starts empty each time the screen is shown, so it only shows text
            ' after AddProc sets it.
            lbl014BRIVIVEL200F010.Text = ""

            ' フォームロード後の処理済フラグを更新する
            Shown_Flg = True

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
            ' 初回のみキャンセルフラグを上げる
            If Shown_Flg = False Then
                ' Shown_Flg is still False if the first display never finished. The owner's cancel
                ' flag is raised only in that case.
                OwnerForm.setCancelFlg(True)
            End If
            ' 終了処理
            MyBase.EndProc()
            Exit Sub
        End Try

    End Sub

    '============================================================================
    ' 機能：グリッドダブルクリック
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub dgv013BRIVIVEL200F010_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv013BRIVIVEL200F010.DoubleClick

        log(clsSysMst.logLevel.NRM, "dgv013BRIVIVEL200F010_DoubleClick", "グリッドダブルクリック処理 Start")
        Try

            ' Double-click follows the mode. Select mode confirms the current row and closes the
            ' form, while add mode appends the current row and leaves the form open for more.
            If _Mode = Enum_Mode.eSel Then

                ' 選択モードの場合

                ' 確定処理
                UpdProc()

            Else

                ' 追加モードの場合

                ' 追加処理
                AddProc()

            End If

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

    '============================================================================
    ' 機能：追加ボタンクリック
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub btn001BRIVIVEL200F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL200F010.Click

        log(clsSysMst.logLevel.NRM, "btn001BRIVIVEL200F010_Click", "追加ボタンクリック Start")
        ' Load hides this button in select mode, so clicks only arrive in add mode, where
        ' _PathArray exists.
        Try

            ' 追加処理
            AddProc()

        Catch ex As Exception

            ' エラー処理
            ErrorProc(ex, True)

        End Try


    End Sub

    '============================================================================
    ' 機能：検索ボタンクリック
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub btn012BRIVIVEL200F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn012BRIVIVEL200F010.Click

        log(clsSysMst.logLevel.NRM, "btn012BRIVIVEL200F010_Click", "検索ボタンクリック Start")
        ' Each search replaces the grid contents. Rows already added to _PathArray are kept, so
        ' the user can search several times and add from each result.
        Try

            ' 検索処理
            SearchProc()

        Catch ex As Exception

            ' エラー処理
            ErrorProc(ex, True)

        End Try

    End Sub

    '============================================================================
    ' 機能：クリニカルパス検索画面＿終了処理
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "クリニカルパス検索＿終了処理 Start")
        ' Load hides this button in add mode, so in practice this confirms a single selection.
        Try

            ' 確定処理
            UpdProc()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

    '============================================================================
    ' 機能：閉じるボタンクリック
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        ' Goes through the overridden EndProc. In add mode with at least one added row, closing
        ' still returns OK with the list. In select mode it returns CANSEL.
        Try

            ' 終了処理
            EndProc()

        Catch ex As Exception

            ' エラー処理
            ErrorProc(ex, True)

        End Try

    End Sub

    '============================================================================
    ' 機能：クリニカルパス検索画面＿終了処理
    ' 引数：sender：自クラス
    '       e：イベント
    ' 戻値：無し
    '============================================================================
    Private Sub BRIVIVEL200F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.NRM, "BRIVIVEL200F010_FormClosing", "クリニカルパス検索＿終了処理 Start")
        Try

            ' 対象画面の内容を退避させる
            If Shown_Flg = True Then
                ' Filter states are saved only after Shown completed, so a screen that failed
                ' during startup does not overwrite the saved check box values.
                SaveLastValue(LastValueCtl, Nothing)
            End If

            ' 終了フラグを上げる
            setCloseFlg()

            ' On CANSEL nothing is passed back. Otherwise fret and _PathOneRec go to the owner,
            ' and the Value's type depends on the mode: the ArrayList of datMtmPath in add mode,
            ' or the raw code cell value in select mode.
            If fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL Then
                OwnerForm.backForm(False)
            Else
                OwnerForm.backForm(False, fret, _PathOneRec)
            End If

        Catch ex As Exception
            ' Cancelling the close keeps the form open. Because of this, the Finally block
            ' releases OwnerForm and cliGridStyle only when the close goes ahead.
            e.Cancel = True
            ' エラー処理
            ErrorProc(ex, True)
        Finally
            If e.Cancel = False Then
                ' キャンセル指定が無い場合オブジェクトを閉放する
                ' 初期処理
                cliGridStyle = Nothing

                ' 画面クラスの解放
                OwnerForm = Nothing
            End If
        End Try


    End Sub

    '============================================================================
    ' 機能：チェック状態によりフォーカスを変更する
    ' 引数：無し
    ' 戻値：無し
    '============================================================================
    Private Sub setControlFocus()
        log(clsSysMst.logLevel.DBG, "setControlFocus", "チェック状態によりフォーカス変更処理 Start")

        Try

            Const CheckOnValue As Boolean = True

            ' Focus goes to the input of the first ticked filter in screen order: code, name,
            ' group, department. With none ticked, it goes to the search button. Shown calls this,
            ' and so does a search that finds no rows.
            If CheckOnValue = chk002BRIVIVEL200F010.Checked Then
                txt003BRIVIVEL200F010.Focus()
            ElseIf CheckOnValue = chk004BRIVIVEL200F010.Checked Then
                txt005BRIVIVEL200F010.Focus()
            ElseIf CheckOnValue = chk006BRIVIVEL200F010.Checked Then
                cmb007BRIVIVEL200F010.Focus()
            ElseIf CheckOnValue = chk009BRIVIVEL200F010.Checked Then
                cmb010BRIVIVEL200F010.Focus()
            Else
                btn012BRIVIVEL200F010.Focus()
            End If

        Catch ex As Exception

            ' エラー処理
            Throw

        End Try

    End Sub

    '============================================================================
    ' 機能：クリニカルパス検索処理
    ' 引数：無し
    ' 戻値：無し
    '============================================================================
    Private Sub SearchProc()

        log(clsSysMst.logLevel.DBG, "SearchProc", "クリニカルパス検索処理 Start")

        Try
            ' The inner Try only rethrows. The outer Finally restores the cursor whether the query
            ' succeeds or throws, and the count label was cleared first so a failed search leaves
            ' no stale count.
            Try

                Cursor.Current = Cursors.WaitCursor

                ' 件数クリア
                lbl015BRIVIVEL200F010.Text = Nothing

                ' クリニカルパスデータ取得
                dgv013BRIVIVEL200F010.DataSource = getPathData()

                ' 件数セット
                lbl015BRIVIVEL200F010.Text = CType(dgv013BRIVIVEL200F010.DataSource, DataTable).Rows.Count.ToString(CONST_DISPCOUNTFORMAT)

                ' メッセージクリア
                lbl014BRIVIVEL200F010.Text = String.Empty

                ' The count label uses #,##0, so 1234 rows read as 1,234 and no rows as 0. With
                ' zero rows, message I0001 is shown and focus returns to the filters. Otherwise
                ' focus moves to the grid, so Enter acts on a row at once.
                If CType(dgv013BRIVIVEL200F010.DataSource, DataTable).Rows.Count = 0 Then
                    ' データなしの場合、メッセージを表示し再入力させる
                    showMsg("I0001")
                    setControlFocus()
                Else
                    ' データがある場合、データグリッドへ移動
                    dgv013BRIVIVEL200F010.Focus()
                End If
            Catch ex As Exception
                ' エラー処理
                Throw
            End Try
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    '============================================================================
    ' 機能：クリニカルパスデータ取得処理
    ' 引数：なし
    ' 戻値：データテーブル
    '============================================================================
    Private Function getPathData() As DataTable
        log(clsSysMst.logLevel.DBG, "getPathData", "クリニカルパスデータ取得 Start")

        Try
            Dim dt As New DataTable

            ' Each filter is written as a _CHK IS NULL OR condition pair, so a filter applies only
            ' when its _CHK parameter is not NULL. With no box ticked, every path is returned,
            ' ordered by DSPORDER. The LEFT OUTER JOINs keep paths whose group or department code
            ' has no master row, leaving those names empty.
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' SQL設定
                db.setSQLDa("SELECT MTM_PATH.PATH_CD, MTM_PATH.PATH_NM, MTM_PATH.PATH_GRP_CD, MTM_PATH.DEPT_CD, MTM_PATH.REMARKS, MTM_PATH.NONDSP_FLG, MTM_PATH.DSPORDER, MTM_PATH.LASTUPDUSER_CD, MTM_PATH.LASTUPD_DT , MTM_PATH_GRP.PATH_GRP_NM, MTM_DEPT.DEPT_NM FROM MTM_PATH  LEFT OUTER JOIN MTM_PATH_GRP ON (MTM_PATH_GRP.PATH_GRP_CD = MTM_PATH.PATH_GRP_CD)  LEFT OUTER JOIN MTM_DEPT ON (MTM_DEPT.DEPT_CD = MTM_PATH.DEPT_CD)  WHERE ( @PATH_CD_CHK   IS NULL OR MTM_PATH.PATH_CD LIKE  @PATH_CD ) AND ( @PATH_NM_CHK     IS NULL OR MTM_PATH.PATH_NM LIKE  @PATH_NM ) AND ( @PATH_GRP_CD_CHK IS NULL OR MTM_PATH.PATH_GRP_CD = @PATH_GRP_CD ) AND ( @DEPT_CD_CHK     IS NULL OR MTM_PATH.DEPT_CD     = @DEPT_CD ) ORDER BY MTM_PATH.DSPORDER", False)

                ' パラメータ設定
                setSqlPara(db)

                ' データ取得
                db.execQueryDa(dt)

            End Using
            ' The filled table is returned after the connection is disposed. SearchProc binds it
            ' as the grid source and reads its row count.
            Return dt

        Catch ex As Exception
            ' エラー処理
            Throw
        End Try

    End Function

    '============================================================================
    ' 機能：SQLパラメータをセットする
    ' 引数：db データベースクラス
    ' 戻値：なし
    '============================================================================
    Private Sub setSqlPara(ByVal db As TELREMEX.clsDB)
        log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")

        ' These strings wrap the search texts. Any left as Nothing adds nothing when concatenated,
        ' so an unticked box gets no wildcard.
        Dim p1 As String = Nothing ' コード前方検索文字
        Dim p2 As String = Nothing ' 名称前方検索文字
        Dim p3 As String = Nothing ' コード後方検索文字
        Dim p4 As String = Nothing ' 名称後方検索文字

        Try

            ' パラメータ指定
            db.setParamDa("@PATH_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            ' All eight parameters are declared before any value is set. Their names must match
            ' the placeholders in the SQL in getPathData.
            db.setParamDa("@PATH_NM_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@PATH_GRP_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@DEPT_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@PATH_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@PATH_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@PATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)

            ' 前方・後方・部分検索用前後文字設定

            Const CheckOnValue As Boolean = True

            ' The code filter gets only a trailing %, so it is a prefix match. For example, AB
            ' becomes AB% and matches AB01 but not XAB.
            If CheckOnValue = chk002BRIVIVEL200F010.Checked Then 'クリニカルパスコードチェック時
                p3 = WILDCARDCHAR
            End If

            If CheckOnValue = chk004BRIVIVEL200F010.Checked Then 'クリニカルパス名（文字列）チェック時

                ' The name filter gets % on both sides, so it matches anywhere in the name. For
                ' example, 胃 becomes %胃% and matches any name containing it.
                p2 = WILDCARDCHAR
                p4 = WILDCARDCHAR

            End If


            ' チェック状態とコンボボックスの空白フラグをパラメータに設定する
            db.setValDa("@PATH_CD_CHK", IIf(chk002BRIVIVEL200F010.Checked, "1", ""), Not chk002BRIVIVEL200F010.Checked)
            ' Each _CHK value is "1" when its box is ticked. The third argument is True exactly
            ' when the box is unticked, which pairs with the SQL's IS NULL test that skips that
            ' filter.
            db.setValDa("@PATH_NM_CHK", IIf(chk004BRIVIVEL200F010.Checked, "1", ""), Not chk004BRIVIVEL200F010.Checked)
            db.setValDa("@PATH_GRP_CD_CHK", IIf(chk006BRIVIVEL200F010.Checked, "1", ""), Not chk006BRIVIVEL200F010.Checked)
            db.setValDa("@DEPT_CD_CHK", IIf(chk009BRIVIVEL200F010.Checked, "1", ""), Not chk009BRIVIVEL200F010.Checked)

            ' 検索文字列設定
            db.setValDa("@PATH_CD", p1 & Me.txt003BRIVIVEL200F010.Text & p3, String.IsNullOrEmpty(txt003BRIVIVEL200F010.Text))
            ' The text is sent even if its box is unticked, but the matching _CHK check in the SQL
            ' decides whether it is used.
            db.setValDa("@PATH_NM", p2 & Me.txt005BRIVIVEL200F010.Text & p4, String.IsNullOrEmpty(txt005BRIVIVEL200F010.Text))
            ' The group and department filters use plain equality on the combo Text, with no
            ' wildcard, so a partial value matches nothing.
            db.setValDa("@PATH_GRP_CD", Me.cmb007BRIVIVEL200F010.Text, String.IsNullOrEmpty(Me.cmb007BRIVIVEL200F010.Text))
            db.setValDa("@DEPT_CD", Me.cmb010BRIVIVEL200F010.Text, String.IsNullOrEmpty(Me.cmb010BRIVIVEL200F010.Text))

        Catch ex As Exception

            ' エラー処理
            Throw

        End Try

    End Sub

    '============================================================================
    ' 機能：追加処理
    ' 引数：無し
    ' 戻値：無し
    '============================================================================
    Private Sub AddProc()

        log(clsSysMst.logLevel.DBG, "AddProc", "追加処理 Start")

        ' The guard rejects a grid with no current cell, which happens when no search result is
        ' shown. It clears the add message and shows E0005.
        Try
            ' カーソル位置のPK取得
            If dgv013BRIVIVEL200F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL200F010.CurrentCell.ColumnIndex < 0 OrElse dgv013BRIVIVEL200F010.CurrentCell.RowIndex < 0 Then
                ' グリッドにカーソルがない場合

                ' 画面に表示しているデータがない場合推定される
                lbl014BRIVIVEL200F010.Text = String.Empty
                ' 選択してください
                showMsg("E0005")
                ' 処理を終了する
                Exit Sub
            End If

            ' 追加クリニカルパスをArrayListへセット
            Dim datMtmPathOneRec As New datMtmPath

            ' Each call builds a new datMtmPath from the current row's four cell texts. Nothing
            ' checks whether the row was already added, so adding the same row twice puts two
            ' entries in the list.
            datMtmPathOneRec.PATH_CD = dgv013BRIVIVEL200F010.CurrentRow.Cells(CONTROL_C01013BRIVIVEL200F010).Value.ToString
            datMtmPathOneRec.PATH_NM = dgv013BRIVIVEL200F010.CurrentRow.Cells(CONTROL_C02013BRIVIVEL200F010).Value.ToString
            datMtmPathOneRec.PATH_GRP_CD = dgv013BRIVIVEL200F010.CurrentRow.Cells(CONTROL_C03013BRIVIVEL200F010).Value.ToString
            datMtmPathOneRec.DEPT_CD = dgv013BRIVIVEL200F010.CurrentRow.Cells(CONTROL_C04013BRIVIVEL200F010).Value.ToString

            ' Only add-mode paths call AddProc: double-click and Enter check the mode, and the add
            ' button and F3 work only when the button is visible. This matters because _PathArray
            ' is Nothing in select mode.
            _PathArray.Add(datMtmPathOneRec)
            ' 追加しましたメッセージ表示
            lbl014BRIVIVEL200F010.Text = CNST_MESSAGE_ADD

        Catch ex As Exception

            ' エラー処理
            Throw

        End Try

    End Sub

    '============================================================================
    ' 機能：確定処理
    ' 引数：無し
    ' 戻値：無し
    '============================================================================
    Private Sub UpdProc()

        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try

            ' In add mode the grid position is ignored. The result depends only on whether
            ' anything was added, and the form closes either way, with CANSEL when the list is
            ' empty. In select mode, a missing current cell shows E0005 and leaves the form open.
            If _Mode = Enum_Mode.eAdd Then

                ' 追加モード中の確定選択時

                If _PathArray.Count = 0 Then
                    ' パスが一件も選択されていない状態
                    fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
                Else
                    fret = TELREMEX.frmBase.Enum_FormReturn.OK

                    ' 戻り値用クリニカルパスレコード情報の取得を行う
                    getReturnReason()
                End If

            Else
                ' カーソル位置のPK取得
                If dgv013BRIVIVEL200F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL200F010.CurrentCell.ColumnIndex < 0 OrElse dgv013BRIVIVEL200F010.CurrentCell.RowIndex < 0 Then
                    ' グリッドにカーソルがない場合

                    ' 選択してください
                    showMsg("E0005")
                    ' 処理を終了する
                    Exit Sub
                End If

                ' PK指定がある場合

                fret = TELREMEX.frmBase.Enum_FormReturn.OK

                ' 戻り値用クリニカルパスレコード情報の取得を行う
                getReturnReason()

            End If

            ' 自画面を終了する
            Me.Close()

        Catch ex As Exception

            ' エラー処理
            Throw

        End Try

    End Sub

    '============================================================================
    ' 機能：戻り値用クリニカルパスレコード情報取得処理
    ' 引数：無し
    ' 戻値：無し
    '============================================================================
    Private Sub getReturnReason()

        log(clsSysMst.logLevel.DBG, "getReturnReason", "戻り値用クリニカルパス情報取得 Start")

        Try

            ' DictionaryEntry is a structure, so these assignments change the _PathOneRec field in
            ' place. In add mode the Value is _PathArray itself, and its Key is _Para.
            If _Mode = Enum_Mode.eAdd Then

                ' 追加モード中の確定選択時

                _PathOneRec.Key = _Para
                _PathOneRec.Value = _PathArray

            Else
                ' カーソル位置のPK取得
                If dgv013BRIVIVEL200F010.CurrentCell Is Nothing OrElse dgv013BRIVIVEL200F010.CurrentCell.ColumnIndex < 0 OrElse dgv013BRIVIVEL200F010.CurrentCell.RowIndex < 0 Then
                    ' グリッドにカーソルがない場合

                    ' 画面に表示しているデータがない場合推定される
                    Exit Sub

                End If

                ' PK指定がある場合

                ' 戻り値用オブジェクトにカレントの情報を格納する
                _PathOneRec.Key = _Para
                ' The Value here is the raw cell object, not a string, unlike AddProc. UpdProc
                ' checks the current cell before calling this method, so the guard above does not
                ' fire on that path.
                _PathOneRec.Value = dgv013BRIVIVEL200F010.CurrentRow.Cells(CONTROL_C01013BRIVIVEL200F010).Value

            End If

        Catch ex As Exception

            ' エラー処理
            Throw

        End Try

    End Sub

    ' ************************************************************************************************
    ' 機能：終了処理
    ' 引数：無し
    ' 戻値：無し
    ' ************************************************************************************************
    Public Overrides Sub EndProc()
        log(clsSysMst.logLevel.DBG, "EndProc", "終了処理 Start")

        Try

            ' 追加されたパスがない場合は、キャンセルを返す
            If _Mode = Enum_Mode.eSel OrElse _PathArray.Count = 0 Then
                ' OrElse matters here. In select mode _PathArray is Nothing, and its Count is
                ' never read. Select mode therefore always ends as CANSEL through this path, so
                ' closing without confirming returns nothing.
                fret = TELREMEX.frmBase.Enum_FormReturn.CANSEL
            Else
                ' Add mode with at least one entry ends as OK with the list, exactly as when
                ' confirming, so closing after adding does not discard the additions.
                fret = TELREMEX.frmBase.Enum_FormReturn.OK

                _PathOneRec.Key = _Para
                _PathOneRec.Value = _PathArray
            End If

            ' FormClosing reads fret and _PathOneRec when it hands the result to the owner, so
            ' both are set before the base EndProc runs.
            MyBase.EndProc()

        Catch ex As Exception
            ' エラー処理
            Throw
        End Try

    End Sub


    '============================================================================
    ' 機能：Ｆ３キー押下
    ' 引数：なし
    ' 戻値：True：実行した / False：実行せず
    '============================================================================
    Public Overrides Function F3KeyProc() As Boolean
        ' Returns False without acting when the add button is hidden, which Load does in select
        ' mode.
        If Not btn001BRIVIVEL200F010.Visible Then Return False
        log(clsSysMst.logLevel.NRM, "F3KeyProc", "Ｆ３キー押下 Start")
        Try
            MyBase.F3KeyProc()
            ' 追加処理
            AddProc()
        Catch ex As Exception
            ' エラー処理
            Throw
        End Try
        Return True
    End Function

    '============================================================================
    ' 機能：Ｆ７キー押下
    ' 引数：なし
    ' 戻値：True：実行した / False：実行せず
    '============================================================================
    Public Overrides Function F7KeyProc() As Boolean
        ' Same rule for F7 with the confirm button, which Load hides in add mode. F7 therefore
        ' only confirms a single selection.
        If Not btn004BRIVIVEL000F010.Visible Then Return False
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")
        Try
            MyBase.F7KeyProc()
            UpdProc()
        Catch ex As Exception
            ' エラー処理
            Throw
        End Try
        Return True
    End Function

    '============================================================================
    ' 機能：Ｆ１２キー押下
    ' 引数：なし
    ' 戻値：True：実行した / False：実行せず
    '============================================================================
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")
        Try
            ' AutoValidate is turned off so that leaving the focused control does not run
            ' validation while the form closes. EndProc then decides between OK and CANSEL, as the
            ' close button does.
            MyBase.F12KeyProc()
            ' バリデートの解除
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
            ' 終了処理
            EndProc()
        Catch ex As Exception
            ' エラー処理
            Throw
        End Try
        Return True
    End Function

    '============================================================================
    ' 機能：Ｆ１１キー押下
    ' 引数：なし
    ' 戻値：True：実行した / False：実行せず
    '============================================================================
    Public Overrides Function F11KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")
        Try
            ' F11 runs the same search as the search button, with the same focus handling
            ' afterwards.
            MyBase.F11KeyProc()
            ' 検索処理
            SearchProc()
        Catch ex As Exception
            ' エラー処理
            Throw
        End Try
        Return True
    End Function

    '============================================================================
    ' 機能：コマンドキー(↑↓←→HOME，END，TAB，RET，SPACE)押下処理
    ' 引数：msg：イベントの状態
    '       KeyData：押されたコマンドキー情報
    ' 戻値：True：実行した / False：実行せず
    '============================================================================
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal KeyData As Keys) As Boolean
        log(clsSysMst.logLevel.DBG, "ProcessCmdKey", "コマンドキー処理 Start")

        ' Errors here are reported instead of rethrown, and the key then falls through to the base
        ' handler.
        Try
            ' Only the two message codes tested here are handled. All other messages go straight
            ' to the base.
            If msg.Msg = 256 OrElse msg.Msg = 260 Then
                Select Case True
                    ' ↓グリッドフォーカス時
                    Case dgv013BRIVIVEL200F010.Focused
                        Select Case True
                            Case KeyData.Equals(Keys.Return)
                                ' Enter on the focused grid mirrors double-click. Returning True
                                ' marks the key as handled, so the base handler below does not
                                ' process it further.
                                If _Mode = Enum_Mode.eSel Then
                                    ' 選択モード中の確定選択時

                                    ' 確定処理
                                    UpdProc()
                                Else
                                    ' 追加処理
                                    AddProc()
                                End If
                                Return True
                        End Select
                        ' 通常処理
                    Case Else
                        'なし
                End Select
            End If

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

        ' このウィンドウクラスのキー処理が実行されるようにする
        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function


End Class
