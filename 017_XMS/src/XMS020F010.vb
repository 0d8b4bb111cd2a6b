' Staff master maintenance form. It lists every staff row in a grid, loads one into the edit
' fields by double-click, by Enter or by typed code, and saves, deletes, exports to CSV or prints
' it. Load fills the division and job-type combos from their master classes and binds the grid to
' getAllStaff. After each save or delete the grid is rebound and setData(INIT) clears the fields.
' Staff_CD_tmp holds the code shown when the code box gained focus or a row was picked, so the
' Validated handler reloads only on a real change. The two selector child forms answer through
' rcvData, which reloads the matching combo and rewrites the grid's name column via chgMstName.
Imports System.Globalization
Imports TELREMEX
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports TELREMEX.frmBase
Imports BRIVIVEL
Imports BRIVIVEL.clsCSV
Imports BRIVIVEL.clsGridStyle
Imports BRIVIVEL.clsReportMastFunc

''' <summary>
''' 職員画面
''' </summary>
''' <remarks>
''' </remarks>
Partial Public Class XMS020F010

#Region "定数定義"

    ''' <summary>
    ''' DeprtID-職員マスタ職員部門
    ''' </summary>
    Private Const XMS020F020_ID As String = "XMS020F020"

    ''' <summary>
    ''' DeprtID-職員マスタ職員職種
    ''' </summary>
    Private Const XMS020F030_ID As String = "XMS020F030"

    ''' <summary>
    ''' CSV出力ファイル名
    ''' </summary>
    Private Const CSV_FILE_NM As String = "職員"

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' フォーム定義
    ''' </summary>
    ''' <remarks>呼び元フォームの保持</remarks>
    Private pFrm As frmBase

    ''' <summary>
    ''' 職員部門クラス
    ''' </summary>
    Private cliXTM_STAFFDIV As New clsXTM_STAFFDIV

    ''' <summary>
    ''' 職員職種クラス
    ''' </summary>
    Private cliXTM_STAFFOPK As New clsXTM_STAFFOPK

    ''' <summary>
    ''' グリッドスタイル定義
    ''' </summary>
    ''' <remarks></remarks>
    Private cliGridStyle As clsGridStyle

    ''' <summary>
    ''' DBデータ
    ''' </summary>
    Private Staff_CD_tmp As String

    ''' <summary>
    ''' CSVデータ取得SQL用
    ''' </summary>
    ''' <remarks></remarks>
    Private pCSV_DataParams As Hashtable = Nothing

    ''' <summary>
    ''' CSV出力項目
    ''' </summary>
    Private strPutCsvItem() As String = {"STAFF_CD", "STAFF_NM", "STAFF_KNM", "STAFFDIV_CD", _
                                        "STAFFOPK_CD", "NONDSP_FLG", "DSPORDER", "NONPRINT_FLG"}

    ''' <summary>
    ''' CSVタイトル
    ''' </summary>
    Private csvTitle As String = "職員コード,職員名,カナ,職員部門,職員職種,非表示フラグ,表示順,非印刷フラグ"

#End Region

#Region "初期処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XMS020F010_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Skips all setup when the form has already been disposed, so no control below is touched
        ' after disposal.
        If IsDisposed Then Exit Sub

        log(clsSysMst.logLevel.NRM, "XMS020F010_Load", "職員マスタ画面＿初期設定 Start")
        Try

            ' 呼び元フォーム
            pFrm = Owner

            ' グリッドスタイル設定
            cliGridStyle = New clsGridStyle
            cliGridStyle.setGridHeight(dgv019XMS020F010)

            ' コンボボックスの設定
            cmb008XMS020F010.DisplayMember = "STAFFDIV_CD"
            cmb008XMS020F010.DisplayMemberEx = "STAFFDIV_NM"
            cmb008XMS020F010.ValueMember = "STAFFDIV_CD"
            ' DisplayMember and ValueMember are set before DataSource, so the list binds to the
            ' code column from the start; DisplayMemberEx points at the name column shown
            ' alongside the code.
            cmb008XMS020F010.DataSource = cliXTM_STAFFDIV.getAllStaffDiv()
            cmb008XMS020F010.setDropDownWidth()

            cmb011XMS020F010.DisplayMember = "STAFFOPK_CD"
            cmb011XMS020F010.DisplayMemberEx = "STAFFOPK_NM"
            cmb011XMS020F010.ValueMember = "STAFFOPK_CD"
            ' The job-type combo is bound the same way; rcvData later reloads both lists with the
            ' same calls and restores the selection.
            cmb011XMS020F010.DataSource = cliXTM_STAFFOPK.getAllStaffOpk()
            cmb011XMS020F010.setDropDownWidth()

            ' グリッド表示
            dgv019XMS020F010.AutoGenerateColumns = False
            ' AutoGenerateColumns is off, so only the designer's columns appear; getGridCount
            ' reads the first cell of each row as the code, and chgMstName and chkDataCount work
            ' on the bound DataTable itself.
            dgv019XMS020F010.DataSource = getAllStaff()

            ' Both flag check boxes start unchecked, which UpdXTM_STAFF saves as 0.
            chk018XMS020F010.Checked = False
            chk014XMS020F010.Checked = False

            ' The first radio button starts checked, so printProc picks the first report ID unless
            ' the user switches; TabStop is cleared so Tab skips it, and each radio click handler
            ' clears it again.
            rdo021XMS020F010.Checked = True
            rdo021XMS020F010.TabStop = False

            ' ふりがな
            txt004XMS020F010.exeIniFurigana()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
            ' キャンセル処理
            CancelProc()
        End Try

    End Sub

#End Region

#Region "クローズ処理"

    ''' <summary>
    ''' フォームクローズ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XMS020F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' setCloseFlg and backForm run inside Try, and the Finally releases the owner, master
        ' classes, snapshot and grid binding whether or not they fail; pFrm is the owner captured
        ' in Load.
        log(clsSysMst.logLevel.NRM, "XMS020F010_FormClosing", "職員マスタ画面＿閉じる Start")
        Try

            ' クローズフラグON
            setCloseFlg()

            ' オープン中フォーム数更新
            pFrm.backForm(False)

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        Finally

            ' フォーム定義を解除
            pFrm = Nothing

            ' 職員部門クラス
            cliXTM_STAFFDIV = Nothing

            ' 職員職種クラス
            cliXTM_STAFFOPK = Nothing

            ' DBデータ
            Staff_CD_tmp = Nothing

            ' グリッド解除
            dgv019XMS020F010.DataSource = Nothing

            ' グリッドスタイル定義クリア
            cliGridStyle = Nothing

        End Try

    End Sub

#End Region

#Region "保存ボタン押下処理"

    ''' <summary>
    ''' 保存ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006XMS000F010_Click(sender As Object, e As EventArgs) Handles btn006XMS000F010.Click

        ' The save button and F7 both end in UpdProc; here its exceptions are shown through
        ' ErrorProc instead of propagating.
        log(clsSysMst.logLevel.NRM, "btn006XMS000F010_Click", "保存ボタンクリック Start")
        Try

            ' 職員追加・更新処理
            UpdProc()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "削除ボタン押下処理"

    ''' <summary>
    ''' 削除ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007XMS000F010_Click(sender As Object, e As EventArgs) Handles btn007XMS000F010.Click

        ' The delete button and F5 both end in DelProc, with errors shown through ErrorProc.
        log(clsSysMst.logLevel.NRM, "btn007XMS000F010_Click", "削除ボタンクリック Start")
        Try

            ' 職員削除処理
            DelProc()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' ダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv021XMS020F010_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv019XMS020F010.CellDoubleClick

        ' Clicks on headers report a RowIndex or ColumnIndex of -1 and are ignored. After setData
        ' copies the row, Staff_CD_tmp is set to the loaded code, so the code box's Validated
        ' handler sees no change and does not reload it.
        log(clsSysMst.logLevel.NRM, "dgv021XMS020F010_CellDoubleClick", "職員一覧データグリッドダブルクリック Start")
        Try

            ' 有効チェック
            If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
            Else
                Exit Sub
            End If

            ' 選択レコードデータ表示
            setData(ENUM_DISP_TRIGGER.GRID)

            ' DBデータ
            Staff_CD_tmp = txt002XMS020F010.Text

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' 項目選択（職員部門コード）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007XMS020F010_Click(sender As Object, e As EventArgs) Handles btn007XMS020F010.Click

        log(clsSysMst.logLevel.NRM, "btn007XMS020F010_Click", "職員部門コードボタンクリック Start")
        Dim frm As XMS020F020
        Try

            ' 職員マスタ職員部門
            frm = New XMS020F020
            ' Opens the division selector as a child form; its result comes back through rcvData
            ' with XMS020F020_ID as the key.
            nextForm(frm)

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        Finally
            frm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 項目選択（職員職種コード）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn010XMS020F010_Click(sender As Object, e As EventArgs) Handles btn010XMS020F010.Click

        log(clsSysMst.logLevel.NRM, "btn010XMS020F010_Click", "職員職種コードボタンクリック Start")
        Dim frm As XMS020F030
        Try

            ' 職員マスタ職員職種
            frm = New XMS020F030
            ' Opens the job-type selector; its result comes back through rcvData with
            ' XMS020F030_ID as the key.
            nextForm(frm)

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        Finally
            frm = Nothing
        End Try

    End Sub

#End Region

#Region "職員コードイベント"

    ''' <summary>
    ''' テキストフォーカス
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt002XMS020F010_GotFocus(sender As Object, e As EventArgs) Handles txt002XMS020F010.GotFocus

        ' Takes a snapshot of the code on entry; txt002XMS020F010_Validated compares the box
        ' against it.
        log(clsSysMst.logLevel.NRM, "txt002XMS020F010_GotFocus", "職員コードフォーカス Start")
        Try

            'DBデータ
            Staff_CD_tmp = txt002XMS020F010.Text

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' テキスト入力
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt002XMS020F010_Validated(sender As Object, e As EventArgs) Handles txt002XMS020F010.Validated

        log(clsSysMst.logLevel.NRM, "txt002XMS020F010_Validated", "職員コード入力 Start")
        ' The comparison ignores case, kana type and width, so a stored "A01" and a typed
        ' full-width "ａ０１" count as equal and nothing reloads. Only on a real change are the
        ' fields refilled from the bound table (CD trigger) and the grid scrolled to the matching
        ' row. The snapshot is then updated so a second Validated does not repeat the work.
        Try

            ' DBデータとテキストボックス値が異なる場合
            If CultureInfo.CurrentCulture.CompareInfo.Compare(Staff_CD_tmp, txt002XMS020F010.Text, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) <> 0 Then

                ' 選択レコードデータ表示
                setData(ENUM_DISP_TRIGGER.CD)

                ' グリッドのレコード選択処理(データ表示を行なったためスクロールをTOP)
                selGridRecord(0, 0)

                ' DBデータ更新
                Staff_CD_tmp = txt002XMS020F010.Text

            End If

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "ラジオボタン"

    ''' <summary>
    ''' 職員ラジオボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo021XMS020F010_Click(sender As Object, e As EventArgs) Handles rdo021XMS020F010.Click

        ' Clicking a radio button only clears its TabStop; the choice itself is read by printProc.
        log(clsSysMst.logLevel.NRM, "rdo021XMS020F010_Click", "職員ラジオボタンクリック Start")
        Try
            rdo021XMS020F010.TabStop = False
        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 医師ラジオボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo022XMS020F010_Click(sender As Object, e As EventArgs) Handles rdo022XMS020F010.Click

        log(clsSysMst.logLevel.NRM, "rdo022XMS020F010_Click", "医師ラジオボタンクリック Start")
        Try
            rdo022XMS020F010.TabStop = False
        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "CSV出力"

    ''' <summary>
    ''' CSV出力　ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn020XMS020F010_Click(sender As Object, e As EventArgs) Handles btn020XMS020F010.Click

        ' The cursor is restored in Finally even when exePutCsv throws; exePutCsv sets the wait
        ' cursor again after its save dialog closes.
        log(clsSysMst.logLevel.NRM, "btn020XMS020F010_Click", "CSV出力ボタン START")
        Cursor = Cursors.WaitCursor

        Try

            '　CSV出力
            exePutCsv()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "更新処理"

    ''' <summary>
    ''' 職員追加・更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        ' Stops without saving when ChkData fails. selGridRecord(0, 0) must run before
        ' setData(INIT), because it finds the row by the code still in the box and INIT then
        ' clears that box. Exceptions are rethrown so the button handler or F7KeyProc decides how
        ' to report them.
        log(clsSysMst.logLevel.DBG, "UpdProc", "職員追加・更新処理 Start")

        Try

            ' チェック
            If ChkData() Then
            Else
                Exit Sub
            End If

            ' 職員マスタ追加・更新
            UpdXTM_STAFF()

            ' 一覧再表示
            dgv019XMS020F010.DataSource = getAllStaff()

            ' 行をセル選択
            selGridRecord(0, 0)

            ' データ表示
            setData(ENUM_DISP_TRIGGER.INIT)

            ' フォーカス設定
            txt002XMS020F010.Select()

        Catch ex As Exception
            ' エラー処理
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データのチェック
    ''' </summary>
    ''' <returns>True: チェックOK, False: チェックNG</returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean

        ' ValidateChildren runs each control's own validation first, and a failure returns False
        ' without collecting messages. After that, every problem found adds an entry with
        ' addErrList. All entries accumulate, so a single nextErrForm call lists them together.
        ' Returns True only when getErrCount is 0.
        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック Start")

        Dim ret As Boolean = False

        Try

            ' 入力チェック
            If ValidateChildren() Then
            Else : Return False
            End If

            ' コード
            If String.IsNullOrEmpty(txt002XMS020F010.Text) Then
                ' An empty code gets E0001, named by its label text; the other required fields
                ' below follow the same pattern.
                addErrList("E0001", txt002XMS020F010.Name, lbl001XMS020F010.Text, Nothing)
            Else

                ' 特殊文字チェック
                If clsMisc.chkSjis(txt002XMS020F010.Text) Then
                Else
                    ' A non-empty code that clsMisc.chkSjis rejects gets E0021, with the extra
                    ' wording passed as message parameters.
                    addErrList("E0021", txt002XMS020F010.Name, lbl001XMS020F010.Text, New String() {"特殊文字", Nothing})
                End If

            End If

            ' 職員名
            If String.IsNullOrEmpty(txt004XMS020F010.Text) Then
                addErrList("E0001", txt004XMS020F010.Name, lbl003XMS020F010.Text, Nothing)
            End If

            ' 職員カナ
            If String.IsNullOrEmpty(txt006XMS020F010.Text) Then
                addErrList("E0001", txt006XMS020F010.Name, lbl005XMS020F010.Text, Nothing)
            End If

            ' 職員部門コード
            If String.IsNullOrEmpty(cmb008XMS020F010.Text) Then
                ' The combos are named in the message by their selector button's text. They are
                ' checked by Text here, while UpdXTM_STAFF saves SelectedValue.
                addErrList("E0001", cmb008XMS020F010.Name, btn007XMS020F010.Text, Nothing)
            End If

            ' 職員職種コード
            If String.IsNullOrEmpty(cmb011XMS020F010.Text) Then
                addErrList("E0001", cmb011XMS020F010.Name, btn010XMS020F010.Text, Nothing)
            End If

            ' エラーがある場合にメッセージ表示
            If getErrCount() > 0 Then
                nextErrForm()
            Else
                ret = True
            End If

        Catch ex As Exception
            ' エラー処理
            Throw
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' 職員マスタ追加・更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdXTM_STAFF()

        ' Insert-or-update keyed on the staff code. The row is read first: 0 hits chooses INSERT
        ' and 1 chooses UPDATE. The same ten parameters are then bound to whichever statement was
        ' chosen, since both use identical names.
        log(clsSysMst.logLevel.DBG, "UpdXTM_STAFF", "職員マスタ更新 Start")
        Dim lst As ArrayList = Nothing
        Dim ret As Integer

        Try

            ' 引数初期化
            lst = New ArrayList()

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' UPDLOCK and ROWLOCK request an update lock on just the matching row. NOWAIT
                ' makes the read fail at once with an error when another session holds that row
                ' locked, and the error reaches the Catch below.
                Try

                    ' 対象レコード検索
                    db.setSQL("SELECT STAFF_CD,STAFF_NM,STAFF_KNM,STAFFDIV_CD,STAFFOPK_CD,NONDSP_FLG,DSPORDER,NONPRINT_FLG" _
                            & " FROM XTM_STAFF " _
                            & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                            & " WHERE STAFF_CD=@STAFF_CD", False)
                    db.setParam("@STAFF_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) : db.setVal("@STAFF_CD", txt002XMS020F010.Text)
                    ' execQuery fills lst with datXMS020F010_Rec records, and its return value is
                    ' used as the hit count.
                    Select Case db.execQuery(GetType(datXMS020F010_Rec), lst, True)
                        Case 0
                            ' データがない場合は SQL生成：INSERT
                            db.setSQL("INSERT INTO XTM_STAFF ( " _
                                    & " STAFF_CD, STAFF_NM, STAFF_KNM, STAFFDIV_CD, STAFFOPK_CD" _
                                    & ", NONDSP_FLG, DSPORDER, NONPRINT_FLG, LASTUPDUSER_CD, LASTUPD_DT" _
                                    & ") VALUES (" _
                                    & " @STAFF_CD,@STAFF_NM,@STAFF_KNM,@STAFFDIV_CD,@STAFFOPK_CD" _
                                    & ",@NONDSP_FLG,@DSPORDER,@NONPRINT_FLG,@LASTUPDUSER_CD,@LASTUPD_DT" _
                                    & ")", False)
                        Case 1
                            ' データがある場合は SQL生成：UPDATE
                            db.setSQL("UPDATE XTM_STAFF " _
                            & "SET " _
                                & "STAFF_NM=@STAFF_NM,STAFF_KNM=@STAFF_KNM,STAFFDIV_CD=@STAFFDIV_CD,STAFFOPK_CD=@STAFFOPK_CD" _
                                & ",NONDSP_FLG=@NONDSP_FLG,DSPORDER=@DSPORDER,NONPRINT_FLG=@NONPRINT_FLG,LASTUPDUSER_CD=@LASTUPDUSER_CD,LASTUPD_DT=@LASTUPD_DT " _
                            & "WHERE " _
                                & "STAFF_CD=@STAFF_CD", False)
                        ' Any other count leaves without writing or showing a message.
                        Case Else

                            ' 検索エラーの場合、抜ける
                            Exit Sub

                    End Select
                    ' Parameters are declared after the statement is chosen; the UPDATE uses
                    ' @STAFF_CD only in its WHERE clause.
                    db.setParam("@STAFF_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@STAFF_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@STAFF_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@STAFFDIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@STAFFOPK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@NONDSP_FLG", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                    db.setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                    db.setParam("@NONPRINT_FLG", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                    db.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    db.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    ' SQLパラメータの設定
                    db.setVal("@STAFF_CD", txt002XMS020F010.Text)
                    db.setVal("@STAFF_NM", txt004XMS020F010.Text)
                    db.setVal("@STAFF_KNM", txt006XMS020F010.Text)
                    ' The third argument is True when no combo item is selected, that is when
                    ' SelectedValue is Nothing.
                    db.setVal("@STAFFDIV_CD", cmb008XMS020F010.SelectedValue, IIf(cmb008XMS020F010.SelectedValue Is Nothing, True, False))
                    db.setVal("@STAFFOPK_CD", cmb011XMS020F010.SelectedValue, IIf(cmb011XMS020F010.SelectedValue Is Nothing, True, False))
                    ' Check boxes are stored as 1 when checked and 0 otherwise, the values
                    ' getAllStaff compares with @FLG_ON.
                    db.setVal("@NONDSP_FLG", IIf(chk014XMS020F010.Checked = True, 1, 0), False)
                    ' CInt rounds DblValue to the nearest integer with ties to even, e.g. 2.5
                    ' becomes 2 and 3.5 becomes 4; the third argument is True when the box text is
                    ' empty.
                    db.setVal("@DSPORDER", CInt(num016XMS020F010.DblValue), String.IsNullOrEmpty(num016XMS020F010.Text))
                    db.setVal("@NONPRINT_FLG", IIf(chk018XMS020F010.Checked = True, 1, 0), False)
                    ' Every write stamps the login ID and the local clock time.
                    db.setVal("@LASTUPDUSER_CD", getLoginId())
                    db.setVal("@LASTUPD_DT", Date.Now)

                    ' SQL実行
                    ret = db.execNonQuery()
                    ' Anything other than exactly one affected row leaves without a message;
                    ' UpdProc still rebinds and clears the form.
                    If ret = 1 Then
                    Else
                        Exit Sub
                    End If

                Catch ex As Exception
                    ' If a transaction is open on this connection it is rolled back before the
                    ' exception is rethrown.
                    If db.statTran Then db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                End Try
            End Using

        Catch ex As Exception
            Throw
        Finally
            lst = Nothing
        End Try

    End Sub

#End Region

#Region "削除処理"

    ''' <summary>
    ''' 職員削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelProc()

        ' Checks run in a set order. First the protected-user check, then chkDataCount, which
        ' requires exactly one grid row with the code. Last comes a confirmation whose default
        ' button is No.
        log(clsSysMst.logLevel.DBG, "DelProc", "職員削除処理 Start")
        Dim Cnt As Integer

        Try

            ' 削除不可ユーザーチェック
            If Not chkDeletableUser(txt002XMS020F010.Text) Then
                showMsg("E0003", New String() {"システムユーザー", "削除", Nothing})

            ' 存在チェック
            ElseIf chkDataCount() Then
                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then

                    ' 選択行を取得
                    Cnt = getGridCount()

                    ' 職員マスタ削除
                    DelXTM_STAFF()

                    ' 一覧再表示
                    dgv019XMS020F010.DataSource = getAllStaff()

                    ' グリッドのレコード選択処理(選択していた行番号を利用)
                    selGridRecord(Cnt, 1)

                    ' データ表示
                    setData(ENUM_DISP_TRIGGER.INIT)
                End If
            Else

                ' In VB, comparing a String to Nothing with <> treats Nothing as an empty string.
                ' So a typed code missing from the grid gets I0001, and an empty code box gets
                ' E0005.
                If txt002XMS020F010.Text <> Nothing Then
                    showMsg("I0001")
                Else
                    showMsg("E0005")
                End If

            End If

            '　フォーカス設定
            txt002XMS020F010.Select()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 職員マスタ削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelXTM_STAFF()

        ' Runs all fourteen deletes in one transaction: the staff row plus every per-user table
        ' keyed by USER_CD, with the staff code used as the user code. If any statement throws,
        ' the open transaction is rolled back and nothing is removed. Deletes that match no rows
        ' are not treated as errors, since execNonQuery's result is ignored.
        log(clsSysMst.logLevel.DBG, "DelXTM_STAFF", "職員マスタ削除 Start")
        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Dim sSql() As String
                Dim cd As String

                ' 職員コード
                cd = txt002XMS020F010.Text

                Try

                    ' トランザクション制御
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                    ' 削除SQL
                    sSql = New String() {"DELETE FROM XTM_STAFF WHERE STAFF_CD=@STAFF_CD" _
                                    , "DELETE FROM XTM_USER WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM XTM_SELECTLIST WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM LTI_MNGITEM_RETVALUE WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM LTT_RESULT_DSP WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM LTT_RESULT_DSP2 WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM LTT_RESULT_INFO WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM LTW_SEARCH_WORK WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM LTT_SEARCH_CNT_INFO WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM MTT_SEARCH_INFO WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM MTT_SEARCH_RESULT WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM MTT_SEARCH_CTRL WHERE USER_CD=@STAFF_CD" _
                                    , "DELETE FROM MTT_SEARCH_CND WHERE USER_CD=@STAFF_CD" _
                                    }
                    For Each sql_d As String In sSql
                        db.setSQL(sql_d, False)
                        ' The parameter is declared and bound again for each statement, right
                        ' after setSQL sets the new text.
                        db.setParam("@STAFF_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) : db.setVal("@STAFF_CD", cd)
                        db.execNonQuery(False)
                    Next

                    ' コミット
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                Catch ex As Exception

                    If db.statTran Then db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    Throw
                Finally
                    cd = Nothing
                End Try
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "データ取得処理"

    ''' <summary>
    ''' 職員マスタ全件取得
    ''' </summary>
    ''' <returns>職員マスタ</returns>
    ''' <remarks></remarks>
    Private Function getAllStaff() As DataTable

        ' Loads every staff row in code order for the grid. LEFT JOINs keep staff whose division
        ' or job type has no master row, with a null short name. Each flag gets a companion _NM
        ' column holding the @FLG_ON_DISP text when the flag equals 1 and NULL otherwise, so the
        ' grid shows text only for set flags. A fresh DataTable is built on each call, and callers
        ' bind it directly.
        log(clsSysMst.logLevel.DBG, "getAllStaff", "職員一覧 Start")

        Try

            Dim dT As New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa("SELECT " & _
                                "S.STAFF_CD" & _
                                ",S.STAFF_NM" & _
                                ",S.STAFF_KNM" & _
                                ",S.STAFFDIV_CD" & _
                                ",D.STAFFDIV_RNM" & _
                                ",S.STAFFOPK_CD" & _
                                ",O.STAFFOPK_RNM" & _
                                ",S.NONDSP_FLG" & _
                                ",   CASE S.NONDSP_FLG" & _
                                "   WHEN @FLG_ON THEN @FLG_ON_DISP" & _
                                " ELSE NULL" & _
                                " END AS NONDSP_FLG_NM" & _
                                ",S.NONPRINT_FLG" & _
                                ", CASE S.NONPRINT_FLG" & _
                                " WHEN @FLG_ON THEN @FLG_ON_DISP" & _
                                " ELSE NULL" & _
                                " END AS NONPRINT_FLG_NM" & _
                                ",S.DSPORDER" & _
                                " FROM XTM_STAFF AS S" & _
                                " LEFT JOIN XTM_STAFFDIV AS D" & _
                                " ON S.STAFFDIV_CD=D.STAFFDIV_CD" & _
                                " LEFT JOIN XTM_STAFFOPK AS O" & _
                                " ON S.STAFFOPK_CD=O.STAFFOPK_CD" & _
                                " ORDER BY S.STAFF_CD ASC", False)
                db.setParamDa("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt) : db.setValDa("@FLG_ON", 1)
                db.setParamDa("@FLG_ON_DISP", TELREMEX.clsDB.Enum_dbType.dbNVarChar) : db.setValDa("@FLG_ON_DISP", "しない")
                db.execQueryDa(dT)
            End Using

            Return dT

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "表示処理"

    ''' <summary>
    ''' データ表示
    ''' </summary>
    ''' <param name="argTrigger">表示契機</param>
    ''' <returns>True: 正常終了, False: 異常終了</returns>
    ''' <remarks></remarks>
    Private Function setData(argTrigger As ENUM_DISP_TRIGGER) As Boolean

        ' Works in two passes: the first finds a source row for the trigger, and the second copies
        ' it into the edit fields or clears them. GRID takes the grid's current row, and CD
        ' searches the bound table for the typed code. INIT finds no row and so always clears.
        ' Returns False only for a missing current cell under GRID or an unknown trigger.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "マスタ表示 Start")

        Dim Row As DataRow = Nothing

        Try

            With dgv019XMS020F010

                ' 明細選択
                Select Case argTrigger
                    Case ENUM_DISP_TRIGGER.GRID

                        ' 有効チェック
                        If .DataSource Is Nothing OrElse .CurrentCell Is Nothing _
                        OrElse .CurrentCell.ColumnIndex < 0 OrElse .CurrentCell.RowIndex < 0 Then Return False

                        ' データ選択行の取得
                        Row = CType(.Rows(.CurrentRow.Index).DataBoundItem, DataRowView).Row

                    Case ENUM_DISP_TRIGGER.CD

                        If Not .DataSource Is Nothing Then
                            ' Filters the bound table on STAFF_CD equal to the box value passed
                            ' through cliCom.getDtItmValue. Only a single match is used, so zero
                            ' or several matches fall through to clearing.
                            Dim Rows() As DataRow = CType(.DataSource, DataTable).Select(String.Format("{0} = '{1}'", "STAFF_CD", cliCom.getDtItmValue(txt002XMS020F010.Text)))
                            If Rows IsNot Nothing AndAlso Rows.Length = 1 Then
                                Row = Rows(0)
                            End If
                        End If

                    Case ENUM_DISP_TRIGGER.INIT

                    Case Else
                        Return False
                End Select

            End With

            ' 該当データが取得できた場合
            If Not Row Is Nothing Then

                ' Only GRID writes the code box; under CD the typed code stays as the user entered
                ' it.
                Select Case argTrigger

                    Case ENUM_DISP_TRIGGER.GRID

                        ' コード
                        txt002XMS020F010.Text = Row("STAFF_CD").ToString

                End Select

                ' 職員名
                txt004XMS020F010.Text = Row("STAFF_NM").ToString

                ' 職員カナ
                txt006XMS020F010.Text = Row("STAFF_KNM").ToString

                ' 職員部門コード
                cmb008XMS020F010.Text = Row("STAFFDIV_CD").ToString

                ' 職員職種コード
                cmb011XMS020F010.Text = Row("STAFFOPK_CD").ToString

                ' 表示
                If Row("NONDSP_FLG") = clsConst.Enum_Chk.ChkOn Then
                    ' A flag equal to clsConst.Enum_Chk.ChkOn checks the box, and any other value
                    ' unchecks it; the print flag below follows the same rule.
                    chk014XMS020F010.Checked = True
                Else
                    chk014XMS020F010.Checked = False
                End If

                ' 表示順
                num016XMS020F010.Text = Row("DSPORDER").ToString

                ' 印刷
                If Row("NONPRINT_FLG") = clsConst.Enum_Chk.ChkOn Then
                    chk018XMS020F010.Checked = True
                Else
                    chk018XMS020F010.Checked = False
                End If

            Else

                ' The code box is cleared only for INIT and GRID. Under CD an unknown code stays
                ' in the box, so the fields can be filled for a new record under that code. The
                ' name labels beside the combos are cleared with the combos.
                Select Case argTrigger

                    Case ENUM_DISP_TRIGGER.INIT, ENUM_DISP_TRIGGER.GRID

                        ' コード
                        txt002XMS020F010.Text = String.Empty

                End Select

                ' 職員名
                txt004XMS020F010.Text = String.Empty

                ' 職員カナ
                txt006XMS020F010.Text = String.Empty

                ' 職員部門コード
                cmb008XMS020F010.Text = String.Empty
                lbl009XMS020F010.Text = String.Empty

                ' 職員職種コード
                cmb011XMS020F010.Text = String.Empty
                lbl012XMS020F010.Text = String.Empty

                ' 表示
                chk014XMS020F010.Checked = False

                ' 表示順
                num016XMS020F010.Text = String.Empty

                ' 印刷
                chk018XMS020F010.Checked = False

            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "共通関数"

    ''' <summary>
    ''' データの有無チェック
    ''' </summary>
    ''' <returns>True:あり、False:なし</returns>
    ''' <remarks></remarks>
    Private Function chkDataCount() As Boolean

        ' Returns True only when the bound table holds exactly one row whose STAFF_CD matches the
        ' code box. With no data source the function falls through and returns the Boolean
        ' default, False.
        log(clsSysMst.logLevel.DBG, "chkDataCount", "データの有無チェック Start")

        Dim iRow() As DataRow

        Try
            If Not (dgv019XMS020F010.DataSource Is Nothing) Then
                Dim dt As DataTable = CType(dgv019XMS020F010.DataSource, DataTable)
                iRow = dt.Select("STAFF_CD='" & cliCom.getDtItmValue(txt002XMS020F010.Text) & "'")
                dt = Nothing
                If iRow.Length = 1 Then Return True Else Return False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' グリッドの選択レコード取得
    ''' </summary>
    ''' <returns>選択行番号</returns>
    ''' <remarks></remarks>
    Private Function getGridCount() As Integer

        ' Scans every grid row and compares its first cell with the code box. It uses the same
        ' case-, kana- and width-insensitive rule as the Validated handler. The last matching
        ' index wins, and 0 is returned when nothing matches, so a match on row 0 and no match
        ' give the same result.
        log(clsSysMst.logLevel.DBG, "getGridCount", "グリッドの選択レコード取得 Start")

        Dim Cnt As Integer = 0
        Dim WkStr As String

        Try

            For i As Integer = 0 To dgv019XMS020F010.RowCount - 1

                WkStr = CType(dgv019XMS020F010.Rows(i).Cells(0).Value, String)

                If CultureInfo.CurrentCulture.CompareInfo.Compare(txt002XMS020F010.Text, WkStr, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) = 0 Then
                    Cnt = i
                End If

            Next

            Return Cnt

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' グリッドのレコード選択処理
    ''' </summary>
    ''' <param name="selectNo">選択行番号</param>
    ''' <param name="Prc">処理区分</param>
    ''' <remarks></remarks>
    Private Sub selGridRecord(selectNo As Integer, Prc As Integer)

        ' Prc 0 ignores selectNo and finds the row by code: a match at row 5 selects and scrolls
        ' to row 5, while a result of 0 selects row 0 if any rows exist. Prc 1 takes selectNo as
        ' the row index held before a delete. A value of 0 does nothing, and a value equal to
        ' RowCount selects the new last row. A smaller value selects that row, and a larger one is
        ' ignored.
        log(clsSysMst.logLevel.DBG, "selGridRecord", "グリッドのレコード選択処理 Start")

        Try

            Select Case Prc

                Case 0
                    selectNo = getGridCount()

                    If selectNo <> 0 Then
                        dgv019XMS020F010.Rows(selectNo).Selected = True
                        dgv019XMS020F010.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                        If dgv019XMS020F010.Rows.Count > 0 Then
                            dgv019XMS020F010.Rows(0).Selected = True
                            dgv019XMS020F010.FirstDisplayedScrollingRowIndex = 0
                        End If
                    End If

                Case 1

                    Select Case selectNo

                        Case 0

                        Case dgv019XMS020F010.RowCount

                            dgv019XMS020F010.Rows(dgv019XMS020F010.RowCount - 1).Selected = True
                            dgv019XMS020F010.FirstDisplayedScrollingRowIndex = dgv019XMS020F010.RowCount - 1

                        Case Is < dgv019XMS020F010.RowCount

                            dgv019XMS020F010.Rows(selectNo).Selected = True
                            dgv019XMS020F010.FirstDisplayedScrollingRowIndex = selectNo

                        Case Else

                    End Select

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "CSV出力"

    ''' <summary>
    ''' CSV出力処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub exePutCsv()
        ' Shows a save dialog that opens on the configured CSV folder with a fixed file name; an
        ' empty result means cancel, and nothing is written. An existing file is deleted, the
        ' csvTitle heading line is written, and then one line per grid row in display order. An
        ' IOException is shown as E0013 with its message, and other exceptions propagate.
        log(clsSysMst.logLevel.DBG, "exePutCsv", "CSV出力処理 START")

        Dim lst As ArrayList = Nothing
        Dim lstCsv As ArrayList = Nothing
        Dim larData As ArrayList = Nothing
        Dim pCom As BRIVIVEL.clsCom
        Dim htParam As Hashtable = Nothing
        Dim PutFlNm As String = Nothing
        Dim PutPath As String = Nothing
        Dim drCur As DataRow = Nothing
        Dim pPath As String = Nothing

        Try

            lstCsv = New ArrayList()
            lst = New ArrayList

            pCom = New BRIVIVEL.clsCom

            'ダイアログを表示
            PutFlNm = "職員.CSV"
            PutPath = clsCSV.getCSVPath()

            'ダイアログOKボタンクリック
            pPath = pCom.setSaveFileDialog(PutFlNm, PutPath, BRIVIVEL.clsCom.Enum_FileDialogType.eCSV)

            If String.IsNullOrEmpty(pPath) Then
                Exit Sub
            Else
                'CSV出力処理
                'ファイル名・パスの取得
                PutFlNm = FileIO.FileSystem.GetName(pPath)
                PutPath = System.IO.Path.GetDirectoryName(pPath)
                Using cliCSV As New clsCSV(PutFlNm, PutPath)

                    'ファイル出力
                    If cliCSV.chkFileFind Then
                        'ファイルがある場合は削除
                        If cliCSV.chkFileFind Then
                            cliCSV.delFile()
                        End If
                    End If

                    Cursor = Cursors.WaitCursor

                    ' The heading line is split on commas, so no heading text may itself contain a
                    ' comma.
                    cliCSV.putCSV(Split(csvTitle, ","))

                    For Each targetRow As DataGridViewRow In dgv019XMS020F010.Rows

                        ' Values come from each row's bound DataRow, not from the formatted cell
                        ' text.
                        drCur = CType(targetRow.DataBoundItem, DataRowView).Row

                        larData = New ArrayList()

                        '抽出データセット
                        setPutCSVMei(drCur, larData)

                        ' A clone of each row's list is stored before the list is cleared; without
                        ' Clone the stored entry would be emptied by Clear.
                        lst.Add(larData.Clone)
                        larData.Clear()
                        larData = Nothing

                    Next

                    '一行ずつ書き込み
                    cliCSV.putCSV_Array(lst)

                    ' The message reports where the file was written, as given by cliCSV.
                    showMsg("I0006", New String() {"CSV出力", "出力場所：" & cliCSV.getCSVPutPath()})

                End Using

            End If

        Catch ex As IO.IOException
            ' 出力エラー
            showMsg("E0013", New String() {"CSV出力", ex.Message})
        Catch ex As Exception
            Throw
        Finally

            ' The Finally empties and drops every local list and pCSV_DataParams, whether the
            ' export succeeded, was cancelled or failed.
            If Not pCSV_DataParams Is Nothing Then pCSV_DataParams.Clear()
            If Not lstCsv Is Nothing Then lstCsv.Clear()
            If Not lst Is Nothing Then lst.Clear()
            If Not larData Is Nothing Then larData.Clear()
            If Not htParam Is Nothing Then htParam.Clear()

            pCSV_DataParams = Nothing
            lstCsv = Nothing
            lst = Nothing
            larData = Nothing
            drCur = Nothing
            htParam = Nothing
            PutFlNm = Nothing
            PutPath = Nothing
            pPath = Nothing
            pCom = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' CSVデータ抽出データセット
    ''' </summary>
    ''' <param name="pDataRow">対象DataRow</param>
    ''' <param name="pArData">対象ArrData</param>
    ''' <remarks></remarks>
    Private Sub setPutCSVMei(ByVal pDataRow As DataRow, ByVal pArData As ArrayList)
        ' Appends one string per column named in strPutCsvItem, in that order, which must stay
        ' aligned with the eight headings in csvTitle; a DBNull value becomes an empty string
        ' through ToString.
        log(clsSysMst.logLevel.DBG, "setPutCSVMei", "CSVデータ明細セット START")

        Try
            With pDataRow
                For i As Integer = 0 To strPutCsvItem.Length - 1
                    pArData.Add(.Item(strPutCsvItem(i)).ToString)
                Next
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "削除不可データチェック"

    ''' <summary>
    ''' 削除可能かチェック
    ''' </summary>
    ''' <param name="pUserCd">対象ユーザーコード</param>
    ''' <returns>True:削除可能,False:削除不能</returns>
    ''' <remarks></remarks>
    Private Function chkDeletableUser(pUserCd As String) As Boolean
        ' Refuses only the code equal to CST_ADMIN_USER, compared while ignoring case, kana type
        ' and width, so variants in case or width are refused too; every other code is deletable.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "削除可能ユーザーチェック START")

        Try

            '指定ユーザーが固定管理ユーザーまたはシステムユーザーの場合
            If CultureInfo.CurrentCulture.CompareInfo.Compare(CST_ADMIN_USER, pUserCd, _
                                        CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or _
                                        CompareOptions.IgnoreWidth) = 0 Then

                '削除不可
                Return False

            End If

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

#End Region

#Region "F7キー押下処理"

    ''' <summary>
    ''' F7キー押下処理
    ''' </summary>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean

        ' Runs the base handling, then saves. Exceptions from UpdProc are rethrown to the caller
        ' rather than shown here. True is returned whenever nothing throws, including when
        ' validation stops the save.
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try

            ' 親処理
            MyBase.F7KeyProc()

            ' 職員追加・更新
            UpdProc()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

#End Region

#Region "F5キー押下処理"

    ''' <summary>
    ''' F5キー押下処理
    ''' </summary>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean

        ' Runs the base handling, then deletes; errors are reported through ErrorProc, and the
        ' method still returns True.
        log(clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")

        Try

            ' 親処理
            MyBase.F5KeyProc()

            ' 職員削除処理
            DelProc()

        Catch ex As Exception
            ' エラー処理
            ErrorProc(ex, True)
        End Try

        Return True

    End Function

#End Region

#Region "子フォームからのデータ受取"

    ''' <summary>
    ''' rcvData
    ''' </summary>
    ''' <param name="fret">Enum_FormReturn</param>
    ''' <param name="de">DictionaryEntry</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(fret As Enum_FormReturn, de As DictionaryEntry)

        ' de.Key tells which child form answered. On OK, the combo's current value is saved, its
        ' list is reloaded from the master, and the saved value is reselected, or the selection is
        ' cleared when there was none. chgMstName then refreshes the matching name column in the
        ' grid. Focus returns to the combo for any result, including cancel.
        log(clsSysMst.logLevel.DBG, "rcvData", "子画面よりデータ取得処理 Start")

        Try

            Select Case de.Key

                Case XMS020F020_ID

                    '項目選択_(職員部門)からの返り値の場合
                    If fret = Enum_FormReturn.OK Then

                        With cmb008XMS020F010

                            ' CType of Nothing to String gives Nothing, which IsNullOrEmpty then
                            ' treats as no selection.
                            Dim tmp As String = CType(.SelectedValue, String)
                            .DataSource = cliXTM_STAFFDIV.getAllStaffDiv()

                            If String.IsNullOrEmpty(tmp) Then .SelectedValue = String.Empty Else .SelectedValue = tmp

                        End With

                        ' マスタ変更に伴うグリッド名称変更処理
                        chgMstName(dgv019XMS020F010, cmb008XMS020F010)

                    End If

                    '項目選択(職員部門)
                    cmb008XMS020F010.Select()

                Case XMS020F030_ID

                    '項目選択_(職員職種)からの返り値の場合

                    If fret = Enum_FormReturn.OK Then

                        With cmb011XMS020F010

                            Dim tmp As String = CType(.SelectedValue, String)
                            .DataSource = cliXTM_STAFFOPK.getAllStaffOpk()

                            If String.IsNullOrEmpty(tmp) Then .SelectedValue = String.Empty Else .SelectedValue = tmp

                        End With

                        ' マスタ変更に伴うグリッド名称変更処理
                        chgMstName(dgv019XMS020F010, cmb011XMS020F010)

                    End If

                    '項目選択(職員職種)
                    cmb011XMS020F010.Select()

                Case Else

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "Enterキー押下処理（グリッド入力部反映）"

    ''' <summary>
    ''' ENTERキーによるグリッド入力部反映
    ''' </summary>
    ''' <returns>システムエラーの場合にのみFalse</returns>
    ''' <remarks>arCtl.Validatingが終わり次第、最後に行う</remarks>
    Public Overrides Function EnterProc() As Boolean

        ' With the grid active, Enter loads the current row the way a double-click does. With no
        ' valid current cell, or with focus elsewhere, the base Enter handling runs and its result
        ' is returned.
        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try

            '----------------------------------------------------------------------------------
            'グリッドにフォーカスがある場合、グリッドダブルクリック処理同様の動作を行う
            If Me.ActiveControl.Name = dgv019XMS020F010.Name Then

                'カレントセルがない場合
                If dgv019XMS020F010.CurrentCell Is Nothing OrElse _
                    dgv019XMS020F010.CurrentCell.ColumnIndex < 0 OrElse _
                    dgv019XMS020F010.CurrentCell.RowIndex < 0 Then

                    Return MyBase.EnterProc

                End If

                setData(ENUM_DISP_TRIGGER.GRID)

            Else
                Return MyBase.EnterProc

            End If

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

#End Region

#Region "印刷・プレビュー処理"

    ''' <summary>
    ''' 印刷・プレビュー処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function printProc(prRepid As Enum_ReportId, prPrintFlg As Boolean) As Boolean

        ' The incoming report ID is replaced by the one matching the checked radio button; with
        ' neither checked, nothing prints and False is returned. chk is True, so each comparison
        ' just tests whether that button is checked.
        log(clsSysMst.logLevel.DBG, "printProc", "印刷・プレビュー処理 START")

        Try

            '-------------------------------------------------------------
            'ラジオボタンの選択状態に合わせた帳票ID
            Dim chk As Boolean = True
            If chk = rdo021XMS020F010.Checked Then
                prRepid = Enum_ReportId.eXMS020R010
            ElseIf chk = rdo022XMS020F010.Checked Then
                prRepid = Enum_ReportId.eXMS020R020
            Else
                Return False
            End If

            MyBase.printProc(prRepid, prPrintFlg)

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

#End Region

#Region "データグリッド マスタ変更に伴う変更"

    ''' <summary>
    ''' データグリッド マスタ変更に伴う変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chgMstName(ByRef dgvList As DataGridView, ByRef cmbMst As BT_MultiComboBox)

        ' The combo's ValueMember picks which name column to refresh, and other combos are
        ' ignored. For each master row, grid rows with that code get the new short name and the
        ' code is appended to wCode. Codes A and B give ",'A','B'", which Substring(1) trims to
        ' "'A','B'" for the NOT IN filter that blanks names of codes gone from the master. An
        ' empty master list blanks every row's name.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "一覧マスタ名称変更 START")

        Dim wCode As String = Nothing
        Dim reKbn As String = Nothing
        Dim cKey As String = Nothing

        Dim wRow As Integer
        Dim dR, dRec As DataRow
        Dim rows() As DataRow

        Try

            cKey = cmbMst.ValueMember

            Select Case cKey
                Case "STAFFDIV_CD"
                    reKbn = "STAFFDIV_RNM"
                Case "STAFFOPK_CD"
                    reKbn = "STAFFOPK_RNM"
                Case Else
                    Exit Sub
            End Select

            With CType(dgvList.DataSource, DataTable)

                ' An empty grid table leaves at once.
                If .Rows.Count = 0 Then Exit Sub

                For Each cmbRow As DataRow In CType(cmbMst.DataSource, DataTable).Rows
                    wCode += String.Format(",'{0}'", cmbRow(cKey).ToString)
                    rows = .Select(String.Format("{0} = '{1}'", cKey, cmbRow(cKey).ToString))

                    For Each dR In rows
                        dR(reKbn) = cmbRow(reKbn).ToString
                        ' AcceptChanges keeps these display-only edits from staying as pending row
                        ' changes.
                        dR.AcceptChanges()
                    Next
                Next

                'リストに存在しない場合
                If wCode Is Nothing Then

                    For Each dR In .Rows
                        dR(reKbn) = String.Empty
                        dR.AcceptChanges()
                    Next

                Else

                    rows = .Select(String.Format("{0} NOT IN ({1})", cKey, wCode.Substring(1)))

                    For Each dRec In rows
                        dRec(reKbn) = String.Empty
                        dRec.AcceptChanges()
                    Next

                End If

                ' The top visible row is saved, and after AcceptChanges the first displayed cell
                ' is set back to it, so the view stays on the same rows.
                wRow = dgvList.FirstDisplayedScrollingRowIndex
                .AcceptChanges()
                dgvList.FirstDisplayedCell = dgvList(0, wRow)

            End With

        Catch ex As Exception

            Throw

        End Try

    End Sub

#End Region

#Region "列挙型"

    ''' <summary>
    ''' 表示契機
    ''' </summary>
    Private Enum ENUM_DISP_TRIGGER As Integer
        ''' <summary>
        ''' INIT clears every field, GRID loads from the grid's current row, and CD looks up the
        ''' typed code in the bound table.
        ''' </summary>
        INIT = 0
        GRID = 1
        CD = 2
    End Enum

#End Region

End Class
