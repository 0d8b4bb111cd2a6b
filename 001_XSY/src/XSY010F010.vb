' Lists the start-status records of other hosts in a grid and lets the user delete the selected
' record. Load creates the grid style and sort helpers, registers per-column sort rules, and binds
' the grid to the DataTable from getQUAVOTEC_STARTSTATUS. Shown then disables the delete button if
' that table is empty. The delete button and F5 both go through DelProc, which asks for
' confirmation, removes the current row by its HOST_NM, START_DT and FNC_CD values, and rebinds a
' fresh query. Header clicks sort through the shared cliGridSort, and closing the form detaches
' the data source and releases both helpers.
Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst

Public Class XSY010F010
    '------------------------------------------------------------------------------------------
    '   起動状況管理画面
    '------------------------------------------------------------------------------------------
    Private cliGridStyle As BRIVIVEL.clsGridStyle
    ''' <summary>
    ''' Holds the sort rules registered in setGridSortCriteria, keyed by column DataPropertyName; it
    ''' is created in Load and set to Nothing when the form closes.
    ''' </summary>
    Private cliGridSort As BRIVIVEL.clsGridSort

#Region "【初期処理】"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    '*****************************************************************************************
    '　機能：初期処理メソッド
    '　引数：Ａｒｇ１，Ａｒｇ２
    '　戻値：なし
    '*****************************************************************************************
    Private Sub XSY010F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call log(logLevel.NRM, "XSY010F010_Load", "起動状況管理画面＿初期設定 Start")

        Try

            ' The sort helper has to exist before setGridSortCriteria runs, because that method
            ' adds its rules straight to cliGridSort.
            Me.cliGridStyle = New BRIVIVEL.clsGridStyle
            Me.cliGridSort = New BRIVIVEL.clsGridSort

            Call cliGridStyle.setGridHeight(dgv003XSY010F010)

            Call setGridSortCriteria()

            'グリッド列自動生成を停止
            dgv003XSY010F010.AutoGenerateColumns = False
            'データソースの設定
            dgv003XSY010F010.DataSource = getQUAVOTEC_STARTSTATUS()

        Catch ex As Exception

            'エラーログ出力
            Call ErrorProc(ex, True)
            ' Any failure during setup is logged through ErrorProc, and EndProc is then called
            ' instead of going on with the grid.
            Call EndProc()

        End Try

    End Sub
    '*****************************************************************************************
    '　機能：Formの表示後イベント
    '　引数：なし
    '　戻値：なし
    '*****************************************************************************************
    Private Sub XSY010F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        Call log(logLevel.NRM, "XSY010F010_Load", "起動状況管理画面＿初期設定 Start")

        ' This check only ever disables the button and never re-enables it, so a table that is
        ' empty at first display leaves deletion unavailable. The CType casts assume the data
        ' source is a DataTable; any other type throws, and the error lands in the Catch below.
        Try
            '起動状況管理テーブルにレコードがあるか判断
            If dgv003XSY010F010.DataSource IsNot Nothing AndAlso _
                CType(dgv003XSY010F010.DataSource, DataTable) IsNot Nothing AndAlso _
                CType(dgv003XSY010F010.DataSource, DataTable).Rows.Count <> 0 Then
            Else
                btn001XSY010F010.Enabled = False
            End If

            dgv003XSY010F010.Focus()

        Catch ex As Exception

            'エラーログ出力
            Call ErrorProc(ex, True)
            Call EndProc()

        End Try

    End Sub
#End Region

#Region "【終了処理】"
    '*****************************************************************************************
    '　機能：クロースメソッド
    '　引数：なし
    '　戻値：なし
    '*****************************************************************************************
    Private Sub XSY010F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Call log(logLevel.NRM, "XMS020F010_FormClosing", "職員マスタ画面＿閉じる Start")

        Try

            ' The Finally block detaches the grid and drops both helpers even if setCloseFlg
            ' throws. e.Cancel is never set, so an error here is logged but does not stop the form
            ' from closing.
            Call setCloseFlg()

        Catch ex As Exception

            'エラーログ出力
            Call ErrorProc(ex, True)

        Finally

            dgv003XSY010F010.DataSource = Nothing
            Me.cliGridStyle = Nothing
            Me.cliGridSort = Nothing

        End Try

    End Sub
#End Region

#Region "【コントロールイベント】"
    '*****************************************************************************************
    '　機能：btn004XSY000F010_Clickイベント
    '　引数：Ａｒｇ１，Ａｒｇ２
    '　戻値：なし
    '*****************************************************************************************
    Private Sub btn004XSY000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004XSY000F010.Click

        Call log(logLevel.NRM, "btn004XSY000F010_Click", "終了ボタンクリック Start")

        ' The exit button routes to EndProc, the same call F12KeyProc makes, but here any error is
        ' logged rather than passed on.
        Try

            '終了処理
            Call EndProc()

        Catch ex As Exception

            'エラーログ出力
            Call ErrorProc(ex, True)

        End Try

    End Sub
    '*****************************************************************************************
    '　機能：btn001XSY010F010_Clickイベント
    '　引数：Ａｒｇ１，Ａｒｇ２
    '　戻値：なし
    '*****************************************************************************************
    Private Sub btn001XSY010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001XSY010F010.Click

        Call log(logLevel.NRM, "btn001XSY010F010_Click", "削除ボタンクリック Start")

        ' The delete button and F5 share DelProc, so the enabled check and the confirmation inside
        ' it apply to both.
        Try

            '削除処理
            Call DelProc()

        Catch ex As Exception

            'エラーログ出力
            Call ErrorProc(ex, True)

        End Try

    End Sub
    '*****************************************************************************************
    '　機能：ヘッダークリック（SORT）
    '　引数：Ａｒｇ１，Ａｒｇ２
    '　戻値：なし
    '*****************************************************************************************
    Private Sub dgv003XSY010F010_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv003XSY010F010.ColumnHeaderMouseClick

        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "ヘッダークリック（SORT）　START")

        Try
            ' The cursor reset sits in the inner Finally, so it also runs on both early Exit Sub
            ' paths, not just after sorting or an error.
            Me.Cursor = Cursors.WaitCursor

            Try
                'データがない場合、処理を抜ける
                If CType(sender, DataGridView).Rows.Count <= 0 Then
                    Exit Sub

                End If

                'ソート不可の場合、処理を抜ける
                If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                    Exit Sub

                End If

                Call cliGridSort.SortRow(CType(sender, DataGridView), _
                                         CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, _
                                         e.ColumnIndex)
            Catch ex As Exception
                'エラーログ出力
                Call ErrorProc(ex, True)

            Finally
                Me.Cursor = Cursors.Default
            End Try

        Catch ex As Exception
            'エラーログ出力
            Call ErrorProc(ex, True)

        End Try

    End Sub
#End Region

#Region "【内部メソッド】"
    '************************************************************************************************
    '機能:ソート条件設定
    '引数:
    '戻値:
    '機能説明:
    '     :
    '備考  :
    '************************************************************************************************
    Private Sub setGridSortCriteria()

        Call log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "独自ソート条件作成 Start")

        Dim cliCriteria As System.Collections.ArrayList

        Try
            ' Each entry maps a column key to an ordered list of field and direction pairs, all
            ' ascending here. Some keys sort by a different or extra field: STAFF_NM sorts by
            ' USER_CD, and FNC_NM sorts by FNC_CD then FNC_NM, so names follow the order of their
            ' codes.
            cliCriteria = New ArrayList
            cliCriteria.Add(New DictionaryEntry("HOST_NM", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("HOST_NM", cliCriteria)

            cliCriteria = New ArrayList
            cliCriteria.Add(New DictionaryEntry("START_DT", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("START_DT", cliCriteria)

            cliCriteria = New ArrayList
            cliCriteria.Add(New DictionaryEntry("PRD_NO", clsGridSort.Enum_SortType.SortAsc))
            cliCriteria.Add(New DictionaryEntry("PRD_NM", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("PRD_NM", cliCriteria)

            cliCriteria = New ArrayList
            cliCriteria.Add(New DictionaryEntry("FNC_CD", clsGridSort.Enum_SortType.SortAsc))
            cliCriteria.Add(New DictionaryEntry("FNC_NM", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("FNC_NM", cliCriteria)

            cliCriteria = New ArrayList
            cliCriteria.Add(New DictionaryEntry("USER_CD", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("STAFF_NM", cliCriteria)

            cliCriteria = New ArrayList
            cliCriteria.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortAsc))
            cliGridSort.Add("PATIENT_NO", cliCriteria)

        Catch ex As Exception
            ' Rethrown so that Load's handler logs the error and calls EndProc.
            Throw

        End Try

    End Sub
    '************************************************************************************************
    '　機能:削除処理
    '　引数:なし
    '　戻値:なし
    '　機能説明:
    '　備考  :
    '************************************************************************************************
    Private Function DelProc() As Boolean

        Call log(logLevel.DBG, "DelProc", "削除処理 Start")

        ' Checking Enabled first means F5 does nothing once the table has been found empty, and
        ' the confirmation is only shown while the button is usable. After a delete the grid is
        ' rebound to a fresh query, and the button is disabled if no rows remain.
        Try
            '削除ボタンが※使用可能（削除）で、確認メッセージで「はい」が選択された場合
            If btn001XSY010F010.Enabled AndAlso _
                confMsg("Q0005", New String() {"削除", Nothing}) = MsgBoxResult.Yes Then

                '削除を行う
                Call delQUAVOTEC_STARTSTATUS()

                '起動状況管理テーブルを再検索
                dgv003XSY010F010.DataSource = getQUAVOTEC_STARTSTATUS()

                '起動状況管理テーブルにレコードがあるか判断
                If dgv003XSY010F010.DataSource IsNot Nothing AndAlso _
                    CType(dgv003XSY010F010.DataSource, DataTable) IsNot Nothing AndAlso _
                    CType(dgv003XSY010F010.DataSource, DataTable).Rows.Count <> 0 Then
                Else
                    btn001XSY010F010.Enabled = False
                End If
            End If

        Catch ex As Exception
            ' Errors, including the single-row check in delQUAVOTEC_STARTSTATUS, go to the caller.
            ' In that case the grid is not requeried and keeps showing its old rows.
            Throw

        End Try

    End Function
    '************************************************************************************************
    '　機能:起動状況管理マスタを取得
    '　引数:なし:
    '　戻値:
    '　機能説明:
    '      :
    '　備考  : 起動状況管理画面
    '**********************************************************************************************
    Private Function getQUAVOTEC_STARTSTATUS() As DataTable

        Call log(logLevel.DBG, "getQUAVOTEC_STARTSTATUS", "検索処理 Start")

        ' The result variable starts as an empty DataTable and is passed to execQueryDa for the
        ' query result.
        getQUAVOTEC_STARTSTATUS = New DataTable
        Try

            ' The LEFT JOINs keep every start-status row even when no patient or staff row
            ' matches; PATIENT_NM or STAFF_NM then comes back null. Rows whose HOST_NM equals
            ' CST_STARTSTATUS_MANEGEMENT are left out, and the initial order uses the same three
            ' columns that identify a row for deletion.
            Using cliDB As New clsDB(ctlConfigData, False)
                '実行するSQLを設定
                cliDB.setSQLDa("SELECT HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM," & _
                                "QUAVOTEC_STARTSTATUS.PATIENT_NO,QUAVOTEC_BASICINFO.PATIENT_NM,USER_CD,STAFF_NM" & _
                                " FROM QUAVOTEC_STARTSTATUS" & _
                                " LEFT JOIN QUAVOTEC_BASICINFO" & _
                                " ON QUAVOTEC_STARTSTATUS.PATIENT_NO=QUAVOTEC_BASICINFO.PATIENT_NO" & _
                                " LEFT JOIN XTM_STAFF ON USER_CD=STAFF_CD" & _
                                " WHERE HOST_NM<>@HOST_NM" & _
                                " ORDER BY HOST_NM,START_DT,FNC_CD", False)

                'パラメータ設定
                cliDB.setParamDa("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)

                ' The excluded host name is bound as a parameter rather than being joined into the
                ' SQL text.
                cliDB.setValDa("@HOST_NM", CST_STARTSTATUS_MANEGEMENT)

                cliDB.execQueryDa(getQUAVOTEC_STARTSTATUS)

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Function
    '************************************************************************************************
    '　機能:起動状況管理マスタデータを削除する
    '　引数:なし:
    '　戻値:
    '　機能説明:
    '      :
    '　備考  : 起動状況管理画面
    '************************************************************************************************
    Private Sub delQUAVOTEC_STARTSTATUS()

        Call log(logLevel.DBG, "delQUAVOTEC_STARTSTATUS", "起動状況管理データ削除 Start")

        Dim intRet As Integer 'クエリー戻り値

        Try

            ' The Using block disposes cliDB whether the delete succeeds or throws.
            Using cliDB As New clsDB(ctlConfigData, False)

                Try

                    '更新対象更新
                    cliDB.setSQL("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM=@HOST_NM " & _
                                 "AND START_DT=@START_DT AND FNC_CD=@FNC_CD", False)

                    'パラメータ設定
                    cliDB.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                    cliDB.setParam("@START_DT", clsDB.Enum_dbType.dbDateTime)
                    cliDB.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)

                    'パラメータ設定
                    For Each row As DataGridViewColumn In Me.dgv003XSY010F010.Columns
                        ' Cells are found by DataPropertyName rather than by fixed column
                        ' position, so reordering the grid columns does not change which cell
                        ' feeds each parameter. Every value comes from the current row, which must
                        ' exist. The third argument is True when the cell's text is empty.
                        Select Case row.DataPropertyName
                            Case "HOST_NM"
                                cliDB.setVal("@HOST_NM", _
                                             Me.dgv003XSY010F010.Rows(Me.dgv003XSY010F010.CurrentRow.Index).Cells(row.Index).Value, _
                                             String.IsNullOrEmpty(CStr(Me.dgv003XSY010F010.Rows(Me.dgv003XSY010F010.CurrentRow.Index).Cells(row.Index).Value)))

                            Case "START_DT"
                                cliDB.setVal("@START_DT", _
                                             Me.dgv003XSY010F010.Rows(Me.dgv003XSY010F010.CurrentRow.Index).Cells(row.Index).Value, _
                                             String.IsNullOrEmpty(CStr(Me.dgv003XSY010F010.Rows(Me.dgv003XSY010F010.CurrentRow.Index).Cells(row.Index).Value)))

                            Case "FNC_CD"
                                cliDB.setVal("@FNC_CD", _
                                             Me.dgv003XSY010F010.Rows(Me.dgv003XSY010F010.CurrentRow.Index).Cells(row.Index).Value, _
                                             String.IsNullOrEmpty(CStr(Me.dgv003XSY010F010.Rows(Me.dgv003XSY010F010.CurrentRow.Index).Cells(row.Index).Value)))

                        End Select
                    Next

                    'SQL実行
                    intRet = cliDB.execNonQuery(False)
                    '更新結果判定（登録結果:1以外の値が返ってきたらエラー）
                    If intRet <> 1 Then
                        ' Exactly one row must match the three-column key. A count of zero, for
                        ' example when the record no longer exists, or any count above one is
                        ' treated as failure.
                        Throw New Exception("起動状況管理データの削除に失敗しました。")
                    End If

                Catch ex As Exception
                    'ロールバック処理
                    If cliDB.statTran() Then cliDB.ctlTran(clsDB.Enum_TranMode.RollBack)
                    ' A rollback is attempted only when statTran returns True, and the original
                    ' exception is then rethrown.
                    Throw

                End Try

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub
    '*****************************************************************************************
    '　機能：Ｆ５押下時処理
    '　引数：なし
    '　戻値：なし
    '*****************************************************************************************
    Public Overrides Function F5KeyProc() As Boolean

        Call log(logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")

        Try
            ' Unlike the button handler, F5 does not log errors here; they are rethrown to the
            ' caller. True is returned only when DelProc finishes without throwing, whether or not
            ' anything was actually deleted.
            Call DelProc()

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function
    '*****************************************************************************************
    '　機能：Ｆ12押下時処理
    '　引数：なし
    '　戻値：なし
    '*****************************************************************************************
    Public Overrides Function F12KeyProc() As Boolean

        Call log(logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            ' This follows the same route as the exit button's EndProc call, except that errors
            ' are passed on instead of being logged here, and True is returned only after EndProc
            ' finishes without throwing.
            Call EndProc()

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function
#End Region

End Class
