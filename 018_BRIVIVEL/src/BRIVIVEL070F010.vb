' Shows and edits one patient's basic information as a lending-mode screen, either starting from
' the BRIVIVEL170F010 child screen or from a patient number given at construction. The constructor
' fixes the open and execution modes. Load takes the exclusive status and locks inputs in
' reference mode. Shown either opens the child or fills the screen from the database through
' setUpdScreen. Child results come back through rcvData, which moves the status from new to update
' and reloads, or copies the latest department and dates from the consultation table. FormClosing
' releases the status and hands the result to the owner form through backForm, and ChkData
' validates required fields and date order.
Imports TELREMEX
Imports XCM.BaseLib
Imports XCM.clsDateTime
Imports XCM.clsLib
Imports XCM.clsLibDB
Imports XCM.clsLibFile
Imports XCM.clsMessage
Imports TELREMEX.clsSysMst
Public Class BRIVIVEL070F010

#Region "メンバー変数宣言"
    ''' <summary>
    ''' Decides whether this screen takes and later releases the exclusive status; it starts False,
    ''' but the constructors overwrite it (True by default), and FormClosing resets it to False.
    ''' </summary>
    Private _setstatus As Boolean = False               ' 排他情報とするかしないか 初期値はFalse
    ''' <summary>
    ''' Owner form, cast in Load, or in FormClosing if it is still Nothing; it receives cancel flags
    ''' and the backForm result, and is dropped at the end of FormClosing.
    ''' </summary>
    Private _frm As TELREMEX.frmBase = Nothing               ' 親フォーム（クラス）

#End Region

#Region "イベント定義"
    ''' <summary>
    ''' メニュー（貸出登録）から：患者番号なしの新規（患者番号入力 BRIVIVEL170F010 から始まる）
    ''' </summary>
    Public Sub New()
        ' Starts in Ins mode with no patient number, so the open mode becomes NoPatientNo and
        ' pSetStatus keeps its True default; Shown then opens the BRIVIVEL170F010 child in
        ' eLendIns mode before anything else.
        Me.New(Enum_BRIVIVEL000F030_ExeMode.Ins, Nothing)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pMode"></param>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pGeneral"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pMode As Enum_BRIVIVEL000F030_ExeMode _
                 , ByVal pPatientNo As String _
                 , Optional ByVal pGeneral As String = Nothing _
                 , Optional ByVal pSetStatus As Boolean = True)
        InitializeComponent()
        Me._patientno = pPatientNo
        ' The product mode is fixed here whatever the arguments are.
        Me._prdmode = CInt(Enum_BRIVIVEL000F030_PrdMode.prdL)
        ' Only the presence of a patient number chooses the open mode; both Nothing and an empty
        ' string give NoPatientNo.
        If String.IsNullOrEmpty(pPatientNo) Then
            Me._openmode = Enum_BRIVIVEL000F030_OpenMode.NoPatientNo
        Else
            Me._openmode = Enum_BRIVIVEL000F030_OpenMode.PatientNo
        End If
        ' The execution mode is stored as given, but setUpdScreen may later change it to Ins or
        ' Upd.
        Me._exemode = pMode
        Me._general = pGeneral
        Me._setstatus = pSetStatus
    End Sub

    Private Sub BRIVIVEL070F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Skips all setup in the designer or when the load error flag is already set, so no status
        ' is taken in those cases.
        If Me.DesignMode OrElse Me._errloadflg Then Return

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面ロード START")
        Try
            ' 親FORM情報
            _frm = CType(Me.Owner, TELREMEX.frmBase)

            ' 排他制御情報設定
            If Me._exemode = Enum_BRIVIVEL000F030_ExeMode.Upd OrElse Me._exemode = Enum_BRIVIVEL000F030_ExeMode.Ref Then
                ' 更新または参照の場合、ステータス開始処理
                If Me._setstatus AndAlso Not String.IsNullOrEmpty(Me._patientno) AndAlso Not Me.setStartStatus(Me._patientno) Then
                    ' In Upd or Ref mode, the status is taken only when status use is on and a
                    ' patient number exists; with an empty number, loading goes on without one. If
                    ' the lock fails, eNotRun is returned and the owner is cancelled. pbExclusive
                    ' is set so that FormClosing skips delStartStatus for a status this form does
                    ' not hold.
                    Me.setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eNotRun, Nothing)
                    _frm.setCancelFlg(True)
                    pbExclusive = True
                    ' 当ファームを閉じる
                    Me.EndProc()
                    Return
                End If
            Else
                ' 新規の場合は、開始処理
                If Me._setstatus AndAlso String.IsNullOrEmpty(Me._patientno) AndAlso Not Me.setStartStatus(True) Then
                    ' In other modes, setStartStatus(True) runs only when no patient number was
                    ' given, so an Ins call with a number takes no status here; a failure is
                    ' handled the same way as above.
                    Me.setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eNotRun, Nothing)
                    _frm.setCancelFlg(True)
                    pbExclusive = True
                    ' 当ファームを閉じる
                    Me.EndProc()
                    Return
                End If
            End If

            setInitScreen()

            ' These are the defaults for a new patient: register shows the add text and delete is
            ' disabled. setUpdScreen later switches to the update text and enables delete when a
            ' record exists.
            btn004BRIVIVEL000F030.Enabled = True
            btn004BRIVIVEL000F030.Text = CST_ADD_TEXT                 ' 登録　（写です。）
            btn005BRIVIVEL000F030.Enabled = False               ' 患者削除
            btn006BRIVIVEL000F030.Text = CST_EXIT_TEXT                ' 終　了
            ' Reference mode makes every editable control read-only and hides register and delete,
            ' leaving only viewing and exit.
            If Me._exemode = Enum_BRIVIVEL000F030_ExeMode.Ref Then
                Me.Text = "【参照】" & Me.Text ' 【参照】
                txt011BRIVIVEL000F030.CanInput = False
                txt013BRIVIVEL000F030.CanInput = False
                txt015BRIVIVEL000F030.CanInput = False
                txt017BRIVIVEL000F030.CanInput = False
                txt019BRIVIVEL000F030.CanInput = False
                txt021BRIVIVEL000F030.CanInput = False
                cmb023BRIVIVEL000F030.CanInput = False
                dte026BRIVIVEL000F030.CanInput = False
                txt028BRIVIVEL000F030.CanInput = False
                dte030BRIVIVEL000F030.CanInput = False
                dte032BRIVIVEL000F030.CanInput = False
                dte034BRIVIVEL000F030.CanInput = False
                btn004BRIVIVEL000F030.Visible = False
                btn005BRIVIVEL000F030.Visible = False
                cmb043BRIVIVEL000F030.CanInput = False
            End If
        Catch ex As Exception
            ' Any load error is reported and the form closes; the owner is cancelled only if the
            ' cast succeeded and _frm is set.
            ErrorProc(ex, True)
            If _frm IsNot Nothing Then
                _frm.setCancelFlg(True)
            End If
            ' 当ファームを閉じる
            Me.EndProc()
        End Try
    End Sub

    Private Sub BRIVIVEL070F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me.DesignMode OrElse Me._errloadflg Then Return

        If String.IsNullOrEmpty(_patientno) Then
            log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面表示 START")
        Else
            log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "患者番号：" & _patientno & " 画面表示 START")
        End If
        Try
            ' Without a number the screen stays empty while the child collects or creates a
            ' patient; its result returns through rcvData under the key CST_BRIVIVEL170F010.
            If String.IsNullOrEmpty(_patientno) Then
                ' 患者番号未設定は、新規表示

                btn006BRIVIVEL000F030.Text = CST_EXIT_TEXT                ' 終　了
                ' 身分その他情報登録画面
                frmBRIVIVEL170F010 = Nothing
                ' The field is cleared and recreated so each display uses a fresh child instance.
                frmBRIVIVEL170F010 = New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eLendIns)
                nextForm(frmBRIVIVEL170F010)
                frmBRIVIVEL170F010.Select()
            Else
                ' The number goes into txt047 first because setUpdScreen reads its lookup key from
                ' that text box.
                txt047BRIVIVEL000F030.Text = _patientno

                ' DB情報で画面内容を更新する（既存）
                setUpdScreen()

                ' Focus goes to the first name field, except in reference mode, where inputs are
                ' read-only and focus stays on the patient number.
                If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then
                    txt011BRIVIVEL000F030.Select()
                Else
                    txt047BRIVIVEL000F030.Select()
                End If

                ' NOTE この後、収集担当部署情報（arXTM_SUBJECT_CONSULTATION_Mng)を利用するので、この位置で行わなければならない
                ' システム制御情報
                Dim cli As New clsXTM_SUBJECT_CONSULTATION
                ' The same patient number text is passed as both arguments; the resulting table is
                ' what rcvData sorts when BRIVIVEL260F010 returns OK.
                arXTM_SUBJECT_CONSULTATION_Mng = cli.getDispClm(txt047BRIVIVEL000F030.Text, txt047BRIVIVEL000F030.Text)

                btn006BRIVIVEL000F030.Text = CST_EXIT_TEXT
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            ' Unlike Load, an error here closes the form without setting the owner's cancel flag.
            Me.EndProc()
        End Try

    End Sub

    Private Sub BRIVIVEL070F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "フォームクロージング START")
        Dim deRet = New DictionaryEntry
        Try

            ' 排他制御情報削除
            If _setstatus AndAlso pbExclusive = False Then
                ' The status is released only when status use is on and Load did not stop on a
                ' lock failure (pbExclusive still False).
                delStartStatus()
            End If

        Catch exx As Exception
            ErrorProc(exx, True)
        Finally
            ' Errors while returning the result are swallowed, so the fields below are always
            ' cleared.
            Try

                ' The result entry carries this form's Name as the key and _retData as the value.
                deRet = New DictionaryEntry(Me.Name, Me._retData)

                Me.setCloseFlg()

                ' 戻り先FORMのDataReceiveメソッドの呼び出し
                If _frm Is Nothing Then _frm = CType(Me.Owner, TELREMEX.frmBase)
                ' A load error forces the owner's cancel flag whatever _retFlg holds.
                If _errloadflg = True Then
                    _frm.setCancelFlg(True)
                End If
                _frm.Select()

                ' Only an OK return flag passes True to backForm; every other flag passes False
                ' with the same entry.
                If CInt(_retFlg) = CStr(Enum_FormReturn.OK) Then
                    _frm.backForm(True, _retFlg, deRet)
                Else
                    _frm.backForm(False, _retFlg, deRet)
                End If
            Catch exx As Exception

            End Try

            deRet = Nothing
            _setstatus = False
            _frm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Handles a child screen's return; de.Key names the child that returned and selects the
    ''' branch.
    ''' </summary>
    Public Overrides Sub rcvData(ret As TELREMEX.frmBase.Enum_FormReturn, de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "戻り処理 START")
        Try


            Select Case de.Key
                Case CST_BRIVIVEL170F010
                    ' 身分その他情報登録画面


                    If (frmBRIVIVEL170F010 IsNot Nothing) Then
                        ' The child is disposed and cleared before its result is used, so a retry
                        ' below builds a new instance.
                        frmBRIVIVEL170F010.Dispose()
                    End If
                    frmBRIVIVEL170F010 = Nothing                  ' 身分その他情報登録画面
                    ' On OK, de.Value is cast to datQUAVOTEC_BASICINFO_OneRec and its PATIENT_NO
                    ' becomes the status key in updStartStatus. If that call fails, the child is
                    ' reopened; when _setstatus is False, no status change happens and the screen
                    ' loads directly.
                    If ret = Enum_FormReturn.OK Then
                        ' ステータス変更（新規->更新）
                        If _setstatus AndAlso Not Me.updStartStatus(CType(de.Value, datQUAVOTEC_BASICINFO_OneRec).PATIENT_NO) Then
                            ' 身分その他情報登録画面
                            frmBRIVIVEL170F010 = New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eLendIns)
                            nextForm(frmBRIVIVEL170F010)
                            frmBRIVIVEL170F010.Select()
                        Else
                            ' Same button defaults as a new load, until setUpdScreen finds a
                            ' stored record.
                            btn004BRIVIVEL000F030.Enabled = True
                            btn004BRIVIVEL000F030.Text = CST_ADD_TEXT                 ' 登録　（写です。）
                            btn005BRIVIVEL000F030.Enabled = False               ' 患者削除

                            ' The returned number is placed in txt047 before setUpdScreen, as in
                            ' the Shown path, then the consultation table is reloaded for this
                            ' patient.
                            txt047BRIVIVEL000F030.Text = CType(de.Value, datQUAVOTEC_BASICINFO_OneRec).PATIENT_NO
                            ' DB情報で画面内容を更新する
                            setUpdScreen()
                            txt011BRIVIVEL000F030.Select()

                            ' システム制御情報
                            Dim cli As New clsXTM_SUBJECT_CONSULTATION
                            arXTM_SUBJECT_CONSULTATION_Mng = cli.getDispClm(txt047BRIVIVEL000F030.Text, txt047BRIVIVEL000F030.Text)
                        End If

                    ElseIf ret = Enum_FormReturn.CANSEL Then
                        ' Cancelling the child closes this screen too, which passes through
                        ' FormClosing.
                        EndProc()
                    End If

                Case GetType(BRIVIVEL260F010).Name
                    ' 患者転棟転科履歴
                    If ret = Enum_FormReturn.OK Then
                        ' An empty table leaves the fields unchanged. Example: rows (2020/03/01,
                        ' B), (2021/07/10, C) and (2021/07/10, A) sort to A, C, B by date
                        ' descending then department ascending, so the A row fills the department
                        ' combo and both dates.
                        If arXTM_SUBJECT_CONSULTATION_Mng.Rows.Count > 0 Then
                            Dim v = New DataView(arXTM_SUBJECT_CONSULTATION_Mng)
                            v.Sort = "FINALHSPVST_DT DESC , DEPT_CD ASC"
                            cmb043BRIVIVEL000F030.Text = CStr(v(0)(1))     ' 診療科コード
                            ' 直近入院日　（病院入院日付）
                            If IsDBNull(v(0)(3)) Then
                                ' A DBNull date becomes MinValue, which the screen and ChkData
                                ' treat as no date.
                                dte030BRIVIVEL000F030.DateValue = DateTime.MinValue
                            Else
                                dte030BRIVIVEL000F030.DateValue = CDate(v(0)(3))
                            End If
                            ' 直近退院日　（病院出院日付）
                            If IsDBNull(v(0)(5)) Then
                                dte032BRIVIVEL000F030.DateValue = DateTime.MinValue
                            Else
                                dte032BRIVIVEL000F030.DateValue = CDate(v(0)(5))
                            End If
                        End If
                    End If
                ' Returns from any other screen are ignored.
                Case Else

            End Select


        Catch ex As Exception
            ' Errors are rethrown unchanged to the caller.
            Throw
        Finally

        End Try
    End Sub
#End Region

#Region "画面制御"

    ''' <summary>
    ''' Every field is cleared, including the patient number; combos are reset through setComboValue
    ''' and dates are set to MinValue as the empty marker.
    ''' </summary>
    Protected Overrides Sub setClearScreen()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面情報初期化 START")

        Try

            txt047BRIVIVEL000F030.Text = Nothing
            txt011BRIVIVEL000F030.Text = Nothing
            txt013BRIVIVEL000F030.Text = Nothing
            txt015BRIVIVEL000F030.Text = Nothing
            txt017BRIVIVEL000F030.Text = Nothing
            txt019BRIVIVEL000F030.Text = Nothing
            txt021BRIVIVEL000F030.Text = Nothing
            cliCom.setComboValue(cmb023BRIVIVEL000F030, Nothing)
            dte026BRIVIVEL000F030.DateValue = DateTime.MinValue
            txt028BRIVIVEL000F030.Text = Nothing
            dte030BRIVIVEL000F030.DateValue = DateTime.MinValue
            dte032BRIVIVEL000F030.DateValue = DateTime.MinValue
            dte034BRIVIVEL000F030.DateValue = DateTime.MinValue
            lbl036BRIVIVEL000F030.Text = Nothing
            lbl038BRIVIVEL000F030.Text = Nothing
            lbl040BRIVIVEL000F030.Text = Nothing
            cliCom.setComboValue(cmb043BRIVIVEL000F030, Nothing)
            lbl045BRIVIVEL000F030.Text = Nothing
            lbl046BRIVIVEL000F030.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 更新前画面内容を保存メモリに保持
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setMemoryData(ByRef datBasic As datBRIVIVEL000F030_Basicinfo, ByRef datDeath As datBRIVIVEL000F030_Death)
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, " 画面の内容を保存メモリに保持 START")

        Try
            ' Replaces the caller's variables through ByRef with a fresh snapshot of the screen;
            ' this screen never supplies a death record, so that one is always Nothing.
            datBasic = New datBRIVIVEL000F030_Basicinfo             ' QUAVOTEC_BASICINFOレイアウト
            datDeath = Nothing             ' QUAVOTEC_DEATHレイアウト
            With datBasic
                .PATIENT_NO = txt047BRIVIVEL000F030.Text
                .PATIENT_NM = txt011BRIVIVEL000F030.Text
                .PREVIOUS1_NM = txt013BRIVIVEL000F030.Text
                .PREVIOUS2_NM = txt015BRIVIVEL000F030.Text
                .PATIENT_KNM = txt017BRIVIVEL000F030.Text
                .PREVIOUS1_KNM = txt019BRIVIVEL000F030.Text
                .PREVIOUS2_KNM = txt021BRIVIVEL000F030.Text
                .GENDER_CD = cmb023BRIVIVEL000F030.Text
                .BIRTH_DT = dte026BRIVIVEL000F030.DateValue
                .REMARKS = txt028BRIVIVEL000F030.Text
                .FIRSTHSPVST_DT = dte030BRIVIVEL000F030.DateValue
                .LASTHSPVST_DT = dte032BRIVIVEL000F030.DateValue
                .LASTLEFTHSP_DT = dte034BRIVIVEL000F030.DateValue
                .LASTDEPT_CD = cmb043BRIVIVEL000F030.Text
            End With
        Catch ex As Exception
            Throw
        End Try
        ' 呼び出し元に制御を戻す
    End Sub

    ''' <summary>
    ''' DB情報で画面内容を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setUpdScreen()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "DB情報で画面内容を更新する START")

        Dim rec As datQUAVOTEC_BASICINFO_OneRec = Nothing
        Try

            ' The lookup key is whatever txt047 currently holds.
            rec = cliQUAVOTEC_BASICINFO.getPatientOneRec(txt047BRIVIVEL000F030.Text)
            If rec Is Nothing Then
                ' In reference mode, a missing record shows an error and snapshots the unchanged
                ' screen as the undo baseline, then exits without touching any field.
                If _exemode = Enum_BRIVIVEL000F030_ExeMode.Ref Then
                    Me.showMsg("E0003", {"患者情報が存在しない", "表示", "画面を再度開き直して、処理を行ってください。"})
                    ' 復元用のメモリ情報を再設定(アンドゥを行うため)
                    setMemoryData(datSAVE_BASICINFO, datSAVE_DEATH)
                    Exit Sub
                Else
                    ' 実行モードを新規登録に変更
                    _exemode = Enum_BRIVIVEL000F030_ExeMode.Ins
                    rec = New datQUAVOTEC_BASICINFO_OneRec
                    rec.PATIENT_NO = txt047BRIVIVEL000F030.Text
                    rec.PATIENT_NM = Nothing
                End If
            Else
                ' 参照モードでない場合「更新」モード
                If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then _exemode = Enum_BRIVIVEL000F030_ExeMode.Upd
                ' A found record moves the screen to Upd (Ref stays Ref); register shows the
                ' update text and delete becomes enabled.
                btn004BRIVIVEL000F030.Enabled = True
                btn004BRIVIVEL000F030.Text = CST_UPD_TEXT                 ' 登録　（写です。）
                btn005BRIVIVEL000F030.Enabled = True               ' 患者削除
            End If
            ' After the fields are filled, the displayed values are snapshotted through
            ' setMemoryData as the pre-update baseline.
            With rec
                ' データを画面に表示
                txt011BRIVIVEL000F030.Text = .PATIENT_NM
                txt013BRIVIVEL000F030.Text = .PREVIOUS1_NM
                txt015BRIVIVEL000F030.Text = .PREVIOUS2_NM
                txt017BRIVIVEL000F030.Text = .PATIENT_KNM
                txt019BRIVIVEL000F030.Text = .PREVIOUS1_KNM
                txt021BRIVIVEL000F030.Text = .PREVIOUS2_KNM
                cliCom.setComboValue(cmb023BRIVIVEL000F030, .GENDER_CD)
                dte026BRIVIVEL000F030.DateValue = .BIRTH_DT
                txt028BRIVIVEL000F030.Text = .REMARKS
                dte030BRIVIVEL000F030.DateValue = .FIRSTHSPVST_DT
                dte032BRIVIVEL000F030.DateValue = .LASTHSPVST_DT
                dte034BRIVIVEL000F030.DateValue = .LASTLEFTHSP_DT
                cliCom.setComboValue(cmb043BRIVIVEL000F030, .LASTDEPT_CD)
                ' MinValue means no timestamp, so the label is blanked; the last update shows date
                ' and time in the general "G" format, and the other two show the date only.
                If .LASTUPD_DT.Equals(DateTime.MinValue) Then
                    lbl036BRIVIVEL000F030.Text = Nothing
                Else
                    lbl036BRIVIVEL000F030.Text = .LASTUPD_DT.ToString("G")
                End If
                If .DATA_CAPTURE_DT.Equals(DateTime.MinValue) Then
                    lbl038BRIVIVEL000F030.Text = Nothing
                Else
                    lbl038BRIVIVEL000F030.Text = .DATA_CAPTURE_DT.ToString("yyyy/MM/dd")
                End If
                If .NEW_REG_DT.Equals(DateTime.MinValue) Then
                    lbl040BRIVIVEL000F030.Text = Nothing
                Else
                    lbl040BRIVIVEL000F030.Text = .NEW_REG_DT.ToString("yyyy/MM/dd")
                End If
                lbl045BRIVIVEL000F030.Text = .LASTUPDUSER_CD       ' 更新者
                ' The staff code and the name looked up from it are shown side by side.
                lbl046BRIVIVEL000F030.Text = getStaffName(.LASTUPDUSER_CD)
            End With
            ' 更新前の源情報保持
            setMemoryData(datSAVE_BASICINFO, datSAVE_DEATH)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "チェック関連"

    ''' <summary>
    ''' 入力済みの内容をチェックする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ChkData() As Boolean
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "入力チェック START")
        Try

            ' Child control validation runs first; if any control fails, the method returns False
            ' before any error is listed.
            If Me.ValidateChildren = False Then
                Return False
            End If

            ' 必須入力チェック

            If String.IsNullOrEmpty(txt011BRIVIVEL000F030.Text) Then ' 漢字氏名（必須）
                ' Each required-field error is added with E0001 and its label text, and all errors
                ' are collected before anything is shown.
                addErrList("E0001", txt011BRIVIVEL000F030.Name, lbl010BRIVIVEL000F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(txt017BRIVIVEL000F030.Text) Then ' カナ氏名（必須）
                addErrList("E0001", txt017BRIVIVEL000F030.Name, lbl016BRIVIVEL000F030.Text, Nothing)
            End If
            If String.IsNullOrEmpty(cmb023BRIVIVEL000F030.Text) Then ' 性別(コード)（必須）
                addErrList("E0001", cmb023BRIVIVEL000F030.Name, lbl022BRIVIVEL000F030.Text, Nothing)
            End If
            ' 生年月日、最終入院日、直近入院日、直近退院日の比較
            If dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) Then
                ' A missing birth date counts as a required-field error.
                addErrList("E0001", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text, Nothing)
            End If

            ' Each date pair is compared only when both dates are set, and equal dates pass.
            ' Example: birth 2000/05/01 with 030 at 1999/12/01 makes Compare positive, so E0006 is
            ' added on the birth field, naming both labels.
            If Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso Not dte030BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) Then
                If DateTime.Compare(dte026BRIVIVEL000F030.DateValue, dte030BRIVIVEL000F030.DateValue) > 0 Then
                    addErrList("E0006", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text & "、" & lbl029BRIVIVEL000F030.Text, {lbl025BRIVIVEL000F030.Text & "、" & lbl029BRIVIVEL000F030.Text, Nothing})
                End If
            End If
            If Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso Not dte032BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) Then
                If DateTime.Compare(dte026BRIVIVEL000F030.DateValue, dte032BRIVIVEL000F030.DateValue) > 0 Then
                    addErrList("E0006", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, {lbl025BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, Nothing})
                End If
            End If
            If Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso Not dte034BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) Then
                If DateTime.Compare(dte026BRIVIVEL000F030.DateValue, dte034BRIVIVEL000F030.DateValue) > 0 Then
                    addErrList("E0006", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text & "、" & lbl033BRIVIVEL000F030.Text, {lbl025BRIVIVEL000F030.Text & "、" & lbl033BRIVIVEL000F030.Text, Nothing})
                End If
            End If

            ' 030 must not be later than 032; 034 is compared only with the birth date.
            If Not dte030BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso Not dte032BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) Then
                If DateTime.Compare(dte030BRIVIVEL000F030.DateValue, dte032BRIVIVEL000F030.DateValue) > 0 Then
                    addErrList("E0006", dte030BRIVIVEL000F030.Name, lbl029BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, {lbl029BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, Nothing})
                End If
            End If

            ' If any error was listed, nextErrForm is called and the check fails; otherwise it
            ' passes.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "その他"

#End Region

End Class
