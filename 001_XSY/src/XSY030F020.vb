' Maintains which products are registered to which computer in the XTM_ACTIVATION table. The form
' receives the parent screen's product grid, maps product numbers 1 to 20 to checkbox and label
' pairs in arPrdChkAndLbl, and enables each pair and stores its licence count from the matching
' parent row. setScreen loads one grid row per computer and turns a row red when a stored hash
' fails clsLicense.chkHash. A computer is picked by typing in the combo, by the copy button, or by
' double-click or Enter on the grid, and its grid row then drives the checkboxes. Register (button
' or F7) checks licence capacity, then deletes and reinserts that computer's rows in one
' transaction; delete (button or F5) removes them all. Load must build arPrdChkAndLbl before
' setGridSortCriteria and setScreen, because both index it.
Option Explicit On
Imports System
Imports System.Data
Imports TELREMEX
Imports System.Windows.Forms
Imports System.ComponentModel
Imports BRIVIVEL

''' <summary>
''' Activation maintenance form built on XSY000F010, which supplies logging, the error list,
''' confirmation messages and the function-key hooks overridden below. Handlers report exceptions
''' through ErrorProc, and the worker methods rethrow to them.
''' </summary>
Public Class XSY030F020
    Inherits XSY000F010

#Region "定数"

    ''' <summary>
    ''' ライセンスエラー時の背景色
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared ReadOnly CST_LICENSE_ERROR_BACKCOLOR As Color = Color.Red

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Created in Load, filled by setGridSortCriteria with one criterion list per column data
    ''' property name, and used when a column header is clicked.
    ''' </summary>
    Private cliGridSort As BRIVIVEL.clsGridSort

    ''' <summary>
    ''' 親画面で表示中の画面
    ''' </summary>
    ''' <remarks></remarks>
    Private _dt As DataGridView = Nothing

    ''' <summary>
    ''' 製品No、Check、Labelのペアを順番に保持する
    ''' </summary>
    ''' <remarks></remarks>
    Private arPrdChkAndLbl As ArrayList = Nothing

    ''' <summary>
    ''' ホスト名入力途中を保持
    ''' </summary>
    ''' <remarks></remarks>
    Private strHostNm_Input As String = Nothing

    ''' <summary>
    ''' True:ホストコピーを行った
    ''' </summary>
    ''' <remarks></remarks>
    Private blnBtnHostPut As Boolean = False

    ''' <summary>
    ''' クラスをインスタンス化
    ''' </summary>
    ''' <remarks></remarks>
    Private cliCom As clsCom = Nothing

#End Region

    ''' <summary>
    ''' The parent grid is only stored here and is read in Load. Its rows must be bound to
    ''' DataRowView items that have PRD_NO, REQ_ACTIVATION, LIC_NUM and PRD_NM columns.
    ''' </summary>
    Public Sub New(ByVal dt As DataGridView)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _dt = dt
    End Sub

    ''' <summary>
    ''' Setup runs in a fixed order: helpers first, then the product pairing list, then the parent
    ''' rows that configure each pair, then sort criteria and the first data load. The last two
    ''' depend on the list already holding 21 entries.
    ''' </summary>
    Private Sub XSY030F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "画面ロード START")

        ' Locals are declared outside the Try so the Finally block can release them whatever path
        ' the load takes.
        Dim clsBmp As clsBmp = Nothing
        Dim kvp As DictionaryEntry = Nothing
        Dim dr As DataRow = Nothing
        Dim cliGridStyle As clsGridStyle = Nothing

        Try

            ' cliCom is kept in a field because DellProc and setHostInputScreen use its
            ' getDtItmValue when building DataTable.Select filters.
            cliCom = New clsCom()

            clsBmp = New clsBmp
            cliGridStyle = New clsGridStyle

            ' ソートクラスインスタンス化
            cliGridSort = New clsGridSort

            ' Only the copy button gets an image here; the other buttons keep their designer
            ' settings.
            btn005XSY030F020.Image = clsBmp.getBmp(clsBmp.Enum_BmpType.Copy)

            '-----------------------------------------------------------------
            ' 製品No、Check、Labelのペアを順番に保持する いわば逆引き
            '   製品No - Check - Label をペアで作る
            '-----------------------------------------------------------------
            arPrdChkAndLbl = New ArrayList

            ' 製品No .. 0はペアなし
            arPrdChkAndLbl.Add(New DictionaryEntry("", Nothing))
            ' The list position equals the product number, so arPrdChkAndLbl(n) is product n with
            ' no offset. Products 1 to 10 use the even control numbers 006 to 042 in steps of
            ' four.
            arPrdChkAndLbl.Add(New DictionaryEntry(chk006XSY030F020, lbl007XSY030F020)) ' No1
            arPrdChkAndLbl.Add(New DictionaryEntry(chk010XSY030F020, lbl011XSY030F020)) ' No2
            arPrdChkAndLbl.Add(New DictionaryEntry(chk014XSY030F020, lbl015XSY030F020)) ' No3
            arPrdChkAndLbl.Add(New DictionaryEntry(chk018XSY030F020, lbl019XSY030F020)) ' No4
            arPrdChkAndLbl.Add(New DictionaryEntry(chk022XSY030F020, lbl023XSY030F020)) ' No5
            arPrdChkAndLbl.Add(New DictionaryEntry(chk026XSY030F020, lbl027XSY030F020)) ' No6
            arPrdChkAndLbl.Add(New DictionaryEntry(chk030XSY030F020, lbl031XSY030F020)) ' No7
            arPrdChkAndLbl.Add(New DictionaryEntry(chk034XSY030F020, lbl035XSY030F020)) ' No8
            arPrdChkAndLbl.Add(New DictionaryEntry(chk038XSY030F020, lbl039XSY030F020)) ' No9
            arPrdChkAndLbl.Add(New DictionaryEntry(chk042XSY030F020, lbl043XSY030F020)) ' No10
            ' From product 11 the pairing switches to control numbers 008 to 044 in steps of four,
            ' so control names do not follow product order.
            arPrdChkAndLbl.Add(New DictionaryEntry(chk008XSY030F020, lbl009XSY030F020)) ' No11
            arPrdChkAndLbl.Add(New DictionaryEntry(chk012XSY030F020, lbl013XSY030F020)) ' No12
            arPrdChkAndLbl.Add(New DictionaryEntry(chk016XSY030F020, lbl017XSY030F020)) ' No13
            arPrdChkAndLbl.Add(New DictionaryEntry(chk020XSY030F020, lbl021XSY030F020)) ' No14
            arPrdChkAndLbl.Add(New DictionaryEntry(chk024XSY030F020, lbl025XSY030F020)) ' No15
            arPrdChkAndLbl.Add(New DictionaryEntry(chk028XSY030F020, lbl029XSY030F020)) ' No16
            arPrdChkAndLbl.Add(New DictionaryEntry(chk032XSY030F020, lbl033XSY030F020)) ' No17
            arPrdChkAndLbl.Add(New DictionaryEntry(chk036XSY030F020, lbl037XSY030F020)) ' No18
            arPrdChkAndLbl.Add(New DictionaryEntry(chk040XSY030F020, lbl041XSY030F020)) ' No19
            arPrdChkAndLbl.Add(New DictionaryEntry(chk044XSY030F020, lbl045XSY030F020)) ' No20

            '-----------------------------------------------------------------
            ' 選択行値反映
            '-----------------------------------------------------------------
            For Each r As DataGridViewRow In _dt.Rows
                ' The cast expects a DataRowView-bound grid. Any other binding throws, and the
                ' catch below reports the error and closes the form.
                dr = CType(r.DataBoundItem, System.Data.DataRowView).Row

                ' 製品Noから取得
                If Not String.IsNullOrEmpty(dr("PRD_NO").ToString()) AndAlso _
                   CInt(dr("PRD_NO").ToString()) > 0 AndAlso _
                   CInt(dr("PRD_NO").ToString()) <= 20 Then
                    ' PRD_NO is used directly as the list index, and the range test above keeps it
                    ' between 1 and 20. For example, PRD_NO "3" selects entry 3 (chk014, lbl015).
                    ' A non-numeric PRD_NO makes CInt throw, which aborts the load. Products with
                    ' no parent row keep their designer state.
                    kvp = CType(arPrdChkAndLbl.Item(CInt(dr("PRD_NO").ToString())), DictionaryEntry)

                    ' 未ライセンス登録行で、[要アクティベーション]列が未使用以外の行は使用不可にする
                    If r.DefaultCellStyle.BackColor = CST_LICENSE_ERROR_BACKCOLOR OrElse _
                        dr("REQ_ACTIVATION").ToString() = "0" Then

                        ' A parent row painted with the licence error colour, or one whose
                        ' REQ_ACTIVATION is "0", disables both the checkbox and its label, so that
                        ' product cannot be ticked for any computer.
                        CType(kvp.Key, BT_CheckBox).Enabled = False
                        CType(kvp.Value, Label).Enabled = False
                    Else
                        ' Other listed products are enabled explicitly, whatever the designer set.
                        CType(kvp.Key, BT_CheckBox).Enabled = True
                        CType(kvp.Value, Label).Enabled = True
                    End If

                    ' The licence count is stored in the checkbox's Comment. ChkData later
                    ' converts it with CInt and uses it as the maximum number of computers for
                    ' that product.
                    CType(kvp.Key, BT_CheckBox).Comment = dr("LIC_NUM").ToString()
                    ' The product name shown next to the checkbox is also the name used in
                    ' ChkData's error and confirmation messages.
                    CType(kvp.Value, Label).Text = dr("PRD_NM").ToString()
                End If
            Next

            '-----------------------------------------------------------------
            ' グリッドスタイルの設定
            '-----------------------------------------------------------------
            cliGridStyle.setGridHeight(dgv046XSY030F020)

            ' 独自ソート条件作成
            setGridSortCriteria()

            ' 画面初期化
            setScreen(False)

            '-----------------------------------------------------------------
            ' DropDownWidth の設定
            '-----------------------------------------------------------------
            cmb004XSY030F020.setDropDownWidth()

            ' Focus starts on the computer combo, so its GotFocus handler records the initial text
            ' that Validated later compares against.
            cmb004XSY030F020.Select()

        Catch ex As Exception
            ' Any load failure is reported, the owning frmBase is told to cancel, and the form is
            ' closed rather than left half set up.
            ErrorProc(ex, True)
            If Me.Owner IsNot Nothing AndAlso TypeOf Me.Owner Is frmBase Then
                CType(Me.Owner, frmBase).setCancelFlg(True)
            End If
            EndProc()
        Finally
            ' Only locals are released here; cliCom, cliGridSort and arPrdChkAndLbl stay alive for
            ' the form's lifetime.
            clsBmp = Nothing
            kvp = Nothing
            dr = Nothing
            cliGridStyle = Nothing

        End Try


    End Sub

    ''' <summary>
    ''' On closing, the owner is notified of a cancel return, and every field is reset in Finally
    ''' even when that notification throws.
    ''' </summary>
    Private Sub XSY030F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームクロージング START")

        Try
            ' The base close flag is set before the owner is called back.
            setCloseFlg()

            ' 親画面が存在している場合に戻し処理でデータを連携する
            If Me.Owner IsNot Nothing AndAlso TypeOf Me.Owner Is frmBase Then
                ' The callback is made only when the owner is a frmBase; any other owner or none
                ' skips it.
                Dim frm As frmBase = CType(Me.Owner, frmBase)
                ' The form name is passed as the entry key so the owner can tell which child
                ' returned; the CANSEL result carries no data back.
                frm.backForm(False, frmBase.Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, Nothing))
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The parent grid reference and the pairing list are dropped so they are not held
            ' after the form closes.
            _dt = Nothing
            arPrdChkAndLbl = Nothing
            strHostNm_Input = Nothing
            blnBtnHostPut = False
            cliCom = Nothing
        End Try
    End Sub

#Region "クリックイベント"

    ''' <summary>
    ''' 終了ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004XSY000F010_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btn004XSY000F010.Click

        ' Close button; F12KeyProc performs the same EndProc call.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "終了ボタン START")

        Try

            EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' コピーボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005XSY030F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005XSY030F020.Click

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "コピーボタン START")

        Try

            ' The flag is raised before Text is assigned, because that assignment raises
            ' TextChanged, and the handler must know the change came from the copy button and not
            ' from typing.
            blnBtnHostPut = True

            ' The combo receives clsConst.CST_HOST_NM; TextChanged then loads that computer's
            ' registrations from the grid.
            cmb004XSY030F020.Text = clsConst.CST_HOST_NM

            ' Focus returns to the combo so the next Validated compares against the copied value.
            cmb004XSY030F020.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 削除ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn001XSY030F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001XSY030F020.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "削除ボタンクリック START")

        Try
            ' Validation, confirmation and the delete itself all happen in DellProc; any exception
            ' it throws is reported here.
            DellProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 更新ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn002XSY030F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002XSY030F020.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "登録ボタンクリック START")

        Try
            ' UpdProc runs the input checks and the write; F7KeyProc calls the same method.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "グリッドイベント"

    ''' <summary>
    ''' グリッドダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv046XSY030F020_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv046XSY030F020.CellDoubleClick
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "一覧ダブルクリック START")

        Try

            ' Header cells report index -1, so double-clicking a header does not load a computer.
            If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
                setGridEnterScreen()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "コンボボックスイベント"

    ''' <summary>
    ''' コンピュータ名フォーカス入力時（フォーカス取得）処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb004XSY030F020_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb004XSY030F020.GotFocus
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "コンピュータ入力フォーカス取得 START")

        Try

            ' Snapshot of the combo text on entry; Validated reloads the checkboxes only if the
            ' text differs from it on exit.
            strHostNm_Input = cmb004XSY030F020.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' コンピュータ名フォーカステキストチェンジ時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb004XSY030F020_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb004XSY030F020.TextChanged
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "コンピュータ入力のテキストが変わったら START")

        Try

            ' Ordinary typing does nothing here; loading for typed text waits until Validated, so
            ' the grid is not searched on every keystroke.
            If blnBtnHostPut Then
                '-------------------------------------------------------------
                ' [コピー]ショートカットキーが押された場合、画面表示を行う
                '-------------------------------------------------------------
                blnBtnHostPut = False
                ' The flag is cleared before reloading so later text changes count as typing
                ' again.
                setHostInputScreen()
                ' The snapshot is updated so the following Validated sees no change and does not
                ' reload a second time.
                strHostNm_Input = cmb004XSY030F020.Text

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' コンピュータ名フォーカスバリデーション時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb004XSY030F020_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb004XSY030F020.Validated
        ' Runs after the combo passes validation. It compares the current text with the snapshot
        ' from GotFocus, or with the one refreshed by the copy button or a grid selection.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "コンピュータ名入力確定 START")

        Try

            ' 入力値一覧と異なる場合データロード
            If strHostNm_Input <> cmb004XSY030F020.Text Then

                ' Text that names a listed computer ticks its products and highlights its row;
                ' unknown text clears every checkbox.
                setHostInputScreen()
                ' Refreshing the snapshot keeps repeated validations of the same text from
                ' reloading again.
                strHostNm_Input = cmb004XSY030F020.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try


    End Sub

#End Region

#Region "グリッドソート処理"

    ''' <summary>
    ''' [グリッドソート]ヘッダーマウスクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv046XSY030F020_ColumnHeaderMouseClick(ByVal sender As Object, _
                                                        ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv046XSY030F020.ColumnHeaderMouseClick
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "グリッドソート Start")

        ' The wait cursor is always restored by Finally, including after the early Exit Try paths.
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Try
            '取得データが０件の場合、終了
            If CType(sender, DataGridView).Rows.Count <= 0 Then
                ' Exit Try leaves the block but still runs Finally, so the cursor is reset.
                Exit Try
            End If

            ' プログラムソートでない場合終了
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                ' Only Programmatic columns are sorted. The sort uses the criteria registered
                ' under the column's DataPropertyName, and setScreen(True) then reapplies row
                ' colours without querying the database again.
                Exit Try
            End If

            ' データソート (項目、ソート順)
            cliGridSort.SortRow(CType(sender, DataGridView), _
                                CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, _
                                e.ColumnIndex)
            ' 各行の背景色設定
            setScreen(True)

        Catch ex As Exception
            ' Errors from the sort or recolouring are reported, and Finally still resets the
            ' cursor.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 独自ソート条件を作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridSortCriteria()

        ' Registers an ascending criterion for HOST_NM and one for PRD{i}_FLG at each index of
        ' arPrdChkAndLbl (0 to 20 with 21 entries). It is called once from Load, after the list
        ' exists, because the loop count is taken from the list.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "独自ソート条件作成 Start")

        Try

            ' 製品№に応じた動的なグリッドのソート
            Dim ls As ArrayList

            ls = New ArrayList
            ls.Add(New DictionaryEntry("HOST_NM", clsGridSort.Enum_SortType.SortAsc))
            ' Each key holds its own list, so a column can be given extra tie-break columns by
            ' adding entries to that list.
            cliGridSort.Add("HOST_NM", ls)

            For i As Integer = 0 To arPrdChkAndLbl.Count - 1
                ls = New ArrayList
                ' For example, i = 5 gives the key "PRD5_FLG", which matches the column alias
                ' produced by setScreen's query.
                ls.Add(New DictionaryEntry(String.Format("PRD{0}_FLG", i), clsGridSort.Enum_SortType.SortAsc))
                cliGridSort.Add(String.Format("PRD{0}_FLG", i), ls)

            Next

        Catch ex As Exception
            ' Rethrown so Load's handler cancels and closes the form.
            Throw
        End Try

    End Sub

#End Region

#Region "画面処理"

    ''' <summary>
    ''' セル色設定
    ''' </summary>
    ''' <param name="pRow"></param>
    ''' <param name="BkColor">背景色</param>
    ''' <param name="FoColor">前景色</param>
    ''' <param name="errflg">True:行タイトル設定なし False:行タイトル設定あり</param>
    ''' <remarks></remarks>
    Private Sub setCellColor(ByVal pRow As DataGridViewRow, _
                             ByVal BkColor As Color, _
                             ByVal FoColor As Color, _
                             ByVal errflg As Boolean)
        ' Sets the whole row's default style: the foreground is always black, the background is
        ' the supplied colour, and both selection colours are set to an unassigned Color value.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "セルカラー設定 START")

        Try
            ' noneFoColor is never assigned, so it keeps the default Color value.
            Dim noneFoColor As Color

            pRow.DefaultCellStyle.ForeColor = Color.Black
            pRow.DefaultCellStyle.BackColor = BkColor
            pRow.DefaultCellStyle.SelectionBackColor = noneFoColor
            pRow.DefaultCellStyle.SelectionForeColor = noneFoColor

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 画面の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setScreen(ByVal sortFlg As Boolean)
        ' sortFlg False does a full reload: combo items, grid data, row colours and unticked
        ' checkboxes. sortFlg True, used after a header sort, only reapplies row colours to the
        ' existing grid, although the database connection is still opened.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "画面初期化 START")

        ' FoColor is never assigned and is passed as-is to setCellColor for error rows.
        Dim FoColor As Color
        Dim cliComboCom As clsComboCom = Nothing

        Try

            ' Created per call and released in Finally.
            cliComboCom = New clsComboCom

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Using dt As New DataTable

                    If sortFlg = False Then

                        '-----------------------------------------------------------------
                        ' コンボボックス設定
                        '-----------------------------------------------------------------
                        With cliComboCom
                            ' The combo lists the computers known to the activation data, and its
                            ' selection, text and FirstValue are cleared so no computer is
                            ' preselected after a reload.
                            cmb004XSY030F020.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_X_Activation)
                            cmb004XSY030F020.SelectedValue = ""
                            cmb004XSY030F020.Text = ""
                            cmb004XSY030F020.FirstValue = ""
                        End With

                        '-----------------------------------------------------------------
                        ' データの取得
                        '-----------------------------------------------------------------
                        With db

                            ' XTM_ACTIVATION is joined to itself once per product 1 to 20. For
                            ' each computer, PRDn_FLG is '○' when that product is registered and
                            ' PRDn_HASH holds its stored hash. DISTINCT collapses the several MAIN
                            ' rows of one computer into one row: a computer holding products 2 and
                            ' 5 gives two identical projected rows, which become one row with
                            ' PRD2_FLG and PRD5_FLG set to '○'.
                            .setSQLDa(" SELECT DISTINCT MAIN.HOST_NM," & _
                                      " CASE WHEN PRD1.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD1_FLG," & _
                                      " PRD1.HASH_CD AS PRD1_HASH," & _
                                      " CASE WHEN PRD2.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD2_FLG," & _
                                      " PRD2.HASH_CD AS PRD2_HASH," & _
                                      " CASE WHEN PRD3.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD3_FLG," & _
                                      " PRD3.HASH_CD AS PRD3_HASH," & _
                                      " CASE WHEN PRD4.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD4_FLG," & _
                                      " PRD4.HASH_CD AS PRD4_HASH," & _
                                      " CASE WHEN PRD5.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD5_FLG," & _
                                      " PRD5.HASH_CD AS PRD5_HASH," & _
                                      " CASE WHEN PRD6.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD6_FLG," & _
                                      " PRD6.HASH_CD AS PRD6_HASH," & _
                                      " CASE WHEN PRD7.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD7_FLG," & _
                                      " PRD7.HASH_CD AS PRD7_HASH," & _
                                      " CASE WHEN PRD8.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD8_FLG," & _
                                      " PRD8.HASH_CD AS PRD8_HASH," & _
                                      " CASE WHEN PRD9.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD9_FLG," & _
                                      " PRD9.HASH_CD AS PRD9_HASH," & _
                                      " CASE WHEN PRD10.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD10_FLG," & _
                                      " PRD10.HASH_CD AS PRD10_HASH," & _
                                      " CASE WHEN PRD11.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD11_FLG," & _
                                      " PRD11.HASH_CD AS PRD11_HASH," & _
                                      " CASE WHEN PRD12.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD12_FLG," & _
                                      " PRD12.HASH_CD AS PRD12_HASH," & _
                                      " CASE WHEN PRD13.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD13_FLG," & _
                                      " PRD13.HASH_CD AS PRD13_HASH," & _
                                      " CASE WHEN PRD14.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD14_FLG," & _
                                      " PRD14.HASH_CD AS PRD14_HASH," & _
                                      " CASE WHEN PRD15.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD15_FLG," & _
                                      " PRD15.HASH_CD AS PRD15_HASH," & _
                                      " CASE WHEN PRD16.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD16_FLG," & _
                                      " PRD16.HASH_CD AS PRD16_HASH," & _
                                      " CASE WHEN PRD17.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD17_FLG," & _
                                      " PRD17.HASH_CD AS PRD17_HASH," & _
                                      " CASE WHEN PRD18.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD18_FLG," & _
                                      " PRD18.HASH_CD AS PRD18_HASH," & _
                                      " CASE WHEN PRD19.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD19_FLG," & _
                                      " PRD19.HASH_CD AS PRD19_HASH," & _
                                      " CASE WHEN PRD20.HOST_NM IS NOT NULL THEN '○' ELSE '' END PRD20_FLG," & _
                                      " PRD20.HASH_CD AS PRD20_HASH" & _
                                      " FROM XTM_ACTIVATION AS MAIN" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD1 ON PRD1.PRD_NO=1 AND MAIN.HOST_NM=PRD1.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD2 ON PRD2.PRD_NO=2 AND MAIN.HOST_NM=PRD2.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD3 ON PRD3.PRD_NO=3 AND MAIN.HOST_NM=PRD3.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD4 ON PRD4.PRD_NO=4 AND MAIN.HOST_NM=PRD4.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD5 ON PRD5.PRD_NO=5 AND MAIN.HOST_NM=PRD5.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD6 ON PRD6.PRD_NO=6 AND MAIN.HOST_NM=PRD6.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD7 ON PRD7.PRD_NO=7 AND MAIN.HOST_NM=PRD7.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD8 ON PRD8.PRD_NO=8 AND MAIN.HOST_NM=PRD8.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD9 ON PRD9.PRD_NO=9 AND MAIN.HOST_NM=PRD9.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD10 ON PRD10.PRD_NO=10 AND MAIN.HOST_NM=PRD10.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD11 ON PRD11.PRD_NO=11 AND MAIN.HOST_NM=PRD11.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD12 ON PRD12.PRD_NO=12 AND MAIN.HOST_NM=PRD12.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD13 ON PRD13.PRD_NO=13 AND MAIN.HOST_NM=PRD13.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD14 ON PRD14.PRD_NO=14 AND MAIN.HOST_NM=PRD14.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD15 ON PRD15.PRD_NO=15 AND MAIN.HOST_NM=PRD15.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD16 ON PRD16.PRD_NO=16 AND MAIN.HOST_NM=PRD16.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD17 ON PRD17.PRD_NO=17 AND MAIN.HOST_NM=PRD17.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD18 ON PRD18.PRD_NO=18 AND MAIN.HOST_NM=PRD18.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD19 ON PRD19.PRD_NO=19 AND MAIN.HOST_NM=PRD19.HOST_NM" & _
                                      " LEFT JOIN XTM_ACTIVATION AS PRD20 ON PRD20.PRD_NO=20 AND MAIN.HOST_NM=PRD20.HOST_NM", False)

                            ' The grid's columns come from the designer only. It is bound to a
                            ' copy of the result because dt belongs to the Using block and is
                            ' disposed when the block ends.
                            .execQueryDa(dt)

                            ' デフォルトのカラムをオフ
                            dgv046XSY030F020.AutoGenerateColumns = False

                            '-----------------------------------------------------------------
                            ' グリッドにデータを設定する
                            '-----------------------------------------------------------------
                            dgv046XSY030F020.DataSource = dt.Copy()

                        End With
                    End If

                    '-----------------------------------------------------------------
                    ' 背景色をグレーに
                    '-----------------------------------------------------------------
                    For Each dr As DataGridViewRow In dgv046XSY030F020.Rows
                        ' Every row is first painted with the inactive colour; a licence failure
                        ' then repaints it red.
                        Dim row As DataRow = CType(dr.DataBoundItem, System.Data.DataRowView).Row

                        ' Passing the inactive colour twice paints the background grey;
                        ' setCellColor always uses black for the foreground.
                        setCellColor(dr, clsConst.CST_INACTIVE_BACK_COLOR, clsConst.CST_INACTIVE_BACK_COLOR, False)

                        ' Products 1 to 20 are checked in order, and the first registered product
                        ' whose stored hash fails chkHash(hash, product number, computer name)
                        ' marks the row. For example, computer PC1 with PRD3_FLG '○' and a
                        ' PRD3_HASH that does not match turns red. Unregistered products are
                        ' skipped whatever their hash column holds.
                        For nRow As Integer = 1 To arPrdChkAndLbl.Count - 1
                            ' 開始行〜最終行までループ（PRDカラム）
                            If Not String.IsNullOrEmpty(row(String.Format("PRD{0}_FLG", nRow)).ToString()) AndAlso _
                                    clsLicense.chkHash(row(String.Format("PRD{0}_HASH", nRow)).ToString(), _
                                                       nRow.ToString(), _
                                                       row("HOST_NM").ToString()) = False Then
                                ' ライセンスエラーの場合、色設定行は末尾
                                setCellColor(dr, CST_LICENSE_ERROR_BACKCOLOR, FoColor, True)
                                ' One failing product is enough to colour the row, so the loop
                                ' stops there.
                                Exit For
                            End If

                        Next

                        ' Clearing the local releases the row reference before the next grid row.
                        row = Nothing
                    Next

                    '-----------------------------------------------------------------
                    ' チェックボックスOFF
                    '-----------------------------------------------------------------
                    If sortFlg = False Then

                        ' Only a full reload unticks the products; after a sort, the current ticks
                        ' stay.
                        For Each kvp As DictionaryEntry In arPrdChkAndLbl

                            ' Entry 0 has a String key and no controls, and the type test skips
                            ' it.
                            If TypeOf kvp.Key Is BT_CheckBox = False Then
                                Continue For
                            End If

                            CType(kvp.Key, BT_CheckBox).Checked = False
                        Next
                    End If

                End Using

            End Using
        Catch ex As Exception
            ' Rethrown to the handler that called setScreen.
            Throw
        Finally
            cliComboCom = Nothing
        End Try

    End Sub

#End Region

#Region "入力チェック"

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean
        ' Checks run in order: control validation, a non-empty computer name, licence capacity for
        ' each ticked product, at least one ticked product, then the error list and a
        ' confirmation. Returns True only when nothing was reported and the user answers Yes.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "入力チェック START")

        Dim blnProdFlg As Boolean = False
        Dim strPrdNms As String = String.Empty
        Dim dt As DataTable = Nothing
        Dim kvp As DictionaryEntry
        Dim kvpTime As DictionaryEntry

        Try

            ' This empty table is replaced for each ticked product below.
            dt = New DataTable

            ' Validate()で検証を失敗したコントロールがある場合、処理を中止
            If ValidateChildren(ValidationConstraints.Visible) = False Then
                ' A control that failed validation stops here before anything is added to the
                ' error list.
                Return False
            End If

            If String.IsNullOrEmpty(cmb004XSY030F020.Text) Then
                ' A missing computer name is recorded without returning, so the product checks
                ' below still run and every error appears in one list.
                addErrList("E0001", cmb004XSY030F020.Name, lbl003XSY030F020.Text, Nothing)
            End If

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                With db

                    ' Entries 1 to 20 only; entry 0 has no checkbox and would fail the cast.
                    For nRow As Integer = 1 To arPrdChkAndLbl.Count - 1

                        kvp = CType(arPrdChkAndLbl.Item(nRow), DictionaryEntry)

                        If CType(kvp.Key, BT_CheckBox).Checked = True Then

                            ' Each ticked product gets a fresh table so row counts do not carry
                            ' over from the previous product.
                            dt = Nothing
                            dt = New DataTable

                            ' Counts the computers other than the one in the combo that already
                            ' hold this product; the current computer is excluded so
                            ' re-registering it is not counted twice.
                            .setSQLDa("SELECT HOST_NM FROM XTM_ACTIVATION WHERE PRD_NO=@PRD_NO AND HOST_NM<>@HOST_NM", False)
                            .setParamDa("@PRD_NO", 5)
                            .setParamDa("@HOST_NM", 5)
                            ' The loop index is the product number stored in PRD_NO.
                            .setValDa("@PRD_NO", nRow)
                            .setValDa("@HOST_NM", cmb004XSY030F020.Text)
                            .execQueryDa(dt)


                            ' Capacity rule: the other holders plus this computer must not exceed
                            ' the Comment count. With a count of 3, two other holders give 2 + 1 =
                            ' 3, which passes, and three give 4 > 3, which adds E0003 against that
                            ' checkbox.
                            kvpTime = CType(arPrdChkAndLbl.Item(nRow), DictionaryEntry)

                            ' ①のレコードは一覧内でコンピュータ名＆製品番号毎にレコードが一意であり、選択したコンピュータ名行は②③を引いてもレコードがない。
                            ' よって下記レコード数にプラス１が適切な数。
                            If Not dt Is Nothing AndAlso dt.Rows.Count + 1 > CInt(CType(kvpTime.Key, BT_CheckBox).Comment) Then
                                ' The message names the product by its label text.
                                addErrList("E0003", CType(kvpTime.Key, BT_CheckBox).Name, CType(kvpTime.Value, Label).Text, _
                                            New String() {CType(kvpTime.Value, Label).Text & "はすでに登録可能ライセンス数を満たしている", "登録", Nothing})
                            End If

                            ' Product names are joined with line breaks for the confirmation
                            ' message.
                            If String.IsNullOrEmpty(strPrdNms) = False Then
                                strPrdNms &= vbCrLf
                            End If
                            strPrdNms &= CType(kvpTime.Value, Label).Text

                            ' At least one ticked product was found.
                            blnProdFlg = True
                        End If
                    Next

                End With

            End Using

            ' 製品未選択
            If blnProdFlg = False Then
                ' No ticked product is reported against the first product checkbox.
                addErrList("E0014", chk006XSY030F020.Name, "製品選択", New String() {"製品", Nothing})
            End If

            ' All collected errors are shown together through nextErrForm, and nothing is written.
            If getErrCount() > 0 Then
                ' エラーが存在する場合、エラーリスト画面表示
                nextErrForm()
                Return False
            End If

            ' 確認メッセージ
            If confMsg("Q0005", New String() {"下記の製品が使用できるように端末登録", strPrdNms}) <> MsgBoxResult.Yes Then
                ' Any answer other than Yes stops the registration without changes.
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            ' Locals are cleared whether the check passed, failed or threw.
            dt = Nothing
            strPrdNms = Nothing
        End Try
    End Function

#End Region

#Region "更新処理"

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DellProc()
        ' Removes every registration of the computer in the combo. It first requires a non-empty
        ' name that appears in the grid, and then a confirmation.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "削除処理 START")

        Dim dtSelect() As DataRow = Nothing

        ' Each exit from this block clears dtSelect in Finally.
        Try

            ' Validate()で検証を失敗したコントロールがある場合、処理を中止
            If ValidateChildren(ValidationConstraints.Visible) = False Then
                ' A control that failed validation cancels the delete before any message appears.
                Exit Sub
            End If

            If String.IsNullOrEmpty(cmb004XSY030F020.Text) Then
                ' An empty name is reported, and the grid lookup below is skipped.
                addErrList("E0001", cmb004XSY030F020.Name, lbl003XSY030F020.Text, Nothing)
            Else
                ' With no grid data bound, the lookup is skipped and no existence error is added.
                If Not dgv046XSY030F020.DataSource Is Nothing Then

                    Dim dt As DataTable = CType(dgv046XSY030F020.DataSource, DataTable)

                    ' The filter is built from the combo text after passing it through
                    ' cliCom.getDtItmValue.
                    dtSelect = dt.Select("HOST_NM='" & cliCom.getDtItmValue(cmb004XSY030F020.Text) & "'")

                    dt = Nothing

                    If dtSelect.Length = 0 Then
                        ' A name with no grid row is reported, so nothing is deleted for an
                        ' unknown computer.
                        addErrList("I0001", cmb004XSY030F020.Name, lbl003XSY030F020.Text, Nothing)
                    End If
                End If
            End If


            ' Errors are shown together and the delete stops.
            If getErrCount() > 0 Then
                ' エラーが存在する場合、エラーリスト画面表示
                nextErrForm()
                Exit Sub
            End If

            ' The second button is the default, so pressing Enter by reflex does not delete; only
            ' Yes continues.
            If confMsg("Q0005", MsgBoxStyle.DefaultButton2, New String() {"削除", "削除した場合、選択した端末が使用できなくなります。"}) = MsgBoxResult.Yes Then
                ' The connection is opened only after confirmation, and ExecDell is asked to run
                ' its own transaction.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    ' 端末情報削除
                    ExecDell(db, True)
                End Using

                ' A full reload refreshes the grid and unticks the products.
                setScreen(False)
            End If

            ' コンピュータ名にフォーカス
            cmb004XSY030F020.Focus()

        Catch ex As Exception
            Throw
        Finally
            dtSelect = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 削除処理（DB処理）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecDell(ByVal db As clsDB, ByVal tran As Boolean)
        ' Deletes all XTM_ACTIVATION rows whose HOST_NM equals the combo text, for every product.
        ' With tran True it begins and commits its own transaction; with tran False it runs inside
        ' the caller's open transaction.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "削除処理（DB処理） START")

        Try

            With db

                Try
                    ' トランザクション開始
                    If tran Then .ctlTran(0, False)

                    .setSQL("DELETE FROM XTM_ACTIVATION WHERE HOST_NM=@HOST_NM", False)
                    .setParam("@HOST_NM", 5)
                    .setVal("@HOST_NM", cmb004XSY030F020.Text)

                    ' The returned row count is not checked; deleting zero rows is not an error.
                    .execNonQuery(False)

                    ' コミット
                    If tran Then .ctlTran(1, False)

                Catch ex As Exception
                    ' トランザクション中の場合
                    '-----------------------------------------------------------
                    ' ロールバック
                    '-----------------------------------------------------------
                    If .statTran() Then
                        ' Rolls back whatever transaction is open, including a caller's, and then
                        ' rethrows so the caller also stops.
                        .ctlTran(2, False)
                    End If

                    Throw
                End Try

            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        ' Replaces a computer's registrations: after ChkData passes, it deletes all of the
        ' computer's rows and inserts one row per ticked product, all in one transaction, so a
        ' failure leaves the previous rows in place.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "更新処理 START")

        ' The name is captured up front because setScreen(False) clears the combo text, and
        ' setGridSelRow needs the name afterwards.
        Dim strHost As String = cmb004XSY030F020.Text
        Dim kvp As DictionaryEntry

        Try

            ' 入力チェック
            If ChkData() Then
                ' After the commit, the grid is reloaded and the saved computer's row is selected
                ' again.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    With db

                        Try
                            ' トランザクション開始
                            .ctlTran(0, False)

                            ' 端末情報削除
                            ExecDell(db, False)

                            ' ActivationData インサート
                            .setSQL("INSERT INTO XTM_ACTIVATION(" & _
                                   " PRD_NO, HOST_NM, HASH_CD, LASTUPDUSER_CD, LASTUPD_DT)" & _
                                   " VALUES(@PRD_NO,@HOST_NM,@HASH_CD,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

                            ' Parameters are declared once, and only their values change for each
                            ' inserted product.
                            .setParam("@PRD_NO", 0)
                            .setParam("@HOST_NM", 5)
                            .setParam("@HASH_CD", 5)
                            .setParam("@LASTUPDUSER_CD", 5)
                            .setParam("@LASTUPD_DT", 2)

                            ' Entries 1 to 20 only, matching the product numbers.
                            For nRow As Integer = 1 To arPrdChkAndLbl.Count - 1

                                kvp = CType(arPrdChkAndLbl.Item(nRow), DictionaryEntry)
                                If CType(kvp.Key, BT_CheckBox).Checked = True Then
                                    ' The list index is written as PRD_NO, so for example ticking
                                    ' chk014 inserts product 3.
                                    .setVal("@PRD_NO", nRow)
                                    .setVal("@HOST_NM", cmb004XSY030F020.Text)
                                    ' The hash is built from the product number text and the
                                    ' computer name; setScreen later checks the stored value with
                                    ' chkHash against the same product number and name, and a
                                    ' mismatch turns the row red.
                                    .setVal("@HASH_CD", clsLicense.getHash(CStr(nRow), cmb004XSY030F020.Text))
                                    ' _userID and Now record who last updated the row and when.
                                    .setVal("@LASTUPDUSER_CD", _userID)
                                    .setVal("@LASTUPD_DT", Now)

                                    ' Each ticked product becomes one row; unticked products
                                    ' simply stay deleted.
                                    .execNonQuery(False)

                                End If

                            Next

                            ' コミット
                            If .statTran() Then .ctlTran(1, False)

                        Catch ex As Exception

                            ' ロールバック
                            If .statTran() Then .ctlTran(2, False)

                            ' The exception reaches the button or key handler after the rollback.
                            Throw
                        End Try

                    End With
                End Using

                ' 再表示
                setScreen(False)

                ' 端末情報をグリッドで選択する
                setGridSelRow(strHost)
            End If

            ' コンピュータ名にフォーカス
            cmb004XSY030F020.Focus()

        Catch ex As Exception
            Throw
        Finally
            ' The local is cleared on every exit.
            strHost = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 行をハイライトする
    ''' </summary>
    ''' <param name="host"></param>
    ''' <remarks></remarks>
    Private Sub setGridSelRow(ByVal host As String)

        ' Matches rows on the HOST_NM value of the bound data, not on the displayed text.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "指定されたホスト名が一覧上あれば選択する START")

        Try

            ' Every row is checked, so each matching row is selected and the grid scrolls to the
            ' last match.
            For r As Integer = 0 To dgv046XSY030F020.Rows.Count - 1

                If CType(dgv046XSY030F020.Rows(r).DataBoundItem, System.Data.DataRowView).Row("HOST_NM").ToString() = host Then
                    dgv046XSY030F020.Rows(r).Selected = True
                    ' Scrolls the matched row to the top of the visible area.
                    dgv046XSY030F020.FirstDisplayedScrollingRowIndex = r
                End If
            Next

        Catch ex As Exception
            ' Rethrown to the calling handler.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 一覧ダブルクリック時実行関数
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridEnterScreen()
        ' Used by grid double-click and Enter on the grid: copies the current row's computer name
        ' into the combo and ticks its products.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "選択したホストの内容を画面に反映する START")

        Dim dr As DataRow = Nothing

        Try

            ' With no current cell there is no row to load, so nothing changes.
            If dgv046XSY030F020.CurrentCell Is Nothing Then
                Exit Sub
            End If

            ' 選択中の一覧行データを取得

            dr = CType(dgv046XSY030F020.CurrentRow.DataBoundItem, System.Data.DataRowView).Row
            ' Assigning Text raises TextChanged, but the copy flag is not set, so that handler
            ' does nothing.
            cmb004XSY030F020.Text = dr("HOST_NM").ToString()

            ' The ticks come straight from the grid row's PRDn_FLG columns, not from a new query.
            setDtRowToCheck(dr)
            ' The snapshot is updated so leaving the combo later does not reload the same
            ' computer.
            strHostNm_Input = cmb004XSY030F020.Text

        Catch ex As Exception
            Throw
        Finally
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' コンピュータ名テキストに入力した値より、DBからデータを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setHostInputScreen()
        ' Looks up the combo text in the grid's current data; a match ticks its products and
        ' highlights its row, and no match unticks everything.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, "ホスト名コンボを入力して画面に反映する START")

        Dim dr() As DataRow = Nothing

        Try

            ' The grid's DataSource is the DataTable set by setScreen(False).
            dr = CType(dgv046XSY030F020.DataSource, System.Data.DataTable) _
                                .Select("HOST_NM='" & cliCom.getDtItmValue(cmb004XSY030F020.Text) & "'")

            If dr.Length > 0 Then
                ' Only the first matching row is used for the ticks.
                setDtRowToCheck(dr(0))
                ' The row is highlighted by the raw combo text.
                setGridSelRow(cmb004XSY030F020.Text)
            Else

                ' For an unknown computer all product checkboxes are cleared, and entry 0 is
                ' skipped by the type test.
                For Each kvp As DictionaryEntry In arPrdChkAndLbl

                    If TypeOf kvp.Key Is BT_CheckBox = False Then
                        Continue For
                    End If

                    CType(kvp.Key, BT_CheckBox).Checked = False
                Next
            End If

        Catch ex As Exception
            ' Rethrown to the calling combo or button handler.
            Throw
        Finally
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 受け取った行データより、チェックボックスを設定する
    ''' </summary>
    ''' <param name="dtRow"></param>
    ''' <remarks></remarks>
    Private Sub setDtRowToCheck(ByVal dtRow As DataRow)
        ' Sets each product 1 to 20 ticked when its PRDn_FLG column holds the same '○' marker the
        ' setScreen query produces, and unticked otherwise. The row must carry all twenty flag
        ' columns.
        log(clsSysMst.logLevel.DBG + 1, System.Reflection.MethodBase.GetCurrentMethod.Name, _
            "一覧の行データより、チェックボックスを設定する START")
        Try
            Dim dr As DataRow = dtRow
            Dim kvp As DictionaryEntry

            ' Entry n pairs with column PRDn_FLG because the list index is the product number.
            kvp = CType(arPrdChkAndLbl.Item(1), DictionaryEntry)
            ' For example, a row with PRD1_FLG '○' ticks chk006; an empty flag unticks it.
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD1_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(2), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD2_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(3), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD3_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(4), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD4_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(5), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD5_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(6), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD6_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(7), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD7_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(8), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD8_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(9), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD9_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(10), DictionaryEntry)
            ' From product 11 the checkboxes follow the second control sequence set up in Load.
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD10_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(11), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD11_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(12), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD12_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(13), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD13_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(14), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD14_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(15), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD15_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(16), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD16_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(17), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD17_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(18), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD18_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(19), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD19_FLG").ToString() = "○", True, False))
            kvp = CType(arPrdChkAndLbl.Item(20), DictionaryEntry)
            CType(kvp.Key, BT_CheckBox).Checked = CBool(IIf(dr.Item("PRD20_FLG").ToString() = "○", True, False))

            ' Clearing the local releases the row reference.
            dr = Nothing

        Catch ex As Exception
            ' Rethrown to the calling method.
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' F12キー押下時処理（終了）
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' F12 closes the form, the same as the close button.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "F12キークリック START")

        Try
            EndProc()
            ' Returns True after EndProc; an exception propagates to the base key handling.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F7キー押下時処理（登録）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' F7 registers, the same as the register button. It returns True even when ChkData stopped
        ' the update, because UpdProc reports nothing back.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "F7キークリック START")

        Try
            UpdProc()

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F5キー押下時処理（削除）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        ' F5 deletes, the same as the delete button, and returns True whether or not the delete
        ' was confirmed.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "F5キークリック START")

        Try
            DellProc()

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Enterキー押下時処理 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        ' When the grid is the active control, Enter first loads the current row into the combo
        ' and checkboxes; the base Enter handling then runs in every case and supplies the return
        ' value.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ENTERキークリック START")
        Try

            '-----------------------------------------------------------------
            ' 一覧出力項目押下時
            '-----------------------------------------------------------------
            If Me.ActiveControl.Name = dgv046XSY030F020.Name Then

                ' Same action as double-clicking a grid cell, except that the row comes from the
                ' current cell rather than the clicked cell.
                setGridEnterScreen()

            End If

            ' The base class decides what Enter does next and what value is returned.
            Return MyBase.EnterProc()

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
