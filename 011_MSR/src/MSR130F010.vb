' Lists the child birth records behind a saved search result and passes the grid to a report form.
' getDataCnt is the only method that sets SqlPlus: for the WHERE search type it fills it with an
' extra filter fragment. getGridData reads SqlPlus as getDataCnt left it, so the count must be
' taken before the rows are fetched for that filter to reach the grid query. setListHeader
' relabels columns from two master tables, and NonExecClm adds one column to the base list of
' columns not needed for display. Closing the form resets the search type to ALL and clears
' SqlPlus.
Imports TELREMEX

Public Class MSR130F010

#Region "変数定義"
    ''' <summary>
    ''' Chooses whether getDataCnt adds an extra filter. ALL leaves SqlPlus empty, and WHERE builds
    ''' a fragment from the stored conditions. It is set by the constructor and reset to ALL on
    ''' close.
    ''' </summary>
    Private pSearchType As ENUM_SEARCHTYPE = ENUM_SEARCHTYPE.ALL
    ''' <summary>
    ''' SQL fragment inserted at {0} in both queries. Nothing formats as an empty string, which
    ''' leaves only the user and search-number filter. It is written only in getDataCnt and on
    ''' close, so getGridData uses whatever the last count left.
    ''' </summary>
    Private SqlPlus As String = Nothing
#End Region

#Region "[overrides]初期化"
    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    ''' <param name="pSearchNo">検索テーブルのシーケンスNo</param>
    ''' <param name="pSearchType">検索テーブルの検索条件タイプ</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchType As ENUM_SEARCHTYPE)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Me.pSearchNo = pSearchNo
        ' The private field takes the caller's value, so the first getDataCnt after construction
        ' uses this search type.
        Me.pSearchType = pSearchType

        ' This must follow InitializeComponent, because the designer grid does not exist before it
        ' runs. The click handler later passes dgvList to the report form.
        Me.dgvList = dgv001MSR130F010

    End Sub
#End Region

#Region "[Event]画面終了処理"
    ''' <summary>
    ''' 画面を閉じたタイミングで抽出条件を初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MSR130F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.DBG, "MSR130F010_FormClosing", "フォームクロージング START")

        Try

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            '抽出条件を初期値にする
            Me.pSearchType = ENUM_SEARCHTYPE.ALL
            ' This runs on every close, including after an error. Clearing SqlPlus matters as well
            ' as the type, because getGridData reads SqlPlus directly and does not rebuild it.
            Me.SqlPlus = Nothing
        End Try


    End Sub
#End Region

#Region "[Event]ボタンイベント"
    ''' <summary>
    ''' 帳票出力
    ''' </summary>
    ''' <remarks>
    ''' プレビュー 処理開始
    ''' </remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        log(clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")

        ' The variable is declared outside Try so that Finally can release it on both success and
        ' error.
        Dim MSR130L020 As MSR130F020

        Try

            ' Finally restores the default cursor whether the transition succeeds or ErrorProc
            ' handles an exception.
            Me.Cursor = Cursors.WaitCursor


            ' The report form is built only when chkGridCnt with CHK_ON returns True. Otherwise
            ' the click does nothing further.
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then

                ' The report form receives the grid control itself, not a copy of its rows.
                MSR130L020 = New MSR130F020(dgvList)
                '遷移
                nextForm(MSR130L020)

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            MSR130L020 = Nothing
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "改行が必要な項目の設定"
    ''' <summary>
    ''' 一覧ヘッダの文字列を変更する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setListHeader()

        log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")

        Dim dict As Hashtable

        ' The record-number column header comes from environment setting ENV_00001, not a fixed
        ' label.
        Try
            '病歴番号
            Me.setListHeader(Me.c20001MSR130F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

            '分娩区分
            dict = New Hashtable()
            Try
                ' Keys must be unique within each batch, because Hashtable.Add throws on a
                ' duplicate key. Any throw goes to the inner Finally and is then rethrown.
                With dict
                    ' Codes 1, 2, 7 and 8 match the ITEM_CD filters on joins c1, c2, c7 and c8
                    ' (CB_DIV1 to CB_DIV4) in getGridData. Codes 3 to 6 match joins c3 to c6
                    ' (CB_PTN1 to CB_PTN4).
                    .Add("1", Me.c36001MSR130F010.Name)
                    .Add("2", Me.c37001MSR130F010.Name)
                    .Add("7", Me.c38001MSR130F010.Name)
                    .Add("8", Me.c39001MSR130F010.Name)
                    .Add("3", Me.c65001MSR130F010.Name)
                    .Add("4", Me.c66001MSR130F010.Name)
                    .Add("5", Me.c67001MSR130F010.Name)
                    .Add("6", Me.c68001MSR130F010.Name)

                    ' Only master rows with a non-empty ITEM_NM are selected, so codes whose name
                    ' is blank are not returned to setMst2ListHeader.
                    Me.setMst2ListHeader(dict, _
                                          "SELECT " & _
                                            "ITEM_CD,ITEM_RNM,ITEM_NM " & _
                                          "FROM " & _
                                            "MTM_CB_DIV_ITM " & _
                                          "WHERE " & _
                                            "ITEM_NM <> ''")
                    'チェック項目
                    .Clear()
                    ' The same dictionary is reused, and the Clear above keeps the division codes
                    ' out of this second batch. Codes 11 to 13 and 21 to 25 match in count the
                    ' CB_CHK1 to CB_CHK3 and CHD_CB_CHK1 to CHD_CB_CHK5 flag columns that the grid
                    ' query selects.
                    .Add("11", Me.c44001MSR130F010.Name)
                    .Add("12", Me.c45001MSR130F010.Name)
                    .Add("13", Me.c46001MSR130F010.Name)
                    .Add("21", Me.c60001MSR130F010.Name)
                    .Add("22", Me.c61001MSR130F010.Name)
                    .Add("23", Me.c62001MSR130F010.Name)
                    .Add("24", Me.c63001MSR130F010.Name)
                    .Add("25", Me.c64001MSR130F010.Name)
                    ' This batch reads MTM_CB_CHK_ITM instead of the division master, using the
                    ' same three columns and the same non-empty name filter.
                    Me.setMst2ListHeader(dict, _
                                          "SELECT " & _
                                            "ITEM_CD,ITEM_RNM,ITEM_NM " & _
                                          "FROM " & _
                                            "MTM_CB_CHK_ITM " & _
                                          "WHERE " & _
                                            "ITEM_NM <> ''")
                End With
            Catch ex As Exception
                Throw
            Finally
                ' This runs on success or failure, so the dictionary is emptied even when a header
                ' update throws.
                dict.Clear()
                dict = Nothing
            End Try

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "[Overridable]一覧用データテーブル定義"
    ''' <summary>
    ''' 一覧表示に不要なカラム
    ''' </summary>
    ''' <returns>不要なカラム</returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()

        ' ary receives the result; ary2 is used only to size it.
        Dim ary() As String
        Dim idx As Integer
        Dim ary2() As String
        Dim clm As String

        Try
            '共通の不要カラムを取得
            ary2 = MyBase.NonExecClm()

            ' ReDim with upper bound ary2.Length gives one slot more than the base list. For
            ' example, a base list of 3 names yields indices 0 to 3: the loop fills 0 to 2 and
            ' index 3 takes the extra column.
            ReDim ary(ary2.Length)
            idx = 0

            '共通の不要カラムをコピーし、最後にカナを追加
            For Each clm In MyBase.NonExecClm
                ' The loop fills from a second base call, so the size set above holds only while
                ' that call returns as many names as ary2.
                ary(idx) = clm
                idx = idx + 1
            Next
            ' After the loop, idx equals ary2.Length, which is the last slot.
            ary(idx) = Me.c80001MSR130F010.Name

            Return ary

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "[overrides]一覧データ件数取得"
    ''' <summary>
    ''' 一覧データの件数を取得する
    ''' </summary>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer

        log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")

        Try
            ' The table and the database wrapper are both disposed when the Using blocks end,
            ' including on the early Return.
            Using dt As New DataTable
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    '抽出条件の設定
                    Select Case Me.pSearchType
                        ' A search type other than ALL or WHERE matches no Case, so SqlPlus keeps
                        ' its value from the previous call.
                        Case ENUM_SEARCHTYPE.ALL
                            Me.SqlPlus = Nothing
                        Case ENUM_SEARCHTYPE.WHERE
                            ' The fragment is built against alias "i", so both queries must keep
                            ' LORRIRIA_CB_CHILD aliased as i.
                            Me.SqlPlus = Me.getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, "LORRIRIA_CB_CHILD", "i", False)
                    End Select

                    ' The query counts joined child rows, not patients. For example, a search
                    ' result entry whose case has two child rows counts as 2, and an entry with no
                    ' child row is dropped by the inner join. It uses the same inner join and
                    ' WHERE as getGridData.
                    db.setSQLDa(String.Format( _
                        "SELECT COUNT(*) AS CNT " & _
                        "FROM MTT_SEARCH_RESULT AS s " & _
                        "INNER JOIN LORRIRIA_CB_CHILD AS i " & _
                        "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                        "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                        "  AND s.CH_NO          = i.CH_NO " & _
                        "WHERE s.USER_CD   = @USER_CD " & _
                        "  AND s.SEARCH_NO = @SEARCH_NO " & _
                        "{0}", SqlPlus), False)

                    ' False is passed here, while getGridData passes True. This query refers only
                    ' to @USER_CD and @SEARCH_NO, while the grid query also uses @SELECTED and the
                    ' @CHK_ and @FLG_ parameters.
                    Me.setSearchDbParam(db, False)
                    db.execQueryDa(dt)

                    ' COUNT(*) without GROUP BY returns one row, so the final Return 0 is reached
                    ' only if the table comes back empty.
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        ' CNT is converted with CInt, so a count above Integer.MaxValue would
                        ' throw, and the catch rethrows it.
                        Return CInt(dt.Rows(0)("CNT"))
                    End If
                End Using
            End Using

            Return 0

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "[overrides]一覧データ取得"
    ''' <summary>
    ''' 一覧データを取得する
    ''' </summary>
    ''' <returns>一覧データ</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable

        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")

        ' The query starts from the same MTT_SEARCH_RESULT rows and inner join to
        ' LORRIRIA_CB_CHILD as getDataCnt, giving one grid row per child record. Every other table
        ' is LEFT JOINed, so missing delivery, stillbirth, case, stay, patient or death data shows
        ' as NULL columns instead of dropping the child.
        Try
            ' Date columns are converted with CONVERT style 111, so they reach the grid as
            ' yyyy/mm/dd text, not date values.
            Using dt As New DataTable
                ' SORT_SEQ numbers rows from 1 in the same key order as the final ORDER BY, since
                ' the s and i keys are equal through the inner join. For example, one case with
                ' children of serial 1 and 2, followed by another patient's single child, gives 1,
                ' 2, 3.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' Flag columns use CASE without ELSE, so only the ON code shows @FLG_NM_ON and
                    ' any other value becomes NULL. The check columns map both the ON and OFF
                    ' codes, and other values are NULL. MTM_CB_DIV_CNT is joined eight times, and
                    ' each alias is limited to one ITEM_CD, so the one code table yields a
                    ' different label for each column.
                    db.setSQLDa(String.Format( _
                        "SELECT " & _
                        "@SELECTED AS SELECTED," & _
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
                        "(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = (  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH  WHERE PATIENT_NO = s.PATIENT_NO  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," & _
                        "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                        "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                        "d.DEATH_AGE," & _
                        "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                        "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                        "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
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
                        "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.CB_SERIAL_NO) AS SORT_SEQ," & _
                        "i.CB_SERIAL_NO AS SERIAL_NO," & _
                        "CONVERT(VARCHAR,cb.CB_DT,111) AS CB_DT," & _
                        "cb.CB_AGE," & _
                        "cb.GESTATIONAL_WEEK_COUNT," & _
                        "cb.GESTATIONAL_DAY_COUNT," & _
                        "cb.CHD_COUNT," & _
                        "c1.CNT_RNM AS CNT_RNM1," & _
                        "c2.CNT_RNM AS CNT_RNM2," & _
                        "c7.CNT_RNM AS CNT_RNM7," & _
                        "c8.CNT_RNM AS CNT_RNM8," & _
                        "cb.BLEEDING_VOLUME," & _
                        "MTM_CAESAREAN_OPERATION.CHK_NM AS CHK_NM_OPERATION," & _
                        "CASE cb.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM," & _
                        "CASE cb.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM," & _
                        "CASE cb.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM," & _
                        "CASE cb.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM," & _
                        "CASE cb.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM," & _
                        "cb.REMARKS," & _
                        "MTM_CB_GENDER.GENDER_NM AS CB_GENDER_NM," & _
                        "CONVERT(VARCHAR,i.CHD_CB_DT,111) AS CHD_CB_DT," & _
                        "i.CHD_CB_TIME," & _
                        "i.NEWBORN_NO," & _
                        "i.CHD_PATIENT_NO," & _
                        "i.NEWBORN_STATURE," & _
                        "i.NEWBORN_WEIGHT," & _
                        "a1.APGARSCORE AS APGARSCORE1," & _
                        "a5.APGARSCORE AS APGARSCORE5," & _
                        "CASE i.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM," & _
                        "CASE i.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM," & _
                        "CASE i.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM," & _
                        "CASE i.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM," & _
                        "CASE i.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM," & _
                        "CASE i.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM," & _
                        "CASE i.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM," & _
                        "CASE i.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM," & _
                        "c3.CNT_RNM AS CNT_RNM3," & _
                        "c4.CNT_RNM AS CNT_RNM4," & _
                        "c5.CNT_RNM AS CNT_RNM5," & _
                        "c6.CNT_RNM AS CNT_RNM6," & _
                        "i.CHD_REMARKS," & _
                        "sb.SB_NO," & _
                        "CONVERT(VARCHAR,sb.SB_DT,111) AS SB_DT," & _
                        "sb.SB_TIME," & _
                        "sb.WEEK_COUNT," & _
                        "MTM_CB_SB_LCT.SB_LCT_RNM," & _
                        "CASE sb.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHK_NM_AUTOPSY_CHK," & _
                        "sb.AUTOPSY_NO," & _
                        "CASE sb.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHK_NM_INDUCED_ABORTION_CHK," & _
                        "CASE sb.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHK_NM_MOTHER_CMPC_CHK," & _
                        "sb.REMARKS AS REMARKS_SB " & _
                        "FROM MTT_SEARCH_RESULT AS s " & _
                        "INNER JOIN LORRIRIA_CB_CHILD AS i       ON s.PATIENT_NO" & vbTab & vbTab & vbTab & "  = i.PATIENT_NO" & _
                        "                                   AND s.HSP_HISTORY_NO" & vbTab & vbTab & "  = i.HSP_HISTORY_NO" & _
                        "                                   AND s.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = i.CH_NO " & _
                        "LEFT JOIN LORRIRIA_CB_SB AS    sb       ON i.PATIENT_NO" & vbTab & vbTab & vbTab & "  = sb.PATIENT_NO" & _
                        "                                   AND i.HSP_HISTORY_NO" & vbTab & vbTab & "  = sb.HSP_HISTORY_NO" & _
                        "                                   AND i.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = sb.CH_NO" & _
                        "                                   AND i.CB_SERIAL_NO" & vbTab & vbTab & "  = sb.CB_SERIAL_NO " & _
                        "LEFT JOIN LORRIRIA_CB AS       cb       ON s.PATIENT_NO" & vbTab & vbTab & vbTab & "  = cb.PATIENT_NO" & _
                        "                                   AND s.HSP_HISTORY_NO" & vbTab & vbTab & "  = cb.HSP_HISTORY_NO" & _
                        "                                   AND s.CH_NO" & vbTab & vbTab & vbTab & vbTab & "  = cb.CH_NO " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c1     ON cb.CB_DIV1" & vbTab & vbTab & vbTab & "  = c1.CNT_CD" & _
                        "                                   AND c1.ITEM_CD" & vbTab & vbTab & vbTab & "  = '1' " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c2     ON cb.CB_DIV2" & vbTab & vbTab & vbTab & "  = c2.CNT_CD" & _
                        "                                   AND c2.ITEM_CD" & vbTab & vbTab & vbTab & "  = '2' " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c7     ON cb.CB_DIV3" & vbTab & vbTab & vbTab & "  = c7.CNT_CD" & _
                        "                                   AND c7.ITEM_CD" & vbTab & vbTab & vbTab & "  = '7' " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c8     ON cb.CB_DIV4" & vbTab & vbTab & vbTab & "  = c8.CNT_CD" & _
                        "                                   AND c8.ITEM_CD" & vbTab & vbTab & vbTab & "  = '8' " & _
                        "LEFT JOIN MTM_CAESAREAN_OPERATION  ON cb.CAESAREAN_OPE_CD  " & vbTab & "  = MTM_CAESAREAN_OPERATION.CHK_CD " & _
                        "LEFT JOIN MTM_CB_GENDER            ON i.GENDER_CD" & vbTab & vbTab & "      = MTM_CB_GENDER.GENDER_CD " & _
                        "LEFT JOIN MTM_CB_APGARSCORE AS a1  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD " & _
                        "LEFT JOIN MTM_CB_APGARSCORE AS a5  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c3     ON i.CB_PTN1" & vbTab & vbTab & vbTab & "      = c3.CNT_CD" & _
                        "                                   AND c3.ITEM_CD" & vbTab & vbTab & vbTab & "  = '3' " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c4     ON i.CB_PTN2" & vbTab & vbTab & vbTab & vbTab & "  = c4.CNT_CD" & _
                        "                                   AND c4.ITEM_CD" & vbTab & vbTab & vbTab & "  = '4' " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c5     ON i.CB_PTN3" & vbTab & vbTab & vbTab & vbTab & "  = c5.CNT_CD" & _
                        "                                   AND c5.ITEM_CD" & vbTab & vbTab & vbTab & "  = '5' " & _
                        "LEFT JOIN MTM_CB_DIV_CNT AS c6     ON i.CB_PTN4" & vbTab & vbTab & vbTab & vbTab & "  = c6.CNT_CD" & _
                        "                                   AND c6.ITEM_CD" & vbTab & vbTab & vbTab & "  = '6' " & _
                        "LEFT JOIN MTM_CB_SB_LCT            ON sb.SB_LCT" & vbTab & vbTab & vbTab & vbTab & "  = MTM_CB_SB_LCT.SB_LCT_CD " & _
                        "LEFT JOIN LORRIRIA_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                        "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                        "                                   AND s.CH_NO          = c.CH_NO " & _
                        "LEFT JOIN LORRIRIA_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                        "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO " & _
                        "LEFT JOIN QUAVOTEC_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO " & _
                        "LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO " & _
                        "LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                        "LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                        "LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                        "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                        "LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD " & _
                        "LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD " & _
                        "LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD " & _
                        "LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD " & _
                        "LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
                        "LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                        "WHERE s.USER_CD   = @USER_CD   AND s.SEARCH_NO = @SEARCH_NO {0} " & _
                        "ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CB_SERIAL_NO", SqlPlus), False)

                    ' True is passed because this query also binds @SELECTED, @CHK_CD_ON,
                    ' @CHK_NM_ON, @CHK_CD_OFF, @CHK_NM_OFF, @FLG_CD_ON and @FLG_NM_ON, besides the
                    ' user and search number.
                    Me.setSearchDbParam(db, True)
                    ' NEW_AREA_RNM takes the area from the patient's latest LORRIRIA_CH row, ordered by
                    ' HSP_HISTORY_NO then CH_NO descending. It is not taken from the searched row.
                    db.execQueryDa(dt)

                    ' The table is returned from inside both Using blocks, so the database wrapper
                    ' is disposed on the way out after the rows have been filled.
                    Return dt
                End Using
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

End Class
