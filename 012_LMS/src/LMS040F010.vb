' Maintains the storage locations of each management item in LTM_MNGITEMKEEPLCT. A grid lists
' every row, the item combo filters it, and text boxes edit one row under its key of item code and
' location code. Save checks the input, inserts or updates that one row, reloads the grid and
' reapplies the filter. Delete removes the pair from this table and from LTM_LENDAIM_KEEPLCT in
' one transaction. Copy replaces all locations of the chosen item with those of a lend item taken
' from MTM_LENDITEM_KEEPLCT. Two baseline strings, taken when a field gains focus, make the
' Validated handlers act only on real edits, and the item lookup form returns its choice through
' rcvData.
Imports BRIVIVEL
Imports TELREMEX
Imports XCM.clsCATCH
Imports XCM.clsDataGridView
Imports BRIVIVEL.clsReport
Imports XCM.clsComboBox


''' <summary>
'''管理物保管場所マスタ
''' </summary>
''' <remarks></remarks>
Public Class LMS040F010
    '基本クラスコントロール格納 
    Private pFrm As frmBase
    'アクセスクラス
    Private cliLTM_MNGITEM As New clsLTM_MNGITEM
    ''' <summary>
    ''' Created in Load and released on close; it is used only to set the grid's row height.
    ''' </summary>
    Private cliGridStyle As clsGridStyle

    'コンボ選択イベント制御用
    Private MngItem_tmp As String
    ''' <summary>
    ''' Baseline texts of the item combo and the location code box, taken on GotFocus and after a
    ''' row is loaded; the Validated handlers compare against them so they only act on real edits.
    ''' </summary>
    Private MngItemKeepLct_tmp As String

    ''' <summary>
    ''' The item lookup form while it is open; it is disposed in rcvData when it returns, or on
    ''' closing.
    ''' </summary>
    Private frmBRIVIVEL240F010 As BRIVIVEL240F010 = Nothing

    ''' <summary>
    ''' Used only in Load, to fetch the rows of the lend item combo.
    ''' </summary>
    Private cliComboCom As clsComboCom = Nothing

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender">Button</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub LMS040F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'フォーム破棄済みの場合
        If Me.IsDisposed Then
            ' A form disposed before its Load event runs must not touch its controls or the
            ' database.
            Exit Sub
        End If

        log(clsSysMst.logLevel.DBG, "LMS040F010_Load", "管理物保管場所マスタ画面＿初期設定 Start")

        Try

            ' The owner is kept because closing calls backForm(False) on it; an owner of another
            ' type makes the cast throw, which lands in the catch below and cancels the screen.
            pFrm = CType(Me.Owner, frmBase)

            cliComboCom = New clsComboCom

            cliGridStyle = New clsGridStyle
            cliGridStyle.setGridHeight(dgv016LMS040F010)

            '2011.06.17
            '管理物コード(1段)、管理物名称(1段)をコンボボックスにセット(2011.03.05)
            cmb002LMS040F010.DisplayMember = "MNGITEM_CD"
            ' The item combo uses MNGITEM_NM as its extra display member and the code as its
            ' value; its Text is the MNGITEM_CD used as filter and key by every method below.
            cmb002LMS040F010.DisplayMemberEx = "MNGITEM_NM"
            cmb002LMS040F010.ValueMember = "MNGITEM_CD"
            cmb002LMS040F010.DataSource = cliLTM_MNGITEM.getAllMngItem()
            '桁数の異なるコンボボックスはコンテンツに合わせてドロップダウン幅を変更
            cmb002LMS040F010.setDropDownWidth()

            '2012.04.02
            '管理物保管場所マスタ
            dgv016LMS040F010.AutoGenerateColumns = False
            ' Columns come from the designer, so AutoGenerateColumns is off and only columns whose
            ' DataPropertyName matches a query field are filled; no item is chosen yet, so every
            ' row shows.
            dgv016LMS040F010.DataSource = getAllMngItemKeepLct()

            '2015.02.05
            '固定コード１のコンボボックス
            cmb014LMS040F010.DisplayMember = "FIXED_CD"
            cmb014LMS040F010.ValueMember = "FIXED_CD"
            ' The fixed code 1 and 2 combos show and store the same FIXED_CD value; ChkData tests
            ' their text against "1" and "2".
            cmb014LMS040F010.DataSource = clsConst.getMngItemKeepLctFix1()
            cmb014LMS040F010.setDropDownWidth()

            '2011.07.22
            '貸出物コードコンボ 2011.07.22
            cmb024LMS040F010.DisplayMember = "LENDITEM_CD"
            cmb024LMS040F010.DisplayMemberEx = "LENDITEM_NM"
            cmb024LMS040F010.ValueMember = "LENDITEM_CD"
            ' This clsDB instance serves only to fill the lend item combo and is disposed when the
            ' Using block ends.
            Using db As New clsDB(clsSysMst.ctlConfigData)
                cmb024LMS040F010.DataSource = cliComboCom.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_LendItem)
            End Using
            '桁数の異なるコンボボックスはコンテンツに合わせてドロップダウン幅を変更
            cmb024LMS040F010.setDropDownWidth()

            '2015.02.05
            '固定コード２のコンボボックス
            cmb020LMS040F010.DisplayMember = "FIXED_CD"
            cmb020LMS040F010.ValueMember = "FIXED_CD"
            cmb020LMS040F010.DataSource = clsConst.getMngItemKeepLctFix2()
            cmb020LMS040F010.setDropDownWidth()

            Using clsXTM_PRODUCT As New clsXTM_PRODUCT
                ' One result of chkLicense(1) shows or hides the lend item label, its combo, two
                ' more labels and the copy button together; when it is False the copy cannot be
                ' started from the screen.
                Dim c As Boolean = clsXTM_PRODUCT.chkLicense(1)
                lbl023LMS040F010.Visible = c
                cmb024LMS040F010.Visible = c
                lbl025LMS040F010.Visible = c
                lbl026LMS040F010.Visible = c
                btn027LMS040F010.Visible = c
            End Using

            pRepId = clsReportMastFunc.Enum_ReportId.eLMS040R010
        Catch ex As Exception
            ErrorProc(ex)
            ' A failure at any setup step skips the steps after it; ErrorProc reports the error
            ' and CancelProc follows.
            CancelProc()
        End Try

    End Sub
    ''' <summary>
    ''' フォームクローズ時
    ''' </summary>
    ''' <param name="sender">Form</param>
    ''' <param name="e">FormClosingEventArgs</param>
    ''' <remarks></remarks>
    Private Sub LMS040F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing sets the close flag first, then releases the owner through backForm(False) and
        ' disposes any lookup form still open; the Finally block clears the references and unbinds
        ' the grid even when these steps fail.
        log(clsSysMst.logLevel.DBG, "LMS040F010_FormClosing", "管理物保管場所マスタ画面＿閉じる Start")

        Try
            'クローズ中フラグON
            setCloseFlg()
            '親フォーム制御解除
            pFrm.backForm(False)

            If Not (frmBRIVIVEL240F010 Is Nothing) Then
                frmBRIVIVEL240F010.Dispose()
            End If
        Catch ex As Exception
            ErrorProc(ex)
        Finally
            '2011.06.28 追加
            frmBRIVIVEL240F010 = Nothing
            '共通オブジェクトのクリア
            pFrm = Nothing
            cliGridStyle = Nothing
            cliLTM_MNGITEM = Nothing

            MngItem_tmp = Nothing
            MngItemKeepLct_tmp = Nothing

            ' Unbinding drops the grid's hold on the last DataTable that getAllMngItemKeepLct
            ' loaded.
            dgv016LMS040F010.DataSource = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 保存ボタン
    ''' </summary>
    ''' <param name="sender">Button</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn006LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006LMS000F010.Click
        ' The save button and F7 both go through UpdProc; only this handler reports errors itself,
        ' since UpdProc just rethrows.
        log(clsSysMst.logLevel.DBG, "btn006LMS000F010_Click", "保存ボタンクリック Start")

        Try
            '管理物追加
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 削除ボタンクリック
    ''' </summary>
    ''' <param name="sender">Button</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn007LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007LMS000F010.Click
        log(clsSysMst.logLevel.DBG, "btn007LMS000F010_Click", "削除ボタンクリック Start")

        Try
            ' The delete button and F5 share DelProc; its Boolean result is not used here.
            DelProc()
        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 一覧セルダブルクリック時
    ''' </summary>
    ''' <param name="sender">DataGridView</param>
    ''' <param name="e">DataGridViewCellEventArgs</param>
    ''' <remarks></remarks>
    Private Sub dgv016LMS040F010_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv016LMS040F010.CellDoubleClick
        log(clsSysMst.logLevel.DBG, "dgv015LMS040F010_CellContentClick", "管理物保管場所一覧データグリッドダブルクリック Start")

        Try
            ' A double-click on the column header row or the row header gives an index of -1 and
            ' is ignored.
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then Exit Sub

            '管理物保管場所マスタ表示ルーチン
            SelLTM_MNGITEMKEEPLCT()

            '2011.06.01 追加
            MngItem_tmp = cmb002LMS040F010.Text
            ' Both baselines are set to the values just loaded, so leaving the combo or the key
            ' box afterwards is not taken as an edit and does not clear the loaded detail fields.
            MngItemKeepLct_tmp = txt005LMS040F010.Text

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub
    ''' <summary>
    ''' コンボフォーカス時
    ''' </summary>
    ''' <param name="sender">ComboBox</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub cmb002LMS040F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002LMS040F010.GotFocus
        log(clsSysMst.logLevel.DBG, "cmb002LMS040F010_GotFocus", "管理物コードフォーカス Start")

        Try
            ' Remembers the item code as it stood when focus arrived, for the Validated handler to
            ' compare against.
            MngItem_tmp = cmb002LMS040F010.Text
        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub
    ''' <summary>
    ''' コンボ変更時
    ''' </summary>
    ''' <param name="sender">ComboBox</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub cmb002LMS040F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002LMS040F010.Validated
        log(clsSysMst.logLevel.DBG, "cmb002LMS040F010_Validated", "管理物コンボ選択 Start")

        Try
            ' Acts only when the item text differs from the baseline, using an exact,
            ' case-sensitive comparison, unlike the key box. It then clears the detail fields,
            ' filters the grid to the new item and selects a row, and the new text becomes the
            ' baseline. For example, focusing on A01 and leaving with A01 unchanged does nothing.
            If Not MngItem_tmp = cmb002LMS040F010.Text Then
                '各項目の値クリア、明細表示部クリア
                delInput()

                '一覧の行制御
                setDgvRowVisible(cmb002LMS040F010.Text)

                '一覧のカーソル移動
                selGridRecord()

                MngItem_tmp = cmb002LMS040F010.Text
            End If
        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 複写ボタン
    ''' </summary>
    ''' <param name="sender">Button</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn027LMS040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn027LMS040F010.Click
        ' Both the target item and the source lend item are required. Errors are collected first,
        ' so both missing fields are reported at once, and nothing is copied while any error is
        ' pending.
        log(clsSysMst.logLevel.NRM, "btn027LMS040F010_Click", "保管場所-複写ボタン処理 Start")

        Try
            With cmb002LMS040F010
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", .Name, btn001LMS040F010.Text)
                End If
            End With

            With cmb024LMS040F010
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", .Name, "複写元の" & "貸出物")
                End If
            End With

            If getErrCount() > 0 Then
                nextErrForm()
                Exit Sub
            End If

            '管理物追加
            If copyLTM_LENDITEMKEEPLCT() = True Then
                'グリッド表示部の再設定
                dgv016LMS040F010.DataSource = getAllMngItemKeepLct()

                '一覧の行制御
                setDgvRowVisible(cmb002LMS040F010.Text)
                '一覧のカーソル移動
                selGridRecord(0, 1)

                ' After a copy the key and detail boxes are cleared, because the copied rows
                ' replace what was loaded, while the item combo keeps the grid filtered to the
                ' copied item; selGridRecord(0, 1) above takes the delete branch with index 0 and
                ' changes no selection.
                delInput()
                showMsg("I0006", New String() {"複写処理", Nothing})
            End If


            ' Focus returns to the location code box whether the copy ran, was declined or stopped
            ' on input errors.
            txt005LMS040F010.Select()

        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub

    ''' <summary>
    ''' コードフォーカス時
    ''' </summary>
    ''' <param name="sender">TextBox</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub txt005LMS040F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt005LMS040F010.GotFocus
        log(clsSysMst.logLevel.DBG, "txt005LMS040F010_GotFocus", "管理物保管場所コードフォーカス Start")

        Try
            ' Baseline for the key box, compared in its Validated handler.
            MngItemKeepLct_tmp = txt005LMS040F010.Text
        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub
    ''' <summary>
    ''' コードテキストボックス変更時
    ''' </summary>
    ''' <param name="sender">TextBox</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub txt005LMS040F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt005LMS040F010.Validated
        log(clsSysMst.logLevel.DBG, "txt005LMS040F010_Validated", "管理物保管場所入力 Start")

        Try
            ' The change test ignores case, kana type and width, so editing a01 into Ａ０１ counts as
            ' no change. An empty box never triggers it, because comparing a String with Nothing
            ' in VB treats Nothing as empty. On a real change the detail fields are filled from
            ' the grid's DataTable or cleared, the grid is refiltered by the current item and the
            ' matching row is selected.
            If Not System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(MngItemKeepLct_tmp, txt005LMS040F010.Text, System.Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreKanaType Or Globalization.CompareOptions.IgnoreWidth) = 0 AndAlso txt005LMS040F010.Text <> Nothing Then
                '各項目の値制御、明細表示部制御
                setInput()

                '一覧の行制御
                setDgvRowVisible(cmb002LMS040F010.Text)

                '一覧のカーソル移動
                selGridRecord()

                MngItemKeepLct_tmp = txt005LMS040F010.Text
            End If
        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub
    ''' <summary>
    ''' データグリッドヘッダークリック時(ソート時)
    ''' </summary>
    ''' <param name="sender">DataGridView</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub dgv016LMS040F010_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv016LMS040F010.Sorted
        ' The item filter is reapplied after each sort, so the visible rows again match the chosen
        ' item.
        log(clsSysMst.logLevel.DBG, "dgv022LMS030F010_Sorted", "データグリッドヘッダークリック時(ソート時) Start")

        Try
            '一覧の行制御
            setDgvRowVisible(cmb002LMS040F010.Text)
        Catch ex As Exception
            ErrorProc(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 管理物グループボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">Button</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn001LMS040F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn001LMS040F010.Click
        ' Logging and errors go through the top-level frmBase; the wait cursor is restored in
        ' Finally even when the lookup form fails to open.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "btn001LMS040F010_Click", "管理物ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor
            '管理物グループ検索呼び出し
            SearchMNGITEM_GRP()
        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' 管理物検索呼出処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchMNGITEM_GRP()

        ' A fresh lookup form is created on each call and passed to nextForm; its choice comes
        ' back later through rcvData under the form's type name, where the instance is disposed.
        log(clsSysMst.logLevel.NRM, "SearchMNGITEM_GRP", "管理物グループ検索 Start")

        Try
            '初期化
            frmBRIVIVEL240F010 = Nothing
            '遷移先フォームロード 
            frmBRIVIVEL240F010 = New BRIVIVEL240F010(BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType.eNormal)

            nextForm(frmBRIVIVEL240F010)

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' 管理物保管場所追加・更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        ' Nothing is written unless ChkData passes. After the write the whole table is reloaded
        ' and refiltered, and the saved row is found and selected. Selection must run before
        ' delInput, because getGridCount matches on the key box that delInput empties.
        log(clsSysMst.logLevel.NRM, "UpdProc", "管理物保管場所追加・更新処理 Start")

        Try
            '入力チェック
            If ChkData() = True Then

                '管理物テーブル更新
                UpdLTM_MNGITEMKEEPLCT()

                'データグリッドビュー再表示
                dgv016LMS040F010.DataSource = getAllMngItemKeepLct()

                '一覧の行制御
                setDgvRowVisible(cmb002LMS040F010.Text)
                '一覧のカーソル移動
                selGridRecord()
                '入力欄クリア
                delInput()

                'カーソル移動
                txt005LMS040F010.Select()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean
        ' Returns True only when every check passes; otherwise nextErrForm shows the collected
        ' errors and False is returned.
        log(clsSysMst.logLevel.NRM, "ChkData", "入力チェック Start")

        Dim result As Boolean = False
        Dim db As New clsLTM_MNGITEMKEEPLCT
        Dim dt As DataTable = Nothing

        Try

            ' If any child control fails its own validation, the check stops before errors are
            ' collected.
            If ValidateChildren() = False Then Return False

            'チェック処理

            With cmb002LMS040F010
                ' E0001 is added for each empty required field: item code, location code, name and
                ' short name; the display order and both fixed codes may stay empty.
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", "cmb002LMS040F010", btn001LMS040F010.Text)
                End If
            End With

            With txt005LMS040F010
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", "txt005LMS040F010", lbl004LMS040F010.Text)
                Else
                    ' A location code that is not empty must also pass clsMisc.chkSjis, or E0021
                    ' is added for that field.
                    If clsMisc.chkSjis(.Text) = False Then
                        addErrList("E0021", .Name, lbl004LMS040F010.Text, New String() {"特殊文字", Nothing})
                    End If
                End If
            End With

            With txt007LMS040F010
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", "txt007LMS040F010", lbl006LMS040F010.Text)
                End If
            End With

            With txt009LMS040F010
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", "txt009LMS040F010", lbl008LMS040F010.Text)
                End If
            End With

            '固定コード１
            dt = db.getLTM_MNGITEMKEEPLCT_FIXED_CD1(cmb002LMS040F010.Text, txt005LMS040F010.Text)
            ' When the FIXED_CD1 lookup for this item and location returns any row, a fixed code 1
            ' of "1" is rejected with E0034; any other value or an empty combo passes.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                With cmb014LMS040F010
                    If .Text = CStr(1) Then
                        addErrList("E0034", .Name, lbl013LMS040F010.Text, New String() {"この固定コードは複数", Nothing})
                    End If
                End With
            End If

            '固定コード２
            dt = db.getLTM_MNGITEMKEEPLCT_FIXED_CD2(cmb002LMS040F010.Text, txt005LMS040F010.Text, cmb020LMS040F010.Text)
            ' The same rule applies to fixed code 2, whose lookup also receives the chosen fixed
            ' code 2: if it returns rows, the values "1" and "2" are rejected and anything else
            ' passes.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                With cmb020LMS040F010
                    If cmb020LMS040F010.Text = CStr(1) OrElse cmb020LMS040F010.Text = CStr(2) Then
                        addErrList("E0034", .Name, lbl019LMS040F010.Text, New String() {"この固定コードは複数", Nothing})
                    End If
                End With
            End If

            ' The checks above all add to the shared error list first, so their errors are
            ' reported together here.
            If getErrCount() > 0 Then
                nextErrForm()
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        Finally
            db = Nothing
            dt = Nothing
        End Try

        Return result
    End Function

    ''' <summary>
    ''' LTM_保管場所マスタへ登録
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdLTM_MNGITEMKEEPLCT()
        ' Upserts one row keyed by item code and location code. The existing row is read with
        ' UPDLOCK, ROWLOCK and NOWAIT, so a row locked by another session makes the read fail at
        ' once instead of waiting. The returned count then chooses INSERT for 0 and UPDATE for 1.
        log(clsSysMst.logLevel.NRM, "UpdLTM_MNGITEMKEEPLCT", "管理物保管場所マスタ更新 Start")

        Dim RecCnt As Integer

        Dim ArrList As New ArrayList
        Try

            Using db As New clsDB(clsSysMst.ctlConfigData)

                '重複チェック
                db.setSQL("SELECT MNGITEM_CD,KEEPLCT_CD,KEEPLCT_NM,KEEPLCT_RNM,DSPORDER,FIXED_CD1,FIXED_CD2 FROM LTM_MNGITEMKEEPLCT " _
                        & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                        & " WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD")
                db.setParam("@MNGITEM_CD", SqlDbType.VarChar)
                db.setParam("@KEEPLCT_CD", SqlDbType.VarChar)
                db.setVal("@MNGITEM_CD", cmb002LMS040F010.Text)
                db.setVal("@KEEPLCT_CD", txt005LMS040F010.Text)
                Select Case db.execQuery(GetType(datLMS040F010_Rec), ArrList, True)
                    Case 0
                        'データがない場合Insert
                        db.setSQL("INSERT INTO LTM_MNGITEMKEEPLCT " _
                                & "(  MNGITEM_CD,  KEEPLCT_CD,  KEEPLCT_NM, " _
                                & "  KEEPLCT_RNM,  DSPORDER, FIXED_CD1, FIXED_CD2, LASTUPDUSER_CD, LASTUPD_DT) " _
                                & "VALUES " _
                                & "( @MNGITEM_CD,@KEEPLCT_CD,@KEEPLCT_NM,@KEEPLCT_RNM,@DSPORDER,@FIXED_CD1,@FIXED_CD2,@LASTUPDUSER_CD,@LASTUPD_DT)")
                    Case 1
                        '更新
                        db.setSQL("UPDATE LTM_MNGITEMKEEPLCT SET " _
                                & "KEEPLCT_NM =@KEEPLCT_NM," _
                                & "KEEPLCT_RNM=@KEEPLCT_RNM," _
                                & "DSPORDER=@DSPORDER," _
                                & "FIXED_CD1=@FIXED_CD1," _
                                & "FIXED_CD2=@FIXED_CD2," _
                                & "LASTUPDUSER_CD=@LASTUPDUSER_CD," _
                                & "LASTUPD_DT=@LASTUPD_DT " _
                                & " WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD")
                    ' Any other count leaves the method with nothing written.
                    Case Else
                        Exit Sub
                End Select

                'パラメータ設定
                db.setParam("@MNGITEM_CD", SqlDbType.VarChar)
                ' One parameter list serves either statement, because the INSERT and the UPDATE
                ' use the same nine parameter names.
                db.setParam("@KEEPLCT_CD", SqlDbType.VarChar)
                db.setParam("@KEEPLCT_NM", SqlDbType.VarChar)
                db.setParam("@KEEPLCT_RNM", SqlDbType.VarChar)
                db.setParam("@DSPORDER", SqlDbType.Int)
                db.setParam("@FIXED_CD1", SqlDbType.Int)
                db.setParam("@FIXED_CD2", SqlDbType.Int)
                db.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                db.setParam("@LASTUPD_DT", SqlDbType.DateTime)

                '入力項目設定
                db.setVal("@MNGITEM_CD", cmb002LMS040F010.Text)       '管理物コード
                db.setVal("@KEEPLCT_CD", txt005LMS040F010.Text)       '保管場所コード
                db.setVal("@KEEPLCT_NM", txt007LMS040F010.Text)       '保管場所名称
                db.setVal("@KEEPLCT_RNM", txt009LMS040F010.Text)      '保管場所略称
                ' The display order is sent from DblValue, with a third argument that is True when
                ' the box is empty; both fixed codes are passed as combo text into Int parameters.
                db.setVal("@DSPORDER", num011LMS040F010.DblValue, String.IsNullOrEmpty(num011LMS040F010.Text))
                db.setVal("@FIXED_CD1", cmb014LMS040F010.Text)
                db.setVal("@FIXED_CD2", cmb020LMS040F010.Text)
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId) '最終更新者ID
                ' The row records the login id and the local clock time of this save.
                db.setVal("@LASTUPD_DT", DateTime.Now)          '最終更新日時

                'SQL実行
                RecCnt = db.execNonQuery()

                '更新エラーの場合
                If RecCnt <> 1 Then
                    Exit Sub
                End If
            End Using

        Catch ex As Exception
            Throw
        Finally
            ArrList = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' DB削除処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function DelProc() As Boolean
        ' Deletes the row keyed by the item combo and the location box, but only when exactly one
        ' row in the grid's data matches that pair and the user confirms. The second button is the
        ' dialog's default.
        log(clsSysMst.logLevel.NRM, "DelProc", "管理物保管場所削除処理 Start")

        Dim result As Boolean
        Dim RecCnt As Integer
        Try
            If chkDataCount() = True Then
                'データが表示されている場合

                If confMsg("Q0005", MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                    'メッセージボックスで「はい」選択時

                    '一覧の総行数を取得
                    RecCnt = getGridCount()

                    Using db As New clsDB(clsSysMst.ctlConfigData)
                        'トランザクション開始
                        db.ctlTran(clsDB.Enum_TranMode.Begin)
                        Try
                            '管理物保管場所マスタレコード削除処理
                            DelLTM_MNGITEMKEEPLCT(db)

                            '2013.04.08
                            '貸出目的別保管場所マスタレコード削除処理
                            DelLTM_LENDAIM_KEEPLCT(db)
                            'コミット
                            db.ctlTran(clsDB.Enum_TranMode.Commit)

                        Catch ex As Exception
                            db.ctlTran(clsDB.Enum_TranMode.RollBack)
                            Throw
                        End Try
                    End Using
                    'グリッド表示部の再設定
                    dgv016LMS040F010.DataSource = getAllMngItemKeepLct()
                    '一覧のカーソル移動
                    selGridRecord(RecCnt, 1)
                    '一覧の行制御
                    setDgvRowVisible(cmb002LMS040F010.Text)

                    '各項目の値制御、明細表示部制御
                    delInput()

                End If
            Else
                'データがない場合
                If cmb002LMS040F010.Text <> Nothing AndAlso txt005LMS040F010.Text <> Nothing Then
                    ' With no single matching row, the message shown depends on whether both key
                    ' fields hold text.
                    showMsg("I0001")
                Else
                    showMsg("E0005")
                End If
            End If
            'カーソル移動
            txt005LMS040F010.Select()

        Catch ex As Exception
            Throw
        End Try

        Return result
    End Function

    ''' <summary>
    ''' 管理物保管場所テーブルデータ削除処理
    ''' </summary>
    ''' <param name="db">clsDB</param>
    ''' <remarks></remarks>
    Private Sub DelLTM_MNGITEMKEEPLCT(ByVal db As clsDB)
        ' Runs on the caller's clsDB inside its transaction and deletes the current item and
        ' location pair; it reads the key from the boxes, so it must run before delInput clears
        ' them.
        log(clsSysMst.logLevel.NRM, "DelLTM_MNGITEMKEEPLCT", "管理物保管場所マスタ削除 Start")
        Try
            db.setSQL("DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD")
            db.setParam("@MNGITEM_CD", SqlDbType.VarChar)
            db.setParam("@KEEPLCT_CD", SqlDbType.VarChar)
            db.setVal("@MNGITEM_CD", cmb002LMS040F010.Text)       '管理物コード
            db.setVal("@KEEPLCT_CD", txt005LMS040F010.Text)       '保管場所コード
            db.execNonQuery()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 貸出目的別保管場所マスタレコード削除処理
    ''' </summary>
    ''' <param name="db">db</param>
    ''' <remarks></remarks>
    Private Sub DelLTM_LENDAIM_KEEPLCT(ByVal db As clsDB)
        ' Deletes the rows of LTM_LENDAIM_KEEPLCT with the same item and location pair, in the
        ' caller's transaction, so that table keeps no rows for a pair the master no longer has.
        log(clsSysMst.logLevel.NRM, "DelLTM_LENDAIM_KEEPLCT", "貸出目的別保管場所マスタ削除 Start")

        Try
            db.setSQL("DELETE FROM LTM_LENDAIM_KEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD=@KEEPLCT_CD")

            db.setParam("@MNGITEM_CD", SqlDbType.VarChar)
            db.setParam("@KEEPLCT_CD", SqlDbType.VarChar)

            db.setVal("@MNGITEM_CD", cmb002LMS040F010.Text)        '管理物コード
            db.setVal("@KEEPLCT_CD", txt005LMS040F010.Text)            '保管場所コード

            db.execNonQuery()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 管理物保管場所マスタ選択行レコード表示部反映処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelLTM_MNGITEMKEEPLCT()
        ' Copies the current grid row into the input boxes; with no current cell, or a negative
        ' index, nothing changes.
        log(clsSysMst.logLevel.NRM, "SelLTM_MNGITEMKEEPLCT", "管理物保管場所マスタ表示 Start")
        Try
            '一覧のレコードがない場合
            If (dgv016LMS040F010.CurrentCell Is Nothing OrElse dgv016LMS040F010.CurrentCell.ColumnIndex < 0) OrElse _
            (dgv016LMS040F010.CurrentCell.RowIndex < 0) Then Exit Sub

            '一覧で選択している行のレコード項目を各項目の値に反映
            For Each c As DataGridViewColumn In dgv016LMS040F010.Columns
                ' Columns are matched by DataPropertyName, not by position, so reordering the grid
                ' columns does not break this mapping; columns bound to any other field are
                ' skipped.
                Select Case c.DataPropertyName
                    Case "MNGITEM_CD"        '管理物コード
                        ' Every value passes through chkNULL, so a DBNull cell, such as an empty
                        ' display order or fixed code, becomes an empty box.
                        cmb002LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)

                    Case "KEEPLCT_CD"       '保管場所コード
                        txt005LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)

                    Case "KEEPLCT_NM"        '保管場所
                        txt007LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)

                    Case "KEEPLCT_RNM"      '保管場所略称
                        txt009LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)

                    Case "DSPORDER"         '表示順
                        num011LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)

                    Case "FIXED_CD1"
                        cmb014LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)

                    Case "FIXED_CD2"
                        cmb020LMS040F010.Text = chkNULL(dgv016LMS040F010.Rows(dgv016LMS040F010.CurrentRow.Index).Cells(c.Index).Value)
                    Case Else
                        '処理無し
                End Select
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' DBNULL対応処理
    ''' </summary>
    ''' <param name="pValue">string</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Private Function chkNULL(ByVal pValue As Object) As String
        ' DBNull becomes an empty string and any other value becomes its ToString result; a
        ' DSPORDER of 5 gives "5".
        log(clsSysMst.logLevel.NRM, "chkNULL", "DBNULL対応 START")
        Try
            If Convert.DBNull.Equals(pValue) Then
                Return ""
            End If
            Return pValue.ToString()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 管理物保管場所マスタリスト取得
    ''' </summary>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Private Function getAllMngItemKeepLct() As DataTable
        ' Returns a new DataTable of every location row, joined with the item's name and short
        ' name. The LEFT JOIN keeps rows whose item code has no LTM_MNGITEM entry, with null
        ' names. Rows are sorted by item code, then location code, and getGridCount and
        ' selGridRecord index into that order.
        log(clsSysMst.logLevel.NRM, "getAllMngItemKeepLct", "管理物保管場所一覧 Start")

        Dim dt As New DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData)
                db.setSQLDa("SELECT S.MNGITEM_CD,M.MNGITEM_NM,M.MNGITEM_RNM,S.KEEPLCT_CD,S.KEEPLCT_NM,S.KEEPLCT_RNM,S.DSPORDER,S.FIXED_CD1,S.FIXED_CD2 FROM ( LTM_MNGITEMKEEPLCT AS S LEFT JOIN LTM_MNGITEM AS M ON S.MNGITEM_CD=M.MNGITEM_CD ) ORDER BY S.MNGITEM_CD,S.KEEPLCT_CD ASC")
                db.execQueryDa(dt)
            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 各入力項目クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInput()
        log(clsSysMst.logLevel.NRM, "delInput", "各入力項目クリア処理 Start")
        Try
            ' Clears the key and detail boxes but leaves the item and lend item combos, so the
            ' grid filter stays in place.
            txt005LMS040F010.Text = Nothing
            txt007LMS040F010.Text = Nothing
            txt009LMS040F010.Text = Nothing
            num011LMS040F010.Text = Nothing
            cmb014LMS040F010.Text = Nothing
            cmb020LMS040F010.Text = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各入力項目クリア（全て）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInputAll()
        log(clsSysMst.logLevel.NRM, "delInputAll", "全入力項目クリア処理 Start")
        Try
            ' Unlike delInput, this also clears the item combo and the lend item combo.
            cmb002LMS040F010.Text = Nothing
            txt005LMS040F010.Text = Nothing
            txt007LMS040F010.Text = Nothing
            txt009LMS040F010.Text = Nothing
            num011LMS040F010.Text = Nothing
            cmb014LMS040F010.Text = Nothing
            cmb020LMS040F010.Text = Nothing
            cmb024LMS040F010.Text = Nothing
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各入力項目表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setInput()
        ' Looks up the entered item and location pair in the DataTable bound to the grid. It
        ' copies that row's fields into the detail boxes, or clears them when the pair is not
        ' found exactly once. When no table is bound, nothing changes.
        log(clsSysMst.logLevel.NRM, "setInput", "各入力項目表示 Start")

        Dim drt() As DataRow    'DataRow

        Try
            '2012.04.02 一覧がセットされているかどうかチェック追加
            If Not dgv016LMS040F010.DataSource Is Nothing Then

                'グリッドの値がNothingの場合NullをNothingに変換
                With CType(dgv016LMS040F010.DataSource, DataTable)
                    'キー指定による検索
                    drt = .Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS040F010.Text) & _
                                  "' AND KEEPLCT_CD='" & cliCom.getDtItmValue(txt005LMS040F010.Text) & "'")
                End With

                'データが取得できる場合
                If drt.Length = 1 And Not Me.ActiveControl.Name = btn006LMS000F010.Name Then
                    ' While the save button is the active control, neither branch touches the
                    ' detail boxes, so leaving the key box by clicking save keeps the values typed
                    ' for that save.
                    txt007LMS040F010.Text = drt(0).Item("KEEPLCT_NM").ToString
                    txt009LMS040F010.Text = drt(0).Item("KEEPLCT_RNM").ToString
                    num011LMS040F010.Text = drt(0).Item("DSPORDER").ToString
                    cmb014LMS040F010.Text = drt(0).Item("FIXED_CD1").ToString
                    cmb020LMS040F010.Text = drt(0).Item("FIXED_CD2").ToString
                ElseIf Not Me.ActiveControl.Name = btn006LMS000F010.Name Then
                    '表示部クリア
                    txt007LMS040F010.Text = ""
                    txt009LMS040F010.Text = ""
                    num011LMS040F010.Text = ""
                    cmb014LMS040F010.Text = ""
                    cmb020LMS040F010.Text = ""
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データの有無チェック処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function chkDataCount() As Boolean
        ' True only when exactly one row of the bound DataTable matches the item and location; no
        ' match, several matches or no bound table all give False.
        log(clsSysMst.logLevel.NRM, "chkDataCount", "データの有無チェック Start")

        Dim drt() As DataRow
        Dim dtwk As DataTable

        Try
            '2012.04.02 一覧がセットされているかどうかチェック追加
            If Not dgv016LMS040F010.DataSource Is Nothing Then

                dtwk = CType(dgv016LMS040F010.DataSource, DataTable)

                'キー指定による検索
                With dtwk
                    '検索実行
                    drt = .Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS040F010.Text) & _
                                  "' AND KEEPLCT_CD='" & cliCom.getDtItmValue(txt005LMS040F010.Text) & "'")
                End With

                'データ検索結果が取得できる場合
                If drt.Length = 1 Then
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
    ''' 一覧の行制御。
    ''' </summary>
    ''' <param name="pValueMngItem">String</param>
    ''' <remarks></remarks>
    Private Sub setDgvRowVisible(ByVal pValueMngItem As String)

        ' Shows only the rows whose MNGITEM_CD equals the given code exactly, or every row when
        ' the code is empty; rows in Deleted state are left alone, because their values cannot be
        ' read.
        Dim dgvr As DataGridViewRow
        Dim dr As DataRow       'datarow

        log(clsSysMst.logLevel.NRM, "setDgvRowVisible", "一覧の行制御 START")

        Try
            'カレント解除
            dgv016LMS040F010.CurrentCell = Nothing

            For Each dgvr In dgv016LMS040F010.Rows
                dr = CType(dgvr.DataBoundItem, DataRowView).Row

                If dr.RowState = DataRowState.Deleted Then
                Else
                    If pValueMngItem <> Nothing Then
                        '一覧の管理物コードと引数が一致した場合
                        If dr.Item("MNGITEM_CD").ToString = pValueMngItem Then
                            'データグリッドに表示
                            dgvr.Visible = True
                        Else
                            'データグリッドに表示しない
                            dgvr.Visible = False
                        End If
                    Else
                        'データグリッドに表示
                        dgvr.Visible = True
                    End If
                End If
            Next

            'カレントセット
            If dgv016LMS040F010.Rows.Count > 0 Then
                ' Row 0 is then marked selected even when the filter has hidden it.
                dgv016LMS040F010.Rows(0).Selected = True
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' グリッドの選択レコード取得
    ''' </summary>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Private Function getGridCount() As Integer
        ' Scans every grid row, hidden or not, and returns the index of the last row whose cells
        ' match the item combo and location box, ignoring case, kana type and width; a result of 0
        ' also means no row matched.
        log(clsSysMst.logLevel.NRM, "getGridCount", "ググリッドの選択レコード取得 Start")
        Dim retCount As Integer 'INT変数定義


        Dim dgvMngItem As String
        Dim dgvMngItemKeepLct As String


        Try
            retCount = 0

            For i As Integer = 0 To dgv016LMS040F010.RowCount - 1

                ' Cells are read by position, so this depends on the grid's column order: column 0
                ' holds the item code and column 2 the location code.
                dgvMngItem = CType(dgv016LMS040F010.Rows(i).Cells(0).Value, String)
                dgvMngItemKeepLct = CType(dgv016LMS040F010.Rows(i).Cells(2).Value, String)

                '管理物コード
                '保管場所コード
                If System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(cmb002LMS040F010.Text, dgvMngItem, System.Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreKanaType Or Globalization.CompareOptions.IgnoreWidth) = 0 AndAlso System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(txt005LMS040F010.Text, dgvMngItemKeepLct, System.Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreKanaType Or Globalization.CompareOptions.IgnoreWidth) = 0 Then
                    retCount = i
                End If
            Next

            Return retCount

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' グリッドのレコード選択処理
    ''' </summary>
    ''' <param name="selectNo">Integer</param>
    ''' <param name="Prc">Integer　(0:登録処理 1:削除処理)</param>
    ''' <remarks></remarks>
    Private Sub selGridRecord(Optional ByVal selectNo As Integer = 0, Optional ByVal Prc As Integer = 0)
        ' With Prc 0, used after save or a filter change, the row is found through getGridCount
        ' and scrolled to the top; with Prc 1, used after delete or copy, the index passed in is
        ' used.
        log(clsSysMst.logLevel.NRM, "selGridRecord", "グリッドのレコード選択処理 Start")
        Try
            Select Case Prc
                Case 0
                    'データの有無チェック処理
                    selectNo = getGridCount()

                    ' Here 0 also stands for no match, so the branch below selects the first row
                    ' only if it is visible, for example when no filter is set or that row belongs
                    ' to the chosen item.
                    If selectNo <> 0 Then
                        '取得したレコード数分移動
                        dgv016LMS040F010.Rows(selectNo).Selected = True
                        '表示先頭を移動
                        dgv016LMS040F010.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                        '2012.09.20 一覧のレコードが表示されている場合
                        If dgv016LMS040F010.Rows.Count > 0 AndAlso dgv016LMS040F010.Rows(0).Visible = True Then
                            '一覧のカーソル移動
                            dgv016LMS040F010.Rows(0).Selected = True
                            '表示先頭を移動
                            dgv016LMS040F010.FirstDisplayedScrollingRowIndex = 0
                        End If
                    End If


                Case 1
                    'データの有無チェック処理
                    Select Case selectNo
                        ' In the delete branch, index 0 selects nothing.
                        Case 0
                            '一覧がクリアされているため何もせず

                        Case dgv016LMS040F010.RowCount
                            '末行を指定された場合

                            '一行下のカーソル移動
                            dgv016LMS040F010.Rows(dgv016LMS040F010.RowCount - 1).Selected = True
                            '表示先頭を移動
                            dgv016LMS040F010.FirstDisplayedScrollingRowIndex = dgv016LMS040F010.RowCount - 1

                        ' An index inside the new row count selects that row. After deleting the
                        ' last of five rows, the index 4 equals the new count of four, so the
                        ' branch above selects index 3 instead. An index beyond the count matches
                        ' no case and nothing is selected.
                        Case Is < dgv016LMS040F010.RowCount
                            '末行以外の場合

                            '一行下のカーソル移動
                            dgv016LMS040F010.Rows(selectNo).Selected = True
                            '表示先頭を移動
                            dgv016LMS040F010.FirstDisplayedScrollingRowIndex = selectNo

                    End Select
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' MTM_貸出物保管場所マスタからLTM_管理物保管場所マスタへ複写
    ''' </summary>
    ''' <remarks></remarks>
    Private Function copyLTM_LENDITEMKEEPLCT() As Boolean
        ' Replaces all locations of the chosen item with those of the chosen lend item, in one
        ' transaction. The existing rows are deleted before the user is asked, and the deleted
        ' count picks the question's wording. Answering No rolls back, which restores them, and
        ' returns False.
        log(clsSysMst.logLevel.NRM, "copyLTM_LENDITEMKEEPLCT", "MTM_貸出物保管場所マスタからLTM_管理物保管場所マスタへ複写 Start")

        Dim RecCnt As Integer
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData)
                Try
                    With db

                        'トランザクション開始
                        .ctlTran(clsDB.Enum_TranMode.Begin)

                        '選択している管理物コードで登録されているレコードを削除する
                        .setSQL("DELETE FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD =@MNGITEM_CD")
                        .setParam("@MNGITEM_CD", SqlDbType.VarChar)
                        .setVal("@MNGITEM_CD", cmb002LMS040F010.Text)    '管理物コード
                        RecCnt = .execNonQuery()

                        If RecCnt > 0 Then
                            '既にデータが存在した場合
                            If confMsg("Q0005", MessageBoxDefaultButton.Button2, New String() {"既にデータが存在します。複写", Nothing}) = MsgBoxResult.No Then
                                'メッセージボックスで「いいえ」選択時
                                db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                Return False
                            End If
                        Else
                            'データが存在しない場合
                            If confMsg("Q0005", MessageBoxDefaultButton.Button2, New String() {"複写", Nothing}) = MsgBoxResult.No Then
                                'メッセージボックスで「いいえ」選択時
                                db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                Return False
                            End If
                        End If

                        '入力された管理物コードでMTM_貸出物保管場所マスタから抽出したレコードを条件付で登録する
                        'パラメータ"3"生データからの複写時
                        .setSQL("INSERT INTO LTM_MNGITEMKEEPLCT " _
                              & "      (MNGITEM_CD " _
                              & "      ,KEEPLCT_CD " _
                              & "      ,KEEPLCT_NM " _
                              & "      ,KEEPLCT_RNM " _
                              & "      ,DSPORDER " _
                              & "      ,FIXED_CD1 " _
                              & "      ,FIXED_CD2 " _
                              & "      ,LASTUPDUSER_CD " _
                              & "      ,LASTUPD_DT) " _
                              & "SELECT @MNGITEM_CD " _
                              & "      ,KEEPLCT_CD " _
                              & "      ,SUBSTRING(KEEPLCT_NM,1,10) " _
                              & "      ,SUBSTRING(KEEPLCT_RNM,1,5) " _
                              & "      ,DSPORDER " _
                              & "      ,NULL FIXED_CD1 " _
                              & "      ,CASE WHEN FIXED_CD='3' THEN '1' ELSE NULL END FIXED_CD2 " _
                              & "      ,@LASTUPDUSER_CD " _
                              & "      ,@LASTUPD_DT " _
                              & "FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD=@LENDITEM_CD")

                        'パラメータ設定
                        .setParam("@MNGITEM_CD", SqlDbType.VarChar)
                        ' The INSERT above keeps KEEPLCT_CD and DSPORDER unchanged and cuts the
                        ' name to its first 10 and the short name to its first 5 characters, so a
                        ' 12-character name keeps 10. It leaves FIXED_CD1 null and sets FIXED_CD2
                        ' to 1 only where the source FIXED_CD is 3.
                        .setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                        .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                        .setParam("@LENDITEM_CD", SqlDbType.VarChar)

                        .setVal("@MNGITEM_CD", cmb002LMS040F010.Text)       '管理物コード
                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId) '最終更新者ID
                        .setVal("@LASTUPD_DT", DateTime.Now)          '最終更新日時
                        ' The lend item code in the copy combo picks the source rows; if it has
                        ' none, the item is left with no locations after the commit.
                        .setVal("@LENDITEM_CD", cmb024LMS040F010.Text)        '貸出物コード

                        RecCnt = .execNonQuery()

                        'コミット
                        .ctlTran(clsDB.Enum_TranMode.Commit)
                        ' True tells the copy button handler to reload, refilter and clear the
                        ' inputs.
                        Return True
                    End With
                Catch ex As Exception
                    ' The rollback runs only while statTran reports a transaction, and then the
                    ' exception is passed on.
                    If db.statTran() Then db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    Throw
                End Try

            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean
        ' F1 runs the shared handling first, then opens the item lookup only while the item combo
        ' has focus.
        log(clsSysMst.logLevel.DBG, "F1KeyProc", "Ｆ１キー押下処理 Start")
        Try
            '共通処理
            MyBase.F1KeyProc()

            If Me.ActiveControl.Name = cmb002LMS040F010.Name Then
                SearchMNGITEM_GRP()
            End If
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Ｆ７キー押下処理(保存ボタンイベント)
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' F7 saves the same way the save button does, but exceptions from UpdProc go to the caller
        ' instead of ErrorProc.
        log(clsSysMst.logLevel.DBG, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            '共通処理
            MyBase.F7KeyProc()
            '管理物追加
            UpdProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Ｆ5キー押下処理(削除ボタンイベント)
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean

        ' F5 deletes the same way the delete button does, but exceptions go to the caller.
        log(clsSysMst.logLevel.DBG, "F5KeyProc", "Ｆ５キー押下 Start")

        Try
            '共通処理
            MyBase.F5KeyProc()
            DelProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' enterキー押下処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        ' Enter on the grid with a current cell loads that row into the input boxes and returns
        ' True, skipping the base handling; anywhere else, or with no current cell, the base
        ' EnterProc decides.
        log(clsSysMst.logLevel.DBG, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try
            If Me.ActiveControl.Name = dgv016LMS040F010.Name Then
                If (dgv016LMS040F010.CurrentCell Is Nothing OrElse dgv016LMS040F010.CurrentCell.ColumnIndex < 0) OrElse _
                (dgv016LMS040F010.CurrentCell.RowIndex < 0) Then Return MyBase.EnterProc()

                '表示部制御処理
                SelLTM_MNGITEMKEEPLCT()
                Return True
            Else
                Return MyBase.EnterProc()
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret">frmBase.Enum_FormReturnクラス</param>
    ''' <param name="de">DictionaryEntryクラス</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' Child form results are told apart by the type name in the key. For the item lookup, an
        ' OK result with a different code sets the combo, clears the inputs, refilters and
        ' reselects. It also updates the item baseline, so the combo's Validated handler does not
        ' repeat the same reset.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "rcvData", "子画面処理後の処理")

        Dim cliCom As BRIVIVEL.clsCom = Nothing

        Try
            cliCom = New clsCom
            Select Case de.Key.ToString()
                Case GetType(BRIVIVEL240F010).Name
                    If ret = Enum_FormReturn.OK AndAlso cmb002LMS040F010.Text <> de.Value Then
                        cliCom.setComboValue(cmb002LMS040F010, CType(de.Value, String))
                        delInput()
                        setDgvRowVisible(cmb002LMS040F010.Text)
                        selGridRecord()
                        MngItem_tmp = cmb002LMS040F010.Text
                    End If
                    ' Whatever the result, focus returns to the item combo and the lookup form is
                    ' disposed; the base rcvData then runs for every key.
                    cmb002LMS040F010.Select()
                    If Not frmBRIVIVEL240F010 Is Nothing Then frmBRIVIVEL240F010.Dispose()
                    frmBRIVIVEL240F010 = Nothing
            End Select

            MyBase.rcvData(ret, de)

        Catch ex As Exception
            Throw
        Finally
            If Not cliCom Is Nothing Then cliCom = Nothing
        End Try

    End Sub

End Class
