Imports TELREMEX.clsSysMst.logLevel

Public Class MSR030F010
    Inherits MSR000F020

    Sub New(ByVal pSearchNo As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Used by both list queries and handed on to the ledger screen.
        Me.pSearchNo = pSearchNo

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dgvList = dgv001MSR030F010
    End Sub

#Region "イベント"

    '-------------------------------------------------------------------------------
    ' btn006MSR000F020_Click
    ' ボタンクリック処理（患者台帳レイアウト設定）
    '-------------------------------------------------------------------------------
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click

        log(clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")

        '処理中はマウスカーソルと砂時計にする
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Declared outside Try so Finally can clear it even when construction fails.
        Dim nextFrm As MSR030F020
        Try
            ' The next screen gets the grid itself, so it reads the ticks as they stand on this
            ' list.
            If chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) Then

                ' 遷移先画面のインスタンス生成
                nextFrm = New MSR030F020(Me.dgvList, pSearchNo)

                ' 画面遷移
                Me.nextForm(nextFrm)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally

            'メモリ解放(確実に行う)
            nextFrm = Nothing

            '通常のマウスカーソルに戻す
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub
#End Region

#Region "「一覧データ件数取得」処理"
    '-------------------------------------------------------------------------------
    ' 機能      : 一覧データ件数取得
    '             
    ' 返り値    : 件数
    '
    ' 機能説明  : 一覧データ件数取得
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Protected Overrides Function getDataCnt() As Integer

        log(dbg, "getDataCnt", "一覧データ件数取得 START")

        Dim dt As New DataTable

        Try

            '------------------------------
            'DB
            '------------------------------
            Using DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' This count must match the rows getGridData returns, so it uses the same distinct
                ' PATIENT_NO subquery and inner join; patients with no QUAVOTEC_BASICINFO row are left
                ' out of both.
                DB.setSQLDa("SELECT COUNT(*) AS CNT" &
                          " FROM (SELECT DISTINCT PATIENT_NO " &
                                 " FROM MTT_SEARCH_RESULT" &
                                 " WHERE USER_CD = @USER_CD" &
                                 "   AND SEARCH_NO = @SEARCH_NO" &
                                 " ) AS s" &
                          " INNER JOIN QUAVOTEC_BASICINFO AS b ON s.PATIENT_NO = b.PATIENT_NO", False)

                ' This passes False where getGridData passes True, and this query uses only
                ' @USER_CD and @SEARCH_NO.
                Call setSearchDbParam(DB, False)
                DB.execQueryDa(dt)

                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    Return dt.Rows(0)("CNT")
                End If

            End Using

        Catch ex As Exception
            Throw
        Finally
            If Not dt Is Nothing Then
                dt.Dispose()
            End If

        End Try

        ' Reached when the count query returns no row.
        Return 0

    End Function

#End Region

#Region "「一覧データ取得」処理"
    '-------------------------------------------------------------------------------
    ' 機能      : 一覧データ取得
    '             
    ' 返り値    : 一覧データ
    '
    ' 機能説明  : 一覧データを取得して返す
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Protected Overrides Function getGridData() As DataTable

        log(dbg, "getGridData", "一覧データ取得 START")

        Dim dt As New DataTable

        Try

            '------------------------------
            ' DBアクセス
            '------------------------------
            Using DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' Dates come back as yyyy/mm/dd text (style 111), so sorting the column as a
                ' string still gives date order. Each patient yields one row only while LORRIRIA_DEATH
                ' holds at most one row per patient; a second row would duplicate the patient and
                ' break the match with getDataCnt. Patients with no death row keep NULL death
                ' columns. An AUTOPSY_CHK outside the on and off codes gives a NULL name. The area
                ' comes from the LORRIRIA_CH row with the highest HSP_HISTORY_NO, then CH_NO, and is
                ' NULL when there is none.
                DB.setSQLDa("SELECT @SELECTED AS SELECTED" &
                                  ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO) AS SORT_SEQ" &
                                  ",s.PATIENT_NO" &
                                  ",b.PATIENT_KNM" &
                                  ",b.PATIENT_NM" &
                                  ",XTM_GENDER.GENDER_NM" &
                                  ",CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT" &
                                  ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" &
                                  ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" &
                                  ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" &
                                  ",(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = (  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH  WHERE PATIENT_NO = s.PATIENT_NO  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM" &
                                  ",MTM_DEATH_LCT.DEATH_LCT_RNM" &
                                  ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" &
                                  ",d.DEATH_AGE" &
                                  ",MTM_DEATH_DIV.DEATH_DIV_RNM" &
                                  ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &
                                  ",CASE d.AUTOPSY_CHK" &
                                   " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
                                   " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
                                   " END AS AUTOPSY_CHK_NM" &
                                " FROM (SELECT DISTINCT PATIENT_NO " &
                                       " FROM MTT_SEARCH_RESULT" &
                                       " WHERE USER_CD = @USER_CD" &
                                       "   AND SEARCH_NO = @SEARCH_NO" &
                                       " ) AS s" &
                                " INNER JOIN QUAVOTEC_BASICINFO AS b ON s.PATIENT_NO = b.PATIENT_NO " &
                                " LEFT JOIN LORRIRIA_DEATH AS d" &
                                "           ON s.PATIENT_NO          = d.PATIENT_NO " &
                                " LEFT JOIN XTM_GENDER" &
                                "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " &
                                " LEFT JOIN MTM_DEATH_LCT" &
                                "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " &
                                " LEFT JOIN MTM_DEATH_DIV" &
                                "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " &
                                " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" &
                                "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
                                " ORDER BY s.PATIENT_NO", False)
                Call setSearchDbParam(DB, True)
                DB.execQueryDa(dt)

                Return dt

            End Using

        Catch ex As Exception
            Throw

        Finally
            If Not dt Is Nothing Then
                dt.Dispose()
            End If

        End Try

    End Function

#End Region

End Class
