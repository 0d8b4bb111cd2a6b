' Manages the return-reminder list and its preparation list on a partial form. It removes summary
' rows from the loaded reminder table, builds sort strings for the grid and for its column-sort
' criteria, checks the input, and writes the reminder date to lend records inside one transaction.
' Every sort string starts from GetBackOrder, passes through the C_BACK_ORDER lookup, and feeds
' DataView.Sort, GetSortOrderBack and cliGridSort. pdtBack is the shared table: it is read again
' from the grid's DataSource before re-sorting or updating, edited row by row, then accepted or
' rejected and bound again. The preparation section clears its list and enables buttons according
' to the grid's row count and the updated state of its rows.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Text

Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region "定数＆変数宣言"

    ''' <summary>ソート指定文言：降順指定</summary>
    Private Const CST_SORT_DESC As String = " DESC"

#End Region

#Region "返却督促"
    ''' <summary>
    ''' （返却督促）サマリデータの削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelSummaryData()

        ' Removes rows with LENDITEM_CD 2 and MAIN_DPM_FLG 0 from pdtBack, but only when
        ' pReturnBaseDay_Summary is 3. Any other setting, or an empty or Nothing table, leaves the
        ' table untouched.
        log(TELREMEX.clsSysMst.logLevel.NRM, "DelSummaryData", "（返却督促）サマリデータの削除 Start")
        Try
            'サマリ設定が３(貸出物マスタの管理対象日数)以外は処理対象外
            If pReturnBaseDay_Summary <> 3 Then
                Exit Sub
            End If

            '対象データ無しの場合は処理対象外
            If pdtBack Is Nothing OrElse pdtBack.Rows.Count = 0 OrElse pdtBack.Select("LENDITEM_CD = '2' AND MAIN_DPM_FLG = 0").Length = 0 Then
                ' The Select pre-check skips the loop when no row matches, so a table without
                ' summary rows is never scanned.
                Exit Sub
            End If

            ' The loop runs from the last index down, so indexes stay valid when Delete removes an
            ' added row from the collection at once. Rows that were already unchanged are only
            ' marked Deleted until AcceptChanges.
            For i As Int32 = pdtBack.Rows.Count - 1 To 0 Step -1

                Dim dr As DataRow = pdtBack.Rows(i)
                ' Both values are compared as text ("2" and "0"), so numeric and string column
                ' types match alike.
                If dr("LENDITEM_CD").ToString = 2.ToString AndAlso dr("MAIN_DPM_FLG").ToString = 0.ToString Then
                    '有り所有物（サマリデータ）の行を削除
                    dr.Delete()
                End If
                dr = Nothing
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' （返却督促）検索時のSQLソート文言取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSqlOrderBack() As String

        ' Reads the current sort mode from GetBackOrder and hands it to the overload.
        log(TELREMEX.clsSysMst.logLevel.NRM, "GetSqlOrderBack", "（返却督促）検索時のSQLソート文言取得 Start")

        Try
            Dim pSortMode As Enum_BackOrder = Me.GetBackOrder()
            Return Me.GetSqlOrderBack(pSortMode)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' （返却督促）検索時のSQLソート文言取得
    ''' </summary>
    ''' <param name="pSortMode">ソート順</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSqlOrderBack(ByVal pSortMode As Enum_BackOrder) As String

        log(TELREMEX.clsSysMst.logLevel.NRM, "GetSqlOrderBack", "（返却督促）検索時のSQLソート文言取得 Start")

        Dim sOrder As String = String.Empty

        Try
            ' The sort string comes only from the C_BACK_ORDER lookup for pSortMode. Any failure
            ' in the lookup is rethrown unchanged.
            sOrder = C_BACK_ORDER(pSortMode)

        Catch ex As Exception
            Throw
        End Try

        Return sOrder

    End Function

    ''' <summary>
    ''' （返却督促）督促先選択に伴うソート
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetReSortBack() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "SetReSortBack", "（返却督促）督促先選択に伴うソート Start")

        Try

            'ソート文字列取得
            Dim pSortMode As Enum_BackOrder = Me.GetBackOrder()
            Dim sSQLOrder As String = Me.GetSqlOrderBack(pSortMode)

            ' The table is read again from the grid so the sort applies to the rows currently
            ' shown. Setting DefaultView.Sort reorders the view only, not the Rows collection.
            ' AcceptChanges then commits pending edits and deletions, such as rows removed by
            ' DelSummaryData.
            pdtBack = CType(Me.dgv120ZALVANO020F010.DataSource, DataTable)
            '検索データ無しの場合は処理対象外
            If pdtBack IsNot Nothing Then
                'データの再ソート
                pdtBack.DefaultView.Sort = sSQLOrder
                pdtBack.AcceptChanges()
                Me.dgv120ZALVANO020F010.DataSource = pdtBack
            End If
            ' Row formatting and print controls are reapplied after every re-sort, even when the
            ' grid has no table. The function returns True unless an exception is thrown.
            Me.SetFormatGridRow(Me.dgv120ZALVANO020F010, htDgvColNmBack)

            SetControlPrintBack()

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' （返却督促）ソート文字列付加
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>呼び出し元であらかじめqueryをチェックのこと</remarks>
    Private Function GetSortOrderBack(ByVal strSort As String) As String

        ' Builds a comma-separated sort string in three parts: grouping columns for the current
        ' mode, each item of strSort mapped through SortBeforeBack, and fixed tiebreakers. strSort
        ' must not be Nothing, because it is split directly. Example: mode BorrowerDiv and strSort
        ' "X DESC", where SortBeforeBack(k) is "X", SortAfterKey1Back(k) is empty and
        ' SortAfterKey2Back(k) is "Y". The result is "BORROWERDIV_DSPORDER,BORROWER_DIV,Y
        ' DESC,PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC".
        log(TELREMEX.clsSysMst.logLevel.NRM, "GetSortOrderBack", "（返却督促）ソート文字列付加 Start")

        Dim sbOrder As New System.Text.StringBuilder(0)
        Dim al As New ArrayList(0)
        'ソート順定数
        Dim pSortMode As Enum_BackOrder

        Try

            'ソート順の取得
            pSortMode = Me.GetBackOrder()

            ' Any mode other than these three adds no grouping columns, so the sort starts with
            ' the items of strSort.
            Select Case pSortMode
                Case Enum_BackOrder.BorrowerDiv
                    al.Add("BORROWERDIV_DSPORDER")
                    al.Add("BORROWER_DIV")
                Case Enum_BackOrder.Borrower
                    al.Add("BORROWER_DSPORDER")
                    al.Add("BORROWER_CD")
                    al.Add("BORROWERDIV_DSPORDER")
                    al.Add("BORROWER_DIV")
                Case Enum_BackOrder.LendLct
                    al.Add("LCT_DSPORDER")
                    al.Add("LCT_CD")
            End Select

            For Each item As String In strSort.Split(","c)
                Dim Dupl As Boolean = False

                For i As Integer = 0 To SortBeforeBack.Length - 1
                    ' The item is matched without its " DESC" suffix, so ascending and descending
                    ' items share one mapping. The Replace calls below keep the suffix, and only
                    ' the first matching index is used.
                    If SortBeforeBack(i) = item.Replace(CST_SORT_DESC, String.Empty) Then

                        ' When SortAfterKey1Back has no entry at this index, only the
                        ' SortAfterKey2Back column replaces the item.
                        If Not String.IsNullOrEmpty(SortAfterKey1Back(i)) Then '準遠隔対応
                            al.Add(item.Replace(SortBeforeBack(i), SortAfterKey1Back(i)))
                        End If
                        al.Add(item.Replace(SortBeforeBack(i), SortAfterKey2Back(i)))

                        Dupl = True
                        Exit For
                    End If
                Next

                '必ず事前に追加しているため重複条件に入らない場合は「患者番号」関連のコードとして追加
                If Dupl = False Then
                    ' Items with no match in SortBeforeBack are passed through unchanged,
                    ' including any " DESC".
                    al.Add(item)
                End If

            Next

            'すべてデータの状態が異なっても画面表示の状態では同一になる場合があるため
            '条件ソート優先として[患者番号][HSP履歴番号][CH番号]を追加する
            al.Add("PATIENT_NO")
            ' The tiebreakers are appended even if strSort already named these columns, so a
            ' column can appear twice.
            al.Add("HSP_HISTORY_NO DESC")
            al.Add("CH_NO DESC")

            ' Each item is prefixed with a comma and the first comma is cut off at return. At
            ' least the three tiebreakers are always present, so Substring(1) never gets an empty
            ' string.
            For i As Integer = 0 To al.Count - 1
                sbOrder.Append("," & al(i).ToString())
            Next

            al = Nothing

        Catch ex As Exception
            Throw
        End Try

        '頭のコンマを取り除く
        Return sbOrder.ToString().Substring(1)

    End Function

    ''' <summary>
    ''' （返却督促）ソート配列設定処理
    ''' </summary>
    ''' <param name="sDataPropertyNm">絞込み対象のカラムのプロパティ DataPropertyName</param>
    Private Sub SetGridSortCriteriaBack(ByVal sDataPropertyNm As String)

        ' Turns the current sort string into a list of (column, ascending/descending) entries and
        ' registers it in cliGridSort under sDataPropertyNm. The list is built from scratch
        ' because cliGridSort is cleared first.
        log(TELREMEX.clsSysMst.logLevel.NRM, "SetGridSortCriteriaBack", "（返却督促）ソート配列設定処理 Start")

        Dim al As New ArrayList(0)
        Dim st As BRIVIVEL.clsGridSort.Enum_SortType 'ソート種別（昇順／降順）
        Dim displayField As String 'ソートする列名
        Dim objSortKeyItem As ZALVANO020F010.SortKeyItem

        Try
            cliGridSort.Clear()

            Dim qSortSource() As String = Me.GetSqlOrderBack().Trim().Split(","c)
            objSortKeyItem = Me.GetGridSortKeyItem(sDataPropertyNm)

            For iCt As Integer = 0 To qSortSource.GetUpperBound(0)
                ' A trailing " DESC" selects descending and is stripped. Example: "HSP_HISTORY_NO
                ' DESC" becomes the column HSP_HISTORY_NO with SortDesc, while "CH_NO" stays CH_NO
                ' with SortAsc.
                If qSortSource(iCt).EndsWith(CST_SORT_DESC) Then
                    '降順
                    st = BRIVIVEL.clsGridSort.Enum_SortType.SortDesc
                    displayField = qSortSource(iCt).Replace(CST_SORT_DESC, String.Empty)
                Else
                    '昇順
                    st = BRIVIVEL.clsGridSort.Enum_SortType.SortAsc
                    displayField = qSortSource(iCt)
                End If

                ' At the PATIENT_NO position, the key item's display-order column (when set) and
                ' its code column are inserted ascending. PATIENT_NO itself is then added by the
                ' check below, unless it equals one of those two. Example: with Item_DspOrder "A"
                ' and Item_Cd "B", the list gets A asc, B asc, then PATIENT_NO.
                If displayField = "PATIENT_NO" Then
                    If Not String.IsNullOrEmpty(objSortKeyItem.Item_DspOrder) Then
                        al.Add(New DictionaryEntry(objSortKeyItem.Item_DspOrder, BRIVIVEL.clsGridSort.Enum_SortType.SortAsc)) 'Add
                    End If
                    'DSPORDERと同じソート順で昇降試行
                    '検索で "PATIENT_NO" と "LCT_DSPORDER" のように昇降が異なる場合を想定
                    al.Add(New DictionaryEntry(objSortKeyItem.Item_Cd, BRIVIVEL.clsGridSort.Enum_SortType.SortAsc)) 'Add
                End If

                ' The key item's display-order and code columns are skipped wherever else they
                ' occur. They enter the list only at the PATIENT_NO position, and always
                ' ascending.
                If displayField <> objSortKeyItem.Item_DspOrder AndAlso displayField <> objSortKeyItem.Item_Cd Then
                    al.Add(New DictionaryEntry(displayField, st)) 'Add
                End If

            Next

            'ソート指定確定
            cliGridSort.Add(sDataPropertyNm, al)

        Catch ex As Exception
            Throw
        Finally
            al = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' （返却督促）更新時チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkUpdateBack() As Boolean
        ' Runs control validation first and stops on failure. It then collects every
        ' required-field error instead of stopping at the first, and shows them through
        ' nextErrForm before returning False.
        log(TELREMEX.clsSysMst.logLevel.NRM, "ChkUpdateBack", "（返却督促）更新時チェック Start")

        Try
            'Validationオブジェクトの実行
            If Not Me.ValidateChildren Then Return False

            '必須チェック
            '返却督促日
            If dte122ZALVANO020F010.Text = DT_EMPTYDATE Then
                addErrList("E0001", dte122ZALVANO020F010.Name, "返却督促日", Nothing)
            End If
            ' The count labels are refreshed from the grid first, so the zero-row check reads the
            ' current count as text.
            SetCountDgv(Me.dgv120ZALVANO020F010, Me.lbl116ZALVANO020F010, Me.lbl118ZALVANO020F010)
            '対象一覧存在チェック
            '一覧が0件の場合
            If lbl116ZALVANO020F010.Text = 0.ToString Then
                addErrList("E0005", dgv120ZALVANO020F010.Name, "一覧", Nothing)
            End If

            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' （返却督促）返却督促処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecUrgedBack()

        ' Runs in a fixed order: check, confirm, wait cursor, update, then reformat the grid and
        ' refresh print controls. The Finally block restores the default cursor on every exit,
        ' including early exits and exceptions.
        log(TELREMEX.clsSysMst.logLevel.NRM, "ExecUrgedBack", "（返却督促）返却督促処理実行 Start")

        Try

            '入力チェック
            If Not ChkUpdateBack() Then Exit Sub
            '更新確認
            If confMsg("Q0005", New String() {"更新", Nothing}) = MsgBoxResult.No Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            '更新開始
            If Me.UpdUrgedBack Then
                'グリッドヘッダー名設定
                Me.SetFormatGridRow(Me.dgv120ZALVANO020F010, Me.htDgvColNmBack)

                SetControlPrintBack()

                'メッセージ制御
                If getZALVANO_ErrCount() <= 0 Then
                    ' The success message appears only when no per-row error was recorded.
                    ' Rejected rows have already been reported inside UpdUrgedBack.
                    showMsg("I0006", New String() {"更新", Nothing})
                End If

                ' 最初のTextBoxにフォーカス設定
                msk103ZALVANO020F010.Focus()
            End If

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' （返却督促）返却督促関連情報更新
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UpdUrgedBack() As Boolean

        ' Only rows with SELECTED "1" and UPDFLG "0" are processed. Each one ends with UPDFLG "9"
        ' on any rejection or failure, or "1" when its reminder date was written. Rows already
        ' flagged are therefore not sent again on a later run.
        log(TELREMEX.clsSysMst.logLevel.NRM, "UpdUrgedBack", "（返却督促）返却督促関連情報更新 Start")

        Dim iRtnCd As Integer = 0
        Dim updflg As Boolean = False           '更新フラグ
        Dim al As ArrayList = Nothing

        Try
            al = New ArrayList(0)

            ' The same cdb is passed to every lock, read and update call, so all rows share one
            ' transaction. Using disposes the connection object when the block ends.
            Using cdb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                With cdb

                    '各種更新処理用情報取得
                    '(貸出物マスタの管理状況コード・名称取得)
                    Dim htUpdStatusCds As Hashtable = GetUpdStatusCd()


                    ' The table is read from the grid so its rows and flags match what the user
                    ' selected.
                    pdtBack = CType(Me.dgv120ZALVANO020F010.DataSource, DataTable)

                    Try
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                        For Each dr As DataRow In pdtBack.Rows
                            If dr("SELECTED").ToString() = "1" AndAlso dr("UPDFLG").ToString() = "0" Then

                                'マスタ整合性チェック '準遠隔対応
                                If Not (htUpdStatusCds.Contains(dr("LENDITEM_CD").ToString)) Then
                                    ' The status table is keyed by the numeric text of each item
                                    ' code, so a LENDITEM_CD without a status entry is rejected
                                    ' with E0015 and skipped.
                                    addZALVANO_ErrList("E0015", dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), New String() {"貸出物管理状況マスタ", Nothing})
                                    dr("UPDFLG") = "9"
                                    Continue For
                                End If
                                Dim objLoc As New LendItmKeys(dr("PATIENT_NO").ToString, dr("HSP_HISTORY_NO").ToString, dr("CH_NO").ToString, dr("LENDITEM_CD").ToString)

                                Dim datLORRIRIA_LENDITM_MNGSTATUS As BRIVIVEL.datLORRIRIA_LENDITM_MNGSTATUS
                                If al.IndexOf(objLoc) < 0 Then
                                    '同じ貸出物の複数レコードを処理している場合、
                                    '対象キーに紐づくマスタ情報はループ１回目の時だけ取得する

                                    '貸出物情報 ロック
                                    datLORRIRIA_LENDITM_MNGSTATUS = Me.cliLORRIRIA_LENDITM.getLendItmMngStatus(cdb, dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString))
                                    ' A missing managed-status record for the patient, history and
                                    ' CH keys rejects the row before the lend record is read.
                                    If datLORRIRIA_LENDITM_MNGSTATUS Is Nothing Then
                                        'エラーメッセージセット
                                        addZALVANO_ErrList("E0015", dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), New String() {"貸出物情報", Nothing})
                                        dr("UPDFLG") = "9"
                                        Continue For
                                    End If
                                Else
                                    '同じ貸出物の複数レコードをLenditemCd昇順でソートされている前提で、2レコード目からは、
                                    'キー情報のみ設定したデータを使用
                                    datLORRIRIA_LENDITM_MNGSTATUS = New BRIVIVEL.datLORRIRIA_LENDITM_MNGSTATUS
                                    With datLORRIRIA_LENDITM_MNGSTATUS
                                        .PATIENT_NO = objLoc.PatientNo
                                        .HSP_HISTORY_NO = objLoc.HspHistoryNo
                                        .CH_NO = objLoc.ChNo
                                    End With
                                End If

                                '貸出情報 ロック ※返却督促日上書き時の排他制御のため
                                Dim data As BRIVIVEL.datLORRIRIA_LEND
                                ' The lend record is read under lock by its full five-part key,
                                ' including LENDSERIAL_NO. The lock is held for the rest of the
                                ' transaction while the reminder date is overwritten.
                                data = Me.cliLORRIRIA_LEND.getDataFromPrimaryKeyLock(cdb, dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), CInt(dr("LENDSERIAL_NO").ToString))

                                If data Is Nothing Then
                                    'エラーメッセージセット
                                    addZALVANO_ErrList("E0015", dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), New String() {"貸出情報", Nothing})
                                    dr("UPDFLG") = "9"
                                    Continue For
                                End If

                                ' A record that already has a return date is rejected with E0012
                                ' and not updated.
                                If Not String.IsNullOrEmpty(data.BACK_DT) Then
                                    addZALVANO_ErrList("E0012", dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), New String() {"返却", Nothing})
                                    dr("UPDFLG") = "9"
                                    Continue For
                                End If

                                '入力チェック（返却督促日 ＜ 貸出日）
                                If dte122ZALVANO020F010.Text < data.ISSUE_DT Then
                                    'エラーメッセージセット
                                    addZALVANO_ErrList("E0003", dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), New String() {"返却督促日＜貸出日の", "返却", Nothing})
                                    ' A reminder date earlier than the record's issue date is
                                    ' rejected with E0003.
                                    dr("UPDFLG") = "9"
                                    Continue For
                                End If

                                '返却督促日のみ設定し更新
                                data.URGEDBACK_DT = dte122ZALVANO020F010.Text
                                ' Only the reminder date and the last-update user are changed. All
                                ' other fields are written back as they were read under the lock.
                                data.LASTUPDUSER_CD = _userID

                                ' A return code of 0 is treated as a failed update for this row.
                                ' The row is flagged and the loop moves on.
                                iRtnCd = cliLORRIRIA_LEND.updUrgedBack(cdb, data)
                                'エラー制御
                                If iRtnCd = 0 Then
                                    'エラー処理
                                    addZALVANO_ErrList("E0015", dr("PATIENT_NO").ToString, CInt(dr("HSP_HISTORY_NO").ToString), CInt(dr("CH_NO").ToString), CType(CInt(dr("LENDITEM_CD").ToString), TELREMEX.clsConst.Enum_Lenditem), New String() {"貸出情報", Nothing})
                                    dr("UPDFLG") = "9"
                                    Continue For
                                End If

                                'データセット
                                dr("URGEDBACK_DT") = dte122ZALVANO020F010.Text
                                '更新フラグ設定
                                dr("UPDFLG") = "1"
                            End If
                        Next

                        ' The commit runs even when some rows were rejected, because per-row
                        ' failures are only listed through addZALVANO_ErrList. Only an exception rolls
                        ' back the whole batch.
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        'データセット
                        pdtBack.AcceptChanges()

                        'SQL実行後の判断
                        If getZALVANO_ErrCount() > 0 Then
                            ' AcceptChanges runs right after the commit, so the new UPDFLG and
                            ' URGEDBACK_DT values become the baseline before the error list is
                            ' shown.
                            nextZALVANO_ErrForm(True)
                        End If

                        Me.dgv120ZALVANO020F010.DataSource = pdtBack
                        updflg = True 'SQL成功したら

                    Catch ex As SqlException
                        'ロールバック処理
                        If .statTran Then
                            ' SQL errors roll back any open transaction and restore the table's
                            ' row values with RejectChanges. The error is passed on without
                            ' rethrowing, so the function returns False and ExecUrgedBack skips
                            ' its follow-up steps.
                            .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If

                        'データリセット
                        pdtBack.RejectChanges()
                        'PG小へのエラー内容引き渡し処理
                        ErrorProc(ex, True)
                        'PG中へのエラー内容引き渡し処理
                        backZALVANO_Err()
                    Catch ex As Exception
                        'ロールバック処理
                        If .statTran Then
                            ' Any other exception gets the same rollback and row reset, but is
                            ' rethrown to the caller.
                            .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If

                        'データリセット
                        pdtBack.RejectChanges()
                        'PG中へのエラー内容引き渡し処理
                        backZALVANO_Err()
                        Throw
                    End Try
                End With

            End Using

            ' True only when the loop and the commit both completed.
            Return updflg


        Catch ex As Exception
            Throw
        Finally
            al = Nothing
        End Try

    End Function

    ''' <summary>
    ''' （返却督促)更新後管理状況取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetUpdStatusCd() As Hashtable

        ' Maps the numeric text of each Enum_Lenditem value to a MngStatusInfo holding the status
        ' code and name. For each value, it picks a master row whose FIXED_CD1 is '5' or '3'. The
        ' descending sort makes a '5' row win over a '3' row. Values with no such row get no
        ' entry, so an empty or missing master yields an empty table.
        log(TELREMEX.clsSysMst.logLevel.NRM, "ExecUrgedBack", "（返却督促）更新後管理状況取得 Start")

        Dim htResult As Hashtable
        Dim dtStatusCds As DataTable
        Dim values As Array
        Dim rows() As DataRow
        Dim lenditemCd As TELREMEX.clsConst.Enum_Lenditem
        Dim StatusInfo As MngStatusInfo

        Try

            htResult = New Hashtable()

            '管理状況マスタ全件取得
            dtStatusCds = cliMTM_LENDITEM_MNGSTATUS.getAll()
            Try
                If Not dtStatusCds Is Nothing AndAlso dtStatusCds.Rows.Count > 0 Then

                    ' lenditemCd is used here only to get the enum type for GetValues.
                    values = [Enum].GetValues(lenditemCd.GetType)
                    For i As Integer = 0 To values.Length - 1
                        lenditemCd = CType(values(i), TELREMEX.clsConst.Enum_Lenditem)
                        ' The Japanese placeholder in the filter text is replaced by
                        ' cliCom.getDtItmValue of the enum's numeric text before Select runs.
                        rows = dtStatusCds.Select("LENDITEM_CD = '貸出物コード' AND (FIXED_CD1 = '5' OR FIXED_CD1 = '3')".Replace("貸出物コード", cliCom.getDtItmValue(CInt(lenditemCd).ToString)), "FIXED_CD1 DESC")
                        If rows.Length > 0 Then
                            StatusInfo = New MngStatusInfo(rows(0)("MNGSTATUS_CD").ToString, rows(0)("MNGSTATUS1_RNM").ToString)
                            htResult.Add(CInt(lenditemCd).ToString, StatusInfo)
                        End If
                    Next
                    values = Nothing
                    rows = Nothing
                End If
            Finally
                If Not dtStatusCds Is Nothing Then
                    ' The master table is disposed in the Finally block, even when building the
                    ' map throws.
                    dtStatusCds.Dispose()
                End If
            End Try

            Return htResult

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' （返却督促準備）一覧のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearDataPrepare()

        ' Binds a new empty table, then refreshes the print controls and count labels so they
        ' reflect zero rows.
        log(TELREMEX.clsSysMst.logLevel.NRM, "ClearDataPrepare", "（返却督促準備）一覧のクリア Start")

        Try
            pdtPrepare = New DataTable()
            Me.dgv156ZALVANO020F010.DataSource = pdtPrepare
            SetControlPrintPrepare()
            SetCount(pdtPrepare, Me.lbl152ZALVANO020F010, Me.lbl154ZALVANO020F010)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' （返却督促準備）一覧操作ボタン関連コントロール設定
    ''' </summary>
    ''' <param name="pbUpdated">更新日編集可否</param>
    ''' <remarks></remarks>
    Private Sub SetControlGridBtnPrepare(ByVal pbUpdated As Boolean)

        ' All five buttons start disabled. When the grid has rows, 149 and 151 are enabled, and
        ' 146, 148 and 150 are enabled only when pbUpdated is False.
        log(TELREMEX.clsSysMst.logLevel.NRM, "SetControlGridBtnPrepare", "（返却督促準備）一覧操作ボタン関連コントロール設定 Start")

        Try

            Me.btn146ZALVANO020F010.Enabled = False
            Me.btn148ZALVANO020F010.Enabled = False
            Me.btn149ZALVANO020F010.Enabled = False
            Me.btn150ZALVANO020F010.Enabled = False
            Me.btn151ZALVANO020F010.Enabled = False

            '一覧に行がある場合
            If Not Me.dgv156ZALVANO020F010 Is Nothing AndAlso Me.dgv156ZALVANO020F010.Rows.Count > 0 Then

                If pbUpdated = False Then
                    'データ編集関連ボタンのEnable設定
                    Me.btn146ZALVANO020F010.Enabled = True
                    Me.btn148ZALVANO020F010.Enabled = True
                    Me.btn150ZALVANO020F010.Enabled = True
                End If

                'データ操作ボタンのEnable設定
                Me.btn149ZALVANO020F010.Enabled = True
                Me.btn151ZALVANO020F010.Enabled = True
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' （返却督促準備）印刷関連コントロール設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlPrintPrepare()

        log(TELREMEX.clsSysMst.logLevel.NRM, "SetControlPrintPrepare", "（返却督促準備）印刷関連コントロール設定 Start")

        Try

            Dim dgv As DataGridView = Me.dgv156ZALVANO020F010
            Dim bChk As Boolean = True
            Dim sColNm As String = Me.c01156ZALVANO020F010.Name
            Dim dsp As Enum_PrtCtlDspMode
            Dim isSet As Boolean = True
            Dim bUpdated As Boolean = False

            ' The radio button chooses Excel mode. Otherwise the report mode is used.
            If Me.rdo173ZALVANO020F010.Checked Then
                dsp = Enum_PrtCtlDspMode.Excel
            Else
                dsp = Enum_PrtCtlDspMode.Report
            End If

            SetControlPrint(dgv, sColNm, bChk, Me.C_PRT_CTLS_Prepare, dsp)

            '印刷ボタンのEnable制御
            If dgv.DataSource Is Nothing OrElse CType(dgv.DataSource, DataTable).Rows.Count <= 0 Then
                ' With no bound table or no rows, the CSV button stays disabled, and bUpdated
                ' stays False for the button setup below.
                isSet = False
            Else

                '更新可能の場合、
                bUpdated = ChkUpdatedOrUpdateError(dgv, sColNm, bChk)
                ' When ChkUpdatedOrUpdateError returns True, the CSV button is disabled. The same
                ' flag keeps the edit buttons off in SetControlGridBtnPrepare.
                If bUpdated = True Then
                    '印刷ボタンに関しては、１件でも更新可能であればボタンのEnable制御を行う
                    isSet = False
                End If
            End If

            'CSV形式ボタン
            Me.btn168ZALVANO020F010.Enabled = isSet

            SetControlGridBtnPrepare(bUpdated)

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

End Class
