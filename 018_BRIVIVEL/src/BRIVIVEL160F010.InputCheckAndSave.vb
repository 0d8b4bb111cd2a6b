' Validates and saves the inspection form's edits inside one database transaction. updData drives
' the save. It runs chkData (control validation, then cross-field date rules) and may update the
' main doctor through updMainDoctor. It then updates the medical record and summary rows of the
' lend-item table through updLendItem. Finally it writes or deletes the inspection data, depending
' on existInput, and commits. Along the way pdatOutIns collects the keys, the written codes and
' display names looked up from in-memory code tables; it is appended to pRetData only after a
' successful commit, and any failure after the transaction starts rolls it back.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports System.Data.SqlClient

Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

#Region "Privateメソッド"

#Region "ユーザー入力チェック"

    ''' <summary>
    ''' 全項目入力有無チェック処理
    ''' </summary>
    ''' <returns>True：入力有り、False：全て空</returns>
    Private Function existInput() As Boolean
        ' Decides whether there is anything to save. A checked discard box counts as input by
        ' itself. Otherwise the scan ends with True at the first visible field that holds text,
        ' whether an inspection field or a doctor field.
        log(clsSysMst.logLevel.NRM, "existInput", "全項目入力有無チェック処理")
        Try
            ' ctls holds the doctor field lookup and ctls1 to ctls3 the three inspection fields of
            ' the current group; each is replaced on every pass of the loop.
            Dim ctls() As Control = Nothing
            Dim ctls1() As Control = Nothing
            Dim ctls2() As Control = Nothing
            Dim ctls3() As Control = Nothing

            '破棄チェックが付いている場合

            If chk045BRIVIVEL160F010.Checked Then
                ' Discarding counts as input, so updData goes on to updInspect rather than
                ' deleting the inspection data.
                Return True
            End If

            ' C_GROUP_NM only supplies the index range; C_INSPECT1, C_INSPECT2, C_INSPECT3 and
            ' C_DOCTOR are indexed in parallel by the same i. For example, with three group names
            ' i runs 0, 1, 2, and each pass looks up the controls named by element i of each
            ' array.
            For i As Integer = C_GROUP_NM.GetLowerBound(0) To C_GROUP_NM.GetUpperBound(0)
                ' Controls.Find with True also searches nested containers, so fields placed inside
                ' panels are found; an empty array means no control of that name exists.
                ctls1 = Me.Controls.Find(C_INSPECT1(i), True)
                ctls2 = Me.Controls.Find(C_INSPECT2(i), True)
                ctls3 = Me.Controls.Find(C_INSPECT3(i), True)

                ' The three inspection fields of a group are examined only when all three are
                ' found; if any one is missing, none of them is checked, though the group's doctor
                ' field still is.
                If (ctls1.Length > 0) AndAlso (ctls2.Length > 0) AndAlso (ctls3.Length > 0) Then
                    ' A hidden field is ignored even if it still holds text, so leftover values in
                    ' controls that chkVisible reports as hidden do not count as input.
                    If chkVisible(Enum_ControlType.Inspect1, i) Then
                        If Not String.IsNullOrEmpty(ctls1(0).Text) Then
                            Return True
                        End If
                    End If

                    If chkVisible(Enum_ControlType.Inspect2, i) Then
                        If Not String.IsNullOrEmpty(ctls2(0).Text) Then
                            Return True
                        End If
                    End If

                    If chkVisible(Enum_ControlType.Inspect3, i) Then
                        If Not String.IsNullOrEmpty(ctls3(0).Text) Then
                            Return True
                        End If
                    End If
                End If

                ' The doctor field is checked independently of whether the inspection fields were
                ' found.
                ctls = Me.Controls.Find(C_DOCTOR(i), True)

                If ctls.Length > 0 Then
                    If chkVisible(Enum_ControlType.Doctor_Nm, i) Then
                        If Not String.IsNullOrEmpty(ctls(0).Text) Then
                            Return True
                        End If
                    End If
                End If
            Next

            ' Reached only when the discard box is off and every visible field is empty; updData
            ' then deletes the inspection data instead of writing it.
            Return False

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入力データチェック処理
    ''' </summary>
    ''' <returns>True：エラーなし、False：エラーあり（エラーは全てメッセージ出力）</returns>
    Private Function chkData() As Boolean
        ' Works in two stages: control-level validation first, then cross-field rules that add
        ' every problem to the error list before reporting, so one save attempt can show several
        ' errors.
        log(clsSysMst.logLevel.NRM, "chkData", "入力データチェック処理")
        Try
            'ValidateChildrenイベント実行
            If Not ValidateChildren() Then
                ' If any control's Validating handler fails, the cross-field date rules below are
                ' not run at all.
                Return False
            End If

            'Validatingイベントの結果、エラー無ければ以下、組み合わせチェック処理

            '監査日１＞監査日２チェック

            If Not dte040BRIVIVEL160F010.DateValue.Equals(DateTime.MinValue) AndAlso _
                    Not dte042BRIVIVEL160F010.DateValue.Equals(DateTime.MinValue) AndAlso _
                    dte040BRIVIVEL160F010.DateValue > dte042BRIVIVEL160F010.DateValue Then

                '＊＊＊保存できません。（監査日１＞監査日２）＊＊＊

                addErrList("E0003", dte042BRIVIVEL160F010.Name, "監査日２", "監査日１＞監査日２の", "保存", Nothing)

                ' A date order error also unticks discard and clears its date. Example: with both
                ' audit dates set (MinValue means unset) and date 1 later than date 2, E0003 is
                ' added on date 2 and discard is reset, so the discard-date required check below
                ' is skipped for this save.
                If chk045BRIVIVEL160F010.Checked Then
                    chk045BRIVIVEL160F010.Checked = False
                    dte046BRIVIVEL160F010.DateValue = DateTime.MinValue
                End If

            End If

            '監査日２＞監査日３チェック

            If Not dte042BRIVIVEL160F010.DateValue.Equals(DateTime.MinValue) AndAlso _
                    Not dte044BRIVIVEL160F010.DateValue.Equals(DateTime.MinValue) AndAlso _
                    dte042BRIVIVEL160F010.DateValue > dte044BRIVIVEL160F010.DateValue Then

                '＊＊＊保存できません。（監査日２＞監査日３）＊＊＊

                addErrList("E0003", dte044BRIVIVEL160F010.Name, "監査日３", "監査日２＞監査日３の", "保存", Nothing)

                ' Same reset as for the date 1 and date 2 rule; either order error alone is enough
                ' to untick discard.
                If chk045BRIVIVEL160F010.Checked Then
                    chk045BRIVIVEL160F010.Checked = False
                    dte046BRIVIVEL160F010.DateValue = DateTime.MinValue
                End If

            End If

            '破棄日付必須チェック

            If chk045BRIVIVEL160F010.Checked Then
                '2012/11/17 permitEmpty対応

                If dte046BRIVIVEL160F010.DateValue.Equals(DateTime.MinValue) Then

                    '＊＊＊入力されていなければなりません。(破棄おこなう)＊＊＊

                    addErrList("E0016", dte046BRIVIVEL160F010.Name, _
                                        chk045BRIVIVEL160F010.Text, chk045BRIVIVEL160F010.Text, Nothing)

                End If
            End If

            'エラーがあればFalseを返す

            If getErrCount() > 0 Then
                ' Reached only after every rule has run, so the whole collected error list is
                ' pending when nextErrForm is called and False is returned.
                Call nextErrForm()
                Return False
            End If

            ' True only when ValidateChildren passed and no cross-field rule added an error.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "データ更新関連"

    ''' <summary>
    ''' 貸出物情報更新
    ''' </summary>
    Private Function updLendItem(ByVal db As clsDB) As Boolean
        ' Handles two rows of LORRIRIA_LENDITM in turn, the medical record row and then the
        ' summary row. Each is located by patient number plus the admission and department
        ' counters that cliMTM_LENDITEM resolves from parLendItem for that item kind. Each row is
        ' read under update locks and compared with the combo boxes. It is written only when a
        ' non-empty combo differs from the stored code, and pdatOutIns receives the written
        ' values. Returns False if either row is missing, True otherwise.
        log(clsSysMst.logLevel.NRM, "updLendItem", "貸出物情報更新")
        Try
            Dim iRet As Integer = 0                             '戻り値
            Dim arDtls As ArrayList                             '取得データリスト    
            Dim datTmp As datLORRIRIA_LENDITM_INFO                   '貸出物情報
            Dim datUpd As datLORRIRIA_LENDITM
            Dim strMngStatus As String                          '記録管理状態（１レコード）
            Dim strKeepLct As String                            '記録置き場所デフォルトコード
            Dim datUpdSummary As datLORRIRIA_LENDITM
            Dim strSummaryMngStatus As String                   '要約管理状態（１レコード）
            Dim strSummaryKeepLct As String                     '要約置き場所デフォルトコード

            '貸出物情報

            With db
                arDtls = New ArrayList
                ' UPDLOCK and ROWLOCK hold the row for the rest of the caller's transaction, and
                ' NOWAIT makes SQL Server fail at once instead of waiting when another session
                ' holds it; that error reaches updData's catch blocks. Receipt dates come back as
                ' style 111 text (yyyy/mm/dd), or as an empty string when NULL, which the
                ' IsNullOrEmpty checks below rely on.
                .setSQL("SELECT " & _
                        " PATIENT_NO, " & _
                        " HSP_HISTORY_NO, " & _
                        " CH_NO, " & _
                        " CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                        "  THEN '' " & _
                        "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
                        " END AS RECORD_RECEIPT_DT, " & _
                        " RECORD_ARG_STATUS_CD, " & _
                        " RECORD_MNGSTATUS_CD, " & _
                        " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                        "  THEN '' " & _
                        "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
                        " END AS SUMMARY_RECEIPT_DT, " & _
                        " SUMMARY_MNGSTATUS_CD, " & _
                        " SUMMARY_MAKER_CD " & _
                        "FROM LORRIRIA_LENDITM  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                        " WHERE PATIENT_NO = @PATIENT_NO " & _
                        "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "  AND CH_NO = @CH_NO", False)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", pstrPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' The counters are resolved per item kind, so the record and summary rows of the
                ' same form can carry different HSP_HISTORY_NO and CH_NO values; the form's
                ' piHsp_History_No and piCh_No are passed in alongside parLendItem.
                .setVal("@HSP_HISTORY_NO", cliMTM_LENDITEM.getHsp_History_No(parLendItem, _
                                                                          Enum_Lenditem.MedicalRecord, _
                                                                          piHsp_History_No).ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", cliMTM_LENDITEM.getCh_No(parLendItem, _
                                                           Enum_Lenditem.MedicalRecord, _
                                                          piCh_No).ToString)
                iRet = .execQuery(GetType(datLORRIRIA_LENDITM_INFO), arDtls, False)

                ' A result of 0 is treated as no matching row; updData then rolls back and shows
                ' C_MSG_LENDITM.
                If iRet = 0 Then
                    Return False
                End If

                ' Only the first returned row is used, and its HSP_HISTORY_NO and CH_NO become the
                ' update keys.
                datTmp = DirectCast(arDtls.Item(0), datLORRIRIA_LENDITM_INFO)     '貸出物情報

                ' An empty combo never triggers an update. Example: stored management status A and
                ' arrangement status B. Choosing C for management with arrangement left at B
                ' triggers the update. Leaving the combos at A and B, or empty, skips it and
                ' leaves the record fields of pdatOutIns unset.
                If (Not String.IsNullOrEmpty(cmb019BRIVIVEL160F010.Text) AndAlso _
                   cmb019BRIVIVEL160F010.Text <> datTmp.RECORD_MNGSTATUS_CD) OrElse _
                    (Not String.IsNullOrEmpty(cmb024BRIVIVEL160F010.Text) AndAlso _
                    cmb024BRIVIVEL160F010.Text <> datTmp.RECORD_ARG_STATUS_CD) Then

                    datUpd = New datLORRIRIA_LENDITM
                    datUpd.PATIENT_NO = pstrPatient_No                              '患者ID
                    datUpd.HSP_HISTORY_NO = datTmp.HSP_HISTORY_NO                   '入院回数
                    datUpd.CH_NO = datTmp.CH_NO                                     '科回数

                    ' Both combo texts are copied into the update as they stand, including the one
                    ' that did not change.
                    datUpd.MNGSTATUS_CD = cmb019BRIVIVEL160F010.Text                         '記録管理状態コード
                    datUpd.RECORD_ARG_STATUS_CD = cmb024BRIVIVEL160F010.Text                 '記録整理状態コード

                    ' The receipt fields are filled in only when the row has no receipt date yet.
                    ' Its stored status, not the newly chosen one, must also equal the default
                    ' code for the Receiving state in pdtLendItem_MngStatus.
                    If String.IsNullOrEmpty(datTmp.RECORD_RECEIPT_DT) Then
                        strMngStatus = cliLendItem_MngStatus.getDefaultCdFromFix1(Enum_Lenditem.MedicalRecord, _
                                            Enum_LendStat_Fix1.Receiving, pdtLendItem_MngStatus)
                        If datTmp.RECORD_MNGSTATUS_CD = strMngStatus Then
                            strKeepLct = cliMTM_LendItem_KeepLct.getDefaultCdFromFix(Enum_Lenditem.MedicalRecord, _
                                             Enum_LendItemKeepLct_Fix1.Receiving, pdtLendItem_KeepLct)
                            ' First receipt: the count starts at 1, today's date becomes the
                            ' receipt date, and the default Receiving location and the logged-in
                            ' user are recorded; pdatOutIns mirrors the count and location for the
                            ' caller.
                            datUpd.COUNT = 1                                            '回数
                            datUpd.RECEIPT_DT = Now.ToString("yyyy/MM/dd")              '入庫日
                            datUpd.KEEPLCT_CD = strKeepLct                              '置き場所
                            datUpd.RECORD_RECIPIENT_CD = _userID                           '記録預かり者コード
                            pdatOutIns.RECORD_COUNT = 1
                            pdatOutIns.RECORD_KEEPLCT_CD = strKeepLct
                        End If
                    End If

                    datUpd.LASTUPDUSER_CD = _userID                                         'ログインユーザID

                    'データ更新

                    iRet = cliLORRIRIA_LendItm.updVarLendItm1(db, datUpd)
                    ' The record status codes of pdatOutIns are set only when this update runs;
                    ' updData uses their presence to decide which display names to look up.
                    pdatOutIns.RECORD_MNGSTATUS_CD = cmb019BRIVIVEL160F010.Text
                    pdatOutIns.RECORD_ARG_STATUS_CD = cmb024BRIVIVEL160F010.Text

                End If

                '要約

                arDtls = New ArrayList
                ' Same locked read as above, with the key counters resolved for the summary item
                ' kind.
                .setSQL("SELECT " & _
                        " PATIENT_NO, " & _
                        " HSP_HISTORY_NO, " & _
                        " CH_NO, " & _
                        " CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                        "  THEN '' " & _
                        "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
                        " END AS RECORD_RECEIPT_DT, " & _
                        " RECORD_ARG_STATUS_CD, " & _
                        " RECORD_MNGSTATUS_CD, " & _
                        " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                        "  THEN '' " & _
                        "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
                        " END AS SUMMARY_RECEIPT_DT, " & _
                        " SUMMARY_MNGSTATUS_CD, " & _
                        " SUMMARY_MAKER_CD " & _
                        "FROM LORRIRIA_LENDITM  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                        " WHERE PATIENT_NO = @PATIENT_NO " & _
                        "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "  AND CH_NO = @CH_NO", False)
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", pstrPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", cliMTM_LENDITEM.getHsp_History_No(parLendItem, _
                                                                          Enum_Lenditem.Summary, _
                                                                          piHsp_History_No).ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", cliMTM_LENDITEM.getCh_No(parLendItem, _
                                                           Enum_Lenditem.Summary, _
                                                          piCh_No).ToString)
                iRet = .execQuery(GetType(datLORRIRIA_LENDITM_INFO), arDtls, False)

                ' A missing summary row returns False even after the record row update was sent;
                ' the caller's rollback undoes that update.
                If iRet = 0 Then
                    Return False
                End If

                datTmp = DirectCast(arDtls.Item(0), datLORRIRIA_LENDITM_INFO)     '貸出物情報

                ' Compares against the stored summary management status and summary maker codes;
                ' cmb034 is the same combo that updMainDoctor sends as the doctor code.
                If (Not String.IsNullOrEmpty(cmb029BRIVIVEL160F010.Text) AndAlso _
                   cmb029BRIVIVEL160F010.Text <> datTmp.SUMMARY_MNGSTATUS_CD) OrElse _
                    (Not String.IsNullOrEmpty(cmb034BRIVIVEL160F010.Text) AndAlso _
                    cmb034BRIVIVEL160F010.Text <> datTmp.SUMMARY_MAKER_CD) Then

                    datUpdSummary = New datLORRIRIA_LENDITM
                    datUpdSummary.PATIENT_NO = pstrPatient_No                       '患者ID
                    datUpdSummary.HSP_HISTORY_NO = datTmp.HSP_HISTORY_NO            '入院回数
                    datUpdSummary.CH_NO = datTmp.CH_NO                              '科回数

                    datUpdSummary.MNGSTATUS_CD = cmb029BRIVIVEL160F010.Text              '要約管理状態コード
                    datUpdSummary.SUMMARY_MAKER_CD = cmb034BRIVIVEL160F010.Text          '要約作成者コード

                    ' Same first-receipt rule as for the record, keyed on the summary receipt date
                    ' and the summary Receiving default; no recipient code is set on this path.
                    If String.IsNullOrEmpty(datTmp.SUMMARY_RECEIPT_DT) Then
                        strSummaryMngStatus = cliLendItem_MngStatus.getDefaultCdFromFix1(Enum_Lenditem.Summary, _
                                            Enum_LendStat_Fix1.Receiving, pdtLendItem_MngStatus)
                        If datTmp.SUMMARY_MNGSTATUS_CD = strSummaryMngStatus Then
                            strSummaryKeepLct = cliMTM_LendItem_KeepLct.getDefaultCdFromFix(Enum_Lenditem.Summary, _
                                             Enum_LendItemKeepLct_Fix1.Receiving, pdtLendItem_KeepLct)
                            datUpdSummary.COUNT = 1                                     '回数
                            datUpdSummary.RECEIPT_DT = Now.ToString("yyyy/MM/dd")       '入庫日
                            datUpdSummary.KEEPLCT_CD = strSummaryKeepLct                '置き場所
                            pdatOutIns.SUMMARY_COUNT = 1
                            pdatOutIns.SUMMARY_KEEPLCT_CD = strSummaryKeepLct
                        End If
                    End If

                    datUpdSummary.LASTUPDUSER_CD = _userID                                  'ログインユーザID

                    'データ更新

                    iRet = cliLORRIRIA_LendItm.updVarLendItm2(db, datUpdSummary)
                    ' Only the summary management status is echoed back here; the maker code goes
                    ' back as DOCTOR_CD only when the main doctor branch in updData runs.
                    pdatOutIns.SUMMARY_MNGSTATUS_CD = cmb029BRIVIVEL160F010.Text

                End If
            End With

            ' True means both rows exist; it does not mean either row was changed.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 代表医師更新処理（MAIN_DOCTORテーブル）
    ''' </summary>
    Private Function updMainDoctor(ByVal db As clsDB) As Integer
        ' Passes the code from cliMain_Doctor.updMain_Doctor through unchanged. updData treats 1,
        ' 2 and 3 as missing doctor division, department history and admission data, and 9 as an
        ' error already reported. Any other value counts as success.
        log(clsSysMst.logLevel.NRM, "updMainDoctor", "代表医師更新処理")
        Try
            Dim iRet As Integer                                 '戻り値

            Try
                '代表医師更新

                iRet = cliMain_Doctor.updMain_Doctor(db, _
                                                     pstrPatient_No, _
                                                     piHsp_History_No, _
                                                     piCh_No, _
                                                     cmb034BRIVIVEL160F010.Text, _
                                                     _userID)

                Return iRet

            Catch ex As SqlException
                ' The transaction is rolled back here before ErrorProc, so nothing written earlier
                ' in it is kept, and 9 tells the caller that the update failed.
                If db.statTran Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                End If

                '基本クラスのエラー処理を実行
                ErrorProc(ex, True)
                Return 9
            Catch ex As Exception
                If db.statTran Then
                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                End If

                '基本クラスのエラー処理を実行
                ErrorProc(ex, True)
                Return 9
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' データ更新処理
    ''' </summary>
    Private Function updData() As Enum_UpdateStatus
        ' Entry point of the save. Read-only mode returns success without touching the database.
        ' Otherwise all checks run before a connection is opened, and every write shares one
        ' transaction, so a failure at any step leaves nothing written.
        log(clsSysMst.logLevel.NRM, "updData", "更新処理")
        Try
            Dim iRet As Integer                                 '戻り値
            Dim blnRet As Boolean

            'ＤＢ更新処理

            Select Case peUpdateMode
                ' In read-only mode nothing is validated or saved, and pRetData gains no entry.
                Case Enum_UpdateMode.ReadOnlyMode
                    'BTOOLSのプロパティ”更新用フォーム”が"False"を返します

                    '参照モード

                    Return Enum_UpdateStatus.UpdateNormal
                Case Else

                    '「登録」押下

                    blnRet = chkData()
                    ' chkData has already reported its errors, so only the status is returned.
                    If Not blnRet Then
                        'チェックエラーは既に出力済

                        Return Enum_UpdateStatus.CheckError
                    End If

                    iRet = 0

                    ' The Using block disposes the connection on every return path below,
                    ' including the early error returns.
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)
                        Try
                            db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                            ' pdatOutIns is rebuilt on each save attempt with the form's keys; the
                            ' steps below add codes and names as they write.
                            pdatOutIns = New clsOUT_Inspect
                            pdatOutIns.PATIENT_NO = pstrPatient_No
                            pdatOutIns.HSP_HISTORY_NO = piHsp_History_No
                            pdatOutIns.CH_NO = piCh_No

                            ' The main doctor is updated only when chk036 is ticked, btn038 shows
                            ' exactly the text 代表医師へ and a doctor code is chosen; otherwise
                            ' DOCTOR_CD and DOCTOR_NM stay unset in pdatOutIns.
                            If chk036BRIVIVEL160F010.Checked AndAlso btn038BRIVIVEL160F010.Text = "代表医師へ" AndAlso _
                                Not String.IsNullOrEmpty(cmb034BRIVIVEL160F010.Text) Then

                                '代表医師更新

                                iRet = updMainDoctor(db)

                                ' Codes 1, 2 and 3 each roll back and show E0015 with a message
                                ' naming what was not found. Code 9 returns without a message
                                ' because updMainDoctor has already rolled back and called
                                ' ErrorProc. Each rollback is guarded by statTran.
                                If iRet = 1 Then        '1
                                    '医師区分が未登録の場合

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                                    End If

                                    showMsg("E0015", C_MSG_DOCTOR_DIV_NOTFOUND, Nothing)

                                    Return Enum_UpdateStatus.UpdateError
                                ElseIf iRet = 2 Then         '2
                                    '科歴情報なし

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                                    End If

                                    showMsg("E0015", C_MSG_CH_NOTFOUND, Nothing)

                                    Return Enum_UpdateStatus.UpdateError
                                ElseIf iRet = 3 Then '3
                                    '入退院情報なし

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                                    End If

                                    showMsg("E0015", C_MSG_HSP_NOTFOUND, Nothing)

                                    Return Enum_UpdateStatus.UpdateError
                                ElseIf iRet = 9 Then           '9
                                    '代表医師更新でエラーが発生した場合

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                                    End If

                                    Return Enum_UpdateStatus.UpdateError
                                End If

                                ' Reached for any other return code, for example 0, so the doctor
                                ' code and the name shown in lbl035 go back to the caller.
                                pdatOutIns.DOCTOR_CD = cmb034BRIVIVEL160F010.Text          '医師
                                pdatOutIns.DOCTOR_NM = lbl035BRIVIVEL160F010.Text          '医師名
                            End If

                            '貸出物情報

                            blnRet = updLendItem(db)

                            ' False here only means a lend-item row was missing; exceptions from
                            ' the locked reads go to the catch blocks instead.
                            If Not blnRet Then
                                If db.statTran Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                                End If

                                showMsg("E0015", C_MSG_LENDITM, Nothing)

                                Return Enum_UpdateStatus.UpdateError
                            End If

                            '記録情報取得チェック

                            If Not String.IsNullOrEmpty(pdatOutIns.RECORD_MNGSTATUS_CD) Then
                                ' Display names are resolved from the in-memory code tables, not
                                ' the database, and only for codes that updLendItem actually
                                ' wrote; a code with no matching row leaves its names unset.
                                Dim rowLendItem As DataRow = cliLendItem_MngStatus.getDataRow( _
                                                                Enum_Lenditem.MedicalRecord, _
                                                                pdatOutIns.RECORD_MNGSTATUS_CD, _
                                                                pdtLendItem_MngStatus)

                                If Not rowLendItem Is Nothing Then
                                    pdatOutIns.RECORD_MNGSTATUS_NM = rowLendItem("MNGSTATUS_NM").ToString
                                    pdatOutIns.RECORD_MNGSTATUS1_RNM = rowLendItem("MNGSTATUS1_RNM").ToString
                                End If
                            End If

                            '記録整理状態
                            If Not String.IsNullOrEmpty(pdatOutIns.RECORD_ARG_STATUS_CD) Then
                                ' DataTable.Select takes a filter expression built from the item
                                ' kind and the code, each passed through cliCom.getDtItmValue
                                ' before being placed between quotes; only the first matching
                                ' row's short name is used.
                                Dim rowsArg_Status As DataRow() = _
                                                 pdtLendItem_Arg_Status.Select("LENDITEM_CD = '" & _
                                                                               cliCom.getDtItmValue(Enum_Lenditem.MedicalRecord) & _
                                                                               "' AND ARG_STATUS_CD = '" & _
                                                                               cliCom.getDtItmValue(pdatOutIns.RECORD_ARG_STATUS_CD) & "'")
                                If rowsArg_Status.Length > 0 Then
                                    pdatOutIns.RECORD_ARG_STATUS_RNM = rowsArg_Status(0)("ARG_STATUS_RNM").ToString
                                End If
                            End If

                            '記録置き場所
                            If Not String.IsNullOrEmpty(pdatOutIns.RECORD_KEEPLCT_CD) Then
                                ' RECORD_KEEPLCT_CD is set only on a first receipt, so the
                                ' location name is looked up only in that case.
                                Dim rowsKeepLct As DataRow() = _
                                                 pdtLendItem_KeepLct.Select("LENDITEM_CD = '" & _
                                                                            cliCom.getDtItmValue(Enum_Lenditem.MedicalRecord) & _
                                                                            "' AND KEEPLCT_CD = '" & _
                                                                             cliCom.getDtItmValue(pdatOutIns.RECORD_KEEPLCT_CD) & "'")
                                If rowsKeepLct.Length > 0 Then
                                    pdatOutIns.RECORD_KEEPLCT_RNM = rowsKeepLct(0)("KEEPLCT_RNM").ToString
                                End If
                            End If

                            '要約情報取得チェック

                            If Not String.IsNullOrEmpty(pdatOutIns.SUMMARY_MNGSTATUS_CD) Then
                                ' Summary names use the same lookups with the summary item kind;
                                ' the summary has no arrangement status to resolve.
                                Dim rowLendItem As DataRow = cliLendItem_MngStatus.getDataRow( _
                                                    Enum_Lenditem.Summary, _
                                                    pdatOutIns.SUMMARY_MNGSTATUS_CD, _
                                                    pdtLendItem_MngStatus)

                                If Not rowLendItem Is Nothing Then
                                    pdatOutIns.SUMMARY_MNGSTATUS_NM = rowLendItem("MNGSTATUS_NM").ToString
                                    pdatOutIns.SUMMARY_MNGSTATUS1_RNM = rowLendItem("MNGSTATUS1_RNM").ToString
                                End If
                            End If

                            If Not String.IsNullOrEmpty(pdatOutIns.SUMMARY_KEEPLCT_CD) Then
                                Dim rowsKeepLct As DataRow() = _
                                                 pdtLendItem_KeepLct.Select("LENDITEM_CD = '" & _
                                                                            cliCom.getDtItmValue(Enum_Lenditem.Summary) & _
                                                                            "' AND KEEPLCT_CD = '" & _
                                                                             cliCom.getDtItmValue(pdatOutIns.SUMMARY_KEEPLCT_CD) & "'")
                                If rowsKeepLct.Length > 0 Then
                                    pdatOutIns.SUMMARY_KEEPLCT_RNM = rowsKeepLct(0)("KEEPLCT_RNM").ToString
                                End If
                            End If

                            ' With any input present, the inspection data is written through
                            ' updInspect, and a result of 0 rolls back everything, including the
                            ' lend-item and doctor updates; with no input, the inspection data is
                            ' deleted instead.
                            If existInput() Then
                                If updInspect(db) = 0 Then

                                    If db.statTran Then
                                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                                    End If

                                    Return Enum_UpdateStatus.UpdateError
                                End If
                            Else

                                'データ削除

                                delInspect(db)
                            End If

                            ' Commit happens only after all writes have succeeded; the steps after
                            ' it run on committed data.
                            db.ctlTran(clsDB.Enum_TranMode.Commit, False) 'ErrFlg:Commit

                            '排他対象フラグチェック

                            If pbExclusive Then
                                '更新処理後

                                Call delStartStatus(pstrPatient_No)

                                ' The patient's start status is removed only after commit, and the
                                ' flag is cleared so later saves from this form skip that step.
                                pbExclusive = False
                            End If

                            'コンボボックスの一時使用のため

                            pstrPrevDoctor = cmb034BRIVIVEL160F010.Text

                            '更新処理正常終了後、戻り値追加

                            pRetData.Add(pdatOutIns)

                            ' By this point pstrPrevDoctor holds the saved doctor code and
                            ' pRetData has been appended to, not replaced, so each successful save
                            ' adds one more entry.
                            Return Enum_UpdateStatus.UpdateNormal

                        Catch ex As SqlException
                            ' Exceptions from any step, including a NOWAIT lock failure in
                            ' updLendItem, roll back the open transaction, are reported through
                            ' ErrorProc and end as UpdateError rather than propagating to the
                            ' caller.
                            If db.statTran Then
                                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                            End If

                            '基本クラスのエラー処理を実行
                            ErrorProc(ex, True)
                            Return Enum_UpdateStatus.UpdateError
                        Catch ex As Exception
                            If db.statTran Then
                                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)     'ErrFlg:RoleBack
                            End If

                            '基本クラスのエラー処理を実行
                            ErrorProc(ex, True)
                            Return Enum_UpdateStatus.UpdateError
                        End Try
                    End Using

            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#End Region

End Class
