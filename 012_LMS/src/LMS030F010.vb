' Runs a maintenance screen for the status rows of managed items, stored in LTM_MNGITEMMNGSTATUS.
' The grid lists every status row joined to its item's colours, the input fields edit one row, and
' the save, delete and copy buttons (or F7 and F5) write back to the database. Choosing an item in
' cmb002LMS030F010 filters the grid to that item, and typing a status code fills the fields from
' the matching grid row; a double-click or Enter on the grid loads a row into the fields. Each
' write reloads the whole grid table, after which the filter, the selected row and the per-cell
' colours are applied again, because a fresh data source loses them. The GotFocus and Validated
' handlers share MngItem_tmp and MngItemMngStatus_tmp, so inputs are cleared or refilled only when
' their text really changed.
Imports BRIVIVEL

Public Class LMS030F010

#Region "宣言"
    ''' <summary>
    ''' Names of the grid columns ColorSet reads. The COLOR_CD constants give the status text colour
    ''' components, the BACKCOLOR_CD constants give the item background components, and
    ''' Row_NM_MNGSTATUS_RNM names the cell that gets painted.
    ''' </summary>
    Private Const Row_NM_COLOR_CD_R As String = "c06022LMS030F010"
    Private Const Row_NM_COLOR_CD_G As String = "c07022LMS030F010"
    Private Const Row_NM_COLOR_CD_B As String = "c08022LMS030F010"
    Private Const Row_NM_BACKCOLOR_CD_R As String = "c12022LMS030F010"
    Private Const Row_NM_BACKCOLOR_CD_G As String = "c13022LMS030F010"
    Private Const Row_NM_BACKCOLOR_CD_B As String = "c14022LMS030F010"
    Private Const Row_NM_MNGSTATUS_RNM As String = "c05022LMS030F010"

    ''' <summary>
    ''' Owning form, taken from Me.Owner at load and called through backForm when this screen
    ''' closes.
    ''' </summary>
    Private pFrm As TELREMEX.frmBase

    ''' <summary>
    ''' Lookup object whose getAllMngItem list fills the item combo at load.
    ''' </summary>
    Private cliLTM_MNGITEM As New BRIVIVEL.clsLTM_MNGITEM
    ''' <summary>
    ''' Lookup object whose getAllLendItem list fills the lending-item combo, which supplies the
    ''' source for the copy.
    ''' </summary>
    Private cliMTM_LENDITEM As New BRIVIVEL.clsMTM_LENDITEM
    Private cliMTM_LENDITEM_MNGSTATUS As New BRIVIVEL.clsMTM_LENDITEM_MNGSTATUS
    Private parLendItem As ArrayList
    ''' <summary>
    ''' Search child form, replaced on each search, so only the latest instance is held here.
    ''' </summary>
    Private frmBRIVIVEL240F010 As BRIVIVEL.BRIVIVEL240F010

    ''' <summary>
    ''' Grid helper, used at load to set the list's row height.
    ''' </summary>
    Private cliGridStyle As BRIVIVEL.clsGridStyle

    ''' <summary>
    ''' Table of item codes and item colours, loaded once at load by getColorCode. setColor looks
    ''' the current item up here, so items added elsewhere later are not seen until the screen is
    ''' opened again.
    ''' </summary>
    Private MngItem_ColerCode As New DataTable
    ''' <summary>
    ''' Text of the item combo when it last gained focus or was last applied.
    ''' cmb002LMS030F010_Validated compares against it and skips its work when nothing changed.
    ''' </summary>
    Private MngItem_tmp As String
    ''' <summary>
    ''' Same role for the status code box: txt005LMS030F010_Validated refills the fields only when
    ''' the text differs from this snapshot.
    ''' </summary>
    Private MngItemMngStatus_tmp As String

    ''' <summary>
    ''' Dictionary key that rcvData matches to recognise the answer from the item search form.
    ''' </summary>
    Private Const C_BRIVIVEL240F010_ID As String = "BRIVIVEL240F010"


#End Region

#Region "初期処理"

    ''' <summary>
    ''' Binds the lending-item combo, the item combo, the grid and the three fixed-code combos, then
    ''' loads the item colour table and paints the grid. ColorSet has to come after the grid is
    ''' bound, because it walks the grid's rows. Any failure is passed to ErrorProc, and then
    ''' CancelProc runs.
    ''' </summary>
    Private Sub LMS030F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '初期処理が完了していない時は処理しない
        If Me.IsDisposed Then Exit Sub

        log(TELREMEX.clsSysMst.logLevel.NRM, "LMS030F010_Load", "管理物管理状況マスタ画面＿初期設定 Start")
        Try
            ' An owner of a type other than frmBase raises InvalidCastException here, and the
            ' Catch handles it.
            pFrm = CType(Me.Owner, TELREMEX.frmBase)

            cliGridStyle = New BRIVIVEL.clsGridStyle
            Call cliGridStyle.setGridHeight(dgv022LMS030F010)

            ' The display and value members are set before DataSource, so the binding uses these
            ' columns from the start. The item code is the value the rest of the screen filters
            ' and saves by.
            cmb002LMS030F010.DisplayMember = "MNGITEM_CD"
            cmb002LMS030F010.DisplayMemberEx = "MNGITEM_NM"
            cmb002LMS030F010.ValueMember = "MNGITEM_CD"
            cmb002LMS030F010.DataSource = cliLTM_MNGITEM.getAllMngItem()
            cmb002LMS030F010.setDropDownWidth()

            cmb030LMS030F010.DisplayMember = "LENDITEM_CD"
            cmb030LMS030F010.DisplayMemberEx = "LENDITEM_NM"
            cmb030LMS030F010.ValueMember = "LENDITEM_CD"
            cmb030LMS030F010.DataSource = cliMTM_LENDITEM.getAllLendItem()
            cmb030LMS030F010.setDropDownWidth()

            ' Only the designer columns are shown. SelLTM_MNGITEMMNGSTATUS finds cells by each
            ' column's DataPropertyName and ColorSet finds them by column Name, so a renamed
            ' column is no longer read.
            dgv022LMS030F010.AutoGenerateColumns = False
            dgv022LMS030F010.DataSource = getAllMngItemMngStatus()


            ' The three fixed-code combos list codes from clsConst. ChkData and the save later use
            ' the combos' Text, not their selected value.
            cmb016LMS030F010.DisplayMember = "FIXED_CD"
            cmb016LMS030F010.ValueMember = "FIXED_CD"
            cmb016LMS030F010.DataSource = TELREMEX.clsConst.getMngItemStatFix1()
            cmb016LMS030F010.setDropDownWidth()

            cmb020LMS030F010.DisplayMember = "FIXED_CD"
            cmb020LMS030F010.ValueMember = "FIXED_CD"
            cmb020LMS030F010.DataSource = TELREMEX.clsConst.getMngItemStatFix2()
            cmb020LMS030F010.setDropDownWidth()

            cmb026LMS030F010.DisplayMember = "FIXED_CD"
            cmb026LMS030F010.ValueMember = "FIXED_CD"
            cmb026LMS030F010.DataSource = TELREMEX.clsConst.getMngItemStatFix3()
            cmb026LMS030F010.setDropDownWidth()

            ' The preview label starts in the neutral control colour until an item or a row
            ' supplies a colour.
            lbl011LMS030F010.BackColor = System.Drawing.SystemColors.Control

            ' The colour table has to be loaded before any call to setColor, because setColor
            ' reads it directly.
            MngItem_ColerCode = getColorCode()
            Call ColorSet()
            ' Assigns the report id enum value eLMS030R010 to pRepId.
            pRepId = BRIVIVEL.clsReportMastFunc.Enum_ReportId.eLMS030R010


        Catch ex As Exception
            ErrorProc(ex, True)
            Call CancelProc()
        End Try

    End Sub

    ''' <summary>
    ''' Marks the screen as closed and hands control back to the owner. The Finally then drops the
    ''' references and unbinds the grid whether or not that succeeded, so handlers that check the
    ''' grid's DataSource afterwards do nothing.
    ''' </summary>
    Private Sub LMS030F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(TELREMEX.clsSysMst.logLevel.NRM, "LMS030F010_FormClosing", "管理物管理状況マスタ画面＿閉じる Start")
        Try
            Call setCloseFlg()
            ' The owner must be an TELREMEX.frmBase, or this call fails and the error goes to
            ' ErrorProc.
            pFrm.backForm(False)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pFrm = Nothing
            cliLTM_MNGITEM = Nothing
            cliGridStyle = Nothing
            MngItem_ColerCode = Nothing
            MngItem_tmp = Nothing
            MngItemMngStatus_tmp = Nothing
            dgv022LMS030F010.DataSource = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 保存ボタンクリック
    ''' </summary>
    Private Sub btn006LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006LMS000F010.Click
        ' Errors from the save path are caught here and passed to ErrorProc; UpdProc itself only
        ' rethrows them.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn006LMS000F010_Click", "保存ボタンクリック Start")
        Try
            Call UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 削除ボタンクリック
    ''' </summary>
    Private Sub btn007LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007LMS000F010.Click
        ' Same pattern for delete. The Boolean returned by DelProc is not used here.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn007LMS000F010_Click", "削除ボタンクリック Start")
        Try
            Call DelProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 管理物管理状況一覧データグリッドダブルクリック
    ''' </summary>
    Private Sub dgv022LMS030F010_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv022LMS030F010.CellDoubleClick
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv018LMS030F010_CellDoubleClick", "管理物管理状況一覧データグリッドダブルクリック Start")
        Try
            ' Header clicks report -1 as the row or column index, so only body cells load a row.
            If (e.RowIndex > -1 AndAlso e.ColumnIndex > -1) Then
                '正常処理
            Else
                Exit Sub
            End If

            Call SelLTM_MNGITEMMNGSTATUS()

            ' The snapshots are refreshed after the row is loaded, so the Validated events that
            ' follow see unchanged text. Without this step, leaving the combo would run delInput
            ' and wipe the row that was just loaded.
            MngItem_tmp = cmb002LMS030F010.Text
            MngItemMngStatus_tmp = txt005LMS030F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 管理物コードフォーカス
    ''' </summary>
    Private Sub cmb002LMS030F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb002LMS030F010.GotFocus
        log(TELREMEX.clsSysMst.logLevel.NRM, "cmb002LMS030F010_GotFocus", "管理物コードフォーカス Start")
        Try
            ' Snapshot taken on focus; cmb002LMS030F010_Validated compares against it.
            MngItem_tmp = cmb002LMS030F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理物コンボ選択
    ''' </summary>
    Private Sub cmb002LMS030F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb002LMS030F010.Validated
        log(TELREMEX.clsSysMst.logLevel.NRM, "cmb002LMS030F010_Validated", "管理物コンボ選択 Start")
        Try
            ' This is an exact comparison that respects case, unlike the status code check.
            ' Changing "a" to "A" counts as a change.
            If MngItem_tmp = cmb002LMS030F010.Text Then
                Exit Sub
            End If

            ' Clears the status fields but keeps the item combo, sets the preview background from
            ' the item colour table, filters the grid to the item, and selects its matching row or
            ' the first row. The snapshot is updated last, so a repeated Validated event does
            ' nothing.
            Call delInput()
            Call setColor()

            Call setDgvRowVisible(cmb002LMS030F010.Text)
            Call selGridRecord(0, 0)

            MngItem_tmp = cmb002LMS030F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 管理物管理状況コードフォーカス
    ''' </summary>
    Private Sub txt005LMS030F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt005LMS030F010.GotFocus
        log(TELREMEX.clsSysMst.logLevel.NRM, "txt005LMS030F010_GotFocus", "管理物管理状況コードフォーカス Start")
        Try
            MngItemMngStatus_tmp = txt005LMS030F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理物管理状況入力
    ''' </summary>
    Private Sub txt005LMS030F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt005LMS030F010.Validated
        log(TELREMEX.clsSysMst.logLevel.NRM, "txt005LMS030F010_Validated", "管理物管理状況入力 Start")
        Try
            ' Culture comparison that ignores case, kana type and width. Typing full-width "ＡＢ"
            ' after "ab", or katakana after the same hiragana, counts as unchanged. An empty box
            ' also exits, so clearing the code keeps the other fields as they are.
            If (System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(MngItemMngStatus_tmp, txt005LMS030F010.Text, _
            System.Globalization.CompareOptions.IgnoreCase Or _
            System.Globalization.CompareOptions.IgnoreKanaType Or _
            System.Globalization.CompareOptions.IgnoreWidth) = 0) _
            OrElse (txt005LMS030F010.Text = Nothing) Then
                Exit Sub
            End If

            ' setInput fills the other fields from the grid row with this item and status code, or
            ' blanks them. The filter and the selection are then redone for the current item.
            Call setInput()
            Call setDgvRowVisible(cmb002LMS030F010.Text)
            Call selGridRecord(0, 0)

            MngItemMngStatus_tmp = txt005LMS030F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理物管理状況略称名入力
    ''' </summary>
    Private Sub txt009LMS030F010_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt009LMS030F010.TextChanged
        log(TELREMEX.clsSysMst.logLevel.NRM, "txt009LMS030F010_TextChanged", "管理物管理状況略称名入力 Start")
        Try
            ' Copies the abbreviation into the preview label as it is typed, so colour choices are
            ' seen against the real text.
            If (txt009LMS030F010.Text IsNot Nothing) Then
                lbl011LMS030F010.Text = txt009LMS030F010.Text
            Else
                lbl011LMS030F010.Text = Nothing
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 色コードボタンクリック
    ''' </summary>
    Private Sub btn010LMS030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn010LMS030F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn010LMS030F010_Click", "色コードボタンクリック Start")
        Try
            ' The dialog starts at the label's current text colour, and only OK changes it.
            ' UpdLTM_MNGITEMMNGSTATUS later saves the R, G and B of this ForeColor.
            Using dlg As New ColorDialog
                dlg.Color = lbl011LMS030F010.ForeColor
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    lbl011LMS030F010.ForeColor = dlg.Color
                End If
                Me.ActiveControl?.Focus() ' the keys back after the dialog (Mono without a window manager)
            End Using

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' データグリッドヘッダークリック時(ソート時)
    ''' </summary>
    Private Sub dgv022LMS030F010_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv022LMS030F010.Sorted
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv022LMS030F010_Sorted", "データグリッドヘッダークリック時(ソート時) Start")
        Try
            ' Sorting a bound grid rebuilds its rows, which drops the per-cell styles and the
            ' hidden flags, so the colours and the item filter are applied again.
            Call ColorSet()
            Call setDgvRowVisible(cmb002LMS030F010.Text)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理状況-複写処理
    ''' </summary>
    Private Sub btn033LMS030F010_Click(sender As System.Object, e As System.EventArgs) Handles btn033LMS030F010.Click
        ' Copies a lending item's statuses onto the chosen managed item after a confirmation that
        ' defaults to its second button. The first branch needs both combos filled. The second
        ' branch is reached only when a lending item and a status code are given but no managed
        ' item.
        log(TELREMEX.clsSysMst.logLevel.ERR, "btn033LMS030F010_Click", "管理状況-複写処理 Start")
        Try

            If cmb030LMS030F010.Text <> Nothing AndAlso cmb002LMS030F010.Text <> Nothing Then

                If confMsg("Q0005", Windows.Forms.MessageBoxDefaultButton.Button2, New String() {"既にデータ存在します。複写", Nothing}) = MsgBoxResult.Yes Then
                    Call copyLTM_LENDITEMMNGSTATUS()
                    ' The grid is reloaded because the copy replaced rows in the table. Colours,
                    ' filter and selection follow, and then the status fields are cleared.
                    dgv022LMS030F010.DataSource = getAllMngItemMngStatus()

                    Call setColor()
                    Call setDgvRowVisible(cmb002LMS030F010.Text)
                    Call selGridRecord(0, 0)
                    Call delInput()

                    showMsg("I0006", New String() {"複写処理", Nothing})

                End If
            ElseIf cmb030LMS030F010.Text <> Nothing AndAlso txt005LMS030F010.Text <> Nothing Then

                showMsg("I0001")

            Else
                'メッセージID=E0005 "{0}を入力してください。"
                showMsg("E0005")
            End If

            ' Runs whether or not anything was copied; it returns focus to the status code and
            ' repaints the grid.
            txt005LMS030F010.Select()
            Call ColorSet()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "管理物ボタンクリック"
    ''' <summary>
    ''' 管理物コンボ検索ボタンクリック
    ''' </summary>
    Private Sub btn028LMS030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn028LMS030F010.Click
        ' Logging and error reporting go through the top-level frmBase. The Finally restores the
        ' normal cursor even when opening the search fails.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "btn028LMS030F010_Click", "管理物ボタンクリックイベント")
        Try
            Me.Cursor = Cursors.WaitCursor
            Call SearchMNGITEM_GRP()

        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 管理物グループ検索
    ''' </summary>
    Private Sub SearchMNGITEM_GRP()
        ' Errors pass up to the caller, which is either the search button handler or F1KeyProc.
        log(TELREMEX.clsSysMst.logLevel.ERR, "SearchMNGITEM_GRP", "管理物グループ検索 Start")
        Try
            ' A new search form is created on every call. Its result comes back through rcvData
            ' under the key C_BRIVIVEL240F010_ID.
            frmBRIVIVEL240F010 = Nothing
            frmBRIVIVEL240F010 = New BRIVIVEL.BRIVIVEL240F010(BRIVIVEL.BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType.eNormal)
            nextForm(frmBRIVIVEL240F010)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "更新処理"

    ''' <summary>
    ''' 管理物管理状況追加・更新処理
    ''' </summary>
    Private Sub UpdProc()
        ' Validates the input, writes one row, then reloads the grid and restores the filter, the
        ' selection, the cleared fields, the focus and the colours. When the check fails, the
        ' method exits early and leaves the typed input in place for correction.
        log(TELREMEX.clsSysMst.logLevel.ERR, "UpdProc", "管理物管理状況追加・更新処理 Start")
        Try

            '入力チェック
            If ChkData() = True Then
                '管理物管理状況マスタ更新
                UpdLTM_MNGITEMMNGSTATUS()
            Else
                Exit Sub
            End If

            '再表示処理
            dgv022LMS030F010.DataSource = getAllMngItemMngStatus()

            ' The filter has to run on the fresh rows before selGridRecord, which falls back to
            ' row 0 only when that row is visible.
            Call setDgvRowVisible(cmb002LMS030F010.Text)
            Call selGridRecord(0, 0)
            ' delInput keeps the item combo, so the next status for the same item can be entered
            ' straight away.
            Call delInput()
            txt005LMS030F010.Select()
            Call ColorSet()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    Private Function ChkData() As Boolean
        ' Collects every input error in one pass through addErrList, so several problems are
        ' reported together. It returns True only when getErrCount is zero. ValidateChildren runs
        ' first, so each child control's validation, including the Validated handlers above, has
        ' finished before the texts are read.
        log(TELREMEX.clsSysMst.logLevel.ERR, "ChkData", "入力チェック Start")

        Dim cliMNGITEMMNGSTATUS As New BRIVIVEL.clsLTM_MNGITEMMNGSTATUS
        Dim data As DataTable = Nothing

        Try
            'A010認識エラーチェック
            If Not ValidateChildren() Then
                Return False
            End If

            '入力チェック
            'コンボ管理物コード
            If String.IsNullOrEmpty(cmb002LMS030F010.Text) Then
                Call addErrList("E0001", cmb002LMS030F010.Name, lbl001LMS030F010.Text, Nothing)
            End If

            '入力チェック
            '管理物管理状況コード
            If String.IsNullOrEmpty(txt005LMS030F010.Text) Then
                Call addErrList("E0001", txt005LMS030F010.Name, lbl004LMS030F010.Text, Nothing)
            Else
                ' A non-empty code is also passed to clsMisc.chkSjis, and a False result adds
                ' E0021 for the status code box.
                If Not TELREMEX.clsMisc.chkSjis(txt005LMS030F010.Text) Then
                    Call addErrList("E0021", txt005LMS030F010.Name, lbl004LMS030F010.Text, New String() {"特殊文字", Nothing})
                End If
            End If
            '入力チェック
            '管理状況
            If String.IsNullOrEmpty(txt007LMS030F010.Text) Then
                Call addErrList("E0001", txt007LMS030F010.Name, lbl006LMS030F010.Text, Nothing)
            End If
            '入力チェック
            '略称
            If String.IsNullOrEmpty(txt009LMS030F010.Text) Then
                Call addErrList("E0001", txt009LMS030F010.Name, lbl008LMS030F010.Text, Nothing)
            End If

            '存在チェック
            data = cliMNGITEMMNGSTATUS.getLTM_MNGITEMSTAT_FIXED_CD(cmb002LMS030F010.Text, txt005LMS030F010.Text, cmb016LMS030F010.Text, sqlLTM_MNGITEMMNGSTATUS.Enum_FixedType.eFixedCd1)
            If (data IsNot Nothing) AndAlso (data.Rows.Count > 0) Then
                '変更が必要
                If cmb016LMS030F010.Text = "1" OrElse cmb016LMS030F010.Text = "2" OrElse cmb016LMS030F010.Text = "3" Then
                    Call addErrList("E0034", cmb016LMS030F010.Name, lbl015LMS030F010.Text, New String() {"この固定コードは複数", Nothing})
                End If
            End If
            '存在チェック
            data = cliMNGITEMMNGSTATUS.getLTM_MNGITEMSTAT_FIXED_CD(cmb002LMS030F010.Text, txt005LMS030F010.Text, cmb026LMS030F010.Text, sqlLTM_MNGITEMMNGSTATUS.Enum_FixedType.eFixedCd3)
            If (data IsNot Nothing) AndAlso (data.Rows.Count > 0) Then
                '変更が必要
                If cmb026LMS030F010.Text = "1" OrElse cmb026LMS030F010.Text = "2" OrElse cmb026LMS030F010.Text = "3" Then
                    Call addErrList("E0034", cmb026LMS030F010.Name, lbl025LMS030F010.Text, New String() {"この固定コードは複数", Nothing})
                End If
            End If
            '入力チェック
            '固定コード３、固定コード2１
            If (cmb026LMS030F010.Text = "3") AndAlso (cmb020LMS030F010.Text <> "1") Then
                '変更が必要
                Call addErrList("E0020", cmb020LMS030F010.Name, lbl019LMS030F010.Text, New String() {"未納の場合、貸出不可を設定", Nothing})
            End If

            ' By this point every rule has run, including the cross-field rule that a FIXED_CD3 of
            ' 3 needs a FIXED_CD2 of 1: 3 with 2 adds E0020 on the FIXED_CD2 combo, while 3 with 1
            ' passes. With any error, nextErrForm runs and execution falls through to Return
            ' False.
            If Me.getErrCount() > 0 Then
                Call nextErrForm()
            Else
                Return True
            End If

        Catch ex As Exception
            Throw

        Finally
            '各オブジェクト解放
            cliMNGITEMMNGSTATUS = Nothing
            data = Nothing

        End Try
        ' Reached after the Finally when errors were found.
        Return False
    End Function

    ''' <summary>
    ''' 管理物管理状況追加・更新処理
    ''' </summary>
    Private Sub UpdLTM_MNGITEMMNGSTATUS()
        ' Writes one row keyed by item and status code. A locking SELECT decides between INSERT
        ' and UPDATE by the number of rows it returns. The colour stored is the preview label's
        ' text colour, and the last-update user and time come from the login id and the current
        ' clock.
        log(TELREMEX.clsSysMst.logLevel.ERR, "UpdLTM_MNGITEMMNGSTATUS", "管理物管理状況マスタ更新 Start")

        Dim data As New ArrayList

        Dim txtColor_Red As Integer = 0
        Dim txtColor_Green As Integer = 0
        Dim txtColor_Blue As Integer = 0

        ' Colour components are bytes, so each value is between 0 and 255. For example, a label
        ' coloured pure red saves 255, 0, 0.
        txtColor_Red = lbl011LMS030F010.ForeColor.R
        txtColor_Green = lbl011LMS030F010.ForeColor.G
        txtColor_Blue = lbl011LMS030F010.ForeColor.B

        Dim intcnt As Integer
        Dim cliDB As TELREMEX.clsDB

        Try
            cliDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

            'データ存在チェック
            cliDB.setSQL("SELECT MNGITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS_RNM,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,DSPORDER,FIXED_CD1,FIXED_CD2,FIXED_CD3 FROM LTM_MNGITEMMNGSTATUS WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                        & " WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD=@MNGSTATUS_CD")

            ' UPDLOCK, ROWLOCK and NOWAIT are SQL Server hints. The read takes an update lock on
            ' the key row, and if another session holds a conflicting lock it fails at once
            ' instead of waiting; that failure comes back as an exception handled by the Catch
            ' below.
            cliDB.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            cliDB.setVal("@MNGITEM_CD", cmb002LMS030F010.Text)
            cliDB.setVal("@MNGSTATUS_CD", txt005LMS030F010.Text)

            ' The returned row count chooses the statement: 0 inserts, 1 updates, and any other
            ' count returns without writing.
            Select Case (cliDB.execQuery(GetType(datLMS030F010_Rec), data, True))

                Case 0
                    'INSERT
                    cliDB.setSQL("INSERT INTO LTM_MNGITEMMNGSTATUS (" _
                                 & " MNGITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS_RNM, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B, DSPORDER, FIXED_CD1, FIXED_CD2, FIXED_CD3, LASTUPDUSER_CD, LASTUPD_DT" _
                                 & ") VALUES ( " _
                                 & " @MNGITEM_CD,@MNGSTATUS_CD,@MNGSTATUS_NM,@MNGSTATUS_RNM,@COLOR_CD_R,@COLOR_CD_G,@COLOR_CD_B,@DSPORDER,@FIXED_CD1,@FIXED_CD2,@FIXED_CD3,@LASTUPDUSER_CD,@LASTUPD_DT )")

                Case 1
                    'UPDATE
                    cliDB.setSQL("UPDATE LTM_MNGITEMMNGSTATUS SET " _
                                 & " MNGSTATUS_NM =@MNGSTATUS_NM," _
                                 & "MNGSTATUS_RNM=@MNGSTATUS_RNM," _
                                 & "COLOR_CD_R=@COLOR_CD_R," _
                                 & "COLOR_CD_G=@COLOR_CD_G," _
                                 & "COLOR_CD_B=@COLOR_CD_B," _
                                 & "DSPORDER=@DSPORDER," _
                                 & "FIXED_CD1=@FIXED_CD1," _
                                 & "FIXED_CD2=@FIXED_CD2," _
                                 & "FIXED_CD3=@FIXED_CD3," _
                                 & "LASTUPDUSER_CD=@LASTUPDUSER_CD," _
                                 & "LASTUPD_DT=@LASTUPD_DT " _
                                 & "WHERE MNGITEM_CD=@MNGITEM_CD " _
                                 & "AND MNGSTATUS_CD=@MNGSTATUS_CD")

                Case Else
                    Exit Sub

            End Select

            ' The parameters are declared and given values again for the chosen statement,
            ' including both keys, because the INSERT and the UPDATE both use them.
            cliDB.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@MNGSTATUS_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@MNGSTATUS_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@COLOR_CD_R", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@COLOR_CD_G", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@COLOR_CD_B", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@FIXED_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@FIXED_CD3", TELREMEX.clsDB.Enum_dbType.dbInt)
            cliDB.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            cliDB.setVal("@MNGITEM_CD", cmb002LMS030F010.Text)
            cliDB.setVal("@MNGSTATUS_CD", txt005LMS030F010.Text)
            cliDB.setVal("@MNGSTATUS_NM", txt007LMS030F010.Text)
            cliDB.setVal("@MNGSTATUS_RNM", txt009LMS030F010.Text)
            cliDB.setVal("@COLOR_CD_R", txtColor_Red)
            cliDB.setVal("@COLOR_CD_G", txtColor_Green)
            cliDB.setVal("@COLOR_CD_B", txtColor_Blue)
            ' The display order is sent as a Double, and the third argument is True when the order
            ' box is empty.
            cliDB.setVal("@DSPORDER", num013LMS030F010.DblValue, String.IsNullOrEmpty(num013LMS030F010.Text))
            cliDB.setVal("@FIXED_CD1", cmb016LMS030F010.Text)
            cliDB.setVal("@FIXED_CD2", cmb020LMS030F010.Text)
            cliDB.setVal("@FIXED_CD3", cmb026LMS030F010.Text)
            cliDB.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
            cliDB.setVal("@LASTUPD_DT", Date.Now)


            ' Both the INSERT and the UPDATE run through this single execution.
            intcnt = cliDB.execNonQuery()

            '更新件数チェック

            If intcnt <> 1 Then
                ' A count other than one ends the method quietly. UpdProc still reloads the grid,
                ' so the list shows what the table actually holds.
                Exit Sub
            End If

        Catch ex As Exception

            ' Rolls back only when clsDB reports an open transaction, then rethrows to UpdProc.
            If cliDB.statTran Then
                cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
            End If
            Throw

        Finally
            ' Disposes the database object on every path that created it.
            If cliDB Is Nothing = False Then
                cliDB.Dispose()
            End If

            data = Nothing
        End Try

    End Sub
#End Region

#Region "削除処理"

    ''' <summary>
    ''' 管理物管理状況削除処理
    ''' </summary>
    ''' <return>結果を戻す</return>
    Private Function DelProc() As Boolean
        ' Deletes the row identified by item and status code, but only when exactly one grid row
        ' matches both and the user confirms; the confirmation defaults to its second button. It
        ' returns True only when the delete ran. Otherwise it shows I0001 when both keys are given
        ' but no single row matches, and E0005 when a key is missing.
        log(TELREMEX.clsSysMst.logLevel.ERR, "DelProc", "管理物管理状況削除処理 Start")
        Try

            If chkDataCount() = True Then
                If confMsg("Q0005", Windows.Forms.MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then

                    'グリッドの行数
                    Dim iGridCnt As Integer = 0

                    ' Index of the row being deleted, taken before the reload so that
                    ' selGridRecord can select the row that moves into its place.
                    iGridCnt = getGridCount()
                    '管理物管理状況マスタの削除処理
                    Call DelLTM_MNGITEMMNGSTATUS()

                    dgv022LMS030F010.DataSource = getAllMngItemMngStatus()

                    ' Prc 1 is the delete case of selGridRecord. After it, the filter is applied
                    ' again and every input is cleared, both combos included.
                    Call selGridRecord(iGridCnt, 1)
                    Call setDgvRowVisible(cmb002LMS030F010.Text)
                    Call delInputAll()

                    DelProc = True

                End If
            Else
                If cmb002LMS030F010.Text <> Nothing AndAlso txt005LMS030F010.Text <> Nothing Then
                    '対象データが存在しない場合
                    showMsg("I0001")
                Else
                    'メッセージID=E0005 "{0}を入力してください。"
                    showMsg("E0005")
                End If
            End If

            ' Runs on every path that did not throw, including a declined confirmation.
            txt005LMS030F010.Select()
            Call ColorSet()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 管理物管理状況マスタ削除
    ''' </summary>
    Private Sub DelLTM_MNGITEMMNGSTATUS()
        ' Deletes one key inside its own transaction. The count is checked only after the commit,
        ' and a count other than one is not treated as an error.
        log(TELREMEX.clsSysMst.logLevel.ERR, "DelLTM_MNGITEMMNGSTATUS", "管理物管理状況マスタ削除 Start")

        Dim intcnt As Integer
        Dim cliDB As TELREMEX.clsDB

        Try
            cliDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

            cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)

            'データ削除
            cliDB.setSQL("DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD=@MNGITEM_CD AND MNGSTATUS_CD=@MNGSTATUS_CD")

            cliDB.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setParam("@MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cliDB.setVal("@MNGITEM_CD", cmb002LMS030F010.Text)
            cliDB.setVal("@MNGSTATUS_CD", txt005LMS030F010.Text)
            intcnt = cliDB.execNonQuery(False)

            cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)

            '削除件数チェック
            If intcnt <> 1 Then
                Exit Sub
            End If

        Catch ex As Exception
            ' Rolls back only when a transaction is open, then rethrows to DelProc.
            If cliDB.statTran Then
                cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
            End If
            Throw
        Finally
            If cliDB Is Nothing = False Then
                cliDB.Dispose()
            End If
        End Try
    End Sub
#End Region

#Region "表示処理"

    ''' <summary>
    ''' 管理物管理状況マスタ表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelLTM_MNGITEMMNGSTATUS()
        ' Copies the current grid row into the input fields by walking every column and switching
        ' on its DataPropertyName, so the column order does not matter. The six colour values are
        ' collected during the loop and applied at the end as the preview label's text and
        ' background colours. A DBNull colour value becomes 0.
        log(TELREMEX.clsSysMst.logLevel.ERR, "SelLTM_MNGITEMMNGSTATUS", "管理物管理状況マスタ表示 Start")

        Try
            '一覧が選択されていなければ終了
            If dgv022LMS030F010.CurrentCell Is Nothing OrElse _
               dgv022LMS030F010.CurrentCell.ColumnIndex < 0 OrElse _
               dgv022LMS030F010.CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If

            '一覧を走査して対象列名に対する処理

            Dim labelColor_Blue As Integer = 0
            Dim labelColor_Green As Integer = 0
            Dim labelColor_Red As Integer = 0

            Dim BackColor_Blue As Integer = 0
            Dim BackColor_Green As Integer = 0
            Dim BackColor_Red As Integer = 0

            For Each dgvColObj As DataGridViewColumn In dgv022LMS030F010.Columns
                Select Case dgvColObj.DataPropertyName
                    Case "MNGITEM_CD" '複写元コピーセル対応
                        ' Setting Text does not raise Validated. The double-click handler
                        ' refreshes the snapshots afterwards.
                        cmb002LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "MNGSTATUS_CD"
                        txt005LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "MNGSTATUS_NM"
                        txt007LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "MNGSTATUS_RNM"
                        txt009LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                        ' The abbreviation is written to both the text box and the preview label.
                        lbl011LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "COLOR_CD_R" '複写元コピーセル対応
                        labelColor_Red = chkcolorCD_NULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "COLOR_CD_G" '複写元コピーセル対応
                        labelColor_Green = chkcolorCD_NULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "COLOR_CD_B" '複写元コピーセル対応
                        labelColor_Blue = chkcolorCD_NULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "DSPORDER"
                        num013LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "FIXED_CD1"
                        cmb016LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "FIXED_CD2"
                        cmb020LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "FIXED_CD3"
                        cmb026LMS030F010.Text = chkNULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "BACKCOLOR_CD_R" '複写元コピーセル対応
                        BackColor_Red = chkcolorCD_NULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "BACKCOLOR_CD_G" '複写元コピーセル対応
                        BackColor_Green = chkcolorCD_NULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case "BACKCOLOR_CD_B" '複写元コピーセル対応
                        BackColor_Blue = chkcolorCD_NULL(dgv022LMS030F010.Rows(dgv022LMS030F010.CurrentRow.Index).Cells(dgvColObj.Index).Value)
                    Case Else
                        '処理なし。
                End Select
            Next

            ' FromArgb rejects any component outside 0 to 255 with ArgumentException. DBNull
            ' colour values have already become 0, so three DBNull values give black.
            lbl011LMS030F010.ForeColor = System.Drawing.Color.FromArgb(labelColor_Red, labelColor_Green, labelColor_Blue)

            lbl011LMS030F010.BackColor = System.Drawing.Color.FromArgb(BackColor_Red, BackColor_Green, BackColor_Blue)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' DBNULL対応
    ''' </summary>
    ''' <param name="pValue"></param>
    Private Function chkNULL(ByVal pValue) As String
        ' Turns DBNull into an empty string and any other value into its ToString result. A
        ' Nothing argument raises NullReferenceException at ToString.
        log(TELREMEX.clsSysMst.logLevel.ERR, "chkNULL", "DBNULL対応 START")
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
    ''' 色コードNULL対応
    ''' </summary>
    ''' <param name="pValue"></param>
    Private Function chkcolorCD_NULL(ByVal pValue) As Integer
        ' DBNull gives 0. Any other value is converted to text and parsed as Int32, so 128 gives
        ' 128, and text such as "abc" throws FormatException. Callers pass the result straight to
        ' Color.FromArgb.
        log(TELREMEX.clsSysMst.logLevel.ERR, "chkcolorCD_NULL", "色コードNULL対応 START")
        Try
            If Convert.DBNull.Equals(pValue) Then
                Return Int32.Parse("0")
            Else
                Return Int32.Parse(CStr(pValue))
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 管理物管理状況一覧
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getAllMngItemMngStatus() As DataTable
        ' Fills a new table with every status row, each joined to its item's name and colour. The
        ' item colour columns are renamed BACKCOLOR_CD_R, _G and _B so they do not collide with
        ' the status colours. The LEFT JOIN keeps statuses whose item is missing, with null item
        ' fields that chkcolorCD_NULL turns into 0. Rows are ordered by item code, then status
        ' code.
        log(TELREMEX.clsSysMst.logLevel.ERR, "getAllMngItemMngStatus", "管理物管理状況一覧 Start")
        Dim dtbResult As DataTable = New DataTable

        Try
            Using cliDB As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                cliDB.setSQLDa("SELECT S.MNGITEM_CD," _
                                 & " M.MNGITEM_NM," _
                                 & " M.MNGITEM_RNM," _
                                 & " S.MNGSTATUS_CD," _
                                 & " S.MNGSTATUS_NM," _
                                 & " S.MNGSTATUS_RNM," _
                                 & " S.COLOR_CD_R, " _
                                 & " S.COLOR_CD_G, " _
                                 & " S.COLOR_CD_B, " _
                                 & " S.DSPORDER," _
                                 & " S.FIXED_CD1," _
                                 & " S.FIXED_CD2," _
                                 & " S.FIXED_CD3," _
                                 & " M.COLOR_CD_R AS BACKCOLOR_CD_R," _
                                 & " M.COLOR_CD_G AS BACKCOLOR_CD_G," _
                                 & " M.COLOR_CD_B AS BACKCOLOR_CD_B" _
                                 & " FROM (" _
                                 & " LTM_MNGITEMMNGSTATUS AS S" _
                                 & " LEFT JOIN" _
                                 & " LTM_MNGITEM AS M" _
                                 & " ON S.MNGITEM_CD=M.MNGITEM_CD" _
                                 & " )" _
                                 & " ORDER BY S.MNGITEM_CD,S.MNGSTATUS_CD ASC")

                ' The Using block disposes the database object after the fill. The table is
                ' returned even when it is empty.
                cliDB.execQueryDa(dtbResult)

            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dtbResult
    End Function

    ''' <summary>
    ''' 各入力項目クリア処理
    ''' </summary>
    Private Sub delInput()
        ' Clears only the status-level fields. The item combo, the lending-item combo and the
        ' preview label's colours stay, unlike in delInputAll.
        log(TELREMEX.clsSysMst.logLevel.ERR, "delInput", "各入力項目クリア処理 Start")
        Try
            txt005LMS030F010.Text = Nothing
            txt007LMS030F010.Text = Nothing
            txt009LMS030F010.Text = Nothing
            lbl011LMS030F010.Text = Nothing
            num013LMS030F010.Text = Nothing
            cmb016LMS030F010.Text = Nothing
            cmb020LMS030F010.Text = Nothing
            cmb026LMS030F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 全入力項目クリア処理
    ''' </summary>
    Private Sub delInputAll()
        ' Full reset used after a delete: both combos and all fields are emptied, and the preview
        ' label goes back to the control background with black text.
        log(TELREMEX.clsSysMst.logLevel.ERR, "delInputAll", "全入力項目クリア処理 Start")
        Try
            cmb002LMS030F010.Text = Nothing
            txt005LMS030F010.Text = Nothing
            txt007LMS030F010.Text = Nothing
            txt009LMS030F010.Text = Nothing
            lbl011LMS030F010.BackColor = System.Drawing.SystemColors.Control
            lbl011LMS030F010.ForeColor = System.Drawing.Color.Black
            lbl011LMS030F010.Text = Nothing
            num013LMS030F010.Text = Nothing
            cmb016LMS030F010.Text = Nothing
            cmb020LMS030F010.Text = Nothing
            cmb026LMS030F010.Text = Nothing
            cmb030LMS030F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各入力項目表示
    ''' </summary>
    Private Sub setColor()
        ' Looks the current item code up in the colour table loaded at start. Exactly one match
        ' sets the preview background from that item's colour. Zero or several matches, for
        ' example a code not present in LTM_MNGITEM, reset the background, the text colour and the
        ' text. Nothing happens while the grid has no data source.
        log(TELREMEX.clsSysMst.logLevel.ERR, "setColor", "各入力項目表示 Start")
        Try
            If Not dgv022LMS030F010.DataSource Is Nothing Then
                Dim data As DataTable = MngItem_ColerCode
                ' The code is passed through cliCom.getDtItmValue before it is placed between
                ' quotes in the filter expression.
                Dim dataRow() As DataRow = data.Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS030F010.Text) & "'")
                data = Nothing

                If dataRow.Length = 1 Then
                    'データが1件だけの場合は背景色をセットする
                    lbl011LMS030F010.BackColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dataRow(0)("BACKCOLOR_CD_R")), chkcolorCD_NULL(dataRow(0)("BACKCOLOR_CD_G")), chkcolorCD_NULL(dataRow(0)("BACKCOLOR_CD_B")))
                Else
                    lbl011LMS030F010.BackColor = System.Drawing.SystemColors.Control
                    lbl011LMS030F010.ForeColor = System.Drawing.Color.Black
                    lbl011LMS030F010.Text = ""

                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各入力項目表示
    ''' </summary>
    Private Sub setInput()
        ' Searches the grid's table, not the database, so the values come from the last reload.
        log(TELREMEX.clsSysMst.logLevel.ERR, "setInput", "各入力項目表示 Start")
        Try
            If Not dgv022LMS030F010.DataSource Is Nothing Then
                Dim data As DataTable = CType(dgv022LMS030F010.DataSource, DataTable)
                ' DataTable.Select runs over the whole table, including rows hidden by
                ' setDgvRowVisible.
                Dim dataRow() As DataRow = data.Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS030F010.Text) & "' AND MNGSTATUS_CD='" & cliCom.getDtItmValue(txt005LMS030F010.Text) & "'")
                data = Nothing

                ' Fields are filled only when exactly one grid row matches and focus is not moving
                ' to the save button. Every other case blanks the text, number and fixed-code
                ' fields and resets the text colour, unless focus is moving to the save button, in
                ' which case the typed input is kept. The background colour is left as it was.
                If dataRow.Length = 1 And Not ActiveControl.Name = btn006LMS000F010.Name Then
                    'データが1件だけの場合は値をセットする
                    txt007LMS030F010.Text = dataRow(0)("MNGSTATUS_NM").ToString()
                    txt009LMS030F010.Text = dataRow(0)("MNGSTATUS_RNM").ToString()
                    lbl011LMS030F010.ForeColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dataRow(0)("COLOR_CD_R")), chkcolorCD_NULL(dataRow(0)("COLOR_CD_G")), chkcolorCD_NULL(dataRow(0)("COLOR_CD_B")))
                    num013LMS030F010.Text = dataRow(0)("DSPORDER").ToString()
                    cmb016LMS030F010.Text = dataRow(0)("FIXED_CD1").ToString()
                    cmb020LMS030F010.Text = dataRow(0)("FIXED_CD2").ToString()
                    cmb026LMS030F010.Text = dataRow(0)("FIXED_CD3").ToString()
                    lbl011LMS030F010.Text = dataRow(0)("MNGSTATUS_RNM").ToString()
                    lbl011LMS030F010.BackColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dataRow(0)("BACKCOLOR_CD_R")), chkcolorCD_NULL(dataRow(0)("BACKCOLOR_CD_G")), chkcolorCD_NULL(dataRow(0)("BACKCOLOR_CD_B")))
                ElseIf Not ActiveControl.Name = btn006LMS000F010.Name Then
                    'データが無い場合、項目をクリア
                    txt007LMS030F010.Text = ""
                    txt009LMS030F010.Text = ""
                    lbl011LMS030F010.ForeColor = System.Drawing.Color.Black
                    lbl011LMS030F010.Text = ""
                    num013LMS030F010.Text = ""
                    cmb016LMS030F010.Text = ""
                    cmb020LMS030F010.Text = ""
                    cmb026LMS030F010.Text = ""
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 管理物カラーコード取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getColorCode() As DataTable
        ' Reads each item's code and colour, renamed BACKCOLOR_CD_R, _G and _B so that setColor
        ' can read them under the same names the grid table uses.
        log(TELREMEX.clsSysMst.logLevel.ERR, "getColorCode", "管理物カラーコード取得 Start")
        Dim dtbResult As DataTable = New DataTable

        Try
            Using cliDB As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                cliDB.setSQLDa(" SELECT MNGITEM_CD," _
                                         & " COLOR_CD_R AS BACKCOLOR_CD_R," _
                                         & " COLOR_CD_G AS BACKCOLOR_CD_G," _
                                         & " COLOR_CD_B AS BACKCOLOR_CD_B" _
                                         & " FROM LTM_MNGITEM")

                cliDB.execQueryDa(dtbResult)

            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dtbResult
    End Function

    ''' <summary>
    ''' データの有無チェック
    ''' </summary>
    ''' <return>結果を戻す</return>
    Private Function chkDataCount() As Boolean
        ' Returns True only when exactly one row of the grid table has both the current item code
        ' and the current status code. No match or duplicate matches give False, and an unbound
        ' grid gives the Function's default value, False.
        log(TELREMEX.clsSysMst.logLevel.ERR, "chkDataCount", "データの有無チェック Start")
        Try
            If Not dgv022LMS030F010.DataSource Is Nothing Then
                Dim data As DataTable = CType(dgv022LMS030F010.DataSource, DataTable)
                Dim select_dt As DataRow() = data.Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb002LMS030F010.Text) & "' AND MNGSTATUS_CD='" & cliCom.getDtItmValue(txt005LMS030F010.Text) & "'")
                data = Nothing

                If select_dt.Length = 1 Then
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
    ''' <param name="pValueMngItem"></param>
    Private Sub setDgvRowVisible(ByVal pValueMngItem As String)
        ' Shows only the rows of the given item, or every row when the text is empty; VB treats
        ' Nothing and "" as equal here. For example, "A01" hides every row whose MNGITEM_CD is not
        ' exactly "A01", case included.
        log(TELREMEX.clsSysMst.logLevel.ERR, "setDgvRowVisible", "一覧の行制御 START")

        Try
            ' The current cell is cleared first because a DataGridView refuses to hide the row
            ' that holds it and raises InvalidOperationException.
            dgv022LMS030F010.CurrentCell = Nothing

            For Each Row As DataGridViewRow In dgv022LMS030F010.Rows
                ' The grid has to be bound to a DataTable. Each grid row's DataRow supplies the
                ' item code.
                Dim R As DataRow = CType(Row.DataBoundItem, DataRowView).Row
                ' The visibility of deleted rows is left unchanged.
                If R.RowState = DataRowState.Deleted Then
                Else
                    If (pValueMngItem <> Nothing) Then
                        If (R("MNGITEM_CD").ToString = pValueMngItem) Then
                            '行の状態に関わらず管理物グループが一致していれば表示
                            Row.Visible = True
                        Else
                            '管理物グループが異なる場合は非表示
                            Row.Visible = False
                        End If
                    Else
                        '全行表示
                        Row.Visible = True
                    End If
                End If
            Next

            ' Marks the first row selected whether or not it is visible; selGridRecord may then
            ' select a different row.
            If dgv022LMS030F010.Rows.Count > 0 Then
                dgv022LMS030F010.Rows(0).Selected = True
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' グリッドの選択レコード取得
    ''' </summary>
    ''' <returns></returns>
    Private Function getGridCount() As Integer
        ' Returns the index of the last grid row whose cells 0 and 2 match the item combo and the
        ' status box, using the same loose comparison as txt005LMS030F010_Validated; hidden rows
        ' are included. No match returns 0, the same as a match on row 0. For example, rows A/01,
        ' A/02 and B/01 with "a" and "02" return 1.
        log(TELREMEX.clsSysMst.logLevel.ERR, "getGridCount", "グリッドの選択レコード取得 Start")
        Try
            Dim num As Integer = 0
            Dim pValueMngItemCd As String
            Dim pValueMngStatusCd As String
            For i As Integer = 0 To dgv022LMS030F010.RowCount - 1
                ' Cells are read by position, so the designer has to keep the item code in column
                ' 0 and the status code in column 2.
                pValueMngItemCd = dgv022LMS030F010.Rows(i).Cells(0).Value
                pValueMngStatusCd = dgv022LMS030F010.Rows(i).Cells(2).Value
                If (System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(cmb002LMS030F010.Text, pValueMngItemCd, _
                System.Globalization.CompareOptions.IgnoreCase Or _
                System.Globalization.CompareOptions.IgnoreKanaType Or _
                System.Globalization.CompareOptions.IgnoreWidth) = 0) AndAlso (System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(txt005LMS030F010.Text, pValueMngStatusCd, _
                  System.Globalization.CompareOptions.IgnoreCase Or _
                  System.Globalization.CompareOptions.IgnoreKanaType Or _
                  System.Globalization.CompareOptions.IgnoreWidth) = 0) Then
                    num = i
                End If
            Next
            Return num


        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' グリッドのレコード選択処理
    ''' </summary>
    ''' <param name="selectNo">行番号</param>
    ''' <param name="Prc">0は追加処理,1は削除処理</param>
    Private Sub selGridRecord(ByVal selectNo As Integer, ByVal Prc As Integer)
        ' With Prc 0, the row holding the current keys is found; a nonzero index is selected and
        ' scrolled to, while 0 falls back to row 0. With Prc 1, selectNo is the old index of the
        ' row removed by a delete.
        log(TELREMEX.clsSysMst.logLevel.ERR, "selGridRecord", "グリッドのレコード選択処理 Start")
        Try
            Dim num As Integer

            Select Case Prc
                Case 0
                    selectNo = getGridCount()
                    If selectNo <> 0 Then
                        dgv022LMS030F010.Rows(selectNo).Selected = True
                        dgv022LMS030F010.FirstDisplayedScrollingRowIndex = selectNo
                    ElseIf dgv022LMS030F010.Rows.Count > 0 AndAlso dgv022LMS030F010.Rows(0).Visible = True Then
                        ' Row 0 is used only when it is visible, because setting
                        ' FirstDisplayedScrollingRowIndex to a hidden row raises
                        ' InvalidOperationException.
                        dgv022LMS030F010.Rows(0).Selected = True
                        dgv022LMS030F010.FirstDisplayedScrollingRowIndex = 0
                    End If
                Case 1
                    ' Delete case traced on a grid that had 5 rows: removing index 4 leaves 4
                    ' rows, so num equals RowCount and the new last row, 3, is selected. Removing
                    ' index 2 selects index 2, which is the row that moved up. A num of 0 selects
                    ' nothing here.
                    num = selectNo
                    If num = 0 Then
                    ElseIf num = dgv022LMS030F010.RowCount Then
                        dgv022LMS030F010.Rows(dgv022LMS030F010.RowCount - 1).Selected = True
                        dgv022LMS030F010.FirstDisplayedScrollingRowIndex = dgv022LMS030F010.RowCount - 1
                    ElseIf num < dgv022LMS030F010.RowCount Then
                        dgv022LMS030F010.Rows(selectNo).Selected = True
                        dgv022LMS030F010.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                    End If
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Paints the abbreviation cell of every row from that row's own colour cells: the background
    ''' from the item colour and the text from the status colour. The same pair is used for the
    ''' selected state, so a highlighted row keeps its colours. For example, background 255,255,0
    ''' with text 0,0,0 gives black on yellow, and null cells count as 0.
    ''' </summary>
    Private Sub ColorSet()
        log(TELREMEX.clsSysMst.logLevel.ERR, "ColorSet", "データグリッドを色コードの選択色に設定 Start")
        Try
            Dim colCnt_sp As Integer

            For colCnt_sp = 0 To dgv022LMS030F010.RowCount - 1

                dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_MNGSTATUS_RNM).Style.BackColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_BACKCOLOR_CD_R).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_BACKCOLOR_CD_G).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_BACKCOLOR_CD_B).Value))
                dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_MNGSTATUS_RNM).Style.SelectionBackColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_BACKCOLOR_CD_R).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_BACKCOLOR_CD_G).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_BACKCOLOR_CD_B).Value))
                dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_MNGSTATUS_RNM).Style.ForeColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_COLOR_CD_R).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_COLOR_CD_G).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_COLOR_CD_B).Value))
                dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_MNGSTATUS_RNM).Style.SelectionForeColor = System.Drawing.Color.FromArgb(chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_COLOR_CD_R).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_COLOR_CD_G).Value), chkcolorCD_NULL(dgv022LMS030F010.Rows(colCnt_sp).Cells(Row_NM_COLOR_CD_B).Value))
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "【個別処理】 MTM_貸出物管理状況マスタからLTM_管理物管理状況マスタへ複写"

    ''' <summary>
    ''' MTM_貸出物管理状況マスタからLTM_管理物管理状況マスタへ複写
    ''' </summary>
    Private Sub copyLTM_LENDITEMMNGSTATUS()
        ' Replaces every status of the chosen managed item with the statuses of the chosen lending
        ' item, inside one transaction: a DELETE by item code, then an INSERT from a SELECT on
        ' MTM_LENDITEM_MNGSTATUS. If the lending item has no statuses, the delete still commits
        ' and the managed item is left with none.
        log(TELREMEX.clsSysMst.logLevel.ERR, "copyLTM_LENDITEMMNGSTATUS", "MTM_貸出物管理状況マスタからLTM_管理物管理状況マスタへ複写 Start")

        Dim intCnt As Integer
        Dim cliDB As TELREMEX.clsDB
        Try
            cliDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

            With cliDB

                '▼▼▼トランザクション開始
                .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin)
                '▼▼▼

                'LTM_MNGITEMMNGSTATUSから対象管理物コード分を削除
                .setSQL("DELETE FROM LTM_MNGITEMMNGSTATUS WHERE MNGITEM_CD =@MNGITEM_CD")
                .setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@MNGITEM_CD", cmb002LMS030F010.Text)
                intCnt = .execNonQuery(False)

                'LTM_MNGITEMMNGSTATUSへINSERT
                .setSQL("INSERT INTO LTM_MNGITEMMNGSTATUS (MNGITEM_CD,MNGSTATUS_CD,MNGSTATUS_NM,MNGSTATUS_RNM,COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,DSPORDER,FIXED_CD1,FIXED_CD2,FIXED_CD3,LASTUPDUSER_CD,LASTUPD_DT)" _
                        & " SELECT @MNGITEM_CD,MNGSTATUS_CD,SUBSTRING(MNGSTATUS_NM,1,10),SUBSTRING(MNGSTATUS1_RNM,1,5),COLOR_CD_R,COLOR_CD_G,COLOR_CD_B,DSPORDER," _
                        & "FIXED_CD1 = CASE WHEN FIXED_CD1 = @MTMFIXED_CD1_4 THEN @LTMFIXED_CD1_2 WHEN FIXED_CD1 = @MTMFIXED_CD1_5 THEN @LTMFIXED_CD1_3 ELSE NULL END," _
                        & "FIXED_CD2,FIXED_CD3 = CASE WHEN FIXED_CD1 = @MTMFIXED_CD1_3 THEN @LTMFIXED_CD3_1 ELSE NULL END,@LASTUPDUSER_CD,@LASTUPD_DT" _
                        & " FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD= @LENDITEM_CD")
                ' The inserted name and abbreviation are cut to 10 and 5 characters by SUBSTRING,
                ' and the abbreviation comes from MNGSTATUS1_RNM. In T-SQL, "FIXED_CD1 = CASE ..."
                ' inside a SELECT list is a column alias, and INSERT with SELECT matches columns
                ' by position, so each CASE fills the target column in the same place.
                .setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@MTMFIXED_CD1_4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LTMFIXED_CD1_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MTMFIXED_CD1_5", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LTMFIXED_CD1_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MTMFIXED_CD1_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LTMFIXED_CD3_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@MNGITEM_CD", cmb002LMS030F010.Text)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                .setVal("@LASTUPD_DT", Date.Now)
                ' Fixed-code mapping traced: a source FIXED_CD1 of 4 becomes 2, 5 becomes 3, and
                ' any other value becomes NULL. FIXED_CD3 becomes 1 when the source FIXED_CD1 is 3
                ' and NULL otherwise, and FIXED_CD2 is copied as it is. So a source row with
                ' FIXED_CD1 3 arrives with FIXED_CD1 NULL and FIXED_CD3 1.
                .setVal("@MTMFIXED_CD1_4", 4)      '固定コード１＝4の時
                .setVal("@LTMFIXED_CD1_2", 2)      '固定コード１＝2
                .setVal("@MTMFIXED_CD1_5", 5)      '固定コード１＝5の時
                .setVal("@LTMFIXED_CD1_3", 3)      '固定コード１＝3
                .setVal("@MTMFIXED_CD1_3", 3)      '固定コード１＝3の時
                .setVal("@LTMFIXED_CD3_1", 1)      '固定コード１＝1
                .setVal("@LENDITEM_CD", cmb030LMS030F010.Text)
                intCnt = .execNonQuery(False)

                '▼▼▼トランザクション終了
                .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit)
                '▼▼▼

            End With

        Catch ex As Exception
            ' Rolls back only when a transaction is open, then rethrows to the copy button
            ' handler.
            If cliDB.statTran = True Then cliDB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack)
            Throw
        Finally
            If cliDB Is Nothing = False Then
                cliDB.Dispose()
            End If
        End Try

    End Sub

#End Region

#Region "キー押下処理"

    ''' <summary>
    ''' Calls the base handler first, then opens the item search only when the item combo is the
    ''' active control. Returns True when it completes.
    ''' </summary>
    Public Overrides Function F1KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            'Ｆ１キー押下
            Call MyBase.F1KeyProc()

            If Me.ActiveControl.Name = cmb002LMS030F010.Name Then
                '管理物グループの検索
                Call SearchMNGITEM_GRP()
            End If

        Catch ex As Exception

            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Runs the same UpdProc as the save button, but errors are rethrown to the base key handling
    ''' instead of being passed to ErrorProc here.
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            'Ｆ７キー押下
            Call MyBase.F7KeyProc()

            Call UpdProc()

        Catch ex As Exception

            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Runs the same DelProc as the delete button, and errors are rethrown in the same way as for
    ''' F7.
    ''' </summary>
    Public Overrides Function F5KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")

        Try
            'Ｆ５キー押下
            Call MyBase.F5KeyProc()

            Call DelProc()

        Catch ex As Exception

            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' In the grid, Enter loads the current row into the inputs instead of the base action and
    ''' returns True. With no current cell, or in any other control, the base EnterProc decides.
    ''' Unlike the double-click path, this path does not refresh the focus snapshots.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try

            '一覧部でＥＮＴＥＲキー押下時の処理
            If Me.ActiveControl.Name = dgv022LMS030F010.Name Then

                '一覧が選択されていなければ終了
                If dgv022LMS030F010.CurrentCell Is Nothing OrElse _
                   dgv022LMS030F010.CurrentCell.ColumnIndex < 0 OrElse _
                   dgv022LMS030F010.CurrentCell.RowIndex < 0 Then
                    Return MyBase.EnterProc()
                End If

                Call SelLTM_MNGITEMMNGSTATUS()

                Return True

            Else
                Return MyBase.EnterProc()
            End If

        Catch ex As Exception

            Throw
        End Try
    End Function

#End Region


#Region "画面固有：次画面処理"

    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret">戻り値の格納先ディクショナリ</param>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' Handles the search form's answer. On OK the returned value is set into the item combo
        ' and the same steps as a changed combo run, with MngItem_tmp updated so the next
        ' Validated event sees no change. Focus returns to the combo on any result, and the base
        ' rcvData runs last.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "rcvData", "子画面処理後の処理")

        Dim cliCom As BRIVIVEL.clsCom

        Try
            '初期化処理
            cliCom = New BRIVIVEL.clsCom

            ' Keys other than the search form's go straight on to the base call.
            Select Case de.Key.ToString
                Case Is = C_BRIVIVEL240F010_ID

                    '管理物コンボと管理状況のスクロール
                    If ret = TELREMEX.frmBase.Enum_FormReturn.OK Then
                        cliCom.setComboValue(cmb002LMS030F010, CType(de.Value, String))
                        '各入力項目クリア処理
                        Call delInput()
                        Call setColor()
                        Call setDgvRowVisible(cmb002LMS030F010.Text)
                        Call selGridRecord(0, 0)

                        MngItem_tmp = cmb002LMS030F010.Text
                    End If

                    cmb002LMS030F010.Focus()

                Case Else

            End Select

            Call MyBase.rcvData(ret, de)

        Catch ex As Exception
            Throw
        Finally
            cliCom = Nothing
        End Try

    End Sub

#End Region
End Class
