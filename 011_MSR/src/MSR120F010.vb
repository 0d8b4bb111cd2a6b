' Shows, in a grid form built on MSR000F020, the childbirth records matched by one saved search,
' identified by search number and user, and hands checked rows to the output form MSR120F020. The
' constructor keeps the search number and points the base grid reference at this form's grid. The
' overrides supply renamed headers, one extra hidden column, the row count and the row data.
' getDataCnt and getGridData share one filter and inner join on MTT_SEARCH_RESULT and LORRIRIA_CB,
' so the count covers the rows the data query starts from. Header captions for the division and
' check columns come from master tables, keyed by the item codes the data query joins on.
Imports TELREMEX

''' <summary>
''' 分娩情報一覧
''' </summary>
''' <remarks></remarks>
Public Class MSR120F010
    Inherits MSR.MSR000F020
    Public Sub New(ByVal pSearchNo As Integer)
        InitializeComponent()
        ' Both queries below filter MTT_SEARCH_RESULT on @SEARCH_NO together with @USER_CD.
        Me.pSearchNo = pSearchNo
        ' dgvList is the inherited grid reference; binding it here makes code written against
        ' dgvList, such as the output button's hand-off, act on this form's grid.
        Me.dgvList = Me.dgv001MSR120F010
    End Sub
#Region "各種ボタンイベント処理"
    ''' <summary>
    ''' 出力ボタン : クリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        '' 「debug.print」ファイルパス,関数名,処理名 の順番で引数に設定
        log(clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")
        ' Declared outside Try so Finally can release the reference whether or not the form was
        ' created.
        Dim activeFrm As MSR120F020 = Nothing

        Try
            ' The wait cursor is undone in Finally, which also runs on the early Return below.
            Cursor = Cursors.WaitCursor

            '' CB行選択時処理
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                ' chkGridCnt with CHK_ON returned False, so no form is opened; this Return still
                ' passes through Finally and the default cursor comes back.
                Return
            End If

            ' The output form is given the grid object itself, not a list of the checked rows.
            activeFrm = New MSR120F020(Me.dgvList)

            '****次画面遷移****
            nextForm(activeFrm)

        Catch ex As Exception
            ' Any failure while checking, creating or opening the form is handed to ErrorProc with
            ' True instead of leaving the click handler.
            ErrorProc(ex, True)
        Finally
            activeFrm = Nothing
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#Region "データグリッドビュー処理"
    ''' <summary>
    ''' 一覧ヘッダ項目の変更
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setListHeader()
        '' 「debug.print」ファイルパス,関数名,処理名 の順番で引数に設定
        log(clsSysMst.logLevel.NRM, "setListHeader", "一覧ヘッダ項目の変更 START")

        ' Headers are set in two steps: the history-number column from an environment setting,
        ' then the division and check columns from master-table captions.
        Try
            '病歴番号
            setListHeader(Me.c20001MSR120F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001))

            '分娩区分
            Dim hTbl As Hashtable
            ' Maps master ITEM_CD values to grid column names; the same table is reused for both
            ' master lookups.
            hTbl = New Hashtable()
            Try
                ' Codes 1, 2, 7 and 8 are the ITEM_CD values getGridData joins as c1, c2, c7 and
                ' c8 to produce CNT_RNM1, CNT_RNM2, CNT_RNM7 and CNT_RNM8.
                hTbl.Add("1", Me.c36001MSR120F010.Name)
                hTbl.Add("2", Me.c37001MSR120F010.Name)
                hTbl.Add("7", Me.c38001MSR120F010.Name)
                hTbl.Add("8", Me.c39001MSR120F010.Name)

                ' The WHERE clause drops items whose ITEM_NM is empty, so such a code returns no
                ' row for its key.
                setMst2ListHeader(hTbl,
                                  "SELECT ITEM_CD,ITEM_RNM,ITEM_NM" &
                                  " FROM MTM_CB_DIV_ITM" &
                                  " WHERE ITEM_NM <> ''")

                'チェック項目
                hTbl.Clear()
                ' The table was cleared just before, so this lookup sees only check codes 11 to 13
                ' and none of the division codes.
                hTbl.Add("11", Me.c44001MSR120F010.Name)
                hTbl.Add("12", Me.c45001MSR120F010.Name)
                hTbl.Add("13", Me.c46001MSR120F010.Name)

                ' Same pattern as above, but against the check-item master MTM_CB_CHK_ITM.
                setMst2ListHeader(hTbl,
                                  "SELECT ITEM_CD,ITEM_RNM,ITEM_NM" &
                                  " FROM MTM_CB_CHK_ITM" &
                                  " WHERE ITEM_NM <> ''")

            Catch ex As Exception
                Throw
            Finally
                ' Runs on success and on failure, so the key table is emptied before an exception
                ' from the inner Catch reaches the outer one.
                hTbl.Clear()
                hTbl = Nothing
            End Try
        Catch ex As Exception
            ' Throw without an argument passes the original exception and stack trace on to the
            ' caller.
            Throw
        End Try
    End Sub
#End Region

#Region "データグリッドビュー処理"
    ''' <summary>
    ''' 一覧非表示列名取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()
        Dim tmpns As String()

        Try
            '' 拡張不要列一覧取得
            tmpns = MyBase.NonExecClm

            '非表示列作成
            Dim ns(tmpns.Length) As String
            ' In VB the bound in Dim ns(n) is the highest index, so ns has one slot more than the
            ' base list: with 3 base names, ns(0) to ns(2) take them and ns(3) is left for this
            ' form's column.
            Dim cnt As Integer = 0

            '前処理
            For Each ntmp As String In MyBase.NonExecClm
                ' The loop asks the base for the list again rather than reusing tmpns; after it,
                ' cnt equals the number copied, which is the spare last index.
                ns(cnt) = ntmp
                cnt += 1
            Next

            '後処理
            ns(cnt) = Me.c48001MSR120F010.Name

            ' Result is the base's hidden columns in their original order, followed by
            ' c48001MSR120F010.
            Return ns

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "データベース処理"
    ''' <summary>
    ''' データグリッドビュー初期表示データ件数を取得する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        '' 「debug.print」ファイルパス,関数名,処理名 の順番で引数に設定
        log(clsSysMst.logLevel.NRM, "getDataCnt", "一覧データ件数取得 START")

        Try
            Using tbl As New DataTable
                ' Same FROM, INNER JOIN and WHERE as getGridData, so search results with no
                ' LORRIRIA_CB row are left out of both the count and the grid.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    '' SQL文作成
                    db.setSQLDa("SELECT COUNT(*) AS CNT" &
                                " FROM MTT_SEARCH_RESULT AS s" &
                                " INNER JOIN LORRIRIA_CB AS i" &
                                "    ON s.PATIENT_NO     = i.PATIENT_NO" &
                                "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" &
                                "   AND s.CH_NO          = i.CH_NO" &
                                " WHERE s.USER_CD   = @USER_CD" &
                                "   AND s.SEARCH_NO = @SEARCH_NO", False)

                    '' パラメータ設定
                    setSearchDbParam(db, False)

                    '' 実行
                    db.execQueryDa(tbl)

                    ' COUNT(*) without GROUP BY gives one row; the guard only covers an empty or
                    ' missing table, in which case 0 is returned below.
                    If tbl IsNot Nothing AndAlso 0 < tbl.Rows.Count Then
                        ' Returning from inside both Using blocks still disposes db and tbl.
                        Return CInt(tbl.Rows(0).Item("CNT"))
                    End If

                End Using
            End Using

            ' Reached only when the query produced no row.
            Return 0

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データグリッドビューに表示するデータを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable
        '' 「debug.print」ファイルパス,関数名,処理名 の順番で引数に設定
        log(clsSysMst.logLevel.NRM, "getGridData", "一覧データ取得 START")

        Try
            ' SORT_SEQ numbers rows by patient, history and CH number; s and i are joined on those
            ' keys, so it follows the same order as the final ORDER BY on i.
            Using tbl As New DataTable
                ' Every join after LORRIRIA_CB is LEFT, so a record with no match in a master or
                ' detail table still appears, with blank cells. LORRIRIA_HSP is matched on patient
                ' and history number, while LORRIRIA_DEATH and QUAVOTEC_BASICINFO are matched on
                ' patient number alone. AUTOPSY_CHK_NM differs from the flag columns: it maps both
                ' the ON and the OFF code, and only other values give NULL.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    ' Dates come back as yyyy/mm/dd text through CONVERT style 111, e.g.
                    ' 2015/03/07, so they still sort in date order as strings. Each flag CASE
                    ' names only the ON code, so any other value gives NULL and a blank cell.
                    ' NEW_AREA_RNM takes the area of the patient's latest LORRIRIA_CH row, by
                    ' HSP_HISTORY_NO then CH_NO, and is NULL when the patient has none.
                    db.setSQLDa("SELECT @SELECTED AS SELECTED" &
                                 ",s.PATIENT_NO" &
                                 ",s.HSP_HISTORY_NO" &
                                 ",s.CH_NO" &
                                 ",b.PATIENT_NM" &
                                 ",b.PATIENT_KNM" &
                                 ",XTM_GENDER.GENDER_NM" &
                                 ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" &
                                 ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" &
                                 ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" &
                                 ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" &
                                 ",(SELECT AREA_RNM" &
                                   "   FROM MTM_AREA" &
                                   "  WHERE AREA_CD = (" &
                                   "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" &
                                   "  WHERE PATIENT_NO = s.PATIENT_NO" &
                                   "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" &
                                   " )" &
                                 ") AS NEW_AREA_RNM" &
                                 ",MTM_DEATH_LCT.DEATH_LCT_RNM" &
                                 ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" &
                                 ",d.DEATH_AGE" &
                                 ",MTM_DEATH_DIV.DEATH_DIV_RNM" &
                                 ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &
                                 ",CASE d.AUTOPSY_CHK" &
                                    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
                                    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
                                 " END AS AUTOPSY_CHK_NM" &
                                 ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" &
                                 ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" &
                                 ",c.BYOREKI_NO" &
                                 ",MTM_DEPT.DEPT_RNM" &
                                 ",c.DEPT_CD" &                          '診療科
                                 ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & '診療科
                                 ",MTM_WARD.WARD_CD" &
                                 ",MTM_WARD.WARD_RNM" &
                                 ",MTM_WARD.DSPORDER AS WARD_DSPORDER" &
                                 ",C_STAFF.STAFF_CD  AS C_STAFF_CD" &
                                 ",C_STAFF.STAFF_NM  AS C_STAFF_NM" &
                                 ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" &
                                 ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" &
                                 ",MTM_HSP_CNL.HSP_CNL_RNM" &
                                 ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" &
                                 ",c.END_AGE" &
                                 ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" &
                                 ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" &
                                 ",c.HSP_DAYS" &
                                 ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" &
                                 ",CONVERT(VARCHAR,i.CB_DT,111) AS CB_DT" &
                                 ",i.CB_AGE" &
                                 ",i.GESTATIONAL_WEEK_COUNT" &
                                 ",i.GESTATIONAL_DAY_COUNT" &
                                 ",i.CHD_COUNT" &
                                 ",c1.CNT_RNM AS CNT_RNM1" &
                                 ",c2.CNT_RNM AS CNT_RNM2" &
                                 ",c7.CNT_RNM AS CNT_RNM7" &
                                 ",c8.CNT_RNM AS CNT_RNM8" &
                                 ",i.BLEEDING_VOLUME" &
                                 ",MTM_CAESAREAN_OPERATION.CHK_NM" &
                                 ",CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" &
                                 ",CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" &
                                 ",CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" &
                                 ",CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" &
                                 ",CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" &
                                 ",i.REMARKS" &
                                " FROM MTT_SEARCH_RESULT AS s" &
                                " INNER JOIN LORRIRIA_CB AS i" &
                                "             ON s.PATIENT_NO         = i.PATIENT_NO" &
                                "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" &
                                "                                   AND s.CH_NO              = i.CH_NO" &
                                " LEFT JOIN MTM_CB_DIV_CNT AS c1" &
                                "     ON i.CB_DIV1            = c1.CNT_CD" &
                                "                                   AND c1.ITEM_CD           = '1'" &
                                " LEFT JOIN MTM_CB_DIV_CNT AS c2" &
                                "     ON i.CB_DIV2            = c2.CNT_CD" &
                                "                                   AND c2.ITEM_CD           = '2'" &
                                " LEFT JOIN MTM_CB_DIV_CNT AS c7" &
                                "     ON i.CB_DIV3            = c7.CNT_CD" &
                                "                                   AND c7.ITEM_CD           = '7'" &
                                " LEFT JOIN MTM_CB_DIV_CNT AS c8" &
                                "     ON i.CB_DIV4            = c8.CNT_CD" &
                                "                                   AND c8.ITEM_CD           = '8'" &
                                " LEFT JOIN MTM_CAESAREAN_OPERATION" &
                                "  ON i.CAESAREAN_OPE_CD   = MTM_CAESAREAN_OPERATION.CHK_CD" &
                                " LEFT JOIN LORRIRIA_CH AS c" &
                                "              ON s.PATIENT_NO     = c.PATIENT_NO" &
                                "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" &
                                "                                   AND s.CH_NO          = c.CH_NO" &
                                " LEFT JOIN LORRIRIA_HSP AS H" &
                                "             ON s.PATIENT_NO     = h.PATIENT_NO" &
                                "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" &
                                " LEFT JOIN QUAVOTEC_BASICINFO AS B" &
                                "       ON s.PATIENT_NO     = b.PATIENT_NO" &
                                " LEFT JOIN LORRIRIA_DEATH AS d" &
                                "           ON s.PATIENT_NO          = d.PATIENT_NO" &
                                " LEFT JOIN XTM_GENDER" &
                                "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
                                " LEFT JOIN MTM_DEATH_LCT" &
                                "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
                                " LEFT JOIN MTM_DEATH_DIV" &
                                "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
                                " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" &
                                "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
                                " LEFT JOIN MTM_DEPT" &
                                "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" &
                                " LEFT JOIN MTM_WARD" &
                                "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" &
                                " LEFT JOIN XTM_STAFF AS C_STAFF" &
                                "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" &
                                " LEFT JOIN MTM_HSP_CNL" &
                                "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" &
                                " LEFT JOIN MTM_OUT_HSP_CNL" &
                                "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" &
                                " LEFT JOIN MTM_OUT_HSP_OUTCOME" &
                                "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" &
                                " WHERE s.USER_CD   = @USER_CD" &
                                "   AND s.SEARCH_NO = @SEARCH_NO" &
                                " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO", False)

                    '' パラメータ設定
                    setSearchDbParam(db, True)

                    '' 実行
                    db.execQueryDa(tbl)

                    ' Search parameters were set with True, unlike getDataCnt, and only this query
                    ' names @SELECTED and the @CHK_ and @FLG_ code and name parameters.
                    Return tbl
                End Using
            End Using

        Catch ex As Exception
            ' Errors are rethrown unchanged for the caller to handle.
            Throw
        End Try
    End Function
#End Region
End Class
