' Maintains the LTM_LENDCMB table, whose rows are keyed by managed item code, division code and
' combo code and carry a name, a short name and a display order. Two radio buttons choose the
' mode: in managed-item mode the item comes from cmb003 and the divisions '1' and '2' come from
' LTM_MNGITEM titles; in lend mode the item code is fixed to "XX" and the divisions '3' and '4'
' come from LTM_LENDFREEITEM. The grid holds every row read by getAllLendCmb, and setDgvRowVisible
' hides the rows outside the chosen item and division. A double-click or Enter copies a grid row
' into the input fields. Saving, deleting and copying departments from MTM_DEPT each write to the
' database, then reload the grid, filter it again and reselect a row. The *_tmp fields hold a
' field's value from GotFocus, so the Validated handlers act only when that value really changed.
Imports BRIVIVEL
Imports TELREMEX

''' <summary>
''' Inherits LMS000F010, whose F1KeyProc, F5KeyProc, F7KeyProc, EnterProc and rcvData are overridden
''' below; the key overrides call the base version before doing their own work.
''' </summary>
Public Class LMS070F010
    Inherits LMS000F010

    ''画面共通クラス宣言
    Private pFrm As TELREMEX.frmBase
    '格納庫クラス宣言
    Private cliLTM_MNGITEM As New clsLTM_MNGITEM           '管理物マスタ
    '格納庫クラス
    Private cliGridStyle As clsGridStyle                        'データグリッドスタイル用

    ''' <summary>
    ''' Managed-item division rows (DIV_CD '1' or '2', MNGITEM_CD, TITLE), read once in Load by
    ''' getCmbMngCon. SelDivCD_Mng filters this cached table instead of querying again, so title
    ''' changes made elsewhere appear only when the form is opened again.
    ''' </summary>
    Private cmbMngData As New DataTable     '管理物区分コード用

    Private cmbLendData As New DataTable    '貸出区分コード用

    ''' <summary>
    ''' Staging table whose three columns are added once in Load. SelDivCD_Mng and SelDivCD_Lend
    ''' clear it, refill it and bind a copy of it to cmb007.
    ''' </summary>
    Private comboSorce As New DataTable     '区分コード用データ格納用

    'コンボボックスタイトル格納用
    Private MngItem_tmp As String           '管理物コード

    ''' <summary>
    ''' Division code as it stood when cmb007 got focus, or as loaded from a grid row;
    ''' cmb007_Validated compares against it and skips all work when nothing changed.
    ''' </summary>
    Private Div_CD_tmp As String            '区分コード

    ''' <summary>
    ''' Combo code captured when txt010 gets focus or a grid row is loaded; txt010_Validated
    ''' compares against it, ignoring case, width and kana type.
    ''' </summary>
    Private Cmb_CD_tmp As String            'コンボコード

    ''' <summary>
    ''' Used only in Load, to check the MEDICAL product license that decides whether the
    ''' department-copy controls are shown.
    ''' </summary>
    Private cliXTM_PRODUCT As New clsXTM_PRODUCT
    ''' <summary>
    ''' Child search form opened by SearchMNGITEM_GRP; the reference is kept until rcvData receives
    ''' the result and disposes the form.
    ''' </summary>
    Private cliBRIVIVEL240F010 As BRIVIVEL240F010 = Nothing

    ''' <summary>
    ''' Prepares the grid, the division caches and the combos, then switches to managed-item mode.
    ''' Any failure goes to ErrorProc and then to CancelProc, unlike the other handlers, which only
    ''' report the error.
    ''' </summary>
    Private Sub LMS070F010_Load(sender As Object, e As EventArgs) Handles Me.Load
        '全体共通処理
        If Me.IsDisposed Then
            ' Leaves at once when the form is already disposed, so no control of a released form
            ' is touched.
            Exit Sub
        End If
        log(clsSysMst.logLevel.DBG, "LMS070F010_Load", "貸出コンボマスタ画面＿初期設定 Start")
        Try
            ' The owner must be a frmBase, because FormClosing later calls backForm on it.
            ' DirectCast throws here for any other owner type, and the Catch then runs CancelProc.
            pFrm = DirectCast(Owner, frmBase)

            '格納庫クラスのイニシャライズ

            'データグリッドスタイル用クラス
            cliGridStyle = New clsGridStyle
            cliGridStyle.setGridHeight(dgv017LMS070F010)

            'コンボボックスに表示するデータ
            'データグリッドに表示するデータ準備
            cmbMngData = getCmbMngCon()
            ' Both caches are loaded before the radio button is set below, because its
            ' CheckedChanged handler calls SelDivCD_Mng, which filters cmbMngData.
            cmbLendData = getCmbLendCon()


            'コンボボックスのカラム格納クラスプロパティ定義
            comboSorce.Columns.Add("MNGITEM_CD", GetType(String))
            ' The columns must exist before the first SelDivCD_* call, which writes MNGITEM_CD,
            ' DIV_CD and TITLE into new rows by name.
            comboSorce.Columns.Add("DIV_CD", GetType(String))
            comboSorce.Columns.Add("TITLE", GetType(String))


            ' Only the designer-defined columns appear. SelLTM_LENDCMB matches their
            ' DataPropertyName values, and getGridCount reads cells 0, 2 and 4 by position, so the
            ' column order matters.
            dgv017LMS070F010.AutoGenerateColumns = False

            'データグリッドデータセット
            dgv017LMS070F010.DataSource = getAllLendCmb()

            'ドロップダウンリストの幅設定
            cmb003LMS070F010.setDropDownWidth()
            ' Next, checking rdo002 raises CheckedChanged only if the button was not already
            ' checked; when the handler runs, it binds cmb003 to getMngCmb and builds the division
            ' list.
            cmb007LMS070F010.setDropDownWidth()

            '初期選択ラジオボタン設定
            rdo002LMS070F010.Checked = True

            'レポートＩＤの設定
            pRepId = clsReportMastFunc.Enum_ReportId.eLMS070R010


            '↓2013/01/09 追加 ----------------------------------------------------------
            '管理物とメニューコンボ
            cmb021LMS070F010.DisplayMember = "MNGITEMCMB_CD"
            ' cmb021 shows a code together with a name and is filled from the Dept source of
            ' clsConst.getMngDefMstGetFrom. ChkDataByLTMCopy requires it to have a value before a
            ' copy can start.
            cmb021LMS070F010.DisplayMemberEx = "MNGITEMCMB_NM"
            cmb021LMS070F010.ValueMember = "MNGITEMCMB_CD"
            cmb021LMS070F010.DataSource = clsConst.getMngDefMstGetFrom(clsConst.Enum_MngDefMstGetFrom.Dept)
            cmb021LMS070F010.setDropDownWidth()
            ' AndAlso short-circuits, so a Nothing source never reaches the DirectCast.
            If cmb021LMS070F010.DataSource IsNot Nothing AndAlso _
               DirectCast(cmb021LMS070F010.DataSource, DataTable).Rows.Count = 1 Then
                '1件しかない場合には最初から表示
                cmb021LMS070F010.SelectedIndex = 0
            End If

            'ライセンス認証(診療科・部門連携)
            Dim flg As Boolean = cliXTM_PRODUCT.chkLicense(clsXTM_PRODUCT.Enum_Product_No.MEDICAL)
            'ラベル表示切替
            lbl020LMS070F010.Visible = flg
            ' The one license flag switches the copy label, cmb021, two more labels and the copy
            ' button together, so without the license the department copy cannot be started from
            ' this screen.
            cmb021LMS070F010.Visible = flg
            lbl022LMS070F010.Visible = flg
            lbl023LMS070F010.Visible = flg
            btn024LMS070F010.Visible = flg
            '↑ここまで

        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try

    End Sub
    ''' <summary>
    ''' Calls setCloseFlg and returns to the owner through backForm(False). The Finally drops every
    ''' reference and unbinds the grid even when those calls fail.
    ''' </summary>
    Private Sub LMS070F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.DBG, "LMS070F010_FormClosing", "貸出コンボマスタ画面＿閉じる Start")
        Try

            setCloseFlg()

            ' pFrm is set in Load. If Load failed before assigning it, this call throws and the
            ' Catch reports the error.
            pFrm.backForm(False)

        Catch ex As Exception

            ErrorProc(ex, True)

        Finally

            pFrm = Nothing
            cliXTM_PRODUCT = Nothing
            '格納庫クラス解放
            cliLTM_MNGITEM = Nothing

            cliGridStyle = Nothing

            cmbMngData = Nothing

            cmbLendData = Nothing

            comboSorce = Nothing

            MngItem_tmp = Nothing       '管理物コード

            Div_CD_tmp = Nothing        '区分コード

            Cmb_CD_tmp = Nothing        'コンボコード

            ' Unbinding the grid detaches the DataTable from it as the form closes.
            dgv017LMS070F010.DataSource = Nothing


        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------
    '   ○ボタンイベント
    '------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------
    '   保存ボタンクリック
    '------------------------------------------------------------------------------------------------------
    Private Sub btn006LMS000F010_Click(sender As Object, e As EventArgs) Handles btn006LMS000F010.Click

        ' The save button and F7KeyProc both go to UpdProc; anything UpdProc rethrows is reported
        ' here.
        log(clsSysMst.logLevel.DBG, "btn006LMS000F010_Click", "保存ボタンクリック Start")
        Try
            UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   削除ボタンクリック
    '------------------------------------------------------------------------------------------------------
    Private Sub btn007LMS000F010_Click(sender As Object, e As EventArgs) Handles btn007LMS000F010.Click

        ' The delete button and F5KeyProc both reach DelProc.
        log(clsSysMst.logLevel.DBG, "btn007LMS000F010_Click", "削除ボタンクリック Start")
        Try

            DelProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '貸出コンボデータグリッドダブルクリック時のコントロール反映イベント
    '------------------------------------------------------------------------------------------------------
    Private Sub dgv017LMS070F010_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv017LMS070F010.CellDoubleClick

        log(clsSysMst.logLevel.DBG, "dgv017LMS070F010_CellDoubleClick", "貸出コンボデータグリッドダブルクリック Start")
        Try
            ' Clicks on a header give -1 as the row or column index; those clicks are ignored, so
            ' only data cells load a record.
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            'データグリッドから各選択項目へデータを反映
            SelLTM_LENDCMB()

            'ドロップダウンリストの幅設定
            cmb003LMS070F010.setDropDownWidth()

            'フォーカスコード格納
            MngItem_tmp = cmb003LMS070F010.Text       '管理物コード

            ' The loaded key values are stored as the "before" values for all three key fields.
            ' When focus later leaves those fields, their Validated handlers see no change and do
            ' not clear what was just loaded.
            Div_CD_tmp = cmb007LMS070F010.Text        '区分コード

            Cmb_CD_tmp = txt010LMS070F010.Text        'コンボコード


        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------
    '   管理物ラジオボタン選択
    '------------------------------------------------------------------------------------------------------


    Private Sub rdo002LMS070F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo002LMS070F010.CheckedChanged

        ' Acts only when this button becomes checked. It enables item entry and the group search
        ' button, rebinds cmb003 to the items that have a division title, clears the item
        ' selection and resets the dependent fields.
        log(clsSysMst.logLevel.DBG, "rdo002LMS070F010_CheckedChanged", "管理物ラジオボタン選択 Start")

        Dim cmbSort As New DataTable
        Try

            If rdo002LMS070F010.Checked = True Then
                cmb003LMS070F010.Enabled = True                       '管理物コード
                btn019LMS070F010.CanInput = True
                btn019LMS070F010.BackColor = SystemColors.Control
                '管理物コードコンボボックスに値を格納
                '2013/01/09 メニューコンボ追加 ---------------------------------
                cmb003LMS070F010.DisplayMember = "MNGITEM_CD"
                cmb003LMS070F010.DisplayMemberEx = "MNGITEM_NM"
                cmb003LMS070F010.ValueMember = "MNGITEM_CD"
                cmb003LMS070F010.DataSource = getMngCmb()
                cliCom.setComboValue(cmb003LMS070F010, Nothing)

                '各入力項目クリア
                delInput_rdoSel()               'ラジオボタンに対応したコントロールクリア
                ' Focused tells a user action on the button apart from a change made in code, such
                ' as the mode switch in SelLTM_LENDCMB. For a change made in code, filtering the
                ' grid is skipped here.
                If rdo002LMS070F010.Focused = True Then
                    setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)
                End If
            End If

        Catch ex As Exception

            ErrorProc(ex, True)

        Finally

            cmbSort = Nothing

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   貸出ラジオボタン選択
    '------------------------------------------------------------------------------------------------------


    Private Sub rdo005LMS070F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo005LMS070F010.CheckedChanged

        ' Lend mode builds the division list from the lend titles (DIV_CD '3' and '4'), disables
        ' the item combo and the group search button, and shows the button in grey.
        log(clsSysMst.logLevel.DBG, "rdo005LMS070F010_CheckedChanged", "貸出ラジオボタン選択 Start")

        Try

            If rdo005LMS070F010.Checked = True Then
                ' SelDivCD_Lend runs before delInput_rdoSel. delInput_rdoSel builds the list again
                ' and also writes "XX" into cmb003 as the item code.
                SelDivCD_Lend()                                    '対象レコードの作成
                cmb003LMS070F010.Enabled = False
                btn019LMS070F010.CanInput = False
                btn019LMS070F010.BackColor = Color.FromArgb(224, 224, 224)

                '各入力項目クリア
                delInput_rdoSel()               'ラジオボタンに対応したコントロールクリア
                ' As in the managed-item handler, the grid is filtered only for a change the user
                ' made on the button.
                If rdo005LMS070F010.Focused = True Then
                    setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)
                End If
            End If

        Catch ex As Exception

            ErrorProc(ex, True)

        Finally

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   管理物フォーカス時
    '------------------------------------------------------------------------------------------------------
    Private Sub cmb003LMS070F010_GotFocus(sender As Object, e As EventArgs) Handles cmb003LMS070F010.GotFocus

        log(clsSysMst.logLevel.DBG, "cmb003LMS070F010_GotFocus", "管理物コードフォーカス Start")
        Try

            ' Remembers the item code on entry, so cmb003_Validated can tell whether it was
            ' edited.
            MngItem_tmp = cmb003LMS070F010.Text                       '管理物コード

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------
    '   管理物コンボ入力
    '------------------------------------------------------------------------------------------------------
    Private Sub cmb003LMS070F010_Validated(sender As Object, e As EventArgs) Handles cmb003LMS070F010.Validated

        log(clsSysMst.logLevel.DBG, "cmb003LMS070F010_Validated", "管理物コンボ選択 Start")

        Try

            ' Plain string equality with the entry value. An unchanged item skips everything, so
            ' the division and inputs already chosen survive passing through the field.
            If MngItem_tmp = cmb003LMS070F010.Text Then
                '処理なし
            Else
                '各入力項目クリア
                delInput_cmb()

                '区分コードコンボボックスに値を格納
                SelDivCD_Mng()

                '表示用データの作成
                setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)

                ' Mode 0 looks for a row that matches all three key fields. Because the division
                ' and code were just cleared, usually nothing matches, and row 0 is selected when
                ' it is visible.
                selGridRecord(0, 0)

                ' Updating the stored value last keeps a later Validated without edits from
                ' clearing the fields again.
                MngItem_tmp = cmb003LMS070F010.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   区分コードフォーカス時
    '------------------------------------------------------------------------------------------------------
    Private Sub cmb007LMS070F010_GotFocus(sender As Object, e As EventArgs) Handles cmb007LMS070F010.GotFocus

        log(clsSysMst.logLevel.DBG, "cmb007LMS070F010_GotFocus", "区分コードフォーカス Start")
        Try
            ' Entry value used by cmb007_Validated.
            Div_CD_tmp = cmb007LMS070F010.Text        '区分コード

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------
    '   区分コードコンボ入力
    '------------------------------------------------------------------------------------------------------
    Private Sub cmb007LMS070F010_Validated(sender As Object, e As EventArgs) Handles cmb007LMS070F010.Validated

        log(clsSysMst.logLevel.DBG, "cmb007LMS070F010_Validated", "区分コードコンボ選択 Start")
        Try

            ' In VB, comparing a String to Nothing with = is also true for an empty string. So
            ' clearing the division does nothing here; only a new, non-empty division triggers the
            ' work below.
            If Div_CD_tmp = cmb007LMS070F010.Text OrElse cmb007LMS070F010.Text = Nothing Then
                '処理なし
            Else
                '各入力項目クリア
                delInput()      'ラジオボタンに対応したコントロールクリア

                '表示用データの作成
                setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)

                ' Once the division has changed, the combo code and content fields are cleared and
                ' the grid shows only the rows of this item and division.
                selGridRecord(0, 0)

                Div_CD_tmp = cmb007LMS070F010.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------
    '   コンボコードフォーカス時
    '------------------------------------------------------------------------------------------------------
    Private Sub txt010LMS070F010_GotFocus(sender As Object, e As EventArgs) Handles txt010LMS070F010.GotFocus
        log(clsSysMst.logLevel.DBG, "txt010LMS070F010_GotFocus", "コンボコードフォーカス Start")

        Try
            ' Entry value used by txt010_Validated.
            Cmb_CD_tmp = txt010LMS070F010.Text        'コンボコード

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
    'コンボコード入力
    '-----------------------------------------------------------------------------------------------------
    Private Sub txt010LMS070F010_Validated(sender As Object, e As EventArgs) Handles txt010LMS070F010.Validated

        log(clsSysMst.logLevel.DBG, "txt010LMS070F010_Validated", "コンボコード入力 Start")

        Try

            ' The change test ignores case, full/half width and hiragana/katakana. For example,
            ' retyping "a01" over "A01", or typing a full-width form of the same code, triggers no
            ' reload. An empty box is also ignored.
            If System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(Cmb_CD_tmp, txt010LMS070F010.Text, _
                           Globalization.CompareOptions.IgnoreKanaType + _
                           Globalization.CompareOptions.IgnoreWidth + _
                           Globalization.CompareOptions.IgnoreCase) = 0 OrElse txt010LMS070F010.Text = Nothing Then
                '処理なし
            Else
                '主キーとなるコードが子画面から設定された場合はすべての項目を設定
                '単にチェンジイベントとして扱った場合は文字が入力される度に
                '↓MTMからのデータ取得になってしまうため
                setInput()
                '選択状態にあるレコード

                selGridRecord(0, 0)

                ' Stores the code just handled, so leaving the box again without an edit does
                ' nothing.
                Cmb_CD_tmp = txt010LMS070F010.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    'グリッドをソートした際の制御
    '------------------------------------------------------------------------------------------------------
    Private Sub dgv017LMS070F010_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles dgv017LMS070F010.Sorted

        ' After a column sort, the filter is applied again so that only the rows of the current
        ' item and division stay visible.
        Try
            '表示用データの作成
            setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    '-----------------------------------------------------------------------------------------------------
    '管理物グループ検索
    '-----------------------------------------------------------------------------------------------------
    Private Sub btn019LMS070F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn019LMS070F010.Click
        log(clsSysMst.logLevel.DBG, "btn019LMS070F010_Click", "管理物グループ検索ボタンクリック Start")

        Try
            ' SearchMNGITEM_GRP opens the search only in managed-item mode; the chosen code
            ' arrives later in rcvData.
            SearchMNGITEM_GRP()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------
    '   ○複写ボタンイベント
    '------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------
    '   複写ボタンクリック時イベント
    '------------------------------------------------------------------------------------------------------

    Private Sub btn024LMS070F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn024LMS070F010.Click

        log(clsSysMst.logLevel.DBG, "btn024LMS070F010_Click", "複写ボタンクリック Start")

        Try

            ' The copy button is shown only with the MEDICAL license. All checks and confirmations
            ' happen inside CopyFromMTM.
            CopyFromMTM()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   ○機能イベント
    '------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------
    '   データ追加・更新
    '------------------------------------------------------------------------------------------------------
    Private Sub UpdProc()
        ' Validates, writes one record, then rebuilds the grid from the database. selGridRecord
        ' runs before delInput because it finds the row through the combo code still in txt010;
        ' clearing first would lose the new record's position. Item and division stay filled, so
        ' the next code can be entered under them.
        log(clsSysMst.logLevel.DBG, "UpdProc", "貸出コンボ追加・更新処理 Start")

        Try

            If ChkData() = True Then '入力チェック

                '貸出コンボマスタの更新
                UpdLTM_LENDCMB()

                '表示用データの作成
                dgv017LMS070F010.DataSource = getAllLendCmb()
                setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)

                '選択状態にあるレコード
                selGridRecord(0, 0)

                '各入力項目クリア
                delInput()

                txt010LMS070F010.Select()

            Else

                '処理なし

            End If

        Catch ex As Exception
            ' Rethrown, so the button handler or F7KeyProc decides how the error is reported.
            Throw
        End Try

    End Sub
    '---------------------------------------------------
    '入力チェック    
    '---------------------------------------------------
    Private Function ChkData() As Boolean

        ' Returns True only when no error was collected. Each failed check is added with
        ' addErrList instead of stopping, so all problems are gathered; nextErrForm then moves
        ' focus to them and the function returns False.
        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック Start")

        Dim flgChkData As Boolean = False

        Try

            ' ValidateChildren runs unless the item code is "XX" (lend mode). If it fails, Return
            ' Nothing gives False, the default Boolean value.
            If cmb003LMS070F010.Text <> "XX" Then
                If Not ValidateChildren() Then
                    Return Nothing
                End If
            End If

            '必須チェック
            If String.IsNullOrEmpty(cmb003LMS070F010.Text) Then
                ' Required fields are the item, the division, the combo code, the name and the
                ' short name; the display order may stay empty.
                addErrList("E0001", cmb003LMS070F010.Name, "管理物", Nothing)
            End If

            If String.IsNullOrEmpty(cmb007LMS070F010.Text) Then
                addErrList("E0001", "cmb007LMS070F010", lbl006LMS070F010.Text, Nothing)
            End If

            If String.IsNullOrEmpty(txt010LMS070F010.Text) Then
                addErrList("E0001", "txt010LMS070F010", lbl009LMS070F010.Text, Nothing)
            Else
                ' A non-empty combo code must also pass clsMisc.chkSjis; otherwise E0021 is added
                ' with the special-character text as its parameter.
                If Not clsMisc.chkSjis(txt010LMS070F010.Text) Then
                    addErrList("E0021", txt010LMS070F010.Name, lbl009LMS070F010.Text, {"特殊文字", Nothing})
                End If
            End If

            If String.IsNullOrEmpty(txt012LMS070F010.Text) Then
                addErrList("E0001", "txt012LMS070F010", lbl011LMS070F010.Text, Nothing)
            End If

            If String.IsNullOrEmpty(txt014LMS070F010.Text) Then
                addErrList("E0001", "txt014LMS070F010", lbl013LMS070F010.Text, Nothing)
            End If

            'エラーがあった場合はエラーの対象の配列にカーソルを移動する
            If getErrCount() > 0 Then
                nextErrForm()
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try

        ' Reached only when errors were found; flgChkData is still False here.
        Return flgChkData

    End Function
    '------------------------------------------------------------------------------------------------------
    '   マスタ更新処理
    '------------------------------------------------------------------------------------------------------
    Private Sub UpdLTM_LENDCMB()

        ' Writes one LTM_LENDCMB row as an insert or an update. The key is read first with
        ' UPDLOCK, ROWLOCK and NOWAIT, so a row already locked by another session makes this read
        ' fail at once instead of waiting. The number of rows found picks INSERT (0) or UPDATE
        ' (1).
        log(clsSysMst.logLevel.DBG, "UpdLTM_LENDCMB", "貸出コンボマスタ更新 Start")

        Dim maxCnt As Integer

        Dim colList As New ArrayList

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try
                    '一意制約チェック兼排他用データの取得
                    db.setSQL("SELECT MNGITEM_CD,DIV_CD,CMB_CD,CMBCNT_NM,CMBCNT_RNM,DSPORDER " & _
                               "FROM LTM_LENDCMB WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                               " WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD AND CMB_CD=@CMB_CD", False) '<--更新対象データ存在チェック用
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@CMB_CD", clsDB.Enum_dbType.dbNVarChar)
                    ' The item key depends on the mode: the cmb003 text in managed-item mode, the
                    ' fixed "XX" in lend mode. This matches the value delInput_rdoSel puts into
                    ' cmb003.
                    If rdo002LMS070F010.Checked = True Then
                        db.setVal("@MNGITEM_CD", cmb003LMS070F010.Text)               'ラジオボタン選択により管理物コードの値を確定
                    Else
                        db.setVal("@MNGITEM_CD", "XX")  'ラジオボタン選択により管理物コードの値を確定
                    End If

                    db.setVal("@DIV_CD", cmb007LMS070F010.Text)              '区分コードコンボボックスで選択された値を格納する
                    db.setVal("@CMB_CD", txt010LMS070F010.Text)              'コンボコードテキストボックスの値を格納する

                    ' The return value of execQuery is taken as the number of rows that match the
                    ' full key.
                    Select Case db.execQuery(GetType(datLMS070F010_Rec), colList, True)
                        Case 0
                            db.setSQL("INSERT INTO LTM_LENDCMB (" & _
                                        "  MNGITEM_CD," & _
                                        " DIV_CD," & _
                                        " CMB_CD," & _
                                        " CMBCNT_NM," & _
                                        " CMBCNT_RNM," & _
                                        " DSPORDER," & _
                                        " LASTUPDUSER_CD," & _
                                        " LASTUPD_DT" & _
                                        ") VALUES (" & _
                                        " @MNGITEM_CD," & _
                                        "@DIV_CD," & _
                                        "@CMB_CD," & _
                                        "@CMBCNT_NM," & _
                                        "@CMBCNT_RNM," & _
                                        "@DSPORDER," & _
                                        "@LASTUPDUSER_CD," & _
                                        "@LASTUPD_DT" & _
                                        ")", False)

                        Case 1
                            db.setSQL("UPDATE LTM_LENDCMB SET " & _
                                           "CMBCNT_NM=@CMBCNT_NM," & _
                                           "CMBCNT_RNM=@CMBCNT_RNM," & _
                                           "DSPORDER=@DSPORDER," & _
                                           "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                           "LASTUPD_DT=@LASTUPD_DT " & _
                                       "WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD AND CMB_CD=@CMB_CD", False)

                        ' More than one row for a full key ends the method without writing
                        ' anything and without a message.
                        Case Else
                            '複数データ存在はありえない
                            Exit Sub
                    End Select

                    ' After setSQL has replaced the statement, the full parameter set, keys
                    ' included, is declared and filled again for the INSERT or UPDATE.
                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@CMB_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@CMBCNT_NM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@CMBCNT_RNM", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DSPORDER", clsDB.Enum_dbType.dbNumeric)
                    db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    If rdo002LMS070F010.Checked = True Then
                        db.setVal("@MNGITEM_CD", cmb003LMS070F010.Text)               'ラジオボタン選択により管理物コードの値を確定
                    Else
                        db.setVal("@MNGITEM_CD", "XX")  'ラジオボタン選択により管理物コードの値を確定
                    End If


                    db.setVal("@DIV_CD", cmb007LMS070F010.Text)              '区分コードコンボボックスで選択された値を格納する
                    db.setVal("@CMB_CD", txt010LMS070F010.Text)              'コンボコードテキストボックスの値を格納する
                    db.setVal("@CMBCNT_NM", txt012LMS070F010.Text)           'コンボ内容テキストボックスの格納
                    db.setVal("@CMBCNT_RNM", txt014LMS070F010.Text)          'コンボ内容略称テキストボックスの格納

                    ' CInt converts the numeric box value with banker's rounding, so 2.5 becomes 2
                    ' and 3.5 becomes 4. The extra argument passes whether the box is empty.
                    db.setVal("@DSPORDER", CInt(num016LMS070F010.DblValue), String.IsNullOrEmpty(num016LMS070F010.Text))              '表示順テキストボックスの値を格納する
                    db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId()) 'ログインユーザＩＤの格納
                    db.setVal("@LASTUPD_DT", Date.Now)          '最終更新日付に現在日付の格納

                    ' One affected row is expected; any other count just ends the method.
                    maxCnt = db.execNonQuery()

                    If maxCnt <> 1 Then
                        Exit Sub
                    End If

                Catch ex As Exception
                    ' A rollback is issued only when clsDB reports an open transaction; the
                    ' exception is then rethrown to UpdProc.
                    If db.statTran() Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)         'ロールバック
                    End If

                    Throw    'システムエラーです、管理者へご連絡下さい。

                End Try

            End Using

        Catch ex As Exception
            Throw

        Finally


            colList = Nothing

        End Try

    End Sub


    '------------------------------------------------------------------------------------------------------
    '   データ削除
    '------------------------------------------------------------------------------------------------------
    Private Function DelProc() As Boolean

        ' Deletes the record named by the three key fields, but only when exactly one grid row has
        ' those keys (chkDataCount) and the user confirms; the second button is the default in the
        ' dialog. Returns True only after a completed delete, otherwise the default False.
        log(clsSysMst.logLevel.DBG, "DelProc", "貸出コンボ削除処理 Start")

        Try

            If chkDataCount() Then
                '削除処理を実行確認
                If confMsg("Q0005", MsgBoxStyle.DefaultButton2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then

                    ' The record's grid index is taken before deleting, since the row is gone from
                    ' the reloaded grid. selGridRecord mode 1 then selects whatever now sits at
                    ' that index.
                    Dim delBefRowCount As Integer = getGridCount()
                    '貸出コンボマスタの削除
                    DelLTM_LENDCMB()

                    '表示用データの作成
                    dgv017LMS070F010.DataSource = getAllLendCmb()

                    '選択状態にあるレコード
                    selGridRecord(delBefRowCount, 1)

                    'クリア処理
                    delInput()
                    ' The filter is applied last, using the item and division that delInput leaves
                    ' in place.
                    setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)

                    DelProc = True

                End If

            Else

                ' With all three keys filled, the record simply is not in the grid and I0001 is
                ' shown; with any key empty, E0005 is shown. Here <> Nothing also treats an empty
                ' string as missing.
                If cmb003LMS070F010.Text <> Nothing AndAlso cmb007LMS070F010.Text <> Nothing AndAlso txt010LMS070F010.Text <> Nothing Then
                    showMsg("I0001")
                Else
                    showMsg("E0005")
                End If

            End If

            ' Focus returns to the combo code box in every case, ready for the next code.
            txt010LMS070F010.Select()

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Function

    '------------------------------------------------------------------------------------------------------
    '貸出コンボマスタ削除
    '------------------------------------------------------------------------------------------------------
    Private Sub DelLTM_LENDCMB()

        ' Deletes by the three keys inside an explicit transaction that is committed right after
        ' the DELETE. The item key is the raw cmb003 text, which is "XX" in lend mode because
        ' delInput_rdoSel put it there.
        log(clsSysMst.logLevel.DBG, "DelLTM_LENDCMB", "貸出コンボマスタ削除 Start")

        Dim rtn As Integer

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Try
                    db.ctlTran(clsDB.Enum_TranMode.Begin, False)                'トランザクション開始
                    db.setSQL("DELETE FROM LTM_LENDCMB " & _
                                            "WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD AND CMB_CD=@CMB_CD", False)

                    db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@DIV_CD", clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@CMB_CD", clsDB.Enum_dbType.dbNVarChar)

                    db.setVal("@MNGITEM_CD", cmb003LMS070F010.Text)             '削除条件に管理物コードコンボボックスの値を格納
                    db.setVal("@DIV_CD", cmb007LMS070F010.Text)                 '削除条件に区分コードコンボボックスの値を格納
                    db.setVal("@CMB_CD", txt010LMS070F010.Text)                 '削除条件にコンボコードテキストボックスの値を格納

                    rtn = db.execNonQuery(False)                                'マスタ削除の実行

                    db.ctlTran(clsDB.Enum_TranMode.Commit, False)               'トランザクション情報のコミット

                    ' Zero or several deleted rows only end the method early; the commit has
                    ' already happened at this point.
                    If rtn <> 1 Then
                        Exit Sub
                    End If

                Catch ex As Exception
                    ' Rollback happens only while a transaction is still open, that is, when the
                    ' failure came before the commit.
                    If db.statTran() Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)         'ロールバック
                    End If

                    Throw    'システムエラーです、管理者へご連絡下さい。

                End Try

            End Using


        Catch ex As Exception
            Throw

        Finally


        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------
    '指定した管理物グループの検索
    '------------------------------------------------------------------------------------------------------
    Private Sub SearchMNGITEM_GRP()
        ' Any earlier reference is dropped, and a new child form of the normal search type is
        ' opened with nextForm. Its result comes back to rcvData under the BRIVIVEL240F010 type
        ' name.
        log(clsSysMst.logLevel.DBG, "SearchMNGITEM_GRP", "管理物グループ検索 Start")

        Try
            If rdo002LMS070F010.Checked Then
                cliBRIVIVEL240F010 = Nothing
                cliBRIVIVEL240F010 = New BRIVIVEL240F010(BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType.eNormal)
                nextForm(cliBRIVIVEL240F010)
            End If

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------
    '   ○表示処理
    '------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------
    '貸出コンボマスタ表示
    '------------------------------------------------------------------------------------------------------
    Private Sub SelLTM_LENDCMB()
        ' Copies the current grid row into the input fields by matching each column's
        ' DataPropertyName. The MNGITEM_CD column must come before DIV_CD in column order, because
        ' it sets the mode and the item, and the DIV_CD branch reads that mode and builds the
        ' division list from cmb003's text.
        log(clsSysMst.logLevel.DBG, "SelLTM_LENDCMB", "貸出コンボマスタ表示 Start")

        Try
            '選択チェック
            If dgv017LMS070F010.CurrentCell Is Nothing OrElse dgv017LMS070F010.CurrentCell.ColumnIndex < 0 _
            OrElse dgv017LMS070F010.CurrentCell.RowIndex < 0 Then
                ' Nothing is loaded while no valid cell is current.
                Exit Sub
            End If

            '表示
            For Each clm As DataGridViewColumn In dgv017LMS070F010.Columns

                Select Case clm.DataPropertyName
                        '管理物コード
                    Case "MNGITEM_CD"
                        ' A row counts as a lend record when its item code is "XX" and the cell in
                        ' column c03017LMS070F010 holds "3" or "4"; every other row loads in
                        ' managed-item mode. Switching the radio button fires its handler, which
                        ' clears the fields that the later columns then refill.
                        If dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value = "XX" _
                        AndAlso (dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells("c03017LMS070F010").Value = "3" _
                        OrElse dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells("c03017LMS070F010").Value = "4") Then
                            '貸出時
                            rdo005LMS070F010.Checked = True
                            ' In lend mode cmb003 already holds "XX" from delInput_rdoSel, so only
                            ' the label is blanked.
                            lbl004LMS070F010.Text = Nothing
                        Else
                            '管理物時
                            rdo002LMS070F010.Checked = True
                            cmb003LMS070F010.Text = _
                                chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)

                        End If
                        '区分コード
                    Case "DIV_CD"
                        If rdo002LMS070F010.Checked = True Then
                            ' SelDivCD_Mng blanks cmb007 after rebinding, so the division text is
                            ' written only after the list is rebuilt.
                            SelDivCD_Mng()
                            cmb007LMS070F010.Text = _
                                chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)
                        Else
                            ' SelDivCD_Lend leaves the division text alone; the value from the row
                            ' is written the same way.
                            SelDivCD_Lend()
                            cmb007LMS070F010.Text = _
                                chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)
                        End If
                        'コンボコード
                    Case "CMB_CD"
                        txt010LMS070F010.Text = _
                            chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)
                        '内容
                    Case "CMBCNT_NM"
                        txt012LMS070F010.Text = _
                            chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)
                        '内容（略称）
                    Case "CMBCNT_RNM"
                        txt014LMS070F010.Text = _
                            chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)
                        '項目表示順
                    Case "DSPORDER"
                        ' The display order is put into the numeric box as text, and DBNull
                        ' becomes empty.
                        num016LMS070F010.Text = _
                            chkNULL(dgv017LMS070F010.Rows(dgv017LMS070F010.CurrentRow.Index).Cells(clm.Index).Value)

                        '隠し項目
                    Case Else


                End Select
            Next

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   データベースからとってきた値がNULLだった時の対応
    '------------------------------------------------------------------------------------------------------
    Private Function chkNULL(ByVal pValue As Object) As String

        ' Maps DBNull to an empty string; any other value is returned through ToString.
        log(clsSysMst.logLevel.DBG, "chkNULL", "DBNULL対応 START")

        Try
            If Convert.IsDBNull(pValue) Then
                Return ""
            Else
                Return pValue.ToString
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function
    '------------------------------------------------------------------------------------------------------
    '   区分１・区分２コンボカットオーバー（外部への切出不可）
    '------------------------------------------------------------------------------------------------------
    Private Sub SelDivCD_Mng()
        ' Rebuilds the cmb007 list for the current item from the cached cmbMngData. For example,
        ' an item with both titles set gives two entries, DIV_CD '1' and '2', each shown with its
        ' title; an item with neither title gives an empty list.
        log(clsSysMst.logLevel.DBG, "SelDivCD_Mng", "区分コード表示処理(管理物) Start")

        Dim cmbSourceRows() As DataRow
        Dim cmbSourceRow As DataRow
        Try

            With cmbMngData
                ' DataTable.Select on the cached table; there is no database access here.
                cmbSourceRows = .Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb003LMS070F010.Text) & "'") '抽出データ
            End With

            comboSorce.Rows.Clear()

            For Each cmbSourceRow In cmbSourceRows

                With comboSorce
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Item("MNGITEM_CD") = chkNULL(cmbSourceRow.Item("MNGITEM_CD"))
                    .Rows(.Rows.Count - 1).Item("DIV_CD") = chkNULL(cmbSourceRow.Item("DIV_CD"))
                    .Rows(.Rows.Count - 1).Item("TITLE") = chkNULL(cmbSourceRow.Item("TITLE"))
                End With

            Next

            ' A copy is bound, so clearing comboSorce on the next call does not change the list
            ' that cmb007 is showing.
            cmb007LMS070F010.DataSource = comboSorce.Copy

            cmb007LMS070F010.DisplayMember = "DIV_CD"
            cmb007LMS070F010.DisplayMemberEx = "TITLE"
            cmb007LMS070F010.ValueMember = "DIV_CD"
            ' Binding a data source can select its first entry; blanking the text afterwards
            ' leaves the division empty until the user or SelLTM_LENDCMB sets it.
            cmb007LMS070F010.Text = Nothing

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   区分１・区分２コンボカットオーバー（外部への切出不可）
    '------------------------------------------------------------------------------------------------------
    Private Sub SelDivCD_Lend()
        ' Same steps as SelDivCD_Mng, but the lend titles are queried again on every call. Every
        ' row from getCmbLendCon has an empty MNGITEM_CD, so the filter keeps all of them.
        log(clsSysMst.logLevel.DBG, "SelDivCD_Lend", "区分コード表示処理(貸出) Start")

        Dim cmbSourceRows() As DataRow
        Dim cmbSourceRow As DataRow
        Try

            With getCmbLendCon()
                cmbSourceRows = .Select("MNGITEM_CD=''") '抽出データ
            End With

            comboSorce.Rows.Clear()


            For Each cmbSourceRow In cmbSourceRows

                With comboSorce
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).Item("MNGITEM_CD") = chkNULL(cmbSourceRow.Item("MNGITEM_CD"))
                    .Rows(.Rows.Count - 1).Item("DIV_CD") = chkNULL(cmbSourceRow.Item("DIV_CD"))
                    .Rows(.Rows.Count - 1).Item("TITLE") = chkNULL(cmbSourceRow.Item("TITLE"))
                End With

            Next

            cmb007LMS070F010.DataSource = comboSorce.Copy

            cmb007LMS070F010.DisplayMember = "DIV_CD"
            cmb007LMS070F010.DisplayMemberEx = "TITLE"
            ' Unlike SelDivCD_Mng, this method does not clear the division text.
            cmb007LMS070F010.ValueMember = "DIV_CD"

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------
    '   データグリッドに表示するデータ
    '------------------------------------------------------------------------------------------------------
    Private Function getAllLendCmb() As DataTable

        ' Reads every LTM_LENDCMB row for the grid, adding two derived columns. MNGITEM_RNM is the
        ' item name for divisions other than '3' and '4' and NULL for those two, which
        ' setDgvRowVisible uses to tell lend rows from item rows. DIV_NM is the matching title:
        ' the item's first or second title for '1' or '2', and LTM_LENDFREEITEM's first or second
        ' lend title for '3' or '4'.
        log(clsSysMst.logLevel.DBG, "getAllLendCmb", "貸出コンボ一覧 Start")

        Dim dt As New DataTable

        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The LEFT OUTER JOIN keeps rows whose item is not in LTM_MNGITEM (such as "XX"),
                ' with NULL item columns. LTM_LENDFREEITEM is joined by CROSS JOIN, so each
                ' LTM_LENDCMB row is combined with each of its rows. Rows come sorted by item,
                ' division and combo code.
                db.setSQLDa("SELECT A.MNGITEM_CD, A.DIV_CD, CASE A.DIV_CD WHEN '3' THEN NULL WHEN '4' THEN NULL ELSE B.MNGITEM_NM END AS MNGITEM_RNM, A.CMB_CD, A.CMBCNT_NM, A.CMBCNT_RNM, A.DSPORDER, CASE A.DIV_CD WHEN '1' THEN B.MNGITEMCMB1TITLE WHEN '2' THEN B.MNGITEMCMB2TITLE WHEN '3' THEN C.LENDCMB1TITLE_NM WHEN '4' THEN C.LENDCMB2TITLE_NM END AS DIV_NM FROM dbo.LTM_LENDCMB AS A LEFT OUTER JOIN dbo.LTM_MNGITEM AS B ON B.MNGITEM_CD = A.MNGITEM_CD CROSS JOIN dbo.LTM_LENDFREEITEM AS C ORDER BY A.MNGITEM_CD, A.DIV_CD, A.CMB_CD", False)

                db.execQueryDa(dt)

            End Using

        Catch ex As Exception
            Throw

        Finally

        End Try

        ' A new DataTable is returned on every call; callers bind it directly as the grid's
        ' DataSource.
        Return dt

    End Function
    '-----------------------------------------------------------------------------------------------------
    '管理物コード用データ格納
    '-----------------------------------------------------------------------------------------------------
    Private Function getMngCmb() As DataTable
        ' Offers only items that have at least one division title, since divisions '1' and '2'
        ' exist only through those titles.
        log(clsSysMst.logLevel.DBG, "getMngCmb", "管理物コードコンボ表示用データ取得 Start")

        Dim dt As New DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                db.setSQLDa(" SELECT MNGITEM_CD      , MNGITEM_NM " & _
                            "  FROM LTM_MNGITEM " & _
                            " WHERE MNGITEMCMB1TITLE IS NOT NULL " & _
                            "    OR MNGITEMCMB2TITLE IS NOT NULL", False)

                db.execQueryDa(dt)
            End Using

        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

    '------------------------------------------------------------------------------------------------------
    '   各入力項目クリア処理
    '------------------------------------------------------------------------------------------------------
    Private Sub delInput()

        ' Clears the combo code and its content fields but keeps the mode, item and division, so
        ' after a save or delete the next code can be typed under the same item and division.
        log(clsSysMst.logLevel.DBG, "delInput", "主キー以外の入力項目クリア処理 Start")

        Try

            txt010LMS070F010.Text = Nothing                    'コンボコード
            txt012LMS070F010.Text = Nothing                    'コンボ内容
            txt014LMS070F010.Text = Nothing                    'コンボ内容(略称)
            num016LMS070F010.Text = Nothing                    '表示順

        Catch ex As Exception
            Throw
        End Try

    End Sub
    '----------------------------------------------------------------------------------------------------
    '管理物コンボ変更時の制御
    '----------------------------------------------------------------------------------------------------
    Private Sub delInput_cmb()

        ' Used when the item changes. The division and its name label are cleared as well, because
        ' the old division may not exist for the new item.
        log(clsSysMst.logLevel.DBG, "delInput", "主キー以外の入力項目クリア処理(管理物コード入力時) Start")

        Try

            cmb007LMS070F010.Text = Nothing                    '区分コード
            lbl008LMS070F010.Text = Nothing
            txt010LMS070F010.Text = Nothing                    'コンボコード
            txt012LMS070F010.Text = Nothing                    'コンボ内容
            txt014LMS070F010.Text = Nothing                    'コンボ内容(略称)
            num016LMS070F010.Text = Nothing                    '表示順

        Catch ex As Exception
            Throw
        End Try

    End Sub
    '----------------------------------------------------------------------------------------------------
    '   各入力項目すべてクリア
    '----------------------------------------------------------------------------------------------------
    Private Sub delInputAll()
        ' Returns the screen to its starting managed-item state: radio button, item, division,
        ' name label and all content fields.
        log(clsSysMst.logLevel.DBG, "delInputAll", "全入力項目クリア処理 Start")

        Try

            rdo002LMS070F010.Checked = True                     '管理物ラジオボタン
            cmb003LMS070F010.Text = Nothing                     '管理物コード
            cmb007LMS070F010.Text = Nothing                     '区分コード

            If rdo002LMS070F010.Checked = True Then
                SelDivCD_Mng()
            ElseIf rdo005LMS070F010.Checked = True Then
                SelDivCD_Lend()
            End If

            lbl008LMS070F010.Text = Nothing                     '区分名称表示ラベル
            txt010LMS070F010.Text = Nothing                     'コンボコード
            txt012LMS070F010.Text = Nothing                     'コンボ内容
            txt014LMS070F010.Text = Nothing                     'コンボ内容(略称)
            num016LMS070F010.Text = Nothing                     '表示順

        Catch ex As Exception
            Throw
        End Try

    End Sub
    '----------------------------------------------------------------------------------------------------
    '   ラジオボタンに対応した各入力項目クリア
    '----------------------------------------------------------------------------------------------------
    Private Sub delInput_rdoSel()
        ' Called after a radio change. In lend mode "XX" is written into cmb003, so key lookups,
        ' grid filtering and delete use the lend item code; the division list is then rebuilt for
        ' the mode now selected.
        log(clsSysMst.logLevel.DBG, "delInput_rdoSel", "各入力項目クリア処理(ラジオボタン選択時) Start")

        Try

            If rdo005LMS070F010.Checked = True Then
                cmb003LMS070F010.Text = "XX"
            End If

            lbl004LMS070F010.Text = Nothing

            cmb007LMS070F010.Text = Nothing                     '区分コード

            If rdo002LMS070F010.Checked = True Then
                SelDivCD_Mng()
            ElseIf rdo005LMS070F010.Checked = True Then
                SelDivCD_Lend()
            End If

            lbl008LMS070F010.Text = Nothing                     '区分名称表示ラベル
            txt010LMS070F010.Text = Nothing                     'コンボコード
            txt012LMS070F010.Text = Nothing                     'コンボ内容
            txt014LMS070F010.Text = Nothing                     'コンボ内容(略称)
            num016LMS070F010.Text = Nothing                     '表示順

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '---------------------------------------------------------------
    '   主キーをもとにグリッドのデータから対象レコード呼出
    '---------------------------------------------------------------
    Private Sub setInput()
        ' Runs when a new combo code is entered. Clicking the save button moves focus there, which
        ' raises txt010's Validated before the click; testing ActiveControl below is what keeps
        ' setInput from replacing the values about to be saved.
        log(clsSysMst.logLevel.DBG, "setInput", "各入力項目表示 Start")

        Dim selDataRows() As DataRow        'データグリッドのビューをもとにする表示時選択データ用
        Try

            If dgv017LMS070F010.DataSource IsNot Nothing Then
                With DirectCast(dgv017LMS070F010.DataSource, DataTable)
                    ' Select runs on the bound DataTable itself, so rows hidden by
                    ' setDgvRowVisible are searched too. With no data source, nothing changes.
                    selDataRows = .Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb003LMS070F010.Text) & _
                                           "' AND DIV_CD='" & cliCom.getDtItmValue(cmb007LMS070F010.Text) & _
                                           "' AND CMB_CD='" & cliCom.getDtItmValue(txt010LMS070F010.Text) & "'") '抽出データ
                End With

                ' Stored values are loaded only when the three keys match exactly one grid row.
                ' Otherwise the content fields are emptied, ready for a new entry, unless the save
                ' button is active, in which case the typed input is kept.
                If selDataRows.Length = 1 And Not Me.ActiveControl.Name = btn006LMS000F010.Name Then
                    ' The stored values are shown through ToString, so a DBNull display order
                    ' appears as an empty box.
                    txt012LMS070F010.Text = selDataRows(0).Item("CMBCNT_NM").ToString     'コンボ内容
                    txt014LMS070F010.Text = selDataRows(0).Item("CMBCNT_RNM").ToString    'コンボ内容(略称)
                    num016LMS070F010.Text = selDataRows(0).Item("DSPORDER").ToString      '表示順
                ElseIf Not Me.ActiveControl.Name = btn006LMS000F010.Name Then

                    txt012LMS070F010.Text = ""     'コンボ内容
                    txt014LMS070F010.Text = ""     'コンボ内容(略称)
                    num016LMS070F010.Text = ""     '表示順

                Exit Sub
                End If

            End If

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Sub

    '-------------------------------------------------------------------------------------------------------
    ' 区分コードコンボ用データ格納(管理物)
    '-------------------------------------------------------------------------------------------------------
    Private Function getCmbMngCon() As DataTable

        ' Gives one row per defined title: DIV_CD '1' from MNGITEMCMB1TITLE and '2' from
        ' MNGITEMCMB2TITLE, skipping NULL titles. For example, item A with only its first title
        ' set gives the single row ('1', A, title). UNION also drops exact duplicates.
        log(clsSysMst.logLevel.DBG, "getCmbCon", "区分コードデータ取得(管理物) Start")

        Dim dt As New DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                db.setSQLDa(" SELECT '1' AS DIV_CD, MNGITEM_CD, MNGITEMCMB1TITLE AS TITLE" & _
                            " FROM LTM_MNGITEM" & _
                            " WHERE MNGITEMCMB1TITLE IS NOT NULL" & _
                            " UNION" & _
                            " SELECT '2' AS DIV_CD, MNGITEM_CD, MNGITEMCMB2TITLE" & _
                            " FROM LTM_MNGITEM" & _
                            " WHERE MNGITEMCMB2TITLE IS NOT NULL", False)

                db.execQueryDa(dt)
            End Using

        Catch ex As Exception
            Throw
        End Try
        Return dt

    End Function
    '-------------------------------------------------------------------------------------------------------
    ' 区分コードコンボ用データ格納(貸出)
    '-------------------------------------------------------------------------------------------------------
    Private Function getCmbLendCon() As DataTable

        ' Same pattern for lend divisions '3' and '4' from LTM_LENDFREEITEM. MNGITEM_CD is the
        ' empty string, so SelDivCD_Lend can select these rows with MNGITEM_CD=''.
        log(clsSysMst.logLevel.DBG, "getCmbLendCon", "区分コードデータ取得(貸出) Start")

        Dim dt As New DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                db.setSQLDa(" SELECT '3' AS DIV_CD, '' AS MNGITEM_CD, LENDCMB1TITLE_NM AS TITLE" & _
                            " FROM LTM_LENDFREEITEM" & _
                            " WHERE LENDCMB1TITLE_NM IS NOT NULL" & _
                            " UNION" & _
                            " SELECT '4' AS DIV_CD, '' AS MNGITEM_CD, LENDCMB2TITLE_NM AS TITLE" & _
                            " FROM LTM_LENDFREEITEM" & _
                            " WHERE LENDCMB2TITLE_NM IS NOT NULL", False)

                db.execQueryDa(dt)
            End Using

        Catch ex As Exception
            Throw
        End Try
        Return dt

    End Function

    '-------------------------------------------------------------------------------------------------------
    '   データグリッド表示時にデータカウント確認
    '-------------------------------------------------------------------------------------------------------
    Private Function chkDataCount() As Boolean
        ' True only when exactly one grid row matches all three keys. With no data source, the
        ' function ends without a Return and so gives False.
        log(clsSysMst.logLevel.DBG, "chkDataCount", "データの有無チェック Start")

        Dim selDataRows() As DataRow        'データグリッドのビューをもとにする表示時選択データ用
        Try

            If dgv017LMS070F010.DataSource IsNot Nothing Then
                '対象レコード判定
                With DirectCast(dgv017LMS070F010.DataSource, DataTable)
                    selDataRows = .Select("MNGITEM_CD='" & cliCom.getDtItmValue(cmb003LMS070F010.Text) & _
                                          "' AND DIV_CD='" & cliCom.getDtItmValue(cmb007LMS070F010.Text) & _
                                          "' AND CMB_CD='" & cliCom.getDtItmValue(txt010LMS070F010.Text) & "'") '抽出データ
                End With

                If selDataRows.Length = 1 Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            Throw

        End Try

    End Function
    '-----------------------------------------------------------------------------------------------------
    'グリッド一覧表示時
    '-----------------------------------------------------------------------------------------------------
    Private Sub setDgvRowVisible(ByVal pValueMngItem As String, ByVal pValueDiv As String)

        ' Shows or hides grid rows using the item and division texts passed in. With both set,
        ' only rows with that item and division show. With only the item set, lend mode shows that
        ' item's rows that have no item name (divisions '3' and '4'), and managed-item mode shows
        ' that item's rows that have one. With the item empty, all rows show. For example, item
        ' "XX" with no division in lend mode shows the XX/3 and XX/4 rows.
        log(clsSysMst.logLevel.DBG, "setDgvRowVisible", "一覧の行制御 START")
        ' flgFlg is never changed, so the comparison with it below is the same as testing Checked
        ' = True.
        Dim flgFlg = True

        Try

            ' The current cell is released first, so that its row can be hidden as well.
            dgv017LMS070F010.CurrentCell = Nothing

            Dim row As DataGridViewRow
            Dim drd As DataRow

            'テキストボックスの値を変更した時の処理
            For Each row In dgv017LMS070F010.Rows

                drd = DirectCast(DirectCast(row.DataBoundItem, DataRowView).Row, DataRow)

                ' Rows whose DataRow is marked Deleted keep their visibility unchanged.
                If drd.RowState = DataRowState.Deleted Then
                Else

                    'グリッドの明細行のデータが管理物コード区分コードと一致
                    If pValueMngItem <> Nothing AndAlso pValueDiv <> Nothing Then
                        If drd.Item("MNGITEM_CD").ToString = pValueMngItem AndAlso
                            drd.Item("DIV_CD").ToString = pValueDiv Then
                            row.Visible = True
                        Else
                            row.Visible = False
                        End If
                    ElseIf pValueMngItem <> Nothing AndAlso pValueDiv = Nothing Then
                        If rdo002LMS070F010.Checked = False Then
                            If drd.Item("MNGITEM_CD").ToString = pValueMngItem AndAlso
                            drd.Item("MNGITEM_RNM").ToString = Nothing Then
                                row.Visible = True
                            Else
                                row.Visible = False
                            End If
                        Else
                            If rdo002LMS070F010.Checked = flgFlg Then
                                If drd.Item("MNGITEM_CD").ToString = pValueMngItem AndAlso
                                drd.Item("MNGITEM_RNM").ToString <> Nothing Then
                                    row.Visible = True
                                Else
                                    row.Visible = False
                                End If
                            End If
                        End If
                    Else
                        row.Visible = True
                    End If

                End If

            Next
            ' After filtering, the first row is marked selected whenever the grid has rows; a
            ' later selGridRecord call may move the selection.
            If dgv017LMS070F010.Rows.Count > 0 Then
                dgv017LMS070F010.Rows(0).Selected = True
            End If
        Catch ex As Exception
            Throw

        Finally


        End Try

    End Sub
    '---------------------------------------------
    'グリッド入力選択データカウント
    '---------------------------------------------
    Private Function getGridCount() As Integer

        ' Scans every row, hidden ones included, and returns the index of the last row whose cells
        ' 0, 2 and 4 equal the item, division and combo code, compared ignoring case, width and
        ' kana type. 0 is returned both for a match in row 0 and for no match.
        log(clsSysMst.logLevel.DBG, "getGridCount", "グリッドの選択レコード取得 Start")

        Dim delBefRowCount As Integer = 0
        Dim rtnValueMng As String         '表示データの管理物コード
        Dim rtnValueDiv As String           '表示データの区分コード
        Dim rtnValueCmb As String          '表示データのコンボコード
        Try
            For dataGridCount As Integer = 0 To dgv017LMS070F010.RowCount - 1

                rtnValueMng = CStr(dgv017LMS070F010.Rows(dataGridCount).Cells(0).Value)      '管理物コード
                rtnValueDiv = CStr(dgv017LMS070F010.Rows(dataGridCount).Cells(2).Value)      '区分コード
                rtnValueCmb = CStr(dgv017LMS070F010.Rows(dataGridCount).Cells(4).Value)      'コンボコード

                '削除処理を行ったデータのグリッド行数を格納
                If System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(cmb003LMS070F010.Text, rtnValueMng, _
                       Globalization.CompareOptions.IgnoreKanaType + Globalization.CompareOptions.IgnoreWidth + Globalization.CompareOptions.IgnoreCase) <> 0 OrElse _
                       System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(cmb007LMS070F010.Text, rtnValueDiv, _
                       Globalization.CompareOptions.IgnoreKanaType + Globalization.CompareOptions.IgnoreWidth + Globalization.CompareOptions.IgnoreCase) <> 0 OrElse _
                       System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(txt010LMS070F010.Text, rtnValueCmb, _
                       Globalization.CompareOptions.IgnoreKanaType + Globalization.CompareOptions.IgnoreWidth + Globalization.CompareOptions.IgnoreCase) <> 0 Then

                Else
                    ' The loop does not stop, so a later match replaces an earlier one.
                    delBefRowCount = dataGridCount
                End If

            Next

            Return delBefRowCount

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Function

    'グリッドの選択レコード取得
    '--------------------------------------------------------------------------------

    Private Sub selGridRecord(ByVal selectNo As Integer, ByVal Prc As Integer)
        ' Mode 0 finds the row of the current keys through getGridCount, then selects and scrolls
        ' to it; a result of 0 selects row 0 only when that row is visible. Mode 1 treats selectNo
        ' as the index a deleted record had. With 5 rows and index 4 deleted, 4 rows remain, so 4
        ' equals RowCount and the last row, 3, is selected. Deleting index 2 selects the new row
        ' 2, which was row 3 before.
        log(clsSysMst.logLevel.DBG, "selGridRecord", "グリッドのレコード選択処理 Start")

        Try
            Select Case Prc

                Case 0
                    selectNo = getGridCount()           '入力されたデータのデータグリッド槽番号の取得

                    If selectNo <> 0 Then
                        dgv017LMS070F010.Rows(selectNo).Selected = True   '選択処理
                        dgv017LMS070F010.FirstDisplayedScrollingRowIndex = selectNo
                    ElseIf dgv017LMS070F010.Rows.Count > 0 AndAlso dgv017LMS070F010.Rows(0).Visible = True Then
                        dgv017LMS070F010.Rows(0).Selected = True   '選択処理
                        dgv017LMS070F010.FirstDisplayedScrollingRowIndex = 0
                    End If
                Case 1

                    Dim rowBefCount As Integer

                    rowBefCount = selectNo

                    ' In mode 1, an index of 0 leaves the selection unchanged, as does an index
                    ' beyond the last row.
                    If rowBefCount = 0 Then
                    ElseIf rowBefCount = dgv017LMS070F010.RowCount Then

                        dgv017LMS070F010.Rows(dgv017LMS070F010.RowCount - 1).Selected = True

                        dgv017LMS070F010.FirstDisplayedScrollingRowIndex = dgv017LMS070F010.RowCount - 1
                    ElseIf rowBefCount < dgv017LMS070F010.RowCount Then

                        dgv017LMS070F010.Rows(selectNo).Selected = True                   '選択処理

                        dgv017LMS070F010.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                    End If
                Case Else

            End Select

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Sub

    '---------------------------------------------------------------------------------------------
    '診療科マスタからの複写処理
    '---------------------------------------------------------------------------------------------
    Private Sub CopyFromMTM()


        ' Replaces the entries of the chosen item and division with the department list from
        ' MTM_DEPT, inside one transaction. fncLTMCopy rolls back and returns False when the user
        ' declines, so only True leads to the commit, the grid reload and the completion message.
        ' An exception rolls back whatever is still open.
        log(clsSysMst.logLevel.DBG, "CopyFromMTM", "診療情報管理マスタデータからの複写処理 Start")

        Try
            If ChkDataByLTMCopy() Then

                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    db.ctlTran(clsDB.Enum_TranMode.Begin, False)                'トランザクション開始

                    Try
                        If fncLTMCopy(db) Then
                            db.ctlTran(clsDB.Enum_TranMode.Commit, False)       'コミット
                            '表示用データの作成
                            dgv017LMS070F010.DataSource = getAllLendCmb()
                            setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)
                            selGridRecord(0, 0)
                            delInput()
                            showMsg("I0006", New String() {"複写処理", Nothing})
                            txt010LMS070F010.Select()
                        End If

                    Catch ex As Exception
                        If db.statTran() Then
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ロールバック
                        End If
                        Throw
                    End Try

                End Using

            End If

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Sub

    '------------------------------------------------------
    '複写前の入力項目チェック
    '------------------------------------------------------
    Private Function ChkDataByLTMCopy() As Boolean

        ' Requires the item, the division and the copy source in cmb021. Collected errors move
        ' focus through nextErrForm, and the function then returns False.
        log(clsSysMst.logLevel.DBG, "ChkDataByLTMCopy", "複写前の入力チェック Start")

        Dim flgChkData As Boolean = False

        Try

            '必須チェック
            If String.IsNullOrEmpty(cmb003LMS070F010.Text) Then
                addErrList("E0001", cmb003LMS070F010.Name, "管理物", Nothing)
            End If

            If String.IsNullOrEmpty(cmb007LMS070F010.Text) Then
                addErrList("E0001", cmb007LMS070F010.Name, lbl006LMS070F010.Text, Nothing)
            End If

            If String.IsNullOrEmpty(cmb021LMS070F010.Text) Then
                addErrList("E0001", cmb021LMS070F010.Name, "複写元", Nothing)
            End If

            'エラーがあった場合はエラーの対象の配列にカーソルを移動する
            If getErrCount() > 0 Then
                nextErrForm()
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try

        Return flgChkData

    End Function

    '---------------------------------------------------------------------------------------------
    '診療科マスタからの複写
    '---------------------------------------------------------------------------------------------
    Private Function fncLTMCopy(db As clsDB) As Boolean

        ' Department rows are read on a separate connection, outside the transaction passed in as
        ' db. The existing entries for the item and division are deleted first inside that
        ' transaction; the number deleted decides which question is asked, and answering No rolls
        ' back and restores them. Each department then becomes one entry, with CMB_CD from DEPT_CD
        ' and the display order copied.
        log(clsSysMst.logLevel.DBG, "fncLTMCopy", "診療科マスタからの複写開始 Start")

        Dim dt As DataTable = Nothing
        Dim cntUp As Integer                    '更新数

        Try

            '診療科マスタの抽出
            Using db2 As New clsDB(clsSysMst.ctlConfigData, False)
                ' SUBSTRING keeps the first 10 characters of DEPT_NM and the first 5 of DEPT_RNM;
                ' a 12-character department name is stored as its first 10 characters.
                dt = getMTM(db2, "SELECT DEPT_CD," & _
                                "     SUBSTRING(DEPT_NM,1,10) AS DEPT_NM," & _
                                "     SUBSTRING(DEPT_RNM,1,5) AS DEPT_RNM," & _
                                "     DEPT_GRP_CD," & _
                                "     DSPORDER" & _
                                " FROM MTM_DEPT" _
                            )

            End Using

            '既存レコードの削除
            db.setSQL("DELETE FROM LTM_LENDCMB " & _
                                                "WHERE MNGITEM_CD=@MNGITEM_CD AND DIV_CD=@DIV_CD", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The delete uses the cmb003 text directly; in lend mode this is "XX", the same value
            ' the inserts below use.
            db.setVal("@MNGITEM_CD", cmb003LMS070F010.Text)
            db.setVal("@DIV_CD", cmb007LMS070F010.Text)

            cntUp = db.execNonQuery(False)

            ' For example, 8 rows already present means 8 are deleted and the "data already
            ' exists" wording is used; with none present, the plain copy question is asked.
            If cntUp > 0 Then
                If confMsg("Q0005", MsgBoxStyle.DefaultButton2, New String() {"既にデータが存在します。複写", Nothing}) = MsgBoxResult.No Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)             'ロールバック
                    Return False
                End If
            Else
                If confMsg("Q0005", MsgBoxStyle.DefaultButton2, New String() {"複写", Nothing}) = MsgBoxResult.No Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)             'ロールバック
                    Return False
                End If

            End If

            db.setSQL("INSERT INTO LTM_LENDCMB (" & _
                        "  MNGITEM_CD," & _
                        " DIV_CD," & _
                        " CMB_CD," & _
                        " CMBCNT_NM," & _
                        " CMBCNT_RNM," & _
                        " DSPORDER," & _
                        " LASTUPDUSER_CD," & _
                        " LASTUPD_DT" & _
                        ") VALUES (" & _
                        " @MNGITEM_CD," & _
                        "@DIV_CD," & _
                        "@CMB_CD," & _
                        "@CMBCNT_NM," & _
                        "@CMBCNT_RNM," & _
                        "@DSPORDER," & _
                        "@LASTUPDUSER_CD," & _
                        "@LASTUPD_DT" & _
                        ")", False)
            db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DIV_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CMB_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CMBCNT_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CMBCNT_RNM", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@DSPORDER", clsDB.Enum_dbType.dbNumeric)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' The INSERT text and the parameter types are set once before the loop; only the
            ' values change for each department row.
            For Each dr As DataRow In dt.Rows
                If rdo002LMS070F010.Checked = True Then
                    db.setVal("@MNGITEM_CD", cmb003LMS070F010.Text)
                Else
                    db.setVal("@MNGITEM_CD", "XX")
                End If

                db.setVal("@DIV_CD", cmb007LMS070F010.Text)
                db.setVal("@CMB_CD", dr("DEPT_CD").ToString)              '診療科コード
                db.setVal("@CMBCNT_NM", dr("DEPT_NM").ToString)           '診療科名称
                db.setVal("@CMBCNT_RNM", dr("DEPT_RNM").ToString)          'コンボ内容(略称)

                db.setVal("@DSPORDER", dr("DSPORDER").ToString)               '表示順
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId()) 'ログインユーザＩＤの格納
                db.setVal("@LASTUPD_DT", DateTime.Now)          '最終更新日付に現在日付の格納

                cntUp = db.execNonQuery(False)
            Next


            ' The commit is left to CopyFromMTM, which owns the transaction.
            Return True


        Catch ex As Exception
            Throw
        Finally
            ' The department table is disposed on every path, including errors.
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
        End Try

    End Function
    '-----------------------------------------------------------------------------------------------------
    '関連マスタからデータ取得
    '-----------------------------------------------------------------------------------------------------
    Private Function getMTM(db As clsDB, Sql As String) As DataTable
        ' Runs the given SELECT on the connection passed in and returns the filled DataTable; the
        ' caller disposes it.
        log(clsSysMst.logLevel.DBG, "getLTM", "関連マスタからのデータ取得")

        Dim dt As New DataTable

        Try
            db.setSQLDa(Sql, False)
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        Finally
        End Try
        Return dt
    End Function
    '---------------------------------------------------------------------------
    'Ｆ７更新処理
    '----------------------------------------------------------------------------
    Public Overrides Function F7KeyProc() As Boolean

        ' The base F7 handling runs first, then the same save as the save button. True is returned
        ' whether or not anything was saved, and exceptions go to the caller.
        log(clsSysMst.logLevel.DBG, "F7KeyProc", "Ｆ７キー押下 Start")

        Try

            MyBase.F7KeyProc()

            UpdProc()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function
    '----------------------------------------------------------------------------------------------
    'Ｆ５削除処理
    '----------------------------------------------------------------------------------------------
    Public Overrides Function F5KeyProc() As Boolean

        ' The base F5 handling runs first, then the same delete as the delete button; True is
        ' returned whether or not a row was deleted.
        log(clsSysMst.logLevel.DBG, "F5KeyProc", "Ｆ５キー押下 Start")

        Try

            MyBase.F5KeyProc()

            DelProc()

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function
    '----------------------------------------------
    'エンターキー入力
    '----------------------------------------------
    Public Overrides Function EnterProc() As Boolean

        ' When the grid has focus and a valid cell is current, Enter loads that row into the
        ' inputs, as a double-click does; in every other case the base Enter handling applies.
        log(clsSysMst.logLevel.DBG, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try

            If Me.ActiveControl.Name = dgv017LMS070F010.Name Then
                If dgv017LMS070F010.CurrentCell Is Nothing OrElse dgv017LMS070F010.CurrentCell.ColumnIndex < 0 _
                    OrElse dgv017LMS070F010.CurrentCell.RowIndex < 0 Then
                    Return MyBase.EnterProc()
                Else
                    SelLTM_LENDCMB()
                    Return True

                End If
            Else
                Return MyBase.EnterProc()

            End If

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' Handles the code chosen in the group search. A different code replaces the item and resets
    ''' the dependent fields, the division list and the grid, as cmb003_Validated does. MngItem_tmp
    ''' is updated, so the Validated that follows the Focus call below sees no change.
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理")

        Try
            Dim keyname As String = de.Key.ToString

            Select Case keyname
                Case GetType(BRIVIVEL240F010).Name                   '管理物グループ検索
                    If cmb003LMS070F010.Text <> CStr(de.Value) Then
                        '値が異なる場合は更新する

                        cliCom.setComboValue(cmb003LMS070F010, CStr(de.Value))
                        '各入力項目クリア
                        delInput_cmb()

                        '区分コードコンボボックスに値を格納
                        SelDivCD_Mng()

                        '表示用データの作成
                        setDgvRowVisible(cmb003LMS070F010.Text, cmb007LMS070F010.Text)
                        selGridRecord(0, 0)

                        MngItem_tmp = cmb003LMS070F010.Text

                    End If
                    ' Focus goes back to the item combo whether or not the code changed.
                    cmb003LMS070F010.Focus()

                    ' The child form is disposed here, after its result is used; SearchMNGITEM_GRP
                    ' creates a new one next time.
                    If cliBRIVIVEL240F010 IsNot Nothing Then
                        cliBRIVIVEL240F010.Dispose()
                    End If
                    cliBRIVIVEL240F010 = Nothing

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' The cursor is reset for any result key, including keys this form ignores.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    '---------------------------------------------
    'Ｆ１キー入力
    '---------------------------------------------
    Public Overrides Function F1KeyProc() As Boolean

        ' Opens the group search only while cmb003 has focus, after the base F1 handling.
        log(clsSysMst.logLevel.DBG, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            MyBase.F1KeyProc()

            If Me.ActiveControl.Name = cmb003LMS070F010.Name Then
                SearchMNGITEM_GRP()
            End If


            Return True

        Catch ex As Exception
            Throw

        Finally

        End Try

    End Function


End Class
