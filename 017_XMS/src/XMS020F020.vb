' Maintains the staff division master table XTM_STAFFDIV through a grid that lists every row by
' code and a set of input boxes for one row. Double-click or Enter on a grid row copies it into
' the inputs, and typing a code that matches a loaded row fills the other inputs from the grid's
' DataTable. Save (button or F7) validates the inputs, inserts or updates the row depending on
' whether a locked SELECT finds it, reloads the grid, reselects the code and clears the inputs.
' Delete (button or F5) asks for confirmation, deletes the row, reloads the grid and selects a
' nearby row. StaffDiv_CD_tmp holds the code as last seen so the Validated handler reacts only to
' a real change, and return_FLG becomes OK after a save or delete and is passed back to the
' calling form on close.
Imports System.Globalization

Public Class XMS020F020
#Region "フィールド"
    ''' <summary>フォームの返却値(戻り先フォームの判断に使われる)</summary>
    Private return_FLG As TELREMEX.frmBase.Enum_FormReturn = TELREMEX.frmBase.Enum_FormReturn.NONE

    ''' <summary>呼び出し元フォームインスタンス</summary>
    Private pFrm As XMS020F010

    ''' <summary>グリッドスタイル制御</summary>
    Private cliGridStyle As BRIVIVEL.clsGridStyle

    ''' <summary>変更前の保持項目</summary>
    Private StaffDiv_CD_tmp As String
#End Region
#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        '初期化処理は、InitializeComponent() 呼び出しの後で追加してください。
    End Sub
#End Region

#Region "フォームロード"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XMS020F020_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles Me.Load
        ' ロード時の処理が出来ない場合、クローズさせる
        If Me.IsDisposed Then Exit Sub

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "XMS020F020_Load", "職員部門マスタ画面＿初期設定 Start")
        ' The owner is cast to XMS020F010, so this form must be shown with such an owner; any
        ' other owner makes the cast throw, and the catch below reports the error and cancels the
        ' screen.
        Try
            '呼出し元フォームのインスタンス取得
            pFrm = DirectCast(Owner, XMS020F010)

            ' グリッドスタイルの設定
            cliGridStyle = New BRIVIVEL.clsGridStyle
            cliGridStyle.setGridHeight(dgv011XMS020F020)
            ' グリッドの列は手動で作成する
            dgv011XMS020F020.AutoGenerateColumns = False

            ' With AutoGenerateColumns off, only the grid's predefined columns show data;
            ' SelXTM_STAFFDIV finds values by each column's DataPropertyName, and getGridCount
            ' reads cell 0 as the code.
            dgv011XMS020F020.DataSource = getAllStaffDiv()
            pRepId = BRIVIVEL.clsReportMastFunc.Enum_ReportId.eXMS020R011
        Catch ex As Exception
            ' Any failure during setup is reported and the screen is then cancelled rather than
            ' left half-initialised.
            ErrorProc(ex, True)
            CancelProc()
        End Try

    End Sub
#End Region

#Region "フォームクロージング"
    ''' <summary>
    ''' フォームクロージング
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XMS020F020_FormClosing( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.FormClosingEventArgs _
    ) Handles Me.FormClosing

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "XMS020F020_FormClosing", "職員部門マスタ画面＿閉じる Start")
        ' setCloseFlg marks this as a normal close, then backForm receives return_FLG (still NONE
        ' unless a save or delete ran) and an entry keyed by this form's Name with an empty value.
        Try
            ' 強制終了ではない為、クローズフラグをセット
            setCloseFlg()
            ' 戻り用の返却値を設定
            Dim data As New DictionaryEntry(Me.Name, String.Empty)
            ' 呼出し元フォームに戻る
            pFrm.backForm(False, return_FLG, data)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' フィールドのクリア
            pFrm = Nothing
            ' The Finally runs even when backForm throws; assigning Nothing to the enum field sets
            ' it to its zero value.
            return_FLG = Nothing
            StaffDiv_CD_tmp = Nothing
            ' Unbinding the grid releases the DataTable from getAllStaffDiv.
            dgv011XMS020F020.DataSource = Nothing
            cliGridStyle = Nothing
        End Try

    End Sub
#End Region

#Region "押下ボタン制御"
    ''' <summary>
    ''' 保存ボタン処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn006XMS000F010_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles btn006XMS000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "btn006XMS000F010_Click", "保存ボタンクリック Start")
        Try
            ' Exceptions rethrown by UpdProc end up here and are reported, leaving the form open.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 削除ボタン処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn007XMS000F010_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles btn007XMS000F010.Click

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "btn007XMS000F010_Click", "削除ボタンクリック Start")
        Try
            DelProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "職員部門一覧データグリッド"
    ''' <summary>
    ''' 職員部門一覧データグリッドダブルクリック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgv012XMS020F020_CellDoubleClick( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs _
    ) Handles dgv011XMS020F020.CellDoubleClick

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "dgv012XMS020F020_CellDoubleClick", "職員部門一覧データグリッドダブルクリック Start")
        Try
            ' Clicks on the column header row or the row header column carry index -1 and are
            ' ignored.
            If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
            Else
                Exit Sub
            End If

            ' The code is recorded after the row is copied in, so the Validated handler on the
            ' code box sees no change and does not refill the other inputs from the grid.
            SelXTM_STAFFDIV()
            StaffDiv_CD_tmp = txt002XMS020F020.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "職員部門コード"
    ''' <summary>
    ''' 職員部門コードフォーカス
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt002XMS020F020_GotFocus( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles txt002XMS020F020.GotFocus

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "txt002XMS020F020_GotFocus", "職員部門コードフォーカス Start")
        Try
            ' Snapshot of the code on entry; the Validated handler compares against it to decide
            ' whether the user changed the code.
            StaffDiv_CD_tmp = txt002XMS020F020.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 職員部門コード入力
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt002XMS020F020_Validated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles txt002XMS020F020.Validated

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "txt002XMS020F020_TextChanged", "職員部門入力 Start")
        Try

            ' The comparison ignores case, kana type and width, so "a01" and full-width "Ａ０１"
            ' count as equal and trigger nothing; only a real change fills the inputs, selects the
            ' matching grid row (or row 0), and records the new code.
            If CultureInfo.CurrentCulture.CompareInfo.Compare( _
                StaffDiv_CD_tmp, _
                txt002XMS020F020.Text, _
                CompareOptions.IgnoreCase Or _
                CompareOptions.IgnoreKanaType Or _
                CompareOptions.IgnoreWidth) <> 0 Then

                ' 情報設定
                setInput()
                ' No0 のレコードを選択状態にする
                selGridRecord(0, 0)
                ' 現在のコードを保持
                StaffDiv_CD_tmp = txt002XMS020F020.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "追加・更新 職員部門マスタ"

    ''' <summary>
    ''' 職員部門追加、更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "UpdProc", "職員部門追加・更新処理 Start")

        ' Steps run only when ChkData passes; a failed check leaves the inputs untouched for
        ' correction.
        Try
            ' チェック　OKだったら
            If ChkData() Then
                ' The grid is reloaded and the saved code reselected before delInput runs, because
                ' selGridRecord finds the row by the text still in the code box; clearing first
                ' would select the first row.
                Call UpdXTM_STAFFDIV()
                ' グリッドにセット
                dgv011XMS020F020.DataSource = getAllStaffDiv()
                ' No0 のレコードを選択する
                selGridRecord(0, 0)
                ' 各入力項目をクリア
                delInput()

                ' 戻り値変更
                return_FLG = TELREMEX.frmBase.Enum_FormReturn.OK
                ' 入力フォーカスを職員部門コードにセット
                txt002XMS020F020.Select()
            End If

        Catch ex As Exception
            ' Errors go to the caller: the save button reports them, F7KeyProc passes them on
            ' further.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データのチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "ChkData", "入力チェック Start")

        ' bRtn is never set to True, so reaching the final Return means the checks failed.
        Dim bRtn As Boolean = False

        ' If any child's Validating handler cancels, ValidateChildren returns False and the method
        ' returns False without listing errors.
        Try
            ' 入力チェック
            If Not Me.ValidateChildren() Then Return False

            'テキストボックチェック-----------------------------------------------------------------
            If String.IsNullOrEmpty(txt002XMS020F020.Text) Then
                ' Errors are collected with addErrList (message id, control name, label text)
                ' rather than returned at once, so all three fields are checked in one pass.
                addErrList("E0001", "txt002XMS020F020", lbl001XMS020F020.Text, Nothing)
            Else
                ' A code that is present must also pass TELREMEX.clsMisc.chkSjis; otherwise E0021
                ' is queued with the "特殊文字" argument.
                If Not TELREMEX.clsMisc.chkSjis(txt002XMS020F020.Text) Then
                    addErrList("E0021", Me.txt002XMS020F020.Name, lbl001XMS020F020.Text, _
                                New String() {"特殊文字", Nothing})
                End If
            End If

            If String.IsNullOrEmpty(txt004XMS020F020.Text) Then
                ' Name and short name are only required to be non-empty; the flag and display
                ' order are not checked.
                addErrList("E0001", "txt004XMS020F020", lbl003XMS020F020.Text, Nothing)
            End If

            If String.IsNullOrEmpty(txt006XMS020F020.Text) Then
                addErrList("E0001", "txt006XMS020F020", lbl005XMS020F020.Text, Nothing)
            End If
            '--------------------------------------------------------------------------------------

            'エラーがある場合
            If getErrCount() > 0 Then
                '入力チェックにてエラーがあった場合、エラーメッセージを出力し処理を返す
                nextErrForm()
            Else
                ' True only when no errors were queued; otherwise nextErrForm shows the queued
                ' errors and the method falls through to return False.
                Return True
            End If

        Catch ex As Exception
            Throw
        End Try

        Return bRtn

    End Function
#End Region

#Region "追加、更新"
    ''' <summary>
    ''' 職員部門マスタ更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdXTM_STAFFDIV()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "UpdXTM_STAFFDIV", "職員部門マスタ更新 Start")

        ' 初期化
        Dim dataList As New ArrayList
        Dim rCnt As Integer

        Try
        ' One connection serves both the locked lookup and the write; Using disposes it on every
        ' exit path, including the early Exit Sub branches.
        Using cnDb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            ' The SELECT uses SQL Server hints UPDLOCK, ROWLOCK and NOWAIT, so if another session
            ' holds a lock on this code the query fails at once instead of waiting, and the error
            ' reaches the catch below.
            Try
            ' キー情報を元に対象レコード取得（更新ロック・更新OKの待ちなし）
            cnDb.setSQL("" & _
                "SELECT " & _
                    "STAFFDIV_CD," & _
                    "STAFFDIV_NM," & _
                    "STAFFDIV_RNM," & _
                    "NONDSP_FLG," & _
                    "DSPORDER " & _
                "FROM XTM_STAFFDIV  " & _
                    "WITH(UPDLOCK,ROWLOCK,NOWAIT)  " & _
                "WHERE " & _
                    "STAFFDIV_CD=@STAFFDIV_CD", False)

            cnDb.setParam("@STAFFDIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cnDb.setVal("@STAFFDIV_CD", Me.txt002XMS020F020.Text)

            ' The result of execQuery chooses the statement: 0 (no row for the code) prepares an
            ' INSERT, 1 prepares an UPDATE keyed by the code, and any other value leaves without
            ' writing.
            Select Case cnDb.execQuery(GetType(datXMS020F020_Rec), dataList, True)
                    Case 0  ' データが取得できない場合（追加）
                        cnDb.setSQL("" & _
                        "INSERT INTO XTM_STAFFDIV ( " & _
                            " STAFFDIV_CD," & _
                            " STAFFDIV_NM," & _
                            " STAFFDIV_RNM," & _
                            " NONDSP_FLG," & _
                            " DSPORDER," & _
                            " LASTUPDUSER_CD," & _
                            " LASTUPD_DT" & _
                        ") " & _
                        "VALUES ( " & _
                            "@STAFFDIV_CD," & _
                            "@STAFFDIV_NM," & _
                            "@STAFFDIV_RNM," & _
                            "@NONDSP_FLG," & _
                            "@DSPORDER," & _
                            "@LASTUPDUSER_CD," & _
                            "@LASTUPD_DT)", False)
                    Case 1  ' データが取得できた場合（更新）
                        cnDb.setSQL("" & _
                        "UPDATE XTM_STAFFDIV " & _
                        "SET " & _
                            "STAFFDIV_NM=@STAFFDIV_NM," & _
                            "STAFFDIV_RNM=@STAFFDIV_RNM," & _
                            "NONDSP_FLG=@NONDSP_FLG," & _
                            "DSPORDER=@DSPORDER," & _
                            "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                            "LASTUPD_DT=@LASTUPD_DT " & _
                        "WHERE " & _
                            "STAFFDIV_CD=@STAFFDIV_CD", False)
                    Case Else
                        Exit Sub
            End Select

            ' Parameters are declared after setSQL for whichever statement was chosen; both
            ' statements use the same seven names, with STAFFDIV_CD in the UPDATE appearing only
            ' in the WHERE clause.
            cnDb.setParam("@STAFFDIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cnDb.setParam("@STAFFDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cnDb.setParam("@STAFFDIV_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cnDb.setParam("@NONDSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            cnDb.setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
            cnDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            cnDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            cnDb.setVal("@STAFFDIV_CD", Me.txt002XMS020F020.Text)
            cnDb.setVal("@STAFFDIV_NM", Me.txt004XMS020F020.Text)
            cnDb.setVal("@STAFFDIV_RNM", Me.txt006XMS020F020.Text)

            ' The "do not display" check box is stored as 1 when checked and 0 otherwise.
            cnDb.setVal("@NONDSP_FLG", IIf(Me.chk008XMS020F020.Checked = True, 1, 0), False)
            ' The third argument is True when the display-order box is empty; CInt rounds DblValue
            ' to even on halves, for example 2.5 becomes 2 and 3.5 becomes 4.
            cnDb.setVal("@DSPORDER", CInt(Me.num010XMS020F020.DblValue), _
                        String.IsNullOrEmpty(Me.num010XMS020F020.Text))

            ' Each insert or update stamps the login id and the local current time.
            cnDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
            cnDb.setVal("@LASTUPD_DT", DateTime.Now)

            ' A single-key insert or update is expected to affect exactly one row; any other count
            ' ends the method.
            rCnt = cnDb.execNonQuery

            If rCnt <> 1 Then
                Exit Sub  ' 対象レコードがとれない場合は処理中止
            End If

            Catch ex As Exception
                ' On error, an open transaction reported by clsDB is rolled back before the
                ' exception is rethrown.
                If cnDb.statTran Then
                    cnDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
        End If
                Throw
            End Try
        End Using

        Catch ex As Exception
            Throw
        Finally
            ' The lookup result list is released whether or not the write succeeded.
            dataList = Nothing
        End Try

    End Sub
#End Region

#Region "削除"

    Private Sub DelProc()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "DelProc", "職員削除処理 Start")

        Dim pSelInt As Integer
        Try
            ' chkDataCount is True only when exactly one loaded grid row has the code typed in the
            ' box.
            If chkDataCount() Then
                ' Confirmation uses message Q0005 with "削除" and No as the default button, so
                ' pressing Enter does not delete.
                If (confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, _
                                New String() {"削除", Nothing})) = MsgBoxResult.Yes Then
                    ' The row index is captured before the delete and reload so selGridRecord can
                    ' place the selection at the same position in the shorter list.
                    pSelInt = getGridCount() 'グリッドの選択レコード取得

                    ' 職員部門を削除
                    DelXTM_STAFFDIV()

                    ' 処理結果(正常)を設定
                    return_FLG = TELREMEX.frmBase.Enum_FormReturn.OK

                    'グリッドにセット
                    dgv011XMS020F020.DataSource = getAllStaffDiv()

                    ' グリッドの選択レコードを設定
                    selGridRecord(pSelInt, 1)

                    '各入力項目クリア
                    delInput()
                End If
            Else
                ' In VB an empty string equals Nothing, so an empty code box gives E0005 and a
                ' code that matches no row gives I0001.
                If txt002XMS020F020.Text <> Nothing Then
                    showMsg("I0001")
                Else
                    showMsg("E0005")
                End If
            End If

            'フォーカスのセット
            txt002XMS020F020.Select()

        Catch ex As Exception
            ' Focus goes back to the code box on every path that does not throw.
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' 職員部門マスタ削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelXTM_STAFFDIV()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "DelXTM_STAFFDIV", "職員部門マスタ削除 Start")

        Dim rCnt As Integer
        Try
            Using cnDb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Try
                    ' トランザクション開始
                    cnDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                    ' The delete runs inside an explicit transaction begun just above and
                    ' committed right after execNonQuery.
                    cnDb.setSQL("DELETE FROM XTM_STAFFDIV " & _
                                "WHERE STAFFDIV_CD=@STAFFDIV_CD", False)

                    cnDb.setParam("@STAFFDIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    cnDb.setVal("@STAFFDIV_CD", Me.txt002XMS020F020.Text)
                    rCnt = cnDb.execNonQuery(False)
                    ' コミット
                    cnDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    ' The commit happens before this count check, so a delete that matched no row
                    ' still commits and simply exits.
                    If rCnt <> 1 Then
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' Rolls back only if clsDB reports the transaction still open, then rethrows.
                    If cnDb.statTran Then
                        cnDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "取得"
    ''' <summary>
    ''' 職員部門マスタ表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelXTM_STAFFDIV()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "SelXTM_STAFFDIV", "職員部門マスタ表示 Start")
        Dim col As DataGridViewColumn

        Try
            ' Nothing is copied when there is no current cell or it lies in a header.
            If dgv011XMS020F020.CurrentCell Is Nothing OrElse dgv011XMS020F020.CurrentCell.ColumnIndex < 0 _
                OrElse dgv011XMS020F020.CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If

            ' Values are matched by DataPropertyName, so column order does not matter; columns
            ' bound to other names are skipped.
            For Each col In dgv011XMS020F020.Columns
                Select Case col.DataPropertyName
                    Case "STAFFDIV_CD"
                        txt002XMS020F020.Text = chkNULL(dgv011XMS020F020.Rows(dgv011XMS020F020.CurrentRow.Index).Cells(col.Index).Value)
                    Case "STAFFDIV_NM"
                        txt004XMS020F020.Text = chkNULL(dgv011XMS020F020.Rows(dgv011XMS020F020.CurrentRow.Index).Cells(col.Index).Value)
                    Case "STAFFDIV_RNM"
                        txt006XMS020F020.Text = chkNULL(dgv011XMS020F020.Rows(dgv011XMS020F020.CurrentRow.Index).Cells(col.Index).Value)
                    Case "NONDSP_FLG"
                        ' Here only "0" unchecks the box; any other text, including the empty text
                        ' from DBNull, checks it.
                        If chkNULL(dgv011XMS020F020.Rows(dgv011XMS020F020.CurrentRow.Index).Cells(col.Index).Value) = "0" Then
                            chk008XMS020F020.Checked = False   '表示しない
                        Else
                            chk008XMS020F020.Checked = True   '表示しない
                        End If
                    Case "DSPORDER"
                        num010XMS020F020.Text = chkNULL(dgv011XMS020F020.Rows(dgv011XMS020F020.CurrentRow.Index).Cells(col.Index).Value)
                    Case Else
                    End Select
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' DBNULL対応
    ''' </summary>
    ''' <param name="pValue"></param>
    ''' <returns>value.ToString()</returns>
    ''' <remarks></remarks>
    Private Function chkNULL(ByVal pValue As Object) As String

        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "chkNULL", "DBNULL対応 START")

        Try
            ' Only DBNull is mapped to an empty string; any other value, including a number, is
            ' turned into text with ToString, so pValue must not be Nothing.
            If Convert.DBNull.Equals(pValue) Then
                Return String.Empty
            Else
                Return pValue.ToString
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "取得"
    ''' <summary>
    ''' 職員部門一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getAllStaffDiv() As DataTable
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "getAllStaffDiv", "職員部門一覧 Start")

        ' Filled by execQueryDa and returned to become the grid's DataSource, which setInput and
        ' chkDataCount later cast back to DataTable.
        Dim dTbl As New DataTable

        Try

            Using cnDb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Ordering by code ascending is what keeps grid row indexes in code order for
                ' getGridCount and selGridRecord.
                cnDb.setSQLDa("" & _
                            "SELECT " & _
                                "STAFFDIV_CD, " & _
                                "STAFFDIV_NM, " & _
                                "STAFFDIV_RNM, " & _
                                "NONDSP_FLG, " & _
                                "DSPORDER " & _
                            "FROM XTM_STAFFDIV " & _
                            "ORDER BY STAFFDIV_CD ASC", False)

                cnDb.execQueryDa(dTbl)
            End Using

        Catch ex As Exception
            Throw
        End Try
        Return dTbl
    End Function
#End Region

#Region "入力項目クリア"
    ''' <summary>
    ''' 各入力項目クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub delInput()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "delInput", "各入力項目クリア処理 Start")

        Try

            ' Clears all five input fields; called after each save and delete so the next entry
            ' starts empty.
            txt002XMS020F020.Text = Nothing     '職員部門コード
            txt004XMS020F020.Text = Nothing     '職員部門
            txt006XMS020F020.Text = Nothing     '略称名
            chk008XMS020F020.Checked = False     '表示しない
            num010XMS020F020.Text = Nothing     '表示順

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "入力項目表示"
    ''' <summary>
    ''' 入力項目表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setInput()
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "setInput", "各入力項目表示 Start")

        Try
            Dim rows() As DataRow

            ' Without a bound DataTable nothing is changed.
            If Not dgv011XMS020F020.DataSource Is Nothing Then
                Dim tbl As DataTable = DirectCast(dgv011XMS020F020.DataSource, DataTable)
                ' The code text is passed through cliCom.getDtItmValue before being placed inside
                ' the quoted filter expression.
                rows = tbl.Select("STAFFDIV_CD='" & cliCom.getDtItmValue(txt002XMS020F020.Text) & "'")
                tbl = Nothing
                ' Inputs are filled from the row only when exactly one row matches and the save
                ' button is not the active control; otherwise name, short name, flag and order are
                ' blanked.
                If rows.Length = 1 And Me.ActiveControl.Name <> btn006XMS000F010.Name Then
                    'データが１件かつ更新ボタンが押されていない場合画面に反映する
                    txt004XMS020F020.Text = rows(0).Item("STAFFDIV_NM").ToString                '職員部門
                    txt006XMS020F020.Text = rows(0).Item("STAFFDIV_RNM").ToString               '略称名
                    ' Here only the text "1" checks the box; an empty value leaves it unchecked.
                    If rows(0).Item("NONDSP_FLG").ToString = "1" Then
                        chk008XMS020F020.Checked = True   '表示しない
                    Else
                        chk008XMS020F020.Checked = False   '表示しない
                    End If
                    num010XMS020F020.Text = rows(0).Item("DSPORDER").ToString                   '表示順
                Else
                    '入力項目を空にする
                    txt004XMS020F020.Text = String.Empty               '職員部門
                    txt006XMS020F020.Text = String.Empty               '略称名
                    chk008XMS020F020.Checked = False   '表示しない
                    num010XMS020F020.Text = String.Empty               '表示順
                End If
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "データの有無チェック"
    ''' <summary>
    ''' データの有無チェック
    ''' </summary>
    ''' <returns>True:データあり False:データなし</returns>
    ''' <remarks></remarks>
    Private Function chkDataCount() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "chkDataCount", "データの有無チェック Start")

        Try
            Dim rows() As DataRow

            ' With no data source the function reaches its end and returns the default False.
            If Not dgv011XMS020F020.DataSource Is Nothing Then
                Dim tbl As DataTable = DirectCast(dgv011XMS020F020.DataSource, DataTable)
                ' Same filter as setInput, so a deletable code is one that setInput would also
                ' find.
                rows = tbl.Select("STAFFDIV_CD='" & cliCom.getDtItmValue(txt002XMS020F020.Text) & "'")
                tbl = Nothing
                If rows.Length = 1 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "グリッドの選択レコード取得"
    ''' <summary>
    ''' グリッドの選択レコード取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getGridCount() As Integer
        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "getGridCount", "グリッドの選択レコード取得 Start")

        Dim iCnt As Integer = 0

        Try

            ' Scans every row and compares cell 0 with the typed code using the same relaxed
            ' comparison as the Validated handler; a later match overwrites an earlier one.
            For i = 0 To dgv011XMS020F020.RowCount - 1
                Dim val As String = CType(dgv011XMS020F020.Rows(i).Cells(0).Value, String)
                If CultureInfo.CurrentCulture.CompareInfo.Compare( _
                        txt002XMS020F020.Text, _
                        val, _
                        CompareOptions.IgnoreCase Or _
                        CompareOptions.IgnoreKanaType Or _
                        CompareOptions.IgnoreWidth) = 0 Then

                    ' Example: rows A01, A02, A03 and typed "a02" give 1; no match gives 0, the
                    ' same as a match on the first row.
                    iCnt = i
                End If

            Next

            'カレントレコード番号を返却
            Return iCnt

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "グリッドのレコード選択"
    ''' <summary>
    ''' グリッドのレコード選択処理
    ''' </summary>
    ''' <param name="selectNo"></param>
    ''' <remarks></remarks>
    Private Sub selGridRecord(ByVal selectNo As Integer, _
                              ByVal Prc As Integer)

        log(TELREMEX.clsSysMst.logLevel.NRM, _
            "selGridRecord", "グリッドのレコード選択処理 Start")

        Try
            ' Prc 0 is used after save or code entry and ignores selectNo, recomputing it from the
            ' code box; Prc 1 is used after delete with the index captured beforehand.
            Select Case Prc
                Case 0
                    selectNo = getGridCount()
                    ' A found row other than the first is selected and scrolled to; a result of 0
                    ' falls back to selecting row 0 when the grid has rows.
                    If selectNo <> 0 Then
                        dgv011XMS020F020.Rows(selectNo).Selected = True
                        dgv011XMS020F020.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                        '選択が0件の時、先頭レコードを選択状態にする
                        If dgv011XMS020F020.Rows.Count > 0 Then
                            dgv011XMS020F020.Rows(0).Selected = True
                            dgv011XMS020F020.FirstDisplayedScrollingRowIndex = 0
                        End If
                    End If
                Case 1
                    Select Case selectNo
                        ' An index of 0 changes nothing because the grid's default selection is
                        ' already at the top.
                        Case 0
                        ' When the deleted row was last, its old index now equals RowCount; for
                        ' example, 5 rows, delete index 4, RowCount 4, so row 3 is selected.
                        Case dgv011XMS020F020.RowCount '削除の際2行以上の場合
                            dgv011XMS020F020.Rows(dgv011XMS020F020.RowCount - 1).Selected = True
                            dgv011XMS020F020.FirstDisplayedScrollingRowIndex = dgv011XMS020F020.RowCount - 1
                        ' Otherwise the same index now holds the row after the deleted one; for
                        ' example, deleting index 2 of 5 selects the row that was index 3.
                        Case Is < dgv011XMS020F020.RowCount
                            dgv011XMS020F020.Rows(selectNo).Selected = True
                            dgv011XMS020F020.FirstDisplayedScrollingRowIndex = selectNo
                        Case Else
                    End Select
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "F7キーサブルーチン"
    ''' <summary>
    ''' F7キーサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            ' The base handling runs first; errors from UpdProc are rethrown to the caller instead
            ' of being reported here.
            MyBase.F7KeyProc()

            ' 更新処理
            UpdProc()
        Catch ex As Exception
            Throw
        End Try

        ' True signals that the key was handled.
        Return True

    End Function
#End Region

#Region "F5キーサブルーチン"
    ''' <summary>
    ''' F5キーサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, _
    "F5KeyProc", "Ｆ５キー押下 Start")

        Try

            MyBase.F5KeyProc()
            '削除処理
            DelProc()

        Catch ex As Exception
            ' Unlike F7, delete errors are reported here, and the key still counts as handled.
            ErrorProc(ex, True)
        End Try

        'キーイベントをハンドリングしたことを表す
        Return True

    End Function
#End Region

#Region "EnterProc"
    ''' <summary>
    ''' EnterProc
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.DBG, _
            "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try
            ' Enter copies the row into the inputs only when the grid is the active control and
            ' its current cell lies in a real row and column; every other case is handed to the
            ' base EnterProc.
            If Me.ActiveControl.Name = dgv011XMS020F020.Name Then
                If dgv011XMS020F020.CurrentCell Is Nothing OrElse dgv011XMS020F020.CurrentCell.ColumnIndex < 0 Then
                    Return MyBase.EnterProc()
                Else
                    If dgv011XMS020F020.CurrentCell.RowIndex >= 0 Then
                    Else
                        Return MyBase.EnterProc()
                    End If
                End If

                'データグリッド上で押した場合
                SelXTM_STAFFDIV()
                ' Returning True keeps the base Enter handling from also running for the grid.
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
