' Applies bulk edits from an edit form to LORRIRIA_TEST rows that are matched through this host's
' MTW_SEARCH_WORK rows. UpdProc opens a transaction, calls updData to run one joined UPDATE, and
' then commits. The ICD-9-CM code and three group codes are always written, while the test name,
' score code and management pair are added only when their option buttons are checked. SQL errors
' are rolled back and reported to the user, and other exceptions go up to the caller.
Imports TELREMEX
Imports TELREMEX.clsDB
Partial Public Class MSR090F030
    Inherits MSR.MSR000F040

#Region "コンストラクタ"
    ''' <summary>
    ''' Con:コンストラクタ
    ''' </summary>
    ''' <param name="pDgv"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        dgvList = pDgv
    End Sub
#End Region

    ''' <summary>
    ''' 0-3：テーブル依存チェック処理/テーブルUPDATE
    ''' </summary>
    ''' <param name="db">clsDB オブジェクト</param>
    ''' <returns>実行結果</returns>
    ''' <remarks></remarks>
    Private Function updData(ByVal db As TELREMEX.clsDB) As Boolean
        log(clsSysMst.logLevel.DBG, "updData", "テーブルデータ更新 START")
        ' Collects the optional SET clauses, and each fragment begins with a comma because it is
        ' spliced in right after the DIGS3_GRP_CD assignment.
        Dim sSQLSEL As String = Nothing				'更新対象項目補強
        Try
            If rdo015MSR000F040.Checked Then
                sSQLSEL &= " ,t.TEST_NM                             = @TEST_NM"
            End If
            If rdo030MSR000F040.Checked Then
                sSQLSEL &= " ,t.SCORE_CD                            = @SCORE_CD"
            End If
            ' MNG_DIV and MNG_NO are always updated together. Example: with rdo015 and rdo003
            ' checked, the SET list becomes ICD9CM_CD, L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, TEST_NM,
            ' MNG_DIV, MNG_NO, LASTUPD_DT, LASTUPDUSER_CD.
            If rdo003MSR000F040.Checked Then
                sSQLSEL &= " ,t.MNG_DIV                             = @MNG_DIV" _
                         & " ,t.MNG_NO                              = @MNG_NO"
            End If
            ' When no option is checked, sSQLSEL stays Nothing, and String.Replace with a Nothing
            ' replacement removes the placeholder, leaving only the fixed columns.
            With db
                '------------------------------------------------------------------------------------------------------
                .setSQL((" UPDATE t SET " _
                        & "   t.ICD9CM_CD                         = @ICD9CM_CD  " _
                        & " ,t.L_GRP_CD                          = @L_GRP_CD  " _
                        & " ,t.M_GRP_CD                          = @M_GRP_CD  " _
                        & " ,t.DIGS3_GRP_CD                      = @DIGS3_GRP_CD@@SQL_REPSET@@  " _
                        & " ,t.LASTUPD_DT                        =@LASTUPD_DT  " _
                        & " ,t.LASTUPDUSER_CD                    =@LASTUPDUSER_CD  " _
                        & "FROM MTW_SEARCH_WORK " _
                        & " INNER JOIN LORRIRIA_TEST AS t " _
                        & "   ON MTW_SEARCH_WORK.PATIENT_NO       = t.PATIENT_NO " _
                        & "  AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = t.HSP_HISTORY_NO " _
                        & "  AND MTW_SEARCH_WORK.CH_NO            = t.CH_NO " _
                        & "  AND MTW_SEARCH_WORK.SERIAL_NO        = t.TEST_SERIAL_NO " _
                        & "WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM").Replace("@@SQL_REPSET@@", sSQLSEL) _
                        , False _
                        )
                '------------------------------------------------------------------------------------------------------
                setParamater(db)
                'パラメータセット
                .setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                ' Every optional parameter is set up unconditionally, even when its clause was not
                ' spliced into the statement.
                .setParam("@L_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                .setParam("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                .setParam("@DIGS3_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                .setParam("@TEST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                .setParam("@SCORE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                .setParam("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '文字列
                .setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt) 'numeric

                .setVal("@ICD9CM_CD", txt009MSR000F040.Text)
                .setVal("@L_GRP_CD", lbl017MSR000F040.Text)
                .setVal("@M_GRP_CD", lbl020MSR000F040.Text)
                .setVal("@DIGS3_GRP_CD", lbl023MSR000F040.Text)
                .setVal("@TEST_NM", txt011MSR000F040.Text)
                .setVal("@SCORE_CD", txt026MSR000F040.Text)
                .setVal("@MNG_DIV", MngDiv)
                .setVal("@MNG_NO", msk007MSR000F040.Text)

                ' The join on patient, hospital history, CH and serial numbers, filtered by
                ' HOST_NM, limits the update to rows found by this host's search.
                .execNonQuery(False)
            End With
            ' Returns True whenever the statement runs, and failures reach UpdProc as exceptions.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "データ更新処理"
    ''' <summary>
    ''' 0-3：データ更新処理
    ''' </summary>
    ''' <param name="db">clsDB オブジェクト</param>
    ''' <returns>更新要否</returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function UpdProc(ByVal db As TELREMEX.clsDB) As Boolean
        log(clsSysMst.logLevel.DBG, "UpdProc", "データ更新処理 START")
        Dim sProrcessName As String = Nothing
        Try
            ' Built before the transaction so that the database-error message can name the item
            ' being processed.
            sProrcessName = lbl001MSR000F040.Text & "情報を処理中、更新"
            '------------------------------------------------------------------------------------------------------
            '----- メッセージ
            showMsgBar("I0022", frmBase.Enum_MsgIcon.None, lbl001MSR000F040.Text, Nothing)
            '------------------------------------------------------------------------------------------------------
            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
            ' The update runs inside the transaction opened just above, so the joined rows change
            ' all together or not at all.
            If updData(db) Then
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
            Else
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If
            ' True tells the caller the update was carried out, and False comes back only after a
            ' reported SQL error.
            Return True
        Catch sqlEx As SqlClient.SqlException
            ' Rolls back only while a transaction is still open.
            If db.statTran Then
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)                                                'ロールバック
            End If
            ErrorProc(sqlEx, False)
            showMsg("E0013", sProrcessName, sqlEx.Message)                                      'データベースエラー
            Return False
        Catch ex As Exception
            Throw
        Finally
            clearMsgBar()
            ' Rolls back any transaction still open on the way out, such as when a non-SQL
            ' exception is rethrown after Begin.
            If db.statTran Then
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)                                                'ロールバック
            End If
        End Try
    End Function

#End Region

End Class
