Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports XCM.datDb
Imports XCM.clsComFnc

''' <summary>
''' This is the audit information list for one saved search. One row per search result has an audit
''' record, and the forty audit item columns get their headers from MTM_INSPECT.
''' </summary>
Public Class MSR180F010
    Inherits MSR000F020

    ''' <summary>
    ''' pSearchNo picks which saved search (MTT_SEARCH_RESULT.SEARCH_NO) the list shows. dgvList
    ''' must be set after InitializeComponent, because the grid is created there.
    ''' </summary>
    Public Sub New(ByVal pSearchNo As Integer)
        '// この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '//検索№設定
        Me.pSearchNo = pSearchNo
        '//一覧設定
        Me.dgvList = dgv001MSR180F010
    End Sub

#Region "画面イベント"
    ''' <summary>
    ''' Control.Click イベント
    ''' </summary>
    ''' <param name="sender">イベント発生元のコントロール</param>
    ''' <param name="e">発生したイベント データを格納している EventArgs</param>
    ''' <remarks>画面の出力ボタンクリック処理</remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        ' The start entry is written at the NRM level, while the three list overrides below log at
        ' DBG, and the method name comes from reflection at run time, so the entry keeps matching
        ' the handler if it is renamed.
        log(logLevel.NRM, System.Reflection.MethodInfo.GetCurrentMethod.Name, "出力ボタンクリック START")

        ' frmNext is declared outside the Try so the Finally can reach it on every path, including
        ' the early Exit Sub after the grid check, where it is still Nothing because no form has
        ' been built yet.
        Dim frmNext As MSR180F020
        ' The grid check, the form construction and the nextForm call all sit in this one Try, so
        ' a failure in any of them goes to the same Catch and the same Finally, and no exception
        ' leaves the handler.
        Try
            ' The cursor is set inside the Try so every exit path reaches the Finally that
            ' restores it.
            Me.Cursor = Cursors.WaitCursor

            '//一覧チェック
            If Me.chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                ' Exit Sub inside a Try still runs the Finally, so on this path the cursor returns
                ' to Default and the handler builds no form.
                Exit Sub
            End If

            ' The next form receives the grid held in dgvList, the same grid assigned in the
            ' constructor, rather than a selection list.
            frmNext = New MSR180F020(Me.dgvList) '//フォーム作成

            ' The form is built completely before it is passed on, so an exception thrown by the
            ' MSR180F020 constructor means nextForm is never called; an exception from nextForm
            ' itself goes to the same Catch.
            Call nextForm(frmNext)
        Catch ex As Exception
            ' Errors are passed to ErrorProc with True instead of being rethrown, so a failure in
            ' the click handler ends here.
            Call ErrorProc(ex, True)
        Finally
            ' Setting the local to Nothing only drops this method's own reference; it does not
            ' close or dispose the form that was handed to nextForm.
            frmNext = Nothing
            ' This pairs with the WaitCursor set at the top of the Try and runs after an early
            ' exit, a normal finish or a handled error alike.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "一覧制御"
    ''' <summary>
    ''' 一覧ヘッダーの設定
    ''' </summary>
    ''' <remarks>一覧ヘッダーデータを設定します</remarks>
    Protected Overrides Sub setListHeader()
        ' The header step runs before any data query in this class; the header for each audit
        ' column depends only on the master table, not on the rows of the current search.
        log(logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "一覧ヘッダ項目の変更 START")

        ' htbl is assigned before the inner Try begins, so the inner Finally that clears it only
        ' ever runs on a live table and never on Nothing.
        Dim htbl As Hashtable
        ' The four-argument setListHeader called first is an overload, not this parameterless
        ' override, so the call does not recurse. It passes column c20001's name and an
        ' environment value read from ctlEnvData, and it runs before the audit headers are mapped.
        ' If it throws, the hashtable is never built.
        Try
            '//個人情報表示チェック
            Call Me.setListHeader(Me.c20001MSR180F010.Name, ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

            ' Keys are INSPECT_CD values as three-digit zero-padded strings ("001" to "040"). Each
            ' one must match the ITEM_CD the SQL below returns, or that master row finds no
            ' column. Hashtable.Add throws on a duplicate key, so every code may appear only once.
            htbl = New Hashtable
            ' If any Add throws, the master SELECT below never runs, so none of the forty audit
            ' columns gets a header from MTM_INSPECT on that call.
            Try
                ' Column c37001 is bound to INSPECT_ITEM_001, and so on up to c76001 for
                ' INSPECT_ITEM_040. Code N must point at the column whose DataPropertyName ends in
                ' N.
                htbl.Add("001", Me.c37001MSR180F010.Name)
                ' Each column number is the code plus 36. For example, code "002" gives 2 + 36 =
                ' 38, so it maps to c38001, and the grid SQL fills that column from
                ' INSPECT_ITEM_002.
                htbl.Add("002", Me.c38001MSR180F010.Name)
                htbl.Add("003", Me.c39001MSR180F010.Name)
                htbl.Add("004", Me.c40001MSR180F010.Name)
                ' A Hashtable keeps no order, so the order of these lines does not matter; only
                ' the pairing of each code with its column does.
                htbl.Add("005", Me.c41001MSR180F010.Name)
                htbl.Add("006", Me.c42001MSR180F010.Name)
                htbl.Add("007", Me.c43001MSR180F010.Name)
                htbl.Add("008", Me.c44001MSR180F010.Name)
                htbl.Add("009", Me.c45001MSR180F010.Name)
                ' Code "010" maps to c46001 (10 + 36 = 46), the tenth audit column.
                htbl.Add("010", Me.c46001MSR180F010.Name)
                htbl.Add("011", Me.c47001MSR180F010.Name)
                htbl.Add("012", Me.c48001MSR180F010.Name)
                htbl.Add("013", Me.c49001MSR180F010.Name)
                htbl.Add("014", Me.c50001MSR180F010.Name)
                ' Keys are compared as strings, so "15" would not match "015". Every code must
                ' keep the same three-digit form that ITEM_CD has in the master query's rows.
                htbl.Add("015", Me.c51001MSR180F010.Name)
                htbl.Add("016", Me.c52001MSR180F010.Name)
                htbl.Add("017", Me.c53001MSR180F010.Name)
                htbl.Add("018", Me.c54001MSR180F010.Name)
                htbl.Add("019", Me.c55001MSR180F010.Name)
                ' Code "020" maps to c56001 (20 + 36 = 56), which is halfway through the forty
                ' audit columns.
                htbl.Add("020", Me.c56001MSR180F010.Name)
                htbl.Add("021", Me.c57001MSR180F010.Name)
                htbl.Add("022", Me.c58001MSR180F010.Name)
                htbl.Add("023", Me.c59001MSR180F010.Name)
                htbl.Add("024", Me.c60001MSR180F010.Name)
                ' Code "025" maps to c61001 (25 + 36 = 61). The same offset holds for every pair,
                ' so a column or code that breaks the pattern points to a mismatch.
                htbl.Add("025", Me.c61001MSR180F010.Name)
                htbl.Add("026", Me.c62001MSR180F010.Name)
                htbl.Add("027", Me.c63001MSR180F010.Name)
                htbl.Add("028", Me.c64001MSR180F010.Name)
                htbl.Add("029", Me.c65001MSR180F010.Name)
                ' Code "030" maps to c66001 (30 + 36 = 66).
                htbl.Add("030", Me.c66001MSR180F010.Name)
                htbl.Add("031", Me.c67001MSR180F010.Name)
                htbl.Add("032", Me.c68001MSR180F010.Name)
                htbl.Add("033", Me.c69001MSR180F010.Name)
                htbl.Add("034", Me.c70001MSR180F010.Name)
                ' Adding a forty-first item needs four matching changes: a key here, a grid
                ' column, an INSPECT_ITEM_041 alias built the same way in getGridData, and a
                ' further staff join there for its doctor name.
                htbl.Add("035", Me.c71001MSR180F010.Name)
                htbl.Add("036", Me.c72001MSR180F010.Name)
                htbl.Add("037", Me.c73001MSR180F010.Name)
                htbl.Add("038", Me.c74001MSR180F010.Name)
                htbl.Add("039", Me.c75001MSR180F010.Name)
                ' Code "040" maps to c76001 (40 + 36 = 76), the last audit column. The next
                ' designer column, c77001, is the kana name that NonExecClm excludes from output,
                ' not an audit item.
                htbl.Add("040", Me.c76001MSR180F010.Name)

                ' INSPECT_CD is aliased to ITEM_CD so the column lines up with the hashtable keys.
                ' Master rows with an empty ITEM_NM are left out, so those columns get nothing
                ' from MTM_INSPECT.
                Call Me.setMst2ListHeader(htbl, "SELECT INSPECT_CD AS ITEM_CD," &
                                            "ITEM_RNM," &
                                            "ITEM_NM " &
                                            "FROM MTM_INSPECT " &
                                            "WHERE ITEM_NM <> ''")

            Catch ex As Exception
                ' Throw with no argument keeps the original stack trace; the Finally below still
                ' runs as the exception leaves this block.
                Throw
            Finally
                ' The table is cleared in Finally, so it is released whether the master lookup
                ' succeeds or throws.
                htbl.Clear()
                ' Once Clear has run, dropping the reference leaves nothing in this method holding
                ' the emptied table.
                htbl = Nothing
            End Try

        Catch ex As Exception
            ' Header errors are rethrown to whatever called setListHeader. Unlike the click
            ' handler, nothing here calls ErrorProc, so that caller decides how the failure is
            ' reported.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 非出力項目設定(権限に応じて出力項目、非出力項目を返す)
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()
        ' The base list of non-output names is copied first, and this class's own extra name is
        ' appended after it.
        Try
            ' The base must return an array and not Nothing, because clm.Length is read on the
            ' next line. clm is used only to size the result; the loop reads the base names again
            ' rather than copying from clm.
            Dim clm As String() = MyBase.NonExecClm

            ' In VB the bound is the upper index, so this array holds clm.Length + 1 slots. With 3
            ' base names, indices 0 to 2 take them and 3 takes the kana column.
            Dim retclm(clm.Length) As String  '//非出力項目加算

            ' nonExecCount is the next free index while the loop runs, and afterwards it is the
            ' slot left for the extra name. If the base returns an empty array, retclm has one
            ' slot and index 0 holds only the kana column name.
            Dim nonExecCount As Integer = 0
            ' This calls MyBase.NonExecClm a second time. It must return no more names than clm
            ' did, or nonExecCount runs past the array's last index.
            For Each itm As String In MyBase.NonExecClm
                ' With base names {A, B}, the loop writes A at 0 and B at 1, leaving nonExecCount
                ' at 2, which is the last index of the three-slot array.
                retclm(nonExecCount) = itm
                ' The count goes up after each write, so it always points one past the last filled
                ' slot.
                nonExecCount += 1
            Next
            ' The kana name column is hidden in the designer and is added here to the non-output
            ' names, on top of whatever the base class already excludes.
            retclm(nonExecCount) = Me.c77001MSR180F010.Name  '//氏名（カナ）

            ' Callers get the base names followed by the kana column name.
            Return retclm

        Catch ex As Exception
            ' Errors from either base call reach the caller unchanged, and in that case no partial
            ' array is returned.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 一覧データ件数取得
    ''' </summary>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        ' The count and getGridData filter on the same @USER_CD and @SEARCH_NO, so both describe
        ' the same saved search for the same user.
        log(logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "一覧データ件数取得 START")

        ' dt is created before the Try so the Finally can always test and dispose it.
        Dim dt As New DataTable
        ' The Using block sits inside this Try, so db is closed when the block exits, before the
        ' Finally runs, on every path.
        Try
            '//件数取得用のSQL作成
            Using db As New clsDB(ctlConfigData, False)
                ' This count must use the same INNER JOIN to LORRIRIA_INSPECT as getGridData, so search
                ' results with no audit row are left out of both. The count equals the grid's row
                ' count only while the grid query's LEFT JOINs add no extra rows per result.
                db.setSQLDa("SELECT COUNT(*) AS CNT " &
                            "FROM MTT_SEARCH_RESULT AS s " &
                            "INNER JOIN LORRIRIA_INSPECT AS i " &
                            "   ON s.PATIENT_NO     = i.PATIENT_NO " &
                            "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " &
                            "  AND s.CH_NO          = i.CH_NO " &
                            "WHERE s.USER_CD   = @USER_CD " &
                            "  AND s.SEARCH_NO = @SEARCH_NO", False)
                ' Only @USER_CD and @SEARCH_NO appear in this SQL, so False is passed here.
                Call setSearchDbParam(db, False)

                '//SQL実行
                Call db.execQueryDa(dt)

                ' An empty result gives 0 rows, not an exception. CInt expects the CNT column to
                ' be non-null, which COUNT(*) provides.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    ' Example: a saved search has 5 results, 3 of which have exactly one audit row
                    ' each. The INNER JOIN leaves 3 rows, COUNT(*) gives 3, and 3 is returned.
                    Return CInt(dt.Rows(0)("CNT"))
                Else
                    ' COUNT(*) without GROUP BY gives exactly one row, so this branch is reached
                    ' only if execQueryDa leaves the table empty.
                    Return 0
                End If
            End Using

        Catch ex As Exception
            ' The exception is rethrown unchanged. The Using has already closed db, and the
            ' Finally still runs, so no count is returned on failure.
            Throw
        Finally
            ' dt is disposed only after the count has been read into the return value.
            If dt IsNot Nothing Then dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 一覧データの取得
    ''' </summary>
    ''' <returns>データテーブル</returns>
    ''' <remarks>一覧データを取得します。</remarks>
    Protected Overrides Function getGridData() As DataTable
        ' The SELECT below is the grid's data source, so every alias a column binds to by
        ' DataPropertyName must stay spelled the same.
        log(logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "一覧データ取得 START")

        ' This table is the one returned to the caller. It is also passed to Dispose in the
        ' Finally below.
        Dim dt As New DataTable
        ' SORT_SEQ numbers the rows by patient, history and CH number, the same key order as the
        ' final ORDER BY. The inner join makes the s and i key columns equal, so the numbers
        ' follow the returned row order. If either ordering changes, the other must change with
        ' it.
        Try
            '//一覧取得用のSQL作成
            Using db As New clsDB(ctlConfigData, False)
                ' Each INSPECT_ITEM_nnn joins three marks and that item's doctor name. A mark is
                ' @CHK_NM_ON or @CHK_NM_OFF by code, and otherwise a full-width space. ISNULL
                ' stops a missing staff row from making the whole string NULL, as + with NULL
                ' would in SQL Server. For example, marks ON, OFF and unset with no doctor give
                ' ON-name, OFF-name, space. Style 111 formats dates as yyyy/mm/dd. NEW_AREA_RNM
                ' takes the area from the patient's latest row in c's table, by HSP_HISTORY_NO and
                ' then CH_NO, descending. AUTOPSY_CHK_NM and FINISHING_FLG_NM have no ELSE, so a
                ' code that matches no branch gives NULL.
                db.setSQLDa("SELECT @SELECTED AS SELECTED," &
                            "s.PATIENT_NO," &
                            "s.HSP_HISTORY_NO," &
                            "s.CH_NO," &
                            "b.PATIENT_NM," &
                            "b.PATIENT_KNM," &
                            "XTM_GENDER.GENDER_NM," &
                            "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," &
                            "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," &
                            "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," &
                            "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," &
                            "(SELECT AREA_RNM " &
                            "  FROM MTM_AREA " &
                            " WHERE AREA_CD = ( " &
                            " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " &
                            " WHERE PATIENT_NO = s.PATIENT_NO " &
                            " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," &
                            "MTM_DEATH_LCT.DEATH_LCT_RNM," &
                            "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," &
                            "d.DEATH_AGE," &
                            "MTM_DEATH_DIV.DEATH_DIV_RNM," &
                            "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," &
                            "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," &
                            "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," &
                            "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," &
                            "c.BYOREKI_NO," &
                            "MTM_DEPT.DEPT_RNM," &
                            "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," &
                            "c.DEPT_CD," &
                            "MTM_WARD.WARD_CD," &
                            "MTM_WARD.WARD_RNM," &
                            "MTM_WARD.DSPORDER AS WARD_DSPORDER," &
                            "C_STAFF.STAFF_CD  AS C_STAFF_CD," &
                            "C_STAFF.STAFF_NM  AS C_STAFF_NM," &
                            "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," &
                            "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," &
                            "MTM_HSP_CNL.HSP_CNL_RNM," &
                            "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," &
                            "c.END_AGE," &
                            "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," &
                            "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," &
                            "c.HSP_DAYS," &
                            "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," &
                            "CONVERT(VARCHAR,i.INSPECT1_DT,111) AS INSPECT1_DT," &
                            "CONVERT(VARCHAR,i.INSPECT2_DT,111) AS INSPECT2_DT," &
                            "CONVERT(VARCHAR,i.INSPECT3_DT,111) AS INSPECT3_DT," &
                            "CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS FINISHING_FLG_NM," &
                            "CONVERT(VARCHAR,i.INSPECT_FINISHING_DT,111) AS INSPECT_FINISHING_DT," &
                            "x00.STAFF_NM AS INSPECT_STAFF_NM," &
                            "CASE i.INSPECT001_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT001_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT001_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x01.STAFF_NM,'') AS INSPECT_ITEM_001," &
                            "CASE i.INSPECT002_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT002_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT002_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x02.STAFF_NM,'') AS INSPECT_ITEM_002," &
                            "CASE i.INSPECT003_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT003_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT003_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x03.STAFF_NM,'') AS INSPECT_ITEM_003," &
                            "CASE i.INSPECT004_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT004_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT004_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x04.STAFF_NM,'') AS INSPECT_ITEM_004," &
                            "CASE i.INSPECT005_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT005_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT005_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x05.STAFF_NM,'') AS INSPECT_ITEM_005," &
                            "CASE i.INSPECT006_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT006_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT006_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x06.STAFF_NM,'') AS INSPECT_ITEM_006," &
                            "CASE i.INSPECT007_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT007_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT007_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x07.STAFF_NM,'') AS INSPECT_ITEM_007," &
                            "CASE i.INSPECT008_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT008_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT008_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x08.STAFF_NM,'') AS INSPECT_ITEM_008," &
                            "CASE i.INSPECT009_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT009_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT009_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x09.STAFF_NM,'') AS INSPECT_ITEM_009," &
                            "CASE i.INSPECT010_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT010_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT010_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x10.STAFF_NM,'') AS INSPECT_ITEM_010," &
                            "CASE i.INSPECT011_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT011_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT011_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x11.STAFF_NM,'') AS INSPECT_ITEM_011," &
                            "CASE i.INSPECT012_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT012_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT012_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x12.STAFF_NM,'') AS INSPECT_ITEM_012," &
                            "CASE i.INSPECT013_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT013_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT013_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x13.STAFF_NM,'') AS INSPECT_ITEM_013," &
                            "CASE i.INSPECT014_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT014_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT014_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x14.STAFF_NM,'') AS INSPECT_ITEM_014," &
                            "CASE i.INSPECT015_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT015_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT015_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x15.STAFF_NM,'') AS INSPECT_ITEM_015," &
                            "CASE i.INSPECT016_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT016_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT016_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x16.STAFF_NM,'') AS INSPECT_ITEM_016," &
                            "CASE i.INSPECT017_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT017_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT017_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x17.STAFF_NM,'') AS INSPECT_ITEM_017," &
                            "CASE i.INSPECT018_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT018_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT018_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x18.STAFF_NM,'') AS INSPECT_ITEM_018," &
                            "CASE i.INSPECT019_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT019_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT019_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x19.STAFF_NM,'') AS INSPECT_ITEM_019," &
                            "CASE i.INSPECT020_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT020_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT020_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x20.STAFF_NM,'') AS INSPECT_ITEM_020," &
                            "CASE i.INSPECT021_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT021_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT021_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x21.STAFF_NM,'') AS INSPECT_ITEM_021," &
                            "CASE i.INSPECT022_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT022_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT022_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x22.STAFF_NM,'') AS INSPECT_ITEM_022," &
                            "CASE i.INSPECT023_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT023_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT023_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x23.STAFF_NM,'') AS INSPECT_ITEM_023," &
                            "CASE i.INSPECT024_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT024_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT024_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x24.STAFF_NM,'') AS INSPECT_ITEM_024," &
                            "CASE i.INSPECT025_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT025_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT025_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x25.STAFF_NM,'') AS INSPECT_ITEM_025," &
                            "CASE i.INSPECT026_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT026_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT026_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x26.STAFF_NM,'') AS INSPECT_ITEM_026," &
                            "CASE i.INSPECT027_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT027_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT027_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x27.STAFF_NM,'') AS INSPECT_ITEM_027," &
                            "CASE i.INSPECT028_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT028_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT028_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x28.STAFF_NM,'') AS INSPECT_ITEM_028," &
                            "CASE i.INSPECT029_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT029_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT029_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x29.STAFF_NM,'') AS INSPECT_ITEM_029," &
                            "CASE i.INSPECT030_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT030_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT030_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x30.STAFF_NM,'') AS INSPECT_ITEM_030," &
                            "CASE i.INSPECT031_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT031_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT031_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x31.STAFF_NM,'') AS INSPECT_ITEM_031," &
                            "CASE i.INSPECT032_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT032_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT032_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x32.STAFF_NM,'') AS INSPECT_ITEM_032," &
                            "CASE i.INSPECT033_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT033_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT033_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x33.STAFF_NM,'') AS INSPECT_ITEM_033," &
                            "CASE i.INSPECT034_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT034_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT034_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x34.STAFF_NM,'') AS INSPECT_ITEM_034," &
                            "CASE i.INSPECT035_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT035_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT035_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x35.STAFF_NM,'') AS INSPECT_ITEM_035," &
                            "CASE i.INSPECT036_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT036_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT036_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x36.STAFF_NM,'') AS INSPECT_ITEM_036," &
                            "CASE i.INSPECT037_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT037_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT037_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x37.STAFF_NM,'') AS INSPECT_ITEM_037," &
                            "CASE i.INSPECT038_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT038_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT038_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x38.STAFF_NM,'') AS INSPECT_ITEM_038," &
                            "CASE i.INSPECT039_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT039_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT039_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x39.STAFF_NM,'') AS INSPECT_ITEM_039," &
                            "CASE i.INSPECT040_1 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT040_2 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            "CASE i.INSPECT040_3 WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE '　' END + " &
                            " ISNULL(x40.STAFF_NM,'') AS INSPECT_ITEM_040 " &
                            "FROM MTT_SEARCH_RESULT AS s " &
                            "INNER JOIN LORRIRIA_INSPECT AS i		 ON s.PATIENT_NO        = i.PATIENT_NO									" &
                            "AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO									" &
                            "AND s.CH_NO             = i.CH_NO " &
                            "LEFT JOIN XTM_STAFF	   AS x00    ON i.AUDITOR_CD	    = x00.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x01    ON i.DOCTOR001_CD      = x01.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x02    ON i.DOCTOR002_CD      = x02.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x03    ON i.DOCTOR003_CD      = x03.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x04    ON i.DOCTOR004_CD      = x04.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x05    ON i.DOCTOR005_CD      = x05.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x06    ON i.DOCTOR006_CD      = x06.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x07    ON i.DOCTOR007_CD      = x07.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x08    ON i.DOCTOR008_CD      = x08.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x09    ON i.DOCTOR009_CD      = x09.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x10    ON i.DOCTOR010_CD      = x10.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x11    ON i.DOCTOR011_CD      = x11.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x12    ON i.DOCTOR012_CD      = x12.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x13    ON i.DOCTOR013_CD      = x13.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x14    ON i.DOCTOR014_CD      = x14.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x15    ON i.DOCTOR015_CD      = x15.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x16    ON i.DOCTOR016_CD      = x16.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x17    ON i.DOCTOR017_CD      = x17.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x18    ON i.DOCTOR018_CD      = x18.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x19    ON i.DOCTOR019_CD      = x19.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x20    ON i.DOCTOR020_CD      = x20.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x21    ON i.DOCTOR021_CD      = x21.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x22    ON i.DOCTOR022_CD      = x22.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x23    ON i.DOCTOR023_CD      = x23.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x24    ON i.DOCTOR024_CD      = x24.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x25    ON i.DOCTOR025_CD      = x25.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x26    ON i.DOCTOR026_CD      = x26.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x27    ON i.DOCTOR027_CD      = x27.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x28    ON i.DOCTOR028_CD      = x28.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x29    ON i.DOCTOR029_CD      = x29.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x30    ON i.DOCTOR030_CD      = x30.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x31    ON i.DOCTOR031_CD      = x31.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x32    ON i.DOCTOR032_CD      = x32.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x33    ON i.DOCTOR033_CD      = x33.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x34    ON i.DOCTOR034_CD      = x34.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x35    ON i.DOCTOR035_CD      = x35.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x36    ON i.DOCTOR036_CD      = x36.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x37    ON i.DOCTOR037_CD      = x37.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x38    ON i.DOCTOR038_CD      = x38.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x39    ON i.DOCTOR039_CD      = x39.STAFF_CD " &
                            "LEFT JOIN XTM_STAFF	   AS x40    ON i.DOCTOR040_CD      = x40.STAFF_CD " &
                            "LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" &
                            "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" &
                            "                                   AND s.CH_NO          = c.CH_NO" &
                            " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" &
                            "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" &
                            " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" &
                            " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" &
                            " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
                            " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
                            " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
                            " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
                            " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" &
                            " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" &
                            " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" &
                            " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " &
                            "WHERE s.USER_CD   = @USER_CD " &
                            "  AND s.SEARCH_NO = @SEARCH_NO " &
                            "ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO",
                            False)
                ' Unlike the count, this SQL uses @SELECTED, @CHK_* and @FLG_* as well as @USER_CD
                ' and @SEARCH_NO, so the call passes True here where the count passes False.
                Call setSearchDbParam(db, True)

                '//SQL実行
                Call db.execQueryDa(dt)

                ' Returning inside Using closes db before the caller gets the table. The Finally
                ' below still runs after the return value is taken.
                Return dt
            End Using

        Catch ex As Exception
            ' An error from the parameters, the query or its execution is rethrown here with its
            ' original stack trace, so the caller gets an exception rather than a table.
            Throw
        Finally
            If dt IsNot Nothing Then dt.Dispose()
        End Try
    End Function
#End Region

End Class
