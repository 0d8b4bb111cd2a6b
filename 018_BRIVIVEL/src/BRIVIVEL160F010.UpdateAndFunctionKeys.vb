' Saves the audit screen's inspection data and handles its function keys. F12 calls UpdateProc,
' which runs updData and acts on the Enum_UpdateStatus it returns; only a True result lets EndProc
' close the screen. updInspect writes every audit row to LORRIRIA_INSPECT. It binds the row values
' through name arrays (C_INSPECT1, C_INSPECT2, C_INSPECT3, C_DOCTOR) that map a row index to a
' control found by name, so those arrays and the SQL placeholders must stay aligned. The check-on,
' copy and focus helpers touch only the rows of the selected tab, chosen through C_CTL_START and
' C_CTL_COUNT, so F10's tab switching changes which rows they act on. Shared state used here
' includes the record key fields, pdatOutIns, pbForceTerm and parLendInfo.
Partial Public Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010

    ''' <summary>
    ''' Control kinds in an audit row. setCheckOn, setCopy2 and setCopy3 pass one of these to
    ''' chkVisible together with the row index, to ask whether that row's control in that column
    ''' should be handled.
    ''' </summary>
    Private Enum Enum_ControlType
        Group_Nm '部位名
        Item_Nm '項目名
        Inspect1 '監査１
        Inspect2 '監査２
        Inspect3 '監査３
        Doctor_Nm '医師名
        Doctor_Cd '医師コード
    End Enum

    ''' <summary>
    ''' 画面処理モード
    ''' </summary>
    Enum Enum_ExecMode
        ''' <summary>メイン画面から遷移</summary>
        MENMode = 1
        ''' <summary>メニュー画面から遷移</summary>
        ZALVANOMode = 2
    End Enum

    ''' <summary>
    ''' 更新モード
    ''' </summary>
    Enum Enum_UpdateMode
        ''' <summary>更新可能モード</summary>
        UpdatableMode = 1
        ''' <summary>更新不可モード</summary>
        ReadOnlyMode = 2
    End Enum

    ''' <summary>
    ''' Result of updData as UpdateProc reads it. CheckError ends the close attempt without a
    ''' prompt, UpdateError asks whether to close anyway, and UpdateNormal lets the close go ahead.
    ''' </summary>
    Enum Enum_UpdateStatus
        ''' <summary>更新完了状態</summary>
        UpdateNormal = 0
        ''' <summary>入力チェックエラー</summary>
        CheckError = 1
        ''' <summary>更新エラー</summary>
        UpdateError = 9
    End Enum

    ''' <summary>監査情報更新処理</summary>
    ''' <param name="db">データベースクラス</param>
    ''' <returns>更新結果</returns>
    Private Function updInspect(ByVal db As TELREMEX.clsDB) As Integer

        log(TELREMEX.clsSysMst.logLevel.DBG, "updInspect", "監査情報更新")

        Try
            ' The command's result replaces this value below. An exception is rethrown, so a
            ' caller never receives this 0 from a failed run.
            updInspect = 0

            'SQLの組み立て
            With db
                ' The statement sets 40 numbered rows, 001 to 040, each with three inspection
                ' values and a doctor code, plus the three inspection dates and the final audit
                ' fields, for one record identified by patient number, hospital history number and
                ' CH number. The row placeholders are bound in the loop below, and the names it
                ' generates (for example @INSPECT007_2) must match these exactly.
                .setSQL( _
                    "UPDATE LORRIRIA_INSPECT SET " & _
                    " INSPECT1_DT = @INSPECT1_DT, " & _
                    " INSPECT2_DT = @INSPECT2_DT, " & _
                    " INSPECT3_DT = @INSPECT3_DT, " & _
                    " INSPECT001_1 = @INSPECT001_1, " & _
                    " INSPECT001_2 = @INSPECT001_2, " & _
                    " INSPECT001_3 = @INSPECT001_3, " & _
                    " DOCTOR001_CD = @DOCTOR001_CD, " & _
                    " INSPECT002_1 = @INSPECT002_1, " & _
                    " INSPECT002_2 = @INSPECT002_2, " & _
                    " INSPECT002_3 = @INSPECT002_3, " & _
                    " DOCTOR002_CD = @DOCTOR002_CD, " & _
                    " INSPECT003_1 = @INSPECT003_1, " & _
                    " INSPECT003_2 = @INSPECT003_2, " & _
                    " INSPECT003_3 = @INSPECT003_3, " & _
                    " DOCTOR003_CD = @DOCTOR003_CD, " & _
                    " INSPECT004_1 = @INSPECT004_1, " & _
                    " INSPECT004_2 = @INSPECT004_2, " & _
                    " INSPECT004_3 = @INSPECT004_3, " & _
                    " DOCTOR004_CD = @DOCTOR004_CD, " & _
                    " INSPECT005_1 = @INSPECT005_1, " & _
                    " INSPECT005_2 = @INSPECT005_2, " & _
                    " INSPECT005_3 = @INSPECT005_3, " & _
                    " DOCTOR005_CD = @DOCTOR005_CD, " & _
                    " INSPECT006_1 = @INSPECT006_1, " & _
                    " INSPECT006_2 = @INSPECT006_2, " & _
                    " INSPECT006_3 = @INSPECT006_3, " & _
                    " DOCTOR006_CD = @DOCTOR006_CD, " & _
                    " INSPECT007_1 = @INSPECT007_1, " & _
                    " INSPECT007_2 = @INSPECT007_2, " & _
                    " INSPECT007_3 = @INSPECT007_3, " & _
                    " DOCTOR007_CD = @DOCTOR007_CD, " & _
                    " INSPECT008_1 = @INSPECT008_1, " & _
                    " INSPECT008_2 = @INSPECT008_2, " & _
                    " INSPECT008_3 = @INSPECT008_3, " & _
                    " DOCTOR008_CD = @DOCTOR008_CD, " & _
                    " INSPECT009_1 = @INSPECT009_1, " & _
                    " INSPECT009_2 = @INSPECT009_2, " & _
                    " INSPECT009_3 = @INSPECT009_3, " & _
                    " DOCTOR009_CD = @DOCTOR009_CD, " & _
                    " INSPECT010_1 = @INSPECT010_1, " & _
                    " INSPECT010_2 = @INSPECT010_2, " & _
                    " INSPECT010_3 = @INSPECT010_3, " & _
                    " DOCTOR010_CD = @DOCTOR010_CD, " & _
                    " INSPECT011_1 = @INSPECT011_1, " & _
                    " INSPECT011_2 = @INSPECT011_2, " & _
                    " INSPECT011_3 = @INSPECT011_3, " & _
                    " DOCTOR011_CD = @DOCTOR011_CD, " & _
                    " INSPECT012_1 = @INSPECT012_1, " & _
                    " INSPECT012_2 = @INSPECT012_2, " & _
                    " INSPECT012_3 = @INSPECT012_3, " & _
                    " DOCTOR012_CD = @DOCTOR012_CD, " & _
                    " INSPECT013_1 = @INSPECT013_1, " & _
                    " INSPECT013_2 = @INSPECT013_2, " & _
                    " INSPECT013_3 = @INSPECT013_3, " & _
                    " DOCTOR013_CD = @DOCTOR013_CD, " & _
                    " INSPECT014_1 = @INSPECT014_1, " & _
                    " INSPECT014_2 = @INSPECT014_2, " & _
                    " INSPECT014_3 = @INSPECT014_3, " & _
                    " DOCTOR014_CD = @DOCTOR014_CD, " & _
                    " INSPECT015_1 = @INSPECT015_1, " & _
                    " INSPECT015_2 = @INSPECT015_2, " & _
                    " INSPECT015_3 = @INSPECT015_3, " & _
                    " DOCTOR015_CD = @DOCTOR015_CD, " & _
                    " INSPECT016_1 = @INSPECT016_1, " & _
                    " INSPECT016_2 = @INSPECT016_2, " & _
                    " INSPECT016_3 = @INSPECT016_3, " & _
                    " DOCTOR016_CD = @DOCTOR016_CD, " & _
                    " INSPECT017_1 = @INSPECT017_1, " & _
                    " INSPECT017_2 = @INSPECT017_2, " & _
                    " INSPECT017_3 = @INSPECT017_3, " & _
                    " DOCTOR017_CD = @DOCTOR017_CD, " & _
                    " INSPECT018_1 = @INSPECT018_1, " & _
                    " INSPECT018_2 = @INSPECT018_2, " & _
                    " INSPECT018_3 = @INSPECT018_3, " & _
                    " DOCTOR018_CD = @DOCTOR018_CD, " & _
                    " INSPECT019_1 = @INSPECT019_1, " & _
                    " INSPECT019_2 = @INSPECT019_2, " & _
                    " INSPECT019_3 = @INSPECT019_3, " & _
                    " DOCTOR019_CD = @DOCTOR019_CD, " & _
                    " INSPECT020_1 = @INSPECT020_1, " & _
                    " INSPECT020_2 = @INSPECT020_2, " & _
                    " INSPECT020_3 = @INSPECT020_3, " & _
                    " DOCTOR020_CD = @DOCTOR020_CD, " & _
                    " INSPECT021_1 = @INSPECT021_1, " & _
                    " INSPECT021_2 = @INSPECT021_2, " & _
                    " INSPECT021_3 = @INSPECT021_3, " & _
                    " DOCTOR021_CD = @DOCTOR021_CD, " & _
                    " INSPECT022_1 = @INSPECT022_1, " & _
                    " INSPECT022_2 = @INSPECT022_2, " & _
                    " INSPECT022_3 = @INSPECT022_3, " & _
                    " DOCTOR022_CD = @DOCTOR022_CD, " & _
                    " INSPECT023_1 = @INSPECT023_1, " & _
                    " INSPECT023_2 = @INSPECT023_2, " & _
                    " INSPECT023_3 = @INSPECT023_3, " & _
                    " DOCTOR023_CD = @DOCTOR023_CD, " & _
                    " INSPECT024_1 = @INSPECT024_1, " & _
                    " INSPECT024_2 = @INSPECT024_2, " & _
                    " INSPECT024_3 = @INSPECT024_3, " & _
                    " DOCTOR024_CD = @DOCTOR024_CD, " & _
                    " INSPECT025_1 = @INSPECT025_1, " & _
                    " INSPECT025_2 = @INSPECT025_2, " & _
                    " INSPECT025_3 = @INSPECT025_3, " & _
                    " DOCTOR025_CD = @DOCTOR025_CD, " & _
                    " INSPECT026_1 = @INSPECT026_1, " & _
                    " INSPECT026_2 = @INSPECT026_2, " & _
                    " INSPECT026_3 = @INSPECT026_3, " & _
                    " DOCTOR026_CD = @DOCTOR026_CD, " & _
                    " INSPECT027_1 = @INSPECT027_1, " & _
                    " INSPECT027_2 = @INSPECT027_2, " & _
                    " INSPECT027_3 = @INSPECT027_3, " & _
                    " DOCTOR027_CD = @DOCTOR027_CD, " & _
                    " INSPECT028_1 = @INSPECT028_1, " & _
                    " INSPECT028_2 = @INSPECT028_2, " & _
                    " INSPECT028_3 = @INSPECT028_3, " & _
                    " DOCTOR028_CD = @DOCTOR028_CD, " & _
                    " INSPECT029_1 = @INSPECT029_1, " & _
                    " INSPECT029_2 = @INSPECT029_2, " & _
                    " INSPECT029_3 = @INSPECT029_3, " & _
                    " DOCTOR029_CD = @DOCTOR029_CD, " & _
                    " INSPECT030_1 = @INSPECT030_1, " & _
                    " INSPECT030_2 = @INSPECT030_2, " & _
                    " INSPECT030_3 = @INSPECT030_3, " & _
                    " DOCTOR030_CD = @DOCTOR030_CD, " & _
                    " INSPECT031_1 = @INSPECT031_1, " & _
                    " INSPECT031_2 = @INSPECT031_2, " & _
                    " INSPECT031_3 = @INSPECT031_3, " & _
                    " DOCTOR031_CD = @DOCTOR031_CD, " & _
                    " INSPECT032_1 = @INSPECT032_1, " & _
                    " INSPECT032_2 = @INSPECT032_2, " & _
                    " INSPECT032_3 = @INSPECT032_3, " & _
                    " DOCTOR032_CD = @DOCTOR032_CD, " & _
                    " INSPECT033_1 = @INSPECT033_1, " & _
                    " INSPECT033_2 = @INSPECT033_2, " & _
                    " INSPECT033_3 = @INSPECT033_3, " & _
                    " DOCTOR033_CD = @DOCTOR033_CD, " & _
                    " INSPECT034_1 = @INSPECT034_1, " & _
                    " INSPECT034_2 = @INSPECT034_2, " & _
                    " INSPECT034_3 = @INSPECT034_3, " & _
                    " DOCTOR034_CD = @DOCTOR034_CD, " & _
                    " INSPECT035_1 = @INSPECT035_1, " & _
                    " INSPECT035_2 = @INSPECT035_2, " & _
                    " INSPECT035_3 = @INSPECT035_3, " & _
                    " DOCTOR035_CD = @DOCTOR035_CD, " & _
                    " INSPECT036_1 = @INSPECT036_1, " & _
                    " INSPECT036_2 = @INSPECT036_2, " & _
                    " INSPECT036_3 = @INSPECT036_3, " & _
                    " DOCTOR036_CD = @DOCTOR036_CD, " & _
                    " INSPECT037_1 = @INSPECT037_1, " & _
                    " INSPECT037_2 = @INSPECT037_2, " & _
                    " INSPECT037_3 = @INSPECT037_3, " & _
                    " DOCTOR037_CD = @DOCTOR037_CD, " & _
                    " INSPECT038_1 = @INSPECT038_1, " & _
                    " INSPECT038_2 = @INSPECT038_2, " & _
                    " INSPECT038_3 = @INSPECT038_3, " & _
                    " DOCTOR038_CD = @DOCTOR038_CD, " & _
                    " INSPECT039_1 = @INSPECT039_1, " & _
                    " INSPECT039_2 = @INSPECT039_2, " & _
                    " INSPECT039_3 = @INSPECT039_3, " & _
                    " DOCTOR039_CD = @DOCTOR039_CD, " & _
                    " INSPECT040_1 = @INSPECT040_1, " & _
                    " INSPECT040_2 = @INSPECT040_2, " & _
                    " INSPECT040_3 = @INSPECT040_3, " & _
                    " DOCTOR040_CD = @DOCTOR040_CD, " & _
                    " AUDITOR_CD = @AUDITOR_CD, " & _
                    " FINISHING_FLG = @FINISHING_FLG, " & _
                    " INSPECT_FINISHING_DT = @INSPECT_FINISHING_DT, " & _
                    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                    " LASTUPD_DT = @LASTUPD_DT" & _
                    " WHERE PATIENT_NO = @PATIENT_NO " & _
                    "  AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "  AND CH_NO = @CH_NO", False)

                ' The two numeric keys are declared dbInt but passed as strings through ToString,
                ' which is the form setVal is given throughout this method.
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", pstrPatient_No)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", piHsp_History_No.ToString)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", piCh_No.ToString)
                ' Each inspection date is bound from the raw Text of its date control and typed as
                ' dbDateTime, so the text as displayed is what reaches the database layer.
                .setParam("@INSPECT1_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@INSPECT1_DT", Me.dte040BRIVIVEL160F010.Text)
                .setParam("@INSPECT2_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@INSPECT2_DT", Me.dte042BRIVIVEL160F010.Text)
                .setParam("@INSPECT3_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@INSPECT3_DT", Me.dte044BRIVIVEL160F010.Text)

                '監査１～３
                Dim cnt As Integer = 0
                ' Row idx maps to the 1-based number used in column names. For example, idx 6
                ' gives cnt 7, and Format(7, "000") gives "007", which is inserted into the
                ' C_ITM_* format strings. The upper bound of C_INSPECT1 decides how many rows are
                ' bound.
                For idx As Integer = C_INSPECT1.GetLowerBound(0) To C_INSPECT1.GetUpperBound(0)
                    cnt = idx + 1
                    Dim ctrl() As Windows.Forms.Control
                    '監査１項目
                    ctrl = Controls.Find(C_INSPECT1(idx), True)
                    If ctrl.Length > 0 Then
                        ' The same generated name is used for both setParam and setVal, so the
                        ' value attaches to the parameter just declared.
                        .setParam(String.Format(C_ITM_INSPECT1, Format(cnt, "000")), TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal(String.Format(C_ITM_INSPECT1, Format(cnt, "000")), ctrl(0).Text)
                    End If
                    '監査２項目
                    ctrl = Controls.Find(C_INSPECT2(idx), True)
                    If ctrl.Length > 0 Then
                        .setParam(String.Format(C_ITM_INSPECT2, Format(cnt, "000")), TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal(String.Format(C_ITM_INSPECT2, Format(cnt, "000")), ctrl(0).Text)
                    End If
                    '監査３項目
                    ctrl = Controls.Find(C_INSPECT3(idx), True)
                    If ctrl.Length > 0 Then
                        .setParam(String.Format(C_ITM_INSPECT3, Format(cnt, "000")), TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal(String.Format(C_ITM_INSPECT3, Format(cnt, "000")), ctrl(0).Text)
                    End If
                    '医師コード
                    ctrl = Controls.Find(C_DOCTOR(idx), True)
                    ' The doctor code is read from the control named at the same index in
                    ' C_DOCTOR, so it lands in the DOCTORnnn_CD column of the same row number.
                    If ctrl.Length > 0 Then
                        .setParam(String.Format(C_ITM_DOCTOR, Format(cnt, "000")), TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal(String.Format(C_ITM_DOCTOR, Format(cnt, "000")), ctrl(0).Text)
                    End If
                Next

                ' The auditor code is the combo box's displayed Text, not a separate selected
                ' value.
                .setParam("@AUDITOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@AUDITOR_CD", Me.cmb048BRIVIVEL160F010.Text)
                .setParam("@FINISHING_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' A checked box is stored as -1 and an unchecked one as
                ' clsConst.Enum_CheckBox_Flg.CheckOff. The same two values are copied into
                ' pdatOutIns below, so the saved record and the output object agree.
                If Me.chk045BRIVIVEL160F010.Checked Then
                    .setVal("@FINISHING_FLG", CStr(-1))
                Else
                    .setVal("@FINISHING_FLG", clsConst.Enum_CheckBox_Flg.CheckOff)
                End If
                .setParam("@INSPECT_FINISHING_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@INSPECT_FINISHING_DT", Me.dte046BRIVIVEL160F010.Text)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The update is stamped with the logged-in user and the current local time taken
                ' at the moment of binding.
                .setVal("@LASTUPDUSER_CD", _userID)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now())

                ' Whatever execNonQuery returns becomes this function's result.
                updInspect = .execNonQuery _
                             (False)

                '出力１
                pdatOutIns.INSPECT1_DT = Me.dte040BRIVIVEL160F010.Text

                '監査１～３はDBで更新した内容をそのまま見る事が出来る為、出力クラスに保持する必要は無い


                '最終監査情報
                If Me.chk045BRIVIVEL160F010.Checked Then
                    pdatOutIns.FINISHING_FLG = CStr(-1)
                Else
                    pdatOutIns.FINISHING_FLG = CStr(clsConst.Enum_CheckBox_Flg.CheckOff)
                End If
                pdatOutIns.INSPECT_FINISHING_DT = Me.dte046BRIVIVEL160F010.Text

            End With

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, so handling is left to the caller of
            ' updInspect.
            Throw

        End Try

    End Function

    ''' <summary>貸出物情報レコード取得処理</summary>
    Private Function getLendItm_Info_Rec( _
            ByVal enumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem _
                                        ) As datLENDITM_INFO

        log(TELREMEX.clsSysMst.logLevel.DBG, "getLendItm_Info_Rec", "貸出物情報レコード取得処理")

        Try
            ' Linear search of parLendInfo that returns the first record whose LENDITEM_CD equals
            ' the enum converted with CStr, which gives the underlying number as text. Duplicates
            ' resolve to the first match, and Nothing is returned when no record matches or the
            ' list is empty.
            For Each datRec As datLENDITM_INFO In parLendInfo
                If datRec.LENDITEM_CD = CStr(enumLendItem_Cd) Then
                    Return datRec
                End If
            Next

            Return Nothing

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>監査１チェックオン処理</summary>
    Private Sub setCheckOn()

        log(TELREMEX.clsSysMst.logLevel.DBG, "setCheckOn", "監査１チェックオン処理")

        Try
            For idx As Integer = C_INSPECT1.GetLowerBound(0) To C_INSPECT1.GetUpperBound(0)
                ' A row is on the selected tab when C_CTL_START(tab) <= idx < C_CTL_START(tab) +
                ' C_CTL_COUNT. For example, with a start of 10 and a count of 10, only rows 10 to
                ' 19 are touched.
                If C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) <= idx AndAlso C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) + C_CTL_COUNT > idx Then
                    Dim ctrl() As Windows.Forms.Control
                    ctrl = Controls.Find(C_INSPECT1(idx), True)
                    If ctrl.Length > 0 Then
                        ' Only rows that chkVisible accepts for the first-inspection column are
                        ' changed, and only empty fields get "1". Any value already entered,
                        ' including "0", is left as it is.
                        If chkVisible(Enum_ControlType.Inspect1, idx) Then
                            If String.IsNullOrEmpty(ctrl(0).Text) Then
                                '未設定なら１を設定する
                                ctrl(0).Text = CStr(1)
                            End If
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>監査２コピー処理</summary>
    Private Sub setCopy2()

        log(TELREMEX.clsSysMst.logLevel.DBG, "setCopy2", "監査２コピー処理")

        Try
            For idx As Integer = C_INSPECT2.GetLowerBound(0) To C_INSPECT2.GetUpperBound(0)
                If C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) <= idx AndAlso C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) + C_CTL_COUNT > idx Then
                    Dim ctrlinspect1() As Windows.Forms.Control
                    Dim ctrlinspect2() As Windows.Forms.Control
                    ctrlinspect1 = Controls.Find(C_INSPECT1(idx), True)
                    ctrlinspect2 = Controls.Find(C_INSPECT2(idx), True)

                    ' Both the source and the target controls must exist. If either name is not
                    ' found, the row is skipped rather than failing.
                    If ctrlinspect1.Length > 0 AndAlso ctrlinspect2.Length > 0 Then
                        If chkVisible(Enum_ControlType.Inspect2, idx) Then
                            ' The copy happens only when inspection 1 is exactly "0" and
                            ' inspection 2 is empty, so the value copied is always "0". Any other
                            ' inspection 1 value leaves inspection 2 untouched.
                            If ctrlinspect1(0).Text = CStr(0) AndAlso _
                               String.IsNullOrEmpty(ctrlinspect2(0).Text) Then
                                '監査２が未設定なら監査１をコピーする
                                ctrlinspect2(0).Text = ctrlinspect1(0).Text
                            End If
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>監査３コピー処理</summary>
    Private Sub setCopy3()

        log(TELREMEX.clsSysMst.logLevel.DBG, "setCopy3", "監査３コピー処理")

        Try
            For idx As Integer = C_INSPECT3.GetLowerBound(0) To C_INSPECT2.GetUpperBound(0)
                If C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) <= idx AndAlso C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) + C_CTL_COUNT > idx Then
                    Dim ctrlinspect2() As Windows.Forms.Control
                    Dim ctrlinspect3() As Windows.Forms.Control
                    ctrlinspect2 = Controls.Find(C_INSPECT2(idx), True)
                    ctrlinspect3 = Controls.Find(C_INSPECT3(idx), True)

                    If ctrlinspect2.Length > 0 AndAlso ctrlinspect3.Length > 0 Then
                        If chkVisible(Enum_ControlType.Inspect3, idx) Then
                            ' Same rule one column later: inspection 3 receives "0" only when
                            ' inspection 2 is exactly "0" and inspection 3 is still empty.
                            If ctrlinspect2(0).Text = CStr(0) AndAlso _
                               String.IsNullOrEmpty(ctrlinspect3(0).Text) Then
                                '監査３が未設定なら監査２をコピーする
                                ctrlinspect3(0).Text = ctrlinspect2(0).Text
                            End If
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>先頭コントロールにフォーカス設定</summary>
    Private Sub setFocusToTop()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setFocusToTop", "先頭コントロールにフォーカス設定")

        Try

            ' Rows are scanned in index order within the selected tab's range. The first
            ' inspection 1 control that is both Visible and Enabled gets focus and the method
            ' ends. If none qualifies, focus stays where it was.
            For idx As Integer = C_INSPECT1.GetLowerBound(0) To C_INSPECT1.GetUpperBound(0)
                If C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) <= idx AndAlso C_CTL_START(tab050BRIVIVEL160F010.SelectedIndex) + C_CTL_COUNT > idx Then
                    Dim ctrlinspect1() As Windows.Forms.Control
                    ctrlinspect1 = Controls.Find(C_INSPECT1(idx), True)
                    If ctrlinspect1.Length > 0 Then
                        If ctrlinspect1(0).Visible _
                            AndAlso ctrlinspect1(0).Enabled Then
                            ctrlinspect1(0).Focus()
                            Exit Sub
                        End If
                    End If

                End If
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>監査１コンボボックス設定</summary>
    Private Sub setInspect1Combo()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setInspect1Combo", "監査１コンボボックス設定")

        Try

            ' Unlike the tab-limited helpers, this loop covers every row on all tabs. A
            ' first-inspection date whose DateValue equals Date.MinValue, which is taken as no
            ' date, disables all inspection 1 inputs, and any other date enables them.
            For Each strInspect1 As String In C_INSPECT1
                Dim ctrl() As Windows.Forms.Control
                ctrl = Controls.Find(strInspect1, True)
                If ctrl.Length > 0 Then
                    If Me.dte040BRIVIVEL160F010.DateValue.Equals(Date.MinValue) Then
                        ctrl(0).Enabled = False
                    Else
                        ctrl(0).Enabled = True
                    End If
                End If
            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>監査２コンボボックス設定</summary>
    Private Sub setInspect2Combo()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setInspect2Combo", "監査２コンボボックス設定")

        Try

            For Each strInspect2 As String In C_INSPECT2
                Dim ctrl() As Windows.Forms.Control
                ctrl = Controls.Find(strInspect2, True)
                If ctrl.Length > 0 Then
                    If Me.dte042BRIVIVEL160F010.DateValue.Equals(Date.MinValue) Then
                        ctrl(0).Enabled = False
                    Else
                        ctrl(0).Enabled = True
                    End If
                End If
            Next

            ' Besides the inspection 2 inputs, the two buttons btn062 and btn320 follow the same
            ' rule, enabled only when the second inspection date has a value.
            If Me.dte042BRIVIVEL160F010.DateValue.Equals(Date.MinValue) Then
                btn062BRIVIVEL160F010.Enabled = False
                btn320BRIVIVEL160F010.Enabled = False
            Else
                btn062BRIVIVEL160F010.Enabled = True
                btn320BRIVIVEL160F010.Enabled = True
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>監査３コンボボックス設定</summary>
    Private Sub setInspect3Combo()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setInspect3Combo", "監査３コンボボックス設定")

        Try

            For Each strInspect3 As String In C_INSPECT3
                Dim ctrl() As Windows.Forms.Control
                ctrl = Controls.Find(strInspect3, True)
                If ctrl.Length > 0 Then
                    If Me.dte044BRIVIVEL160F010.DateValue.Equals(Date.MinValue) Then
                        ctrl(0).Enabled = False
                    Else
                        ctrl(0).Enabled = True
                    End If
                End If
            Next

            ' The two buttons btn064 and btn322 are tied to the third inspection date in the same
            ' way.
            If Me.dte044BRIVIVEL160F010.DateValue.Equals(Date.MinValue) Then
                btn064BRIVIVEL160F010.Enabled = False
                btn322BRIVIVEL160F010.Enabled = False
            Else
                btn064BRIVIVEL160F010.Enabled = True
                btn322BRIVIVEL160F010.Enabled = True
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>終了処理</summary>
    Private Function UpdateProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, "UpdateProc", "終了処理")

        Try

            Dim ret As Enum_UpdateStatus
            ' Decides whether closing may continue. False keeps the screen open; True lets
            ' F12KeyProc go on to EndProc.
            ret = updData()
            Select Case ret
                Case Enum_UpdateStatus.CheckError
                    Return False
                Case Enum_UpdateStatus.UpdateError
                    ' After a failed update, confirmation Q0005 is shown with C_MSG_TERM as its
                    ' first insert. Answering No keeps the screen open.
                    If confMsg("Q0005", _
                           New String() {C_MSG_TERM, Nothing}) = MsgBoxResult.No Then  '%p1：終了
                        Return False
                    Else
                        ' Answering yes sets pbForceTerm before True is returned, which records
                        ' that the screen is closing even though the update failed.
                        pbForceTerm = True
                    End If
                ' A normal update needs no extra step and falls through to return True.
                Case Enum_UpdateStatus.UpdateNormal

            End Select

            Return True


        Catch ex As Exception
            Throw
        End Try

    End Function

#Region "public Function"

    ''' <summary>Ｆ８キー押下処理</summary>
    ''' <returns>処理結果 True:正常 False:異常</returns>
    Public Overrides Function F8KeyProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "F8KeyProc", "Ｆ８キー押下処理 Start")

        Try

            ' F8 delegates to setInspectData and reports True whenever that call returns without
            ' an exception.
            setInspectData()
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>Ｆ１０キー押下処理</summary>
    ''' <returns>処理結果 True:正常 False:異常</returns>
    Public Overrides Function F10KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理 Start")

        Try
            With Me.tab050BRIVIVEL160F010
                ' Moves to the next tab and wraps from the last to the first. With 3 tabs, index 2
                ' goes to 0. The new SelectedIndex changes the row range used by setCheckOn,
                ' setCopy2, setCopy3 and setFocusToTop.
                If .SelectedIndex < (.TabPages.Count - 1) Then
                    .SelectedIndex += 1
                Else
                    .SelectedIndex = 0
                End If
            End With
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function


    ''' <summary>Ｆ１２キー押下処理</summary>
    ''' <returns>処理結果 True:正常 False:異常</returns>
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 Start")

        Try

            '更新処理
            If UpdateProc() = False Then
                Return True
            End If

            Call EndProc()

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>職員検索処理（F1）</summary>
    Public Overrides Function StaffFormProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "StaffFormProc", "職員検索処理（F1）")

        Try

            ' ActiveControl must be a TELREMEX.BT_MultiComboBox, because DirectCast throws
            ' InvalidCastException for any other control type. The staff search screen is opened
            ' in eIns mode with the combo's name, its LinkControl and its DoctorFlg, and then the
            ' base handler's result is returned.
            nextForm(New BRIVIVEL030F010(ActiveControl.Name, _
                                    DirectCast(ActiveControl, TELREMEX.BT_MultiComboBox).LinkControl, _
                                    BRIVIVEL030F010.Enum_ExeMode.eIns, _
                                    DirectCast(ActiveControl, TELREMEX.BT_MultiComboBox).DoctorFlg))

            Return MyBase.StaffFormProc()

        Catch ex As Exception
            Throw

        End Try

    End Function

#End Region

End Class
