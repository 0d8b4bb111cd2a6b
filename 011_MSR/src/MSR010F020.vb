' Shows one saved search's summary and condition list, lets the user edit its title and
' explanation, prints a report for up to five chosen searches, and offers a restore button. The
' constructor stores SearchNo and SearchDt, and Load binds the five combos and calls
' setDispResult, which fills the screen through setSql and clsDB. FormClosing writes the title and
' explanation back through UpdProc when the owner's cancel flag is False, then hands pReturn and
' the search number to the owner through backForm. SearchNo, SearchDt and pReturn are the state
' that these steps share.
Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsDB

Public Class MSR010F020
    Inherits MSR000F010

    ''' <summary>
    ''' Must run before Load, because Load binds every combo to pDt and reads pSearchNo; pReturn
    ''' starts as CANSEL, so any close without the restore button reports a cancel to the owner.
    ''' </summary>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pDt As DataTable)

        InitializeComponent()

        SearchDt = pDt
        SearchNo = pSearchNo

        ' 帰り値に初期値をセットしてください
        Me.pReturn = Enum_FormReturn.CANSEL

    End Sub

    'グローバル定数
    Public Const CST_CMB_KEY As String = "SEARCH_NO"
    Public Const CST_CMB_TEXT As String = "SEARCH_NM"

    ' フィールド
    Private SearchNo As Integer                         '検索番号
    ''' <summary>
    ''' Owned by the form and disposed in FormClosing; the combos get copies of it, not this
    ''' instance.
    ''' </summary>
    Private SearchDt As DataTable                       '検索情報格納用

    ''' <summary>
    ''' Set to OK only by the restore button; FormClosing passes it to the owner's backForm.
    ''' </summary>
    Private pReturn As Enum_FormReturn                  ' 戻り値

    ''' <summary>
    ''' Chooses the statement that setSql prepares: the two SEL_ values become data-adapter selects
    ''' that share the USER_CD and SEARCH_NO parameters, and UPD_INFO and DEL_WORK become non-query
    ''' commands.
    ''' </summary>
    Private Enum ENUM_SQL As Byte
        SEL_INFO                                        ' 検索情報取得用
        SEL_CND                                         ' 検索条件一覧取得用
        UPD_INFO
        DEL_WORK
    End Enum

    Private Sub MSR010F020_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        log(clsSysMst.logLevel.DBG, "MSR010F020_Load", "フォームロード START")

        Me.Cursor = Cursors.WaitCursor
        Try

            With cmb002MSR010F020
                ' Each combo gets its own copy, so the combos keep separate binding positions and
                ' FormClosing can dispose each DataSource on its own.
                .DataSource = SearchDt.Copy
                .setDropDownWidth()
                ' Only the first combo is preselected with the search this form was opened for;
                ' the other four start without a chosen value.
                .SelectedValue = SearchNo
            End With

            With cmb003MSR010F020
                .DataSource = SearchDt.Copy
                .setDropDownWidth()
            End With

            With cmb004MSR010F020
                .DataSource = SearchDt.Copy
                .setDropDownWidth()
            End With

            With cmb005MSR010F020
                .DataSource = SearchDt.Copy
                .setDropDownWidth()
            End With

            With cmb006MSR010F020
                .DataSource = SearchDt.Copy
                .setDropDownWidth()
            End With

            Call New BRIVIVEL.clsGridStyle().setGridHeight(dgv025MSR010F020)

            lbl012MSR010F020.Text = clsMSRCOMMON.getDtItem(SearchDt, SearchNo)

            ' 検索結果情報設定処理
            If setDispResult(SearchNo) = False Then
                ' setDispResult returns False when no MTT_SEARCH_INFO row exists for this user and
                ' search number, and the form is then cancelled.
                Call CancelProc()
            Else
                ' テキストボックスにフォーカス
                Me.txt009MSR010F020.Select()
            End If

        Catch ex As Exception
            ' Any failure during load is reported and also cancels the form.
            Call ErrorProc(ex, True)
            Call CancelProc()

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub MSR010F020_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DBG, "MSR010F020_FormClosing", "フォームクローズ START")

        Try
            Try
                ' The inner Try keeps a failed update from stopping the owner notification below.
                If CType(Me.Owner, TELREMEX.frmBase).getCancelFlg = False Then
                    ' ＤＢ更新
                    Call UpdProc()
                End If

            Catch ex As Exception
                Call ErrorProc(ex, True)

            End Try

            '親フォームでイベントを受け取る
            If Not Me.Owner Is Nothing Then
                '通知メソッドを実行
                With CType(Me.Owner, TELREMEX.frmBase)
                    Call .setCloseFlg()
                    .Select()
                    ' The DictionaryEntry carries this form's name and the search number, so the
                    ' owner can tell which form returned and for which search.
                    Call .backForm(False, pReturn, New DictionaryEntry(Me.Name, SearchNo))
                End With
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            ' Every combo holds a separate copy made in Load, so each DataSource is disposed
            ' individually along with SearchDt.
            With Me
                .SearchDt.Dispose()
                Me.SearchDt = Nothing

                With cmb002MSR010F020
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End With

                With cmb003MSR010F020
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End With

                With cmb004MSR010F020
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End With

                With cmb005MSR010F020
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End With

                With cmb006MSR010F020
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End With

            End With
        End Try

    End Sub

    ''' <summary>
    ''' Serves both print buttons; the second report argument is True only when the sender is
    ''' btn008MSR010F020.
    ''' </summary>
    Private Sub btnPrt_Click(sender As System.Object, e As System.EventArgs) Handles btn008MSR010F020.Click, btn007MSR010F020.Click

        log(clsSysMst.logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            Me.Cursor = Cursors.WaitCursor

            '印刷指定　リスト
            Dim arl As New ArrayList

            ' arl collects the distinct search numbers chosen in the five combos, in combo order
            ' from 002 to 006.
            Try
                '入力チェック　検索項目の重複チェック
                For Each cNm As String In New String( _
                                        ) {cmb002MSR010F020.Name _
                                        , cmb003MSR010F020.Name _
                                        , cmb004MSR010F020.Name _
                                        , cmb005MSR010F020.Name _
                                        , cmb006MSR010F020.Name _
                                        }

                    ' Passing True searches nested containers as well, so a combo placed inside a
                    ' panel is still found.
                    Dim ctl As Control() = Me.Controls.Find(cNm, True)

                    '項目数分以下の処理を実施
                    If ctl.Length > 0 Then

                        With CType(ctl(0), TELREMEX.BT_MultiComboBox)

                            ' Only a selected, non-null and positive value counts, so a blank or
                            ' zero entry is skipped without an error.
                            If .SelectedIndex > -1 AndAlso _
                               (.SelectedValue Is Nothing = False AndAlso IsDBNull(.SelectedValue) = False) AndAlso _
                               CInt(.SelectedValue) > 0 Then

                                ' A repeated number raises E0002 on the later combo and is not
                                ' added again; with 3 chosen in cmb002 and cmb004, arl holds 3
                                ' once and cmb004 is flagged.
                                If arl.Count > 0 AndAlso arl.IndexOf(.SelectedValue) >= 0 Then

                                    '******* エラーメッセージ ******************************
                                    addErrList("E0002", _
                                               ctl(0).Name, _
                                               "印刷指定", _
                                               New String() {"同じ検索番号は", Nothing})
                                    ''*******************************************************
                                Else

                                    arl.Add(.SelectedValue)
                                End If
                            End If

                        End With
                    End If
                Next

                ' When no combo yields a usable value, E0005 is tied to the first combo.
                If arl.Count = 0 Then
                    '******* エラーメッセージ **********************
                    addErrList("E0005", _
                               cmb002MSR010F020.Name, _
                               "印刷指定", _
                               Nothing)
                    '************************************************
                End If


                ' The report is built only when no error was recorded in this click; the title and
                ' explanation text are passed as currently typed, before any save.
                If getErrCount() > 0 Then
                    ' エラーがある場合
                    nextErrForm()
                Else
                    '検索項目が１件でも入力されていれば印刷レポートオブジェクト生成
                    Using rep As New MSR010R010(Me _
                                                , Boolean.Parse(sender.name = "btn008MSR010F020") _
                                                , txt009MSR010F020.Text _
                                                , txt010MSR010F020.Text _
                                                , arl.ToArray
                                               )
                        '印刷処理実行
                        rep.exeReport()
                    End Using
                End If

            Finally
                arl.Clear()
                arl = Nothing
            End Try

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Setting OK before EndProc makes FormClosing report OK to the owner; the title and
    ''' explanation update there still depends on the owner's cancel flag.
    ''' </summary>
    Private Sub btn013MSR010F020_Click(sender As System.Object, e As System.EventArgs) Handles btn013MSR010F020.Click

        Call log(clsSysMst.logLevel.DBG, "btn013MSR010F020_Click", "復元ボタンクリック START")

        Me.Cursor = Cursors.WaitCursor

        Try

            pReturn = Enum_FormReturn.OK

            Call EndProc()

        Catch ex As Exception

            Call ErrorProc(ex, True)

        Finally

            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub dgv025MSR010F020_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv025MSR010F020.CellFormatting

        Call log(clsSysMst.logLevel.DBG, "dgv025MSR010F020_CellFormatting", "一覧セル書式設定 START")

        Try
            ' タブ－項目－条件　上罫線なし

            '1行目の場合抜ける
            If e.RowIndex < 1 Then Exit Try

            ' Blanks a column-0 cell that repeats the row above, so grouped values show once; tab
            ' values "A","A","B" display as "A","","B". Row 0 is never blanked because it has no
            ' row above.
            If chkCellValue(e.ColumnIndex, e.RowIndex) Then
                e.Value = String.Empty
                e.FormattingApplied = True
            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    Private Sub dgv025MSR010F020_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv025MSR010F020.CellPainting

        Call log(clsSysMst.logLevel.DBG, "dgv025MSR010F020_CellPainting", "一覧セル描画 START")

        Try

            ' The bottom border is removed on every painted cell, so each cell's separation comes
            ' only from its top border.
            e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None

            If e.RowIndex < 1 Or e.ColumnIndex < 0 Then Exit Try

            ' タブ－項目－条件　上罫線なし
            If chkCellValue(e.ColumnIndex, e.RowIndex) Then
                ' A repeated column-0 cell loses its top border and visually merges with the cell
                ' above; other cells take the grid's normal top border.
                e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.None
            Else
                e.AdvancedBorderStyle.Top = dgv025MSR010F020.AdvancedCellBorderStyle.Top
            End If

        Catch ex As Exception

            Call ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the info row exists; when it does not, the function ends without a
    ''' Return and yields False. Exceptions go back to Load.
    ''' </summary>
    Private Function setDispResult(ByVal SearchNo As Integer) As Boolean

        Call log(clsSysMst.logLevel.DBG, "setDispResult", "検索結果情報表示 START")

        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Call setSql(db, ENUM_SQL.SEL_INFO, SearchNo)

                Using dt As New DataTable
                    db.execQueryDa(dt)

                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            ' ToString turns a database NULL into an empty string instead of
                            ' throwing.
                            txt009MSR010F020.Text = .Item("TITLE").ToString
                            txt010MSR010F020.Text = .Item("EXPLANATION").ToString

                            '処理日時
                            If IsDate(.Item("START_DT")) Then
                                ' When START_DT is not a date, both labels keep their existing
                                ' text.
                                lbl015MSR010F020.Text = CDate(.Item("START_DT")).ToString("yyyy/MM/dd")
                                lbl016MSR010F020.Text = CDate(.Item("START_DT")).ToString("HH:mm:ss")
                            End If

                            ' Counts are shown with thousands separators, so 12345 becomes
                            ' "12,345"; a NULL count makes CInt throw, which cancels the form
                            ' through Load.
                            lbl020MSR010F020.Text = CInt(.Item("PATIENT_NUM")).ToString("#,##0")  '患者数
                            lbl021MSR010F020.Text = CInt(.Item("HSP_HISTORY_NUM")).ToString("#,##0")  '入退院歴数
                            lbl022MSR010F020.Text = CInt(.Item("CH_NUM")).ToString("#,##0")  '科歴数

                            lbl024MSR010F020.Text = .Item("CND_NM").ToString   '条件
                            ' All three count labels start inactive, and at most one is
                            ' highlighted by MAIN_TABLE_CD; an unknown code leaves all three
                            ' inactive.
                            Dim cArr() As Color = New System.Drawing.Color() { _
                                clsConst.CST_INACTIVE_BACK_COLOR, _
                                clsConst.CST_INACTIVE_BACK_COLOR, _
                                clsConst.CST_INACTIVE_BACK_COLOR}

                            ' CStr of an enum value gives its numeric text, so MAIN_TABLE_CD is
                            ' compared as the number's string form.
                            Select Case .Item("MAIN_TABLE_CD").ToString

                                Case CStr(clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO)  '患者テーブル
                                    cArr(0) = clsConst.CST_SEARCH_ACTIVE_COLOR

                                Case CStr(clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP)   '入退院テーブル
                                    cArr(1) = clsConst.CST_SEARCH_ACTIVE_COLOR

                                Case CStr(clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH)  '科テーブル
                                    cArr(2) = clsConst.CST_SEARCH_ACTIVE_COLOR

                            End Select

                            lbl020MSR010F020.BackColor = cArr(0)
                            lbl021MSR010F020.BackColor = cArr(1)
                            lbl022MSR010F020.BackColor = cArr(2)

                            '復元が使用できるか
                            If Debugger.IsAttached Then
                                btn013MSR010F020.Enabled = True
                            ElseIf CInt(.Item("CTRL_CD").ToString.Substring(7)) >= 10 AndAlso CInt(.Item("CTRL_CD").ToString.Substring(7)) <= 90 Then
                                btn013MSR010F020.Enabled = True
                            Else
                                btn013MSR010F020.Enabled = False
                            End If

                        End With

                        ' Conditions load only after the info row is found, reusing the same
                        ' connection with the same search number.
                        Call setSql(db, ENUM_SQL.SEL_CND, SearchNo)

                        Using dt1 As New DataTable
                            db.execQueryDa(dt1)

                            ' The copy keeps the grid's data alive after dt1 is disposed at the
                            ' end of this Using.
                            dgv025MSR010F020.DataSource = dt1.Copy()

                        End Using

                        Return True
                    End If
                End Using
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Runs two commands on one connection: first the title and explanation update, then the
    ''' deletion of this host's work rows. Errors are rethrown to FormClosing, which reports them.
    ''' </summary>
    Private Sub UpdProc()

        Call log(clsSysMst.logLevel.DBG, "UpdProc", "更新処理 START")

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' setSql reads the arguments by position: val(0) is the search number, val(1) the
                ' title and val(2) the explanation.
                Call setSql(db, ENUM_SQL.UPD_INFO, SearchNo, txt009MSR010F020.Text, txt010MSR010F020.Text)
                db.execNonQuery()

                Call setSql(db, ENUM_SQL.DEL_WORK)
                db.execNonQuery()

            End Using                                        '---<clsDB>---E

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' For SEL_INFO and SEL_CND only the adapter SQL is set inside the Select, and the shared
    ''' adapter parameters are added after it. UPD_INFO and DEL_WORK set their own command
    ''' parameters and leave early. val(0) must be the search number for every type except DEL_WORK.
    ''' </summary>
    Private Sub setSql(ByRef db As clsDB, ByVal type As ENUM_SQL, ParamArray val() As Object)

        Call log(clsSysMst.logLevel.DBG, "setSql", "ＳＱＬ設定 START")

        Try

            With db
                Select Case type

                    Case ENUM_SQL.SEL_INFO

                        .setSQLDa("SELECT START_DT,PATIENT_NUM,HSP_HISTORY_NUM,CH_NUM,MAIN_TABLE_CD,CND_NM,CTRL_CD" & _
                                   ",TITLE,EXPLANATION " & _
                                  " FROM MTT_SEARCH_INFO" & _
                                  " WHERE USER_CD   = @USER_CD" & _
                                  "   AND SEARCH_NO = @SEARCH_NO", False)


                    Case ENUM_SQL.SEL_CND

                        .setSQLDa("SELECT TAB_NM,ITEM_NM,SQL_NM,SQL_PLUS_NM " & _
                           " FROM MTT_SEARCH_CND" & _
                           " WHERE USER_CD   = @USER_CD" & _
                           "   AND SEARCH_NO = @SEARCH_NO" & _
                           " ORDER BY SEARCH_NO", False)



                    Case ENUM_SQL.UPD_INFO
                        '検索情報　タイトル・説明文更新
                        .setSQL("UPDATE MTT_SEARCH_INFO" & _
                                " SET TITLE          = @TITLE" & _
                                ",EXPLANATION    =@EXPLANATION" & _
                                ",LASTUPDUSER_CD =@USER_CD" & _
                                ",LASTUPD_DT     =@LASTUPD_DT " & _
                                " FROM MTT_SEARCH_INFO" & _
                                " WHERE USER_CD   = @USER_CD" & _
                                "   AND SEARCH_NO = @SEARCH_NO", False)
                        .setParam("@TITLE", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@TITLE", val(1))
                        .setParam("@EXPLANATION", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@EXPLANATION", val(2))
                        .setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@USER_CD", _userID)
                        .setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@SEARCH_NO", val(0))
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                        .setVal("@LASTUPD_DT", Date.Now)
                        ' Leaving here skips the adapter parameter block, which belongs only to
                        ' the two selects.
                        Exit Sub

                    Case ENUM_SQL.DEL_WORK
                        ' Work rows are tied to the host name, so only this machine's rows are
                        ' removed.
                        .setSQL("DELETE FROM MTW_SEARCH_CND_WORK WHERE HOST_NM=@HOST_NM", False)
                        .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                        Exit Sub

                End Select

                ' Reached only for SEL_INFO and SEL_CND; both filter by the current user, so
                ' another user's search number finds no rows.
                .setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@USER_CD", _userID)
                .setParamDa("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                .setValDa("@SEARCH_NO", val(0))

            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only for column 0 when the cell and the cell in the row above are both non-null
    ''' and their text is equal; every other column falls through and returns False. Callers must
    ''' pass a row of 1 or more.
    ''' </summary>
    Private Function chkCellValue(ByVal col As Integer, ByVal row As Integer) As Boolean
        Try
            '対象列が０列目の場合
            If col = 0 Then

                Dim objCutRow As DataGridViewCell = dgv025MSR010F020(col, row)
                Dim objUpRow As DataGridViewCell = dgv025MSR010F020(col, row - 1)

                If Not objCutRow.Value Is Nothing And Not objUpRow.Value Is Nothing Then

                    '対象行の値と一つ上の行の値が等しい場合
                    If objCutRow.Value.ToString = objUpRow.Value.ToString Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
