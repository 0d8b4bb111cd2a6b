' Merges rows of a search result into one table while holding back any row whose keys already sit
' in another tab's table, and copies status changes into every grid. mergeDataTableMngInfo first
' collapses per-patient rows through updPatientTani. It then asks chkDBlDataTable about each row;
' that method searches pdtReceipt, pdtLend, pdtBack, pdtUpdate, pdtLendUpdate and pdtInspect,
' skipping the table of the selected tab. getWhereSearchData builds the shared Select filter from
' patient, history, chart and lend item keys. Held-back rows become error list entries, which are
' shown after the loop, and updGrdData_ReceiptUpdate pushes one changed record into the tables
' bound to the grids named in C_GRID_NAME.
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    'データコンポーネント

    '管理状況リスト
    '貸出物情報
    '返却物リスト
    '更新物リスト
    '貸出物更新物リスト
    '検収物リスト

    '患者外出外泊もつ貸出物情報取得

    'グリッド名称


#Region "データテーブル操作系関数"

    '**********************************************************************
    '*  [機能]  指定されたデータテーブルと貸出物リストをマージする
    '*  [引数]  
    '*   dtTo       :最終的に返す（マージ先）のデータテーブル
    '*   dtFrom     :マージ元のデータテーブル
    '*  [戻値]  マージしたデータテーブル
    '*  [備考]  
    '**********************************************************************
    Private Function mergeDataTableMngInfo(dtTo As DataTable,
                                           dtFrom As DataTable) As DataTable

        ' Returns a new table: a copy of dtTo with the accepted dtFrom rows added at the top, so
        ' dtTo is left as it was. dtFrom is changed in place by updPatientTani, and the caller
        ' sees this. When dtTo is Nothing, dtFrom supplies the schema, so dtFrom must not be
        ' Nothing then. Rows already held by another tab are not added but are reported as E0003
        ' entries.
        log(TELREMEX.clsSysMst.logLevel.DBG, "mergeDataTableMngInfo", "検索データテーブルを重複分を除きマージ")

        Dim dtRet As DataTable = Nothing

        ' Filled through ByRef by chkDBlDataTable with the caption of the tab that already holds
        ' the row. That method clears it on each call, so no caption carries over from the
        ' previous row.
        Dim strTabName As String = String.Empty

        Try

            If dtTo Is Nothing Then
                ' Clone copies only the columns, so a first merge starts from an empty table with
                ' dtFrom's schema.
                dtRet = dtFrom.Clone
                dtTo = dtFrom.Clone
            Else
                ' A copy rather than the reference, so the rows inserted below never reach dtTo.
                dtRet = dtTo.Copy
            End If

            If dtFrom IsNot Nothing Then

                '患者単位のデータを１件にする。
                dtFrom = updPatientTani(dtFrom)

                ' Walking from the last row to the first and inserting each accepted row at index
                ' 0 keeps dtFrom's order ahead of the old rows. For rows A, B, C, C goes in first,
                ' then B above it, then A, giving A, B, C followed by dtTo's rows. Accepted rows
                ' join dtRet at once, so of two rows in dtFrom with equal keys the later one wins:
                ' index 5 is inserted, and index 2 then finds it and is skipped.
                For ii As Integer = dtFrom.Rows.Count - 1 To 0 Step -1

                    '同タブに選択した検索条件が存在しない場合
                    If chkDBlDataTable(dtFrom.Rows(ii), strTabName) = False Then
                        ' Which error list is used depends on whether the row has a lend item
                        ' code. With one, the code is recorded in the entry; without one, the
                        ' entry is made without a code.
                        If String.IsNullOrEmpty(dtFrom.Rows(ii)("LENDITEM_CD").ToString) = False Then

                            ' The row is not merged. Its keys and the caption of the tab holding
                            ' it go into the error list instead.
                            addZALVANO_ErrList("E0003",
                                           dtFrom.Rows(ii)("PATIENT_NO").ToString,
                                           dtFrom.Rows(ii)("HSP_HISTORY_NO").ToString,
                                           dtFrom.Rows(ii)("CH_NO").ToString,
                                           dtFrom.Rows(ii)("LENDITEM_CD").ToString,
                                           strTabName & "と重複している",
                                           "表示",
                                           Nothing)

                        Else

                            addZALVANO_NoneLentItem_ErrList("E0003",
                                           dtFrom.Rows(ii)("PATIENT_NO").ToString,
                                           dtFrom.Rows(ii)("HSP_HISTORY_NO").ToString,
                                           dtFrom.Rows(ii)("CH_NO").ToString,
                                           strTabName & "と重複している",
                                           "表示",
                                           Nothing)
                        End If
                    Else

                        'PrimaryKey作成
                        If String.IsNullOrEmpty(dtFrom.Rows(ii)("LENDITEM_CD").ToString) = False Then

                            ' The match is chosen per row because rows with and without a lend item
                            ' code match on different columns. A filter is used, so rows of dtRet
                            ' need not be unique or non-null on those columns.

                            '同タブの貸出物に患者No.、履歴No.、科歴No.、貸出物コードが
                            'マッチングするレコードが存在しない場合
                            If dtRet.Select(getWhereSearchData(dtFrom.Rows(ii)("PATIENT_NO").ToString,
                                     CInt(dtFrom.Rows(ii)("HSP_HISTORY_NO").ToString), CInt(dtFrom.Rows(ii)("CH_NO").ToString),
                                     dtFrom.Rows(ii)("LENDITEM_CD").ToString)).Length = 0 Then

                                '新規行作成
                                Dim row As DataRow = dtRet.NewRow

                                ' ItemArray copies values by column position, so dtRet must have
                                ' dtFrom's column order. This holds when dtRet was cloned from
                                ' dtFrom, or when dtTo shares its schema.
                                row.ItemArray = dtFrom.Rows(ii).ItemArray

                                '新規行挿入
                                Call dtRet.Rows.InsertAt(row, 0)

                            End If

                        Else


                            '同タブの貸出物に患者No.、履歴No.、科歴No.が
                            'マッチングするレコードが存在しない場合
                            If dtRet.Select(getWhereSearchData(dtFrom.Rows(ii)("PATIENT_NO").ToString,
                                     CInt(dtFrom.Rows(ii)("HSP_HISTORY_NO").ToString), CInt(dtFrom.Rows(ii)("CH_NO").ToString),
                                     String.Empty)).Length = 0 Then

                                '新規行作成
                                Dim row As DataRow = dtRet.NewRow

                                ' A row without a lend item code is matched on patient, history
                                ' and chart only. Any row of dtRet for that chart therefore blocks
                                ' the insert, whatever its code.
                                row.ItemArray = dtFrom.Rows(ii).ItemArray

                                '新規行挿入
                                Call dtRet.Rows.InsertAt(row, 0)

                            End If

                        End If

                    End If

                    'PrimaryKey解除
                    dtRet.PrimaryKey = Nothing

                Next

            End If

            '入力エラーがある場合エラー詳細画面表示
            If getZALVANO_ErrCount() > 0 Then Call nextZALVANO_ErrForm(False)

        Catch ex As Exception
            ' Throw without an argument passes the exception on with its original stack trace, so
            ' a bad key in any row ends the whole merge.
            Throw
        End Try

        ' When the error list holds entries, the error form has already been opened before this
        ' return. The returned table still holds every accepted row.
        Return dtRet

    End Function


    '**********************************************************************
    '*  [機能]   重複チェック
    '*  [引数]  
    '*   Row         :データ
    '*   strTabName  :既に登録している画面タブ名
    '*  [戻値]  
    '*   Boolean     :True:存在しない
    '*               :False:存在する
    '*  [備考]
    '**********************************************************************
    Private Function chkDBlDataTable(row As DataRow,
                                     ByRef strTabName As String) As Boolean

        ' Returns True when none of the other tabs' tables has a row with the same keys, and False
        ' at the first one that does. The table of the tab currently selected is skipped. Tables
        ' are checked in a fixed order (receipt, lend, back, update, lend-update, inspect), and
        ' the first hit names the tab. HSP_HISTORY_NO and CH_NO must hold numbers: a DBNull
        ' becomes an empty string, and CInt then throws.
        log(TELREMEX.clsSysMst.logLevel.DBG, "chkDBlDataTable", "データテーブル重複チェック")

        Try

            ' Cleared first, so a True result always comes with an empty name.
            strTabName = String.Empty

            '管理状況（ZALVANO010F010)
            If Not tab001ZALVANO010F010.SelectedTab.Equals(tpg002ZALVANO010F010) Then

                ' A table that is Nothing is passed over, since it can hold no match.
                If pdtReceipt IsNot Nothing Then

                    ' An empty LENDITEM_CD drops the code term from the filter. A row without a
                    ' code then matches any row of the same patient, history and chart in this
                    ' table.
                    If pdtReceipt.Select(getWhereSearchData(row("PATIENT_NO").ToString,
                                                 CInt(row("HSP_HISTORY_NO").ToString),
                                                 CInt(row("CH_NO").ToString),
                                                 row("LENDITEM_CD").ToString)).Length > 0 Then

                        ' The tab's caption is returned, not its control name, because it is
                        ' placed in the error text.
                        strTabName = tpg002ZALVANO010F010.Text

                        Return False

                    End If

                End If

            End If

            '貸出物一覧
            If Not tab001ZALVANO010F010.SelectedTab.Equals(tpg127ZALVANO010F010) Then

                If pdtLend IsNot Nothing Then

                    If pdtLend.Select(getWhereSearchData(row("PATIENT_NO").ToString,
                                                 CInt(row("HSP_HISTORY_NO").ToString),
                                                 CInt(row("CH_NO").ToString),
                                                 row("LENDITEM_CD").ToString)).Length > 0 Then

                        strTabName = tpg127ZALVANO010F010.Text

                        Return False

                    End If

                End If

            End If

            '返却物一覧
            If Not tab001ZALVANO010F010.SelectedTab.Equals(tpg214ZALVANO010F010) Then

                If pdtBack IsNot Nothing Then

                    If pdtBack.Select(getWhereSearchData(row("PATIENT_NO").ToString,
                                                 CInt(row("HSP_HISTORY_NO").ToString),
                                                 CInt(row("CH_NO").ToString),
                                                 row("LENDITEM_CD").ToString)).Length > 0 Then

                        strTabName = tpg214ZALVANO010F010.Text

                        Return False

                    End If

                End If

            End If

            '更新物一覧
            If Not tab001ZALVANO010F010.SelectedTab.Equals(tpg260ZALVANO010F010) Then

                If pdtUpdate IsNot Nothing Then

                    If pdtUpdate.Select(getWhereSearchData(row("PATIENT_NO").ToString,
                                                 CInt(row("HSP_HISTORY_NO").ToString),
                                                 CInt(row("CH_NO").ToString),
                                                 row("LENDITEM_CD").ToString)).Length > 0 Then

                        strTabName = tpg260ZALVANO010F010.Text

                        Return False

                    End If

                End If

            End If

            '貸出物更新物一覧
            If Not tab001ZALVANO010F010.SelectedTab.Equals(tpg381ZALVANO010F010) Then

                If pdtLendUpdate IsNot Nothing Then

                    If pdtLendUpdate.Select(getWhereSearchData(row("PATIENT_NO").ToString,
                                                 CInt(row("HSP_HISTORY_NO").ToString),
                                                 CInt(row("CH_NO").ToString),
                                                 row("LENDITEM_CD").ToString)).Length > 0 Then

                        strTabName = tpg381ZALVANO010F010.Text

                        Return False

                    End If

                End If

            End If

            '検収物一覧
            If Not tab001ZALVANO010F010.SelectedTab.Equals(tpg448ZALVANO010F010) Then

                If pdtInspect IsNot Nothing Then

                    If pdtInspect.Select(getWhereSearchData(row("PATIENT_NO").ToString,
                                                 CInt(row("HSP_HISTORY_NO").ToString),
                                                 CInt(row("CH_NO").ToString),
                                                 row("LENDITEM_CD").ToString)).Length > 0 Then

                        strTabName = tpg448ZALVANO010F010.Text

                        Return False

                    End If

                End If

            End If

            ' Reached only when no checked table matched, including when all six tables are
            ' Nothing.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    '**********************************************************************
    '*  [機能]  検索データテーブル用のWhere文生成
    '*  [引数]  
    '*   strPatient_No     :患者No.
    '*   iHsp_History_No   :履歴No.
    '*   iCh_No            :科歴No.
    '*   strLendItem_Cd    :貸出物コード
    '*  [戻値]  Where文
    '*  [備考]
    '**********************************************************************
    Private Function getWhereSearchData(strPatient_No As String,
                                        iHsp_History_No As Integer,
                                        iCh_No As Integer,
                                        strLendItem_Cd As String) As String

        ' Builds a DataTable.Select filter that ANDs the keys together. Each value is passed
        ' through cliCom.getDtItmValue and then enclosed in single quotes, the two integers
        ' included.
        log(TELREMEX.clsSysMst.logLevel.DBG, "getWhereSearchData", "検索データテーブルWhere文作成")

        getWhereSearchData = String.Empty

        Try

            ' For history 2 and chart 1, the result is three terms: PATIENT_NO, then
            ' HSP_HISTORY_NO with the text of 2, then CH_NO with the text of 1, each quoted.
            getWhereSearchData = "PATIENT_NO = '" & cliCom.getDtItmValue(strPatient_No) & "'" &
                " AND HSP_HISTORY_NO = '" & cliCom.getDtItmValue(iHsp_History_No.ToString) & "'" &
                " AND CH_NO = '" & cliCom.getDtItmValue(iCh_No.ToString) & "'"

            ' An empty or Nothing code leaves out the fourth term, widening the match from one
            ' lend item to every row of that chart.
            If String.IsNullOrEmpty(strLendItem_Cd) = False Then

                getWhereSearchData &=
                " AND LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) & "'"

            End If

            Return getWhereSearchData

        Catch ex As Exception
            Throw
        End Try

    End Function

    '**********************************************************************
    '*  [機能]   外出・外泊患者以外の患者単位のデータを１件にする。
    '*           
    '*  [引数]  
    '*   dt         :データテーブル
    '*  [戻値]  DataTable
    '*  [備考]
    '**********************************************************************
    Private Function updPatientTani(dt As DataTable) As DataTable

        ' For each code in parLendItem_Cd_Patient, keeps one row per run of equal PATIENT_NO
        ' values. The first row of a run is kept with nine columns set to DBNull, and each
        ' following row of that patient is deleted. Only neighbouring rows are compared: for
        ' patients P1, P1, P2, two rows remain (P1 and P2, both blanked), but for P1, P2, P1 all
        ' three stay. The table is changed in place and the same instance is returned.
        log(TELREMEX.clsSysMst.logLevel.DBG, "updPatientTani", "患者単位のデータを１件にする。")

        Try

            Dim dr() As DataRow
            Dim strPatient_No As String = String.Empty

            '外出外泊の対象貸出物コードループ
            For Each strLendItem_Cd As String In parLendItem_Cd_Patient

                ' Only rows with this one code are touched; rows with any other code pass through
                ' unchanged.
                dr = dt.Select("LENDITEM_CD = '" & cliCom.getDtItmValue(strLendItem_Cd) & "'")
                ' Reset for each code, so a patient's first row under the next code is kept rather
                ' than deleted.
                strPatient_No = String.Empty

                For Each row As DataRow In dr

                    ' Compares with the patient of the row just before in the Select result, not
                    ' with every patient seen so far.
                    If strPatient_No <> row("PATIENT_NO").ToString Then

                        '退避
                        row("BYOREKI_NO") = DBNull.Value
                        ' BYOREKI_NO, department, start and end, doctor, ward and MAIN_DPM_FLG are
                        ' blanked. The single kept row therefore shows none of these values from
                        ' any one of the rows it stands for.
                        row("DEPT_CD") = DBNull.Value
                        row("DEPT_RNM") = DBNull.Value
                        row("START_DT") = DBNull.Value
                        row("END_DT") = DBNull.Value
                        row("DOCTOR_CD") = DBNull.Value
                        row("DOCTOR_NM") = DBNull.Value
                        row("WARD_CD") = DBNull.Value
                        row("MAIN_DPM_FLG") = DBNull.Value

                        strPatient_No = row("PATIENT_NO").ToString
                    Else
                        ' Delete only marks the row. dr is an array taken before the loop, so
                        ' deleting does not disturb the iteration, and the row stays in the table
                        ' until AcceptChanges.
                        row.Delete()
                    End If

                Next

            Next

            ' Removes the marked rows for good and commits the blanked values. This also commits
            ' any other pending change already in dt, so no row shows edits afterwards.
            dt.AcceptChanges()
            Return dt

        Catch ex As Exception
            Throw
        End Try

    End Function

    '**********************************************************************
    '*  [機能]   主科単位のデータを１件にする。
    '*           
    '*  [引数]  
    '*   dt         :データテーブル
    '*  [戻値]  DataTable
    '*  [備考]
    '**********************************************************************
    Private Function updMainDpm(dt As DataTable) As DataTable

        ' Deletes each row whose LENDITEM_CD is the Summary code and whose MAIN_DPM_FLG is not
        ' CheckOn; rows with other codes stay. Nothing passed in gives Nothing back instead of an
        ' exception, and any other table is changed in place and returned.
        log(TELREMEX.clsSysMst.logLevel.DBG, "updMainDpm", "主科フラグが１（主科）以外を削除")

        Try


            If dt Is Nothing Then Return Nothing

            Dim strPatient_No As String = String.Empty

            ' CStr turns each enum value into its number. The code is written as a quoted literal,
            ' while the flag is compared unquoted.
            Dim dr() As DataRow = dt.Select("LENDITEM_CD = '" & CStr(TELREMEX.clsConst.Enum_Lenditem.Summary) & "'" &
                                                    " AND MAIN_DPM_FLG <> " & CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn))

            ' The rows are only marked here; each one leaves the table at AcceptChanges below.
            For Each row As DataRow In dr

                '貸出物情報：主科フラグが主科以外は全て削除
                row.Delete()

            Next

            dt.AcceptChanges()
            Return dt

        Catch ex As Exception
            Throw
        End Try

    End Function

    '**********************************************************************
    '*  [機能]  更新・選択・チェックON行を確認する。（ラジオはFalseで返す）
    '*  [引数]  
    '*   dgv：グリッド
    '*   strChkColumnName:選択列名称
    '*  [戻値]  
    '*   True:1行存在する
    '*   False:１行も存在しない
    '*  [備考]  
    '**********************************************************************
    Private Function chkSelected(dgv As DataGridView,
                                 strChkColumnName As String) As Boolean

        ' Returns True at the first row whose named cell is editable and holds CheckON. Read-only
        ' cells are ignored even when checked, so an empty grid or one with only locked checks
        ' gives False. strChkColumnName must name an existing column, or the Cells lookup throws.
        log(TELREMEX.clsSysMst.logLevel.DBG, "chkSelected", "未更新・選択チェックボックス行の有無チェック")

        Try

            For Each dgvr As System.Windows.Forms.DataGridViewRow In dgv.Rows

                ' AndAlso means Value is never compared for read-only cells.
                If dgvr.Cells(strChkColumnName).ReadOnly = False AndAlso
                    dgvr.Cells(strChkColumnName).Value = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckON Then

                    Return True

                End If

            Next

            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region


#Region "グリッド操作関数"

    '**********************************************************************
    '*  [機能]   管理状況画面から受領、更新時のグリッド更新処理
    '*  [引数]  
    '*   dat:データ
    '*  [戻値]  
    '*  [備考]  REV002 Add
    '**********************************************************************
    Private Sub updGrdData_ReceiptUpdate(dat As BRIVIVEL.datLENDITM)

        ' Copies one record's changes into the table behind each grid listed in C_GRID_NAME. The
        ' grid decides which columns are written. SELECTUPDATE decides whether empty fields in dat
        ' leave the grid value alone (True) or overwrite it (False). Each table touched is
        ' committed with AcceptChanges.
        log(TELREMEX.clsSysMst.logLevel.DBG, "updGrdData_ReceiptUpdate", "管理状況画面から受領、更新時のグリッド更新処理")

        Try

            ' Each grid is handled on its own, so one record can update rows in several grids.
            For Each strGrd_NAME As String In C_GRID_NAME

                ' Passing True searches nested containers too, so grids placed inside tab pages
                ' are found; only the first match is used.
                Dim ctl() As System.Windows.Forms.Control = Me.Controls.Find(strGrd_NAME, True)

                If ctl Is Nothing = False Then

                    Dim dgv As TELREMEX.BT_DataGridView = CType(ctl(0), TELREMEX.BT_DataGridView)

                    ' Changes are written to the bound DataTable, not to grid cells.
                    Dim dt As DataTable = CType(dgv.DataSource, DataTable)

                    ' A grid with no DataTable source is skipped.
                    If dt Is Nothing = False Then

                        ' dgv474ZALVANO010F010 holds one row per chart, with separate RECORD_ and
                        ' SUMMARY_ status columns. The other grids hold one row per lend item and
                        ' are matched on all four keys.
                        If strGrd_NAME <> dgv474ZALVANO010F010.Name Then

                            'keyとなるデータを取得
                            For Each row In dt.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" &
                                                      " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CStr(dat.HSP_HISTORY_NO)) &
                                                      " AND CH_NO = " & cliCom.getDtItmValue(CStr(dat.CH_NO)) &
                                                      " AND LENDITEM_CD = '" & cliCom.getDtItmValue(dat.LENDITEM_CD) & "'")
                                ' With SELECTUPDATE, CNT is always written, but each text field is
                                ' written only when dat has a value, so an empty field keeps what
                                ' the grid holds. Otherwise all five columns take dat's values,
                                ' empty ones included.
                                If dat.SELECTUPDATE Then
                                    row("CNT") = dat.CNT
                                    If String.IsNullOrEmpty(dat.MNGSTATUS_CD) = False Then
                                        row("MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                    End If
                                    If String.IsNullOrEmpty(dat.MNGSTATUS_RNM) = False Then
                                        ' The status name goes into MNGSTATUS1_RNM, not into a
                                        ' column named after the field.
                                        row("MNGSTATUS1_RNM") = dat.MNGSTATUS_RNM
                                    End If
                                    If String.IsNullOrEmpty(dat.KEEPLCT_CD) = False Then
                                        row("KEEPLCT_CD") = dat.KEEPLCT_CD
                                    End If
                                    If String.IsNullOrEmpty(dat.KEEPLCT_RNM) = False Then
                                        row("KEEPLCT_RNM") = dat.KEEPLCT_RNM
                                    End If
                                Else
                                    row("CNT") = dat.CNT
                                    row("MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                    row("MNGSTATUS1_RNM") = dat.MNGSTATUS_RNM
                                    row("KEEPLCT_CD") = dat.KEEPLCT_CD
                                    row("KEEPLCT_RNM") = dat.KEEPLCT_RNM
                                End If
                            Next

                        Else

                            ' The chart grid follows only the MedicalRecord and Summary codes. A
                            ' change to any other code writes nothing here, though AcceptChanges
                            ' below still runs.
                            If dat.LENDITEM_CD = CStr(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord) OrElse
                                            dat.LENDITEM_CD = CStr(TELREMEX.clsConst.Enum_Lenditem.Summary) Then

                                Dim dr() As DataRow

                                ' Zero keys widen the match. HSP_HISTORY_NO 0 updates every row of
                                ' the patient, and CH_NO 0 with history 3 updates every chart
                                ' under history 3; otherwise only the one chart is updated. Unlike
                                ' getWhereSearchData, these filters write the numbers without
                                ' quotes.
                                If dat.HSP_HISTORY_NO = 0 Then
                                    dr = dt.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'")
                                ElseIf dat.CH_NO = 0 Then
                                    dr = dt.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" &
                                                   " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CStr(dat.HSP_HISTORY_NO)))
                                Else
                                    dr = dt.Select("PATIENT_NO = '" & cliCom.getDtItmValue(dat.PATIENT_NO) & "'" &
                                                   " AND HSP_HISTORY_NO = " & cliCom.getDtItmValue(CStr(dat.HSP_HISTORY_NO)) &
                                                   " AND CH_NO = " & cliCom.getDtItmValue(CStr(dat.CH_NO)))
                                End If

                                For Each row In dr

                                    If dat.SELECTUPDATE Then

                                        ' MedicalRecord writes the four RECORD_ columns, including
                                        ' the ARG_ status. Summary writes only the two SUMMARY_
                                        ' management columns, and dat's ARG_ values are not used
                                        ' for it.
                                        If dat.LENDITEM_CD = CStr(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord) Then

                                            If String.IsNullOrEmpty(dat.MNGSTATUS_CD) = False Then
                                                row("RECORD_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                            End If
                                            If String.IsNullOrEmpty(dat.MNGSTATUS_RNM) = False Then
                                                row("RECORD_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM
                                            End If
                                            If String.IsNullOrEmpty(dat.ARG_STATUS_CD) = False Then
                                                row("RECORD_ARG_STATUS_CD") = dat.ARG_STATUS_CD
                                            End If
                                            If String.IsNullOrEmpty(dat.ARG_STATUS_RNM) = False Then
                                                row("RECORD_ARG_STATUS_RNM") = dat.ARG_STATUS_RNM
                                            End If

                                        ElseIf dat.LENDITEM_CD = CStr(TELREMEX.clsConst.Enum_Lenditem.Summary) Then

                                            If String.IsNullOrEmpty(dat.MNGSTATUS_CD) = False Then
                                                row("SUMMARY_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                            End If

                                            If String.IsNullOrEmpty(dat.MNGSTATUS_RNM) = False Then
                                                row("SUMMARY_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM
                                            End If

                                        End If

                                    Else

                                        ' Unconditional branch: an empty value in dat blanks the
                                        ' matching grid field.
                                        If dat.LENDITEM_CD = CStr(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord) Then

                                            row("RECORD_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                            row("RECORD_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM
                                            row("RECORD_ARG_STATUS_CD") = dat.ARG_STATUS_CD
                                            row("RECORD_ARG_STATUS_RNM") = dat.ARG_STATUS_RNM

                                        ElseIf dat.LENDITEM_CD = CStr(TELREMEX.clsConst.Enum_Lenditem.Summary) Then

                                            row("SUMMARY_MNGSTATUS_CD") = dat.MNGSTATUS_CD
                                            row("SUMMARY_MNGSTATUS_RNM") = dat.MNGSTATUS_RNM

                                        End If

                                    End If

                                Next

                            End If

                        End If

                        ' Commits this table's edits, so its rows carry no pending changes
                        ' afterwards.
                        dt.AcceptChanges()

                    End If

                End If

            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

End Class
