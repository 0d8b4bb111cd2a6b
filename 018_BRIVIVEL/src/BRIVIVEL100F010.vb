' Searches medical institutions by code prefix, name substring, phone-number prefix and exact
' group code, each condition switched on by its own checkbox, and returns the chosen institution's
' code to the calling form. The constructors pick a search mode from what the caller passes. Shown
' then either restores the saved checkbox states (normal mode) or fills in the passed code or
' name, and FormClosing saves those states again only in normal mode. The search button or F11
' runs SearchProc, which binds the DataTable from getMED_AGENCY to the grid; setSqlPara builds
' that query's parameters from the current controls. The confirm button, F7, Enter on the grid or
' a double-click runs UpdProc, which stores the owner control name and the selected code in
' _MedAgencyOneRec and closes the form; FormClosing then passes fret and that entry to the owner
' through backForm.
Imports TELREMEX
''' <summary>
''' 医療機関検索画面_ソースコード
''' </summary>
''' <remarks></remarks>
Partial Public Class BRIVIVEL100F010
    'ワイルドカード文字
    Private Const WILDCARDCHAR = "%"
    ''' <summary>初期値ロード・セーブ対象コントロール(文字列)</summary>
    Private LastValueCtl() As String = {"chk001BRIVIVEL100F010" _
                            , "chk003BRIVIVEL100F010" _
                            , "chk005BRIVIVEL100F010" _
                            , "chk008BRIVIVEL100F010"
                                       }

    ''' <summary>医療機関コード</summary>
    Private _MedAgencyCd As String = Nothing
    ''' <summary>医療機関名</summary>
    Private _MedAgencyNm As String = Nothing
    ''' <summary>メニューに渡した値</summary>
    Private _MedAgencyOneRec As DictionaryEntry
    ''' <summary>呼び出し元コントロール名</summary>
    Private _OwnerCtl As String = Nothing
#Region "変数定義"
    ''' <summary>Return値</summary>
    Private fret As TELREMEX.frmBase.Enum_FormReturn = Enum_FormReturn.CANSEL
    ''' <summary>当画面を呼んだ画面のConnctionForm</summary>
    Private OwnerForm As TELREMEX.frmBase

    ''' <summary>独自ソートオブジェクト</summary>
    Private cliGridSort As clsGridSort
    ''' <summary>グリッドビュースタイルオブジェクト</summary>
    Private cliGridStyle As clsGridStyle

    ''' <summary>画面表示時状態</summary>
    Private SearchMode As Enum_Mode
    ''' <summary>コンボボックスオブジェクト</summary>
    Private cliCombo As clsComboCom
    'Form Load完了Flg
    Private Shown_Flg As Boolean = False
#End Region

#Region "列挙"
    ''' <summary>
    ''' 画面表示時状態列挙型
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enum_Mode
        ''' <summary>通常検索</summary>
        NORMAL = 1
        ''' <summary>コード入力による検索</summary>
        INPUT_SEARCH = 2
        ''' <summary>医療機関名による検索</summary>
        NAME_SEARCH = 3
    End Enum
#End Region

#Region "コンストラクタ"
    ''' <summary>デフォルトコンストラクタ</summary>
    Public Sub New(ByVal OwnerCtl As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _OwnerCtl = OwnerCtl
        ' With only an owner control name there is nothing to prefill, so Shown restores the last
        ' saved checkbox states instead.
        SearchMode = Enum_Mode.NORMAL

    End Sub
    ''' <summary>デフォルトコンストラクタ</summary>
    Public Sub New(ByVal OwnerCtl As String, ByVal MedAgencyCd As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _OwnerCtl = OwnerCtl
        ' The code is kept so that Shown can put it into the code box and turn on only the code
        ' condition. Both Nothing and an empty string count as no code and fall back to normal
        ' mode.
        _MedAgencyCd = MedAgencyCd
        If String.IsNullOrEmpty(_MedAgencyCd) Then
            '通常検索
            SearchMode = Enum_Mode.NORMAL
        Else
            'コード入力による検索
            SearchMode = Enum_Mode.INPUT_SEARCH
        End If

    End Sub
    ''' <summary>デフォルトコンストラクタ</summary>
    Public Sub New(ByVal OwnerCtl As String, ByVal MedAgencyCd As String, ByVal MedAgencyNm As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _OwnerCtl = OwnerCtl
        ' The code wins over the name. For example, ("ctl", "123", "ABC") gives INPUT_SEARCH and
        ' the name is never shown, ("ctl", "", "ABC") gives NAME_SEARCH, and ("ctl", Nothing, "")
        ' gives NORMAL.
        _MedAgencyCd = MedAgencyCd
        _MedAgencyNm = MedAgencyNm
        If String.IsNullOrEmpty(_MedAgencyCd) AndAlso String.IsNullOrEmpty(_MedAgencyNm) Then
            '通常検索
            SearchMode = Enum_Mode.NORMAL
        ElseIf Not String.IsNullOrEmpty(_MedAgencyCd) Then
            'コード入力による検索
            SearchMode = Enum_Mode.INPUT_SEARCH
        Else
            '医療機関名による検索
            SearchMode = Enum_Mode.NAME_SEARCH
        End If

    End Sub
#End Region

#Region "画面固有処理"

    ''' <summary>
    ''' MEDAGENCY_INFOデータ呼び出し
    ''' </summary>
    ''' <returns>MEDAGENCY_INFOデータテーブル</returns>
    ''' <remarks></remarks>
    Private Function getMED_AGENCY() As DataTable

        ' Returns every column the grid binds to. The LEFT JOIN keeps agencies that have no
        ' matching group, leaving MED_AGENCY_GRP_NM empty for them. Rows come back sorted by
        ' DSPORDER and then by code, before any header-click sort is applied.
        log(clsSysMst.logLevel.DBG, "getMED_AGENCY", "医療機関一覧データ取得 Start")

        Try
            ' The table is created outside the Using block so it can still be returned after the
            ' connection object is disposed at End Using.
            Dim rsData As New DataTable
            'DBオブジェクト
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                'SQL
                db.setSQLDa("SELECT AG.MED_AGENCY_CD, " & _
                        "AG.MED_AGENCY_NM, " & _
                        "AG.ADDRESS_NM,  " & _
                        "AG.MED_AGENCY_GRP_CD, " & _
                        "GRP.MED_AGENCY_GRP_NM, " & _
                        "AG.TELNUMBER," & _
                        "AG.DSPORDER " & _
                        " FROM (MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP " & _
                        "ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD " & _
                        ") WHERE ( @MED_AGENCY_CD_CHK IS NULL OR AG.MED_AGENCY_CD LIKE @MED_AGENCY_CD ) AND " & _
                        "( @MED_AGENCY_NM_CHK IS NULL OR AG.MED_AGENCY_NM LIKE @MED_AGENCY_NM ) AND " & _
                        "( @TELNUMBER_CHK IS NULL OR AG.TELNUMBER LIKE @TELNUMBER ) AND " & _
                        "( @MED_AGENCY_GRP_CD_CHK IS NULL OR AG.MED_AGENCY_GRP_CD=@MED_AGENCY_GRP_CD ) ORDER BY DSPORDER,MED_AGENCY_CD", False)

                'SQLパラメータ値セット
                setSqlPara(db)

                'SQL実行
                db.execQueryDa(rsData)

            End Using

            ' The catch only rethrows, so callers such as SearchProc see the original exception
            ' and report it through their own handlers.
            Return rsData

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' SQLパラメータをセットする
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Private Sub setSqlPara(ByVal db As clsDB)

        ' Each condition in the query has the form "@X_CHK IS NULL OR column matches @X". A NULL
        ' check parameter therefore drops that condition, and a non-NULL one applies it.
        log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")

        Try
            ' All eight parameters are declared before any value is set. The order of the
            ' declarations does not have to follow the order of the placeholders in the SQL,
            ' because they are matched by name.
            db.setParamDa("@MED_AGENCY_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_NM_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@TELNUMBER", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@TELNUMBER_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_GRP_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MED_AGENCY_CD_CHK", clsDB.Enum_dbType.dbNVarChar)

            ' The name is wrapped in wildcards on both sides, so it matches anywhere: "abc"
            ' becomes "%abc%". The third argument of each setValDa call is True when its text box
            ' is empty or its checkbox is unchecked.
            db.setValDa("@MED_AGENCY_NM", WILDCARDCHAR & txt004BRIVIVEL100F010.Text & WILDCARDCHAR, String.IsNullOrEmpty(txt004BRIVIVEL100F010.Text))
            ' A checked box sends "-1", which is not NULL, so the name condition is applied. An
            ' unchecked box passes True as the third argument, pairing it with the "IS NULL"
            ' branch that skips the condition.
            db.setValDa("@MED_AGENCY_NM_CHK", IIf(chk003BRIVIVEL100F010.Checked, CStr(-1), String.Empty), Not chk003BRIVIVEL100F010.Checked)
            ' The phone number only gets a trailing wildcard, so it is a prefix match: "03"
            ' becomes "03%" and matches numbers that begin with 03.
            db.setValDa("@TELNUMBER", txt009BRIVIVEL100F010.Text & WILDCARDCHAR, String.IsNullOrEmpty(txt009BRIVIVEL100F010.Text))
            db.setValDa("@TELNUMBER_CHK", IIf(chk008BRIVIVEL100F010.Checked, CStr(-1), String.Empty), Not chk008BRIVIVEL100F010.Checked)
            ' The group code has no wildcard and is compared with "=" in the SQL, so it must match
            ' exactly. It is taken from the combo box's Text.
            db.setValDa("@MED_AGENCY_GRP_CD", cmb006BRIVIVEL100F010.Text, String.IsNullOrEmpty(cmb006BRIVIVEL100F010.Text))
            db.setValDa("@MED_AGENCY_GRP_CD_CHK", IIf(chk005BRIVIVEL100F010.Checked, CStr(-1), String.Empty), Not chk005BRIVIVEL100F010.Checked)
            ' Like the phone number, the code is a prefix match: "12" becomes "12%".
            db.setValDa("@MED_AGENCY_CD", txt002BRIVIVEL100F010.Text & WILDCARDCHAR, String.IsNullOrEmpty(txt002BRIVIVEL100F010.Text))
            db.setValDa("@MED_AGENCY_CD_CHK", IIf(chk001BRIVIVEL100F010.Checked, CStr(-1), String.Empty), Not chk001BRIVIVEL100F010.Checked)

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' 確定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        ' A selection is confirmed only after every child control passes validation. If validation
        ' fails, fret keeps its value and the form stays open.
        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try

            If ValidateChildren() = True Then

                '選択された行が無い場合はメッセージを出して処理中断
                If dgv011BRIVIVEL100F010.CurrentCell Is Nothing OrElse _
                    dgv011BRIVIVEL100F010.CurrentCell.ColumnIndex < 0 OrElse _
                    dgv011BRIVIVEL100F010.CurrentCell.RowIndex < 0 Then
                    ' An empty selection resets fret to CANSEL before the message is shown. A
                    ' failed attempt after a search therefore still reports cancel if the user
                    ' closes the form next.
                    fret = Enum_FormReturn.CANSEL
                    showMsg("E0005", New String() {})
                    Return
                End If
                fret = Enum_FormReturn.OK
                ' The key tells the owner which of its controls asked for this lookup, so one
                ' owner can serve several fields from this one screen.
                _MedAgencyOneRec.Key = _OwnerCtl
                ' Cells(0) is the code column only because c01011BRIVIVEL100F010 is first in the
                ' designer's AddRange. Reordering the columns changes what is returned to the
                ' caller.
                _MedAgencyOneRec.Value = dgv011BRIVIVEL100F010.Rows(dgv011BRIVIVEL100F010.CurrentRow.Index).Cells(0).Value.ToString
                ' Closing raises FormClosing, which passes fret and _MedAgencyOneRec to the owner.
                ' Both must therefore be set before this call.
                Me.Close()

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchProc()

        ' Validation runs first, so an invalid condition leaves the previous result and count on
        ' screen.
        log(clsSysMst.logLevel.DBG, "SearchProc", "医療機関検索処理 Start")

        Try

            '入力チェック処理
            If ValidateChildren() = True Then

                ' The wait cursor is put back in Finally, so it is reset even when the query
                ' throws.
                Cursor.Current = Cursors.WaitCursor

                'コントロールクリア
                lbl012BRIVIVEL100F010.Text = Nothing
                'MEDAGENCY_INFOデータ呼び出し
                dgv011BRIVIVEL100F010.DataSource = getMED_AGENCY()

                '検索結果件数をセット
                lbl012BRIVIVEL100F010.Text = CType(dgv011BRIVIVEL100F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

                '検索結果が0件の場合はメッセージ出力
                If CType(dgv011BRIVIVEL100F010.DataSource, DataTable).Rows.Count = 0 Then
                    ' Zero rows still replaces the grid's contents and sets the count to "0"
                    ' before the message is shown, so older results never remain visible.
                    showMsg("E0010", New String() {})
                End If

            End If

        Catch ex As Exception
            Throw
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 独自ソート条件作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridSortCriteria()

        ' Registers one custom-sort entry, keyed by the column name MED_AGENCY_GRP_NM, that lists
        ' group code and then agency code as keys, both with SortNone. cliGridSort must already
        ' exist, which Load ensures before calling this.
        log(clsSysMst.logLevel.DBG, "setGridSortCriteria", "独自ソート条件作成 Start")

        Try
            '***ソート優先順位
            'ソート条件作成
            Dim Criteria As ArrayList = New ArrayList
            '第１キー
            Criteria.Add(New DictionaryEntry("MED_AGENCY_GRP_CD", clsGridSort.Enum_SortType.SortNone))
            '第２キー
            Criteria.Add(New DictionaryEntry("MED_AGENCY_CD", clsGridSort.Enum_SortType.SortNone))
            'ソートオブジェクトに追加
            cliGridSort.Add("MED_AGENCY_GRP_NM", Criteria)

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' 医療機関検索画面_Load
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL100F010_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Builds the helper objects and the group combo list that later searches and sorting
        ' depend on. A failure here closes the form at once.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL100F010_Load", "医療機関検索画面＿初期表示 Start")

        ' AutoGenerateColumns is turned off so that binding the query's DataTable shows only the
        ' columns defined in the designer.
        Try

            'グリッドソートオブジェクト生成
            cliGridSort = New clsGridSort
            'グリッドスタイルオブジェクト
            cliGridStyle = New clsGridStyle

            'コンボボックスオブジェクトの生成
            cliCombo = New clsComboCom

            '呼び出し元フォームのポインタ取得
            OwnerForm = DirectCast(Me.Owner, TELREMEX.frmBase)

            'コンボボックスの値セット
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                '医療機関グループ                
                cmb006BRIVIVEL100F010.DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_MedAgencyGrp)
            End Using
            'ドロップダウンリスト幅設定
            cmb006BRIVIVEL100F010.setDropDownWidth()

            'グリッドの高さ設定
            cliGridStyle.setGridHeight(dgv011BRIVIVEL100F010)

            '自動生成を禁止
            dgv011BRIVIVEL100F010.AutoGenerateColumns = False

            'グリッドソート条件作成
            setGridSortCriteria()

        Catch ex As Exception
            ' On failure the owner's cancel flag is raised before EndProc. FormClosing then runs
            ' with Shown_Flg still False and takes its not-yet-shown branch.
            ErrorProc(ex, True)
            OwnerForm.setCancelFlg(True)
            EndProc()
        End Try

    End Sub


    ''' <summary>
    ''' 検索条件(フォーカス設定)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL100F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Prefilling is done here rather than in Load so the controls hold their final values when
        ' focus is chosen below.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL100F010_Shown", "医療機関検索画面＿初期値表示 Start")

        Try

            'フォーカス設定処理

            '呼び出し元から渡された値をセット
            Select Case SearchMode
                ' Only normal mode restores the saved checkbox states. A prefilled search ignores
                ' them and sets each checkbox explicitly.
                Case Enum_Mode.NORMAL
                    '初期値セット
                    LoadLastValue(LastValueCtl, _OwnerCtl)
                ' Only the code condition is turned on. The other text boxes keep their designer
                ' values but are ignored, because their checkboxes are off.
                Case Enum_Mode.INPUT_SEARCH
                    chk001BRIVIVEL100F010.Checked = True
                    txt002BRIVIVEL100F010.Text = _MedAgencyCd
                    chk003BRIVIVEL100F010.Checked = False
                    chk005BRIVIVEL100F010.Checked = False
                    chk008BRIVIVEL100F010.Checked = False
                ' Name search turns the code condition off even if a code box value exists,
                ' matching the constructor's choice of NAME_SEARCH.
                Case Enum_Mode.NAME_SEARCH
                    chk001BRIVIVEL100F010.Checked = False
                    chk003BRIVIVEL100F010.Checked = True
                    txt004BRIVIVEL100F010.Text = _MedAgencyNm
                    chk005BRIVIVEL100F010.Checked = False
                    chk008BRIVIVEL100F010.Checked = False
            End Select

            '入力項目（有効なコントロール）にフォーカスをセット
            Select Case True
                ' Select Case True picks the first enabled control in this order: code, name,
                ' group, phone, then the search button as the fallback.
                Case txt002BRIVIVEL100F010.Enabled
                    txt002BRIVIVEL100F010.Focus()
                Case txt004BRIVIVEL100F010.Enabled
                    txt004BRIVIVEL100F010.Focus()
                Case cmb006BRIVIVEL100F010.Enabled
                    cmb006BRIVIVEL100F010.Focus()
                Case txt009BRIVIVEL100F010.Enabled
                    txt009BRIVIVEL100F010.Focus()
                Case Else
                    btn010BRIVIVEL100F010.Focus()
            End Select

            'フォーム表示終了フラグON
            Shown_Flg = True

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try

    End Sub
    ''' <summary>
    ''' 医療機関検索画面_クローズ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL100F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' The order of steps matters: saving the checkbox states can cancel the close, and only
        ' after a successful save is the owner given the result.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL100F010_FormClosing", "医療機関検索画面＿終了処理 Start")

        Dim beforeEx As Exception = Nothing

        Try

            '---- 項目入力後の場合 ----
            If Shown_Flg Then

                '---- 検索条件入力による場合 ----
                Try
                    ' Saving is limited to normal mode, so a caller's prefilled code or name
                    ' search never overwrites the user's saved checkbox choices.
                    If SearchMode = Enum_Mode.NORMAL Then
                        '最終更新情報の取得
                        SaveLastValue(LastValueCtl, _OwnerCtl)
                    End If
                Catch ex As Exception
                    beforeEx = ex
                End Try
                If beforeEx IsNot Nothing Then
                    ' Exit Sub still runs the outer Finally, which reports the saved exception
                    ' and, because Cancel is True, keeps the helper objects alive.
                    e.Cancel = True
                    Exit Sub
                End If

                '子画面での処理に伴い、ownerフォームのテキストボックスへの書き込みが行われた場合処理する
                Try
                    ' A cancel result calls backForm without a value. Any other result also passes
                    ' fret and the (owner control, code) entry built by UpdProc.
                    If fret = Enum_FormReturn.CANSEL Then
                        OwnerForm.backForm(False)
                    Else
                        OwnerForm.backForm(False, fret, _MedAgencyOneRec)

                    End If
                    setCloseFlg()


                Catch ex As Exception
                    e.Cancel = True
                    ' The rethrow is caught by the outer Catch, which stores it for reporting in
                    ' Finally. The close stays cancelled.
                    Throw
                End Try
            Else

                '---- 検索条件入力前の場合 ----
                'Ownerに終了処理を呼び出す
                setCloseFlg()
                ' Reached when the form closes before Shown has finished, for example after a Load
                ' failure. The owner is told to treat this as a cancel.
                OwnerForm.setCancelFlg(True)
                OwnerForm.backForm(False)
            End If

            ' Unbinding the grid happens only on paths that were not left early, so a close
            ' cancelled by a save failure keeps its results.
            dgv011BRIVIVEL100F010.DataSource = Nothing

        Catch ex As Exception
            beforeEx = ex
        Finally
            If beforeEx IsNot Nothing Then
                ErrorProc(beforeEx, True)
            End If
            beforeEx = Nothing

            '正常に終了された場合、オブジェクト破棄
            If e.Cancel = False Then
                ' Helper objects are released only when the close really goes ahead, so a
                ' cancelled close leaves the screen fully usable.
                cliGridSort = Nothing
                cliGridStyle = Nothing
                cliCombo = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' F7キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean

        ' F7 confirms the current grid row in the same way as the confirm button. It always
        ' returns True once UpdProc returns without throwing.
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            ' The base handler runs first, and then the selection is confirmed.
            MyBase.F7KeyProc()

            '確定処理
            UpdProc()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' F12キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean

        ' F12 closes without confirming, so fret stays at its current value and the owner receives
        ' it through FormClosing.
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            MyBase.F12KeyProc()

            ' Validation is switched off so that closing is not blocked when the control losing
            ' focus holds invalid input.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            '閉じる処理を呼び出す
            EndProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>F11キー押下処理</summary>
    Public Overrides Function F11KeyProc() As Boolean

        ' F11 runs the same search as the search button. Unlike the button, it rethrows errors to
        ' the caller instead of reporting them itself.
        log(clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()

            SearchProc()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>ENTER キー押下処理</summary>
    Public Overrides Function EnterProc() As Boolean

        ' Enter confirms only when the grid is the active control and has a valid current cell.
        ' Otherwise the base class handles Enter as usual.
        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try

            If Me.ActiveControl.Name = dgv011BRIVIVEL100F010.Name Then
                If dgv011BRIVIVEL100F010.CurrentCell Is Nothing _
                    OrElse dgv011BRIVIVEL100F010.CurrentCell.ColumnIndex < 0 _
                    OrElse dgv011BRIVIVEL100F010.CurrentCell.RowIndex < 0 Then
                    '選択された行が無い場合は通常のENTER処理
                Else
                    'グリッドにフォーカスがある時の処理
                    UpdProc()
                    ' Returning here skips the base Enter handling, so focus does not move on
                    ' after a row has been confirmed.
                    Return True
                End If
            End If

            ' Reached for any other active control, or for the grid with no current cell.
            Return MyBase.EnterProc

        Catch ex As Exception
            Throw
        End Try

    End Function


#End Region

#Region "終了処理"
    ''' <summary>
    ''' 確定ボタンクリック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(sender As Object, e As EventArgs) Handles btn004BRIVIVEL000F010.Click

        ' Errors from UpdProc are reported here, so a failed confirm leaves the form open.
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")

        Try
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 終了ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(sender As Object, e As EventArgs) Handles btn005BRIVIVEL000F010.Click

        ' Closing through EndProc runs FormClosing, which passes the current fret to the owner.
        ' Without a prior confirm, that is the cancel result.
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")

        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタン（検索）イベント"

    ''' <summary>
    ''' クリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn010BRIVIVEL100F010_Click(sender As Object, e As EventArgs) Handles btn010BRIVIVEL100F010.Click

        ' Same search as F11, but any error is reported here and does not propagate.
        log(clsSysMst.logLevel.NRM, "btn010BRIVIVEL100F010_Click", "検索ボタンクリック Start")

        Try
            '検索処理を呼び出す
            SearchProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region


#Region "データグリッドビュー"

    ''' <summary>
    ''' 医療機関一覧グリッドヘッダークリックイベント(独自ソート)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv011BRIVIVEL100F010_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv011BRIVIVEL100F010.ColumnHeaderMouseClick

        ' Header clicks do nothing on an empty grid or on columns whose sort mode is not
        ' Programmatic. Other columns are sorted by cliGridSort using the column's bound field
        ' name and index.
        log(clsSysMst.logLevel.NRM, "dgv011BRIVIVEL100F010_ColumnHeaderMouseClick", "医療機関一覧グリッド列ヘッダクリック（独自ソート） Start")

        Try
            'データグリッドにデータがない場合、処理終了
            If DirectCast(sender, DataGridView).Rows.Count <= 0 Then Return

            'カラムヘッダープログラムソートタイプ以外の場合、処理終了
            If DirectCast(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then Return

            'データグリッドのソート処理
            cliGridSort.SortRow(DirectCast(sender, DataGridView), DirectCast(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, e.ColumnIndex)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' 医療機関一覧グリッドダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv011BRIVIVEL100F010_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv011BRIVIVEL100F010.CellDoubleClick

        ' Double-clicking a data row confirms it. A RowIndex below zero means the header was
        ' double-clicked and is ignored.
        log(clsSysMst.logLevel.NRM, "dgv011BRIVIVEL100F010_CellDoubleClick", "医療機関一覧グリッドダブルクリック Start")

        Try

            If e.RowIndex < 0 Then Return

            '確定処理
            UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region
End Class
