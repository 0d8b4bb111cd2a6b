' Loads one patient stay's audit record into this form, with the stay keyed by pstrPatient_No,
' piHsp_History_No and piCh_No. setAllData drives the work in order: it takes the lock if needed,
' reads the patient, shows lend status, reads the LORRIRIA_INSPECT row or creates it, and then
' fills the controls. The form fields pdtPatientInfo, pdtInspectInfo and pstrInitDoctor carry data
' from setAllData into setInspectData, so setInspectData must run only after pdtInspectInfo holds
' a row. getInspectInfo, addInspect and delInspect work on a clsDB passed in by the caller, so
' they share its connection and transaction. getPatientInfo and getInspect_Tab each open their
' own.
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsDB

Imports System.Data.SqlClient

Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

#Region " 定数宣言 "

#End Region

#Region " Privateメンバ変数"

#End Region

#Region " 自動生成コード "

#End Region

#Region " Form共通処理 "

#Region " 画面データ設定 "

    ''' <summary>画面データ設定処理</summary>
    Private Function setAllData() As Boolean

        ' Returns False when the lock cannot be taken, when the patient or stay is not found, when
        ' the audit row cannot be read or created, or when a database error occurs in the audit
        ' step. Errors in the audit step are reported through ErrorProc before returning. Any
        ' other exception goes back to the caller through the outer rethrow.
        log(TELREMEX.clsSysMst.logLevel.DBG, "setAllData", "画面データ設定処理")

        Try
            '============================================================================================
            '   排他制御中でない、かつ、MLNモードの場合
            '============================================================================================
            If (Me.peUpdateMode = Enum_UpdateMode.UpdatableMode) Then
                ' The exclusive lock is taken only when the screen is updatable and started in ZALVANO
                ' mode. In every other mode pbExclusive and pbExError are left as they were.
                If (Me.peExecMode = Enum_ExecMode.ZALVANOMode) Then
                    Me.pbExError = False

                    ' In ZALVANO mode, pbExError set to True marks a False that came from the lock
                    ' step. The later False returns leave it False, because it was reset just
                    ' above.
                    If setStartStatus(Me.pstrPatient_No) = False Then
                        Me.pbExclusive = False
                        Me.pbExError = True
                        Return False
                    Else
                        Me.pbExclusive = True
                    End If
                End If
            End If

            '============================================================================================
            '   患者情報を設定します。
            '============================================================================================
            Me.pdtPatientInfo = getPatientInfo()
            ' A missing patient or stay returns False at this point. That case includes no LORRIRIA_CH
            ' row for the given history number and CH number, because of the INNER JOIN.
            If Me.pdtPatientInfo Is Nothing OrElse Me.pdtPatientInfo.Rows.Count <= 0 Then
                Return False
            End If

            Me.lbl004BRIVIVEL160F010.Text = Me.pstrPatient_No
            ' Shows history and CH number joined by " - "; for example, 3 and 1 display as "3 -
            ' 1".
            Me.lbl005BRIVIVEL160F010.Text = Me.piHsp_History_No.ToString() & " - " & Me.piCh_No.ToString()

            ' Only the first row is used. Columns from the LEFT JOINs can be DBNull, and ToString
            ' turns them into an empty string, so a missing master row shows as a blank label.
            Me.lbl006BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("PATIENT_NM").ToString()
            Me.lbl007BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("DEPT_RNM").ToString()

            Me.lbl009BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("START_DT").ToString()
            Me.lbl011BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("END_DT").ToString()

            Me.lbl012BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("HSP_CNL_RNM").ToString()
            Me.lbl013BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("OUT_HSP_CNL_RNM").ToString()
            Me.lbl014BRIVIVEL160F010.Text = Me.pdtPatientInfo.Rows(0)("OUT_HSP_OUTCOME_RNM").ToString()

            ' Three things set button 038 and check 036: whether the stay has a DOCTOR_CD, whether
            ' the user has PRD1_Touroku authority, and whether the screen is updatable. Both
            ' controls are shown only when the user has that authority and the screen is
            ' updatable. With no doctor code, the button is given the "to" caption and the
            ' CST_TO_MAINDOCTOR_COLOR colour.
            If (String.IsNullOrEmpty(Me.pdtPatientInfo.Rows(0)("DOCTOR_CD").ToString)) Then
                If (cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.PRD1_Touroku)) Then
                    Me.btn038BRIVIVEL160F010.Text = "代表医師へ"
                    Me.btn038BRIVIVEL160F010.ForeColor = CST_TO_MAINDOCTOR_COLOR
                    If (Me.peUpdateMode = Enum_UpdateMode.UpdatableMode) Then
                        Me.btn038BRIVIVEL160F010.Visible = True
                        Me.chk036BRIVIVEL160F010.Visible = True
                    Else
                        Me.btn038BRIVIVEL160F010.Visible = False
                        Me.chk036BRIVIVEL160F010.Visible = False
                    End If
                Else
                    Me.btn038BRIVIVEL160F010.Visible = False
                    Me.chk036BRIVIVEL160F010.Visible = False
                    Me.chk036BRIVIVEL160F010.Checked = False
                End If

            Else
                ' With a doctor code and no authority, only the checkbox is hidden and unchecked
                ' here; this branch does not change the button's Visible setting.
                If (cliXTM_User.getAuthority(clsXTM_USER.Enum_Authority.PRD1_Touroku)) Then
                    If (Me.peUpdateMode = Enum_UpdateMode.UpdatableMode) Then
                        Me.btn038BRIVIVEL160F010.Visible = True
                        Me.chk036BRIVIVEL160F010.Visible = True
                    Else
                        Me.btn038BRIVIVEL160F010.Visible = False
                        Me.chk036BRIVIVEL160F010.Visible = False
                    End If
                Else
                    Me.chk036BRIVIVEL160F010.Visible = False
                    Me.chk036BRIVIVEL160F010.Checked = False
                End If

                ' With a doctor code, the "from" caption and CST_FROM_MAINDOCTOR_COLOR are set
                ' whatever the authority or mode.
                Me.btn038BRIVIVEL160F010.Text = "代表医師より"
                Me.btn038BRIVIVEL160F010.ForeColor = CST_FROM_MAINDOCTOR_COLOR
            End If

            '============================================================================================
            '   現在の貸出を設定します。
            '============================================================================================
            Me.parLendInfo = Me.cliLORRIRIA_LendItm.getLendItem(Me.pstrPatient_No, Me.piHsp_History_No, Me.piCh_No, Me.parLendItem)

            '   貸出（カルテ）の表示値を設定します　
            Dim dataRec As datLENDITM_INFO = Me.getLendItm_Info_Rec(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord)
            ' The lend items are fetched into parLendInfo just before this. The medical-record
            ' entry is then looked up, and when it comes back Nothing, its status labels are
            ' blanked instead of read.
            If (dataRec Is Nothing) Then
                Me.lbl017BRIVIVEL160F010.Text = Nothing                     '管理状態
                Me.lbl022BRIVIVEL160F010.Text = Nothing                     '状態
            Else
                Me.lbl017BRIVIVEL160F010.Text = dataRec.MNGSTATUS_NM        '管理状態
                Me.lbl022BRIVIVEL160F010.Text = dataRec.ARG_STATUS_NM       '状態
            End If
            ' The place and state combos start empty whether or not a lend record exists.
            ' setInspectData clears them again.
            Me.cmb019BRIVIVEL160F010.Text = Nothing                         '場所
            Me.cmb024BRIVIVEL160F010.Text = Nothing                         '--状態カルテ--'

            '   貸出（サマリー）の表示値を設定します
            dataRec = Me.getLendItm_Info_Rec(TELREMEX.clsConst.Enum_Lenditem.Summary)
            If (dataRec Is Nothing) Then
                Me.lbl027BRIVIVEL160F010.Text = Nothing                     '管理状態
                Me.lbl032BRIVIVEL160F010.Text = Nothing
                Me.cmb034BRIVIVEL160F010.Text = Nothing                     '--作成責任者--'
                ' pstrInitDoctor keeps the summary maker code, or Nothing when there is no summary
                ' record. setInspectData later writes it into cmb034's Text.
                Me.pstrInitDoctor = Nothing
            Else
                Me.lbl027BRIVIVEL160F010.Text = dataRec.MNGSTATUS_NM        '管理状態
                Me.lbl032BRIVIVEL160F010.Text = dataRec.SUMMARY_MAKER_NM
                Me.cliCom.setComboValue(Me.cmb034BRIVIVEL160F010, dataRec.SUMMARY_MAKER_CD)
                Me.pstrInitDoctor = dataRec.SUMMARY_MAKER_CD
            End If
            Me.cmb029BRIVIVEL160F010.Text = Nothing                         '場所

            '============================================================================================
            '   監査情報を設定します。
            '============================================================================================
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Try
                    ' Runs on this block's connection, so the read, the insert and the re-read
                    ' below all share one db object and its transaction state.
                    Me.pdtInspectInfo = getInspectInfo(db)
                    ' No audit row yet for this stay: a starting row is inserted inside a
                    ' transaction, committed, and then read back.
                    If Me.pdtInspectInfo Is Nothing OrElse Me.pdtInspectInfo.Rows.Count <= 0 Then
                        db.ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' addInspect returns the execNonQuery count. A result of 0 means nothing
                        ' was inserted, so the open transaction is rolled back and False is
                        ' returned. Leaving the Using block disposes db on that path too.
                        If (Me.addInspect(db) = 0) Then
                            If db.statTran() = True Then
                                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            Return False
                        End If
                        db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                        ' Reading the row back after commit puts the stored row, including the
                        ' columns the insert left out, into pdtInspectInfo for setInspectData.
                        Me.pdtInspectInfo = getInspectInfo(db)
                    End If

                Catch excas As SqlException
                    ' Rolls back only when statTran reports an open transaction. An exception from
                    ' the first read happens before Begin, so no transaction is open then.
                    If db.statTran() = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    ' The error is handled here, so it never reaches the outer Catch/Throw; the
                    ' caller sees only False.
                    Me.ErrorProc(excas, True)
                    Return False

                Catch ex As Exception
                    If db.statTran() = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Me.ErrorProc(ex, True)
                    Return False
                End Try
            End Using

            '============================================================================================
            '   監査情報が取得できない場合、処理を終了します。
            '============================================================================================
            If Me.pdtInspectInfo Is Nothing OrElse Me.pdtInspectInfo.Rows.Count <= 0 Then
                Return False
            Else
                '   監査担当者変更ボタンの制御をします。
                If (String.IsNullOrEmpty(Me.pstrPrevDoctor)) Then
                    ' The change-auditor button is enabled only when pstrPrevDoctor holds a value.
                    ' It is read as it stands when this method runs.
                    Me.btn037BRIVIVEL160F010.Enabled = False
                Else
                    Me.btn037BRIVIVEL160F010.Enabled = True
                End If
            End If

            '------    画面に表示する監査データをコントロールに設定します。    ------'
            Call Me.setInspectData()

            '------    監査1コンボにデータを設定します。    ------'
            Call Me.setInspect1Combo()

            '------    監査2コンボにデータを設定します。    ------'
            Call Me.setInspect2Combo()

            '------    監査3コンボにデータを設定します。    ------'
            Call Me.setInspect3Combo()

            ' Reached only after the audit data and the three audit combos are filled. The filling
            ' order matters because setInspectData needs pdtInspectInfo to hold a row.
            Return True

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace intact.
            Throw
        End Try

    End Function

    ''' <summary>監査情報データ設定処理</summary>
    Private Sub setInspectData()

        ' Copies row 0 of pdtInspectInfo into the controls: audit dates, completion flag and date,
        ' auditor, then each audit item. It ends by moving focus to the first control. The
        ' precondition is that pdtInspectInfo holds at least one row; otherwise Rows(0) throws,
        ' and the Catch rethrows it.
        log(TELREMEX.clsSysMst.logLevel.DBG, "setInspectData", "監査情報データ設定")
        Try

            Me.cmb019BRIVIVEL160F010.Text = Nothing                         '場所
            Me.cmb024BRIVIVEL160F010.Text = Nothing                         '状態（カルテ）

            Me.cmb029BRIVIVEL160F010.Text = Nothing                         '場所
            ' cmb034 shows the summary maker code that setAllData kept in pstrInitDoctor, or
            ' nothing when there was no summary record.
            Me.cmb034BRIVIVEL160F010.Text = Me.pstrInitDoctor

            ' A non-empty value is parsed with CDate and reformatted as "yyyy/MM/dd", which drops
            ' any time part. DBNull becomes an empty string and clears the date control. The same
            ' rule applies to the other two audit dates and the completion date.
            If (String.IsNullOrEmpty(Me.pdtInspectInfo.Rows(0)("INSPECT1_DT").ToString) = False) Then
                Me.dte040BRIVIVEL160F010.DateValue = CDate(Me.pdtInspectInfo.Rows(0)("INSPECT1_DT").ToString).ToString("yyyy/MM/dd")
            Else
                Me.dte040BRIVIVEL160F010.DateValue = Nothing            '監査１実施日
            End If
            If (String.IsNullOrEmpty(Me.pdtInspectInfo.Rows(0)("INSPECT2_DT").ToString) = False) Then
                Me.dte042BRIVIVEL160F010.DateValue = CDate(Me.pdtInspectInfo.Rows(0)("INSPECT2_DT").ToString).ToString("yyyy/MM/dd")
            Else
                Me.dte042BRIVIVEL160F010.DateValue = Nothing            '監査２実施日
            End If
            If (String.IsNullOrEmpty(Me.pdtInspectInfo.Rows(0)("INSPECT3_DT").ToString) = False) Then
                Me.dte044BRIVIVEL160F010.DateValue = CDate(Me.pdtInspectInfo.Rows(0)("INSPECT3_DT").ToString).ToString("yyyy/MM/dd")
            Else
                Me.dte044BRIVIVEL160F010.DateValue = Nothing            '監査３実施日
            End If

            ' The flag text is assigned to the Boolean Checked through VB string-to-Boolean
            ' conversion. "0" gives False and a numeric such as "1" gives True. An empty value
            ' uses Nothing, which is False.
            If (String.IsNullOrEmpty(Me.pdtInspectInfo.Rows(0)("FINISHING_FLG").ToString) = True) Then
                Me.chk045BRIVIVEL160F010.Checked = Nothing              ' 監査完了チェック
            Else
                Me.chk045BRIVIVEL160F010.Checked = Me.pdtInspectInfo.Rows(0)("FINISHING_FLG").ToString
            End If

            If (String.IsNullOrEmpty(Me.pdtInspectInfo.Rows(0)("INSPECT_FINISHING_DT").ToString) = False) Then
                Me.dte046BRIVIVEL160F010.DateValue = CDate(Me.pdtInspectInfo.Rows(0)("INSPECT_FINISHING_DT").ToString).ToString("yyyy/MM/dd")
            Else
                Me.dte046BRIVIVEL160F010.DateValue = Nothing            ' 監査完了日
            End If

            ' With no stored auditor, the combo defaults to the current user _userID, so a newly
            ' created row shows the viewer as auditor.
            If (String.IsNullOrEmpty(Me.pdtInspectInfo.Rows(0)("AUDITOR_CD").ToString) = False) Then
                Me.cliCom.setComboValue(Me.cmb048BRIVIVEL160F010, Me.pdtInspectInfo.Rows(0)("AUDITOR_CD").ToString)
            Else
                Me.cliCom.setComboValue(Me.cmb048BRIVIVEL160F010, Me._userID)
            End If

            ' The loop runs over the bounds of C_INSPECT1 and uses the same index into C_INSPECT2,
            ' C_INSPECT3 and C_DOCTOR. Those arrays must therefore be at least as long as
            ' C_INSPECT1.
            Dim lin As Integer
            Dim intNo As Integer = 0
            For lin = Me.C_INSPECT1.GetLowerBound(0) To Me.C_INSPECT1.GetUpperBound(0)
                Dim ctlCode As Control()

                ' intNo is one-based and is formatted as three digits before being put into the
                ' column-name format. For example, lin 0 gives "001" and lin 39 gives "040", which
                ' matches the 001 to 040 column groups read by getInspectInfo.
                intNo = lin + 1

                ' Find with True also searches nested containers. When no control has that name,
                ' an empty array comes back and this item is skipped.
                ctlCode = Me.Controls.Find(Me.C_INSPECT1(lin), True)
                If (ctlCode.Length > 0) Then
                    ' Cleared before the chkVisible test, so items that chkVisible rejects show
                    ' empty rather than a value from an earlier load.
                    ctlCode(0).Text = Nothing
                    If (Me.chkVisible(Enum_ControlType.Inspect1, lin) = True) Then
                        ctlCode(0).Text = Me.pdtInspectInfo.Rows(0)(String.Format(C_ITM_INSPECT1, Format(intNo, "000"))).ToString()
                    End If
                End If

                ctlCode = Me.Controls.Find(Me.C_INSPECT2(lin), True)
                If (ctlCode.Length > 0) Then
                    ctlCode(0).Text = Nothing
                    If (Me.chkVisible(Enum_ControlType.Inspect2, lin) = True) Then
                        ctlCode(0).Text = Me.pdtInspectInfo.Rows(0)(String.Format(C_ITM_INSPECT2, Format(intNo, "000"))).ToString()
                    End If
                End If

                ctlCode = Me.Controls.Find(Me.C_INSPECT3(lin), True)
                If (ctlCode.Length > 0) Then
                    ctlCode(0).Text = Nothing
                    If (Me.chkVisible(Enum_ControlType.Inspect3, lin) = True) Then
                        ctlCode(0).Text = Me.pdtInspectInfo.Rows(0)(String.Format(C_ITM_INSPECT3, Format(intNo, "000"))).ToString()
                    End If
                End If

                ' The doctor column is applied with setComboValue rather than by setting Text, as
                ' the other combos with codes are in this file.
                ctlCode = Me.Controls.Find(Me.C_DOCTOR(lin), True)
                If (ctlCode.Length > 0) Then
                    ctlCode(0).Text = Nothing
                    If (Me.chkVisible(Enum_ControlType.Doctor_Cd, lin) = True) Then
                        Me.cliCom.setComboValue(ctlCode(0), Me.pdtInspectInfo.Rows(0)(String.Format(C_ITM_DOCTOR, Format(intNo, "000"))).ToString())
                    End If
                End If
            Next

            '------    フォーカスを先頭コントロール に設定する。    ------'
            Me.setFocusToTop()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>監査タブマスタ取得処理</summary>
    Private Function getInspect_Tab() As DataTable

        ' Reads the tab master codes and names ordered by TAB_CD on a connection of its own. When
        ' the table is empty, the result is an empty DataTable.
        log(TELREMEX.clsSysMst.logLevel.DBG, "getInspect_Tab", "監査タブマスタ取得処理")

        Try
            ' Assigning to the function name sets the return value. The table is filled in place
            ' by execQueryDa and is returned after the Using block closes the connection.
            getInspect_Tab = New DataTable

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    Try
                        .setSQLDa( _
                            "SELECT TAB_CD, TAB_NM " & _
                             "FROM MTM_INSPECT_TAB " & _
                             "ORDER BY TAB_CD", False)
                        .execQueryDa(getInspect_Tab)
                    Catch ex As Exception
                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region " オリジナル関数 "

    ''' <summary>患者情報取得処理</summary>
    Private Function getPatientInfo() As DataTable

        ' Reads one stay's patient and admission details on its own connection, apart from any
        ' transaction in setAllData. The result is an empty table when no row matches.
        log(TELREMEX.clsSysMst.logLevel.DBG, "getPatientInfo", "患者情報取得処理")

        Try

            getPatientInfo = New DataTable

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    Try
                        ' The patient is fixed by the WHERE clause and the stay by the INNER JOIN
                        ' conditions. Each LEFT JOIN only adds a display name, so a missing master
                        ' entry leaves that name DBNull without dropping the row. DOCTOR_CD comes
                        ' from the stay row and decides the button state in setAllData.
                        .setSQLDa("SELECT  BI.PATIENT_NO," & _
                                   "  BI.PATIENT_NM," & _
                                   "  BI.BIRTH_DT," & _
                                   "  GEN.GENDER_NM," & _
                                   "  CH.HSP_HISTORY_NO," & _
                                   "  CH.CH_NO," & _
                                   "  CH.BYOREKI_NO," & _
                                   "  DEP.DEPT_RNM," & _
                                   "  WAR.WARD_NM," & _
                                   "  CH.START_DT," & _
                                   "  CH.END_DT," & _
                                   "  OHC.OUT_HSP_CNL_RNM," & _
                                   "  HSC.HSP_CNL_RNM," & _
                                   "  OHO.OUT_HSP_OUTCOME_RNM," & _
                                   "  CH.DOCTOR_CD," & _
                                   "  SF.STAFF_NM" & _
                                   " FROM QUAVOTEC_BASICINFO BI" & _
                                   " INNER JOIN LORRIRIA_CH CH" & _
                                   "  ON BI.PATIENT_NO = CH.PATIENT_NO" & _
                                   "  AND CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                   "  AND CH.CH_NO = @CH_NO" & _
                                   " LEFT JOIN MTM_DEPT DEP" & _
                                   "  ON CH.DEPT_CD = DEP.DEPT_CD" & _
                                   "  LEFT JOIN MTM_OUT_HSP_CNL OHC" & _
                                   "  ON CH.END_CNL_CD = OHC.OUT_HSP_CNL_CD" & _
                                   "  LEFT JOIN MTM_HSP_CNL HSC" & _
                                   "  ON CH.START_CNL_CD = HSC.HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_OUTCOME" & vbTab & "OHO" & _
                                   "  ON CH.END_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD" & _
                                   "  LEFT JOIN MTM_WARD" & vbTab & "WAR" & _
                                   "  On CH.WARD_CD = WAR.WARD_CD" & _
                                   "  LEFT JOIN XTM_GENDER GEN" & _
                                   "  ON BI.GENDER_CD = GEN.GENDER_CD" & _
                                   "  LEFT JOIN XTM_STAFF SF" & _
                                   "  ON CH.DOCTOR_CD = SF.STAFF_CD" & _
                                   "  WHERE BI.PATIENT_NO = @PATIENT_NO", False)
                        .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@PATIENT_NO", Me.pstrPatient_No)
                        .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        ' The integer parameters are given as strings from ToString, and
                        ' conversion to the dbInt type is left to clsDB. getInspectInfo,
                        ' addInspect and delInspect do the same.
                        .setValDa("@HSP_HISTORY_NO", Me.piHsp_History_No.ToString())
                        .setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                        .setValDa("@CH_NO", Me.piCh_No.ToString())
                        .execQueryDa(getPatientInfo)

                    Catch ex As Exception
                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>監査情報取得処理</summary>
    Private Function getInspectInfo(ByVal db As TELREMEX.clsDB) As DataTable

        ' Works on the caller's db, so within setAllData it shares the connection and transaction
        ' state used by addInspect. It does not begin or end a transaction itself.
        log(TELREMEX.clsSysMst.logLevel.DBG, "getInspectInfo", "監査情報取得処理")

        Try

            getInspectInfo = New DataTable

            With db
                Try
                    ' Reads forty groups of three item columns plus a doctor code, named with a
                    ' three-digit number. setInspectData builds these same names from the format
                    ' constants, and the completion columns feed the flag, date and auditor
                    ' controls.
                    .setSQLDa("SELECT  PATIENT_NO, HSP_HISTORY_NO, CH_NO," & _
                                 "  INSPECT1_DT, INSPECT2_DT, INSPECT3_DT," & _
                                 "  INSPECT001_1, INSPECT001_2, INSPECT001_3, DOCTOR001_CD," & _
                                 "  INSPECT002_1, INSPECT002_2, INSPECT002_3, DOCTOR002_CD," & _
                                 "  INSPECT003_1, INSPECT003_2, INSPECT003_3, DOCTOR003_CD," & _
                                 "  INSPECT004_1, INSPECT004_2, INSPECT004_3, DOCTOR004_CD," & _
                                 "  INSPECT005_1, INSPECT005_2, INSPECT005_3, DOCTOR005_CD," & _
                                 "  INSPECT006_1, INSPECT006_2, INSPECT006_3, DOCTOR006_CD," & _
                                 "  INSPECT007_1, INSPECT007_2, INSPECT007_3, DOCTOR007_CD," & _
                                 "  INSPECT008_1, INSPECT008_2, INSPECT008_3, DOCTOR008_CD," & _
                                 "  INSPECT009_1, INSPECT009_2, INSPECT009_3, DOCTOR009_CD," & _
                                 "  INSPECT010_1, INSPECT010_2, INSPECT010_3, DOCTOR010_CD," & _
                                 "  INSPECT011_1, INSPECT011_2, INSPECT011_3, DOCTOR011_CD," & _
                                 "  INSPECT012_1, INSPECT012_2, INSPECT012_3, DOCTOR012_CD," & _
                                 "  INSPECT013_1, INSPECT013_2, INSPECT013_3, DOCTOR013_CD," & _
                                 "  INSPECT014_1, INSPECT014_2, INSPECT014_3, DOCTOR014_CD," & _
                                 "  INSPECT015_1, INSPECT015_2, INSPECT015_3, DOCTOR015_CD," & _
                                 "  INSPECT016_1, INSPECT016_2, INSPECT016_3, DOCTOR016_CD," & _
                                 "  INSPECT017_1, INSPECT017_2, INSPECT017_3, DOCTOR017_CD," & _
                                 "  INSPECT018_1, INSPECT018_2, INSPECT018_3, DOCTOR018_CD," & _
                                 "  INSPECT019_1, INSPECT019_2, INSPECT019_3, DOCTOR019_CD," & _
                                 "  INSPECT020_1, INSPECT020_2, INSPECT020_3, DOCTOR020_CD," & _
                                 "  INSPECT021_1, INSPECT021_2, INSPECT021_3, DOCTOR021_CD," & _
                                 "  INSPECT022_1, INSPECT022_2, INSPECT022_3, DOCTOR022_CD," & _
                                 "  INSPECT023_1, INSPECT023_2, INSPECT023_3, DOCTOR023_CD," & _
                                 "  INSPECT024_1, INSPECT024_2, INSPECT024_3, DOCTOR024_CD," & _
                                 "  INSPECT025_1, INSPECT025_2, INSPECT025_3, DOCTOR025_CD," & _
                                 "  INSPECT026_1, INSPECT026_2, INSPECT026_3, DOCTOR026_CD," & _
                                 "  INSPECT027_1, INSPECT027_2, INSPECT027_3, DOCTOR027_CD," & _
                                 "  INSPECT028_1, INSPECT028_2, INSPECT028_3, DOCTOR028_CD," & _
                                 "  INSPECT029_1, INSPECT029_2, INSPECT029_3, DOCTOR029_CD," & _
                                 "  INSPECT030_1, INSPECT030_2, INSPECT030_3, DOCTOR030_CD," & _
                                 "  INSPECT031_1, INSPECT031_2, INSPECT031_3, DOCTOR031_CD," & _
                                 "  INSPECT032_1, INSPECT032_2, INSPECT032_3, DOCTOR032_CD," & _
                                 "  INSPECT033_1, INSPECT033_2, INSPECT033_3, DOCTOR033_CD," & _
                                 "  INSPECT034_1, INSPECT034_2, INSPECT034_3, DOCTOR034_CD," & _
                                 "  INSPECT035_1, INSPECT035_2, INSPECT035_3, DOCTOR035_CD," & _
                                 "  INSPECT036_1, INSPECT036_2, INSPECT036_3, DOCTOR036_CD," & _
                                 "  INSPECT037_1, INSPECT037_2, INSPECT037_3, DOCTOR037_CD," & _
                                 "  INSPECT038_1, INSPECT038_2, INSPECT038_3, DOCTOR038_CD," & _
                                 "  INSPECT039_1, INSPECT039_2, INSPECT039_3, DOCTOR039_CD," & _
                                 "  INSPECT040_1, INSPECT040_2, INSPECT040_3, DOCTOR040_CD," & _
                                 "  AUDITOR_CD, FINISHING_FLG, INSPECT_FINISHING_DT" & _
                             " FROM LORRIRIA_INSPECT INS" & _
                             " WHERE PATIENT_NO = @PATIENT_NO" & _
                             "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             "   AND CH_NO = @CH_NO", False)
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", Me.pstrPatient_No)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@HSP_HISTORY_NO", Me.piHsp_History_No.ToString())
                    .setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@CH_NO", Me.piCh_No.ToString())
                    ' An empty table here means the stay has no audit row yet; setAllData treats
                    ' that as the signal to insert one.
                    .execQueryDa(getInspectInfo)

                Catch ex As Exception
                    Throw
                End Try
            End With

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>監査情報登録処理</summary>
    Private Function addInspect(ByVal db As TELREMEX.clsDB) As Integer

        ' Inserts the starting audit row for the stay's key triple on the caller's db. The caller
        ' starts and ends the transaction. The return value is the affected-row count, and
        ' setAllData treats 0 as failure.
        log(TELREMEX.clsSysMst.logLevel.DBG, "addInspect", "監査情報登録処理")

        Try

            addInspect = 0

            With db
                Try
                    ' Only the key, the first audit date, the completion flag and the update stamp
                    ' are listed. The other audit columns take the table's defaults, or NULL where
                    ' no default exists.
                    .setSQL("INSERT INTO LORRIRIA_INSPECT (" & _
                                 "  PATIENT_NO," & _
                                 "  HSP_HISTORY_NO," & _
                                 "  CH_NO," & _
                                 "  INSPECT1_DT," & _
                                 "  FINISHING_FLG," & _
                                 "  LASTUPDUSER_CD," & _
                                 "  LASTUPD_DT" & _
                             " ) VALUES (" & _
                                 "  @PATIENT_NO," & _
                                 "  @HSP_HISTORY_NO," & _
                                 "  @CH_NO," & _
                                 "  @INSPECT1_DT," & _
                                 "  @FINISHING_FLG," & _
                                 "  @LASTUPDUSER_CD," & _
                                 "  @LASTUPD_DT" & _
                             " )", False)
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@PATIENT_NO", Me.pstrPatient_No)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@HSP_HISTORY_NO", Me.piHsp_History_No.ToString())
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@CH_NO", Me.piCh_No.ToString())

                    .setParam("@INSPECT1_DT", clsDB.Enum_dbType.dbDateTime)
                    ' The first audit date starts as today's date given as "yyyy/MM/dd" text, so
                    ' it carries no time. LASTUPD_DT below receives the full Now.
                    .setVal("@INSPECT1_DT", Now.ToString("yyyy/MM/dd"))

                    .setParam("@FINISHING_FLG", clsDB.Enum_dbType.dbInt)
                    ' A completion flag of 0 makes a new row load with the completion box
                    ' unchecked in setInspectData.
                    .setVal("@FINISHING_FLG", CStr(0))
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    ' The current user _userID is stamped as the last updater.
                    .setVal("@LASTUPDUSER_CD", Me._userID)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@LASTUPD_DT", Now)

                    ' An exception from the insert propagates instead of returning the 0 set
                    ' above. Only a completed insert reaches this assignment.
                    addInspect = .execNonQuery(False)

                Catch ex As Exception
                    Throw
                End Try
            End With

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>監査情報削除処理</summary>
    Private Function delInspect(ByVal db As TELREMEX.clsDB) As Integer

        ' Deletes the audit row for the same key triple on the caller's db and returns the number
        ' of rows removed. The result is 0 when no row existed. It neither begins nor commits a
        ' transaction, so the caller controls whether the delete is kept.
        log(TELREMEX.clsSysMst.logLevel.DBG, "delInspect", "監査情報削除処理")

        Try

            delInspect = 0

            With db
                Try
                    .setSQL("DELETE FROM LORRIRIA_INSPECT" & _
                             " WHERE PATIENT_NO = @PATIENT_NO" & _
                             "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             "   AND CH_NO = @CH_NO", False)
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@PATIENT_NO", Me.pstrPatient_No)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@HSP_HISTORY_NO", Me.piHsp_History_No.ToString())
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@CH_NO", Me.piCh_No.ToString())
                    ' The count from execNonQuery becomes the return value. An exception from the
                    ' delete propagates through both rethrows instead.
                    delInspect = .execNonQuery(False)

                Catch ex As Exception
                    Throw
                End Try
            End With

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#End Region

End Class
