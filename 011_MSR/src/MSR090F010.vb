' Lists test records for one saved search and passes the grid on to output and update forms. The
' constructor stores the search number and search mode. getDataCnt counts the rows and getGridData
' loads them; both join MTT_SEARCH_RESULT to LORRIRIA_TEST on the same keys, so each search hit
' gives one row per test. getDataCnt sets the shared SqlPlus filter from the search mode, and
' getGridData reuses that text without recomputing it, so the count must run first for both
' queries to filter alike. Functions rethrow errors to their caller, while the event handlers
' report them through ErrorProc.
Imports TELREMEX

Partial Public Class MSR090F010
    Inherits MSR000F020

#Region "Initilize"
    Dim pSearchType As ENUM_SEARCHTYPE = ENUM_SEARCHTYPE.ALL   '検索モード
    ''' <summary>
    ''' Extra SQL text placed at the {0} slot of both queries, after the user and search-number
    ''' conditions; when it is Nothing, String.Format puts an empty string there and no filter is
    ''' added.
    ''' </summary>
    Private SqlPlus As String = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pSearchNo">検索番号</param>
    ''' <remarks>
    '''   検査情報一覧画面
    ''' </remarks>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchType As ENUM_SEARCHTYPE)

        InitializeComponent()

        ' Me is required here because the parameters share the field names; without it, each
        ' assignment would go back into the parameter and the fields would stay unchanged.
        Me.pSearchNo = pSearchNo
        Me.pSearchType = pSearchType

        ' Both buttons pass dgvList to the next form, so it must be bound to this screen's grid
        ' before either button can be used.
        Me.dgvList = Me.dgv001MSR090F010
    End Sub

    Private Sub MSR090F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "MSR090F010_FormClosing", "フォームクロージング START")
        Try
            '' 処理なし
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Runs even if the Try block fails, so both the search mode and the cached filter
            ' start from ALL and empty on the next use.
            pSearchType = ENUM_SEARCHTYPE.ALL
            SqlPlus = Nothing
        End Try
    End Sub

#End Region

#Region "Listener"
    ''' <summary>
    ''' ボタンイベント(出力ボタンクリック)
    ''' </summary>
    ''' <param name="sender">ボタン</param>
    ''' <param name="e">イベント</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        log(clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")
        Dim nextFrom As MSR090F020
        Try
            ' The Finally block restores the cursor on every path, including the early Exit Sub
            ' when the selection check fails.
            Me.Cursor = Cursors.WaitCursor
            'チェック処理
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                ' No form is opened when chkGridCnt reports False.
                Exit Sub
            End If

            ' The output form receives the grid control itself, not a copy of the selected rows.
            nextFrom = New MSR090F020(dgvList)
            nextForm(nextFrom)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            nextFrom = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ボタンイベント(更新ボタンクリック)
    ''' </summary>
    ''' <param name="sender">ボタン</param>
    ''' <param name="e">イベント</param>
    Private Sub btn007MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click
        log(clsSysMst.logLevel.NRM, "btn007MSR000F020_Click", "更新ボタンクリック START")
        Dim nextFrom As MSR090F030
        Try
            Me.Cursor = Cursors.WaitCursor
            'チェック処理
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                Exit Sub
            End If

            ' Same flow as the output button, except the grid goes to the update form MSR090F030.
            nextFrom = New MSR090F030(dgvList)
            nextForm(nextFrom)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            nextFrom = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Function"

    ''' <summary>
    ''' 一覧ヘッダを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setListHeader()
        log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")
        Try

            ' Sends the c20001 column's name and the ENV_00001 environment value to the base
            ' overload of setListHeader.
            setListHeader(c20001MSR090F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

        Catch ex As Exception
            ' The exception is rethrown with its stack trace intact, so the caller decides how to
            ' report it.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 再計算を行わないカラム名リスト
    ''' </summary>
    ''' <returns>再計算を行わないカラム名リスト</returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()
        Try
            Dim addSList = MyBase.NonExecClm()
            ' A VB array bound is the upper index, so this makes one more slot than the base list
            ' has. For example, 3 base names give indexes 0 to 3, with slot 3 left for the added
            ' column.
            Dim sList() As String = New String(addSList.Length + 1 - 1) {}
            Dim IDX As Integer

            IDX = 0
            ' Copies the base names in their order, then puts the c39001 column last. When the
            ' base list is empty, only that column is returned.
            For Each pStr As String In MyBase.NonExecClm
                sList(IDX) = pStr
                IDX = IDX + 1
            Next
            sList(IDX) = Me.c39001MSR090F010.Name
            Return sList

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 取得件数を返します
    ''' </summary>
    ''' <returns>取得件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")
        Try
            Using dt As DataTable = New DataTable
                Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                    ' Any search type other than ALL or WHERE leaves SqlPlus as it already was.
                    Select Case pSearchType
                        Case ENUM_SEARCHTYPE.ALL    '全件
                            SqlPlus = Nothing
                        Case ENUM_SEARCHTYPE.WHERE  '検査
                            ' The alias "i" must match the LORRIRIA_TEST alias used in both the count
                            ' and grid queries.
                            SqlPlus = getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST, "LORRIRIA_TEST", "i", False)
                    End Select

                    ' Because of the inner join, a search hit with three tests counts as 3, and
                    ' one with no tests counts as 0. This matches the row count that getGridData
                    ' returns under the same filter.
                    db.setSQLDa(String.Format("SELECT COUNT(*) AS CNT FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_TEST AS i    ON s.PATIENT_NO     = i.PATIENT_NO   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO   AND s.CH_NO          = i.CH_NO WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO {0}", SqlPlus), False)

                    ' False here, where the grid query passes True; only the grid query refers to
                    ' @SELECTED and the @CHK_ parameters.
                    setSearchDbParam(db, False)

                    db.execQueryDa(dt)

                    ' Returns 0 when the query gives back no row at all.
                    If Not (dt Is Nothing) AndAlso dt.Rows.Count > 0 Then
                        Return CInt(dt.Rows(0).Item("CNT"))
                    End If
                End Using
            End Using
            Return 0

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 一覧データを取得します
    ''' </summary>
    ''' <returns>取得データ</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable
        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")
        Try
            Using dt As DataTable = New DataTable
                ' Only the join to LORRIRIA_TEST is inner; every other join is left, so a test row
                ' still appears with NULL names when its patient, stay, death or master record is
                ' missing. A d.AUTOPSY_CHK value that is neither @CHK_CD_ON nor @CHK_CD_OFF gives
                ' a NULL AUTOPSY_CHK_NM.
                Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                    ' Style 111 gives yyyy/mm/dd text. NEW_AREA_RNM is the area of the patient's
                    ' latest LORRIRIA_CH row, highest HSP_HISTORY_NO then CH_NO. @SELECTED sets the
                    ' first tick state of every row against the column's "1"/"0" values. SORT_SEQ
                    ' follows the same order as ORDER BY.
                    db.setSQLDa(String.Format("SELECT @SELECTED AS SELECTED,s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM,CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT,CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT,CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT,CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT,(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = (  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH  WHERE PATIENT_NO = s.PATIENT_NO  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM,MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM,CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM,CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,c.BYOREKI_NO,MTM_DEPT.DEPT_RNM,c.DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER,C_STAFF.STAFF_CD  AS C_STAFF_CD,C_STAFF.STAFF_NM  AS C_STAFF_NM,C_STAFF.DSPORDER  AS C_STAFF_DSPORDER,CONVERT(VARCHAR,c.START_DT,111) AS START_DT,MTM_HSP_CNL.HSP_CNL_RNM,CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT,c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS,ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.TEST_SERIAL_NO) AS SORT_SEQ,i.TEST_SERIAL_NO AS SERIAL_NO,MTM_TEST_DIV.TEST_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.TEST_NM,CONVERT(VARCHAR,i.TEST_DT,111) AS TEST_DT,MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM,i.REMARKS1,i.REMARKS2 FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_TEST AS i           ON s.PATIENT_NO         = i.PATIENT_NO                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO                                   AND s.CH_NO              = i.CH_NO LEFT JOIN MTM_TEST_DIV             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD LEFT JOIN MTM_TEST_ASST_DIV        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO                                   AND s.CH_NO          = c.CH_NO LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO {0} ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.TEST_SERIAL_NO", SqlPlus), False)

                    ' The {0} slot above takes SqlPlus as last set by getDataCnt; this method does
                    ' not rebuild it from pSearchType.
                    setSearchDbParam(db, True)

                    db.execQueryDa(dt)

                    ' Rows come back ordered by patient, stay history, CH_NO and test serial
                    ' number, so the tests for one stay stay together.
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            ' As in getDataCnt, errors are passed up to the caller and are not reported here.
            Throw
        End Try
    End Function

#End Region

End Class
