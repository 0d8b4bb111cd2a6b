Option Strict Off
Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports XCM.clsFormMsg
Imports XCM.basFncEvent
Imports XCM.basFncSub
Imports MST.basFncExt
''' <summary>
''' List screen of the chart items found by saved search pSearchNo, shown at the level given by the
''' unit of pLendItem: patient, admission or department. Grid columns bind by DataPropertyName to
''' the aliases produced in getGridData. The check column stores "1" or "0", and the first two
''' columns stay frozen while scrolling. LendUnitCd is the one value that links the count, the grid
''' query and the two next screens.
''' </summary>
Public Class MSR160F010
    Inherits MSR000F020

    Rem ======================================================================
    Rem  定数宣言（Const）
    Rem ======================================================================

    Rem ======================================================================
    Rem  変数宣言（Private）
    Rem ======================================================================
    Private LendUnitCd As String = Nothing '管理物単位（最大単位）

    Rem ======================================================================
    Rem ユーザコントロールイベント(フォームオーナー)
    Rem
    Rem   FormClosing                （フォームクローズ時）
    Rem   btn006MSR000F020_Click          （PDFボタンクリック時）
    Rem   btn007MSR000F020_Click          （更新ボタンクリック時)
    Rem ======================================================================


    Rem ==========================================================================
    Rem 機能　：　コンストラクタ
    Rem 返り値：　なし
    Rem  入力：　　pSearchNo ：検索番号
    Rem  　　　　　pLendItem ：管理物
    Rem  　　　　　pOwnerType：オーナー種別
    Rem  出力：　　なし
    Rem ==========================================================================
    Public Sub New(ByVal pSearchNo As Integer, ByVal pLendItem As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pSearchNo = pSearchNo
        ' The parameters have the same names as the inherited members. Me. is what makes these
        ' lines assign the members rather than the parameters.
        Me.pLendItem = pLendItem
        ' dgvList can only be set after InitializeComponent, because the grid is created there.
        ' Both button handlers pass this same grid object, not a copy of its rows, to the next
        ' screen.
        Me.dgvList = dgv001MSR160F010

    End Sub
    ''' <summary>
    ''' Same set-up as above, plus the owner type. Chaining through Me.New keeps InitializeComponent
    ''' and the member assignments in one place, and pOwnerType is set only after that chain
    ''' returns.
    ''' </summary>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pLendItem As String, ByVal pOwnerType As ENUM_OWNERTYPE)
        ' Visual Basic requires a call to Me.New to be the first statement of a constructor. The
        ' two-argument constructor therefore runs in full before this overload continues,
        ' including InitializeComponent and the assignment of dgvList.
        Me.New(pSearchNo, pLendItem)
        ' Callers that use the two-argument constructor never reach this line, so this overload is
        ' the only place in the class where pOwnerType is assigned.
        Me.pOwnerType = pOwnerType
    End Sub
    Rem ==========================================================================
    Rem  機能　：　フォームクローズ処理
    Rem 返り値：　なし
    Rem  入力：　　sender ：起動元オブジェクト
    Rem  　　　　　e : イベント
    Rem  出力：　　なし
    Rem ==========================================================================
    Private Sub MSR160F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every FormClosing event. It does not set e.Cancel. If another handler
        ' cancels the close, the form stays open, but the Finally below has still cleared
        ' LendUnitCd. Until the next count, both buttons then pass Nothing as the unit.
        log(logLevel.DBG, "MSR160F010_FormClosing", "フォームクローズ START")
        '------------------------------------------------------------------------------
        Try
        Catch ex As Exception
            ' Only exceptions raised inside the Try reach this line. The Finally still runs after
            ' ErrorProc returns.
            Call ErrorProc(ex, True)
        Finally
            ' Runs whether or not the Try body throws. LendUnitCd is set again only by getDataCnt,
            ' so until then a later read sees Nothing.
            LendUnitCd = Nothing
        End Try
    End Sub
    Rem ==========================================================================
    Rem  機能　：　PDFボタンクリック
    Rem 返り値：　なし
    Rem  入力：　　sender ：起動元オブジェクト
    Rem  　　　　　e : イベント
    Rem  出力：　　なし
    Rem ==========================================================================
    Private Sub btn006MSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        ' Opens the output screen MSR160F020 for this list.
        log(logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")
        ' Declared outside the Try so that the Finally block can clear it.
        Dim objNextForm As MSR160F020
        '------------------------------------------------------------------------------
        Try
            ' The wait cursor is reset in Finally, so it is restored even when creating or showing
            ' the next screen throws.
            Me.Cursor = Cursors.WaitCursor
            ' The next screen opens only when chkGridCnt returns True for ENUM_CHKSELECT.CHK_ON;
            ' otherwise the click does nothing more here.
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = True Then
                ' The unit passed on is the one from the last getDataCnt. It is Nothing if no
                ' count has run since the form was created, or after the form was closed.
                objNextForm = New MSR160F020(dgvList, pLendItem, LendUnitCd)
                ' The next screen is built with dgvList, pLendItem and LendUnitCd before it is
                ' handed on. The values it receives are therefore the ones this screen holds at
                ' the moment of the click. A later reload of this list does not change what was
                ' already passed.
                Call nextForm(objNextForm)
            End If
        Catch ex As Exception
            ' This catches failures from chkGridCnt, from the MSR160F020 constructor and from
            ' nextForm. All of them are reported the same way, and the cursor reset in Finally
            ' runs after the report.
            Call ErrorProc(ex, True)
        Finally
            ' This drops the local reference only; it does not close or dispose the next screen.
            objNextForm = Nothing
            ' The cursor is set to Default, not to whatever it was before the click. Any other
            ' cursor set earlier by the form is not restored.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Rem ==========================================================================
    Rem  機能　：　更新ボタンクリック
    Rem 返り値：　なし
    Rem  入力：　　sender ：起動元オブジェクト
    Rem  　　　　　e : イベント
    Rem  出力：　　なし
    Rem ==========================================================================
    Private Sub btn007MSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click
        ' Opens the update screen MSR160F030. It follows the same guard, cursor handling and
        ' arguments as the output button.
        log(logLevel.NRM, "btn007MSR000F020_Click", "更新ボタンクリック START")
        ' This is declared outside the Try for the same reason as in the output handler. When
        ' chkGridCnt returns False the local is never assigned, and the Finally just sets an
        ' object that is already Nothing.
        Dim objNextForm As MSR160F030
        '------------------------------------------------------------------------------
        Try
            ' The cursor is set inside the Try, so the Finally resets it even if setting the
            ' cursor and everything after it fails.
            Me.Cursor = Cursors.WaitCursor
            ' This uses the same check value as the output button. Both screens therefore open
            ' under the same condition on the grid, and a change to one guard without the other
            ' makes the two buttons behave differently.
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = True Then
                ' The arguments are in the same order as for MSR160F020: the grid, the item code
                ' and the unit from the last count. MSR160F030 receives the live grid object, as
                ' the output screen does.
                objNextForm = New MSR160F030(dgvList, pLendItem, LendUnitCd)
                ' nextForm is reached only after the constructor returns. If the constructor
                ' throws, nothing is shown and the Catch reports the error.
                Call nextForm(objNextForm)
            End If
        Catch ex As Exception
            ' This reports the error the same way as the output handler. The exception is not
            ' rethrown, so the click event ends normally.
            Call ErrorProc(ex, True)
        Finally
            ' This clears only the local variable. Whatever nextForm did with the form is
            ' unaffected.
            objNextForm = Nothing
            ' The cursor is restored on every path, including the case where chkGridCnt returned
            ' False and no screen was opened.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Rem ==========================================================================
    Rem  機能　：  一覧ヘッダーの表示変更処理
    Rem 返り値：　なし
    Rem  入力：　　な し
    Rem  出力：　　なし
    Rem ==========================================================================
    Protected Overrides Sub setListHeader()
        ' Replaces the header text of the BYOREKI_NO column with the name held in the environment
        ' setting 病歴番号名称. The designer text "病歴番号" is only shown when this is not applied.
        log(logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")
        '------------------------------------------------------------------------------
        Try
            '一覧のヘッダの値を変更
            Call setListHeader(c20001MSR160F010.Name, ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)
        Catch ex As Exception
            ' Throw without an argument rethrows the exception with its original stack trace,
            ' leaving reporting to the caller. The other Catch blocks of this class do the same.
            Throw
        End Try
    End Sub
    Rem ==========================================================================
    Rem  機能　： 一覧に非表示の処理
    Rem 　出力項目
    Rem  返り値：　一覧に非表示の項目名称配列
    Rem  入力：　　な し
    Rem  出力：　　な し
    Rem ==========================================================================
    Public Overrides Function NonExecClm() As String()
        ' Returns the base list of columns excluded from output, with the kana name column c70001
        ' added at the end.
        Dim nonlist As String()
        ' This counts the names copied from the base list. After the loop it is the index where
        ' the kana column goes.
        Dim c As Integer
        ' This holds only the result of the first base call, and only its Length is used. The loop
        ' below reads a fresh result.
        Dim baseList As String()
        ' Every failure in this function, from the base call or from array indexing, is rethrown
        ' to the caller unchanged.
        Try
            ' MyBase calls the base implementation even though this class overrides NonExecClm.
            ' Calling Me.NonExecClm here would reach this override again and recurse until the
            ' stack overflowed.
            baseList = MyBase.NonExecClm
            ' ReDim takes the upper bound, not the length, so this gives Length + 1 slots. With 3
            ' base names, indices 0 to 2 hold those names and index 3 holds the kana column. If the
            ' base returns Nothing, Length throws NullReferenceException, which the Catch
            ' rethrows.
            ReDim nonlist(baseList.Length)
            ' Starting at 0 puts the first base name in slot 0, so the base names keep their order
            ' at the front of the array.
            c = 0
            ' MyBase.NonExecClm is called a second time here. The slots sized above assume that
            ' both calls return the same number of names.
            For Each comName As String In MyBase.NonExecClm
                ' If the second base call returns more names than the first, this line runs past
                ' the array's upper bound and throws IndexOutOfRangeException. For example, 3
                ' names on the first call give slots 0 to 3; with 4 names on the second call, the
                ' fourth name fills slot 3 and the kana write to slot 4 fails.
                nonlist(c) = comName
                ' This is incremented after the write, so c always equals the number of names
                ' copied so far.
                c = c + 1
            Next
            ' After the loop, c equals baseList.Length, so the kana column always sits right after
            ' the base names.
            nonlist(c) = Me.c70001MSR160F010.Name
            ' The array holds column Name values, not header texts. The caller receives the base
            ' names followed by the kana column name, with no duplicate check. If the base list
            ' already contains that name, it appears twice.
            Return nonlist
        Catch ex As Exception
            ' This rethrows without wrapping, so the caller sees the original exception type and
            ' stack trace.
            Throw
        End Try
    End Function
    Rem ==========================================================================
    Rem  機能　：　一覧データの件数を取得する関数
    Rem 返り値：　Integer:　件数
    Rem  入力：　　な し
    Rem  出力：　　な し
    Rem ==========================================================================
    Protected Overrides Function getDataCnt() As Integer
        ' Counts the item rows for the saved search at the unit of pLendItem. As a side effect it
        ' sets LendUnitCd, which getGridData and both button handlers read. It counts items, not
        ' loans. Unlike getGridData it does not join LORRIRIA_LEND, so an item with two matching open
        ' loans counts once here but fills two grid rows.
        log(logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")
        ' This is declared outside the Using so that the Finally can clear it. It stays Nothing
        ' when the unit matches no Case and the method returns 0 early.
        Dim strSQL As String
        '------------------------------------------------------------------------------
        Try
            ' Using disposes both tblTmp and objDb on every exit, including the early Return 0 and
            ' any exception.
            Using tblTmp As New DataTable, objDb As New clsDB(ctlConfigData, False)
                '管理物単位を取得する
                LendUnitCd = clsMSRCOMMON.getLendItemUnitCd(pLendItem)
                ' As in getGridData, the string unit code is compared numerically with ENUM_TABLE
                ' under Option Strict Off.
                Select Case LendUnitCd
                    ' Patient level. Search rows are grouped by PATIENT_NO first, so a patient
                    ' found in five search rows is counted once. The patient is counted only if it
                    ' has the patient-level item row, the one with HSP_HISTORY_NO = 0 and CH_NO =
                    ' 0.
                    Case clsConst.Enum_LendUnit.Each_Patient
                        ' COUNT(*) counts joined rows, not distinct patients. The result equals
                        ' the number of grouped patients only when each patient has at most one
                        ' item row with both numbers 0. For example, search rows for P1, P1 and P2
                        ' group to P1 and P2. If only P1 has the patient-level item row, the count
                        ' is 1.
                        strSQL = "SELECT " & _
                                    "COUNT(*) " & _
                                    "AS CNT " & _
                                 "FROM (" & _
                                    "SELECT " & _
                                        "PATIENT_NO " & _
                                    " FROM " & "MTT_SEARCH_RESULT" & " " & _
                                    "WHERE " & _
                                        "USER_CD   = @USER_CD" & "   " & _
                                    "AND SEARCH_NO = @SEARCH_NO" & " " & _
                                    "GROUP BY " & _
                                             "PATIENT_NO " & _
                                 ") " & _
                                 "AS s " & _
                              "INNER JOIN LORRIRIA_LENDITM AS i " & _
                                 "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                 "  AND 0                = i.HSP_HISTORY_NO " & _
                                 "  AND 0                = i.CH_NO"
                    ' Admission level. Search rows with admission number 0 are dropped, then the
                    ' rest are grouped by patient and admission. Each admission counts once, and
                    ' only if it has an item row with CH_NO = 0. For search rows (P,1,1), (P,1,2)
                    ' and (P,2,1), the two admissions give a count of 2.
                    Case clsConst.Enum_LendUnit.Each_Hosp
                        ' The filter HSP_HISTORY_NO > 0 runs before grouping. Search rows that
                        ' name a patient without an admission therefore never reach this count,
                        ' even if the patient has admissions with item rows.
                        strSQL = "SELECT " & _
                                    "COUNT(*) " & _
                                    "AS CNT " & _
                                 "FROM (" & _
                                    "SELECT " & _
                                        "PATIENT_NO" & "," & _
                                        "HSP_HISTORY_NO " & _
                                    " FROM " & "MTT_SEARCH_RESULT" & " " & _
                                    "WHERE " & _
                                        "USER_CD   = @USER_CD" & "   " & _
                                    "AND SEARCH_NO = @SEARCH_NO" & "   " & _
                                      "AND HSP_HISTORY_NO	> 0 " & _
                                    "GROUP BY " & _
                                             "PATIENT_NO" & "," & _
                                             "HSP_HISTORY_NO " & _
                                 ") " & _
                                 "AS s " & _
                              "INNER JOIN LORRIRIA_LENDITM AS i " & _
                                 "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                 "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                                 "  AND 0                = i.CH_NO"
                    ' Department level. Nothing is grouped here, so each search row with both
                    ' numbers above 0 that has an item row for the same stay counts. A stay listed
                    ' twice in the search result counts twice. With the example rows above this
                    ' gives 3, matching the row count of the department-level grid query.
                    Case clsConst.Enum_LendUnit.Each_Dept
                        ' Here the conditions on USER_CD, SEARCH_NO and the two numbers sit in the
                        ' outer WHERE, not in a grouped subquery. The join matches on all three
                        ' numbers, so a search row whose stay has no item row drops out of the
                        ' count.
                        strSQL = "SELECT " & _
                                    "COUNT(*) " & _
                               "AS CNT " & _
                               " FROM " & "MTT_SEARCH_RESULT" & " AS s" & " " & _
                              "INNER JOIN LORRIRIA_LENDITM AS i " & _
                                 "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                 "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                                 "  AND s.CH_NO          = i.CH_NO " & _
                              "WHERE " & _
                                  "s.USER_CD   = @USER_CD   " & _
                              "AND s.SEARCH_NO = @SEARCH_NO   " & _
                              "AND s.HSP_HISTORY_NO	> 0   " & _
                              "AND s.CH_NO			> 0"
                    ' An unknown unit runs no query and reports zero rows. getGridData then also
                    ' returns an empty table.
                    Case Else
                        ' The early return leaves LendUnitCd holding the unrecognised code.
                        ' getGridData then falls to its own Case Else, and both buttons still pass
                        ' this code to the next screen.
                        Return 0
                End Select
                'SQL設定
                objDb.setSQLDa(strSQL, False)
                ' The count SQL uses only @USER_CD and @SEARCH_NO, and neither is bound in this
                ' class. This call, made with False where the grid passes True, supplies them.
                Call setSearchDbParam(objDb, False)
                'クエリー実行
                objDb.execQueryDa(tblTmp)
                'データが取得できているかチェック
                If Not tblTmp Is Nothing Then
                    ' COUNT(*) without GROUP BY returns exactly one row, holding 0 when nothing
                    ' matches. The conversion to Integer therefore sees a value whenever the query
                    ' runs.
                    If tblTmp.Rows.Count > 0 Then
                        ' COUNT(*) produces a SQL Server int, so the value always fits in Integer
                        ' and is never NULL.
                        Return CType(tblTmp.Rows(0)("CNT"), Integer)
                    End If
                End If
            End Using
            ' This is reached only if execQueryDa leaves the table without rows or the table is
            ' Nothing. By then the Using block has already disposed tblTmp and objDb.
            Return 0
        Catch ex As Exception
            ' The Finally below still runs after this rethrow, and the exception reaches the
            ' caller unchanged.
            Throw
        Finally
            ' This only drops the local string reference. The SQL already handed to objDb is
            ' unaffected, because objDb has been disposed by the Using block.
            strSQL = Nothing
        End Try

    End Function
    Rem ==========================================================================
    Rem  機能　：　一覧データを取得する関数
    Rem 返り値：　DataTable:　一覧データが格納されたテーブル
    Rem  入力：　　な し
    Rem  出力：　　な し
    Rem ==========================================================================
    Protected Overrides Function getGridData() As DataTable
        ' Builds the grid rows for the unit held in LendUnitCd. That field is assigned only in
        ' getDataCnt, so this method relies on the count having run earlier in the same load. All
        ' three queries return the same column names and fill the columns that do not apply at
        ' their level with NULL. That is what lets the one set of designer columns bind to any of
        ' them. A column alias renamed here no longer matches the DataPropertyName of its grid
        ' column.
        log(logLevel.DBG, "getGridData", "一覧データ取得 START")
        ' This stays Nothing on the Case Else path, because that path returns before any SQL is
        ' built.
        Dim strSQL As String
        ' This is declared outside the loop, so For Each assigns this existing variable on each
        ' pass instead of declaring a new one.
        Dim drLendItem As DataRow
        '------------------------------------------------------------------------------
        Try
            ' dt starts as a DataTable with no columns. The Case Else path returns it in that
            ' state, and the caller sees an empty grid source.
            Using dt As New DataTable, objDb As New clsDB(ctlConfigData, False)
                ' LendUnitCd is a String compared with ENUM_TABLE members. Under Option Strict Off
                ' the string is converted to a number for each Case, so a non-numeric code throws
                ' InvalidCastException.
                Select Case LendUnitCd
                    ' Patient level. Search rows are grouped by patient, then kept only when the
                    ' patient-level item row exists, the LORRIRIA_LENDITM row with HSP_HISTORY_NO = 0
                    ' and CH_NO = 0. Patients without that row do not appear at all. The admission
                    ' and department number columns come from that item row, so they always show
                    ' 0. At this level, only a kind whose master unit is per patient
                    ' (@LENDUNIT_VALB) shows its count, dates, status and place. A kind kept per
                    ' admission or department gets NULL in all of those columns.
                    Case clsConst.Enum_LendUnit.Each_Patient
                        ' The dates go through CONVERT style 111, so they reach the grid as
                        ' yyyy/mm/dd text rather than dates. NEW_AREA_RNM takes the AREA_CD of the
                        ' patient's stay with the highest admission number, and within that the
                        ' highest department number, then looks up its name. MTM_AREA must hold at
                        ' most one row per AREA_CD, or SQL Server raises an error for the scalar
                        ' subquery. Because the loan join requires BACK_DT IS NULL, the BACK_DT
                        ' column always comes out NULL. Loans here match admission and department
                        ' number 0 only.
                        strSQL = "SELECT" & " " & _
                                      "@SELECTED AS SELECTED" & "," & _
                                      "s.PATIENT_NO" & "," & _
                                      "s.HSP_HISTORY_NO" & "," & _
                                      "s.CH_NO" & "," & _
                                      "b.PATIENT_NM" & "," & _
                                      "b.PATIENT_KNM" & "," & _
                                      "XTM_GENDER.GENDER_NM" & "," & _
                                      "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & "," & _
                                      "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & "," & _
                                      "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & "," & _
                                      "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & "," & _
                                      "(" & _
                                          "SELECT" & " " & _
                                               "AREA_RNM" & "   " & _
                                          "FROM" & " " & _
                                               "MTM_AREA " & _
                                           " WHERE" & " " & _
                                               "AREA_CD" & " = " & _
                                               "(  SELECT" & " " & _
                                                    "TOP 1 AREA_CD" & " " & _
                                                "FROM" & " " & "LORRIRIA_CH" & "  " & _
                                                 "WHERE" & " " & _
                                                    "PATIENT_NO" & " = s.PATIENT_NO" & "  " & _
                                                    "ORDER BY" & " " & _
                                                    "HSP_HISTORY_NO DESC" & "," & _
                                                    "CH_NO DESC" & " " & _
                                               ")" & _
                                      ") AS NEW_AREA_RNM" & "," & _
                                      "MTM_DEATH_LCT.DEATH_LCT_RNM" & "," & _
                                      "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & "," & _
                                      "d.DEATH_AGE" & "," & _
                                      "MTM_DEATH_DIV.DEATH_DIV_RNM" & "," & _
                                      "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & "," & _
                                      "CASE d.AUTOPSY_CHK" & " " & _
                                      "WHEN @CHK_CD_ON THEN @CHK_NM_ON" & " " & _
                                      "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & " " & _
                                      "END" & " " & _
                                        "AS AUTOPSY_CHK_NM" & "," & _
                                      "NULL AS HSP_DT" & "," & _
                                      "NULL AS OUT_HSP_DT" & "," & _
                                      "NULL AS BYOREKI_NO" & "," & _
                                      "NULL AS DEPT_RNM" & "," & _
                                      "NULL AS DEPT_DSPORDER" & "," & _
                                      "NULL AS DEPT_CD" & "," & _
                                      "NULL AS WARD_CD" & "," & _
                                      "NULL AS WARD_RNM" & "," & _
                                      "NULL AS WARD_DSPORDER" & "," & _
                                      "NULL AS C_STAFF_CD" & "," & _
                                      "NULL AS C_STAFF_NM" & "," & _
                                      "NULL AS C_STAFF_DSPORDER" & "," & _
                                      "NULL AS WARD_RNM" & "," & _
                                      "NULL AS C_STAFF_NM" & "," & _
                                      "NULL AS START_DT" & "," & _
                                      "NULL AS HSP_CNL_RNM" & "," & _
                                      "NULL AS END_DT" & "," & _
                                      "NULL AS END_AGE" & "," & _
                                      "NULL AS OUT_HSP_CNL_RNM" & "," & _
                                      "NULL AS OUT_HSP_OUTCOME_RNM" & "," & _
                                      "NULL AS HSP_DAYS" & "," & _
                                      "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO) AS SORT_SEQ" & "," & _
                                      "s.RECORD_COUNT" & "," & _
                                      "CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT" & "," & _
                                      "s1.STAFF_NM AS RECORD_RECIPIENT_NM" & "," & _
                                      "m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM" & "," & _
                                      "k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM" & "," & _
                                      "a1.ARG_STATUS_RNM" & "," & _
                                      "s.SUMMARY_COUNT" & "," & _
                                      "CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT" & "," & _
                                      "m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM" & "," & _
                                      "k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM" & "," & _
                                      "s2.STAFF_NM AS SUMMARY_MAKER_NM" & "," & _
                                      "CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT" & "," & _
                                      "s.OTHER1_COUNT" & "," & _
                                      "CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT" & "," & _
                                      "m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM" & "," & _
                                      "k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM" & "," & _
                                      "s.OTHER2_COUNT" & "," & _
                                      "CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT" & "," & _
                                      "m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM" & "," & _
                                      "k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM" & "," & _
                                      "s.OTHER3_COUNT" & "," & _
                                      "CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT" & "," & _
                                      "m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM" & "," & _
                                      "k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM" & "," & _
                                      "MTM_LENDITEM.LENDITEM_RNM" & "," & _
                                      "LORRIRIA_LEND.SLIP_CD" & "," & _
                                      "MTM_LENDAIM.LENDAIM_RNM" & "," & _
                                      "MTM_LENDITEM_LCT.LCT_RNM" & "," & _
                                      "CONVERT(VARCHAR,LORRIRIA_LEND.ISSUE_DT,111) AS ISSUE_DT" & "," & _
                                      "CONVERT(VARCHAR,LORRIRIA_LEND.EXPECTBACK_DT,111) AS EXPECTBACK_DT" & "," & _
                                      "CONVERT(VARCHAR,LORRIRIA_LEND.URGEDBACK_DT,111) AS URGEDBACK_DT" & "," & _
                                      "CONVERT(VARCHAR,LORRIRIA_LEND.BACK_DT,111) AS BACK_DT" & "," & _
                                      "xb.STAFFDIV_RNM AS BORROWER_DIV_NM" & "," & _
                                      "LORRIRIA_LEND.BORROWER_NM" & "," & _
                                      "xt.STAFFDIV_RNM AS TAKER_DIV_NM" & "," & _
                                      "LORRIRIA_LEND.TAKER_NM" & "," & _
                                      "sl.STAFF_NM AS LENDCLERK_NM" & "," & _
                                      "sb.STAFF_NM AS BACKCLERK_NM" & "," & _
                                      "LORRIRIA_LEND.REMARKS" & " " & _
                                      "FROM " & _
                                        "(" & _
                                            "SELECT" & " " & _
                                             "ib.PATIENT_NO" & "," & _
                                             "ib.HSP_HISTORY_NO" & "," & _
                                             "ib.CH_NO" & "," & _
                                             "CASE @LENDUNIT_M " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          " & _
                                             "ELSE NULL " & _
                                             "END AS RECORD_COUNT" & "," & _
                                             "CASE @LENDUNIT_M " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     " & _
                                             "ELSE NULL " & _
                                             "END AS RECORD_RECEIPT_DT" & "," & _
                                             "CASE @LENDUNIT_M " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   " & _
                                             "ELSE NULL " & _
                                             "END AS RECORD_RECIPIENT_CD" & "," & _
                                             "CASE @LENDUNIT_M " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     " & _
                                             "ELSE NULL " & _
                                             "END AS RECORD_KEEPLCT_CD" & "," & _
                                             "CASE @LENDUNIT_M " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " & _
                                             "ELSE NULL " & _
                                             "END AS RECORD_ARG_STATUS_CD" & "," & _
                                             "CASE @LENDUNIT_M " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   " & _
                                             "ELSE NULL " & _
                                             "END AS RECORD_MNGSTATUS_CD" & "," & _
                                             "CASE @LENDUNIT_S " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         " & _
                                             "ELSE NULL " & _
                                             "END AS SUMMARY_COUNT" & "," & _
                                             "CASE @LENDUNIT_S " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    " & _
                                             "ELSE NULL " & _
                                             "END AS SUMMARY_RECEIPT_DT" & "," & _
                                             "CASE @LENDUNIT_S " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    " & _
                                             "ELSE NULL " & _
                                             "END AS SUMMARY_KEEPLCT_CD" & "," & _
                                             "CASE @LENDUNIT_S " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      " & _
                                             "ELSE NULL " & _
                                             "END AS SUMMARY_MAKER_CD" & "," & _
                                             "CASE @LENDUNIT_S " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  " & _
                                             "ELSE NULL " & _
                                             "END AS SUMMARY_MNGSTATUS_CD" & "," & _
                                             "CASE @LENDUNIT_S " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   " & _
                                             "ELSE NULL " & _
                                             "END AS SUMMARY_APPROVAL_DT" & "," & _
                                             "CASE @LENDUNIT_1 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER1_COUNT" & "," & _
                                             "CASE @LENDUNIT_1 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER1_RECEIPT_DT" & "," & _
                                             "CASE @LENDUNIT_1 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER1_KEEPLCT_CD" & "," & _
                                             "CASE @LENDUNIT_1 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER1_MNGSTATUS_CD" & "," & _
                                             "CASE @LENDUNIT_2 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER2_COUNT" & "," & _
                                             "CASE @LENDUNIT_2 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER2_RECEIPT_DT" & "," & _
                                             "CASE @LENDUNIT_2 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER2_KEEPLCT_CD" & "," & _
                                             "CASE @LENDUNIT_2 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER2_MNGSTATUS_CD" & "," & _
                                             "CASE @LENDUNIT_3 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER3_COUNT" & "," & _
                                             "CASE @LENDUNIT_3 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER3_RECEIPT_DT" & "," & _
                                             "CASE @LENDUNIT_3 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER3_KEEPLCT_CD" & "," & _
                                             "CASE @LENDUNIT_3 " & _
                                                  "WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   " & _
                                             "ELSE NULL " & _
                                             "END AS OTHER3_MNGSTATUS_CD" & " " & _
                                          "FROM " & _
                                                "(" & _
                                                    "SELECT " & _
                                                        "PATIENT_NO " & _
                                                     " FROM " & "MTT_SEARCH_RESULT" & " " & _
                                                        "WHERE " & _
                                                        "USER_CD   = @USER_CD" & "   " & _
                                                    "AND SEARCH_NO = @SEARCH_NO" & " " & _
                                                    "GROUP BY " & _
                                                             "PATIENT_NO " & _
                                                 ") AS r " & _
                                        "INNER JOIN LORRIRIA_LENDITM	AS ib	 ON " & _
                                              "r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                        "									AND " & "0					" & _
                                            "    = ib.HSP_HISTORY_NO" & _
                                        "									AND " & "0					" & _
                                            "    = ib.CH_NO" & _
                                            ") s " & _
                                    "LEFT JOIN LORRIRIA_LEND" & "				    	 ON " & _
                                          "s.PATIENT_NO		   = LORRIRIA_LEND.PATIENT_NO" & _
                                    "											AND " & "s.HSP_HISTORY_NO	   = LORRIRIA_LEND.HSP_HISTORY_NO" & _
                                    "											AND " & "s.CH_NO			       = LORRIRIA_LEND.CH_NO" & _
                                    "											AND " & "@LENDITEM_CD = LORRIRIA_LEND.LENDITEM_CD" & _
                                    "											AND " & "LORRIRIA_LEND.BACK_DT IS NULL" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON " & _
                                          "@LENDITEM_M = m1.LENDITEM_CD AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON " & _
                                            "@LENDITEM_M = k1.LENDITEM_CD AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON " & _
                                          "@LENDITEM_M = a1.LENDITEM_CD AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON " & _
                                          "@LENDITEM_S = m2.LENDITEM_CD AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON " & _
                                          "@LENDITEM_S = k2.LENDITEM_CD AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON " & _
                                          "@LENDITEM_1 = m3.LENDITEM_CD AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON " & _
                                          "@LENDITEM_1 = k3.LENDITEM_CD AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON " & _
                                          "@LENDITEM_2 = m4.LENDITEM_CD AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON " & _
                                            "@LENDITEM_2 = k4.LENDITEM_CD AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON " & _
                                          "@LENDITEM_3 = m5.LENDITEM_CD AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON " & _
                                          "@LENDITEM_3 = k5.LENDITEM_CD AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS s1	 ON " & _
                                                    "s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS s2	 ON " & _
                                                    "s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                                    " LEFT JOIN MTM_LENDITEM					 ON " & _
                                              "LORRIRIA_LEND.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" & _
                                    " LEFT JOIN MTM_LENDAIM					 ON " & _
                                              "LORRIRIA_LEND.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_LCT				 ON " & _
                                              "LORRIRIA_LEND.LCT_CD		   = MTM_LENDITEM_LCT.LCT_CD" & _
                                    " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON " & _
                                              "LORRIRIA_LEND.BORROWER_DIV  = xb.STAFFDIV_CD" & _
                                    " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON " & _
                                              "LORRIRIA_LEND.TAKER_DIV	   = xt.STAFFDIV_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS sl	 ON " & _
                                              "LORRIRIA_LEND.LENDCLERK_CD  = sl.STAFF_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS sb	 ON " & _
                                              "LORRIRIA_LEND.BACKCLERK_CD  = sb.STAFF_CD" & _
                                    " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                    " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                    " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                    " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                    " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                    " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO"
                    ' Admission level. The query returns one row per searched admission whose
                    ' number is above 0 and that has an admission item row, the LORRIRIA_LENDITM row
                    ' with CH_NO = 0. The patient item row is joined but optional. Kinds kept per
                    ' admission read the admission row, and kinds kept per patient read the
                    ' patient row. The summary is the only kind that also accepts a per-department
                    ' unit; it then reads the item row of the admission's main department stay,
                    ' the LORRIRIA_CH row whose MAIN_DPM_FLG equals @FLG_CD_ON. If more than one stay
                    ' of an admission carries that flag, the admission appears once per such stay.
                    ' Chart and other kinds kept per department show NULL at this level.
                    Case clsConst.Enum_LendUnit.Each_Hosp
                        ' HSP_DT, OUT_HSP_DT, BYOREKI_NO and the department come from LORRIRIA_HSP for
                        ' the admission. Ward, doctor and stay columns are NULL at this level.
                        ' CH_NO comes from the admission item row, so it always shows 0.
                        strSQL = "SELECT" & " " & _
                                  "@SELECTED AS SELECTED" & "," & _
                                  "s.PATIENT_NO" & "," & _
                                  "s.HSP_HISTORY_NO" & "," & _
                                  "s.CH_NO" & "," & _
                                  "b.PATIENT_NM" & "," & _
                                  "b.PATIENT_KNM" & "," & _
                                  "XTM_GENDER.GENDER_NM" & "," & _
                                  "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & "," & _
                                  "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & "," & _
                                  "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & "," & _
                                  "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & "," & _
                                        "(" & _
                                            "SELECT" & " " & _
                                                 "AREA_RNM" & "   " & _
                                            "FROM" & " " & _
                                                 "MTM_AREA " & _
                                             " WHERE" & " " & _
                                                 "AREA_CD" & " = " & _
                                                 "(  SELECT" & " " & _
                                                      "TOP 1 AREA_CD" & " " & _
                                                  "FROM" & " " & "LORRIRIA_CH" & "  " & _
                                                   "WHERE" & " " & _
                                                      "PATIENT_NO" & " = s.PATIENT_NO" & "  " & _
                                                      "ORDER BY" & " " & _
                                                      "HSP_HISTORY_NO DESC" & "," & _
                                                      "CH_NO DESC" & " " & _
                                                 ")" & _
                                        ") AS NEW_AREA_RNM" & "," & _
                                  "MTM_DEATH_LCT.DEATH_LCT_RNM" & "," & _
                                  "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & "," & _
                                  "d.DEATH_AGE" & "," & _
                                  "MTM_DEATH_DIV.DEATH_DIV_RNM" & "," & _
                                  "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & "," & _
                                  "CASE d.AUTOPSY_CHK" & " " & _
                                  "WHEN @CHK_CD_ON THEN @CHK_NM_ON" & " " & _
                                  "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & " " & _
                                  "END" & " " & _
                                     "AS AUTOPSY_CHK_NM" & "," & _
                                  "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & "," & _
                                  "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & "," & _
                                  "h.BYOREKI_NO" & "," & _
                                  "MTM_DEPT.DEPT_RNM" & "," & _
                                  "MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & "," & _
                                  "h.DEPT_CD" & "," & _
                                  "NULL AS WARD_CD" & "," & _
                                  "NULL AS WARD_RNM" & "," & _
                                  "NULL AS WARD_DSPORDER" & "," & _
                                  "NULL AS C_STAFF_CD" & "," & _
                                  "NULL AS C_STAFF_NM" & "," & _
                                  "NULL AS C_STAFF_DSPORDER" & "," & _
                                  "NULL AS WARD_RNM" & "," & _
                                  "NULL AS C_STAFF_NM" & "," & _
                                  "NULL AS START_DT" & "," & _
                                  "NULL AS HSP_CNL_RNM" & "," & _
                                  "NULL AS END_DT" & "," & _
                                  "NULL AS END_AGE" & "," & _
                                  "NULL AS OUT_HSP_CNL_RNM" & "," & _
                                  "NULL AS OUT_HSP_OUTCOME_RNM" & "," & _
                                  "NULL AS HSP_DAYS" & "," & _
                                  "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO) AS SORT_SEQ" & "," & _
                                     "s.RECORD_COUNT" & "," & _
                                     "CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT" & "," & _
                                     "s1.STAFF_NM AS RECORD_RECIPIENT_NM" & "," & _
                                     "m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM" & "," & _
                                     "k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM" & "," & _
                                     "a1.ARG_STATUS_RNM" & "," & _
                                     "s.SUMMARY_COUNT" & "," & _
                                     "CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT" & "," & _
                                     "m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM" & "," & _
                                     "k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM" & "," & _
                                     "s2.STAFF_NM AS SUMMARY_MAKER_NM" & "," & _
                                     "CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT" & "," & _
                                     "s.OTHER1_COUNT" & "," & _
                                     "CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT" & "," & _
                                     "m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM" & "," & _
                                     "k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM" & "," & _
                                     "s.OTHER2_COUNT" & "," & _
                                     "CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT" & "," & _
                                     "m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM" & "," & _
                                     "k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM" & "," & _
                                     "s.OTHER3_COUNT" & "," & _
                                     "CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT" & "," & _
                                     "m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM" & "," & _
                                     "k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM" & "," & _
                                     "MTM_LENDITEM.LENDITEM_RNM" & "," & _
                                     "LORRIRIA_LEND.SLIP_CD" & "," & _
                                     "MTM_LENDAIM.LENDAIM_RNM" & "," & _
                                     "MTM_LENDITEM_LCT.LCT_RNM" & "," & _
                                     "CONVERT(VARCHAR,LORRIRIA_LEND.ISSUE_DT,111) AS ISSUE_DT" & "," & _
                                     "CONVERT(VARCHAR,LORRIRIA_LEND.EXPECTBACK_DT,111) AS EXPECTBACK_DT" & "," & _
                                     "CONVERT(VARCHAR,LORRIRIA_LEND.URGEDBACK_DT,111) AS URGEDBACK_DT" & "," & _
                                     "CONVERT(VARCHAR,LORRIRIA_LEND.BACK_DT,111) AS BACK_DT" & "," & _
                                     "xb.STAFFDIV_RNM AS BORROWER_DIV_NM" & "," & _
                                     "LORRIRIA_LEND.BORROWER_NM" & "," & _
                                     "xt.STAFFDIV_RNM AS TAKER_DIV_NM" & "," & _
                                     "LORRIRIA_LEND.TAKER_NM" & "," & _
                                     "sl.STAFF_NM AS LENDCLERK_NM" & "," & _
                                     "sb.STAFF_NM AS BACKCLERK_NM" & "," & _
                                     "LORRIRIA_LEND.REMARKS" & " " & _
                                     "FROM " & _
                                           "(" & _
                                               "SELECT" & " " & _
                                                 "ih.PATIENT_NO" & "," & _
                                                "ih.HSP_HISTORY_NO" & "," & _
                                                "ih.CH_NO" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_COUNT" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_RECIPIENT_CD" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_ARG_STATUS_CD" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_COUNT" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_MAKER_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_APPROVAL_DT" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_COUNT" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_COUNT" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_COUNT" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_MNGSTATUS_CD" & " " & _
                                     "FROM " & _
                                                "(" & _
                                                    "SELECT " & _
                                                        "PATIENT_NO" & "," & _
                                                        "HSP_HISTORY_NO " & _
                                                     " FROM " & "MTT_SEARCH_RESULT" & " " & _
                                                        "WHERE " & _
                                                         "USER_CD   = @USER_CD" & "   " & _
                                                     "AND SEARCH_NO = @SEARCH_NO" & "   " & _
                                                       "AND HSP_HISTORY_NO	> 0 " & _
                                                     "GROUP BY " & _
                                                             "PATIENT_NO" & "," & _
                                                             "HSP_HISTORY_NO " & _
                                                 ") AS r " & _
                                                 "INNER JOIN LORRIRIA_LENDITM  AS ih	 ON " & _
                                              "r.PATIENT_NO		    = ih.PATIENT_NO" & _
                                         "									AND " & "r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                                         "									AND " & "0					" & _
                                             "    = ih.CH_NO" & _
                                         "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON " & _
                                               "r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                         "									AND " & "0					" & _
                                             "    = ib.HSP_HISTORY_NO" & _
                                        "									AND " & "0					" & _
                                            "    = ib.CH_NO" & _
                                         "  LEFT JOIN LORRIRIA_CH                ON " & _
                                               "r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" & _
                                         "									AND " & "r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                         "									AND " & "@FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG" & _
                                         "  LEFT JOIN LORRIRIA_LENDITM  AS ic    ON " & _
                                               "LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" & _
                                         "									AND " & "LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" & _
                                         "									AND " & "LORRIRIA_CH.CH_NO            = ic.CH_NO" & _
                                            ") s " & _
                                    "LEFT JOIN LORRIRIA_LEND" & "				    	 ON " & _
                                          "s.PATIENT_NO		   = LORRIRIA_LEND.PATIENT_NO" & _
                                    "											AND " & "s.HSP_HISTORY_NO	   = LORRIRIA_LEND.HSP_HISTORY_NO" & _
                                    "											AND " & "s.CH_NO			       = LORRIRIA_LEND.CH_NO" & _
                                    "											AND " & "@LENDITEM_CD = LORRIRIA_LEND.LENDITEM_CD" & _
                                    "											AND " & "LORRIRIA_LEND.BACK_DT IS NULL" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON " & _
                                          "@LENDITEM_M = m1.LENDITEM_CD AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON " & _
                                            "@LENDITEM_M = k1.LENDITEM_CD AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON " & _
                                          "@LENDITEM_M = a1.LENDITEM_CD AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON " & _
                                          "@LENDITEM_S = m2.LENDITEM_CD AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON " & _
                                          "@LENDITEM_S = k2.LENDITEM_CD AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON " & _
                                          "@LENDITEM_1 = m3.LENDITEM_CD AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON " & _
                                          "@LENDITEM_1 = k3.LENDITEM_CD AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON " & _
                                          "@LENDITEM_2 = m4.LENDITEM_CD AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON " & _
                                            "@LENDITEM_2 = k4.LENDITEM_CD AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON " & _
                                          "@LENDITEM_3 = m5.LENDITEM_CD AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON " & _
                                          "@LENDITEM_3 = k5.LENDITEM_CD AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS s1	 ON " & _
                                              "s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS s2	 ON " & _
                                              "s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                                    " LEFT JOIN MTM_LENDITEM					 ON " & _
                                              "LORRIRIA_LEND.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" & _
                                    " LEFT JOIN MTM_LENDAIM					 ON " & _
                                              "LORRIRIA_LEND.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_LCT				 ON " & _
                                              "LORRIRIA_LEND.LCT_CD		   = MTM_LENDITEM_LCT.LCT_CD" & _
                                    " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON " & _
                                              "LORRIRIA_LEND.BORROWER_DIV  = xb.STAFFDIV_CD" & _
                                    " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON " & _
                                              "LORRIRIA_LEND.TAKER_DIV	   = xt.STAFFDIV_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS sl	 ON " & _
                                              "LORRIRIA_LEND.LENDCLERK_CD  = sl.STAFF_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS sb	 ON " & _
                                              "LORRIRIA_LEND.BACKCLERK_CD  = sb.STAFF_CD" & _
                                    " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                    "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                    " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                    " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                    " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                    " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                    " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                    " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                    " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO"
                    ' Department level. The query returns one row per search result row with both
                    ' numbers above 0 that has a department item row for the same patient,
                    ' admission and department. The search result is not grouped here, so a stay
                    ' listed twice in it appears twice in the grid. For each kind, the CASE picks
                    ' the department, admission or patient item row to match that kind's unit. The
                    ' admission and patient rows are left joins, so a kind kept at a level that
                    ' has no item row shows NULL.
                    Case clsConst.Enum_LendUnit.Each_Dept
                        ' Department, ward, doctor, stay dates, routes, outcome and days come from
                        ' the LORRIRIA_CH stay of the row itself. The admission and discharge dates
                        ' still come from LORRIRIA_HSP for the admission. Unlike the admission level,
                        ' BYOREKI_NO and DEPT_CD here are those of the stay.
                        strSQL = "SELECT" & " " & _
                                      "@SELECTED AS SELECTED" & "," & _
                                        "s.PATIENT_NO" & "," & _
                                        "s.HSP_HISTORY_NO" & "," & _
                                        "s.CH_NO" & "," & _
                                        "b.PATIENT_NM" & "," & _
                                        "b.PATIENT_KNM" & "," & _
                                        "XTM_GENDER.GENDER_NM" & "," & _
                                        "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & "," & _
                                        "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & "," & _
                                        "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & "," & _
                                        "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & "," & _
                                         "(" & _
                                            "SELECT" & " " & _
                                                 "AREA_RNM" & "   " & _
                                            "FROM" & " " & _
                                                 "MTM_AREA " & _
                                             " WHERE" & " " & _
                                                 "AREA_CD" & " = " & _
                                                 "(  SELECT" & " " & _
                                                      "TOP 1 AREA_CD" & " " & _
                                                  "FROM" & " " & "LORRIRIA_CH" & "  " & _
                                                   "WHERE" & " " & _
                                                      "PATIENT_NO" & " = s.PATIENT_NO" & "  " & _
                                                      "ORDER BY" & " " & _
                                                      "HSP_HISTORY_NO DESC" & "," & _
                                                      "CH_NO DESC" & " " & _
                                                 ")" & _
                                         ") AS NEW_AREA_RNM" & "," & _
                                        "MTM_DEATH_LCT.DEATH_LCT_RNM" & "," & _
                                        "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & "," & _
                                        "d.DEATH_AGE" & "," & _
                                        "MTM_DEATH_DIV.DEATH_DIV_RNM" & "," & _
                                        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & "," & _
                                        "CASE d.AUTOPSY_CHK" & " " & _
                                        "WHEN @CHK_CD_ON THEN @CHK_NM_ON" & " " & _
                                        "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & " " & _
                                        "END" & " " & _
                                          "AS AUTOPSY_CHK_NM" & "," & _
                                        "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & "," & _
                                        "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & "," & _
                                        "c.BYOREKI_NO" & "," & _
                                        "MTM_DEPT.DEPT_RNM" & "," & _
                                        "MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & "," & _
                                        "c.DEPT_CD" & "," & _
                                        "MTM_WARD.WARD_CD" & "," & _
                                        "MTM_WARD.WARD_RNM" & "," & _
                                        "MTM_WARD.DSPORDER AS WARD_DSPORDER" & "," & _
                                        "C_STAFF.STAFF_CD  AS C_STAFF_CD" & "," & _
                                        "C_STAFF.STAFF_NM  AS C_STAFF_NM" & "," & _
                                        "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" & "," & _
                                        "CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & "," & _
                                        "MTM_HSP_CNL.HSP_CNL_RNM" & "," & _
                                        "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" & "," & _
                                        "c.END_AGE" & "," & _
                                        "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & "," & _
                                        "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & "," & _
                                        "c.HSP_DAYS" & "," & _
                                        "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO) AS SORT_SEQ" & "," & _
                                        "s.RECORD_COUNT" & "," & _
                                        "CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT" & "," & _
                                        "s1.STAFF_NM AS RECORD_RECIPIENT_NM" & "," & _
                                        "m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM" & "," & _
                                        "k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM" & "," & _
                                        "a1.ARG_STATUS_RNM" & "," & _
                                        "s.SUMMARY_COUNT" & "," & _
                                        "CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT" & "," & _
                                        "m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM" & "," & _
                                        "k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM" & "," & _
                                        "s2.STAFF_NM AS SUMMARY_MAKER_NM" & "," & _
                                        "CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT" & "," & _
                                        "s.OTHER1_COUNT" & "," & _
                                         "CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT" & "," & _
                                        "m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM" & "," & _
                                        "k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM" & "," & _
                                        "s.OTHER2_COUNT" & "," & _
                                        "CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT" & "," & _
                                        "m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM" & "," & _
                                        "k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM" & "," & _
                                        "s.OTHER3_COUNT" & "," & _
                                        "CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT" & "," & _
                                        "m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM" & "," & _
                                        "k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM" & "," & _
                                        "MTM_LENDITEM.LENDITEM_RNM" & "," & _
                                        "LORRIRIA_LEND.SLIP_CD" & "," & _
                                        "MTM_LENDAIM.LENDAIM_RNM" & "," & _
                                        "MTM_LENDITEM_LCT.LCT_RNM" & "," & _
                                        "CONVERT(VARCHAR,LORRIRIA_LEND.ISSUE_DT,111) AS ISSUE_DT" & "," & _
                                        "CONVERT(VARCHAR,LORRIRIA_LEND.EXPECTBACK_DT,111) AS EXPECTBACK_DT" & "," & _
                                        "CONVERT(VARCHAR,LORRIRIA_LEND.URGEDBACK_DT,111) AS URGEDBACK_DT" & "," & _
                                        "CONVERT(VARCHAR,LORRIRIA_LEND.BACK_DT,111) AS BACK_DT" & "," & _
                                        "xb.STAFFDIV_RNM AS BORROWER_DIV_NM" & "," & _
                                        "LORRIRIA_LEND.BORROWER_NM" & "," & _
                                        "xt.STAFFDIV_RNM AS TAKER_DIV_NM" & "," & _
                                        "LORRIRIA_LEND.TAKER_NM" & "," & _
                                        "sl.STAFF_NM AS LENDCLERK_NM" & "," & _
                                        "sb.STAFF_NM AS BACKCLERK_NM" & "," & _
                                        "LORRIRIA_LEND.REMARKS" & " " & _
                                        "FROM " & _
                                            "(" & _
                                               "SELECT" & " " & _
                                                "r.PATIENT_NO" & "," & _
                                                "r.HSP_HISTORY_NO" & "," & _
                                                "r.CH_NO" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_COUNT" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.RECORD_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_RECIPIENT_CD" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_ARG_STATUS_CD" & "," & _
                                                "CASE @LENDUNIT_M " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS RECORD_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_COUNT" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_MAKER_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_S " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   " & _
                                                "ELSE NULL " & _
                                                "END AS SUMMARY_APPROVAL_DT" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_COUNT" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER1_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_1 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER1_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_COUNT" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER2_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_2 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER2_MNGSTATUS_CD" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_COUNT" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER3_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_RECEIPT_DT" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_KEEPLCT_CD" & "," & _
                                                "CASE @LENDUNIT_3 " & _
                                                     "WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   " & _
                                                     "WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   " & _
                                                "ELSE NULL " & _
                                                "END AS OTHER3_MNGSTATUS_CD " & _
                                           " FROM " & _
                                                 "MTT_SEARCH_RESULT" & " " & _
                                                "AS r" & " " & _
                                          "INNER JOIN LORRIRIA_LENDITM  AS ic	 ON " & _
                                              "r.PATIENT_NO		    = ic.PATIENT_NO" & _
                                         "									AND " & "r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" & _
                                         "									AND " & "r.CH_NO				    = ic.CH_NO" & _
                                         "  LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON " & _
                                               "r.PATIENT_NO		    = ih.PATIENT_NO" & _
                                         "									AND " & "r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                                         "									AND " & "0					" & _
                                             "    = ih.CH_NO" & _
                                         "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON " & _
                                              "r.PATIENT_NO		    = ib.PATIENT_NO" & _
                                         "									AND " & "0					" & _
                                             "    = ib.HSP_HISTORY_NO" & _
                                         "									AND " & "0					" & _
                                             "    = ib.CH_NO" & " " & _
                                             "WHERE " & _
                                                "r.USER_CD   = @USER_CD   " & _
                                            "AND r.SEARCH_NO = @SEARCH_NO   " & _
                                            "AND r.HSP_HISTORY_NO	> 0   " & _
                                            "AND r.CH_NO			> 0" & _
                                            ") s " & _
                                            "LEFT JOIN LORRIRIA_LEND" & "				    	 ON " & _
                                          "s.PATIENT_NO		   = LORRIRIA_LEND.PATIENT_NO" & _
                                    "											AND " & "s.HSP_HISTORY_NO	   = LORRIRIA_LEND.HSP_HISTORY_NO" & _
                                    "											AND " & "s.CH_NO			       = LORRIRIA_LEND.CH_NO" & _
                                    "											AND " & "@LENDITEM_CD = LORRIRIA_LEND.LENDITEM_CD" & _
                                    "											AND " & "LORRIRIA_LEND.BACK_DT IS NULL" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1	 ON " & _
                                          "@LENDITEM_M = m1.LENDITEM_CD AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1	 ON " & _
                                            "@LENDITEM_M = k1.LENDITEM_CD AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1	 ON " & _
                                          "@LENDITEM_M = a1.LENDITEM_CD AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2	 ON " & _
                                          "@LENDITEM_S = m2.LENDITEM_CD AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2	 ON " & _
                                          "@LENDITEM_S = k2.LENDITEM_CD AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3	 ON " & _
                                          "@LENDITEM_1 = m3.LENDITEM_CD AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3	 ON " & _
                                          "@LENDITEM_1 = k3.LENDITEM_CD AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4	 ON " & _
                                          "@LENDITEM_2 = m4.LENDITEM_CD AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4	 ON " & _
                                            "@LENDITEM_2 = k4.LENDITEM_CD AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5	 ON " & _
                                          "@LENDITEM_3 = m5.LENDITEM_CD AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5	 ON " & _
                                          "@LENDITEM_3 = k5.LENDITEM_CD AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS s1	 ON " & _
                                              "s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS s2	 ON " & _
                                              "s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                                    " LEFT JOIN MTM_LENDITEM					 ON " & _
                                              "LORRIRIA_LEND.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" & _
                                    " LEFT JOIN MTM_LENDAIM					 ON " & _
                                              "LORRIRIA_LEND.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" & _
                                    " LEFT JOIN MTM_LENDITEM_LCT				 ON " & _
                                              "LORRIRIA_LEND.LCT_CD		   = MTM_LENDITEM_LCT.LCT_CD" & _
                                    " LEFT JOIN XTM_STAFFDIV			  AS xb	 ON " & _
                                              "LORRIRIA_LEND.BORROWER_DIV  = xb.STAFFDIV_CD" & _
                                    " LEFT JOIN XTM_STAFFDIV			  AS xt	 ON " & _
                                              "LORRIRIA_LEND.TAKER_DIV	   = xt.STAFFDIV_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS sl	 ON " & _
                                              "LORRIRIA_LEND.LENDCLERK_CD  = sl.STAFF_CD" & _
                                    " LEFT JOIN XTM_STAFF				  AS sb	 ON " & _
                                              "LORRIRIA_LEND.BACKCLERK_CD  = sb.STAFF_CD" & _
                                    " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO          = c.PATIENT_NO" & _
                                    "                                   AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                                    "                                   AND s.CH_NO               = c.CH_NO" & _
                                    " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                    "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                    " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                    " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                    " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                    " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                    " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                    " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                    " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                    " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                    " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                    " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                    " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                    " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                    " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,LORRIRIA_LEND.LENDSERIAL_NO"
                    ' Unknown or unset unit: no query runs, and the caller gets a table with no
                    ' columns and no rows.
                    Case Else
                        ' This returns before any parameter is declared, so no query reaches the
                        ' database on this path.
                        Return dt
                End Select
                'SQL設定
                objDb.setSQLDa(strSQL, False)
                ' The grid query uses @SELECTED, @CHK_CD_ON, @CHK_CD_OFF, @CHK_NM_ON, @CHK_NM_OFF,
                ' @FLG_CD_ON, @USER_CD and @SEARCH_NO, and none of them is bound in this class.
                ' This call, made with True where the count passes False, therefore has to supply
                ' them. @SELECTED feeds the check column, which treats "1" as checked and "0" as
                ' unchecked.
                Call setSearchDbParam(objDb, True)
                ' Limits the loan join to the item this screen was opened for. Open loans of other
                ' items never add rows.
                objDb.setParamDa("@LENDITEM_CD", clsDB.Enum_dbType.dbInt)
                ' pLendItem is the same item code that produced LendUnitCd in getDataCnt. The loan
                ' filter and the choice of query therefore both come from the screen's own item.
                objDb.setValDa("@LENDITEM_CD", pLendItem)
                '管理物
                objDb.setParamDa("@LENDITEM_M", clsDB.Enum_dbType.dbInt)
                ' These fixed item codes select the rows of MTM_LENDITEM_MNGSTATUS,
                ' MTM_LENDITEM_KEEPLCT and MTM_LENDITEM_ARG_STATUS for each kind. Each one must
                ' equal the LENDITEM_CD those masters use for that kind.
                objDb.setParamDa("@LENDITEM_S", clsDB.Enum_dbType.dbInt)
                ' This is paired with the other 1 masters m3 and k3. Unlike the chart, the other
                ' kinds have no argument-status join, so only the chart shows ARG_STATUS_RNM.
                objDb.setParamDa("@LENDITEM_1", clsDB.Enum_dbType.dbInt)
                ' This is paired with the masters m4 and k4 for other 2.
                objDb.setParamDa("@LENDITEM_2", clsDB.Enum_dbType.dbInt)
                ' This is paired with the masters m5 and k5 for other 3. Every @LENDITEM_
                ' parameter is declared before any value is set, and the values follow in the same
                ' order.
                objDb.setParamDa("@LENDITEM_3", clsDB.Enum_dbType.dbInt)
                ' The chart code filters m1, k1 and a1. The chart recipient name comes from
                ' XTM_STAFF through s1, which is joined on the staff code alone, with no item
                ' code.
                objDb.setValDa("@LENDITEM_M", CInt(Enum_Lenditem.MedicalRecord), False)
                ' The summary code filters m2 and k2. The maker name comes from s2, which, like
                ' s1, is joined on the staff code alone.
                objDb.setValDa("@LENDITEM_S", CInt(Enum_Lenditem.Summary), False)
                ' This code filters m3 and k3, which supply the status and place names for other
                ' 1.
                objDb.setValDa("@LENDITEM_1", CInt(Enum_Lenditem.LendItem3), False)
                ' This code filters m4 and k4, which supply the status and place names for other
                ' 2.
                objDb.setValDa("@LENDITEM_2", CInt(Enum_Lenditem.LendItem4), False)
                ' This code filters m5 and k5, which supply the status and place names for other
                ' 3.
                objDb.setValDa("@LENDITEM_3", CInt(Enum_Lenditem.LendItem5), False)
                '単位
                objDb.setParamDa("@LENDUNIT_VALB", clsDB.Enum_dbType.dbInt)
                ' These three codes are compared in the CASE expressions with each kind's UNIT_CD
                ' from the item master. The master's UNIT_CD values must therefore use the same
                ' numbers as ENUM_TABLE, or no WHEN matches and every value of that kind shows
                ' NULL.
                objDb.setParamDa("@LENDUNIT_VALH", clsDB.Enum_dbType.dbInt)
                ' The patient query compares only against @LENDUNIT_VALB, and the admission query
                ' uses @LENDUNIT_VALC only for the summary. All three codes are still declared and
                ' set for every unit, so the same binding code serves all three queries.
                objDb.setParamDa("@LENDUNIT_VALC", clsDB.Enum_dbType.dbInt)
                ' This matches a kind kept per patient, whose values come from the item row with
                ' both numbers 0 (ib). For example, at the admission level a chart kept per
                ' patient shows the same patient values on every admission row of that patient.
                objDb.setValDa("@LENDUNIT_VALB", CInt(clsConst.Enum_LendUnit.Each_Patient), False)
                ' This matches a kind kept per admission, whose values come from the item row with
                ' CH_NO = 0 for that admission (ih). At the department level, every stay row of
                ' one admission then repeats those admission values.
                objDb.setValDa("@LENDUNIT_VALH", CInt(clsConst.Enum_LendUnit.Each_Hosp), False)
                ' This matches a kind kept per department, whose values come from the stay's own
                ' item row (ic). At the patient level no CASE expression tests this code, so such
                ' kinds show NULL there.
                objDb.setValDa("@LENDUNIT_VALC", CInt(clsConst.Enum_LendUnit.Each_Dept), False)
                ' Units of the five kinds (chart, summary, other 1 to 3), taken from the item
                ' master below.
                objDb.setParamDa("@LENDUNIT_M", clsDB.Enum_dbType.dbInt)
                ' Each of these five parameters is the value in the CASE expressions for one kind:
                ' M for the chart, S for the summary, and 1 to 3 for the other kinds.
                objDb.setParamDa("@LENDUNIT_S", clsDB.Enum_dbType.dbInt)
                ' This drives the CASE expressions that fill the OTHER1_ columns.
                objDb.setParamDa("@LENDUNIT_1", clsDB.Enum_dbType.dbInt)
                ' This drives the CASE expressions that fill the OTHER2_ columns.
                objDb.setParamDa("@LENDUNIT_2", clsDB.Enum_dbType.dbInt)
                ' This drives the CASE expressions that fill the OTHER3_ columns. All five are
                ' declared before the defaults below are set.
                objDb.setParamDa("@LENDUNIT_3", clsDB.Enum_dbType.dbInt)
                ' Each kind's unit gets a value before the master loop. Every declared parameter
                ' then has a value even when the master has no row for that kind.
                objDb.setValDa("@LENDUNIT_M", String.Empty)
                ' When the master has no summary row, this default is what every summary CASE
                ' expression compares against.
                objDb.setValDa("@LENDUNIT_S", String.Empty)
                ' This is the default for other 1 when the master has no row for it.
                objDb.setValDa("@LENDUNIT_1", String.Empty)
                ' This is the default for other 2 when the master has no row for it.
                objDb.setValDa("@LENDUNIT_2", String.Empty)
                ' This is the default for other 3 when the master has no row for it. The loop
                ' below overwrites only the kinds it finds.
                objDb.setValDa("@LENDUNIT_3", String.Empty)
                'マスタ
                For Each drLendItem In clsMSRCOMMON.getLendItemAll().Rows
                    ' LENDITEM_CD is read as text and, with Option Strict Off, compared
                    ' numerically with Enum_Lenditem. A non-numeric code raises
                    ' InvalidCastException, which reaches the Catch. Rows for other item codes are
                    ' ignored. If the master holds two rows for one kind, the later row sets the
                    ' unit.
                    Select Case drLendItem("LENDITEM_CD").ToString
                        ' A match here sets the unit that chooses which item row supplies the
                        ' RECORD_ columns and, through m1, k1 and a1, the chart status, place and
                        ' argument names.
                        Case Enum_Lenditem.MedicalRecord
                            ' UNIT_CD goes in as its text form, with False as the third argument,
                            ' like the fixed codes set above. The CASE then compares it with the
                            ' three @LENDUNIT_VAL codes.
                            objDb.setValDa("@LENDUNIT_M", drLendItem("UNIT_CD").ToString, False)
                        ' This selects the unit for the SUMMARY_ columns, including the maker and
                        ' approval date, which no other kind has.
                        Case Enum_Lenditem.Summary
                            ' The summary is the only kind whose admission-level CASE also accepts
                            ' the per-department code. This value decides whether the main
                            ' department stay's item row is read.
                            objDb.setValDa("@LENDUNIT_S", drLendItem("UNIT_CD").ToString, False)
                        ' This selects the unit for the OTHER1_ columns.
                        Case Enum_Lenditem.LendItem3
                            ' This stores the master unit for other 1. An unknown unit code leaves
                            ' all OTHER1_ values NULL.
                            objDb.setValDa("@LENDUNIT_1", drLendItem("UNIT_CD").ToString, False)
                        ' This selects the unit for the OTHER2_ columns.
                        Case Enum_Lenditem.LendItem4
                            ' This stores the master unit for other 2. An unknown unit code leaves
                            ' all OTHER2_ values NULL.
                            objDb.setValDa("@LENDUNIT_2", drLendItem("UNIT_CD").ToString, False)
                        ' This selects the unit for the OTHER3_ columns.
                        Case Enum_Lenditem.LendItem5
                            ' This stores the master unit for other 3. An unknown unit code leaves
                            ' all OTHER3_ values NULL.
                            objDb.setValDa("@LENDUNIT_3", drLendItem("UNIT_CD").ToString, False)
                    End Select
                Next
                ' Runs only after every parameter used by the chosen query has been declared and
                ' given a value above.
                objDb.execQueryDa(dt)
                ' dt is returned from inside Using, so it is disposed as the method exits. The
                ' caller still receives its rows, because DataTable.Dispose does not clear them.
                Return dt
            End Using
        Catch ex As Exception
            ' Failures from the master lookup, the parameter binding or the query all reach the
            ' caller unchanged, and the Finally still runs.
            Throw
        Finally
            ' This clears only the local SQL string, after the Using block has already disposed
            ' objDb.
            strSQL = Nothing
        End Try
    End Function

End Class
