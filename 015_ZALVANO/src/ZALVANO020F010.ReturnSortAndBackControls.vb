' Builds sort orders and refreshes the grid for the return-reminder (返納督促) list, and handles
' control state and search checks for the give-back reminder (返却督促) list of a partial form class.
' For the return list, GetReturnOrder turns the checked radio button, or else the numeric combo
' text, into an Enum_ReturnOrder. That value drives UpdSummaryReturn, which restores summary-maker
' columns from saved codes, and GetSqlOrderReturn, which picks the sort string that
' SetReSortReturn applies to the grid's DataTable. GetSortOrderReturn and
' SetGridSortCriteriaReturn combine the same mode with a column sort to build key lists. The Back
' methods clear the grid, set checkbox defaults, and enable the print and row buttons based on
' whether data is present and already updated; form fields such as pdtReturn, pdtBack,
' pdtStaffInfo and cliGridSort are shared, and pdtReturn is reloaded from the grid before each
' use.
Option Explicit On
Option Strict On

Imports TELREMEX.clsConst
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsMSG
Imports XCM.clsStr
Imports XCM.clsFile
Imports XCM.clsDataGridView
Imports XCM.clsJPN
Imports BRIVIVEL.clsGridSort
Imports BCP.clsCtl
Imports XCM.clsCnv
Imports XCM.ClsShtDrw
Imports BRIVIVEL.clsStaff


Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

    ''' <summary>
    ''' （返納督促）一覧の並びグループラジオボタンの選択に応じたOrder文字列を返します
    ''' </summary>
    ''' <returns>Order文字列</returns>
    Private Function GetSqlOrderReturn() As String
        log(logLevel.NRM, "GetSqlOrderReturn", "（返納督促）検索時のSQLソート文言取得 Start")
        Try
            ' Reads the current radio or combo selection and hands it to the overload, so both
            ' entry points index the same order table.
            Dim eReturnOrder As Enum_ReturnOrder = GetReturnOrder()
            Return GetSqlOrderReturn(eReturnOrder)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' （返納督促）一覧の並びグループラジオボタンの選択に応じたOrder文字列を返します
    ''' </summary>
    ''' <param name="pSortMode">ソート処理NO</param>
    ''' <returns>Order文字列</returns>
    ''' <remarks></remarks>
    Public Function GetSqlOrderReturn(ByVal pSortMode As Enum_ReturnOrder) As String
        log(logLevel.NRM, "GetSqlOrderReturn", "（返納督促）検索時のSQLソート文言取得 Start")
        ' The enum's integer value indexes C_RETURN_ORDER directly, so the enum order and the
        ' array order must match; a value outside the array bounds throws, and the Catch rethrows
        ' it unchanged.
        Dim sRtn As String = String.Empty
        Try
            'ソート処理NOに基づくソート条件取得
            sRtn = C_RETURN_ORDER(CInt(pSortMode))
        Catch ex As Exception
            Throw
        End Try
        Return sRtn
    End Function

    ''' <summary>
    ''' （返納督促）督促先の取得をすることが出来ます
    ''' </summary>
    ''' <returns>督促先</returns>
    ''' <remarks></remarks>
    Public Function GetReturnOrder() As Enum_ReturnOrder
        log(logLevel.NRM, "GetReturnOrder", "（返納督促）督促先の取得 Start")
        ' Starts at enum value 0, which is also what is returned when no radio button is checked
        ' and the combo text is empty or not numeric.
        Dim eRtn As Enum_ReturnOrder = CType(0, Enum_ReturnOrder)
        Dim nIndex As Integer
        Try
            ' Select Case True takes the first Case that evaluates to True, so the radio buttons
            ' are tried in this order and the combo is only read when rdo031 through rdo040 are
            ' all unchecked.
            Select Case True
                Case rdo031ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh
                Case rdo032ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor
                Case rdo033ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.MainChDept
                Case rdo034ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.MainChMainWard
                Case rdo035ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.NoDemand
                Case rdo036ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh
                Case rdo037ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor
                Case rdo038ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.EachDept
                Case rdo039ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.EachChMainWard
                Case rdo040ZALVANO020F010.Checked
                    eRtn = Enum_ReturnOrder.SummaryMaker
                ' The combo text is parsed as an index into C_INSPECT_DOCTOR_NO, and that element
                ' is cast to the enum; text "2" yields CType(C_INSPECT_DOCTOR_NO(2),
                ' Enum_ReturnOrder). No bounds check is made here, so an index outside the array
                ' throws.
                Case Not String.IsNullOrEmpty(cmb042ZALVANO020F010.Text) AndAlso Integer.TryParse(cmb042ZALVANO020F010.Text, nIndex)
                    eRtn = CType(C_INSPECT_DOCTOR_NO(nIndex), Enum_ReturnOrder)
                Case Else
                    eRtn = CType(0, Enum_ReturnOrder)
            End Select
        Catch ex As Exception
            Throw
        End Try
        Return eRtn
    End Function
    ''' <summary>
    ''' （返納督促）督促先選択に伴うソート
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetReSortReturn()
        log(logLevel.NRM, "SetReSortReturn", "（返納督促）督促先選択に伴うソート Start")
        Try
            Dim eReturnOrder As Enum_ReturnOrder = GetReturnOrder()
            ' All three groups of named modes make the same UpdSummaryReturn call. Only Case Else,
            ' the combo-driven mode, can stop early: with empty combo text it moves focus to the
            ' combo and leaves before sorting, formatting or print control updates.
            Select Case eReturnOrder
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh _
                     , Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor _
                     , Enum_ReturnOrder.MainChDept _
                     , Enum_ReturnOrder.MainChMainWard _
                     , Enum_ReturnOrder.NoDemand
                    UpdSummaryReturn(eReturnOrder)       'サマリ作成者の更新
                Case Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh _
                   , Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor _
                   , Enum_ReturnOrder.EachDept _
                   , Enum_ReturnOrder.EachChMainWard
                    UpdSummaryReturn(eReturnOrder)       'サマリ作成者の更新
                Case Enum_ReturnOrder.SummaryMaker
                    UpdSummaryReturn(eReturnOrder)
                Case Else
                    If String.IsNullOrEmpty(cmb042ZALVANO020F010.Text) Then
                        cmb042ZALVANO020F010.Focus()
                        Exit Sub
                    Else
                        UpdSummaryReturn(eReturnOrder)       'サマリ作成者の更新
                    End If
            End Select
            Dim sSQLOrder As String = GetSqlOrderReturn(eReturnOrder) 'ソート条件文字列を取得
            ' pdtReturn is reloaded from the grid because UpdSummaryReturn may have changed values
            ' in that table; a DataSource that is not a DataTable makes CType throw.
            pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)   'グリッドのデータを取得
            If pdtReturn IsNot Nothing Then
                ' DefaultView.Sort takes a comma-separated list of columns with optional DESC, so
                ' each entry in C_RETURN_ORDER must name columns that exist in the table.
                ' AcceptChanges then commits pending row edits before the table is bound again.
                pdtReturn.DefaultView.Sort = sSQLOrder                '取得したデータにソートを掛ける
                pdtReturn.AcceptChanges()
                dgv053ZALVANO020F010.DataSource = pdtReturn               'グリッドにセット（再表示）
            End If
            ' Row colours and print controls are reapplied even when the table is Nothing, so the
            ' grid and buttons follow its current contents.
            SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)       'グリッド再表示に伴う行の色設定
            SetControlPrintReturn()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' （返納督促）サマリ作成者の更新
    ''' </summary>
    ''' <param name="peReturnOrder">督促先ラジオボタン</param>
    ''' <remarks></remarks>
    Private Sub UpdSummaryReturn(ByVal peReturnOrder As Enum_ReturnOrder)
        log(logLevel.NRM, "UpdSummaryReturn", "（返納督促）サマリ作成者の更新 Start")
        Try
            Dim strSummaryMakerCDSave As String = String.Empty
            ' Each row carries a live summary-maker code and a saved twin column; this method
            ' copies the saved code back into the live one and refreshes the dependent name,
            ' division and order columns.
            Dim strSummaryMakerCD As String = "SUMMARY_MAKER_CD"
            Const strSummaryMakerNM = "SUMMARY_MAKER_NM"
            Const strSummaryMakerStaffDivCD = "SUMMARY_MAKER_STAFFDIV_CD"
            Const strSummaryMakerStaffDivNM = "SUMMARY_MAKER_STAFFDIV_NM"
            Const strSummaryMakerDspOrder = "SUMMARY_MAKER_DSPORDER"
            ' Every named mode chooses the same SUMMARY_MAKER_CD_SAVE column. Only Case Else takes
            ' a column name from C_INSPECT_DOCTOR_ITEMNM using the combo text, and it stays empty
            ' when the text is not numeric or is out of range, which skips the whole update.
            Select Case peReturnOrder
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh _
                     , Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor _
                     , Enum_ReturnOrder.MainChDept _
                     , Enum_ReturnOrder.MainChMainWard _
                     , Enum_ReturnOrder.EachDept _
                     , Enum_ReturnOrder.EachChMainWard _
                     , Enum_ReturnOrder.NoDemand
                    strSummaryMakerCDSave = "SUMMARY_MAKER_CD_SAVE"
                Case Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh _
                   , Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor
                    strSummaryMakerCDSave = "SUMMARY_MAKER_CD_SAVE"
                Case Enum_ReturnOrder.SummaryMaker
                    strSummaryMakerCDSave = "SUMMARY_MAKER_CD_SAVE"
                Case Else
                    Dim nIndex As Integer
                    If Integer.TryParse(cmb042ZALVANO020F010.Text, nIndex) Then
                        ' The bounds check keeps a bad index from throwing: with array bounds 0 to
                        ' 3, text "5" leaves the column name empty and nothing is updated.
                        If (nIndex >= C_INSPECT_DOCTOR_ITEMNM.GetLowerBound(0) AndAlso nIndex <= C_INSPECT_DOCTOR_ITEMNM.GetUpperBound(0)) Then
                            strSummaryMakerCDSave = CStr(C_INSPECT_DOCTOR_ITEMNM(nIndex))
                        End If
                    End If
            End Select

            If Not String.IsNullOrEmpty(strSummaryMakerCDSave) Then
                ' Reads the table currently bound to the grid so that the edits below land in the
                ' rows being displayed.
                pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)

                Dim strOldValue As String
                Dim drDoctorInfo() As DataRow
                Dim nUpdCnt As Integer = 0
                With pdtReturn
                    For i As Integer = 0 To .Rows.Count - 1
                        '更新前のデータを取っておく
                        strOldValue = .Rows(i).Item(strSummaryMakerCDSave).ToString
                        ' Only rows whose live code differs from the saved code are touched, so a
                        ' second call in the same mode finds nothing to change and nUpdCnt stays
                        ' 0.
                        If Not .Rows(i).Item(strSummaryMakerCD).ToString = strOldValue Then
                            With pdtReturn
                                ' The staff lookup swaps the 職員コード placeholder in the filter text
                                ' for the value cliCom.getDtItmValue returns for the saved code;
                                ' only the first matching row is used.
                                drDoctorInfo = pdtStaffInfo.Select("STAFF_CD = '職員コード' ".Replace("職員コード", cliCom.getDtItmValue(strOldValue)))
                                ' The code is written back before the lookup result is checked, so
                                ' it takes the saved value even when no staff row matches.
                                .Rows(i).Item(strSummaryMakerCD) = strOldValue
                                If drDoctorInfo.Length > 0 Then
                                    .Rows(i).Item(strSummaryMakerNM) = drDoctorInfo(0).Item("STAFF_NM").ToString
                                    .Rows(i).Item(strSummaryMakerStaffDivCD) = drDoctorInfo(0).Item("STAFFDIV_CD").ToString
                                    .Rows(i).Item(strSummaryMakerStaffDivNM) = drDoctorInfo(0).Item("STAFFDIV_NM").ToString
                                    ' An empty STAFF_DSPORDER becomes DBNull; any other text goes
                                    ' through CInt, which throws if the text is not numeric.
                                    If String.IsNullOrEmpty(drDoctorInfo(0).Item("STAFF_DSPORDER").ToString) Then
                                        .Rows(i).Item(strSummaryMakerDspOrder) = DBNull.Value
                                    Else
                                        .Rows(i).Item(strSummaryMakerDspOrder) = CInt(drDoctorInfo(0).Item("STAFF_DSPORDER").ToString)
                                    End If
                                Else
                                    ' When no staff row matches, the name and division fields are
                                    ' blanked and the display order is set to 0, not DBNull, so
                                    ' these rows sort apart from staff rows that have no display
                                    ' order.
                                    .Rows(i).Item(strSummaryMakerNM) = String.Empty
                                    .Rows(i).Item(strSummaryMakerStaffDivCD) = String.Empty
                                    .Rows(i).Item(strSummaryMakerStaffDivNM) = String.Empty
                                    .Rows(i).Item(strSummaryMakerDspOrder) = 0
                                End If

                                nUpdCnt += 1
                            End With
                        End If
                    Next
                End With

                ' Commits only when at least one row changed, so rows are not left in a modified
                ' state after the copy.
                If nUpdCnt > 0 Then pdtReturn.AcceptChanges()
                drDoctorInfo = Nothing

            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' （返納督促）ソート文字列付加
    ''' </summary>
    ''' <returns>Order文字列</returns>
    ''' <remarks></remarks>
    Private Function GetSortOrderReturn(ByVal strSort As String) As String
        log(logLevel.NRM, "GetSortOrderReturn", "（返納督促）ソート文字列付加 Start")
        Try
            Dim sbRtn As New System.Text.StringBuilder(0)
            Dim alRtn As New ArrayList(0)

            ' The mode chooses the leading group keys, so a column sort stays inside the same
            ' grouping the list is shown in.
            Dim eReturnOrder As Enum_ReturnOrder = GetReturnOrder()  '督促先処理No

            '何か1つソートを有効にするためにカレントの一覧キーを追加
            Select Case eReturnOrder
                ' Main and Each variants of a mode share keys. UnitCh orders by department, then
                ' doctor, while UnitDoctor reverses this to doctor, then department.
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitCh _
                   , Enum_ReturnOrder.EachChRepresentativeDoctor_UnitCh
                    alRtn.Add("DEPT_DSPORDER")
                    alRtn.Add("DEPT_CD")
                    alRtn.Add("DOCTOR_DSPORDER")
                    alRtn.Add("DOCTOR_CD")
                Case Enum_ReturnOrder.MainChRepresentativeDoctor_UnitDoctor _
                   , Enum_ReturnOrder.EachChRepresentativeDoctor_UnitDoctor
                    alRtn.Add("DOCTOR_DSPORDER")
                    alRtn.Add("DOCTOR_CD")
                    alRtn.Add("DEPT_DSPORDER")
                    alRtn.Add("DEPT_CD")
                Case Enum_ReturnOrder.MainChDept _
                   , Enum_ReturnOrder.EachDept
                    alRtn.Add("DEPT_DSPORDER")
                    alRtn.Add("DEPT_CD")
                Case Enum_ReturnOrder.MainChMainWard _
                  , Enum_ReturnOrder.EachChMainWard
                    alRtn.Add("WARD_DSPORDER")
                    alRtn.Add("WARD_CD")
                Case Enum_ReturnOrder.SummaryMaker
                    alRtn.Add("SUMMARY_MAKER_DSPORDER")
                    alRtn.Add("SUMMARY_MAKER_CD")
                Case Else   '上記処理NO以外の場合ソート追加なし
                    '処理なし
            End Select


            '設定されたソート文字列からフィールドリストを作成する
            Dim strSortLists() As String = strSort.Split(","c)
            ' Each comma-separated part, with CST_SORT_DESC removed, is compared by exact text
            ' with SortBeforeReturn, and parts are not trimmed. A match becomes two keys, from
            ' SortAfterKey1Return and SortAfterKey2Return, and both keep any DESC suffix: if
            ' SortBeforeReturn(j) is X with after keys X1 and X2, "X" plus the suffix becomes X1
            ' and X2, each with the suffix.
            For i As Integer = 0 To strSortLists.Length - 1
                Dim bEnd As Boolean = False
                '設定されたOrder文字列をマッピング関係を考慮して配列に格納
                For j As Integer = 0 To SortBeforeReturn.Length - 1
                    If SortBeforeReturn(j) = strSortLists(i).Replace(CST_SORT_DESC, String.Empty) Then
                        alRtn.Add(strSortLists(i).Replace(SortBeforeReturn(j), SortAfterKey1Return(j)))
                        alRtn.Add(strSortLists(i).Replace(SortBeforeReturn(j), SortAfterKey2Return(j)))
                        bEnd = True
                        Exit For
                    End If
                Next
                ' A part with no mapping is kept exactly as given.
                If Not bEnd Then
                    '対象のカラムが存在していない場合一応追加
                    alRtn.Add(strSortLists(i))
                End If
            Next

            '並び替えを考慮しつつ日付発生、使用順とする
            alRtn.Add("PATIENT_NO")
            ' Patient number ascending, then history and CH_NO descending, make a fixed last
            ' tiebreak so rows whose other keys are equal still come out in a stable order.
            alRtn.Add("HSP_HISTORY_NO DESC")
            alRtn.Add("CH_NO DESC")

            ' Each key is prefixed with a comma, and Substring(1) drops the first comma. The three
            ' tiebreak keys are always added, so the string is never empty and Substring cannot
            ' fail.
            For i As Integer = 0 To alRtn.Count - 1
                sbRtn.Append("," + alRtn.Item(i).ToString)
            Next
            alRtn = Nothing
            Return sbRtn.ToString.Substring(1)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' （返納督促）ソート配列設定処理
    ''' </summary>
    ''' <param name="sDataPropertyNm">DataPropertyName（ソート機能のキー）</param>
    ''' <remarks></remarks>
    Private Sub SetGridSortCriteriaReturn(ByVal sDataPropertyNm As String)
        log(logLevel.NRM, "SetGridSortCriteriaReturn", "（返納督促）ソート配列設定処理 Start")
        Dim alOrder As ArrayList
        Try
            'ソート条件対象の項目数分処理
            alOrder = New ArrayList(0)
            ' The list is cleared first, so it ends up holding only the entry for the clicked
            ' column.
            cliGridSort.Clear()
            'SQLソート文の取得、カンマ区切りで分割格納
            Dim strSQLOrders() As String = GetSqlOrderReturn().Trim.Split(","c)
            'DataProperyNameからSQLの項目名を置き換えるかどうかを判断する為の項目名称クラス取得
            Dim cSortKeyItem As SortKeyItem = GetGridSortKeyItem(sDataPropertyNm)
            ' Each SQL order part becomes a DictionaryEntry of column and direction: a part ending
            ' in CST_SORT_DESC is descending with the suffix removed, and any other part is
            ' ascending. When PATIENT_NO is reached, the column's display-order key (if it has
            ' one) and then its code key are inserted ascending ahead of it. Those two names are
            ' skipped wherever else they appear in the SQL order, so each occurs only once.
            For i As Integer = 0 To strSQLOrders.GetUpperBound(0)
                Dim eSortType As BRIVIVEL.clsGridSort.Enum_SortType
                Dim strItem As String
                If strSQLOrders(i).EndsWith(CST_SORT_DESC) Then
                    eSortType = BRIVIVEL.clsGridSort.Enum_SortType.SortDesc
                    strItem = strSQLOrders(i).Replace(CST_SORT_DESC, String.Empty)
                Else
                    eSortType = BRIVIVEL.clsGridSort.Enum_SortType.SortAsc
                    strItem = strSQLOrders(i)
                End If
                '対象がコード項目の場合
                If strItem = "PATIENT_NO" Then
                    '依存度優先項目使用時該当項目を最初に追加
                    If Not String.IsNullOrEmpty(cSortKeyItem.Item_DspOrder) Then alOrder.Add(New DictionaryEntry(cSortKeyItem.Item_DspOrder, BRIVIVEL.clsGridSort.Enum_SortType.SortAsc))
                    '処理対象のコードを追加
                    alOrder.Add(New DictionaryEntry(cSortKeyItem.Item_Cd, BRIVIVEL.clsGridSort.Enum_SortType.SortAsc))
                End If
                '処理対象を追加する（項目名とSortType）
                If strItem <> cSortKeyItem.Item_DspOrder AndAlso strItem <> cSortKeyItem.Item_Cd Then alOrder.Add(New DictionaryEntry(strItem, eSortType))
            Next
            ' The finished key list is registered under the column's DataPropertyName.
            cliGridSort.Add(sDataPropertyNm, alOrder)
        Catch ex As Exception
            Throw
        Finally
            alOrder = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' （返納督促）出力前のチェックをすることが出来ます
    ''' </summary>
    ''' <returns>チェック結果（出力可:true 出力不可:false）</returns>
    Private Function ChkPrintReturn() As Boolean
        log(logLevel.NRM, "ChkPrintReturn", "（返納督促）出力時チェック Start")
        Try
            '督促先指定時に対象未選択なら警告
            If rdo041ZALVANO020F010.Checked AndAlso String.IsNullOrEmpty(cmb042ZALVANO020F010.Text) Then
                ' ChkInspectDoctor is only asked when rdo041 is checked and the combo is empty. If
                ' it returns False, Exit Function returns the Boolean default False, so output
                ' stops with focus on the combo.
                If Not ChkInspectDoctor() Then
                    '警告終了
                    cmb042ZALVANO020F010.Focus()
                    Exit Function
                End If
            End If

            ' The grid table is committed and its counts are written to lbl049 and lbl051 before
            ' the empty check below, which compares lbl049's text with "0".
            pdtReturn = CType(dgv053ZALVANO020F010.DataSource, DataTable)
            If pdtReturn IsNot Nothing Then
                pdtReturn.AcceptChanges()
                SetFormatGridRow(dgv053ZALVANO020F010, htDgvColNmReturn)  'グリッド表示
                SetCount(pdtReturn, lbl049ZALVANO020F010, lbl051ZALVANO020F010)
            End If

            '対象データがない場合エラー
            If lbl049ZALVANO020F010.Text = 0.ToString Then addErrList("E0005", dgv053ZALVANO020F010.Name, "一覧")
            ' Any queued error, including the E0005 empty-list error, is handed to nextErrForm and
            ' blocks output.
            If getErrCount > 0 Then
                nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' サマリデータは再表示ボタンを押して再表示した時に削除されます
    ''' </summary>
    Private Sub DelSummaryDataFromReturn()
        log(logLevel.NRM, "DelSummaryDataFromReturn", "（返納督促）サマリデータの削除 Start")
        Try
            ' Does nothing unless pReturnBaseDay_Summary converts to the number 3.
            If CDbl(pReturnBaseDay_Summary) <> 3 Then Exit Sub         'サマリサンプル作成モード以外処理なし

            ' The Select pre-check returns early for a missing or empty table, or one with no rows
            ' where LENDITEM_CD is '2' and MAIN_DPM_FLG is 0.
            If pdtReturn Is Nothing OrElse pdtReturn.Rows.Count <= 0 _
              OrElse pdtReturn.Select("LENDITEM_CD = '2' AND MAIN_DPM_FLG = 0").Length = 0 Then Exit Sub  'データがない場合、サマリ対象がない場合処理なし
            ' Rows are visited from last to first so that a Delete, which removes an Added row
            ' from the collection at once, does not shift rows that have not yet been visited;
            ' rows that are only marked deleted are never read again.
            For i As Integer = pdtReturn.Rows.Count - 1 To 0 Step -1

                Dim drData As DataRow = pdtReturn.Rows(i)
                'サマリデータ
                If drData("LENDITEM_CD").ToString = CStr(2) AndAlso drData("MAIN_DPM_FLG").ToString = CStr(0) Then
                    drData.Delete()
                End If
                drData = Nothing
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' （返却督促）条件検索　入退院歴、科歴表示制御
    ''' </summary>
    Private Function GetDspHspChForDetail() As Enum_LendUnit
        log(logLevel.NRM, "GetDspHspChForDetail", "（返却督促）条件検索　入退院歴、科歴表示制御 Start")
        Dim lstItem As ArrayList = Nothing
        Dim lstItemSet As ArrayList = Nothing
        Dim blnShow As Boolean = False
        Dim nEndDate As String = CStr(0)
        Try
            lstItem = New ArrayList(0)
            ' A master item is kept only if the checkbox for its LENDITEM_CD is both visible and
            ' checked; codes that match none of the four listed enum values fall through to
            ' chk088.
            lstItemSet = cliMTM_LENDITEM.getAll         'マスタよりデータ取得
            If lstItemSet IsNot Nothing AndAlso lstItemSet.Count > 0 Then
                For Each cMTM_LENDITEM As BRIVIVEL.datMTM_LENDITEM In lstItemSet
                    With cMTM_LENDITEM
                        Select Case .LENDITEM_CD
                            Case CStr(Enum_Lenditem.MedicalRecord)
                                If chk084ZALVANO020F010.Visible AndAlso chk084ZALVANO020F010.Checked Then lstItem.Add(cMTM_LENDITEM)
                            Case CStr(Enum_Lenditem.Summary)
                                If chk085ZALVANO020F010.Visible AndAlso chk085ZALVANO020F010.Checked Then lstItem.Add(cMTM_LENDITEM)
                            Case CStr(Enum_Lenditem.LendItem3)
                                If chk086ZALVANO020F010.Visible AndAlso chk086ZALVANO020F010.Checked Then lstItem.Add(cMTM_LENDITEM)
                            Case CStr(Enum_Lenditem.LendItem4)
                                If chk087ZALVANO020F010.Visible AndAlso chk087ZALVANO020F010.Checked Then lstItem.Add(cMTM_LENDITEM)
                            Case Else
                                If chk088ZALVANO020F010.Visible AndAlso chk088ZALVANO020F010.Checked Then lstItem.Add(cMTM_LENDITEM)
                        End Select
                    End With
                Next
                '最終表示項目判定
                '画面スライスを考慮し最新の表示フラグがtrue、表示ユニットの始点の取得
                For Each drData As BRIVIVEL.datMTM_LENDITEM In lstItem
                    ' Among kept items with a non-empty name, the largest UNIT_CD is kept,
                    ' compared as strings: codes "1" and "2" give "2". nEndDate starts as "0", so
                    ' with nothing kept the result is the enum value converted from "0".
                    If Not String.IsNullOrEmpty(drData.LENDITEM_NM) Then
                        If drData.UNIT_CD > nEndDate Then
                            nEndDate = drData.UNIT_CD
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            lstItem = Nothing
            lstItemSet = Nothing
        End Try

        ' The value is returned after the Finally block has released both lists.
        Return CType(nEndDate, Enum_LendUnit) '取得した入院科束を返す
    End Function
    ''' <summary>
    ''' （返却督促）コントロール設定を行います
    ''' </summary>
    Private Sub SetControlBack()
        log(logLevel.NRM, "SetControlBack", "（返却督促）コントロール設定 Start")
        Try
            ' The list is always cleared first. Checkbox defaults are set only when pSearch_No is
            ' positive and the mode is eUrgedBack, and print controls are recomputed afterwards in
            ' every case.
            ClearDataBack()
            If pSearch_No > 0 AndAlso peExeMode = Enum_ExeMode.eUrgedBack Then
                '対象項目を設定
                chk088ZALVANO020F010.Checked = pMngItemMode5
                chk087ZALVANO020F010.Checked = pMngItemMode4
                chk086ZALVANO020F010.Checked = pMngItemMode3
                chk085ZALVANO020F010.Checked = pMngItemMode2
                chk084ZALVANO020F010.Checked = pMngItemMode1
                '対象日をデフォルト設定
                chk091ZALVANO020F010.Checked = True
                ' The numeric control is set through its Text property.
                nud092ZALVANO020F010.Text = CStr(1)
            End If
            SetControlPrintBack()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' （返却督促）一覧をクリアを行う
    ''' </summary>
    Private Sub ClearDataBack()
        log(logLevel.NRM, "ClearDataBack", "（返却督促）一覧のクリア Start")
        Try

            '一覧をクリア
            pdtBack = New DataTable
            ' A new empty table replaces pdtBack and is bound, so the print controls and the count
            ' labels set next both see zero rows.
            dgv120ZALVANO020F010.DataSource = pdtBack
            SetControlPrintBack()       '印刷関連コントロール設定
            SetCount(pdtBack, lbl116ZALVANO020F010, lbl118ZALVANO020F010)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    '''  更新処理実行後の各ボタンを操作不能にする
    ''' </summary>
    ''' <param name="pbUpdated">更新済なら True</param>
    ''' <remarks></remarks>
    Private Sub SetControlGridBtnBack(ByVal pbUpdated As Boolean)
        log(logLevel.NRM, "SetControlGridBtnBack", "（返却督促）一覧操作ボタン関連コントロール設定 Start")
        Try
            ' All five buttons start disabled. When the grid has rows, btn113 and btn115 are
            ' enabled whatever the update state, while btn111, btn112 and btn114 are enabled only
            ' if pbUpdated is False.
            btn111ZALVANO020F010.Enabled = False
            btn112ZALVANO020F010.Enabled = False
            btn113ZALVANO020F010.Enabled = False
            btn114ZALVANO020F010.Enabled = False
            btn115ZALVANO020F010.Enabled = False
            If Not dgv120ZALVANO020F010 Is Nothing AndAlso dgv120ZALVANO020F010.Rows.Count > 0 Then
                If Not pbUpdated Then
                    btn111ZALVANO020F010.Enabled = True
                    btn112ZALVANO020F010.Enabled = True
                    btn114ZALVANO020F010.Enabled = True
                End If
                btn113ZALVANO020F010.Enabled = True
                btn115ZALVANO020F010.Enabled = True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' （返却督促）印刷関連コントロール設定を行います
    ''' </summary>
    Private Sub SetControlPrintBack()
        log(logLevel.NRM, "SetControlPrintBack", "（返却督促）印刷関連コントロール設定 Start")
        Try
            Dim bPrintEnabled As Boolean = True
            ' SetControlPrint gets Excel mode when rdo128 is checked and Report mode otherwise.
            Dim dgvBack As DataGridView = dgv120ZALVANO020F010
            '印刷ボタン制御
            '一覧クリアありの場合
            SetControlPrint(dgvBack, c01120ZALVANO020F010.Name, True, _
            C_PRT_CTLS_Back, If(rdo128ZALVANO020F010.Checked, Enum_PrtCtlDspMode.Excel, Enum_PrtCtlDspMode.Report))

            bPrintEnabled = True
            ' ChkUpdatedOrUpdateError is only consulted when the table has at least one row. A
            ' True result disables btn123 and is passed on so the row buttons lock too; a missing
            ' or empty table disables btn123 and leaves bUpdated False.
            Dim bUpdated As Boolean = False
            '対象データが存在する場合更新済チェック
            If dgvBack.DataSource IsNot Nothing AndAlso CType(dgvBack.DataSource, DataTable).Rows.Count > 0 Then
                bUpdated = ChkUpdatedOrUpdateError(dgvBack, c01120ZALVANO020F010.Name, True)
                If bUpdated Then bPrintEnabled = False
            Else
                'データなしの場合処理不能
                bPrintEnabled = False
            End If
            btn123ZALVANO020F010.Enabled = bPrintEnabled

            '各ボタン制御
            SetControlGridBtnBack(bUpdated)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' （返却督促）検索条件のチェックを行います
    ''' </summary>
    ''' <returns>検索の可否（可:true 否:false）</returns>
    Private Function ChkConditionBack() As Boolean

        log(logLevel.NRM, "ChkConditionBack", "（返却督促）検索条件のチェック Start")
        Dim blnRtn As Boolean = False

        Try
            ' At least one of chk091 and chk094 must be checked; otherwise E0016 is queued against
            ' chk091.
            If Not chk091ZALVANO020F010.Checked AndAlso Not chk094ZALVANO020F010.Checked Then
                addErrList("E0016", chk091ZALVANO020F010.Name, "予定日、貸出日", New String() {"条件", Nothing})
            End If
            '予定チェックの場合
            If chk094ZALVANO020F010.Checked Then ChkFromToDate(chk094ZALVANO020F010.Text, dte095ZALVANO020F010, dte097ZALVANO020F010)

            ' ChkFromToDate only runs when chk094 is checked, and any error queued by either check
            ' makes this method return False after nextErrForm.
            If (getErrCount > 0) Then
                nextErrForm()
                Return False
            End If

            ' Reached only when no errors were queued, so True means the search may proceed.
            blnRtn = True
        Catch ex As Exception
            Throw
        End Try

        Return blnRtn

    End Function

End Class
