' Builds the cell styles for a lend-list grid, registers the multi-column sort rules behind each
' sortable column, and prepares data for display: it filters a table down to selected rows or to
' one row per patient and lend item, loads staff data, and builds SQL join fragments that fit a
' lend item's unit. createCellStyles fills form-level style arrays and three parallel lists from
' parLendItem, and getRowIndex turns a lend item code into an index into those lists.
' setGridSortCriteria and DefaultSort both finish each criteria list with
' setGridSortCriteriaCommon, so every column sort ends with the same tie-breakers. Each SQL
' fragment must be appended after a FROM clause that aliases the lend list as LIS.
Option Strict Off
Option Explicit On
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    'セルスタイル管理用配列(2009/07/22)

    'セルスタイル管理用配列(2009/09/16)

    '（2009/10/06　追加）---------->
    '未監査セルスタイル設定用定数
    '未終了セルスタイル設定用定数
    '----------------------->


    '▼▼▼検索応答ソート最適化（複数DLL化に向けたソースリソース管理最適化）_20120403 -->
    '------------------------------------------------------------
    'ExDB.DTI_SS_USERCOMMENTにおけるデフォルトのソート定義文字列 2010.03.03//
    '------------------------------------------------------------
    '------------------------------------------------------------
    'ExDB.DTI_SS_USERCOMMENTにおける最新データ判定ソート定義文字列 2010.03.03//
    '------------------------------------------------------------
    '------------------------------------------------------------
    'ExDB.DTI_SS_USERCOMMENTにおける入院情報取得時に使用するソート定義文字列 2010.03.03//
    '------------------------------------------------------------
    '▲▲▲検索応答ソート最適化（複数DLL化に向けたソースリソース管理最適化）_20120403 --

#Region "ZALVANO010F120 案内メッセージ一覧"
    ''' <summary>
    ''' Rebuilds every grid cell style from scratch: fixed styles for edit state, audit and finish
    ''' come from colour constants, and one enabled and one disabled row style is built per lend
    ''' item from its stored RGB codes. parLendItem must already be loaded, because an empty list
    ''' leaves the per-item lists empty and getRowIndex then returns -1 for every code.
    ''' </summary>
    Private Sub createCellStyles()

        log(clsSysMst.logLevel.DBG, "createCellStyles", "セルスタイル作成")
        Try
            'エントリ範囲色のスタイルを作成
            csSelected(0) = New DataGridViewCellStyle
            ' Index 0 of csSelected marks an updated entry, index 1 an update error and index 2
            ' the default. In each style the selection background equals the normal background, so
            ' selecting a cell does not hide these colours.
            csSelected(0).BackColor = CR_UPDATEDBACKCOLOR
            csSelected(0).SelectionBackColor = CR_UPDATEDBACKCOLOR

            '更新エラーセル
            csSelected(1) = New DataGridViewCellStyle
            csSelected(1).BackColor = CR_UPDATEERRORBACKCOLOR
            csSelected(1).SelectionBackColor = CR_UPDATEERRORBACKCOLOR

            'デフォルト
            csSelected(2) = New DataGridViewCellStyle
            csSelected(2).BackColor = CR_DEFAULTBACKCOLOR
            csSelected(2).SelectionBackColor = CR_DEFAULTBACKCOLOR

            ' The three lists are cleared together and then filled in the same loop pass, so index
            ' n in each one refers to the same lend item; this holds only while they are changed
            ' together.
            csRowIndex.Clear()
            csRowEnabled.Clear()
            csRowDisabled.Clear()
            'セルスタイルの作成
            Dim vRecCheck As Object
            ' These are typed as Object and their properties are set through late binding, which
            ' works only because Option Strict is Off for this file.
            Dim vRowEnabled As Object
            Dim vRowDisabled As Object
            Dim datLendItem As datMTM_LENDITEM
            Dim i As Integer
            Dim int_RGB As Color
            ' Each colour component starts at 0 and is reset for every item, so a value from the
            ' previous item never carries over.
            Dim int_RGB_R As Integer = 0
            Dim int_RGB_G As Integer = 0
            Dim int_RGB_B As Integer = 0

            ' One pass per lend item, in parLendItem order; that order fixes the indexes that
            ' getRowIndex later returns.
            For i = 0 To parLendItem.Count - 1
                datLendItem = CType(parLendItem(i), datMTM_LENDITEM)
                ' A colour code that IsNumeric rejects, such as an empty value, is replaced by 0,
                ' so an item with no codes at all is drawn on black. A numeric value is converted
                ' implicitly to Integer.
                If IsNumeric(datLendItem.COLOR_CD_R) = True Then
                    int_RGB_R = datLendItem.COLOR_CD_R
                Else
                    int_RGB_R = 0
                End If
                If IsNumeric(datLendItem.COLOR_CD_G) = True Then
                    int_RGB_G = datLendItem.COLOR_CD_G
                Else
                    int_RGB_G = 0
                End If
                If IsNumeric(datLendItem.COLOR_CD_B) = True Then
                    int_RGB_B = datLendItem.COLOR_CD_B
                Else
                    int_RGB_B = 0
                End If

                ' RGB packs the parts as R + G*256 + B*65536, the Win32 layout that FromWin32
                ' reads back. For example, R=255, G=128, B=0 gives 33023, which becomes a Color
                ' with those same three parts.
                int_RGB = System.Drawing.ColorTranslator.FromWin32(RGB(int_RGB_R, int_RGB_G, int_RGB_B))
                ' The lend item code is stored at the same index as the two styles added below,
                ' which lets getRowIndex map a code to its styles.
                csRowIndex.Add(datLendItem.LENDITEM_CD)

                '「非表示」以外は前景色デフォルト
                vRowEnabled = New DataGridViewCellStyle
                vRowEnabled.ForeColor = CR_DEFAULTFORECOLOR
                vRowEnabled.BackColor = int_RGB
                '選択範囲の色を設定
                vRowEnabled.SelectionForeColor = vRowEnabled.ForeColor
                ' As with csSelected, the selection colours copy the normal colours, so a selected
                ' row keeps its lend item colour.
                vRowEnabled.SelectionBackColor = int_RGB
                csRowEnabled.Add(vRowEnabled)

                '「非表示」のみ前景色を設定
                vRecCheck = New DataGridViewCellStyle
                ' The disabled style differs from the enabled one only in its foreground colour;
                ' both share the item's background.
                vRecCheck.ForeColor = CR_DISABLEFORECOLOR
                vRecCheck.BackColor = int_RGB
                '選択範囲の色も同じ色に設定
                vRecCheck.SelectionForeColor = vRecCheck.ForeColor
                vRecCheck.SelectionBackColor = int_RGB
                csRowDisabled.Add(vRecCheck)
            Next

            '2009/07/22----->
            ''監査済み
            csAudit(0) = New DataGridViewCellStyle
            ' csAudit index 0 is the plain background and index 1 the unaudited highlight.
            ' csFinish below uses the same two-slot layout for finished and unfinished.
            csAudit(0).BackColor = CR_DEFAULTBACKCOLOR
            csAudit(0).SelectionBackColor = CR_DEFAULTBACKCOLOR
            ''未監査
            csAudit(1) = New DataGridViewCellStyle
            csAudit(1).BackColor = CR_UNAUDIT_BACKCOLOR
            csAudit(1).SelectionBackColor = CR_UNAUDIT_BACKCOLOR

            ''終了済み
            csFinish(0) = New DataGridViewCellStyle
            csFinish(0).BackColor = CR_DEFAULTBACKCOLOR
            csFinish(0).SelectionBackColor = CR_DEFAULTBACKCOLOR
            ''未終了
            csFinish(1) = New DataGridViewCellStyle
            csFinish(1).BackColor = CR_UNFINISH_BACKCOLOR
            csFinish(1).SelectionBackColor = CR_UNFINISH_BACKCOLOR
            '<-----2009/07/22

        Catch ex As Exception
            ' The bare Throw rethrows the same exception with its stack trace kept. It is the same
            ' pattern used by every method in this file, so the catch blocks change no behaviour.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 管理項目コードからデータグリッドビューのスタイルインデックスを返す
    ''' </summary>
    Private Function getRowIndex(ByVal strMngItem_Cd As String) As Integer
        log(clsSysMst.logLevel.DBG, "getRowIndex", "データグリッドビュー行スタイルインデックス取得")
        Try
            Dim intIdx As Integer
            ' Linear search that returns the first index whose code equals the argument, comparing
            ' as strings. It returns -1 when no code matches, including when createCellStyles has
            ' not run or parLendItem was empty.
            For intIdx = 0 To csRowIndex.Count - 1
                If csRowIndex(intIdx) = strMngItem_Cd Then
                    Return intIdx
                End If
            Next
            Return -1
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 未選択行を削除する
    ''' </summary>
    Private Function delUnSelectRow(ByVal dt As DataTable) As DataTable
        ' Keeps only the rows whose SELECTED column marks them as checked. The method picks one of
        ' two ways to do this by counting unselected rows, and a Nothing table is returned as
        ' Nothing.
        log(clsSysMst.logLevel.DBG, "delUnSelectRow", "未選択データテーブル行削除")
        Dim dtReturnTable As DataTable = Nothing
        Try
            If Not dt Is Nothing Then
                ' Pending changes are committed first, so the later Delete calls only mark rows
                ' and the final AcceptChanges removes nothing but the rows deleted here.
                dt.AcceptChanges()

                ''未選択行を取得する
                Dim drUnSelect_Rows As DataRow() = dt.Select("SELECTED = " & CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff))

                ''未選択行数が全体行数 / 2より大きい場合
                If CInt(dt.Rows.Count / 2) < drUnSelect_Rows.Length Then
                    ' A cloned table does not keep the original view's sort, so the current sort
                    ' is saved here and C_SORT_INIT is used when none is set.
                    Dim sortString As String = C_SORT_INIT

                    If (Not String.IsNullOrEmpty(dt.DefaultView.Sort)) Then
                        sortString = dt.DefaultView.Sort
                    End If

                    ''選択済み行を取得する
                    Dim drSelect_Rows As DataRow() = dt.Select("SELECTED = " & CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn))
                    ' Clone copies only the schema. In this branch the caller's table is left
                    ' untouched and a new table holding only the selected rows is returned
                    ' instead.
                    dtReturnTable = dt.Clone()

                    For Each drSelect_Row As DataRow In drSelect_Rows
                        ' ImportRow copies each selected row's values and row state into the
                        ' clone; the AcceptChanges below then sets every copied row to Unchanged.
                        dtReturnTable.ImportRow(drSelect_Row)
                    Next

                    dt = dtReturnTable
                    ' The local is cleared once its table becomes the result, so the Finally block
                    ' does not dispose the table being returned. Only a failure between Clone and
                    ' this line leads to disposal.
                    dtReturnTable = Nothing
                    dt.AcceptChanges()
                    ' The saved sort is put back on the new table's default view, so the grid
                    ' keeps the order it had before the filtering.
                    dt.DefaultView.Sort = sortString
                Else
                    ''未選択行を削除する
                    Dim rowIdx As Integer

                    ' Walking from the last row to the first keeps the lower indexes valid.
                    ' Because of the earlier AcceptChanges, each Delete here only marks the row
                    ' until AcceptChanges runs below.
                    For rowIdx = dt.Rows.Count - 1 To 0 Step -1
                        If CInt(dt.Rows(rowIdx)("SELECTED").ToString) = CStr(0) Then
                            dt.Rows(rowIdx).Delete()
                        End If
                    Next
                    dt.AcceptChanges()
                End If
            End If

            ' Callers must use the return value: depending on the branch, it is either the same
            ' instance that was passed in, with rows removed, or a different table.
            Return dt
        Catch ex As Exception
            Throw
        Finally
            If Not dtReturnTable Is Nothing Then
                ' This runs only when the clone was not handed back as the result, so a returned
                ' table is never disposed here.
                dtReturnTable.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Applies a default order to a grid unless a header sort is already active on it. The order is
    ''' SEARCH_NO descending followed by the shared tie-breakers, and it is applied through a
    ''' clsGridSort instance made just for this one call.
    ''' </summary>
    Private Sub DefaultSort(ByVal _dgv As BT_DataGridView)
        log(clsSysMst.logLevel.DBG, "DefaultSort", "デフォルトソート START")

        Dim cliGridSortInit As clsGridSort
        Dim tmpGridSortCriteria As ArrayList = Nothing

        Try

            If Not _dgv.HeadSort Then

                cliGridSortInit = New clsGridSort

                tmpGridSortCriteria = New ArrayList
                ' The complete list becomes SEARCH_NO descending, PATIENT_NO none, HSP_HISTORY_NO
                ' descending, LENDITEM_CD none and CH_NO descending.
                tmpGridSortCriteria.Add(New DictionaryEntry("SEARCH_NO", clsGridSort.Enum_SortType.SortDesc))
                tmpGridSortCriteria = setGridSortCriteriaCommon(tmpGridSortCriteria)

                cliGridSortInit.Add(_dgv.Name, tmpGridSortCriteria)
                ' The criteria are registered under the grid's own name and then looked up by that
                ' same name, so both calls must pass the same key.
                cliGridSortInit.SortNoItemRow(_dgv, _dgv.Name)

            End If

        Catch ex As Exception
            Throw
        Finally
            If Not tmpGridSortCriteria Is Nothing Then
                ' The list is emptied in Finally, after the sort has run, whether it succeeded or
                ' failed.
                tmpGridSortCriteria.Clear()
            End If
            tmpGridSortCriteria = Nothing
        End Try
    End Sub

    '==============================================================================
    '機能： ソート配列設定処理
    '
    '引数： なし
    '
    '戻値： なし
    '
    '==============================================================================
    Private Sub setGridSortCriteria()
        ' Registers one criteria list in the form-level cliGridSort for each sortable column,
        ' keyed by column name. Each list holds the column's own sort keys in ascending order, and
        ' setGridSortCriteriaCommon then adds the shared tie-breakers at the end.
        log(clsSysMst.logLevel.DBG, "setGridSortCriteria", "ソート配列設定処理")
        Dim ar As ArrayList

        Try

            '伝票区分の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("SLIP_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            ' The key passed to Add is the grid column name and the first DictionaryEntry is the
            ' data column used for sorting; in this entry the two are the same.
            cliGridSort.Add("SLIP_CD", ar)

            '患者番号の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("PATIENT_NO", ar)


            '履歴の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("CH_NO", clsGridSort.Enum_SortType.SortAsc))
            ar.Add(New DictionaryEntry("HSP_HISTORY_NO", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            ' The history column is registered under the C_SORT_HISTORY_NO_SRC constant and sorts
            ' by CH_NO then HSP_HISTORY_NO. The common tail then appends both columns again in
            ' descending order.
            cliGridSort.Add(C_SORT_HISTORY_NO_SRC, ar)

            '病歴名の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("BYOREKI_NO", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("BYOREKI_NO", ar)

            '患者名の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("PATIENT_NM", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("PATIENT_NM", ar)


            '診療科コードの配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("DEPT_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            ' The column that shows the department name is sorted by the department code, so
            ' clicking it orders rows by code rather than alphabetically by name.
            cliGridSort.Add("DEPT_RNM", ar)

            '開始日時の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("START_DT", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("START_DT", ar)

            '終了日時の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("END_DT", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("END_DT", ar)


            '担当医の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("DOCTOR_DSPORDER", clsGridSort.Enum_SortType.SortAsc))
            ar.Add(New DictionaryEntry("DOCTOR_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            ' Doctor names sort by DOCTOR_DSPORDER first and use DOCTOR_CD to break ties. For
            ' example, two doctors with the same display order are then ordered by their codes.
            cliGridSort.Add("DOCTOR_NM", ar)

            '集計の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("CNT", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("CNT", ar)

            '貸出物の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("LENDITEM_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("LENDITEM_RNM", ar)

            '管理状態の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("MNGSTATUS_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            ' Like the department column, each status, place and purpose name column from here on
            ' is keyed by its display column but sorted by the matching code column.
            cliGridSort.Add("MNGSTATUS1_RNM", ar)

            '保管場所の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("KEEPLCT_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("KEEPLCT_RNM", ar)

            '貸出目的の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("LENDAIM_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("LENDAIM_RNM", ar)

            '期日の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("EXPECTBACK_DT", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("EXPECTBACK_DT", ar)

            '監査の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("AUDIT", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("AUDIT", ar)

            '終了の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("FINISH", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("FINISH", ar)

            ''検品完了日時の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("INSPECT_FINISHING_DT", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("INSPECT_FINISHING_DT", ar)

            ''診療録状態の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("RECORD_ARG_STATUS_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            ' The three record and summary status columns also sort by their codes, not by the
            ' display names that are used as keys.
            cliGridSort.Add("RECORD_ARG_STATUS_RNM", ar)

            ''サマリ状態の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("SUMMARY_MNGSTATUS_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("SUMMARY_MNGSTATUS_RNM", ar)

            ''記録状態の配列作成
            ar = New ArrayList
            ar.Add(New DictionaryEntry("RECORD_MNGSTATUS_CD", clsGridSort.Enum_SortType.SortAsc))
            ar = setGridSortCriteriaCommon(ar)
            cliGridSort.Add("RECORD_MNGSTATUS_RNM", ar)

        Catch ex As Exception
            Throw
        Finally
            ' Only the local reference is dropped; the lists already added stay held by
            ' cliGridSort.
            ar = Nothing
        End Try
    End Sub

    '==============================================================================
    '機能： 共通ソート配列設定処理
    '
    '引数： ARG1 - ar:  対象ソート配列
    '
    '戻値： 共通ソート条件を追加したソート配列
    '
    '==============================================================================
    Private Function setGridSortCriteriaCommon(ByVal ar As ArrayList) As ArrayList
        ' Appends the four shared tie-breaker entries to the list that is passed in and returns
        ' that same list. The list must not be Nothing.
        log(clsSysMst.logLevel.DBG, "setGridSortCriteriaCommon", "ソート配列設定処理")
        Try

            '共通ソート条件の配列作成
            ar.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            ' These entries always come after the column-specific keys, so they only order rows
            ' that tie on those keys. Columns already in the list are appended again without any
            ' check.
            ar.Add(New DictionaryEntry("HSP_HISTORY_NO", clsGridSort.Enum_SortType.SortDesc))
            ar.Add(New DictionaryEntry("LENDITEM_CD", clsGridSort.Enum_SortType.SortNone))
            ar.Add(New DictionaryEntry("CH_NO", clsGridSort.Enum_SortType.SortDesc))
            ' The same instance is returned, so callers that ignore the result still see the added
            ' entries.
            Return ar

        Catch ex As Exception
            Throw
        End Try
    End Function

    '==============================================================================
    '機能： 職員情報取得処理
    '
    '引数： なし
    '　　　
    '
    '戻値： 職員情報データテーブル
    '
    '==============================================================================
    Private Function getStaffInfo() As DataTable
        ' Loads every staff row with its division and the FIXED_CD1 value from XTM_STAFFOPK into a
        ' new DataTable, with no filter and no ORDER BY.
        log(clsSysMst.logLevel.DBG, "getStaffInfo", "職員情報取得処理")
        Try
            ' Assigning to the function name sets the return value, so the table filled inside the
            ' Using block is what the caller receives.
            getStaffInfo = New DataTable

            ' The Using block disposes the clsDB instance even when the query throws.
            Using _clsDB As New clsDB(clsSysMst.ctlConfigData, False)

                With _clsDB
                    ' Both joins are LEFT JOINs, so staff with no matching division or STAFFOPK
                    ' row are still returned, with nulls in the columns from the missing side.
                    ' NONDSP_FLG and DSPORDER are selected from both STF and STD.
                    .setSQLDa("SELECT " & _
                              " STF.STAFF_CD, " & _
                              " STF.STAFF_NM, " & _
                              " STF.NONDSP_FLG, " & _
                              " STF.DSPORDER, " & _
                              " STD.STAFFDIV_CD, " & _
                              " STD.STAFFDIV_NM, " & _
                              " STD.STAFFDIV_RNM, " & _
                              " STD.NONDSP_FLG, " & _
                              " STD.DSPORDER, " & _
                              " STO.FIXED_CD1 " & _
                              "FROM XTM_STAFF STF " & _
                              "LEFT JOIN XTM_STAFFDIV STD  ON STF.STAFFDIV_CD = STD.STAFFDIV_CD " & _
                              "LEFT JOIN XTM_STAFFOPK STO  ON STF.STAFFOPK_CD = STO.STAFFOPK_CD", False)

                    .execQueryDa(getStaffInfo)
                End With

            End Using

        Catch ex As Exception

            Throw
        End Try
    End Function

#Region "カスタマイズ区分：50"
    ''' <summary>
    ''' 入退院情報、科歴情報を単位判定より取得するSQL<br/>
    ''' </summary>
    ''' <param name="eLendItem_Cd">貸出物コード</param>
    ''' <returns>入退院情報、科歴情報を単位判定より取得するSQL</returns>
    Private Function getSQLHspCh(ByVal eLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem) As String
        ' Builds the join and WHERE fragment that connects lend list rows (LIS) with department
        ' history or admission rows (TR), chosen by the unit of the given lend item. A unit that
        ' no case matches yields an empty string.
        log(clsSysMst.logLevel.DBG, "getSQLHspCh", "入退院情報、科歴情報を単位判定より取得")
        Try
            getSQLHspCh = String.Empty
            Dim datLendItem As datMTM_LENDITEM

            ' The unit is read from the lend item record found in parLendItem for the given code.
            datLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, eLendItem_Cd)

            ' UNIT_CD is compared with the enum values converted to text, so it must hold the
            ' numeric form of the unit.
            Select Case datLendItem.UNIT_CD
                Case CStr(clsConst.Enum_LendUnit.Each_Dept)
                    ' The fragment must follow a FROM that aliases the lend list as LIS. Each_Dept
                    ' units match one department history row on patient, admission and history
                    ' number. The TR conditions in WHERE drop LIS rows with no match, so the LEFT
                    ' JOIN behaves like an inner join.
                    getSQLHspCh = " LEFT JOIN ( " & _
                                  " SELECT  " & _
                                  "  PATIENT_NO,  " & _
                                  "  BYOREKI_NO,  " & _
                                  "  DEPT_CD,  " & _
                                  "  START_DT,  " & _
                                  "  END_DT,  " & _
                                  "  DOCTOR_CD,  " & _
                                  "  WARD_CD,  " & _
                                  "  MAIN_DPM_FLG,  " & _
                                  "  HSP_HISTORY_NO,  " & _
                                  "  CH_NO " & _
                                  " FROM LORRIRIA_CH " & _
                                  ") TR " & _
                                  " ON  LIS.PATIENT_NO = TR.PATIENT_NO " & _
                                  " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " & _
                                  " AND LIS.CH_NO = TR.CH_NO " & _
                                  "WHERE LIS.HSP_HISTORY_NO > 0 " & _
                                  "  AND LIS.CH_NO > 0 " & _
                                  "  AND TR.HSP_HISTORY_NO > 0 " & _
                                  "  AND TR.CH_NO > 0"

                ' Admission units match LORRIRIA_HSP on patient and admission only, and they use only
                ' LIS rows whose CH_NO is 0. MAIN_DPM_FLG and CH_NO are fixed so that TR has the
                ' same columns as in the chart case.
                Case CStr(clsConst.Enum_LendUnit.Each_Hosp)
                    getSQLHspCh = " LEFT JOIN ( " & _
                                  " SELECT  " & _
                                  "  PATIENT_NO,  " & _
                                  "  BYOREKI_NO,  " & _
                                  "  DEPT_CD,  " & _
                                  "  HSP_DT AS START_DT,  " & _
                                  "  OUT_HSP_DT AS END_DT,  " & _
                                  "  DOCTOR_CD,  " & _
                                  "  WARD_CD,  " & _
                                  "  -1 AS MAIN_DPM_FLG,  " & _
                                  "  HSP_HISTORY_NO,  " & _
                                  "  0 AS CH_NO " & _
                                  " FROM LORRIRIA_HSP " & _
                                  ") TR " & _
                                  " ON  LIS.PATIENT_NO = TR.PATIENT_NO " & _
                                  " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " & _
                                  "WHERE LIS.HSP_HISTORY_NO > 0 " & _
                                  "  AND LIS.CH_NO = 0 " & _
                                  "  AND TR.HSP_HISTORY_NO > 0 " & _
                                  "  AND TR.CH_NO = 0"

                ' Patient units use LIS rows whose admission and history numbers are both 0, and
                ' they join on PATIENT_NO only. Every admission of the patient therefore matches:
                ' a patient with 3 admissions turns one LIS row into 3 result rows. TR.CH_NO = 0
                ' holds for every matched row and drops LIS rows that have no admission.
                Case CStr(clsConst.Enum_LendUnit.Each_Patient)
                    getSQLHspCh = " LEFT JOIN ( " & _
                                  " SELECT  " & _
                                  "  PATIENT_NO,  " & _
                                  "  BYOREKI_NO,  " & _
                                  "  DEPT_CD,  " & _
                                  "  HSP_DT AS START_DT,  " & _
                                  "  OUT_HSP_DT AS END_DT,  " & _
                                  "  DOCTOR_CD,  " & _
                                  "  WARD_CD,  " & _
                                  "  -1 AS MAIN_DPM_FLG,  " & _
                                  "  HSP_HISTORY_NO,  " & _
                                  "  0 AS CH_NO " & _
                                  " FROM LORRIRIA_HSP " & _
                                  ") TR " & _
                                  " ON  LIS.PATIENT_NO = TR.PATIENT_NO " & _
                                  "WHERE LIS.HSP_HISTORY_NO = 0 " & _
                                  "  AND LIS.CH_NO = 0 " & _
                                  "  AND TR.HSP_HISTORY_NO > 0 " & _
                                  "  AND TR.CH_NO = 0"
                ' With no match, the fragment remains String.Empty as set at the start, so the
                ' caller's SQL gets no join and no WHERE clause.
                Case Else
                    '未使用
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 検索より、入退院情報、科歴情報を単位判定より取得するSQL<br/>
    ''' </summary>
    ''' <param name="eLendItem_Cd">貸出物コード</param>
    ''' <returns>入退院情報、科歴情報を単位判定より取得するSQL</returns>
    Private Function getSQLHspChFromSearch(ByVal eLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem) As String
        ' Returns the same three unit fragments as getSQLHspCh, plus an INNER JOIN to
        ' MTT_SEARCH_RESULT that keeps only rows belonging to one saved search. The command that
        ' uses the fragment must supply the @USER_CD and @SEARCH_NO parameters.
        log(clsSysMst.logLevel.DBG, "getSQLHspChFromSearch", "入退院情報、科歴情報を単位判定より取得（検索より）")
        Try
            getSQLHspChFromSearch = String.Empty
            Dim datLendItem As datMTM_LENDITEM

            datLendItem = cliMTM_LendItem.getLendItem_Rec(parLendItem, eLendItem_Cd)

            Select Case datLendItem.UNIT_CD
                Case CStr(clsConst.Enum_LendUnit.Each_Dept)
                    ' In the department case, search rows must match TR on patient, admission and
                    ' history number, so only histories that the search itself returned are kept.
                    getSQLHspChFromSearch = " LEFT JOIN ( " & _
                                            " SELECT  " & _
                                            "  PATIENT_NO,  " & _
                                            "  BYOREKI_NO,  " & _
                                            "  DEPT_CD,  " & _
                                            "  START_DT,  " & _
                                            "  END_DT,  " & _
                                            "  DOCTOR_CD,  " & _
                                            "  WARD_CD,  " & _
                                            "  MAIN_DPM_FLG,  " & _
                                            "  HSP_HISTORY_NO,  " & _
                                            "  CH_NO " & _
                                            " FROM LORRIRIA_CH " & _
                                            ") TR " & _
                                            " ON  LIS.PATIENT_NO = TR.PATIENT_NO " & _
                                            " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " & _
                                            " AND LIS.CH_NO = TR.CH_NO " & _
                                            "INNER JOIN MTT_SEARCH_RESULT SR " & _
                                            " ON  TR.PATIENT_NO = SR.PATIENT_NO " & _
                                            " AND TR.HSP_HISTORY_NO = SR.HSP_HISTORY_NO " & _
                                            " AND TR.CH_NO = SR.CH_NO " & _
                                            " AND SR.USER_CD = @USER_CD " & _
                                            " AND SR.SEARCH_NO = @SEARCH_NO " & _
                                            "WHERE LIS.HSP_HISTORY_NO > 0 " & _
                                            "  AND LIS.CH_NO > 0 " & _
                                            "  AND TR.HSP_HISTORY_NO > 0 " & _
                                            "  AND TR.CH_NO > 0"
                ' In the admission case, search rows match on patient and admission only, because
                ' TR.CH_NO is fixed at 0 here and cannot be compared with a search row's history
                ' number.
                Case CStr(clsConst.Enum_LendUnit.Each_Hosp)
                    getSQLHspChFromSearch = " LEFT JOIN ( " & _
                                            " SELECT  " & _
                                            "  PATIENT_NO,  " & _
                                            "  BYOREKI_NO,  " & _
                                            "  DEPT_CD,  " & _
                                            "  HSP_DT AS START_DT,  " & _
                                            "  OUT_HSP_DT AS END_DT,  " & _
                                            "  DOCTOR_CD,  " & _
                                            "  WARD_CD,  " & _
                                            "  -1 AS MAIN_DPM_FLG,  " & _
                                            "  HSP_HISTORY_NO,  " & _
                                            "  0 AS CH_NO " & _
                                            " FROM LORRIRIA_HSP " & _
                                            ") TR " & _
                                            " ON  LIS.PATIENT_NO = TR.PATIENT_NO " & _
                                            " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " & _
                                            "INNER JOIN MTT_SEARCH_RESULT SR " & _
                                            " ON  TR.PATIENT_NO = SR.PATIENT_NO " & _
                                            " AND TR.HSP_HISTORY_NO = SR.HSP_HISTORY_NO " & _
                                            " AND SR.USER_CD = @USER_CD " & _
                                            " AND SR.SEARCH_NO = @SEARCH_NO " & _
                                            "WHERE LIS.HSP_HISTORY_NO > 0 " & _
                                            "  AND LIS.CH_NO = 0 " & _
                                            "  AND TR.HSP_HISTORY_NO > 0 " & _
                                            "  AND TR.CH_NO = 0"
                ' In the patient case, search rows match on patient only, so the row counts
                ' multiply: a patient with 2 admissions and 2 search result rows in the same
                ' search gives 4 rows for one LIS row.
                Case CStr(clsConst.Enum_LendUnit.Each_Patient)
                    getSQLHspChFromSearch = " LEFT JOIN ( " & _
                                            " SELECT  " & _
                                            "  PATIENT_NO,  " & _
                                            "  BYOREKI_NO,  " & _
                                            "  DEPT_CD,  " & _
                                            "  HSP_DT AS START_DT,  " & _
                                            "  OUT_HSP_DT AS END_DT,  " & _
                                            "  DOCTOR_CD,  " & _
                                            "  WARD_CD,  " & _
                                            "  -1 AS MAIN_DPM_FLG,  " & _
                                            "  HSP_HISTORY_NO,  " & _
                                            "  0 AS CH_NO " & _
                                            " FROM LORRIRIA_HSP " & _
                                            ") TR " & _
                                            " ON  LIS.PATIENT_NO = TR.PATIENT_NO " & _
                                            "INNER JOIN MTT_SEARCH_RESULT SR " & _
                                            " ON  TR.PATIENT_NO = SR.PATIENT_NO " & _
                                            " AND SR.USER_CD = @USER_CD " & _
                                            " AND SR.SEARCH_NO = @SEARCH_NO " & _
                                            "WHERE LIS.HSP_HISTORY_NO = 0 " & _
                                            "  AND LIS.CH_NO = 0 " & _
                                            "  AND TR.HSP_HISTORY_NO > 0 " & _
                                            "  AND TR.CH_NO = 0"
                ' As in getSQLHspCh, an unmatched unit returns String.Empty.
                Case Else
                    '未使用
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' 新規に作成された最新データ（古すぎるデータは含まれない）を取得する<br/>
    ''' 今回受信したデータに同じ種類のデータが2件以上含まれていた場合、<br/>
    ''' その内かなり古い物は捨てる
    ''' </summary>
    ''' <param name="dt">対象データテーブル</param>
    ''' <returns>新規データテーブル</returns>
    Private Function GetNewRecord(ByVal dt As DataTable) As DataTable
        ' Reduces the table to one row for each PATIENT_NO and LENDITEM_CD pair. It relies on
        ' C_SORT_NEWRECORD to place rows with the same pair next to each other, and that sort
        ' decides which of them is kept. The table is changed in place and returned.
        log(clsSysMst.logLevel.DBG, "GetNewRecord", "患者番号、貸出物コード単位に最新データ以外を削除する処理")
        Try
            ' Setting the sort on the default view changes the order the loop sees and stays on
            ' the table after the method returns.
            dt.DefaultView.Sort = C_SORT_NEWRECORD

            Dim w_view As DataView = dt.DefaultView
            Dim w_id As String = String.Empty

            ' The loop walks the view backwards and keeps the first row it meets for each key. For
            ' example, with view order P1/A, P1/A, P2/A it keeps index 2, keeps index 1 and
            ' deletes index 0. Going backwards keeps the lower indexes valid while rows leave the
            ' view.
            For i As Integer = w_view.Count - 1 To 0 Step -1
                ' Only the previous kept key is remembered, so duplicates are caught only when the
                ' sort has placed them next to each other.
                If w_id <> w_view(i)("PATIENT_NO").ToString() + w_view(i)("LENDITEM_CD").ToString() Then
                    ''新しい患者+貸出物
                    w_id = w_view(i)("PATIENT_NO").ToString() + w_view(i)("LENDITEM_CD").ToString()
                Else
                    ''これは古いデータなので捨てる
                    w_view(i).Delete()
                End If
            Next

            ' Commits the deletions, along with any other pending changes in the table, so the
            ' deleted rows disappear from dt.Rows.
            dt.AcceptChanges()
            Return dt
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

End Class
