' Shows the care records stored for the current user's saved search, one list row per
' LORRIRIA_CARE record, joined with patient, death, admission and chart details. The inherited
' list form calls the overridden hooks, and SqlPlus is the state they share: getDataCnt chooses
' the extra filter from pSearchType and stores it, and getGridData puts that same stored text into
' its own query. The output and update buttons each check for checked rows and then open a
' follow-up form, handing it this form's grid. Closing the form resets the search type and the
' stored filter.
Imports TELREMEX

Public Class MSR080F010
    Inherits MSR000F020

#Region "変数定義"
    ''' <summary>
    ''' ALL means no extra condition. RELATION adds the one built by getSchWhere for LORRIRIA_CARE.
    ''' </summary>
    Private pSearchType As MSR000F020.ENUM_SEARCHTYPE = ENUM_SEARCHTYPE.ALL
    ''' <summary>
    ''' SQL text placed at the {0} marker of both queries. Only getDataCnt assigns it, and Nothing
    ''' formats as an empty string, so an unset value adds no condition.
    ''' </summary>
    Private SqlPlus As String = Nothing
#End Region

#Region "初期処理"
    ''' <summary>
    ''' pSearchNo goes to the inherited field. dgvList is pointed at this form's designer grid, and
    ''' that is the grid both button handlers pass to the next form.
    ''' </summary>
    Public Sub New(ByVal pSearchNo As Integer, _
                   ByVal pSearchType As ENUM_SEARCHTYPE)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pSearchNo = pSearchNo
        Me.pSearchType = pSearchType
        Me.dgvList = dgv001MSR080F010
    End Sub
#End Region

#Region "フォームクロージング"
    ''' <summary>
    ''' The Finally block puts pSearchType back to ALL and clears SqlPlus, so no filter from this
    ''' search stays on the instance once the form closes.
    ''' </summary>
    Private Sub MSR080F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(TELREMEX.clsSysMst.logLevel.DBG, "MSR080F010_FormClosing", "フォームクロージング START")

        Try
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            pSearchType = ENUM_SEARCHTYPE.ALL
            SqlPlus = Nothing
        End Try
    End Sub
#End Region

#Region "ボタンクリック"
#Region "出力ボタン"
    ''' <summary>
    ''' Opens MSR080F020 with the grid, but only after chkGridCnt with CHK_ON returns True. The
    ''' cursor is reset in Finally, so it also returns to normal on the early exit and on errors.
    ''' </summary>
    Private Sub btn006MSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")

        Dim F As MSR080F020 = Nothing
        Try
            '砂時計をセット
            Me.Cursor = Cursors.WaitCursor

            '選択されたデータが存在するかチェックする
            If Me.chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                ' Exit Sub inside Try still runs the Finally block, so the wait cursor is cleared
                ' here as well.
                Exit Sub
            End If

            'インスタンス作成
            F = New MSR080F020(dgvList)

            '次画面へ
            nextForm(F)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            ' Only the local reference is cleared. nextForm has already received the form.
            F = Nothing
            '砂時計をクリア
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "更新ボタン"
    ''' <summary>
    ''' Same guard and cursor handling as the output button, but the grid is passed to MSR080F030
    ''' instead.
    ''' </summary>
    Private Sub btn007MSR000F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click
        log(TELREMEX.clsSysMst.logLevel.DBG, "btn007MSR000F020_Click", "更新ボタンクリック START")

        Dim F As MSR080F030 = Nothing
        Try
            '砂時計をセット
            Me.Cursor = Cursors.WaitCursor

            '選択されたデータが存在するかチェックする
            If Me.chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                Exit Sub
            End If

            'インスタンス作成
            F = New MSR080F030(dgvList)

            '次画面へ
            nextForm(F)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            F = Nothing
            '砂時計をクリア
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#End Region

#Region "一覧ヘッダ項目変更"
    ''' <summary>
    ''' Calls the inherited four-argument overload with the name of column c20001MSR080F010 and the
    ''' environment value ENV_00001. Errors are rethrown to the caller.
    ''' </summary>
    Protected Overrides Sub setListHeader()
        log(TELREMEX.clsSysMst.logLevel.NRM, "setListHeader", "一覧ヘッダ項目の変更 START")

        Try
            Call Me.setListHeader(c20001MSR080F010.Name, clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001), Nothing, False)

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "非表示に設定する項目名を返す"
    ''' <summary>
    ''' Returns the parent's hidden-column names with this form's c39001MSR080F010 column added as
    ''' the last entry.
    ''' </summary>
    Public Overrides Function NonExecClm() As String()
        Dim rtn As String()
        Dim cnt As Integer = 0
        Try
            '親クラスの情報を取得
            Dim parentRtn As String() = MyBase.NonExecClm
            ' In VB, ReDim takes an upper bound, so this gives one slot more than the parent has.
            ' For example, with 3 parent names, rtn gets indices 0..3, the loop fills 0..2, and
            ' cnt ends at 3, which is the slot for this form's column.
            ReDim rtn(parentRtn.Length)
            For Each Clm As String In MyBase.NonExecClm()
                rtn(cnt) = Clm
                cnt = cnt + 1
            Next

            '自クラスの情報を追加
            rtn(cnt) = c39001MSR080F010.Name

            Return rtn

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "一覧で表示するデータの件数を取得する"
    ''' <summary>
    ''' Builds SqlPlus from the search type, then counts the joined search-result and care rows. The
    ''' count is of care records, not patients, so it matches the number of rows getGridData returns
    ''' under the same filter.
    ''' </summary>
    Protected Overrides Function getDataCnt() As Integer
        log(TELREMEX.clsSysMst.logLevel.NRM, "getDataCnt", "一覧データ件数取得 START")

        Try
            Using dt As New DataTable
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    ' ALL clears the filter and WHERE builds one. Any other search type leaves
                    ' SqlPlus as it was from the previous call.
                    Select Case pSearchType
                        Case ENUM_SEARCHTYPE.ALL
                            SqlPlus = Nothing
                        Case ENUM_SEARCHTYPE.WHERE
                            ' The fragment is built for LORRIRIA_CARE under the alias "i", which
                            ' is the alias both queries give that table.
                            SqlPlus = Me.getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, "LORRIRIA_CARE", "i", False)
                    End Select

                    ' The fragment goes right after the SEARCH_NO condition, so it has to read as
                    ' a continuation of the WHERE clause.
                    db.setSQLDa(String.Format( _
                        "SELECT COUNT(*) AS CNT " & _
                        "FROM MTT_SEARCH_RESULT AS s " & _
                        "INNER JOIN LORRIRIA_CARE AS i " & _
                        "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                        "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                        "  AND s.CH_NO          = i.CH_NO " & _
                        "WHERE s.USER_CD   = @USER_CD " & _
                        "  AND s.SEARCH_NO = @SEARCH_NO " & _
                        "{0}" _
                        , SqlPlus), False)

                    ' The count query passes False here and the grid query passes True. Only the
                    ' grid SQL uses @SELECTED and the @CHK_ parameters.
                    Me.setSearchDbParam(db, False)
                    db.execQueryDa(dt)
                    ' COUNT(*) always yields one row. The check only guards the read against an
                    ' empty result.
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        Return CInt(dt.Rows(0)("CNT"))
                    End If
                End Using
            End Using
            ' Reached only when the query returned no row.
            Return 0

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "一覧に表示するデータを取得する"
    ''' <summary>
    ''' The joins to care data, chart data and lookup tables are LEFT joins, so a care record stays
    ''' in the list when its chart, stay, death record or lookup entry is missing; those columns
    ''' come back NULL. Death (d) and patient info (b) join on PATIENT_NO alone, and the stay (h)
    ''' joins on patient and history number. AUTOPSY_CHK_NM is NULL when the stored flag matches
    ''' neither check code. Style 111 formats dates as yyyy/mm/dd text. SORT_SEQ numbers rows from 1
    ''' in the same order as the final ORDER BY, because the inner join makes the i keys equal the s
    ''' keys.
    ''' </summary>
    Protected Overrides Function getGridData() As DataTable
        log(TELREMEX.clsSysMst.logLevel.NRM, "getGridData", "一覧データ取得 START")

        Try
            Using dt As New DataTable
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    ' SqlPlus is not set here. It holds whatever getDataCnt last built, so the
                    ' count has to be fetched first for these rows to get the same extra filter.
                    ' The area name comes from the patient's latest LORRIRIA_CH row (highest
                    ' HSP_HISTORY_NO, then CH_NO), not from this row's own record.
                    db.setSQLDa(String.Format( _
                        "SELECT @SELECTED AS SELECTED," & _
                              "s.PATIENT_NO," & _
                              "s.HSP_HISTORY_NO," & _
                              "s.CH_NO," & _
                              "b.PATIENT_NM," & _
                              "b.PATIENT_KNM," & _
                              "XTM_GENDER.GENDER_NM," & _
                              "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                              "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                              "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                              "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                              "(SELECT AREA_RNM" & _
                              "   FROM MTM_AREA" & _
                              "  WHERE AREA_CD = (" & _
                              "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                              "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                              "  ORDER BY HSP_HISTORY_NO DESC," & _
                                         "CH_NO DESC" & _
                              " )) AS NEW_AREA_RNM," & _
                              "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                              "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                              "d.DEATH_AGE," & _
                              "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                              "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                              "CASE d.AUTOPSY_CHK" & _
                              " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                              " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
                              "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                              "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                              "c.BYOREKI_NO," & _
                              "MTM_DEPT.DEPT_RNM," & _
                              "c.DEPT_CD," & _
                              "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                              "MTM_WARD.WARD_CD," & _
                              "MTM_WARD.WARD_RNM," & _
                              "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                              "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                              "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                              "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                              "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                              "MTM_HSP_CNL.HSP_CNL_RNM," & _
                              "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                              "c.END_AGE," & _
                              "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                              "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                              "c.HSP_DAYS," & _
                              "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.CARE_SERIAL_NO) AS SORT_SEQ," & _
                              "i.CARE_SERIAL_NO AS SERIAL_NO," & _
                              "MTM_CARE_DIV.CARE_DIV_RNM," & _
                              "i.ICD9CM_CD," & _
                              "i.SCORE_CD," & _
                              "i.CARE_NM," & _
                              "CONVERT(VARCHAR,i.CARE_DT,111) AS CARE_DT," & _
                              "MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM," & _
                              "i.REMARKS1," & _
                              "i.REMARKS2 " & _
                        "FROM MTT_SEARCH_RESULT AS s" & _
                        " INNER JOIN LORRIRIA_CARE AS i" & _
                        "   ON s.PATIENT_NO         = i.PATIENT_NO " & _
                        "  AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " & _
                        "  AND s.CH_NO              = i.CH_NO" & _
                        " LEFT JOIN MTM_CARE_DIV" & _
                        "   ON i.CARE_DIV           = MTM_CARE_DIV.CARE_DIV_CD" & _
                        " LEFT JOIN MTM_CARE_ASST_DIV" & _
                        "   ON i.ASST_DIV           = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD" & _
                        " LEFT JOIN LORRIRIA_CH AS c" & _
                        "   ON s.PATIENT_NO     = c.PATIENT_NO " & _
                        "  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                        "  AND s.CH_NO          = c.CH_NO" & _
                        " LEFT JOIN LORRIRIA_HSP AS H" & _
                        "   ON s.PATIENT_NO     = h.PATIENT_NO " & _
                        "  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                        " LEFT JOIN QUAVOTEC_BASICINFO AS B" & _
                        "   ON s.PATIENT_NO     = b.PATIENT_NO" & _
                        " LEFT JOIN LORRIRIA_DEATH AS d" & _
                        "   ON s.PATIENT_NO          = d.PATIENT_NO" & _
                        " LEFT JOIN XTM_GENDER" & _
                        "   ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                        " LEFT JOIN MTM_DEATH_LCT" & _
                        "   ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                        " LEFT JOIN MTM_DEATH_DIV" & _
                        "   ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                        "   ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                        " LEFT JOIN MTM_DEPT" & _
                        "   ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                        " LEFT JOIN MTM_WARD" & _
                        "   ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                        " LEFT JOIN XTM_STAFF AS C_STAFF" & _
                        "   ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                        " LEFT JOIN MTM_HSP_CNL" & _
                        "   ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                        " LEFT JOIN MTM_OUT_HSP_CNL" & _
                        "   ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                        " LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                        "   ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                        " WHERE s.USER_CD   = @USER_CD" & _
                        "   AND s.SEARCH_NO = @SEARCH_NO" & _
                        " {0}" & _
                        " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CARE_SERIAL_NO" _
                    , SqlPlus), False)

                    ' Binds the user and search-number parameters, with True for the extra
                    ' parameters this query uses.
                    Me.setSearchDbParam(db, True)
                    db.execQueryDa(dt)
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
