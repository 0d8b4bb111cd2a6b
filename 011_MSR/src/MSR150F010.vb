' Lists pathway records (LORRIRIA_PATH rows) that match the MTT_SEARCH_RESULT rows for one user
' code and search number, and opens an output form for the rows picked in the grid. The
' constructor stores the search number and search type and points the base form's dgvList at this
' form's grid. getDataCnt turns the search type into extra WHERE text in SqlPlus and counts the
' rows. getGridData formats that same SqlPlus into the detail query, so the filter applies to it
' only after getDataCnt has run. Closing the form resets the search type to ALL and clears
' SqlPlus.
Imports TELREMEX

''' <summary>
''' The base form declares setListHeader, NonExecClm, getDataCnt and getGridData as overridable;
''' this class fills them in with its own column names and SQL.
''' </summary>
Public Class MSR150F010
    Inherits MSR.MSR000F020

    ''' <summary>検索種別</summary>
    Dim pSearchType As Enum_SearchType = Enum_SearchType.ALL



    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchType As MSR000F020.Enum_SearchType)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' The parameter has the same name as the field, so Me. is needed to assign the field
        ' rather than the parameter itself.
        Me.pSearchNo = pSearchNo
        ' Same shadowing as above; this sets the private field that getDataCnt reads to pick the
        ' WHERE condition.
        Me.pSearchType = pSearchType

        ' The base form's grid reference must point at this form's grid before the output button
        ' or the list code reads Me.dgvList.
        dgvList = dgv001MSR150F010

    End Sub

    ''' <summary>
    ''' Extra WHERE text set by getDataCnt and inserted at {0} in both queries. String.Format writes
    ''' a Nothing argument as an empty string, so Nothing means no extra condition.
    ''' </summary>
    Dim SqlPlus As String = Nothing


#Region "フォームアクション"

    ''' <summary>
    ''' フォームクロージングイベント
    ''' </summary>
    ''' <param name="sender">呼出元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub MSR150F010_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.DBG, "MSR150F010_FormClosing", "フォームクロージング START")

        Try

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally

            '============================
            '検索条件クリア
            '============================
            pSearchType = Enum_SearchType.ALL

            ' Both values are reset in Finally, so a later search on this instance starts with no
            ' filter and no leftover condition text.
            SqlPlus = Nothing

        End Try
    End Sub

#End Region


#Region "ボタンアクション"

    ''' <summary>
    ''' 「btn006MSR000F020 (出力)ボタン」押下
    ''' </summary>
    ''' <param name="sender">呼出元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn006MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")

        Dim oForm As MSR150F020 = Nothing

        Try

            ' The Exit Sub on a failed selection check still runs the Finally block, so the cursor
            ' is restored on that path as well.
            Me.Cursor = Cursors.WaitCursor

            '選択行のチェック
            If chkGridCnt(Enum_ChkSelect.CHK_ON) = False Then Exit Sub


            '==============================
            '出力確認・選択情報格納（選択パス）
            '==============================
            oForm = New MSR150F020(Me.dgvList)
            ' The output form is built with the grid itself, so it reads the rows and their
            ' selection state directly and not a copy of them.
            nextForm(oForm)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
            oForm = Nothing
        End Try
    End Sub

#End Region


#Region "一覧処理"

    ''' <summary>
    ''' 一覧ヘッダ項目を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setListHeader()
        log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")

        Try
            ' Calls the base overload with this grid's column name and a value read from the
            ' environment settings, and passes Nothing and False as the last two arguments.
            setListHeader(Me.c20001MSR150F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)
        Catch ex As Exception
            ' Rethrows with the original stack, so the caller's error handling deals with the
            ' failure.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 一覧印刷対象外項目名を返す
    ''' </summary>
    ''' <returns>項目名配列</returns>
    ''' <remarks></remarks>
    Overrides Function NonExecClm() As String()

        Dim rtnNonExecClm() As String
        Dim clmCnt As Integer, target As String

        Try
            rtnNonExecClm = MyBase.NonExecClm()
            ' In VB, ReDim with upper bound n creates n+1 slots. For example, if the base returns
            ' 3 names, indices 0..3 exist. The loop fills 0..2 and leaves index 3 free for this
            ' form's own column.
            ReDim NonExecClm(rtnNonExecClm.Length)
            clmCnt = 0
            ' The base list is fetched again here rather than reusing rtnNonExecClm, so its length
            ' must match the first call for the extra slot to line up.
            For Each target In MyBase.NonExecClm()
                NonExecClm.SetValue(target, clmCnt)
                clmCnt = clmCnt + 1
            Next

            ' After the loop, clmCnt equals the base array length, which is exactly the one extra
            ' slot the ReDim made.
            NonExecClm.SetValue(Me.c44001MSR150F010.Name, clmCnt)
            Return NonExecClm
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 一覧データの総件数を取得する
    ''' </summary>
    ''' <returns>総件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")

        Dim dt As DataTable

        Try

            ' The table only holds the single COUNT row and is disposed in Finally.
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Only ALL and WHERE are handled. Any other search type leaves SqlPlus as it was
                ' before this call.
                Select Case pSearchType
                    Case Enum_SearchType.ALL
                        ' Clears any condition left by an earlier WHERE search, so the count and
                        ' grid queries run unfiltered.
                        SqlPlus = Nothing
                    Case Enum_SearchType.WHERE
                        ' The condition is appended after the WHERE clause of both queries and
                        ' refers to LORRIRIA_PATH by alias "i", so that alias must stay the same in
                        ' both SQL strings.
                        SqlPlus = getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH, "LORRIRIA_PATH", "i", False)
                End Select

                ' The inner join on LORRIRIA_PATH counts one row per pathway record, not per patient.
                ' It must stay the same join as in getGridData, or the count will disagree with
                ' the rows in the grid.
                db.setSQLDa(String.Format("SELECT COUNT(*) AS CNT" & _
                                        " FROM MTT_SEARCH_RESULT AS s" & _
                                        " INNER JOIN LORRIRIA_PATH AS i" & _
                                        "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                                        "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                                        "   AND s.CH_NO          = i.CH_NO" & _
                                        " WHERE s.USER_CD   = @USER_CD" & _
                                        "   AND s.SEARCH_NO = @SEARCH_NO" & _
                                        " {0}" _
                                        , SqlPlus), False)

                ' The grid query passes True instead. Unlike this count query, it also references
                ' @SELECTED, @CHK_CD_ON/OFF and @CHK_NM_ON/OFF.
                setSearchDbParam(db, False)
                db.execQueryDa(dt)

                ' A COUNT(*) with no GROUP BY returns one row even when nothing matches (CNT = 0).
                ' The fallback of 0 below covers a table with no rows.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    ' Returning inside Using still disposes the connection object before the value
                    ' reaches the caller.
                    Return CType(dt.Rows(0)("CNT"), Integer)
                End If
            End Using
            Return 0

        Catch ex As Exception
            Throw
        Finally
            If dt IsNot Nothing Then dt.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' 一覧データを取得する
    ''' </summary>
    ''' <returns>検索結果</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable

        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")

        Dim dt As DataTable

        Try
            ' Only the pathway join is INNER. All lookup, department-history, admission,
            ' basic-info and death joins are LEFT, so a pathway row stays in the list even if
            ' those rows or codes are missing. Dates use CONVERT style 111 (yyyy/mm/dd) so the
            ' grid shows them as text.
            dt = New DataTable
            ' The ROW_NUMBER order and the ORDER BY both sort by patient, admission, department
            ' and pathway serial. This keeps SORT_SEQ in step with the row order. NEW_AREA_RNM is
            ' taken from the patient's LORRIRIA_CH row with the highest HSP_HISTORY_NO and CH_NO.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' データ取得SQL
                db.setSQLDa(String.Format("SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM,CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT,CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT,CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT,CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT,(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = (  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH  WHERE PATIENT_NO = s.PATIENT_NO  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM,MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM,CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM,CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,c.BYOREKI_NO,MTM_DEPT.DEPT_RNM,c.DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER,C_STAFF.STAFF_CD  AS C_STAFF_CD,C_STAFF.STAFF_NM  AS C_STAFF_NM,C_STAFF.DSPORDER  AS C_STAFF_DSPORDER,CONVERT(VARCHAR,c.START_DT,111) AS START_DT,MTM_HSP_CNL.HSP_CNL_RNM,CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT,c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS,ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.PATH_SERIAL_NO) AS SORT_SEQ,i.PATH_SERIAL_NO AS SERIAL_NO,i.PATH_CD,p.PATH_NM,CONVERT(VARCHAR,i.START_DT,111) AS PATH_START_DT,CONVERT(VARCHAR,i.END_DT,111) AS PATH_END_DT,x.STAFF_NM AS X_STAFF_NM,i.VARIANCE_DAY,vc.VARIANCE_CHK_NM,vt.VARIANCE_TYPE_NM,v1.REASON_NM AS REASON_NM1,v2.REASON_NM AS REASON_NM2,v3.REASON_NM AS REASON_NM3,v4.REASON_NM AS REASON_NM4,p.REMARKS" & _
                                          " FROM MTT_SEARCH_RESULT AS s" & _
                                          " INNER JOIN LORRIRIA_PATH" & vbTab & vbTab & vbTab & "  AS i" & vbTab & "ON s.PATIENT_NO" & vbTab & vbTab & vbTab & "  = i.PATIENT_NO" & _
                                          "                                    AND s.HSP_HISTORY_NO" & vbTab & vbTab & "  = i.HSP_HISTORY_NO" & _
                                          "                                    AND s.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = i.CH_NO" & _
                                          " LEFT JOIN MTM_PATH" & vbTab & vbTab & vbTab & "  AS p" & vbTab & "ON i.PATH_CD" & vbTab & vbTab & vbTab & "  = p.PATH_CD" & _
                                          " LEFT JOIN XTM_STAFF" & vbTab & vbTab & vbTab & "  AS x" & vbTab & "ON i.DOCTOR_CD" & vbTab & vbTab & vbTab & "  = x.STAFF_CD" & _
                                          " LEFT JOIN MTM_VARIANCE_CHK" & vbTab & "  AS vc ON i.CHK_CD" & vbTab & vbTab & vbTab & vbTab & "  = vc.VARIANCE_CHK_CD" & _
                                          " LEFT JOIN MTM_VARIANCE_TYPE" & vbTab & "  AS vt ON i.TYPE_CD" & vbTab & vbTab & vbTab & "  = vt.VARIANCE_TYPE_CD" & _
                                          " LEFT JOIN MTM_VARIANCE_REASON AS v1" & vbTab & "ON i.REASON1_CD" & vbTab & vbTab & vbTab & "  = v1.REASON_CD" & _
                                          " LEFT JOIN MTM_VARIANCE_REASON AS v2" & vbTab & "ON i.REASON2_CD" & vbTab & vbTab & vbTab & "  = v2.REASON_CD" & _
                                          " LEFT JOIN MTM_VARIANCE_REASON AS v3" & vbTab & "ON i.REASON3_CD" & vbTab & vbTab & vbTab & "  = v3.REASON_CD" & _
                                          " LEFT JOIN MTM_VARIANCE_REASON AS v4" & vbTab & "ON i.REASON4_CD" & vbTab & vbTab & vbTab & "  = v4.REASON_CD" & _
                                          " LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                          "                                   AND s.CH_NO          = c.CH_NO" & _
                                          " LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                                          "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                                          " LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                                          " LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                          " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                          " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                          " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                          " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                          " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                          " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                          " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                          " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                          " WHERE s.USER_CD   = @USER_CD" & _
                                          "   AND s.SEARCH_NO = @SEARCH_NO" & _
                                          " {0}" & _
                                          " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.PATH_SERIAL_NO" _
                                , SqlPlus), False)

                ' Binds @USER_CD and @SEARCH_NO together with the extra parameters that this
                ' query's SELECT list uses.
                setSearchDbParam(db, True)
                ' Fills dt with one row per pathway record, already ordered by patient, admission,
                ' department and pathway serial.
                db.execQueryDa(dt)

                ' The Using block disposes the connection object as this return leaves it.
                Return dt

            End Using

        Catch ex As Exception
            ' Rethrows unchanged, so a failure in the query reaches the base form's caller.
            Throw
        Finally
            If dt IsNot Nothing Then dt.Dispose()
        End Try

    End Function

#End Region

End Class
