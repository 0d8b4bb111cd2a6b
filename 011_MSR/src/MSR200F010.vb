' Lets the user build a CSV output pattern and either run the export or save it. The user picks
' tables from one list, moves their fields between a candidate list and a selected-fields grid,
' and sets per-table repeat counts and three output options; patterns are saved to, changed in or
' deleted from MTM_SEARCH_CSV_PATTERN and MTM_SEARCH_CSV_PTN_FIELD. On load, getInitData reads the
' tables, the fields and the default pattern (number 0) and decides which tables and repeat boxes
' appear; CtlNum entries stay aligned by index with the table list's rows, and every later method
' relies on that. The candidate list and the grid are two DataViews over tables of one schema: a
' field leaves the candidate view when its SELECTED column is set on, and a copy carrying a CSV_NO
' is imported into the grid's table. Choosing a pattern in the combo calls getPtnData, which
' rebuilds that state from the database. setSql builds every statement, keyed by the owner form's
' name and the lend unit.
Imports TELREMEX

Public Class MSR200F010
    'CSV出力パターンコンボＳＱＬ種類
    Private Enum ENUM_SQL As Byte
        'テーブル抽出
        Sel_Tbl
        'フィールド抽出
        Sel_Field
        'パターン抽出
        Sel_Ptn
        'パターンリスト抽出
        Sel_Ptn_List
        'パターンフィールド抽出
        Sel_Ptn_Field
        '最大パターン抽出
        Sel_Max_PtnNo
        'パターン登録
        Ins_Ptn
        'パターン更新
        Upd_Ptn
        'パターンフィールド登録
        Ins_Ptn_Field
        'パターン削除
        Del_Ptn
        'パターンフィールド削除
        Del_Ptn_Field
    End Enum

    '更新モード
    Public Enum ENUM_UPD_MODE As Byte
        ''' <summary>
        ''' Chosen by the caller of the public UpdProc: INS numbers and inserts a new pattern, UPD
        ''' rewrites the pattern whose number is passed, DEL removes the pattern row and its field
        ''' rows.
        ''' </summary>
        INS = 0  '追加
        UPD = 1  '修正
        DEL = 2  '削除
    End Enum

    ''' <summary>
    ''' Key that rcvData compares with the Key of the returned DictionaryEntry to recognise the
    ''' return from the MSR200F020 form opened by the register button.
    ''' </summary>
    Private CST_SHOW_MSR200F020 As String = "MSR200F020"
    ''' <summary>
    ''' Column names of the selected-items grid. addSelectList and delSelectList read cells through
    ''' C_COL_TABLE_CD and C_COL_FIELD_CD to match grid rows with candidate rows by their two-part
    ''' key.
    ''' </summary>
    Private Const C_COL_SELECTED As String = "c01036MSR200F010"
    Private Const C_COL_TABLE_DSP_NM As String = "c02036MSR200F010"
    Private Const C_COL_DSP_FIELD_NM As String = "c03036MSR200F010"
    Private Const C_COL_DSPORDER As String = "c04036MSR200F010"
    Private Const C_COL_DSPORDER_FIELD As String = "c05036MSR200F010"
    Private Const C_COL_CSV_NO As String = "c06036MSR200F010"
    Private Const C_COL_TABLE_CD As String = "c07036MSR200F010"
    Private Const C_COL_FIELD_CD As String = "c08036MSR200F010"
    Private Const C_COL_SEL_TABLE_CD As String = "c09036MSR200F010"
    Private Const C_COL_DSP_NM As String = "c10036MSR200F010"
    Private Const C_COL_FIELD_NM As String = "c11036MSR200F010"
    Private Const C_COL_MASTER_NM As String = "c12036MSR200F010"
    ''' <summary>
    ''' Export file name, passed unchanged to exeCsvOut in RunProc together with pDgv.
    ''' </summary>
    Private pCsvFile As String
    Private pDgv As DataGridView = Nothing
    ''' <summary>
    ''' Pattern number to preselect in MSR200F010_Shown; zero or less leaves the combo empty.
    ''' </summary>
    Private pPtnNo As Integer
    Private pPrivacy As Boolean = False
    Private pLendItem As String = Nothing


    Private pLendUnit As Integer

    ''' <summary>
    ''' Repeat-count boxes, one per row of the table list and in the same order. getInitData assigns
    ''' box i to the i-th kept table, and setPtn2Disp, chkInput, UpdProc and RunProc all read
    ''' CtlNum(i) alongside lst004 item i.
    ''' </summary>
    Private CtlNum As TELREMEX.BT_Number()
    ''' <summary>
    ''' Output option boxes. Box i (counting from 0) maps to column OPT{i+1}_FLG, which is stored as
    ''' -1 when the box is checked and 0 when it is not.
    ''' </summary>
    Private CtlChk As TELREMEX.BT_CheckBox()
    ''' <summary>
    ''' Default pattern (PTN_NO 0) read at load. The initial-value button and ClearDisp apply it
    ''' again through setPtn2Disp.
    ''' </summary>
    Private InitPtnDt As DataTable
    ''' <summary>
    ''' Number of the pattern last loaded from the combo. Choosing the same entry again then does
    ''' not reload it and wipe the user's edits. ClearDisp and rcvData reset it to 0 so that the
    ''' next selection always reloads.
    ''' </summary>
    Private BackPtnNo As Integer
    ''' <summary>
    ''' Child form for saving a pattern. btn003 creates a new one on each click, and rcvData
    ''' disposes it.
    ''' </summary>
    Private frmMSR200F020 As MSR200F020 = Nothing

    '戻り値
    Private ReturnFlg As TELREMEX.frmBase.Enum_FormReturn = Enum_FormReturn.CANSEL


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pCsvFile">CSV出力ファイル名</param>
    ''' <param name="pDgv">CSV出力対象項目</param>
    ''' <param name="pPtnNo">CSV出力パターン№</param>
    ''' <param name="pPrivacy">プライバシー保護</param>
    ''' <param name="pLendItem">貸出物品</param>
    Public Sub New(ByVal pCsvFile As String,
                   ByVal pDgv As DataGridView,
                   ByVal pPtnNo As Integer,
                   ByVal pPrivacy As Boolean,
                   ByVal pLendItem As String,
                   ByVal pLendUnit As clsConst.Enum_LendUnit)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pCsvFile = pCsvFile
        ' Only stores the arguments. All database access waits for the Load event, because setSql
        ' reads Me.Owner.Name.
        Me.pDgv = pDgv
        Me.pPtnNo = pPtnNo
        Me.pPrivacy = pPrivacy
        Me.pLendItem = pLendItem
        Me.pLendUnit = pLendUnit
    End Sub

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub MSR200F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームロード START")
        Dim gs As BRIVIVEL.clsGridStyle = Nothing
        Try
            ' The 24 number boxes are listed in screen order. That order fixes which table each
            ' box serves, because getInitData hands them out to the kept tables by position.
            CtlNum = {num006MSR200F010, num007MSR200F010, num008MSR200F010, num009MSR200F010,
                       num010MSR200F010, num011MSR200F010, num012MSR200F010, num013MSR200F010,
                       num014MSR200F010, num015MSR200F010, num016MSR200F010, num017MSR200F010,
                       num018MSR200F010, num019MSR200F010, num020MSR200F010, num021MSR200F010,
                       num022MSR200F010, num023MSR200F010, num024MSR200F010, num025MSR200F010,
                       num026MSR200F010, num027MSR200F010, num028MSR200F010, num029MSR200F010}
            ' Option checkboxes in OPT1_FLG to OPT3_FLG order. The combo's SelectedIndexChanged
            ' handler is attached only after setCmbCsv binds the list, so filling the combo does
            ' not trigger getPtnData.
            CtlChk = {chk040MSR200F010, chk041MSR200F010, chk042MSR200F010}

            'ＣＳＶ出力パターンの設定
            setCmbCsv()

            'パターンコンボ変更時のイベント定義
            AddHandler cmb002MSR200F010.SelectedIndexChanged, AddressOf cmb002MSR200F010_SelectedIndexChanged

            ' 初期情報の取得
            If Not getInitData() Then
                ' With no table, no field or no default pattern row there is nothing to configure,
                ' so CancelProc is called instead of showing empty lists.
                CancelProc()
                Exit Sub
            End If

            '選択対象一覧の設定
            setFieldList()


            gs = New BRIVIVEL.clsGridStyle
            gs.setGridHeight(dgv036MSR200F010)  ' グリッド行間を設定

            dgv036MSR200F010.AutoGenerateColumns = False

        Catch ex As Exception
            ' Any exception during loading is reported and then handled like missing data, by
            ' calling CancelProc.
            ErrorProc(ex, True)
            CancelProc()
        Finally
            gs = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' フォーム表示
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub MSR200F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.DBG, "MSR200F010_Shown", "フォーム表示 START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets pending painting finish before the pattern query runs under the wait
            ' cursor.
            Application.DoEvents()

            ' Setting SelectedValue raises the combo's SelectedIndexChanged handler, which loads
            ' the pattern's counts, options and fields through getPtnData.
            If pPtnNo > 0 Then
                ' パターン選択
                cmb002MSR200F010.SelectedValue = pPtnNo
            End If
            ' Focus goes to the table list so that keyboard selection starts there.
            lst004MSR200F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    '*****************************************************************************************
    '　機能：フォームクローズ
    '　　引数：なし
    '　　戻値：なし
    '*****************************************************************************************
    Private Sub MSR200F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームクローズ START")
        Try
            ' The owner gets this form's name and the current combo value through backForm,
            ' together with ReturnFlg. ReturnFlg stays CANSEL unless UpdProc has set it.
            If Not MyBase.Owner Is Nothing Then
                Dim frm As frmBase = CType(Me.Owner, frmBase)
                frm.Select()
                frm.backForm(False, Me.ReturnFlg, New DictionaryEntry(Me.Name, Me.cmb002MSR200F010.SelectedValue))
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' 変数クリア
            pDgv = Nothing
            pPtnNo = 0
            pLendItem = Nothing
            pLendUnit = 0
            ReturnFlg = Nothing
            With cmb002MSR200F010
                ' The combo is bound to a copy made in setCmbCsv. That copy is disposed here, and
                ' DataSource is then cleared so the combo no longer points at the disposed table.
                If Not .DataSource Is Nothing Then
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End If
            End With
        End Try
    End Sub

    '*****************************************************************************************
    '　機能：パターンコンボ変更時のイベント処理
    '　　引数：なし
    '　　戻値：なし
    '*****************************************************************************************
    Private Sub cmb002MSR200F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'フォームがクローズ途中のときは、処理を行わない
        If Me.IsDisposed Then Exit Sub

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "パターン選択 START")
        Try

            Me.Cursor = Cursors.WaitCursor

            ' An Exit Sub inside the Try still runs Finally, so the cursor is restored on every
            ' early return.
            With CType(sender, TELREMEX.BT_MultiComboBox)
                '選択されてない
                If .SelectedIndex = -1 Then Exit Sub

                '選択が以前と同じ場合は処理を行わない
                If BackPtnNo = .SelectedValue Then Exit Sub

                ' BackPtnNo is updated only after getPtnData returns. A failed load keeps the old
                ' number, so choosing the same pattern again tries the load again.
                getPtnData(.SelectedValue)
                BackPtnNo = .SelectedValue
            End With
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Register button: validates the current selection, then opens MSR200F020 with a pattern
    ''' number and name. A typed name that is not in the list gives SelectedIndex -1, so number 0 is
    ''' passed with the typed text; an existing selection passes its PTN_NO and shown name.
    ''' </summary>
    Private Sub btn003MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn003MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "登録ボタンクリック START")
        Dim PtnNo As Integer
        Dim PtnName As String
        Try
            Me.Cursor = Cursors.WaitCursor

            If Not chkInput() Then Exit Sub

            With cmb002MSR200F010
                If .SelectedIndex = -1 Then
                    PtnNo = 0
                    PtnName = .Text
                Else
                    PtnNo = .SelectedValue
                    PtnName = .Text
                End If
            End With
            frmMSR200F020 = Nothing
            ' The previous reference is dropped before a new child is created; rcvData disposes
            ' the child when it returns.
            frmMSR200F020 = New MSR200F020(PtnNo, PtnName)

            Me.nextForm(frmMSR200F020)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            PtnNo = Nothing
            PtnName = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' 表示項目一覧の描画
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub lst004MSR200F010_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lst004MSR200F010.DrawItem
        'リスト空なら処理しない
        If e.Index = -1 Then Exit Sub

        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "情報一覧項目の描画 START")
        Try
            e.DrawBackground()

            Dim lsb As ListBox
            Dim dr As DataRowView

            lsb = CType(sender, ListBox)
            ' Items are DataRowView because the list is bound to the table DataTable in
            ' getInitData.
            dr = DirectCast(lsb.Items(e.Index), DataRowView)

            '文字列の表示
            Using br As New SolidBrush(e.ForeColor)
                ' The y offset centres a 15-pixel line in the item. With ItemHeight 21 the offset
                ' is (21 - 15) / 2 = 3. The text is read from the DisplayMember column of the
                ' bound row.
                e.Graphics.DrawString(dr(lsb.DisplayMember).ToString, e.Font, br, e.Bounds.X, e.Bounds.Y + ((lsb.ItemHeight - 15) / 2))
            End Using
            lsb = Nothing
            e.DrawFocusRectangle()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' テーブル選択時のイベント
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub lst004MSR200F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst004MSR200F010.SelectedIndexChanged
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "テーブル選択 START")
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Refilters the candidate list to the unselected fields of the newly chosen table.
            ' Focus moves to the candidate list only when it has items.
            setFieldList()
            With lst031MSR200F010
                If .Items.Count > 0 Then .Select()
            End With
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Initial-value button: puts the default pattern's repeat counts back into the visible boxes.
    ''' It passes False, so the option checkboxes and the selected fields stay as they are.
    ''' </summary>
    Private Sub btn030MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn030MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "初期値ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor

            setPtn2Disp(InitPtnDt, False)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' 候補項目一覧ダブルクリック
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub lst031MSR200F010_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst031MSR200F010.DoubleClick
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "候補項目一覧ダブルクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor

            With CType(sender, ListBox)
                ' A double click that leaves nothing highlighted adds nothing.
                If .SelectedItems.Count > 0 Then
                    addSelectList(False)
                    dgv036MSR200F010.Select()
                End If
            End With
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' 選択項目一覧ダブルクリック
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub dgv036MSR200F010_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv036MSR200F010.DoubleClick
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "選択項目一覧ダブルクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor

            With CType(sender, DataGridView)
                ' Only highlighted grid rows are returned, so a double click on an empty grid does
                ' nothing.
                If .SelectedRows.Count > 0 Then
                    delSelectList(False)

                    lst031MSR200F010.Select()
                End If
            End With
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' ＞＞ボタンクリック
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub btn032MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn032MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "＞＞ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            addSelectList(True)
            ' addSelectList clears the grid's selection when adding everything, so the first row
            ' is highlighted here to give the grid a current row.
            If dgv036MSR200F010.Rows.Count > 0 Then dgv036MSR200F010.Rows(0).Selected = True
            dgv036MSR200F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' ＞ボタンクリック
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub btn033MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn033MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "＞ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Adds only the highlighted candidates; addSelectList also highlights them at their
            ' sorted places in the grid.
            addSelectList(False)
            dgv036MSR200F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Moves the highlighted grid rows back to the candidate list. delSelectList highlights those
    ''' fields there, which is why focus goes to that list.
    ''' </summary>
    Private Sub btn034MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn034MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "＜ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            delSelectList(False)
            lst031MSR200F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Empties the selected-items grid and returns every field to the candidate pool, including
    ''' fields of tables not currently shown.
    ''' </summary>
    Private Sub btn035MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn035MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "＜＜ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            delSelectList(True)
            lst031MSR200F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ↑ボタンクリック
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub btn037MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn037MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "↑ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' True moves the highlighted rows one place up within their table, False one place
            ' down; chgDispNo does the work.
            chgDispNo(True)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ↓ボタンクリック
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub btn038MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn038MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "↓ボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            chgDispNo(False)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clear button: resets the combo, the default counts and options, and the field selection
    ''' through ClearDisp.
    ''' </summary>
    Private Sub btn039MSR200F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn039MSR200F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "クリアボタンクリック START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ClearDisp()
            lst031MSR200F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' SQLの設定
    ''' </summary>
    ''' <param name="db">DBクラス</param>
    ''' <param name="type">CSV出力パターンコンボ種類</param>
    Private Sub setSql(ByVal db As TELREMEX.clsDB, ByVal type As ENUM_SQL, ByVal ParamArray val() As String)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "SQL設定 START")
        Dim i As Integer
        Dim Param As String
        Try
            With db
                Select Case type
                    'テーブル抽出
                    Case ENUM_SQL.Sel_Tbl
                        ' Lists only tables that own at least one row in MTM_SEARCH_CSV_FIELD, in
                        ' DSPORDER and then TABLE_CD order.
                        .setSQLDa("SELECT TABLE_CD,TABLE_DSP_NM " & _
                                  " FROM MTM_SEARCH_CSV_TBL " & _
                                  "WHERE EXISTS ( " & _
                                  "SELECT * " & _
                                  "FROM MTM_SEARCH_CSV_FIELD                 " & _
                                  "WHERE TABLE_CD = MTM_SEARCH_CSV_TBL.TABLE_CD) " & _
                                  "ORDER BY DSPORDER,TABLE_CD", False)

                    'フィールド抽出
                    Case ENUM_SQL.Sel_Field
                        ' Supplies every hidden column the lists and the grid need. SELECTED
                        ' starts as the ChkOff value bound to @SELECTED; CSV_NO and DSPORDER_FIELD
                        ' start at 0; SEL_TABLE_CD copies TABLE_CD for the filters and sorts.
                        ' DSP_NM pads the table name with full-width spaces to eight characters
                        ' before the bar, so a five-character name gets three pad characters and
                        ' the field names line up. Fields with NONDSP_FLG set are left out.
                        .setSQLDa("SELECT @SELECTED AS SELECTED," & _
                                        "t.DSPORDER,0 AS DSPORDER_FIELD,0 AS CSV_NO," & _
                                        "f.TABLE_CD,f.FIELD_CD,f.TABLE_CD AS SEL_TABLE_CD," & _
                                        "f.DSP_FIELD_NM,t.TABLE_DSP_NM,t.TABLE_DSP_NM + REPLICATE( '　', 8 - LEN(t.TABLE_DSP_NM) ) + '|' + f.DSP_FIELD_NM AS DSP_NM," & _
                                        "f.FIELD_NM,f.MASTER_NM " & _
                                  " FROM MTM_SEARCH_CSV_TBL AS t" & _
                                  " INNER JOIN MTM_SEARCH_CSV_FIELD AS f" & _
                                  "	ON t.TABLE_CD = f.TABLE_CD" & _
                                  " WHERE f.NONDSP_FLG = 0" & _
                                  " ORDER BY t.DSPORDER,f.TABLE_CD,f.FIELD_CD", False)
                        .setParamDa("@SELECTED", clsDB.Enum_dbType.dbInt)
                        .setValDa("@SELECTED", clsConst.Enum_Chk.ChkOff, False)

                    Case ENUM_SQL.Sel_Ptn, _
                         ENUM_SQL.Sel_Ptn_List, _
                         ENUM_SQL.Sel_Ptn_Field, _
                         ENUM_SQL.Sel_Max_PtnNo
                        Select Case type
                            Case ENUM_SQL.Sel_Ptn
                                ' Reads one pattern's repeat counts and its three option flags.
                                ' Repeat columns are named REPEAT_COUNT followed by a TABLE_CD.
                                ' getInitData reads number 0 as the default, and getPtnData reads
                                ' the chosen number.
                                .setSQLDa("SELECT " & _
                                            "REPEAT_COUNT1 " & _
                                            ",REPEAT_COUNT2 " & _
                                            ",REPEAT_COUNT3 " & _
                                            ",REPEAT_COUNT4 " & _
                                            ",REPEAT_COUNT5" & _
                                            ",REPEAT_COUNT6 " & _
                                            ",REPEAT_COUNT7 " & _
                                            ",REPEAT_COUNT8 " & _
                                            ",REPEAT_COUNT9 " & _
                                            ",REPEAT_COUNT10" & _
                                            ",REPEAT_COUNT11" & _
                                            ",REPEAT_COUNT12" & _
                                            ",REPEAT_COUNT13" & _
                                            ",REPEAT_COUNT14" & _
                                            ",REPEAT_COUNT15" & _
                                            ",REPEAT_COUNT16" & _
                                            ",REPEAT_COUNT17" & _
                                            ",REPEAT_COUNT18" & _
                                            ",REPEAT_COUNT19" & _
                                            ",REPEAT_COUNT20" & _
                                            ",REPEAT_COUNT21" & _
                                            ",REPEAT_COUNT22" & _
                                            ",REPEAT_COUNT23" & _
                                            ",REPEAT_COUNT31" & _
                                            ",OPT1_FLG" & _
                                            ",OPT2_FLG" & _
                                            ",OPT3_FLG " & _
                                      " FROM MTM_SEARCH_CSV_PATTERN" & _
                                       " WHERE SCREEN_CD = @SCREEN_CD" & _
                                       "   AND UNIT_CD   = @UNIT_CD" & _
                                       "   AND PTN_NO    = @PTN_NO", False)
                            Case ENUM_SQL.Sel_Ptn_Field
                                ' Ordered by table and then CSV_NO, so getPtnData imports each
                                ' table's fields in their saved order.
                                .setSQLDa("SELECT TABLE_CD,FIELD_CD,CSV_NO " & _
                                          " FROM MTM_SEARCH_CSV_PTN_FIELD AS p" & _
                                          " WHERE SCREEN_CD = @SCREEN_CD" & _
                                          "   AND UNIT_CD   = @UNIT_CD" & _
                                          "   AND PTN_NO    = @PTN_NO" & _
                                          " ORDER BY TABLE_CD,CSV_NO,FIELD_CD", False)
                            Case ENUM_SQL.Sel_Ptn_List
                                ' Number 0 holds the default pattern and is excluded, so the combo
                                ' offers only the other patterns.
                                .setSQLDa("SELECT PTN_NO,PTN_NM " & _
                                          " FROM MTM_SEARCH_CSV_PATTERN" & _
                                          " WHERE SCREEN_CD = @SCREEN_CD" & _
                                          "   AND UNIT_CD   = @UNIT_CD" & _
                                          "   AND PTN_NO    > 0 " & _
                                          " ORDER BY PTN_NO", False)
                            Case ENUM_SQL.Sel_Max_PtnNo
                                ' MAX returns NULL when this screen and unit have no pattern rows;
                                ' UpdProc then starts numbering at 1.
                                .setSQLDa("SELECT MAX(PTN_NO) AS MAX_PTN_NO " & _
                                          " FROM MTM_SEARCH_CSV_PATTERN" & _
                                          " WHERE SCREEN_CD = @SCREEN_CD" & _
                                          "   AND UNIT_CD   = @UNIT_CD", False)
                        End Select
                        ' Sel_Ptn_List and Sel_Max_PtnNo are called without a value and their SQL
                        ' has no @PTN_NO, so the parameter is added only when a value is passed.
                        If val.Length > 0 Then
                            .setParamDa("@PTN_NO", clsDB.Enum_dbType.dbInt)
                            .setValDa("@PTN_NO", val(0))
                        End If
                        ' Patterns belong to the owner form's name and the lend unit, so each
                        ' calling screen and unit has its own pattern numbers. Owner must be set
                        ' before any query runs.
                        .setParamDa("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@SCREEN_CD", Me.Owner.Name)
                        .setParamDa("@UNIT_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@UNIT_CD", pLendUnit, False)

                        'パターン登録
                    Case ENUM_SQL.Ins_Ptn, _
                         ENUM_SQL.Upd_Ptn, _
                         ENUM_SQL.Ins_Ptn_Field, _
                         ENUM_SQL.Del_Ptn, _
                         ENUM_SQL.Del_Ptn_Field
                        Select Case type
                            Case ENUM_SQL.Ins_Ptn, _
                                 ENUM_SQL.Upd_Ptn
                                Select Case type
                                    Case ENUM_SQL.Ins_Ptn
                                        .setSQL("INSERT INTO MTM_SEARCH_CSV_PATTERN(" & _
                                                " SCREEN_CD" & _
                                                ",UNIT_CD" & _
                                                ",PTN_NO" & _
                                                ",PTN_NM" & _
                                                ",REPEAT_COUNT1 " & _
                                                ",REPEAT_COUNT2 " & _
                                                ",REPEAT_COUNT3 " & _
                                                ",REPEAT_COUNT4 " & _
                                                ",REPEAT_COUNT5" & _
                                                ",REPEAT_COUNT6 " & _
                                                ",REPEAT_COUNT7 " & _
                                                ",REPEAT_COUNT8 " & _
                                                ",REPEAT_COUNT9 " & _
                                                ",REPEAT_COUNT10" & _
                                                ",REPEAT_COUNT11" & _
                                                ",REPEAT_COUNT12" & _
                                                ",REPEAT_COUNT13" & _
                                                ",REPEAT_COUNT14" & _
                                                ",REPEAT_COUNT15" & _
                                                ",REPEAT_COUNT16" & _
                                                ",REPEAT_COUNT17" & _
                                                ",REPEAT_COUNT18" & _
                                                ",REPEAT_COUNT19" & _
                                                ",REPEAT_COUNT20" & _
                                                ",REPEAT_COUNT21" & _
                                                ",REPEAT_COUNT22" & _
                                                ",REPEAT_COUNT23" & _
                                                ",REPEAT_COUNT31" & _
                                                ",OPT1_FLG" & _
                                                ",OPT2_FLG" & _
                                                ",OPT3_FLG" & _
                                                ",LASTUPDUSER_CD" & _
                                                ",LASTUPD_DT" & _
                                                ") VALUES (" & _
                                                 " @SCREEN_CD" & _
                                                ",@UNIT_CD" & _
                                                ",@PTN_NO" & _
                                                ",@PTN_NM" & _
                                                ",@REPEAT_COUNT1 " & _
                                                ",@REPEAT_COUNT2 " & _
                                                ",@REPEAT_COUNT3 " & _
                                                ",@REPEAT_COUNT4 " & _
                                                ",@REPEAT_COUNT5" & _
                                                ",@REPEAT_COUNT6 " & _
                                                ",@REPEAT_COUNT7 " & _
                                                ",@REPEAT_COUNT8 " & _
                                                ",@REPEAT_COUNT9 " & _
                                                ",@REPEAT_COUNT10" & _
                                                ",@REPEAT_COUNT11" & _
                                                ",@REPEAT_COUNT12" & _
                                                ",@REPEAT_COUNT13" & _
                                                ",@REPEAT_COUNT14" & _
                                                ",@REPEAT_COUNT15" & _
                                                ",@REPEAT_COUNT16" & _
                                                ",@REPEAT_COUNT17" & _
                                                ",@REPEAT_COUNT18" & _
                                                ",@REPEAT_COUNT19" & _
                                                ",@REPEAT_COUNT20" & _
                                                ",@REPEAT_COUNT21" & _
                                                ",@REPEAT_COUNT22" & _
                                                ",@REPEAT_COUNT23" & _
                                                ",@REPEAT_COUNT31" & _
                                                ",@OPT1_FLG" & _
                                                ",@OPT2_FLG" & _
                                                ",@OPT3_FLG" & _
                                                ",@LASTUPDUSER_CD" & _
                                                ",@LASTUPD_DT" & _
                                                ")", False)
                                    Case ENUM_SQL.Upd_Ptn
                                        .setSQL("UPDATE MTM_SEARCH_CSV_PATTERN SET" & _
                                                        " PTN_NM			=@PTN_NM" & _
                                                        ",REPEAT_COUNT1	= @REPEAT_COUNT1" & _
                                                        ",REPEAT_COUNT2	= @REPEAT_COUNT2" & _
                                                        ",REPEAT_COUNT3	= @REPEAT_COUNT3" & _
                                                        ",REPEAT_COUNT4	= @REPEAT_COUNT4" & _
                                                        ",REPEAT_COUNT5	= @REPEAT_COUNT5" & _
                                                        ",REPEAT_COUNT6	= @REPEAT_COUNT6" & _
                                                        ",REPEAT_COUNT7	= @REPEAT_COUNT7" & _
                                                        ",REPEAT_COUNT8	= @REPEAT_COUNT8" & _
                                                        ",REPEAT_COUNT9	= @REPEAT_COUNT9" & _
                                                        ",REPEAT_COUNT10	= @REPEAT_COUNT10" & _
                                                        ",REPEAT_COUNT11	= @REPEAT_COUNT11" & _
                                                        ",REPEAT_COUNT12	= @REPEAT_COUNT12" & _
                                                        ",REPEAT_COUNT13	= @REPEAT_COUNT13" & _
                                                        ",REPEAT_COUNT14	= @REPEAT_COUNT14" & _
                                                        ",REPEAT_COUNT15	= @REPEAT_COUNT15" & _
                                                        ",REPEAT_COUNT16	= @REPEAT_COUNT16" & _
                                                        ",REPEAT_COUNT17	= @REPEAT_COUNT17" & _
                                                        ",REPEAT_COUNT18	= @REPEAT_COUNT18" & _
                                                        ",REPEAT_COUNT19	= @REPEAT_COUNT19" & _
                                                        ",REPEAT_COUNT20	= @REPEAT_COUNT20" & _
                                                        ",REPEAT_COUNT21	= @REPEAT_COUNT21" & _
                                                        ",REPEAT_COUNT22	= @REPEAT_COUNT22" & _
                                                        ",REPEAT_COUNT23	= @REPEAT_COUNT23" & _
                                                        ",REPEAT_COUNT31	= @REPEAT_COUNT31" & _
                                                        ",OPT1_FLG		= @OPT1_FLG" & _
                                                        ",OPT2_FLG		= @OPT2_FLG" & _
                                                        ",OPT3_FLG		= @OPT3_FLG" & _
                                                        ",LASTUPDUSER_CD	=@LASTUPDUSER_CD" & _
                                                        ",LASTUPD_DT		=@LASTUPD_DT" & _
                                                 " WHERE SCREEN_CD	= @SCREEN_CD" & _
                                                    "   AND UNIT_CD   = @UNIT_CD" & _
                                                    "   AND PTN_NO    = @PTN_NO", False)
                                End Select

                                ' Insert and update share one parameter set. Every value is
                                ' declared empty here, and UpdProc fills @PTN_NM, the repeat
                                ' counts and the option flags after this call returns.
                                .setParam("@PTN_NM", clsDB.Enum_dbType.dbNVarChar)
                                Try
                                    ' Declares @REPEAT_COUNT1 to @REPEAT_COUNT23, from 24 boxes
                                    ' minus one, indices 0 to 22. The remaining repeat parameter
                                    ' is @REPEAT_COUNT31, the column the statements above name.
                                    For i = 0 To CtlNum.Length - 2
                                        Param = String.Format("@REPEAT_COUNT{0}", i + 1)
                                        .setParam(Param, clsDB.Enum_dbType.dbInt)
                                        .setVal(Param, String.Empty)
                                    Next
                                    Param = "@REPEAT_COUNT31"
                                    .setParam(Param, clsDB.Enum_dbType.dbInt)
                                    .setVal(Param, String.Empty)

                                    ' One flag parameter per option box: the three boxes give
                                    ' @OPT1_FLG to @OPT3_FLG.
                                    For i = 0 To CtlChk.Length - 1
                                        Param = String.Format("@OPT{0}_FLG", i + 1)
                                        .setParam(Param, clsDB.Enum_dbType.dbInt)
                                        .setVal(Param, String.Empty)
                                    Next
                                Catch ex As Exception
                                    Throw
                                Finally
                                    Param = Nothing
                                End Try

                            Case ENUM_SQL.Ins_Ptn_Field
                                .setSQL("INSERT INTO MTM_SEARCH_CSV_PTN_FIELD(" & _
                                            " SCREEN_CD" & _
                                            ",UNIT_CD" & _
                                            ",PTN_NO" & _
                                            ",TABLE_CD" & _
                                            ",FIELD_CD" & _
                                            ",CSV_NO" & _
                                            ",LASTUPDUSER_CD" & _
                                            ",LASTUPD_DT" & _
                                            ") VALUES (" & _
                                             " @SCREEN_CD" & _
                                            ",@UNIT_CD" & _
                                            ",@PTN_NO" & _
                                            ",@TABLE_CD" & _
                                            ",@FIELD_CD" & _
                                            ",@CSV_NO" & _
                                            ",@LASTUPDUSER_CD" & _
                                            ",@LASTUPD_DT" & _
                                            ")", False)
                                ' Declared without values. UpdProc sets them for each grid row and
                                ' runs the insert once per row.
                                .setParam("@TABLE_CD", clsDB.Enum_dbType.dbInt)
                                .setParam("@FIELD_CD", clsDB.Enum_dbType.dbInt)
                                .setParam("@CSV_NO", clsDB.Enum_dbType.dbInt)
                            Case ENUM_SQL.Del_Ptn
                                .setSQL("DELETE FROM MTM_SEARCH_CSV_PATTERN" & _
                                        " WHERE SCREEN_CD = @SCREEN_CD" & _
                                        "   AND UNIT_CD   = @UNIT_CD" & _
                                        "   AND PTN_NO    = @PTN_NO", False)
                            Case ENUM_SQL.Del_Ptn_Field
                                .setSQL("DELETE FROM MTM_SEARCH_CSV_PTN_FIELD" & _
                                        " WHERE SCREEN_CD = @SCREEN_CD" & _
                                        "   AND UNIT_CD   = @UNIT_CD" & _
                                        "   AND PTN_NO    = @PTN_NO", False)
                        End Select
                        ' As in the read branch, @PTN_NO is bound only when a number is passed;
                        ' each call from UpdProc passes one.
                        If val.Length > 0 Then
                            .setParam("@PTN_NO", clsDB.Enum_dbType.dbInt)
                            .setVal("@PTN_NO", val(0))
                        End If
                        .setParam("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@SCREEN_CD", Me.Owner.Name)
                        .setParam("@UNIT_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@UNIT_CD", pLendUnit, False)

                        ' The user is taken from _userID, and the time is taken when setSql runs.
                        ' All field rows inserted after one Ins_Ptn_Field call therefore share the
                        ' same LASTUPD_DT.
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LASTUPDUSER_CD", _userID)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                        .setVal("@LASTUPD_DT", Date.Now)
                End Select
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' ＣＳＶ出力パターンコンボの設定
    ''' </summary>
    Private Sub setCmbCsv()
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "ＣＳＶ出力パターンコンボ設定 START")
        Try
            'DBアクセス用オブジェクト生成
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Using dt As New DataTable
                    'SQLの設定
                    setSql(db, ENUM_SQL.Sel_Ptn_List)
                    'データの取得
                    db.execQueryDa(dt)
                    With cmb002MSR200F010
                        ' A copy is bound because dt is disposed when its Using block ends.
                        ' FormClosing disposes this copy.
                        .DataSource = dt.Copy()
                        'ドロップダウンの幅をセット
                        .setDropDownWidth()
                    End With
                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 初期データの取得
    ''' </summary>
    ''' <returns>処理結果</returns>
    Private Function getInitData() As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "初期データの取得 START")
        Dim dtTable As DataTable
        Dim dtField As DataTable
        Dim key As String
        Dim i As Integer
        Dim cnt As String
        Dim drInitPtn As DataRow
        Dim dr As DataRow


        Try
            dtTable = New DataTable
            dtField = New DataTable
            InitPtnDt = New DataTable

            'DBアクセス用オブジェクト生成
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                'テーブルデータの取得
                setSql(db, ENUM_SQL.Sel_Tbl)
                db.execQueryDa(dtTable)
                ' Each of the three reads must return rows. Otherwise the method returns False, db
                ' is disposed by the Using, and Load cancels the form.
                If dtTable.Rows.Count = 0 Then Return False

                'フィールドデータの取得
                setSql(db, ENUM_SQL.Sel_Field)
                db.execQueryDa(dtField)

                If dtField.Rows.Count = 0 Then Return False

                'パターンデータの取得
                setSql(db, ENUM_SQL.Sel_Ptn, 0)
                ' Pattern number 0 is the default pattern. Its single row decides which tables are
                ' offered and their starting repeat counts and options.
                db.execQueryDa(InitPtnDt)

                If InitPtnDt.Rows.Count = 0 Then Return False

                drInitPtn = InitPtnDt.Rows(0)

                'デフォルトのパターンデータをプロパティにコピーしておく
                i = 0
                Try
                    ' Rows are only marked with Delete inside the loop, and AcceptChanges after
                    ' the loop removes them. The loop therefore walks every fetched table, while i
                    ' counts only the kept ones.
                    For Each dr In dtTable.Rows
                        ' Whether the LORRIRIA_MED_COST table is offered depends on environment
                        ' setting ENV_00166 and the processing unit. "0" or an unlisted value
                        ' hides it, "1" or "2" keeps it only for HSP, and "3" or "4" keeps it for
                        ' HSP, CH or SERIAL. LORRIRIA_CB_SB is always dropped.
                        If dr("TABLE_CD") = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST Then
                            '定型項目繰返し数
                            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00166)
                                Case "0"
                                    '項目を隠す
                                    dr.Delete()
                                    Continue For
                                Case "2", "1"
                                    Using cUnit As New clsMSRCsvOut
                                        If cUnit.getProcUnit(Me.Owner.Name, pLendUnit) <> clsMSRCsvOut.ENUM_PROC_UNIT.HSP Then
                                            dr.Delete()
                                            Continue For
                                        End If
                                    End Using
                                Case "4", "3"
                                    Using cUnit As New clsMSRCsvOut
                                        Select Case cUnit.getProcUnit(Me.Owner.Name, pLendUnit)
                                            Case clsMSRCsvOut.ENUM_PROC_UNIT.HSP, _
                                                 clsMSRCsvOut.ENUM_PROC_UNIT.CH, _
                                                 clsMSRCsvOut.ENUM_PROC_UNIT.SERIAL
                                            Case Else
                                                dr.Delete()
                                                Continue For
                                        End Select
                                    End Using
                                Case Else
                                    dr.Delete()
                                    Continue For
                            End Select
                        ElseIf dr("TABLE_CD") = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_SB Then
                            'CB シャウプ行動調査は表示しない
                            dr.Delete()
                            Continue For
                        End If

                        ' A table is kept only if the default pattern has a REPEAT_COUNT column
                        ' named after its TABLE_CD. A NULL or non-numeric value counts as -1 and
                        ' drops the table. 0 keeps the table with a hidden box holding 0. Any
                        ' other number shows the box with that value and a minimum of 1. For
                        ' tables 4, 7 and 9 with values -1, 0 and 3: table 4 is dropped, table 7
                        ' gets CtlNum(0) hidden at 0, and table 9 gets CtlNum(1) showing 3.
                        key = String.Format("REPEAT_COUNT{0}", dr("TABLE_CD").ToString)
                        If InitPtnDt.Columns.Contains(key) Then
                            cnt = drInitPtn(key).ToString
                            If Not IsNumeric(cnt) Then
                                cnt = "-1"
                            End If
                            Select Case Integer.Parse(cnt)
                                Case -1
                                    'デフォルト値が「-1」の場合は行を表示しない
                                    dr.Delete()
                                    Continue For
                                Case 0
                                    '０の場合は値を設定するのみ
                                    With CtlNum(i)
                                        .Text = cnt
                                        .Visible = False
                                    End With
                                Case Else
                                    With CtlNum(i)
                                        .Text = cnt
                                        .Visible = True
                                        '最小値は1固定
                                        .Minimum = 1
                                    End With
                            End Select
                            ' i advances only for kept tables, so after AcceptChanges table row n
                            ' and CtlNum(n) belong together.
                            i += 1
                        Else
                            dr.Delete()
                        End If
                    Next

                    ' Commits the deletions so that the list shows only the kept tables; if none
                    ' remain, the load fails.
                    dtTable.AcceptChanges()
                    ' 全て繰返対象外
                    If dtTable.Rows.Count = 0 Then Return False
                    ' If binding raises the list's SelectedIndexChanged, setFieldList returns at
                    ' once because the candidate list has no DataSource yet; the explicit
                    ' setFieldList call in Load filters it afterwards.
                    lst004MSR200F010.DataSource = dtTable

                    'フィールドマスタのコピー
                    Using cfld As New clsMSRCsvOut
                        cfld.setMst2Field(db, dtField, True)
                    End Using
                    'フィールドマスタの主キー作成
                    With dtField
                        ' The two-column key lets getPtnData and delSelectList find a candidate
                        ' row with Rows.Find on TABLE_CD and FIELD_CD. Clone below copies this key
                        ' to the grid's table, so importing the same field twice raises a
                        ' constraint error.
                        .PrimaryKey = New DataColumn() {.Columns("TABLE_CD"), .Columns("FIELD_CD")}
                        .TableName = "List"
                    End With

                    Dim src As DataView = New DataView()
                    src.Table = dtField
                    src.AllowEdit = True
                    ' Candidates are shown in table display order, then field order within the
                    ' table; DSPORDER_FIELD is 0 from the query.
                    src.Sort = "DSPORDER,DSPORDER_FIELD,TABLE_CD,FIELD_CD"

                    lst031MSR200F010.DataSource = src
                    src = Nothing

                    src = New DataView()
                    ' The grid binds to an empty table with the field table's schema. Its sort
                    ' (table display order, table, CSV_NO) is the order rows are saved in.
                    ' addSelectList, chgDispNo and chkInput depend on each table's rows lying
                    ' together in this order.
                    src.Table = dtField.Clone()
                    src.AllowNew = True
                    src.AllowEdit = True
                    src.AllowDelete = True
                    src.Sort = "DSPORDER,SEL_TABLE_CD,CSV_NO,TABLE_CD,FIELD_CD"

                    dgv036MSR200F010.DataSource = src

                    '繰返回数の設定があれば「繰返回数」表示
                    For Each ctl As TELREMEX.BT_Number In CtlNum
                        ' The repeat heading and the initial-value button are shown only when at
                        ' least one box is visible.
                        If ctl.Visible Then
                            lbl005MSR200F010.Visible = True
                            '初期値ボタンを表示
                            btn030MSR200F010.Visible = True
                            Exit For
                        End If
                    Next

                    'オプション="-1"の場合チェックON
                    For i = 1 To CtlChk.Length
                        ' An option is checked when the default pattern stores -1 in its OPT flag.
                        ' Any other value, NULL included, leaves it unchecked.
                        cnt = drInitPtn(String.Format("OPT{0}_FLG", i.ToString)).ToString
                        If cnt = "-1" Then
                            DirectCast(CtlChk(i - 1), CheckBox).Checked = True
                        Else
                            DirectCast(CtlChk(i - 1), CheckBox).Checked = False
                        End If
                    Next

                Catch ex As Exception
                    Throw
                Finally
                    drInitPtn = Nothing
                    cnt = Nothing
                    key = Nothing
                End Try

                Return True
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' パターンデータの取得
    ''' </summary>
    ''' <param name="PtnNo">パターン№</param>
    ''' <returns>処理結果</returns>
    Private Function getPtnData(ByVal PtnNo As Integer) As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "パターンデータの取得 START")
        Dim optDr As DataRow
        Dim fieldDt As DataTable
        Dim optDt As DataTable
        Dim dr As DataRow

        Try
            ' BeginUpdate holds repainting of the candidate list while many of its rows change,
            ' and Finally calls EndUpdate on every path.
            lst031MSR200F010.BeginUpdate()

            'DBアクセス用オブジェクト生成
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Using PtnDt As New DataTable
                    Using PtnFieldDt As New DataTable
                        'パターンの取得
                        setSql(db, ENUM_SQL.Sel_Ptn, PtnNo)
                        db.execQueryDa(PtnDt)

                        ' A number with no pattern row changes nothing on screen.
                        If PtnDt.Rows.Count = 0 Then Return False


                        ' Counts and options are applied first. delSelectList(True) then empties
                        ' the grid and returns every field to the candidates before the saved
                        ' fields are laid out again.
                        setPtn2Disp(PtnDt, True)

                        'フィールドパターンの取得
                        '全てのレコードを選択状態から外す
                        '新たにパターンに合わせてチェックする
                        delSelectList(True)

                        setSql(db, ENUM_SQL.Sel_Ptn_Field, PtnNo)
                        db.execQueryDa(PtnFieldDt)
                        fieldDt = DirectCast(dgv036MSR200F010.DataSource, DataView).Table
                        optDt = DirectCast(lst031MSR200F010.DataSource, DataView).Table
                        Try
                            For Each dr In PtnFieldDt.Rows
                                ' Saved fields that are not among the loaded fields are skipped.
                                ' For each match, the candidate row holds the saved CSV_NO just
                                ' long enough for ImportRow to copy it into the grid's table. The
                                ' row is then marked selected, which drops it from the filtered
                                ' candidate list, and its own CSV_NO goes back to 0.
                                optDr = optDt.Rows.Find(New Object() {dr("TABLE_CD"), dr("FIELD_CD")})
                                If Not optDr Is Nothing Then
                                    '項目マスタに存在する場合は選択済み項目選択リストに追加
                                    'CSV出力順をセット
                                    optDr("CSV_NO") = dr("CSV_NO")
                                    fieldDt.ImportRow(optDr)
                                    'レコードを選択済みに移動
                                    optDr("SELECTED") = clsConst.Enum_Chk.ChkOn
                                    optDr("CSV_NO") = 0
                                End If
                            Next
                        Catch ex As Exception
                            Throw
                        Finally
                            fieldDt = Nothing
                            optDt = Nothing
                            optDr = Nothing
                        End Try

                    End Using
                End Using
            End Using
        Catch ex As Exception
            Throw
        Finally
            lst031MSR200F010.EndUpdate()
        End Try
    End Function


    ''' <summary>
    ''' パターンデータの画面反映
    ''' </summary>
    ''' <param name="dt">パターンデータのテーブル</param>
    Private Sub setPtn2Disp(ByRef dt As DataTable, Optional ByVal OptChk As Boolean = True)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "パターンデータの画面反映 START")
        Dim i As Integer = 0
        Dim drPtn As DataRow
        Dim cnt As String

        Try
            ' Only the first row is read. The table rows are walked in list order, so i stays
            ' aligned with CtlNum.
            drPtn = dt.Rows(0)
            For Each dr As DataRow In DirectCast(lst004MSR200F010.DataSource, DataTable).Rows
                Try
                    cnt = drPtn(String.Format("REPEAT_COUNT{0}", dr("TABLE_CD").ToString)).ToString
                    If Not IsNumeric(cnt) Then
                        cnt = "-1"
                    End If
                    ' Only a positive count is copied, and only into a visible box. -1, 0 and
                    ' non-numeric values leave the box as it is, and i advances for every table
                    ' either way.
                    Select Case Integer.Parse(cnt)
                        Case -1
                            'デフォルト値が「-1」の場合は行を表示しない
                        Case 0
                        Case Else
                            If CtlNum(i).Visible Then
                                CtlNum(i).Text = cnt
                            End If
                    End Select
                    i += 1
                Catch ex As Exception
                    Throw
                End Try
            Next

            'CSV出力内容のオプションにチェック
            If OptChk Then
                ' The initial-value button passes False, so only the counts are reset there;
                ' pattern loads and ClearDisp also set the checkboxes.
                For i = 1 To CtlChk.Length
                    cnt = drPtn(String.Format("OPT{0}_FLG", i.ToString)).ToString
                    If cnt = "-1" Then
                        DirectCast(CtlChk(i - 1), CheckBox).Checked = True
                    Else
                        DirectCast(CtlChk(i - 1), CheckBox).Checked = False
                    End If
                Next
            End If

        Catch ex As Exception
            ' On an error the method stops without rethrowing, so boxes not yet reached keep their
            ' current values.
            drPtn = Nothing
            cnt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' 選択対象(項目)一覧の設定
    ''' </summary>
    Private Sub setFieldList()
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "選択対象(項目)一覧の設定 START")
        Dim ss As String = Nothing
        Try
            ' Nothing can be filtered until getInitData has bound the candidate view.
            If lst031MSR200F010.DataSource Is Nothing Then Exit Sub
            With lst004MSR200F010
                If .SelectedIndex = -1 Then
                    ' With no table selected, the filter keeps only rows whose SEL_TABLE_CD is
                    ' below -1.
                    ss = String.Format("{0} < -1", "SEL_TABLE_CD")
                Else
                    ' Otherwise the view shows the selected table's fields that are not yet in the
                    ' grid, for example "SEL_TABLE_CD = 7 AND SELECTED = n" where n is the ChkOff
                    ' value. addSelectList, delSelectList and getPtnData flip SELECTED to move
                    ' rows in and out of this view.
                    ss = String.Format("{0} = {1} AND {2} = {3}", _
                                            "SEL_TABLE_CD", .SelectedValue, _
                                            "SELECTED", Integer.Parse(CStr(clsConst.Enum_Chk.ChkOff)))
                End If
            End With
            With lst031MSR200F010
                With DirectCast(.DataSource, DataView)
                    .RowFilter = ss
                End With
                .Refresh()
            End With

        Catch ex As Exception
            ' Errors are reported here instead of rethrown, so a failed filter does not abort the
            ' caller.
            ErrorProc(ex, True)
        Finally
            ss = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' 選択項目一覧への追加
    ''' </summary>
    ''' <param name="All">True:すべて False：選択のみ</param>
    Private Sub addSelectList(ByVal All As Boolean)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "選択項目一覧への追加 START")
        Dim drFld As DataRow
        Dim NxtRow As Integer
        Dim CsvDt As DataView
        Dim drCsv As DataRow
        Dim CurrentTbl As Integer
        Dim i, j, LastCsvNo As Integer
        Dim item As DataRow
        Dim ItemList As List(Of DataRow)

        Try
            lst031MSR200F010.BeginUpdate()
            ' New fields are numbered after the highest CSV_NO the current table already has in
            ' the grid.
            CurrentTbl = CInt(lst004MSR200F010.SelectedValue)
            NxtRow = 0
            LastCsvNo = 0

            CsvDt = DirectCast(dgv036MSR200F010.DataSource, DataView)

            ' The grid view keeps each table's rows together, so the scan stops at the first row
            ' of another table once it has passed rows of the current one. If the table already
            ' has CSV_NO 1, 2 and 3, two added fields get 4 and 5. With no rows for the table yet,
            ' numbering starts at 1.
            For i = 0 To CsvDt.Count - 1
                drCsv = CsvDt.Item(i).Row
                If drCsv("SEL_TABLE_CD") = CurrentTbl Then
                    LastCsvNo = CInt(drCsv("CSV_NO"))
                    If NxtRow < LastCsvNo Then NxtRow = LastCsvNo
                Else
                    If NxtRow > 0 Then Exit For
                End If
            Next
            CsvDt = Nothing


            ItemList = New List(Of DataRow)
            With lst031MSR200F010
                If All Then
                    For i = 0 To .Items.Count - 1
                        ' All takes every row the filtered candidate view shows, which are the
                        ' current table's unselected fields.
                        drFld = DirectCast(.Items(i), DataRowView).Row
                        NxtRow += 1
                        '選択データのCSV出力順を設定
                        drFld.Item("CSV_NO") = NxtRow
                        ' ImportRow copies the row, including its new CSV_NO, into the grid's
                        ' table. The candidate row stays in its own table and is hidden later by
                        ' setting SELECTED.
                        DirectCast(dgv036MSR200F010.DataSource, DataView).Table.ImportRow(drFld)
                        ItemList.Add(drFld)
                    Next

                    With dgv036MSR200F010
                        If .Rows.Count > 0 Then .ClearSelection()
                    End With
                Else
                    For i = 0 To .SelectedItems.Count - 1
                        drFld = DirectCast(.SelectedItems(i), DataRowView).Row
                        NxtRow += 1
                        'CSV出力順をセット
                        drFld.Item("CSV_NO") = NxtRow
                        DirectCast(dgv036MSR200F010.DataSource, DataView).Table.ImportRow(drFld)
                        ItemList.Add(drFld)
                    Next

                    With dgv036MSR200F010
                        If .Rows.Count > 0 Then .ClearSelection()

                        ' Newly added rows are found by TABLE_CD and FIELD_CD and highlighted, so
                        ' the user sees where they landed in the sorted grid.
                        For Each item In ItemList
                            For j = 0 To .Rows.Count - 1
                                If .Rows(j).Cells(C_COL_TABLE_CD).Value.ToString = item.Item("TABLE_CD").ToString _
                                  AndAlso .Rows(j).Cells(C_COL_FIELD_CD).Value.ToString = item("FIELD_CD").ToString Then
                                    .Rows(j).Selected = True
                                    Exit For
                                End If
                            Next
                        Next
                    End With
                End If

                ' SELECTED is set only after both loops. Setting it hides the row from the
                ' filtered view, which would change Items and SelectedItems while they are still
                ' being read.
                For Each item In ItemList
                    'チェックする
                    item.BeginEdit()
                    item.Item("SELECTED") = clsConst.Enum_Chk.ChkOn
                    item.EndEdit()
                Next
                ItemList.Clear()
                .Refresh()
            End With
        Catch ex As Exception
            Throw
        Finally
            lst031MSR200F010.EndUpdate()
            ItemList = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' 選択項目一覧からの削除
    ''' </summary>
    ''' <param name="All">True:すべて False：選択のみ</param>
    Private Sub delSelectList(ByVal All As Boolean)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "選択項目一覧からの削除 START")
        Dim selDr As DataRow
        Try
            lst031MSR200F010.BeginUpdate()

            With dgv036MSR200F010
                If All Then
                    Dim srt As String
                    ' Replacing the view's table with an empty clone clears the grid in one step.
                    ' The sort is saved first and set again on the new table.
                    With DirectCast(.DataSource, DataView)

                        'ソートを保存しておく
                        srt = .Sort
                        Dim dt As DataTable = .Table.Clone
                        .Table = Nothing
                        .Table = dt
                        .Sort = srt
                    End With

                    With lst031MSR200F010
                        ' Walks the underlying table, not the filtered view, so fields of every
                        ' table return to the candidate pool.
                        For Each selDr In DirectCast(.DataSource, DataView).Table.Rows
                            selDr.Item("SELECTED") = clsConst.Enum_Chk.ChkOff
                        Next
                        .ClearSelected()
                        If .Items.Count > 0 Then .SelectedIndex = 0
                    End With

                Else
                    Dim lstDr As DataRow
                    Dim ListDr As List(Of DataRow) = New List(Of DataRow)
                    Dim r As DataGridViewRow
                    Dim optdr As DataRow
                    Dim i As Integer

                    Try
                        ' Each highlighted grid row's candidate is found by key and marked
                        ' unselected, so it reappears in the filtered list when its table is
                        ' current. The grid row is collected here and deleted only after this
                        ' loop, because deleting rows while walking SelectedRows would change that
                        ' collection.
                        For Each r In .SelectedRows
                            With DirectCast(lst031MSR200F010.DataSource, DataView).Table
                                optdr = .Rows.Find(New Object() {r.Cells(C_COL_TABLE_CD).Value.ToString, r.Cells(C_COL_FIELD_CD).Value.ToString})
                                If Not r Is Nothing Then
                                    optdr.Item("SELECTED") = clsConst.Enum_Chk.ChkOff
                                End If
                            End With
                            ListDr.Add(r.DataBoundItem.Row)
                        Next
                        With lst031MSR200F010
                            .ClearSelected()
                            ' Returned fields that are visible in the list are highlighted there
                            ' before their grid rows are deleted.
                            For Each selDr In ListDr
                                For i = 0 To .Items.Count - 1
                                    lstDr = DirectCast(.Items(i), DataRowView).Row
                                    If lstDr("TABLE_CD").ToString = selDr("TABLE_CD").ToString _
                                      AndAlso lstDr("FIELD_CD").ToString = selDr("FIELD_CD").ToString _
                                     Then
                                        .SetSelected(i, True)
                                        Exit For
                                    End If
                                    lstDr = Nothing
                                Next
                                selDr.Delete()
                            Next
                            ' If none of the returned fields is visible, the first candidate is
                            ' selected so that focus has a target.
                            If .SelectedItems.Count = 0 AndAlso .Items.Count > 0 Then .SelectedIndex = 0
                        End With
                    Catch ex As Exception

                    Finally
                        optdr = Nothing
                    End Try
                End If
                .Refresh()

            End With
        Catch ex As Exception
            Throw
        Finally
            lst031MSR200F010.EndUpdate()
            selDr = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' 表示順の変更
    ''' </summary>
    ''' <param name="Forward">True:上へ False下へ</param>
    Private Sub chgDispNo(ByVal Forward As Boolean)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "表示順の変更 START")
        Dim dr As DataRow = Nothing
        ' Index of the last grid row already handled, so rows moved as part of an earlier block
        ' are skipped.
        Dim LastDrRow As Integer = -1
        ' Pairs of a row and the amount to add to its CSV_NO. They are applied only after every
        ' block is worked out, so the scan still sees the old order.
        Dim OrderList As New List(Of DictionaryEntry)
        Dim AddVal As Integer
        Dim CurrentTbl As Integer
        Dim i As Integer
        Dim FirstDispRow As Integer
        Dim drInd As Integer
        Dim rw As Integer
        Dim DstTbl As Integer
        Dim drTarget As DataRow
        Dim Line As Integer
        Dim ListKey As List(Of String) = New List(Of String)
        Dim SelRows() As Integer = Nothing

        Try
            With dgv036MSR200F010
                '移動方向を取得
                If Forward Then
                    AddVal = -1
                Else
                    AddVal = 1
                End If
                ' Scroll position is saved here and restored at the end, after the rows re-sort by
                ' their new CSV_NO.
                FirstDispRow = .FirstDisplayedScrollingRowIndex

                ' Highlighted rows are handled top to bottom; GetSortedIndex puts them in index
                ' order.
                SelRows = GetSortedIndex(.SelectedRows)
                For Each drInd In SelRows
                    If .Rows(drInd).Index <= LastDrRow Then
                        'すでに処理済み
                        Continue For
                    Else
                        ' Up swaps with the row just above, and down swaps with the first
                        ' unhighlighted row below. -9 marks that no such row exists, so no table
                        ' matches and nothing moves.
                        If Forward Then
                            If .Rows(drInd).Index = 0 Then
                                dr = Nothing  'Nothing設定
                                DstTbl = -9
                            Else
                                dr = DirectCast(.Rows(.Rows(drInd).Index - 1).DataBoundItem, DataRowView).Row
                                DstTbl = CInt(dr("SEL_TABLE_CD"))
                            End If
                        Else
                            dr = Nothing  'Nothing設定
                            DstTbl = -9
                            For rw = .Rows(drInd).Index + 1 To .Rows.Count - 1
                                If .Rows(rw).Selected = False Then
                                    dr = DirectCast(.Rows(rw).DataBoundItem, DataRowView).Row
                                    DstTbl = CInt(dr("SEL_TABLE_CD"))
                                    Exit For
                                End If
                            Next
                        End If
                        Line = 0
                        CurrentTbl = -9
                        ' Starting at the block's first row, consecutive highlighted rows of the
                        ' neighbour's table are counted in Line, and each gets AddVal. Highlighted
                        ' rows of one other table are passed over and marked handled. An
                        ' unhighlighted row, a second other table, or another table after counted
                        ' rows ends the block.
                        For rw = .Rows(drInd).Index To .Rows.Count - 1
                            With dgv036MSR200F010
                                If .Rows(rw).Selected Then
                                    drTarget = DirectCast(.Rows(rw).DataBoundItem, DataRowView).Row
                                    ListKey.Add(String.Format("{0}/{1}", drTarget("TABLE_CD"), drTarget("FIELD_CD")))
                                    If drTarget("SEL_TABLE_CD") = DstTbl Then
                                        Line += 1
                                        OrderList.Add(New DictionaryEntry(drTarget, AddVal))
                                        LastDrRow = rw
                                    Else
                                        If Line > 0 Then Exit For
                                        If CurrentTbl = -9 Then
                                            CurrentTbl = CInt(drTarget("SEL_TABLE_CD"))
                                        ElseIf CurrentTbl = drTarget("SEL_TABLE_CD") Then
                                            LastDrRow = rw
                                        Else
                                            Exit For
                                        End If
                                    End If
                                Else
                                    Exit For
                                End If
                            End With
                        Next

                        ' The neighbour jumps over the whole block. Example: a table has CSV_NO 1
                        ' to 4 and the rows with 3 and 4 are highlighted; Up gives both -1 (to 2
                        ' and 3) and gives the neighbour +2 (to 4). Rows never change table group,
                        ' because the sort puts table order before CSV_NO.
                        If Line > 0 Then OrderList.Add(New DictionaryEntry(dr, (Line * AddVal * -1)))
                    End If
                Next

                For Each de As DictionaryEntry In OrderList
                    drTarget = DirectCast(de.Key, DataRow)
                    drTarget.BeginEdit()
                    drTarget("CSV_NO") = drTarget("CSV_NO") + de.Value
                    drTarget.EndEdit()
                    drTarget = Nothing
                Next

                OrderList.Clear()
                .Refresh()
                .ClearSelection()

                ' The keys collected during the scan highlight the moved rows again at their new
                ' positions after the view re-sorts.
                For i = 0 To .Rows.Count - 1
                    drTarget = DirectCast(.Rows(i).DataBoundItem, DataRowView).Row
                    If ListKey.IndexOf(String.Format("{0}/{1}", drTarget("TABLE_CD"), drTarget("FIELD_CD"))) >= 0 Then
                        .Rows(i).Selected = True
                    End If
                Next
                ListKey.Clear()
                .FirstDisplayedScrollingRowIndex = FirstDispRow
            End With
        Catch ex As Exception
            Throw
        Finally
            dr = Nothing
            drTarget = Nothing
            OrderList = Nothing
            ListKey = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Validates before saving or exporting. Errors are collected through addErrList; if any exist,
    ''' nextErrForm is called and False returned.
    ''' </summary>
    Private Function chkInput() As Boolean
        '入力チェック
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "入力チェック START")
        ' Column limit of 256, less the columns the processing unit reserves: 1 for PATIENT, 2 for
        ' HSP, 3 for CH or SERIAL. HSP therefore allows 254 field columns, and other units keep
        ' 256.
        Dim CheckCnt As Integer = 256
        Try
            With lst004MSR200F010
                For i As Integer = 0 To .Items.Count - 1
                    With DirectCast(.Items(i), DataRowView).Row
                        ' Every listed table needs a value in its repeat box, hidden boxes
                        ' included; CtlNum(i) belongs to table item i.
                        If String.IsNullOrEmpty(CtlNum(i).Text) Then
                            'テーブル名を取得
                            addErrList("E0001", CtlNum(i).Name, .Item("TABLE_DSP_NM").ToString, Nothing)
                        End If
                    End With
                Next
            End With

            With dgv036MSR200F010
                If .Rows.Count = 0 Then
                    addErrList("E0014", .Name, "抽出項目", New String() {"抽出項目", Nothing})
                Else
                    Using conCm As New clsMSRCsvOut
                        Select Case conCm.getProcUnit(Me.Owner.Name, pLendUnit)
                            Case clsMSRCsvOut.ENUM_PROC_UNIT.PATIENT
                                CheckCnt -= 1
                            Case clsMSRCsvOut.ENUM_PROC_UNIT.HSP
                                CheckCnt -= 2
                            Case clsMSRCsvOut.ENUM_PROC_UNIT.CH, clsMSRCsvOut.ENUM_PROC_UNIT.SERIAL
                                CheckCnt -= 3
                        End Select
                    End Using

                    ' A quick first check on the row count alone. When it passes, the loop below
                    ' counts columns with repeat counts and master names included.
                    If .Rows.Count > CheckCnt Then
                        'エラー文のオーバーフロー表示回避
                        addErrList("E0017", .Name, "抽出項目", _
                                   New String() {"抽出項目が２５６項目を", Nothing})
                    Else
                        Dim CurrentTbl As Integer = 0
                        Dim ItemCnt As Integer = 0
                        Dim Sum As Integer = 0
                        Dim LBItem As Integer
                        Dim ReCnt As Integer
                        Dim drTarget As DataRow
                        Dim drTbl As DataRow
                        Dim drOpe As DataRow
                        Try
                            With CType(.DataSource, DataView)
                                ' Runs one step past the end, with i equal to .Count and drTarget
                                ' set to Nothing, so the last table's group is also totalled.
                                For i As Integer = 0 To .Count
                                    If i < .Count Then
                                        drTarget = .Item(i).Row
                                    Else
                                        drTarget = Nothing
                                    End If
                                    ' Rows arrive grouped by SEL_TABLE_CD. A field adds 2 columns
                                    ' when the first option is checked and it has a MASTER_NM,
                                    ' otherwise 1. The first row of each group is counted in the
                                    ' Else branch, which totals the previous group before starting
                                    ' the new one.
                                    If Not drTarget Is Nothing AndAlso _
                                        CurrentTbl = drTarget("SEL_TABLE_CD") Then
                                        If chk040MSR200F010.Checked AndAlso drTarget("MASTER_NM").ToString <> String.Empty Then
                                            ItemCnt += 2
                                        Else
                                            ItemCnt += 1
                                        End If
                                    Else
                                        If ItemCnt > 0 Then
                                            With lst004MSR200F010
                                                For j As Integer = 0 To .Items.Count - 1
                                                    drTbl = DirectCast(.Items(j), DataRowView).Row
                                                    If drTbl("TABLE_CD") = CurrentTbl Then
                                                        ' The group's repeat count comes from its table's
                                                        ' box. 0, the value hidden boxes hold, counts as 1.
                                                        ReCnt = CInt(CtlNum(j).DblValue)
                                                        If ReCnt = 0 Then
                                                            ReCnt = 1
                                                        End If
                                                        ' LORRIRIA_COM_LB columns are multiplied again by the
                                                        ' LORRIRIA_OPE table's repeat count, where 0 again counts
                                                        ' as 1.
                                                        If CurrentTbl = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_COM_LB Then
                                                            LBItem = 0
                                                            For k As Integer = 0 To lst004MSR200F010.Items.Count - 1
                                                                drOpe = DirectCast(lst004MSR200F010.Items(k), DataRowView).Row
                                                                If drOpe("TABLE_CD") = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE Then
                                                                    LBItem = CtlNum(k).DblValue
                                                                    If LBItem = 0 Then LBItem = 1
                                                                    Exit For
                                                                End If
                                                                drOpe = Nothing
                                                            Next k
                                                            If LBItem > 0 Then
                                                                ReCnt = LBItem * ReCnt
                                                            End If
                                                        End If

                                                        ' For example, three plain fields repeated 5 times
                                                        ' add 15. Two LORRIRIA_COM_LB fields with repeat 3 and
                                                        ' LORRIRIA_OPE repeat 4 add 2 × 3 × 4 = 24.
                                                        Sum += (ItemCnt * ReCnt)

                                                        ' Sum accumulates across all groups, so the limit
                                                        ' applies to the whole export. For HSP, 100 fields
                                                        ' of one table repeated 3 times give 300, which is
                                                        ' above 254.
                                                        If Sum > CheckCnt Then
                                                            dgv036MSR200F010.Select()
                                                            'エラー文のオーバーフロー表示回避
                                                            addErrList("E0017", dgv036MSR200F010.Name, "抽出項目", _
                                                                       New String() {"抽出項目が２５６項目を", Nothing})
                                                            Exit For
                                                        End If
                                                        Exit For
                                                    End If
                                                    drTbl = Nothing
                                                Next
                                            End With
                                        End If
                                        If i < .Count Then
                                            CurrentTbl = drTarget("SEL_TABLE_CD")
                                            ItemCnt = If(chk040MSR200F010.Checked AndAlso drTarget("MASTER_NM").ToString <> String.Empty, 2, 1)
                                        End If
                                    End If
                                Next
                            End With
                        Catch ex As Exception
                            Throw
                        Finally
                            drTarget = Nothing
                        End Try
                    End If
                End If
            End With

            If getErrCount() > 0 Then
                '値の入力に誤りがあります。
                nextErrForm()

                '入力チェックエラー
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <param name="mode">更新モード</param>
    ''' <param name="PtnNo">パターン№</param>
    ''' <param name="PtnName">パターン名称</param>
    ''' <returns>True:成功 False:失敗</returns>
    Public Function UpdProc(ByVal mode As ENUM_UPD_MODE, ByRef PtnNo As Integer, ByVal PtnName As String) As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "更新処理 START")
        Dim drTarget As DataRow
        Dim SqlIdx As ENUM_SQL
        Dim OptFlg As Integer
        Try
            'DBアクセス用オブジェクト生成
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Try
                    'トランザクション開始
                    db.ctlTran(clsDB.Enum_TranMode.Begin, False)
                    Select Case mode
                        Case ENUM_UPD_MODE.INS, ENUM_UPD_MODE.UPD
                            Select Case mode
                                Case ENUM_UPD_MODE.INS
                                    ' For INS, the transaction just begun is rolled back, the
                                    ' highest PTN_NO for this screen and unit is read, and a new
                                    ' transaction begins before the insert. The new number is that
                                    ' maximum plus 1, or 1 when none exists; with patterns 0, 1
                                    ' and 4 the new one is 5.
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)

                                    Using dtMax As New DataTable
                                        '最大パターンコードの取得
                                        setSql(db, ENUM_SQL.Sel_Max_PtnNo)
                                        db.execQueryDa(dtMax)
                                        If dtMax.Rows.Count > 0 AndAlso Not IsDBNull(dtMax.Rows(0).Item("MAX_PTN_NO")) Then
                                            'パターンコードを採番
                                            PtnNo = Integer.Parse(dtMax.Rows(0).Item("MAX_PTN_NO").ToString) + 1
                                        Else
                                            'パターンコードを採番
                                            PtnNo = 1
                                        End If
                                    End Using

                                    db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                                    '繰返数及びオプションの登録
                                    setSql(db, ENUM_SQL.Ins_Ptn, PtnNo)
                                Case ENUM_UPD_MODE.UPD
                                    '繰返数及びオプションの更新
                                    setSql(db, ENUM_SQL.Upd_Ptn, PtnNo)
                            End Select

                            ' Each listed table's count goes to @REPEAT_COUNT followed by its
                            ' TABLE_CD and is taken from CtlNum(i) for list item i, so table 31
                            ' fills @REPEAT_COUNT31. Tables not in the list keep the value setSql
                            ' gave them.
                            db.setVal("@PTN_NM", PtnName)
                            With lst004MSR200F010
                                For i As Integer = 0 To .Items.Count - 1
                                    drTarget = DirectCast(.Items(i), DataRowView).Row
                                    db.setVal(String.Format("@REPEAT_COUNT{0}", drTarget("TABLE_CD").ToString), CtlNum(i).DblValue, False)
                                Next
                            End With
                            ' Checked option boxes store -1 and unchecked ones 0, matching how
                            ' getInitData and setPtn2Disp read the flags.
                            For i As Integer = 0 To CtlChk.Length - 1
                                If DirectCast(CtlChk(i), CheckBox).Checked Then
                                    OptFlg = -1
                                Else
                                    OptFlg = 0
                                End If
                                db.setVal(String.Format("@OPT{0}_FLG", i + 1), OptFlg, False)
                            Next

                            Select Case mode
                                Case ENUM_UPD_MODE.UPD
                                    ' An update that affects anything other than exactly one row,
                                    ' for example none because the number is no longer present,
                                    ' shows E0013 and returns False; ReturnFlg is still set to OK.
                                    If db.execNonQuery(False) <> 1 Then
                                        '更新系のエラーを出力
                                        showMsg("E0013", New String() {"更新", Nothing})
                                        ReturnFlg = Enum_FormReturn.OK
                                        Return False
                                    End If
                                Case ENUM_UPD_MODE.INS
                                    ' Up to five insert attempts. SQL Server error 2627, a primary
                                    ' key or unique constraint violation, raises PtnNo by one and
                                    ' tries again. The fifth such failure, or any other error, is
                                    ' rethrown. PtnNo is ByRef, so the caller sees the number
                                    ' actually stored.
                                    For i As Integer = 0 To 4
                                        Try
                                            db.execNonQuery(False)
                                            Exit For
                                        Catch ex As SqlClient.SqlException
                                            If ex.Number = 2627 Then
                                                If i < 4 Then
                                                    'パターンＮＯに１を加算しキーの重複がなくなるまで繰り返す
                                                    PtnNo += 1
                                                    db.setVal("@PTN_NO", PtnNo)
                                                Else
                                                    '更新系のエラーを出力
                                                    ReturnFlg = Enum_FormReturn.OK
                                                    Throw
                                                End If
                                            Else
                                                Throw
                                            End If
                                        Catch oEx As Exception
                                            Throw
                                        End Try
                                    Next
                            End Select

                            'フィールドパターンの削除
                            setSql(db, ENUM_SQL.Del_Ptn_Field, PtnNo)
                            ' Field rows are replaced as a whole: every row for the pattern is
                            ' deleted, then one row is inserted per grid row.
                            db.execNonQuery(False)

                            setSql(db, ENUM_SQL.Ins_Ptn_Field, PtnNo)

                            'フィールドパターンの登録
                            With DirectCast(dgv036MSR200F010.DataSource, DataView)
                                For i As Integer = 0 To .Count - 1
                                    drTarget = .Item(i).Row
                                    db.setVal("@TABLE_CD", drTarget("TABLE_CD").ToString, False)
                                    db.setVal("@FIELD_CD", drTarget("FIELD_CD").ToString, False)
                                    ' CSV_NO is rewritten as the row's position in the grid's
                                    ' sorted view, counted from 1 across all tables. If table 3
                                    ' sorts before table 5, with CSV_NO 1 and 2 in table 3 and 1
                                    ' in table 5, the rows are saved as 1, 2 and 3.
                                    db.setVal("@CSV_NO", i + 1, False)
                                    db.execNonQuery(False)
                                Next
                            End With

                        Case ENUM_UPD_MODE.DEL
                            ' Removes the pattern row first and then its field rows, within the
                            ' same transaction.
                            Dim sqls As ENUM_SQL() = {ENUM_SQL.Del_Ptn, ENUM_SQL.Del_Ptn_Field}

                            For Each SqlIdx In sqls
                                setSql(db, SqlIdx, PtnNo)
                                db.execNonQuery(False)
                            Next
                    End Select
                    'トランザクション終了（コミット）
                    db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                    ' The OK flag is what FormClosing later passes to the owner.
                    ReturnFlg = TELREMEX.frmBase.Enum_FormReturn.OK
                    Return True
                Catch ex As Exception
                    Throw
                Finally
                    If db.statTran() Then db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                End Try
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 画面クリア処理
    ''' </summary>
    Private Sub ClearDisp()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "画面クリア処理 START")
        Try
            With cmb002MSR200F010
                .SelectedIndex = -1
                .Text = String.Empty
            End With
            ' Resetting BackPtnNo makes the next selection of any pattern reload it, even the one
            ' shown before.
            BackPtnNo = 0

            ' Default counts and options come back from the default pattern row read at load.
            setPtn2Disp(InitPtnDt, True)

            delSelectList(True)
            ' The first table becomes current, so the candidate list shows its fields, all of
            ' which delSelectList has just marked unselected.
            lst004MSR200F010.SelectedIndex = 0
            With lst031MSR200F010
                If .Items.Count > 0 Then .SelectedIndex = 0
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the indexes of the given grid rows in ascending order, because SelectedRows does not
    ''' guarantee position order and chgDispNo needs to work top to bottom. An empty collection
    ''' gives an empty array.
    ''' </summary>
    Private Function GetSortedIndex(ByVal dsrc As DataGridViewSelectedRowCollection) As Integer()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "データグリッドビュー選択行コレクションのソート処理 START")
        Dim idx As Integer
        Dim ary() As Integer
        Dim r As DataGridViewRow

        Try
            ReDim ary(dsrc.Count - 1)
            idx = 0
            For Each r In dsrc
                ary(idx) = r.Index
                idx += 1
            Next

            System.Array.Sort(ary)  'ソート
            Return ary
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Override of the base form's RunProc. It validates with chkInput, then hands clsMSRCsvOut the
    ''' repeat count of each listed table, the three option states and the grid's sorted view, and
    ''' shows the output path when exeCsvOut reports success. The exporter is disposed in Finally.
    ''' </summary>
    Protected Overrides Sub RunProc()
        'CSV出力実行処理
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "実行処理 START")
        Dim CsvOut As clsMSRCsvOut
        Dim drTarget As DataRow
        Dim lsp As ListBox
        Dim i As Integer

        Try
            If Not chkInput() Then Exit Sub

            'CSV出力実行
            CsvOut = New clsMSRCsvOut(Me.Owner.Name, pPrivacy, pLendItem, pLendUnit)
            Try
                lsp = lst004MSR200F010
                For i = 0 To lsp.Items.Count - 1
                    drTarget = DirectCast(lsp.Items(i), DataRowView).Row
                    '繰返数を設定
                    CsvOut.setRepeatCnt(CInt(drTarget("TABLE_CD")), CInt(CtlNum(i).DblValue))
                Next
                lsp = Nothing

                '出力オプションを設定
                For i = 0 To CtlChk.Length - 1
                    ' CInt of a Boolean gives -1 for checked and 0 for unchecked, the same values
                    ' UpdProc stores in the OPT flags.
                    CsvOut.setOptChk(i + 1, CInt(DirectCast(CtlChk(i), CheckBox).Checked))
                Next

                ' The grid's view is passed as it is, sorted by table display order and then
                ' CSV_NO.
                CsvOut.setFieldDt(DirectCast(dgv036MSR200F010.DataSource, DataView))
                If CsvOut.exeCsvOut(Me, pCsvFile, pDgv, 0) Then
                    '正常メッセージを表示
                    Me.showMsg("I0006", New String() {"CSV出力", "出力場所：" & CsvOut.getOutPath})
                End If
            Catch ex As Exception
                Throw
            Finally
                If Not CsvOut Is Nothing Then CsvOut.Dispose()
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 各遷移のフォームから戻ってくるイベント
    ''' </summary>
    ''' <param name="ret">戻り値</param>
    ''' <param name="de">戻りパラメタ</param>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "遷移から戻ってくる処理 START")
        Try
            ' Only the return from MSR200F020 is handled; other keys are ignored. The child is
            ' disposed whatever it returned.
            Select Case de.Key
                Case CST_SHOW_MSR200F020
                    If Not frmMSR200F020 Is Nothing Then frmMSR200F020.Dispose()
                    frmMSR200F020 = Nothing
                    With cmb002MSR200F010
                        ' On OK the combo list is reloaded so it reflects added, renamed or
                        ' removed patterns. BackPtnNo is reset so that setting SelectedValue
                        ' reloads that pattern through the combo handler, and if nothing ends up
                        ' selected the screen is cleared.
                        If ret = Enum_FormReturn.OK Then
                            ' ＣＳＶパターンコンボの設定
                            setCmbCsv()
                            BackPtnNo = 0
                            If Not String.IsNullOrEmpty(CStr(de.Value)) Then
                                .SelectedValue = de.Value
                            End If

                            If .SelectedIndex = -1 Then ClearDisp()
                        End If
                        .Select()
                    End With
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
