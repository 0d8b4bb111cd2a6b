' Lists the LORRIRIA_EMERGENCY rows that belong to one saved search result, and opens MSR140F020
' on that grid when the output button is pressed. The constructor stores the search number and
' search type and points dgvList at this form's grid. The overridden getDataCnt, getGridData,
' setListHeader and NonExecClm supply the row count, the row data, the header setting and the list
' of columns to clear. getDataCnt builds the extra WHERE fragment in SqlPlus from the search type.
' getGridData reuses that fragment without rebuilding it, so the count must run before the data
' fetch for both to use the same filter. Closing the form puts both fields back to their starting
' values.
Imports TELREMEX
Imports BRIVIVEL

Public Class MSR140F010

    ''' <summary>
    ''' Read only in getDataCnt, where ALL means no condition is added beyond the user and search
    ''' number tests.
    ''' </summary>
    Private pSearchType As ENUM_SEARCHTYPE = ENUM_SEARCHTYPE.ALL
    Private SqlPlus As String = Nothing

    ''' <summary>
    ''' Stores the search number and search type before any query runs, so the count and data
    ''' methods can use them.
    ''' </summary>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchType As MSR000F020.ENUM_SEARCHTYPE)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pSearchNo = pSearchNo
        Me.pSearchType = pSearchType
        ' The output button hands dgvList to MSR140F020, so that form receives this form's own
        ' grid.
        Me.dgvList = Me.dgv001MSR140F010

    End Sub

    ''' <summary>
    ''' フォームのクロージングイベント(終了時の処理)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR140F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.DBG, "MSR140F010_FormClosing", "フォームクロージング START")

        ' The Try body is empty; only the Finally block does work on closing.
        Try

            ' 処理なし

        Catch ex As Exception

            ' エラーログ出力
            ErrorProc(ex, True)

        Finally

            ' Finally restores both fields to their declared initial values, even if something
            ' above throws.
            pSearchType = ENUM_SEARCHTYPE.ALL
            SqlPlus = Nothing

        End Try

    End Sub


    ''' <summary>
    ''' 出力ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click

        log(clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")

        ' Declared outside the Try so that the Finally block can clear it on every path.
        Dim frm As MSR140F020 = Nothing

        Try

            ' カーソルを砂時計に
            Me.Cursor = Cursors.WaitCursor

            ' チェック
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                ' Exit Sub inside the Try still runs the Finally block, so the cursor is reset
                ' here too. No form opens unless the check passes.
                Exit Sub
            End If

            ' 次画面への遷移
            frm = New MSR140F020(dgvList)
            nextForm(frm)

        Catch ex As Exception

            ' エラーログ出力
            ErrorProc(ex, True)

        Finally

            frm = Nothing
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' 一覧ヘッダ項目の変更
    ''' </summary>
    ''' <remarks>実装クラスにてオーバーライドしてヘッダの設定を行う。</remarks>
    Protected Overrides Sub setListHeader()

        log(clsSysMst.logLevel.NRM, "setListHeader", "一覧ヘッダ項目の変更 START")

        ' Errors are left to the caller. A bare Throw keeps the original stack trace.
        Try

            ' Passes this form's c20001 column name and the ENV_00001 environment value to the
            ' base overload, with Nothing and False as the other two arguments.
            setListHeader(c20001MSR140F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

        Catch ex As Exception

            ' 上位（呼び出し元）へキャッチした例外を投げる
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 非実行時クリア項目
    ''' </summary>
    ''' <returns>非実行時クリア項目配列</returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()

        Try

            ' ret is used only to size the new array. The loop below reads a second result of the
            ' base method.
            Dim ret As String() = MyBase.NonExecClm()
            ' In VB the bound is the upper index, so this array has ret.Length + 1 slots. For
            ' example, 3 base names give 4 slots.
            Dim strArray(ret.Length) As String
            Dim i As Integer = 0
            For Each str As String In MyBase.NonExecClm()
                strArray(i) = str
                i += 1
            Next
            ' After the loop, i equals the number of base names, which is the index of the extra
            ' last slot. With 3 base names, index 3 gets the c40001 column name.
            strArray(i) = c40001MSR140F010.Name

            Return strArray

        Catch ex As Exception

            ' 上位（呼び出し元）へキャッチした例外を投げる
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 一覧データの件数を取得
    ''' </summary>
    ''' <returns>一覧データの件数</returns>
    Protected Overrides Function getDataCnt() As Integer

        log(clsSysMst.logLevel.NRM, "getDataCnt", "一覧データ件数取得 START")

        ' 目的：
        '   一覧データの件数を取得します。
        ' 返り値：
        '   一覧データ件数

        Try

            ' The count joins only LORRIRIA_EMERGENCY. It matches the grid's row count only while each
            ' LEFT JOIN in getGridData finds at most one row per emergency record.
            Using objTbl As New DataTable

                ' The connection is opened for this one count and closed when the Using block
                ' ends.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    '-----------------------------------------------------------
                    ' SEARCHTYPE
                    '-----------------------------------------------------------
                    Select Case pSearchType
                        ' ALL clears SqlPlus, so a fragment from an earlier WHERE search is not
                        ' carried into this query. Any search type other than ALL or WHERE leaves
                        ' SqlPlus as it was.
                        Case ENUM_SEARCHTYPE.ALL
                            SqlPlus = Nothing
                        Case ENUM_SEARCHTYPE.WHERE
                            ' The fragment is built against alias "i" because both queries join
                            ' LORRIRIA_EMERGENCY as i. It is appended right after the @SEARCH_NO test,
                            ' so it must bring its own leading connector.
                            SqlPlus = getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, "LORRIRIA_EMERGENCY", "i", False)
                    End Select

                    '-----------------------------------------------------------
                    ' SQL作成
                    '-----------------------------------------------------------
                    db.setSQLDa(String.Format("SELECT COUNT(*) AS CNT" & _
                                              " FROM MTT_SEARCH_RESULT AS s" & _
                                              " INNER JOIN LORRIRIA_EMERGENCY AS i" & _
                                              "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                                              "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                                              "   AND s.CH_NO          = i.CH_NO" & _
                                              " WHERE s.USER_CD   = @USER_CD" & _
                                              "   AND s.SEARCH_NO = @SEARCH_NO {0}", SqlPlus), False)
                    ' This query uses only the @USER_CD and @SEARCH_NO placeholders. The grid
                    ' query also uses @SELECTED and the four @CHK placeholders, and it passes True
                    ' to this call where this query passes False.
                    setSearchDbParam(db, False)

                    '-----------------------------------------------------------
                    ' 取得処理実行
                    '-----------------------------------------------------------
                    db.execQueryDa(objTbl)

                    ' COUNT(*) without GROUP BY always yields exactly one row, so these tests only
                    ' guard against a missing table. If they fail, the method falls through and
                    ' returns 0.
                    If objTbl IsNot Nothing AndAlso objTbl.Rows.Count > 0 Then

                        ' データが存在する場合は件数を返す
                        Return CType(objTbl.Rows(0).Item("CNT"), Integer)

                    End If

                End Using

            End Using

            Return 0

        Catch ex As Exception

            ' 上位（呼び出し元）へキャッチした例外を投げる
            Throw

        End Try

    End Function

    ''' <summary>
    ''' DataGridView用のデータを取得します
    ''' </summary>
    ''' <returns>DataGridView用データテーブル</returns>
    Protected Overrides Function getGridData() As DataTable

        log(clsSysMst.logLevel.NRM, "getGridData", "一覧データ取得 START")

        ' 目的：
        '   DataGridView用のデータを取得します。
        ' 返り値：
        '   DataGridView用データテーブル

        Try

            ' SqlPlus is not rebuilt here. The query uses whatever fragment getDataCnt last
            ' stored, so getDataCnt must run first for the count and the grid to share one filter.
            Using objTbl As New DataTable

                ' The query returns one row for each matching LORRIRIA_EMERGENCY record, ordered
                ' by patient, history, chart and serial number. SORT_SEQ numbers the rows in that
                ' same order, so two emergency records on one chart get consecutive values such as
                ' 1 and 2. CONVERT style 111 turns each date into yyyy/mm/dd text. NEW_AREA_RNM
                ' uses the patient's latest chart by HSP_HISTORY_NO and then CH_NO, not the row's
                ' own chart, and is NULL when no area is found.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    '-----------------------------------------------------------
                    ' SQL作成
                    '-----------------------------------------------------------
                    db.setSQLDa(String.Format("SELECT @SELECTED AS SELECTED" & _
                                              ",s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" & _
                                              ",b.PATIENT_NM,b.PATIENT_KNM" & _
                                              ",XTM_GENDER.GENDER_NM" & _
                                              ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                                              ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                                              ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                                              ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                              ",(SELECT AREA_RNM " & _
                                              "  FROM MTM_AREA" & _
                                              "  WHERE AREA_CD = ( " & _
                                              " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                              "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                              "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                              " )" & _
                                              ") AS NEW_AREA_RNM" & _
                                              ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                              ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                                              ",d.DEATH_AGE" & _
                                              ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                              ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                              ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" & _
                                              ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                                              ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                                              ",c.BYOREKI_NO,MTM_DEPT.DEPT_RNM" & _
                                              ",c.DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & _
                                              ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
                                              ",C_STAFF.STAFF_CD  AS C_STAFF_CD" & _
                                              ",C_STAFF.STAFF_NM  AS C_STAFF_NM" & _
                                              ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" & _
                                              ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
                                              ",MTM_HSP_CNL.HSP_CNL_RNM" & _
                                              ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" & _
                                              ",c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS" & _
                                              ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.EMERGENCY_SERIAL_NO) AS SORT_SEQ" & _
                                              ",i.EMERGENCY_SERIAL_NO AS SERIAL_NO" & _
                                              ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM" & _
                                              ",CONVERT(VARCHAR,i.ENTERING_DT,111) AS ENTERING_DT" & _
                                              ",i.ENTERING_TIME" & _
                                              ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM" & _
                                              ",CONVERT(VARCHAR,i.LEAVING_DT,111) AS LEAVING_DT" & _
                                              ",i.LEAVING_TIME" & _
                                              ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" & _
                                              ",i.IN_ROOM_DAYS" & _
                                              ",i.MED_REQUIRED_TIME" & _
                                              " FROM MTT_SEARCH_RESULT AS s" & _
                                              " INNER JOIN LORRIRIA_EMERGENCY AS i" & _
                                              "      ON s.PATIENT_NO		= i.PATIENT_NO" & _
                                              "                                   AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" & _
                                              "                                   AND s.CH_NO			= i.CH_NO" & _
                                              " LEFT JOIN MTM_EMERGENCY_IN_METHOD  ON i.IN_METHOD_CD	= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" & _
                                              " LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" & _
                                              " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" & _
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
                                              "   AND s.SEARCH_NO = @SEARCH_NO {0}" & _
                                              " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.EMERGENCY_SERIAL_NO", SqlPlus), False)
                    ' AUTOPSY_CHK_NM becomes NULL for any code that matches neither @CHK_CD_ON nor
                    ' @CHK_CD_OFF. LORRIRIA_DEATH and QUAVOTEC_BASICINFO are joined on the patient
                    ' number alone, and LORRIRIA_HSP on patient and history, so every chart of a
                    ' patient shows the same death data.
                    setSearchDbParam(db, True)

                    '-----------------------------------------------------------
                    ' 取得処理実行
                    '-----------------------------------------------------------
                    db.execQueryDa(objTbl)

                    ' The table is returned from inside both Using blocks. The database object is
                    ' disposed as the method exits.
                    Return objTbl

                End Using

            End Using

        Catch ex As Exception

            ' 上位（呼び出し元）へキャッチした例外を投げる
            Throw

        End Try

    End Function

End Class
