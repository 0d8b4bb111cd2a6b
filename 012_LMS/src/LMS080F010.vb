' Maintains the division records of managed items: rows of LTM_DIV1 (kind 1) and LTM_DIV2 (kind
' 2), keyed by managed item code and division code, each holding a name, short name, group code,
' display order and fixed code 1. At load the form reads every division of both kinds into one
' grid and caches which kinds each managed item offers. Choosing an item rebuilds the kind combo,
' choosing a kind filters the grid and reloads the group combo, and typing a code fills the detail
' boxes from the grid's table. Save, delete and copy write to the database, then reload the whole
' grid and filter it again. GotFocus handlers record a field's text and Validated handlers act
' only when it changed, so code that changes those fields must also refresh the saved values;
' child screens report back through rcvData.
Imports System.Globalization
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Screen class built on LMS000F010, whose members it calls and overrides: log, ErrorProc,
''' addErrList, nextForm and the function-key hooks. Its fields hold the parent form, helper
''' objects, the cached kind list for every managed item, the working table of the kind combo and
''' the last processed text of the three key inputs.
''' </summary>
Public Class LMS080F010
    Inherits LMS000F010

#Region "変数宣言"
    '親フォーム
    Private pFrm As frmBase

    '管理物マスタCTL
    Private cliLTM_MNGITEM As New clsLTM_MNGITEM

    '一覧制御CTL
    Private cliGridStyle As clsGridStyle

    '管理物を取得する為の製品マスタCTL
    Private cliXTM_PRODUCT As New clsXTM_PRODUCT

    '複写ソース用データテーブル
    Private m_dtCopySource As DataTable = Nothing

    '管理物グループ検索画面クラス
    Private cliBRIVIVEL240F010 As BRIVIVEL240F010 = Nothing

    Private Div1GrpCd_tmp As String
    Private Div2GrpCd_tmp As String

    '区分グループコードコンボボックス用
    Private dt_cmbDivGrp As DataTable = Nothing

    '区分グループ保守(区分１)画面クラス
    Private frmLMS080F020 As LMS080F020 = Nothing

    '区分グループ保守(区分２)画面クラス
    Private frmLMS080F030 As LMS080F030 = Nothing

    ''' <summary>
    ''' Text of the managed item combo when it last gained focus or was last processed. cmb002
    ''' Validated compares against it, so the screen is rebuilt only when the item really changed.
    ''' </summary>
    Private MngItem_tmp As String
    ''' <summary>
    ''' Last processed division code text. txt005 Validated compares against it, ignoring case, kana
    ''' type and width, before filling the detail boxes.
    ''' </summary>
    Private Div1_CD_tmp As String
    ''' <summary>
    ''' Last processed kind text, "1" or "2". cmb019 Validated compares against it before clearing
    ''' the inputs and reloading the group combo.
    ''' </summary>
    Private Div_CD_tmp As String

    '区分コードコンボボックスデータ取得
    Private cmbMngData As New DataTable

    '区分コードデータテーブル
    Private comboSorce As New DataTable

#End Region

#Region "イベント"
#Region "フォームロード"

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LMS080F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stops if the form was disposed before its Load event ran, so no combos are bound and no
        ' queries run on a dead form.
        If Me.IsDisposed Then
            Return
        End If

        '初期イベント
        log(clsSysMst.logLevel.NRM, "LMS080F010_Load", "区分コンボ画面＿初期設定 Start")
        ' Any failure during setup is handed to ErrorProc, and then CancelProc is called.
        Try
            '親フォームの設定
            pFrm = Me.Owner

            '一覧制御CTL
            cliGridStyle = New clsGridStyle()

            'グリッドの高さ設定
            cliGridStyle.setGridHeight(Me.dgv016LMS080F010)

            '区分コンボボックスデータ取得
            cmbMngData = getCmbMngCon()

            '区分コンボボックス用データテーブル
            comboSorce.Columns.Add("MNGITEM_CD", GetType(String))
            ' comboSorce gets its three columns once, here. SelDivCD_Mng later only clears and
            ' refills its rows, so these columns must exist before any item is chosen.
            comboSorce.Columns.Add("DIV_CD", GetType(String))
            comboSorce.Columns.Add("TITLE", GetType(String))

            '管理物CMBをセット
            Me.cmb002LMS080F010.DisplayMember = "MNGITEM_CD"
            Me.cmb002LMS080F010.DisplayMemberEx = "MNGITEM_NM"
            Me.cmb002LMS080F010.ValueMember = "MNGITEM_CD"
            ' DisplayMember, DisplayMemberEx and ValueMember are set before DataSource, so the
            ' list binds with the right columns from the start. The list holds only items that
            ' getMngCmb accepts: a division 1 or 2 title is set and its flag marks the combo type.
            Me.cmb002LMS080F010.DataSource = getMngCmb()
            Me.cmb002LMS080F010.setDropDownWidth()

            '区分一覧表示
            Me.dgv016LMS080F010.AutoGenerateColumns = False
            ' Columns are not generated from the query, so only the grid's defined columns appear.
            ' Query columns the grid does not define still stay in the bound DataTable, where
            ' setDgvRowVisible, setInput and chkDataCount read them by name.
            Me.dgv016LMS080F010.DataSource = getAllDiv1()
            ' The kind combo is not bound here. It stays empty until a managed item is chosen and
            ' SelDivCD_Mng fills it.
            Me.cmb019LMS080F010.setDropDownWidth()

            '固定コード1コンボボックス設定
            cmb014LMS080F010.DisplayMember = "FIXED_CD"
            cmb014LMS080F010.ValueMember = "FIXED_CD"
            ' The fixed code 1 list from clsConst.getDiv1Fix1 serves both kinds. ChkData treats
            ' the value "1" specially.
            cmb014LMS080F010.DataSource = clsConst.getDiv1Fix1()
            cmb014LMS080F010.setDropDownWidth()

            'ReportIdセット
            pRepId = clsReportMastFunc.Enum_ReportId.eLMS080R010

            '複写ソースのコンボボックスを設定
            cmb023LMS080F010.DisplayMember = "MNGITEMCMB_CD"
            cmb023LMS080F010.DisplayMemberEx = "MNGITEMCMB_NM"
            cmb023LMS080F010.ValueMember = "MNGITEMCMB_CD"
            ' The copy source table is kept in a field so that FormClosing can dispose it.
            m_dtCopySource = clsConst.getMngDefMstGetFrom(clsConst.Enum_MngDefMstGetFrom.Dept)
            cmb023LMS080F010.DataSource = m_dtCopySource
            cmb023LMS080F010.setDropDownWidth()

            '診療情報管理オプションがあるかをチェック
            If cliXTM_PRODUCT.chkLicense(clsXTM_PRODUCT.Enum_Product_No.MEDICAL) Then
                '診療科の複写を許可
                lbl022LMS080F010.Visible = True
                ' The copy label, combo and button are shown and enabled together only when
                ' chkLicense accepts the medical product. Otherwise all of them are hidden and
                ' disabled, so CopyFromMTM cannot be started from the button.
                cmb023LMS080F010.Visible = True
                cmb023LMS080F010.Enabled = True
                lbl024LMS080F010.Visible = True
                lbl025LMS080F010.Visible = True
                btn026LMS080F010.Visible = True
                btn026LMS080F010.Enabled = True
            Else
                '診療科の複写を不許可
                lbl022LMS080F010.Visible = False
                cmb023LMS080F010.Visible = False
                cmb023LMS080F010.Enabled = False
                lbl024LMS080F010.Visible = False
                lbl025LMS080F010.Visible = False
                btn026LMS080F010.Visible = False
                btn026LMS080F010.Enabled = False
            End If

        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)

            '×ボタンクリック処理
            Call CancelProc()
        End Try
    End Sub
#End Region

#Region "フォームクロージング"

    ''' <summary>
    ''' フォームクローズイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LMS080F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'クローズ処理
        Call log(clsSysMst.logLevel.NRM, "LMS080F010_FormClosing", "区分コンボ画面＿閉じる Start")
        Try
            Call setCloseFlg()
            ' The parent taken from Owner at load is called with backForm(False). If anything here
            ' throws, ErrorProc gets it and the Finally block still releases every field.
            pFrm.backForm(False)

        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        Finally
            '終了処理

            '親フォーム
            pFrm = Nothing

            '管理物マスタCTL
            cliLTM_MNGITEM = Nothing

            '一覧制御CTL
            cliGridStyle = Nothing

            '複写ソースデータテーブル
            If m_dtCopySource IsNot Nothing Then
                ' Data tables created by this form are disposed. The helper objects are only
                ' dropped, and the grid is unbound so that it no longer refers to the division
                ' table.
                m_dtCopySource.Dispose()
            End If
            m_dtCopySource = Nothing

            '製品マスタCTL
            cliXTM_PRODUCT = Nothing

            '区分グループコードコンボボックス用データテーブル
            If dt_cmbDivGrp IsNot Nothing Then
                dt_cmbDivGrp.Dispose()
            End If
            dt_cmbDivGrp = Nothing

            MngItem_tmp = Nothing
            Div1_CD_tmp = Nothing
            dgv016LMS080F010.DataSource = Nothing

            'コンボデータ値取得
            cmbMngData = Nothing
            comboSorce = Nothing
            Div_CD_tmp = Nothing
        End Try
    End Sub
#End Region

#Region "選択処理"

    ''' <summary>
    ''' 保存ボタンクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn006LMS000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn006LMS000F010.Click

        log(clsSysMst.logLevel.NRM, "btn006LMS000F010_Click", "保存ボタンクリック Start")
        Try
            ' UpdProc validates, writes and reloads. Any exception it rethrows is handed to
            ' ErrorProc here instead of leaving the event.
            UpdProc()

        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 削除ボタンクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn007LMS000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007LMS000F010.Click

        log(clsSysMst.logLevel.NRM, "btn007LMS000F010_Click", "削除ボタンクリック Start")
        Try
            ' DelProc asks for confirmation and deletes. Exceptions it rethrows are handed to
            ' ErrorProc.
            DelProc()
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 管理物グループ検索ボタンクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn001LMS080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001LMS080F010.Click
        log(clsSysMst.logLevel.NRM, "btn001LMS080F010_Click", "管理物グループ検索ボタンクリック Start")
        Try
            ' Opens the managed item search. The chosen item comes back later through rcvData.
            SearchMNGITEM_GRP()
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 区分グループ保守ボタンクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn027LMS080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn027LMS080F010.Click
        log(clsSysMst.logLevel.NRM, "btn027LMS080F010_Click", "区分グループ保守ボタンクリック Start")
        Try
            ' The group maintenance screen depends on the kind text: "1" opens LMS080F020, "2"
            ' opens LMS080F030, and anything else, including empty, does nothing. A new instance
            ' is created on every click. When it returns, rcvData reloads the group combo and
            ' keeps the group code that was typed.
            Select Case cmb019LMS080F010.Text
                Case "1"
                    frmLMS080F020 = Nothing
                    frmLMS080F020 = New LMS080F020
                    Me.nextForm(frmLMS080F020)
                Case "2"
                    frmLMS080F030 = Nothing
                    frmLMS080F030 = New LMS080F030
                    Me.nextForm(frmLMS080F030)
                Case Else
                    Exit Select
            End Select

        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 複写ボタンクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn026LMS080F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn026LMS080F010.Click
        log(clsSysMst.logLevel.NRM, "btn026LMS080F010_Click", "複写ボタンクリック Start")
        Try
            ' CopyFromMTM checks the inputs and asks for confirmation before anything is written.
            CopyFromMTM()
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 区分コンボデータグリッドダブルクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgv016LMS080F010_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv016LMS080F010.CellDoubleClick
        log(clsSysMst.logLevel.NRM, "dgv023LMS080F010_CellDoubleClick", "区分データグリッドダブルクリック Start")
        Try
            ' A double-click on a header cell has a row or column index of -1 and is ignored.
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            SelLTM_DIV1()
            ' SelLTM_DIV1 sets the key boxes from code, so their saved texts are refreshed here.
            ' Otherwise the next Validated events would see a change and clear or reload what was
            ' just taken from the grid.
            MngItem_tmp = cmb002LMS080F010.Text
            Div1_CD_tmp = txt005LMS080F010.Text
            Div_CD_tmp = cmb019LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理物コードフォーカス時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb002LMS080F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002LMS080F010.GotFocus
        log(clsSysMst.logLevel.NRM, "cmb002LMS080F010_GotFocus", "管理物コードフォーカス Start")

        Try
            ' Baseline that cmb002 Validated compares with.
            MngItem_tmp = cmb002LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理物コンボボックス選択時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb002LMS080F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002LMS080F010.Validated
        log(clsSysMst.logLevel.NRM, "cmb002LMS080F010_Validated", "管理物コンボ選択 Start")

        Try
            ' An unchanged item needs no rebuild. A change clears every detail box, including the
            ' kind, rebuilds the kind list for the new item and filters the grid to that item.
            If MngItem_tmp = cmb002LMS080F010.Text Then
                Exit Sub
            End If
            delInputMng()

            ' SelDivCD_Mng leaves the kind empty. The following setCmbDivGrp therefore matches
            ' neither kind and loads no group rows, and setDgvRowVisible receives an empty kind,
            ' so it shows every row of the item whose short item name is set.
            SelDivCD_Mng()
            setCmbDivGrp()

            Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)
            Call selGridRecord(0, 0)

            ' The baseline is stored only after all refresh steps succeeded. If one of them
            ' throws, the old value remains and the next validation runs the rebuild again.
            MngItem_tmp = cmb002LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 区分フォーカス時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb019LMS080F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb019LMS080F010.GotFocus
        log(clsSysMst.logLevel.NRM, "cmb019LMS080F010_GotFocus", "区分フォーカス Start")

        Try
            Div_CD_tmp = cmb019LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 区分コンボボックス選択時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb019LMS080F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb019LMS080F010.Validated
        log(clsSysMst.logLevel.NRM, "cmb019LMS080F010_Validated", "区分コンボ選択 Start")

        Try
            ' Changing the kind keeps the managed item but clears the code, names, order, fixed
            ' code and group. The grid then shows only rows of that item and kind, and the group
            ' combo is reloaded from LTM_DIV1_GRP or LTM_DIV2_GRP.
            If Div_CD_tmp = cmb019LMS080F010.Text Then
                Exit Sub
            End If

            Call delInput()

            Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)
            Call selGridRecord(0, 0)
            ' setCmbDivGrp reads the kind text, so it runs once the kind is final. It also blanks
            ' the text of the group combo.
            setCmbDivGrp()

            Div_CD_tmp = cmb019LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 区分コードフォーカス時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt005LMS080F010_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt005LMS080F010.GotFocus
        log(clsSysMst.logLevel.NRM, "txt005LMS080F010_GotFocus", "区分コードフォーカス Start")

        Try
            ' Baseline that txt005 Validated compares with.
            Div1_CD_tmp = txt005LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 区分コード入力時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt005LMS080F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt005LMS080F010.Validated
        log(clsSysMst.logLevel.NRM, "txt005LMS080F010_Validated", "区分コード入力 Start")

        Try
            ' The code counts as unchanged when it equals the saved text, ignoring case, hiragana
            ' versus katakana and half versus full width. For example "a01" after "Ａ０１" is no
            ' change. An empty box also stops here, because VB treats Nothing and "" as equal, so
            ' clearing the code leaves the detail boxes as they are.
            If CultureInfo.CurrentCulture.CompareInfo.Compare(Div1_CD_tmp, txt005LMS080F010.Text, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) = 0 OrElse txt005LMS080F010.Text = Nothing Then
                Exit Sub
            End If

            ' setInput copies the name, short name, order and fixed code from the grid's table
            ' when exactly one row matches the item, code and kind. The grid is then filtered
            ' again and the matching row selected.
            setInput()
            setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)
            Call selGridRecord(0, 0)

            Div1_CD_tmp = txt005LMS080F010.Text
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "フォームコントロールイベント"
    ''' <summary>
    ''' Runs after every sort so that the row visibility from setDgvRowVisible is applied again to
    ''' the reordered rows.
    ''' </summary>
    Private Sub dgv016LMS080F010_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv016LMS080F010.Sorted

        Try

            '一覧表示等制御===================================================================================
            '一覧の行を表示しているかを制御
            Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)

        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region
#End Region

#Region "処理"
    ''' <summary>
    ''' 区分追加・更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        ' Save sequence: ChkData must pass, and it calls nextErrForm itself when it finds errors.
        ' UpdLTM_DIV1 then writes one row, and the grid is reloaded from the database, filtered
        ' and the saved row selected. Exceptions are rethrown to the caller, which reports them.
        log(clsSysMst.logLevel.DBG, "UpdProc", "区分追加・更新処理 Start")

        Try
            If Not ChkData() Then
                Exit Sub
            End If

            '更新用SQL実行
            UpdLTM_DIV1()

            '一覧再表示
            dgv016LMS080F010.DataSource = getAllDiv1()

            '一覧の行を表示しているかを制御
            Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)

            'レコード選択処理
            Call selGridRecord(0, 0)

            '入力項目クリア
            Call delInput()
            ' selGridRecord had to run before delInput, because it finds the saved row from the
            ' item, code and kind still in the boxes. Focus then goes to the code box for the next
            ' entry.
            txt005LMS080F010.Select()

        Catch ex As Exception
            '例外エラー処理
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean
        ' Returns True only when no error was collected. ValidateChildren first raises the
        ' validation events of every child control, which also runs the Validated handlers of the
        ' key boxes. If it returns False, the method stops without any error list.
        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック Start")

        ' ret stays False. True is returned directly from the success branch, so every path that
        ' reaches the end returns False.
        Dim ret As Boolean = False

        Try
            '各コントロール内の入力チェック
            If Not Me.ValidateChildren Then
                Return False
            End If

            '必須入力チェック（MultiCmb）
            If String.IsNullOrEmpty(cmb002LMS080F010.Text) Then
                Call Me.addErrList("E0001", cmb002LMS080F010.Name, btn001LMS080F010.Text, Nothing)
            End If

            '必須入力チェック（MultiCmb）
            If String.IsNullOrEmpty(cmb019LMS080F010.Text) Then
                Call Me.addErrList("E0001", cmb019LMS080F010.Name, lbl018LMS080F010.Text, Nothing)
            End If

            '必須入力チェック
            If String.IsNullOrEmpty(txt005LMS080F010.Text) Then
                Call Me.addErrList("E0001", txt005LMS080F010.Name, lbl004LMS080F010.Text, Nothing)
            Else
                ' A non-empty code must also pass clsMisc.chkSjis. Otherwise E0021 is added with
                ' the special-character wording.
                If Not clsMisc.chkSjis(txt005LMS080F010.Text) Then
                    Call Me.addErrList("E0021", txt005LMS080F010.Name, lbl004LMS080F010.Text, New String() {"特殊文字", Nothing})
                End If
            End If

            '必須入力チェック
            If String.IsNullOrEmpty(txt007LMS080F010.Text) Then
                Call Me.addErrList("E0001", txt007LMS080F010.Name, lbl006LMS080F010.Text, Nothing)
            End If

            '必須入力チェック
            If String.IsNullOrEmpty(txt009LMS080F010.Text) Then
                Call Me.addErrList("E0001", txt009LMS080F010.Name, lbl008LMS080F010.Text, Nothing)
            End If

            '区分ごとのチェック
            Select Case cmb019LMS080F010.Text
                ' This rule applies only when fixed code 1 is "1" (CStr(1)). The lookup uses
                ' clsLTM_DIV1 for kind 1 and clsLTM_DIV2 for kind 2, with the current item and
                ' code, and any returned row adds E0034. Other kind texts skip the rule; an empty
                ' kind was already recorded by the required check above.
                Case "1"
                    '固定１が１の場合、入力された区分コードと異なる任意の区分コードが同じ固定１に設定されているか確認
                    If cmb014LMS080F010.Text = CStr(1) Then
                        Dim cli As New clsLTM_DIV1()
                        Try
                            ' Using disposes the returned table. A Nothing result counts as no
                            ' conflict.
                            Using dt As DataTable = cli.getLTM_DIV1_FIXED_CD1(cmb002LMS080F010.Text, txt005LMS080F010.Text)
                                If (dt IsNot Nothing AndAlso dt.Rows.Count > 0) Then
                                    '「この固定コードは複数」というメッセージを出す
                                    Call Me.addErrList("E0034", cmb014LMS080F010.Name, lbl013LMS080F010.Text, New String() {"この固定コードは複数", Nothing})
                                End If
                            End Using
                        Finally
                            cli = Nothing
                        End Try
                    End If
                Case "2"
                    '固定１が１の場合、入力された区分コードと異なる任意の区分コードが同じ固定１に設定されているか確認
                    If cmb014LMS080F010.Text = CStr(1) Then
                        Dim cli As New clsLTM_DIV2()
                        Try
                            Using dt As DataTable = cli.getLTM_DIV2_FIXED_CD1(cmb002LMS080F010.Text, txt005LMS080F010.Text)
                                If (dt IsNot Nothing AndAlso dt.Rows.Count > 0) Then
                                    '「この固定コードは複数」というメッセージを出す
                                    Call Me.addErrList("E0034", cmb014LMS080F010.Name, lbl013LMS080F010.Text, New String() {"この固定コードは複数", Nothing})
                                End If
                            End Using
                        Finally
                            cli = Nothing
                        End Try
                    End If
            End Select


            'エラーリストが1件以上あるとき警告画面表示
            If Me.getErrCount > 0 Then
                ' All checks above add their entries first, and the whole list is then handed to
                ' nextErrForm at once. For example, an empty code and an empty name give two
                ' entries and one error screen.
                Call Me.nextErrForm()
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 区分マスタ更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdLTM_DIV1()
        ' Writes one division row for the current kind. The key row is first read with UPDLOCK,
        ' ROWLOCK and NOWAIT. On SQL Server, NOWAIT makes that read fail at once with a lock error
        ' when another session holds the row, instead of waiting for it.
        log(clsSysMst.logLevel.DBG, "UpdLTM_DIV1", "区分マスタ更新 Start")

        Dim rtn As Integer
        Dim paramList As New ArrayList

        Try
            ' A new clsDB is opened for each call and disposed by Using. On failure, an open
            ' transaction is rolled back before the exception is rethrown.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Try
                    Select Case cmb019LMS080F010.Text
                        Case "1"
                            'レコードロック
                            'MNGITEM_CD, DIV1_CD, DIV1_NM, DIV1_RNM, DIV1_GRP_CD, DSPORDER, FIXED_CD1
                            db.setSQL("SELECT " & _
                          "MNGITEM_CD,DIV1_CD,DIV1_NM,DIV1_RNM,DIV1_GRP_CD,DSPORDER,FIXED_CD1" & _
                          " FROM LTM_DIV1 WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                          " WHERE MNGITEM_CD=@MNGITEM_CD AND DIV1_CD=@DIV1_CD", False)
                            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                            db.setVal("@DIV1_CD", txt005LMS080F010.Text)
                            rtn = db.execQuery(GetType(datLMS080F010_Rec), paramList, True)

                            ' The count read decides the statement: zero rows means the key is new
                            ' and a full INSERT is prepared, one row means an UPDATE of every
                            ' non-key column, and any other count leaves without writing.
                            ' Parameters are declared after this choice because both statements
                            ' use the same names.
                            Select Case rtn
                                Case 0
                                    db.setSQL("INSERT INTO LTM_DIV1 ( " & _
                                  " MNGITEM_CD," & _
                                  " DIV1_CD," & _
                                  " DIV1_NM," & _
                                  " DIV1_RNM," & _
                                  " DIV1_GRP_CD," & _
                                  " DSPORDER," & _
                                  " FIXED_CD1," & _
                                  " LASTUPDUSER_CD," & _
                                  " LASTUPD_DT" & _
                                  ") VALUES ( " & _
                                  "@MNGITEM_CD," & _
                                  "@DIV1_CD," & _
                                  "@DIV1_NM," & _
                                  "@DIV1_RNM," & _
                                  "@DIV1_GRP_CD," & _
                                  "@DSPORDER," & _
                                  "@FIXED_CD1," & _
                                  "@LASTUPDUSER_CD," & _
                                  "@LASTUPD_DT" & _
                                  ")", False)
                                Case 1
                                    db.setSQL("UPDATE LTM_DIV1 SET" & _
                                      " DIV1_NM=@DIV1_NM," & _
                                      "DIV1_RNM=@DIV1_RNM," & _
                                      "DIV1_GRP_CD=@DIV1_GRP_CD," & _
                                      "DSPORDER=@DSPORDER," & _
                                      "FIXED_CD1=@FIXED_CD1," & _
                                      "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                      "LASTUPD_DT=@LASTUPD_DT " & _
                                      " WHERE MNGITEM_CD=@MNGITEM_CD AND DIV1_CD=@DIV1_CD", False)
                                Case Else
                                    Exit Sub
                            End Select
                            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV1_NM", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV1_RNM", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV1_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                            db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                            db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                            db.setVal("@DIV1_CD", txt005LMS080F010.Text)
                            db.setVal("@DIV1_NM", txt007LMS080F010.Text)
                            db.setVal("@DIV1_RNM", txt009LMS080F010.Text)
                            db.setVal("@DIV1_GRP_CD", cmb028LMS080F010.Text)
                            ' Display order is sent as an integer. CInt rounds half to even, so
                            ' 2.5 becomes 2 and 3.5 becomes 4. Whether the order box is empty is
                            ' passed as the third argument.
                            db.setVal("@DSPORDER", CInt(num011LMS080F010.DblValue), _
                                      String.IsNullOrEmpty(num011LMS080F010.Text))
                            db.setVal("@FIXED_CD1", cmb014LMS080F010.Text)
                            ' LASTUPDUSER_CD and LASTUPD_DT record the login id and the local
                            ' clock time of this save.
                            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                            db.setVal("@LASTUPD_DT", Now)
                            rtn = db.execNonQuery()
                        ' Kind 2 repeats the kind 1 steps against LTM_DIV2 and its DIV2_* columns.
                        ' The same form controls supply the values.
                        Case "2"
                            '区分２

                            db.setSQL("   SELECT MNGITEM_CD" & _
                        "       , DIV2_CD" & _
                        "       , DIV2_NM" & _
                        "       , DIV2_RNM" & _
                        "       , DIV2_GRP_CD" & _
                        "       , DSPORDER" & _
                        "       , FIXED_CD1" & _
                        "    FROM LTM_DIV2  WITH(UPDLOCK,ROWLOCK,NOWAIT)" & _
                        "    WHERE MNGITEM_CD=@MNGITEM_CD" & _
                        "     AND DIV2_CD=@DIV2_CD", False)
                            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                            db.setVal("@DIV2_CD", txt005LMS080F010.Text)
                            rtn = db.execQuery(GetType(datLMS080F010_2_Rec), paramList, True)
                            Select Case rtn
                                Case 0
                                    db.setSQL("INSERT INTO LTM_DIV2 ( " & _
                                  "          MNGITEM_CD" & _
                                  "        , DIV2_CD" & _
                                  "        , DIV2_NM" & _
                                  "        , DIV2_RNM" & _
                                  "        , DIV2_GRP_CD" & _
                                  "        , DSPORDER" & _
                                  "        , FIXED_CD1" & _
                                  "        , LASTUPDUSER_CD" & _
                                  "        , LASTUPD_DT " & _
                                  ") VALUES ( " & _
                                  "         @MNGITEM_CD" & _
                                  "        ,@DIV2_CD" & _
                                  "        ,@DIV2_NM" & _
                                  "        ,@DIV2_RNM" & _
                                  "        ,@DIV2_GRP_CD" & _
                                  "        ,@DSPORDER" & _
                                  "        ,@FIXED_CD1" & _
                                  "        ,@LASTUPDUSER_CD" & _
                                  "        ,@LASTUPD_DT)", False)
                                Case 1
                                    db.setSQL("UPDATE LTM_DIV2  " & _
                                  "  SET DIV2_NM = @DIV2_NM   " & _
                                  "  , DIV2_RNM=@DIV2_RNM   " & _
                                  "  , DIV2_GRP_CD=@DIV2_GRP_CD   " & _
                                  "  , DSPORDER=@DSPORDER   " & _
                                  "  , FIXED_CD1=@FIXED_CD1   " & _
                                  "  , LASTUPDUSER_CD=@LASTUPDUSER_CD   " & _
                                  "  , LASTUPD_DT=@LASTUPD_DT" & _
                                  " WHERE MNGITEM_CD=@MNGITEM_CD " & _
                                  "  AND DIV2_CD=@DIV2_CD", False)
                                Case Else

                                    Exit Sub
                            End Select
                            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV2_NM", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV2_RNM", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV2_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                            db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                            db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                            db.setVal("@DIV2_CD", txt005LMS080F010.Text)
                            db.setVal("@DIV2_NM", txt007LMS080F010.Text)
                            db.setVal("@DIV2_RNM", txt009LMS080F010.Text)
                            ' The group combo text holds a kind 2 group code here, because
                            ' setCmbDivGrp loads kind 2 groups under the DIV1_GRP_CD column name.
                            db.setVal("@DIV2_GRP_CD", cmb028LMS080F010.Text)
                            db.setVal("@DSPORDER", CInt(num011LMS080F010.DblValue), _
                                      String.IsNullOrEmpty(num011LMS080F010.Text))
                            db.setVal("@FIXED_CD1", cmb014LMS080F010.Text)
                            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                            db.setVal("@LASTUPD_DT", Now)

                            rtn = db.execNonQuery()
                        Case Else
                            '入力時にチェック済み
                            Exit Sub
                    End Select

                    ' rtn now holds the number of rows affected by the INSERT or UPDATE. Any count
                    ' other than 1 only ends the method.
                    If rtn <> 1 Then
                        Exit Sub
                    End If
                Catch ex As Exception
                    If (db.statTran) Then db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        Finally
            paramList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 区分行削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function DelProc() As Boolean
        ' Deletes only when chkDataCount finds exactly one row of the grid's table matching the
        ' item, code and kind, and the user answers Yes to Q0005, whose default is the second
        ' button. Returns True only after a deletion. Otherwise it shows I0001 when any key box is
        ' empty, or E0005 when all three are filled but no row matches.
        log(clsSysMst.logLevel.DBG, "DelProc", "区分削除処理 Start")

        Try
            If chkDataCount() = True Then
                If Me.confMsg("Q0005", MessageBoxDefaultButton.Button2, _
                               New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                    ' getGridCount must run before the reload, because it finds the index of the
                    ' row about to go, for example 4. After the reload, selGridRecord(4, 1)
                    ' selects row 4 again, which is now the next record, or the last row when 4
                    ' equals the new row count.
                    Dim rowCnt As Integer = getGridCount()

                    Call DelLTM_DIV1()

                    dgv016LMS080F010.DataSource = getAllDiv1()

                    Call selGridRecord(rowCnt, 1)
                    ' setDgvRowVisible runs after the selection here. It clears the current cell
                    ' and marks row 0 as selected itself.
                    Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)

                    Call delInput()

                    DelProc = True
                End If
            Else
                If cmb002LMS080F010.Text = Nothing OrElse _
                    txt005LMS080F010.Text = Nothing OrElse _
                     cmb019LMS080F010.Text = Nothing Then
                    Call showMsg("I0001")
                Else
                    Call showMsg("E0005")
                End If
            End If
            ' Focus returns to the code box whether or not anything was deleted.
            txt005LMS080F010.Select()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 区分マスタ行削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelLTM_DIV1()
        ' Deletes the row with the current item and code from LTM_DIV1 or LTM_DIV2, chosen by
        ' kind. The delete runs inside an explicit transaction that is committed after the
        ' statement and rolled back on any exception.
        log(clsSysMst.logLevel.DBG, "DelLTM_DIV1", "区分マスタ削除 Start")

        Dim rtn As Integer

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Try
                    db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    Select Case cmb019LMS080F010.Text
                        Case "1"
                            'SQL生成
                            db.setSQL("DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=@MNGITEM_CD AND DIV1_CD=@DIV1_CD", False)
                            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)

                            db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                            db.setVal("@DIV1_CD", txt005LMS080F010.Text)

                        Case "2"
                            'SQL生成
                            db.setSQL("DELETE FROM       LTM_DIV2 WHERE MNGITEM_CD=@MNGITEM_CD   AND DIV2_CD=@DIV2_CD", False)
                            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            db.setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)

                            db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                            db.setVal("@DIV2_CD", txt005LMS080F010.Text)
                    End Select

                    'SQL実行
                    rtn = db.execNonQuery(False)

                    ' The commit comes before the affected-row count is examined. A count other
                    ' than 1 only leaves the method and shows no message.
                    db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                    '排他エラー
                    If rtn <> 1 Then
                        Exit Sub
                    End If

                Catch ex As Exception
                    If (db.statTran) Then db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 区分マスタレコード表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelLTM_DIV1()

        ' Copies the grid's current row into the input boxes by walking the grid columns by
        ' DataPropertyName. UNION takes its column names from its first SELECT, so kind 2 rows
        ' also arrive as DIV1_CD, DIV1_NM, DIV1_RNM and DIV1_GRP_CD, and one mapping serves both
        ' kinds.
        log(clsSysMst.logLevel.DBG, "SelLTM_DIV1", "区分マスタ表示 Start")
        Try

            ' Leaves early only when a current cell exists, its column index is not negative and
            ' its row index is negative. In every other case the method goes on to read
            ' CurrentRow.
            If dgv016LMS080F010.CurrentCell Is Nothing OrElse dgv016LMS080F010.CurrentCell.ColumnIndex < 0 Then
            ElseIf dgv016LMS080F010.CurrentCell.RowIndex >= 0 Then
            Else
                Exit Sub
            End If

            Dim iDiv As Integer = -1

            For Each dgvColumn As DataGridViewColumn In dgv016LMS080F010.Columns
                ' Column order matters. The DIV1_CD case calls SelDivCD_Mng, which builds the kind
                ' list from the item text and empties the kind box. The item column must therefore
                ' come before it so the list fits the row, and the KBN column must come after it
                ' so the row's kind is not wiped.
                Select Case dgvColumn.DataPropertyName
                    Case "MNGITEM_CD"
                        cmb002LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "DIV1_CD"
                        SelDivCD_Mng()
                        txt005LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "DIV1_NM"
                        txt007LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "DIV1_RNM"
                        txt009LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "DSPORDER"
                        num011LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "FIXED_CD1"
                        cmb014LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "KBN"
                        cmb019LMS080F010.Text = chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(dgvColumn.Index).Value)
                    Case "DIV1_GRP_CD"
                        ' Only the column position is remembered here. The group combo is loaded
                        ' by setCmbDivGrp, which needs the final item and kind, so the group is
                        ' set after the loop.
                        iDiv = dgvColumn.Index
                    Case Else
                        '何もしない
                End Select
            Next

            If iDiv <> -1 Then
                '区分グループ設定
                setCmbDivGrp()

                ' setCmbDivGrp blanks the group text, so the row's group code is put back
                ' afterwards with cliCom.setComboValue.
                cliCom.setComboValue(cmb028LMS080F010, chkNULL(dgv016LMS080F010.Rows(dgv016LMS080F010.CurrentRow.Index).Cells(iDiv).Value))
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' NULL文字をチェック
    ''' </summary>
    ''' <param name="pValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkNULL(ByVal pValue As Object) As String

        ' Turns a database null into an empty string so that DBNull cells and fields can be
        ' assigned to Text properties. Any other value goes through ToString; for example, a
        ' DSPORDER of 5 becomes "5".
        log(clsSysMst.logLevel.DBG, "chkNULL", "DBNULL対応 START")

        Try

            If Convert.DBNull.Equals(pValue) Then
                Return ""
            Else
                Return pValue.ToString
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 区分コンボ表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelDivCD_Mng()
        ' Rebuilds the kind combo for the current managed item from the cmbMngData cache read at
        ' load, without a new query. An item with both titles set gives two entries, kind "1" and
        ' kind "2", each showing its title as extra text. An item missing from the cache gives an
        ' empty list.
        log(clsSysMst.logLevel.DBG, "SelDivCD_Mng", "区分コード表示処理 Start")

        Dim dr() As DataRow


        Try
            Dim dtb As DataTable = cmbMngData

            ' The filter puts the item text, passed through cliCom.getDtItmValue, between quotes
            ' in a DataTable.Select expression on MNGITEM_CD.
            dr = dtb.Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS080F010.Text) & "'")
            dtb = Nothing

            'データソースを空にする
            comboSorce.Rows.Clear()

            '取得件数分繰り返し
            For Each row As DataRow In dr
                ' Each row is appended and then filled through index Count - 1, which is the row
                ' just added. The combo is then bound to a copy of comboSorce, so clearing
                ' comboSorce on the next item change does not touch the list the combo shows. The
                ' kind text is emptied at the end, and the user has to pick a kind.
                With comboSorce
                    'レコードの追加
                    .Rows.Add()

                    .Rows(.Rows.Count - 1)("MNGITEM_CD") = chkNULL(row("MNGITEM_CD"))
                    .Rows(.Rows.Count - 1)("DIV_CD") = chkNULL(row("DIV_CD"))
                    .Rows(.Rows.Count - 1)("TITLE") = chkNULL(row("TITLE"))
                End With
            Next

            'アイテムセット
            cmb019LMS080F010.DataSource = comboSorce.Copy()

            '区分コードセット
            cmb019LMS080F010.DisplayMember = "DIV_CD"

            '区分名称セット
            cmb019LMS080F010.DisplayMemberEx = "TITLE"

            '値セット
            cmb019LMS080F010.ValueMember = "DIV_CD"

            '値を初期化
            cmb019LMS080F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 区分一覧取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getAllDiv1() As DataTable
        ' Reads every division of both kinds for all managed items in one query. The first SELECT
        ' marks kind 1 rows KBN '1' and the second marks kind 2 rows '2'. LEFT JOINs keep
        ' divisions whose item or group row is missing, with null names. UNION drops rows that are
        ' duplicates in every column, and the result is ordered by item, kind and code. The grid
        ' is always refilled from this whole table, and filtering is done only by hiding rows.
        log(clsSysMst.logLevel.DBG, "getAllDiv1", "区分一覧 Start")
        Dim dt As New DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("     SELECT LTM_DIV1.MNGITEM_CD       , MNGITEM_NM       , MNGITEM_RNM       ," & _
                            " '1' AS KBN       , DIV1TITLE       , DIV1_CD       , DIV1_NM       , DIV1_RNM       ," & _
                            " LTM_DIV1.DIV1_GRP_CD       , LTM_DIV1_GRP.DIV1_GRP_RNM       , LTM_DIV1.FIXED_CD1       ," & _
                            " LTM_DIV1.DSPORDER    FROM LTM_DIV1    LEFT JOIN LTM_MNGITEM      ON LTM_DIV1.MNGITEM_CD = LTM_MNGITEM.MNGITEM_CD  LEFT JOIN LTM_DIV1_GRP    ON LTM_DIV1.MNGITEM_CD = LTM_DIV1_GRP.MNGITEM_CD    AND LTM_DIV1.DIV1_GRP_CD = LTM_DIV1_GRP.DIV1_GRP_CD   UNION  SELECT LTM_DIV2.MNGITEM_CD       , MNGITEM_NM       , MNGITEM_RNM       , '2' AS KBN       , DIV2TITLE       , DIV2_CD       , DIV2_NM       , DIV2_RNM       , LTM_DIV2.DIV2_GRP_CD       , LTM_DIV2_GRP.DIV2_GRP_RNM       , LTM_DIV2.FIXED_CD1       , LTM_DIV2.DSPORDER    FROM LTM_DIV2    LEFT JOIN LTM_MNGITEM      ON LTM_DIV2.MNGITEM_CD = LTM_MNGITEM.MNGITEM_CD    LEFT JOIN LTM_DIV2_GRP      ON LTM_DIV2.MNGITEM_CD = LTM_DIV2_GRP.MNGITEM_CD      AND LTM_DIV2.DIV2_GRP_CD = LTM_DIV2_GRP.DIV2_GRP_CD   ORDER BY MNGITEM_CD, KBN, DIV1_CD", False)
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    ''' <summary>
    ''' 管理物コードコンボ表示用データ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMngCmb() As DataTable
        ' Lists the managed items this screen can edit: items with a division 1 title and
        ' DIV1TEXT_FLG equal to the combo-type flag, or the same for division 2. The same
        ' condition decides which kinds getCmbMngCon returns, so every item in this list has at
        ' least one kind.
        log(clsSysMst.logLevel.DBG, "getMngCmb", "管理物コードコンボ表示用データ取得 Start")
        Dim dt As New DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa(" SELECT MNGITEM_CD      , MNGITEM_NM   FROM LTM_MNGITEM  WHERE ( (DIV1TITLE IS NOT NULL) AND (DIV1TEXT_FLG = @DIV1TEXT_FLG) )     OR ( (DIV2TITLE IS NOT NULL) AND (DIV2TEXT_FLG = @DIV2TEXT_FLG) )", False)
                db.setParamDa("@DIV1TEXT_FLG", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@DIV2TEXT_FLG", clsDB.Enum_dbType.dbNVarChar)

                ' CStr turns the enum member into its underlying number as text, which is compared
                ' with the flag columns as nvarchar.
                db.setValDa("@DIV1TEXT_FLG", CStr(clsConst.Enum_DivType_Flg.Cmb_Type))
                db.setValDa("@DIV2TEXT_FLG", CStr(clsConst.Enum_DivType_Flg.Cmb_Type))
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    ''' <summary>
    ''' 各入力項目クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInputMng()

        ' Clears the kind and every detail box except the group combo. It is used when the managed
        ' item changes, before SelDivCD_Mng rebuilds the kind list.
        log(clsSysMst.logLevel.DBG, "delInputMng", "各入力項目クリア処理 Start")
        Try
            cmb019LMS080F010.Text = Nothing
            txt005LMS080F010.Text = Nothing
            txt007LMS080F010.Text = Nothing
            txt009LMS080F010.Text = Nothing
            num011LMS080F010.Text = Nothing
            cmb014LMS080F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各入力項目クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInput()
        ' Clears the code, names, order, fixed code and group but keeps the item and kind, so the
        ' next division of the same item and kind can be entered right away.
        log(clsSysMst.logLevel.DBG, "delInput", "各入力項目クリア処理 Start")
        Try

            txt005LMS080F010.Text = Nothing
            txt007LMS080F010.Text = Nothing
            txt009LMS080F010.Text = Nothing
            num011LMS080F010.Text = Nothing
            cmb014LMS080F010.Text = Nothing
            cmb028LMS080F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各入力項目クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInputAll()
        log(clsSysMst.logLevel.DBG, "delInputAll", "全入力項目クリア処理 Start")
        Try
            cmb002LMS080F010.Text = Nothing
            txt005LMS080F010.Text = Nothing
            txt007LMS080F010.Text = Nothing
            txt009LMS080F010.Text = Nothing
            num011LMS080F010.Text = Nothing
            cmb014LMS080F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 各入力項目表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setInput()
        ' Looks up the typed code in the grid's DataTable, not in the database, by item, code and
        ' kind. With exactly one match, the name, short name, order and fixed code are loaded.
        ' With no match, those four boxes are emptied so a new code starts blank. The group combo
        ' is not touched in either case.
        log(clsSysMst.logLevel.DBG, "setInput", "各入力項目表示 Start")

        Dim dr() As DataRow

        Try
            If Not dgv016LMS080F010.DataSource Is Nothing Then

                ' The grid's DataSource is read back as the DataTable that getAllDiv1 returned.
                Dim dt As DataTable = dgv016LMS080F010.DataSource
                dr = dt.Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS080F010.Text) & "' AND " & _
                   "DIV1_CD='" & cliCom.getDtItmValue(txt005LMS080F010.Text) & "' AND " & _
                                "KBN='" & cliCom.getDtItmValue(cmb019LMS080F010.Text) & "'")
                dt = Nothing

                'データが取得できた場合
                If dr.Length = 1 And Not Me.ActiveControl.Name = btn006LMS000F010.Name Then
                    txt007LMS080F010.Text = dr(0)("DIV1_NM").ToString
                    txt009LMS080F010.Text = dr(0)("DIV1_RNM").ToString
                    num011LMS080F010.Text = dr(0)("DSPORDER").ToString
                    cmb014LMS080F010.Text = (dr(0)("FIXED_CD1").ToString)
                ElseIf Not Me.ActiveControl.Name = btn006LMS000F010.Name Then
                    txt007LMS080F010.Text = ""
                    txt009LMS080F010.Text = ""
                    num011LMS080F010.Text = ""
                    cmb014LMS080F010.Text = ""
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 区分コードデータ取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getCmbMngCon() As DataTable
        ' Returns one row per managed item and kind that has a title and the combo-type flag:
        ' DIV_CD '1' or '2', MNGITEM_CD, and the title, named TITLE in both halves of the UNION.
        ' It is read once at load into cmbMngData, so later title changes appear only after the
        ' form is opened again.
        Dim dt As New DataTable
        log(clsSysMst.logLevel.DBG, "getCmbCon", "区分コードデータ取得 Start")

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("   SELECT '1' AS DIV_CD       , MNGITEM_CD       , DIV1TITLE AS TITLE   FROM " & _
                                          " LTM_MNGITEM  WHERE  DIV1TITLE IS NOT NULL    AND  DIV1TEXT_FLG = @DIV1TEXT_FLG  UNION SELECT '2' AS DIV_CD       , MNGITEM_CD       , DIV2TITLE   FROM " & _
                                          " LTM_MNGITEM  WHERE  DIV2TITLE IS NOT NULL    AND  DIV2TEXT_FLG = @DIV2TEXT_FLG", False)
                db.setParamDa("@DIV1TEXT_FLG", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@DIV2TEXT_FLG", clsDB.Enum_dbType.dbNVarChar)

                db.setValDa("@DIV1TEXT_FLG", CStr(clsConst.Enum_DivType_Flg.Cmb_Type))
                db.setValDa("@DIV2TEXT_FLG", CStr(clsConst.Enum_DivType_Flg.Cmb_Type))
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt


    End Function

    ''' <summary>
    ''' データの有無チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkDataCount() As Boolean
        ' True when exactly one row of the grid's table matches the item, code and kind in the
        ' boxes, the same filter that setInput uses. No match or several matches return False, and
        ' so does an unbound grid, where the function falls through to its default value.
        log(clsSysMst.logLevel.DBG, "chkDataCount", "データの有無チェック Start")

        Dim dr() As DataRow

        Try
            If Not dgv016LMS080F010.DataSource Is Nothing Then

                Dim dt As DataTable = dgv016LMS080F010.DataSource
                ' Each value passes through cliCom.getDtItmValue before it is put between quotes
                ' in the Select expression.
                dr = dt.Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS080F010.Text) & "' AND " & _
                   "DIV1_CD='" & cliCom.getDtItmValue(txt005LMS080F010.Text) & "' AND " & _
                                "KBN='" & cliCom.getDtItmValue(cmb019LMS080F010.Text) & "'")
                dt = Nothing
                '既存区分の場合
                If dr.Length = 1 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 一覧の行制御
    ''' </summary>
    ''' <param name="pValueMngItem">管理物コードの値</param>
    ''' <param name="pValueKBN">区分の値</param>
    ''' <remarks></remarks>
    Private Sub setDgvRowVisible(ByVal pValueMngItem As String, ByVal pValueKBN As String)
        ' Filters the grid by hiding rows, not by filtering the data. With item and kind both set,
        ' only rows of that item and kind are shown. With only the item set, rows of that item
        ' with a non-empty item short name are shown. With neither set, every row is shown. VB
        ' compares a string with Nothing as if it were empty, so an empty box counts as not set.
        log(clsSysMst.logLevel.DBG, "setDgvRowVisible", "一覧の行制御 START")

        Try
            Dim rows As DataGridViewRow
            Dim drv As DataRow

            ' The current cell is cleared first, because a DataGridView cannot hide the row that
            ' holds the current cell.
            dgv016LMS080F010.CurrentCell = Nothing
            For Each rows In dgv016LMS080F010.Rows
                drv = CType(rows.DataBoundItem, DataRowView).Row

                ' Rows whose data row is marked deleted are skipped, because their fields can no
                ' longer be read.
                If (drv.RowState = DataRowState.Deleted) Then
                    Continue For

                ElseIf (pValueMngItem <> Nothing AndAlso pValueKBN <> Nothing) Then
                    ' Values are compared with plain case-sensitive string equality, unlike the
                    ' culture comparison in getGridCount.
                    If drv("MNGITEM_CD").ToString() = pValueMngItem AndAlso drv("KBN").ToString() = pValueKBN Then
                        rows.Visible = True
                    Else
                        rows.Visible = False
                    End If
                ElseIf pValueMngItem <> Nothing Then
                    '管理物が入力されている場合、短縮名と管理物コードを信用コードから抽出
                    If drv("MNGITEM_CD").ToString() = pValueMngItem AndAlso drv("MNGITEM_RNM").ToString() <> Nothing Then
                        rows.Visible = True
                    Else
                        rows.Visible = False
                    End If
                Else
                    '管理物が入力されていない場合
                    rows.Visible = True
                End If

            Next

            ' Afterwards, row 0 is marked as selected even if it has just been hidden.
            If dgv016LMS080F010.Rows.Count > 0 Then
                dgv016LMS080F010.Rows(0).Selected = True
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' グリッドの選択レコード取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getGridCount() As Integer
        ' Returns the index of the last grid row whose cells at positions 0, 3 and 10 equal the
        ' item, code and kind boxes, ignoring case, kana type and width. Hidden rows are included.
        ' The positions follow the grid's column order, so moving columns changes what is
        ' compared. For example, matches at rows 2 and 7 return 7. A match only at row 0 returns
        ' 0, the same value as no match.
        log(clsSysMst.logLevel.DBG, "getGridCount", "グリッドの選択レコード取得 Start")

        Dim selectNo As Integer


        Try
            selectNo = 0

            For idx As Integer = 0 To dgv016LMS080F010.RowCount - 1
                Dim wCd As String = dgv016LMS080F010.Rows(idx).Cells.Item(0).Value
                Dim wDiv As String = dgv016LMS080F010.Rows(idx).Cells.Item(3).Value
                Dim wItm As String = dgv016LMS080F010.Rows(idx).Cells.Item(10).Value
                If CultureInfo.CurrentCulture.CompareInfo.Compare(cmb002LMS080F010.Text, wCd, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) <> 0 OrElse _
                   CultureInfo.CurrentCulture.CompareInfo.Compare(txt005LMS080F010.Text, wDiv, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) <> 0 OrElse _
                   CultureInfo.CurrentCulture.CompareInfo.Compare(cmb019LMS080F010.Text, wItm, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) <> 0 Then
                    Continue For
                End If
                selectNo = idx
            Next

            Return selectNo
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' グリッドのレコード選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub selGridRecord(ByVal selectNo As Integer, ByVal Prc As Integer)
        ' With Prc 0 the passed index is ignored: getGridCount finds the row from the boxes, a
        ' non-zero result is selected and scrolled to the top, and otherwise row 0 is selected
        ' only if it is visible. With Prc 1 the passed index is used after a deletion: 0 selects
        ' nothing, an index equal to the row count selects the last row, a smaller index selects
        ' that row, and a larger one does nothing. For example, with 6 rows left, index 6 selects
        ' row 5.
        log(clsSysMst.logLevel.DBG, "selGridRecord", "グリッドのレコード選択処理 Start")

        Try
            Select Case Prc
                Case 0
                    selectNo = getGridCount()

                    If selectNo <> 0 Then
                        dgv016LMS080F010.Rows(selectNo).Selected = True
                        dgv016LMS080F010.FirstDisplayedScrollingRowIndex = selectNo
                        Exit Select
                    End If

                    If dgv016LMS080F010.Rows.Count > 0 AndAlso dgv016LMS080F010.Rows(0).Visible Then
                        dgv016LMS080F010.Rows(0).Selected = True
                        dgv016LMS080F010.FirstDisplayedScrollingRowIndex = 0
                    End If

                Case 1
                    Select Case selectNo
                        Case 0
                        ' Cases are tested in order, so for an empty grid an index of 0 hits the
                        ' first case and no row is touched.
                        Case dgv016LMS080F010.RowCount
                            dgv016LMS080F010.Rows(dgv016LMS080F010.RowCount - 1).Selected = True
                            dgv016LMS080F010.FirstDisplayedScrollingRowIndex = dgv016LMS080F010.RowCount - 1

                        Case Is < dgv016LMS080F010.RowCount
                            dgv016LMS080F010.Rows(selectNo).Selected = True
                            dgv016LMS080F010.FirstDisplayedScrollingRowIndex = selectNo

                    End Select
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 管理物グループ検索
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchMNGITEM_GRP()
        ' Opens BRIVIVEL240F010 in its normal search mode through nextForm, replacing any earlier
        ' instance in the field. The chosen item code arrives later in rcvData under that class's
        ' type name.
        log(clsSysMst.logLevel.DBG, "SearchMNGITEM_GRP", "管理物グループ検索 Start")

        Try

            '検索画面表示
            cliBRIVIVEL240F010 = Nothing
            cliBRIVIVEL240F010 = New BRIVIVEL240F010(BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType.eNormal)

            '画面遷移
            Me.nextForm(cliBRIVIVEL240F010)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 区分グループコードのコンボボックス設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setCmbDivGrp()
        ' Reloads the group combo for the current item from LTM_DIV1_GRP or LTM_DIV2_GRP,
        ' depending on the kind. The kind 2 columns are aliased to DIV1_GRP_CD and DIV1_GRP_NM so
        ' the combo's member names are the same for both kinds. The combo is unbound before its
        ' members change and bound again afterwards.
        log(clsSysMst.logLevel.DBG, "setCmbDivGrp", "区分グループコードのコンボボックス設定 Start")

        Try
            ' The previous table is disposed before a new one is read. For a kind other than 1 or
            ' 2 no new table is created, and dt_cmbDivGrp stays Nothing.
            If Not dt_cmbDivGrp Is Nothing Then dt_cmbDivGrp.Dispose()
            dt_cmbDivGrp = Nothing

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Select Case cmb019LMS080F010.Text
                    Case "1"
                        dt_cmbDivGrp = New DataTable()
                        db.setSQLDa("SELECT  DIV1_GRP_CD, DIV1_GRP_NM FROM LTM_DIV1_GRP WHERE MNGITEM_CD=@MNGITEM_CD", False)
                        db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        db.setValDa("@MNGITEM_CD", cmb002LMS080F010.Text)
                        db.execQueryDa(dt_cmbDivGrp)

                        cmb028LMS080F010.DataSource = Nothing
                        cmb028LMS080F010.DisplayMember = "DIV1_GRP_CD"
                        cmb028LMS080F010.DisplayMemberEx = "DIV1_GRP_NM"
                        cmb028LMS080F010.ValueMember = "DIV1_GRP_CD"
                        cmb028LMS080F010.DataSource = dt_cmbDivGrp
                        ' The group text is cleared after every reload, so callers that want to
                        ' keep a group code must set it again after this method.
                        cmb028LMS080F010.Text = Nothing
                        cmb028LMS080F010.setDropDownWidth()

                    Case "2"
                        dt_cmbDivGrp = New DataTable()
                        db.setSQLDa("SELECT  DIV2_GRP_CD AS DIV1_GRP_CD, DIV2_GRP_NM AS DIV1_GRP_NM FROM LTM_DIV2_GRP WHERE MNGITEM_CD=@MNGITEM_CD", False)
                        db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                        db.setValDa("@MNGITEM_CD", cmb002LMS080F010.Text)
                        db.execQueryDa(dt_cmbDivGrp)

                        cmb028LMS080F010.DataSource = Nothing
                        cmb028LMS080F010.DisplayMember = "DIV1_GRP_CD"
                        cmb028LMS080F010.DisplayMemberEx = "DIV1_GRP_NM"
                        cmb028LMS080F010.ValueMember = "DIV1_GRP_CD"
                        cmb028LMS080F010.DataSource = dt_cmbDivGrp
                        cmb028LMS080F010.Text = Nothing
                        cmb028LMS080F010.setDropDownWidth()

                    Case Else
                        '何もしない
                End Select
            End Using
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 診療情報管理マスタデータからの複写
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CopyFromMTM()
        ' Replaces all divisions and groups of the chosen item and kind with copies of the
        ' department master and the department group master. The steps are: required-input check,
        ' confirmation through chkLTMCopy, then one transaction around fncLTMCopy. Afterwards the
        ' grid is reloaded and filtered, the inputs are cleared and I0006 reports the result.
        log(clsSysMst.logLevel.DBG, "CopyFromMTM", "診療情報管理マスタデータからの複写処理 Start")
        '複写の前に入力チェック
        Dim blnDO_MTMCOPY As Boolean
        Dim blnCheck_MTMCOPY As Boolean
        Try

            If Not ChkDataByLTMCopy() Then
                Exit Sub
            End If
            ' blnDO_MTMCOPY becomes True only from the confirmation result, so the transaction
            ' below is opened only after a Yes.
            blnDO_MTMCOPY = False

            '複写処理
            blnCheck_MTMCOPY = chkLTMCopy()

            If blnCheck_MTMCOPY = True Then
                blnDO_MTMCOPY = True
            End If

            ' The connection is opened even after a No, but without a Yes no transaction starts
            ' and nothing is written. A commit happens only when every delete and insert in
            ' fncLTMCopy succeeded. Any exception rolls back the whole copy.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Try
                    If blnDO_MTMCOPY = True Then
                        db.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        fncLTMCopy(db)
                        db.ctlTran(clsDB.Enum_TranMode.Commit, False)
                        '一覧再表示
                        dgv016LMS080F010.DataSource = getAllDiv1()

                        '一覧の行を表示しているかを制御
                        Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)

                        'レコード選択処理
                        Call selGridRecord(0, 0)

                        '入力項目クリア
                        Call delInput()

                        ' メッセージ
                        Call showMsg("I0006", New String() {"複写処理", Nothing})

                    End If

                Catch ex As Exception
                    If (db.statTran) Then db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 複写前の入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkDataByLTMCopy() As Boolean
        ' Required checks before copying: the item, kind and copy source combo must be filled.
        ' Unlike ChkData, it does not call ValidateChildren. Errors are collected and handed to
        ' nextErrForm, and False is returned in that case.
        log(clsSysMst.logLevel.DBG, "ChkDataByLTMCopy", "複写前の入力チェック Start")

        Dim ret As Boolean = False

        Try
            '必須入力チェック（MultiCmb）
            If String.IsNullOrEmpty(cmb002LMS080F010.Text) Then
                Call Me.addErrList("E0001", cmb002LMS080F010.Name, btn001LMS080F010.Text, Nothing)
            End If

            '必須入力チェック（MultiCmb）
            If String.IsNullOrEmpty(cmb019LMS080F010.Text) Then
                Call Me.addErrList("E0001", cmb019LMS080F010.Name, lbl018LMS080F010.Text, Nothing)
            End If

            ' The copy source combo is reported under the fixed label text 診療情報管理, not under a
            ' label control's text.
            If String.IsNullOrEmpty(cmb023LMS080F010.Text) Then
                Call Me.addErrList("E0001", cmb023LMS080F010.Name, "診療情報管理", Nothing)
            End If

            'エラーリストが1件以上あるとき警告画面表示
            If Me.getErrCount > 0 Then
                Call Me.nextErrForm()
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 診療科マスタからの複写チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkLTMCopy() As Boolean
        ' Asks the user to confirm the copy and returns True only on Yes. It first counts the
        ' item's rows in the division table and the group table of the chosen kind. If either
        ' count is non-zero, the question warns that data already exists; for example, 3 divisions
        ' and 0 groups still give the warning. For another kind both counts stay 0 and the plain
        ' question appears.
        log(clsSysMst.logLevel.DBG, "chkLTMCopy", "診療科マスタからの複写チェック Start")

        Dim ret As Boolean = False
        Dim dtLTM_DIV As DataTable = Nothing
        Dim dtLTM_DIV_GRP As DataTable = Nothing
        Dim i_LTM_DIV As Integer = 0
        Dim i_LTM_DIV_GRP As Integer = 0

        Try
            ' Both counting queries go through getLTM_DIV, which binds @MNGITEM_CD to the item
            ' box. Only the row counts are used, and the tables are disposed in Finally.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Select Case cmb019LMS080F010.Text
                    Case "1"
                        '診療科データ存在チェック
                        dtLTM_DIV = getLTM_DIV(db, _
                                                "   SELECT MNGITEM_CD" & _
                                                "       , DIV1_CD" & _
                                                "       , DIV1_NM" & _
                                                "       , DIV1_RNM" & _
                                                "       , DIV1_GRP_CD" & _
                                                "       , DSPORDER" & _
                                                "       , FIXED_CD1" & _
                                                " FROM LTM_DIV1" & _
                                                " WHERE MNGITEM_CD=@MNGITEM_CD")
                        i_LTM_DIV = dtLTM_DIV.Rows.Count

                        '診療科グループデータ存在チェック
                        dtLTM_DIV_GRP = getLTM_DIV(db, _
                                                "SELECT MNGITEM_CD DIV1_GRP_CD, DIV1_GRP_NM, DIV1_GRP_RNM, DSPORDER FROM LTM_DIV1_GRP WHERE MNGITEM_CD=@MNGITEM_CD")
                        i_LTM_DIV_GRP = dtLTM_DIV_GRP.Rows.Count

                    Case "2"
                        '診療科データ存在チェック
                        dtLTM_DIV = getLTM_DIV(db, _
                                             "SELECT MNGITEM_CD DIV2_CD, DIV2_NM, DIV2_RNM, DIV2_GRP_CD, DSPORDER, FIXED_CD1 FROM LTM_DIV2 WHERE MNGITEM_CD=@MNGITEM_CD")
                        i_LTM_DIV = dtLTM_DIV.Rows.Count

                        '診療科グループデータ存在チェック
                        dtLTM_DIV_GRP = getLTM_DIV(db, _
                                                "SELECT MNGITEM_CD DIV2_GRP_CD, DIV2_GRP_NM, DIV2_GRP_RNM, DSPORDER FROM LTM_DIV2_GRP WHERE MNGITEM_CD=@MNGITEM_CD")
                        i_LTM_DIV_GRP = dtLTM_DIV_GRP.Rows.Count

                    Case Else
                        i_LTM_DIV = 0
                        i_LTM_DIV_GRP = 0
                End Select
            End Using

            If i_LTM_DIV > 0 OrElse i_LTM_DIV_GRP <> 0 Then

                ' Both questions use Q0005 with the second button as the default. They differ only
                ' in the text inserted into the message.
                If Me.confMsg("Q0005", MessageBoxDefaultButton.Button2, _
                               New String() {"既にデータが存在します。複写", Nothing}) = MsgBoxResult.Yes Then
                    ret = True
                End If
            Else
                If Me.confMsg("Q0005", MessageBoxDefaultButton.Button2, _
                               New String() {"複写", Nothing}) = MsgBoxResult.Yes Then
                    ret = True
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            If Not dtLTM_DIV Is Nothing Then dtLTM_DIV.Dispose()
            If Not dtLTM_DIV_GRP Is Nothing Then dtLTM_DIV_GRP.Dispose()
            dtLTM_DIV = Nothing
            dtLTM_DIV_GRP = Nothing
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 診療科マスタからの複写
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Private Sub fncLTMCopy(ByVal db As clsDB)
        ' Performs the copy inside the caller's transaction on db. The source rows are read first
        ' through a separate connection, so all department data is in memory before anything is
        ' deleted. Names are cut in SQL: DEPT_NM to its first 10 characters, DEPT_RNM to 5, and
        ' the group short name to the first 5 characters of the group name. For example, a
        ' 12-character department name keeps characters 1 to 10.
        log(clsSysMst.logLevel.DBG, "fncLTMCopy", "診療科マスタからの複写開始 Start")

        Dim dtMTM_DEPT As DataTable = Nothing
        Dim dtMTM_DEPT_GRP As DataTable = Nothing


        Try

            Using db_A As New clsDB(clsSysMst.ctlConfigData, False)
                '複写元の診療科マスタからデータを取得
                dtMTM_DEPT = getMTM(db_A, _
                                    "SELECT DEPT_CD, " & _
                                         "    SUBSTRING(DEPT_NM,1,10) AS DEPT_NM, " & _
                                         "    SUBSTRING(DEPT_RNM,1,5) AS DEPT_RNM, " & _
                                         "    DEPT_GRP_CD, " & _
                                         "    DSPORDER" & _
                                         " FROM MTM_DEPT")
                '複写元の診療科グループマスタからデータを取得
                dtMTM_DEPT_GRP = getMTM(db_A, _
                                    "SELECT DEPT_GRP_CD, " & _
                                           "      DEPT_GRP_NM, " & _
                                           "      SUBSTRING(DEPT_GRP_NM,1,5) AS  DEPT_GRP_RNM, " & _
                                           "      DSPORDER " & _
                                           " FROM MTM_DEPT_GRP")

            End Using

            ' For the chosen kind, all division rows of the item are deleted and one row is
            ' inserted per department; the groups are then replaced in the same way. Department
            ' code, group code and display order are copied unchanged, so each copied division
            ' still points to its copied group. Fixed code 1 is given an empty string.
            Select Case cmb019LMS080F010.Text
                Case "1"
                    '区分マスタ・区分マスタグループマスタは管理物コードでデータを一括削除
                    db.setSQL("DELETE FROM LTM_DIV1 WHERE MNGITEM_CD=@MNGITEM_CD", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                    Dim j_stt As Integer = db.execNonQuery(False)

                    '区分マスタにデータを登録
                    db.setSQL("INSERT INTO LTM_DIV1 ( " & _
                          " MNGITEM_CD," & _
                          " DIV1_CD," & _
                          " DIV1_NM," & _
                          " DIV1_RNM," & _
                          " DIV1_GRP_CD," & _
                          " DSPORDER," & _
                          " FIXED_CD1," & _
                          " LASTUPDUSER_CD," & _
                          " LASTUPD_DT" & _
                          ") VALUES ( " & _
                          "@MNGITEM_CD," & _
                          "@DIV1_CD," & _
                          "@DIV1_NM," & _
                          "@DIV1_RNM," & _
                          "@DIV1_GRP_CD," & _
                          "@DSPORDER," & _
                          "@FIXED_CD1," & _
                          "@LASTUPDUSER_CD," & _
                          "@LASTUPD_DT" & _
                          ")", False)
                    ' The parameters are declared once after setSQL, and only their values change
                    ' per row, so one INSERT text serves every department row.
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_NM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_RNM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                    db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbInt)
                    db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    Dim dr As DataRow
                    For Each dr In dtMTM_DEPT.Rows
                        db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                        db.setVal("@DIV1_CD", dr("DEPT_CD").ToString)
                        db.setVal("@DIV1_NM", dr("DEPT_NM").ToString)
                        db.setVal("@DIV1_RNM", dr("DEPT_RNM").ToString)
                        db.setVal("@DIV1_GRP_CD", dr("DEPT_GRP_CD").ToString)
                        db.setVal("@DSPORDER", dr("DSPORDER").ToString)
                        db.setVal("@FIXED_CD1", String.Empty)
                        db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        db.setVal("@LASTUPD_DT", Now)
                        j_stt = db.execNonQuery(False)
                    Next

                    '区分マスタグループに登録
                    db.setSQL("DELETE FROM LTM_DIV1_GRP WHERE MNGITEM_CD=@MNGITEM_CD", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                    j_stt = db.execNonQuery(False)

                    db.setSQL("INSERT INTO LTM_DIV1_GRP ( " & _
                              " MNGITEM_CD," & _
                              " DIV1_GRP_CD," & _
                              " DIV1_GRP_NM," & _
                              " DIV1_GRP_RNM," & _
                              " DSPORDER," & _
                              " LASTUPDUSER_CD," & _
                              " LASTUPD_DT" & _
                              ") VALUES ( " & _
                              "@MNGITEM_CD," & _
                              "@DIV1_GRP_CD," & _
                              "@DIV1_GRP_NM," & _
                              "@DIV1_GRP_RNM," & _
                              "@DSPORDER," & _
                              "@LASTUPDUSER_CD," & _
                              "@LASTUPD_DT" & _
                              ")", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV1_GRP_RNM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                    db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    Dim drGrp As DataRow
                    For Each drGrp In dtMTM_DEPT_GRP.Rows
                        db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                        db.setVal("@DIV1_GRP_CD", drGrp("DEPT_GRP_CD").ToString)
                        db.setVal("@DIV1_GRP_NM", drGrp("DEPT_GRP_NM").ToString)
                        db.setVal("@DIV1_GRP_RNM", drGrp("DEPT_GRP_RNM").ToString)
                        db.setVal("@DSPORDER", drGrp("DSPORDER").ToString)
                        db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        db.setVal("@LASTUPD_DT", Now)
                        j_stt = db.execNonQuery(False)
                    Next

                ' Kind 2 repeats the same delete and insert steps against LTM_DIV2 and
                ' LTM_DIV2_GRP.
                Case "2"
                    '区分マスタ・区分マスタグループマスタは管理物コードでデータを一括削除
                    db.setSQL("DELETE FROM LTM_DIV2 WHERE MNGITEM_CD=@MNGITEM_CD", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                    Dim j_stt As Integer = db.execNonQuery(False)

                    '区分マスタにデータを登録
                    db.setSQL("INSERT INTO LTM_DIV2 ( " & _
                          "          MNGITEM_CD" & _
                          "        , DIV2_CD" & _
                          "        , DIV2_NM" & _
                          "        , DIV2_RNM" & _
                          "        , DIV2_GRP_CD" & _
                          "        , DSPORDER" & _
                          "        , FIXED_CD1" & _
                          "        , LASTUPDUSER_CD" & _
                          "        , LASTUPD_DT " & _
                          ") VALUES ( " & _
                          "         @MNGITEM_CD" & _
                          "        ,@DIV2_CD" & _
                          "        ,@DIV2_NM" & _
                          "        ,@DIV2_RNM" & _
                          "        ,@DIV2_GRP_CD" & _
                          "        ,@DSPORDER" & _
                          "        ,@FIXED_CD1" & _
                          "        ,@LASTUPDUSER_CD" & _
                          "        ,@LASTUPD_DT)", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_NM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_RNM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                    db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbInt)
                    db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    Dim drDiv As DataRow
                    For Each drDiv In dtMTM_DEPT.Rows
                        db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                        db.setVal("@DIV2_CD", drDiv("DEPT_CD").ToString)
                        db.setVal("@DIV2_NM", drDiv("DEPT_NM").ToString)
                        db.setVal("@DIV2_RNM", drDiv("DEPT_RNM").ToString)
                        db.setVal("@DIV2_GRP_CD", drDiv("DEPT_GRP_CD").ToString)
                        db.setVal("@DSPORDER", drDiv("DSPORDER").ToString)
                        db.setVal("@FIXED_CD1", String.Empty)
                        db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        db.setVal("@LASTUPD_DT", Now)
                        j_stt = db.execNonQuery(False)
                    Next

                    '区分マスタグループに登録
                    db.setSQL("DELETE FROM LTM_DIV2_GRP WHERE MNGITEM_CD=@MNGITEM_CD", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                    j_stt = db.execNonQuery(False)

                    db.setSQL("INSERT INTO LTM_DIV2_GRP ( " & _
                              " MNGITEM_CD," & _
                              " DIV2_GRP_CD," & _
                              " DIV2_GRP_NM," & _
                              " DIV2_GRP_RNM," & _
                              " DSPORDER," & _
                              " LASTUPDUSER_CD," & _
                              " LASTUPD_DT" & _
                              ") VALUES ( " & _
                              "@MNGITEM_CD," & _
                              "@DIV2_GRP_CD," & _
                              "@DIV2_GRP_NM," & _
                              "@DIV2_GRP_RNM," & _
                              "@DSPORDER," & _
                              "@LASTUPDUSER_CD," & _
                              "@LASTUPD_DT" & _
                              ")", False)
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_GRP_NM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV2_GRP_RNM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                    db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    Dim drGrp As DataRow
                    For Each drGrp In dtMTM_DEPT_GRP.Rows
                        db.setVal("@MNGITEM_CD", cmb002LMS080F010.Text)
                        db.setVal("@DIV2_GRP_CD", drGrp("DEPT_GRP_CD").ToString)
                        db.setVal("@DIV2_GRP_NM", drGrp("DEPT_GRP_NM").ToString)
                        db.setVal("@DIV2_GRP_RNM", drGrp("DEPT_GRP_RNM").ToString)
                        db.setVal("@DSPORDER", drGrp("DSPORDER").ToString)
                        db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        db.setVal("@LASTUPD_DT", Now)
                        j_stt = db.execNonQuery(False)
                    Next

                Case Else
                    ' Any other kind writes nothing. The caller then still commits its empty
                    ' transaction and reloads the grid.
                    Exit Sub
            End Select

        Catch ex As Exception
            Throw
        Finally
            ' The source tables are disposed whether or not the copy succeeded.
            If Not dtMTM_DEPT Is Nothing Then dtMTM_DEPT.Dispose()
            If Not dtMTM_DEPT_GRP Is Nothing Then dtMTM_DEPT_GRP.Dispose()
            dtMTM_DEPT = Nothing
            dtMTM_DEPT_GRP = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 関連マスタからのデータ取得
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="Sql"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMTM(ByVal db As clsDB, ByVal Sql As String) As DataTable

        ' Runs a query without parameters on the given connection and returns the rows in a new
        ' DataTable. fncLTMCopy uses it for the department source tables.
        log(clsSysMst.logLevel.DBG, "getLTM", "関連マスタからのデータ取得")

        Dim dt As New DataTable

        Try

            db.setSQLDa(Sql, False)
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    ''' <summary>
    ''' 複写先区分マスタのデータ取得
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="Sql"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getLTM_DIV(ByVal db As clsDB, ByVal Sql As String) As DataTable
        ' Like getMTM, but binds @MNGITEM_CD to the managed item box, so the SQL passed in has to
        ' use that parameter name.
        log(clsSysMst.logLevel.DBG, "getLTM_DIV", "複写先区分マスタのデータ取得")

        Dim dt As New DataTable

        Try

            db.setSQLDa(Sql, False)
            db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@MNGITEM_CD", cmb002LMS080F010.Text)
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

#End Region

#Region "Form間パラメータ送受信"

    ''' <summary>
    ''' Receives the results of child screens, identified by the child's type name in de.Key. From
    ''' the item search, a different item code in de.Value is put into the item combo and the screen
    ''' is rebuilt as for a manual item change. From either group maintenance screen, the group list
    ''' is reloaded. Other keys are ignored, and the cursor is reset to the default at the end.
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        Dim tmp As String

        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理")

        Try
            ' Keys are compared with GetType(...).Name, so each child screen must send its own
            ' class name as the key.
            Select Case de.Key.ToString
                Case GetType(BRIVIVEL240F010).Name
                    '複写ソースコンボボックス変更時
                    If Not cmb002LMS080F010.Text = CStr(de.Value) Then
                        cliCom.setComboValue(cmb002LMS080F010, CStr(de.Value))

                        delInputMng()

                        SelDivCD_Mng()
                        setCmbDivGrp()

                        Call setDgvRowVisible(cmb002LMS080F010.Text, cmb019LMS080F010.Text)
                        Call selGridRecord(0, 0)
                        ' MngItem_tmp is updated so that the next validation of the item combo
                        ' sees no change and does not rebuild again. Focus returns to the combo
                        ' whether or not the item changed.
                        MngItem_tmp = cmb002LMS080F010.Text
                    End If

                    '次項目へ
                    cmb002LMS080F010.Focus()
                Case GetType(LMS080F020).Name, GetType(LMS080F030).Name
                    ' setCmbDivGrp clears the group text, so the text is saved first and written
                    ' back afterwards, keeping the user's group code across the reload.
                    tmp = cmb028LMS080F010.Text
                    setCmbDivGrp()
                    cmb028LMS080F010.Text = tmp
                    '次項目へ
                    Me.cmb028LMS080F010.Focus()
                Case Else
            End Select
        Catch ex As Exception
            '例外エラー処理
            Call ErrorProc(ex, True)
        Finally
            '初期カーソル設定
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "F1キー 押下時"
    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean

        ' After the base handling, F1 opens the item search only when the item combo has focus.
        ' The function always returns True.
        log(clsSysMst.logLevel.NRM, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try

            MyBase.F1KeyProc()
            If Me.ActiveControl.Name = cmb002LMS080F010.Name Then

                '管理物コードコンボにフォーカスがある場合
                SearchMNGITEM_GRP()
            End If
        Catch ex As Exception

            Throw
        End Try

        Return True
    End Function

#End Region

#Region "Ｆ7キー押下処理"

    ''' <summary>
    ''' Ｆ7キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' After the base handling, F7 saves the same way as the Save button. Errors are rethrown
        ' to the caller instead of being handled here.
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            MyBase.F7KeyProc()
            '追加時保存処理
            UpdProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
#End Region


#Region "Ｆ5キー押下処理"

    ''' <summary>
    ''' Ｆ5キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean

        ' After the base handling, F5 deletes the same way as the Delete button. Errors are
        ' rethrown to the caller.
        log(clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")

        Try
            MyBase.F5KeyProc()
            '削除処理
            Call DelProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Enter on the grid loads the current row into the inputs, like a double-click, and returns
    ''' True. It uses the same early-exit test as SelLTM_DIV1. In any other control, or when that
    ''' test sends it away, the base Enter handling runs instead.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try
            If Me.ActiveControl.Name = dgv016LMS080F010.Name Then
                If dgv016LMS080F010.CurrentCell Is Nothing OrElse dgv016LMS080F010.CurrentCell.ColumnIndex < 0 Then
                ElseIf dgv016LMS080F010.CurrentCell.RowIndex >= 0 Then
                Else
                    Return MyBase.EnterProc()
                End If

                SelLTM_DIV1()

                Return True
            Else
                Return MyBase.EnterProc()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


End Class
