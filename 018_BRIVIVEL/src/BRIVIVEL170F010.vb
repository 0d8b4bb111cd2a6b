' Takes a patient number, typed or read from a barcode, and resolves it to a patient record that
' the owning form receives when this dialog closes. The execution mode passed to the constructor
' decides the branch throughout. The two lend modes look up a basic-info record. The two medical
' modes look up the plus record, take a start status for that patient, and may also resolve a
' history number and a CH number. Confirmation runs setPatientNo, which calls chkInput and, for
' barcodes, chkBarcode, then stores the outcome in the ret fields and calls EndProc. FormClosing
' reads those fields, releases the start status, saves the remembered radio choices and passes a
' DictionaryEntry to the owner through backForm, while child forms report back through rcvData
' keyed by the screen ID constants.
Imports TELREMEX
Imports TELREMEX.clsConst

''' <summary>
''' The F1, F7, F12, Enter and End key handlers and rcvData override members of BRIVIVEL000F010, so
''' the base form decides when they run; this class supplies only what each one does on this screen.
''' </summary>
Public Class BRIVIVEL170F010
    Inherits BRIVIVEL000F010

    ''' <summary>参照【表示名】</summary>
    Private Const CST_DISP_REFERENCE As String = "【参照】"

#Region "メンバー変数"
    ''' <summary>親フォーム</summary>
    Private mFrm As frmBase
    ''' <summary>排他処理実施フラグ( True:未実施  False:実施済 )</summary>
    Private pbExclusive As Boolean = True
    ''' <summary>フォーム動作モード</summary>
    Private eMode As Enum_ExeMode

    ''' <summary>画面起動時に取得した患者情報</summary>
    Private ePatientNo As String = Nothing
    ''' <summary>戻り値データ</summary>
    Private retArData As ArrayList = Nothing
    ''' <summary>戻り値外部処理フラグ( 子側で設定 )</summary>
    Private retStrExeFlg As Enum_FormReturn = Enum_FormReturn.NONE
    ''' <summary>戻り値患者情報基本レコード</summary>
    Private retDatBasicInfo As datQUAVOTEC_BASICINFO_OneRec = Nothing
    ''' <summary>戻り値患者情報基本レコード(エクスラテなし)</summary>
    Private retDatBasicInfoPlus As datQUAVOTEC_BASICINFO_PLUS_OneRec = Nothing
    ''' <summary>戻り値 科歴番号</summary>
    Private retHspHistoryNo As Integer = 0
    ''' <summary>戻り値 CH番号</summary>
    Private retChNo As Integer = 0
    ''' <summary>戻り値 画面構成タイプ</summary>
    Private retSetUpMode As Enum_BRIVIVEL170F010_SetUpMode = Enum_BRIVIVEL170F010_SetUpMode.HspCh
    ''' <summary>初回表示フラグ</summary>
    Private pbShown As Boolean = False
    ''' <summary>初期処理用フラグ</summary>
    Private pbInit As Boolean = True

    ''' <summary>患者検索画面</summary>
    Private frmBRIVIVEL010F010 As BRIVIVEL010F010 = Nothing
    ''' <summary>患者・科歴情報登録画面</summary>
    Private frmBRIVIVEL180F010 As BRIVIVEL180F010 = Nothing
    ''' <summary>バーコードテーブルレコード</summary>
    Private datBarcodeRec As datBARCODE = Nothing

    ''' <summary>前回値コントロール保持配列</summary>
    Private LastValueCtl() As String = {}
#End Region

#Region "定数定義"
    '--------------------------------------
    ' 呼び出し画面ID
    '--------------------------------------
    ''' <summary>戻り値受信 患者検索画面からの戻り時</summary>
    Private Const CST_SHOW_BRIVIVEL010F010_ID As String = "BRIVIVEL010F010"
    ''' <summary>戻り値受信 患者・科歴情報登録画面からの戻り時</summary>
    Private Const CST_SHOW_BRIVIVEL180F010_ID As String = "BRIVIVEL180F010"

    '--------------------------------------
    ' ボタンコントロール表示名
    '--------------------------------------
    ''' <summary>患者番号ボタン表示名</summary>
    Private Const CST_BUTTONFACE_PID As String = "患者番号"
    ''' <summary>バーコードボタン表示名</summary>
    Private Const CST_BUTTONFACE_BARCODE As String = "バーコード"

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pmode">フォーム動作モード</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pmode As Enum_ExeMode)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' The mode is fixed for the form's lifetime. Load, Shown, chkInput, setPatientNo,
        ' FormClosing, rcvData and execBRIVIVEL010F010 all branch on it.
        eMode = pmode
        ' pbInit starts as True, so the radio CheckedChanged handlers ignore any events raised
        ' while InitializeComponent sets up the controls. It is cleared only after construction,
        ' so later changes, including restored last values, do reach the handlers.
        pbInit = False
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pmode">フォーム動作モード</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pmode As Enum_ExeMode, ByVal pPatientNo As String)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        eMode = pmode
        ' ePatientNo fills the field on Load in the lend modes and is the value that execLastCopy
        ' copies back. With the first constructor it stays Nothing, so the copy button and the End
        ' key leave the field as it is.
        ePatientNo = pPatientNo
        pbInit = False
    End Sub

#End Region

#Region "EventArgs"

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL170F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every handler and routine logs its start at NRM level, so the log shows the sequence of
        ' steps the user took.
        log(clsSysMst.logLevel.NRM, "BRIVIVEL170F010_Load", "フォームを開くイベント START")
        Dim mBmp As clsBmp = Nothing

        Try

            ' Owner becomes the parent form that receives the result. Shown uses mFrm.Name as the
            ' key for the remembered values, and FormClosing calls back only when mFrm is set.
            mFrm = Me.Owner

            '----------------------------------------
            ' ラベル表示設定
            '----------------------------------------
            btn001BRIVIVEL170F010.ForeColor = CST_REQUIRED_COLOR

            ' Lend modes prefill the constructor's number and hide the copy button and both radio
            ' groups. Medical modes show the copy button and the set-up group, and show the
            ' input-method group only when environment setting ENV_00123 equals "1".
            Select Case eMode
                Case Enum_ExeMode.eLendIns, Enum_ExeMode.eLendReference
                    Me.msk002BRIVIVEL170F010.Text = ePatientNo
                    Me.btn003BRIVIVEL170F010.Visible = False
                    Me.grp004BRIVIVEL170F010.Visible = False
                    Me.grp007BRIVIVEL170F010.Visible = False
                Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                    mBmp = New clsBmp
                    Me.btn003BRIVIVEL170F010.Image = mBmp.getBmp(clsBmp.Enum_BmpType.Copy)
                    Me.btn003BRIVIVEL170F010.Visible = True
                    Me.grp004BRIVIVEL170F010.Visible = True
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00123) = CStr(1) Then
                        Me.grp007BRIVIVEL170F010.Visible = True
                    Else
                        Me.grp007BRIVIVEL170F010.Visible = False
                    End If
            End Select

            '------------------------------
            ' 参照の場合、タイトルを書き換え
            '------------------------------
            Select Case eMode
                ' Reference modes prefix the caption, so a title "X" becomes "【参照】X". Reference
                ' and insert modes otherwise follow the same paths.
                Case Enum_ExeMode.eMedicalReference, Enum_ExeMode.eLendReference
                    Me.Text = CST_DISP_REFERENCE & Me.Text
            End Select

        Catch ex As Exception
            ' A failure during Load is reported and the form is ended rather than left half set
            ' up.
            ErrorProc(ex, True)
            MyBase.EndProc()
        Finally
            mBmp = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' フォーム初回起動時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL170F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        log(clsSysMst.logLevel.NRM, "BRIVIVEL170F010_Shown", "フォーム初回起動時のイベント START")

        Dim lastValueList As ArrayList = Nothing
        Try
            '前回選択項目をロード
            Select Case eMode
                Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                    ' Only the radio names of visible groups are collected, so a hidden group is
                    ' neither restored nor saved. If no group is visible, LastValueCtl stays the
                    ' empty array it was initialised to.
                    lastValueList = New ArrayList()
                    If grp004BRIVIVEL170F010.Visible Then
                        lastValueList.Add(rdo005BRIVIVEL170F010.Name)
                        lastValueList.Add(rdo006BRIVIVEL170F010.Name)
                    End If
                    If grp007BRIVIVEL170F010.Visible Then
                        lastValueList.Add(rdo008BRIVIVEL170F010.Name)
                        lastValueList.Add(rdo009BRIVIVEL170F010.Name)
                    End If
                    If lastValueList.Count > 0 Then
                        Me.LastValueCtl = DirectCast(lastValueList.ToArray(GetType(String)), String())
                    End If

                    ' Values are restored under the owner's name, so each calling screen keeps its
                    ' own last choice. If restoring changes a radio's Checked state, its
                    ' CheckedChanged handler runs, so retSetUpMode and the mask follow the
                    ' restored choice.
                    LoadLastValue(Me.LastValueCtl, mFrm.Name)
            End Select

            Me.msk002BRIVIVEL170F010.Focus()
            Me.msk002BRIVIVEL170F010.SelectAll()
            ' pbShown marks that start-up finished. FormClosing builds a result for the owner only
            ' when it is True; otherwise it reports a cancel with no data.
            pbShown = True
        Catch ex As Exception
            ErrorProc(ex, True)
            MyBase.EndProc()
        Finally
            lastValueList = Nothing
        End Try
    End Sub

#Region "ボタンクリックイベント"
    ''' <summary>
    ''' 患者番号ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn001BRIVIVEL170F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL170F010.Click
        log(clsSysMst.logLevel.NRM, "btn001BRIVIVEL170F010_Click", "患者番号ボタンクリックイベント START")
        Try
            ' Opens the child search form. Its reply is handled in rcvData under
            ' CST_SHOW_BRIVIVEL010F010_ID, and the return value is not used here.
            execBRIVIVEL010F010()

            Me.msk002BRIVIVEL170F010.Focus()
            Me.msk002BRIVIVEL170F010.SelectAll()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 前回複写ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn003BRIVIVEL170F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn003BRIVIVEL170F010.Click
        log(clsSysMst.logLevel.NRM, "btn003BRIVIVEL170F010_Click", "前回複写ボタンクリックイベント START")
        Try
            ' Restores the number given to the constructor. The Shown and FormClosing paths are
            ' unaffected.
            execLastCopy()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 「閉じる」ボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリックイベント START")

        Try
            ' Closing returns no patient. CANSEL tells the owner that nothing was chosen.
            retDatBasicInfo = Nothing
            retStrExeFlg = Enum_FormReturn.CANSEL
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 「了解」ボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "了解ボタンクリックイベント START")
        Try
            ' The OK button, F7, and Enter on a non-empty number field all go through
            ' setPatientNo, so every confirmation path shares the same checks.
            setPatientNo()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "ラジオボタンクリックイベント"

    ''' <summary>
    ''' 入退・科歴一覧ラジオボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo005BRIVIVEL170F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo005BRIVIVEL170F010.CheckedChanged
        ' Switching a radio pair fires CheckedChanged on both buttons. Only the newly checked one
        ' acts, and nothing acts while pbInit is set.
        If pbInit OrElse Me.rdo005BRIVIVEL170F010.Checked = False Then Exit Sub

        log(clsSysMst.logLevel.NRM, "rdo005BRIVIVEL170F010_CheckedChanged", "入退・科歴一覧ラジオボタンクリック START")
        Try
            ' The chosen layout is returned only in the medical modes, as the fourth item of
            ' retArData built in setPatientNo. It defaults to HspCh when neither radio is ever
            ' switched.
            retSetUpMode = Enum_BRIVIVEL170F010_SetUpMode.HspCh
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 科歴一覧ラジオボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo006BRIVIVEL170F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo006BRIVIVEL170F010.CheckedChanged
        If pbInit OrElse Me.rdo006BRIVIVEL170F010.Checked = False Then Exit Sub

        log(clsSysMst.logLevel.NRM, "rdo006BRIVIVEL170F010_CheckedChanged", "科歴一覧ラジオボタンクリック START")
        Try
            ' Ch is the other value of the same set-up mode. It ends up in retArData exactly as
            ' HspCh does.
            retSetUpMode = Enum_BRIVIVEL170F010_SetUpMode.Ch
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' キーボード入力ラジオボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo008BRIVIVEL170F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo008BRIVIVEL170F010.CheckedChanged
        ' Both input-method radios call the same routine, which reads rdo008 alone to decide
        ' between typed and barcode input.
        If pbInit OrElse Me.rdo008BRIVIVEL170F010.Checked = False Then Exit Sub

        log(clsSysMst.logLevel.NRM, "rdo008BRIVIVEL170F010_CheckedChanged", "キーボード入力ラジオボタンクリック START")
        Try
            setPatientNoLength()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' バーコード入力ラジオボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo009BRIVIVEL170F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo009BRIVIVEL170F010.CheckedChanged
        If pbInit OrElse Me.rdo009BRIVIVEL170F010.Checked = False Then Exit Sub

        log(clsSysMst.logLevel.NRM, "rdo009BRIVIVEL170F010_CheckedChanged", "バーコード入力ラジオボタンクリック START")
        Try
            ' The field is cleared as part of the switch, so any half-entered value is lost when
            ' the input method changes.
            setPatientNoLength()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' フォームクローズ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL170F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "BRIVIVEL170F010_FormClosing", "メモリ解放 START")
        Dim retDe As New DictionaryEntry
        Try
            ' pbExclusive is False only after setPatientNo obtained the start status for this
            ' patient. It is released here and reset to True, so a second pass through this
            ' handler does not release it again.
            If pbExclusive = False Then
                Me.delStartStatus(retDatBasicInfoPlus.PATIENT_NO)
                pbExclusive = True
            End If

            ' Child forms created by this dialog are disposed with it, including one that never
            ' replied.
            If Not frmBRIVIVEL010F010 Is Nothing Then
                frmBRIVIVEL010F010.Dispose()
            End If
            If Not frmBRIVIVEL180F010 Is Nothing Then
                frmBRIVIVEL180F010.Dispose()
            End If

            If pbShown Then
                ' Remembered radio choices are saved only after a successful confirmation in the
                ' medical modes. A cancelled dialog keeps the previously saved choice.
                If retStrExeFlg = Enum_FormReturn.OK Then
                    Select Case eMode
                        Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                            SaveLastValue(LastValueCtl, mFrm.Name)
                    End Select
                End If

                ' The payload depends on the mode. Lend modes return a
                ' datQUAVOTEC_BASICINFO_OneRec, which is Nothing after a cancel; medical modes
                ' return the four-item retArData. The key is always this form's Name.
                Select Case eMode
                    Case Enum_ExeMode.eLendIns, Enum_ExeMode.eLendReference
                        retDe = New DictionaryEntry(Me.Name, retDatBasicInfo)
                    Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                        retDe = New DictionaryEntry(Me.Name, retArData)
                    Case Else
                        retDe = New DictionaryEntry(Me.Name, Nothing)
                End Select
            End If

            setCloseFlg()
            If Not mFrm Is Nothing Then
                ' The form closed before Shown completed, so the owner is told it was cancelled
                ' and gets no data.
                If pbShown Then
                    mFrm.backForm(False, retStrExeFlg, retDe)
                Else
                    mFrm.setCancelFlg(True)
                    mFrm.backForm(False)
                End If

            End If
        Catch ex As Exception
            ' An exception cancels the close, so the form stays open and the Finally block keeps
            ' all state. The fields are cleared only when the close goes ahead.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            If e.Cancel = False Then
                retDe = Nothing
                Me.LastValueCtl = Nothing
                Me.datBarcodeRec = Nothing
                Me.mFrm = Nothing
                Me.retArData = Nothing
                Me.retStrExeFlg = Enum_FormReturn.NONE
                retDatBasicInfo = Nothing
                retDatBasicInfoPlus = Nothing
                Me.frmBRIVIVEL010F010 = Nothing
                Me.frmBRIVIVEL180F010 = Nothing
            End If

        End Try
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' 患者検索画面起動処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function execBRIVIVEL010F010() As Boolean
        log(clsSysMst.logLevel.NRM, "execBRIVIVEL010F010", "患者検索画面を起動 START")

        Try
            frmBRIVIVEL010F010 = Nothing

            ' The search form is told which side it serves (prdL for lend, prdM for medical) and
            ' which control to fill, by that control's name. Any other mode opens nothing and
            ' returns False.
            Select Case eMode
                Case Enum_ExeMode.eLendIns, Enum_ExeMode.eLendReference
                    frmBRIVIVEL010F010 = New BRIVIVEL010F010(CST_SHOW_BRIVIVEL010F010_ID, Me.msk002BRIVIVEL170F010.Name, BRIVIVEL010F010.Enum_BRIVIVEL010F010_Prd.prdL)
                    Return Me.nextForm(frmBRIVIVEL010F010)
                Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                    frmBRIVIVEL010F010 = New BRIVIVEL010F010(CST_SHOW_BRIVIVEL010F010_ID, Me.msk002BRIVIVEL170F010.Name, BRIVIVEL010F010.Enum_BRIVIVEL010F010_Prd.prdM)
                    Return Me.nextForm(frmBRIVIVEL010F010)
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 前回複写処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub execLastCopy()
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "前回複写処理 START")

        Try
            ' Only the number given to the constructor is copied. Nothing or whitespace leaves the
            ' current text alone, but focus and selection are reset either way.
            If Not String.IsNullOrWhiteSpace(ePatientNo) Then
                Me.msk002BRIVIVEL170F010.Text = ePatientNo
            End If

            Me.msk002BRIVIVEL170F010.Focus()
            Me.msk002BRIVIVEL170F010.SelectAll()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' コントロール値チェック
    ''' </summary>
    ''' <returns>True(エラーなし) / False(エラーあり)</returns>
    ''' <remarks></remarks>
    Private Function chkInput() As Boolean
        log(clsSysMst.logLevel.NRM, "chkInput", "入力チェック START")

        Dim mBarcode As clsBarcode = Nothing
        Try
            ' ValidateChildren runs the Validating handlers of the child controls first. A failure
            ' there stops the check before any error entries are collected.
            If Not Me.ValidateChildren() Then
                Return False
            End If

            Select Case eMode
                Case Enum_ExeMode.eLendIns, Enum_ExeMode.eLendReference
                    ' In lend modes the only check is that the field is not empty. Whether the
                    ' patient exists is decided later in setPatientNo.
                    If String.IsNullOrEmpty(Me.msk002BRIVIVEL170F010.Text) Then
                        addErrList("E0001", Me.msk002BRIVIVEL170F010.Name, Me.btn001BRIVIVEL170F010.ButtonText)
                    End If

                    Exit Select
                Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                    Dim IsCheckRequired As Boolean = True
                    ' IsCheckRequired is always True, so each test compares True with a condition.
                    ' The first branch runs on an empty field, the second when the mask is in
                    ' BARCODE mode, and Else when the number was typed.
                    If IsCheckRequired = String.IsNullOrEmpty(Me.msk002BRIVIVEL170F010.Text) Then
                        addErrList("E0001", Me.msk002BRIVIVEL170F010.Name, Me.btn001BRIVIVEL170F010.ButtonText)
                    ElseIf IsCheckRequired = (Me.msk002BRIVIVEL170F010.MaskMode = BT_Mask.Enm_MaskMode.BARCODE) Then
                        mBarcode = New clsBarcode
                        ' datBarcodeRec is set from getBarcode before chkBarcode runs. chkBarcode
                        ' reads its Byoreki_No, Dept_Cd and Hsp_Dt and may overwrite its
                        ' Patient_No.
                        datBarcodeRec = mBarcode.getBarcode(Me.msk002BRIVIVEL170F010.Text)
                        If chkBarcode() = False Then
                            addErrList("E0015", Me.msk002BRIVIVEL170F010.Name, Me.btn001BRIVIVEL170F010.ButtonText, New String() {"バーコードで読み込まれた患者データ", Nothing})
                        End If
                    Else
                        ' Typed numbers build a bare datBARCODE that holds only Patient_No.
                        ' setPatientNo reads that field in the medical modes, so the record is
                        ' needed even without a barcode.
                        datBarcodeRec = New datBARCODE
                        datBarcodeRec.Patient_No = Me.msk002BRIVIVEL170F010.Text
                    End If

                    Exit Select
            End Select


            'エラーがあれば次の画面へは行かずに自分でメッセージ表示
            If getErrCount() > 0 Then
                ' Errors gathered by addErrList in the branches above are shown together by
                ' nextErrForm. The caller then stops without looking anything up.
                nextErrForm()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        Finally
            mBarcode = Nothing

        End Try
    End Function

    ''' <summary>
    ''' バーコードチェック処理
    ''' </summary>
    ''' <returns>True(エラーなし) / False(エラーあり)</returns>
    ''' <remarks></remarks>
    Private Function chkBarcode() As Boolean
        log(clsSysMst.logLevel.NRM, "chkBarcode", "バーコードチェック START")

        Dim arlChStatus As ArrayList = Nothing
        Dim arlHspStatus As ArrayList = Nothing
        Dim arlChTbl As ArrayList = Nothing
        Dim arlLendItm As ArrayList = Nothing
        Dim datChKey As datLORRIRIA_CH_KeyRec = Nothing
        Dim datChOneRec As datLORRIRIA_CH_OneRec = Nothing
        Dim datHspKey As datLORRIRIA_HSP_KeyRec = Nothing
        Dim datLendItmRec As datLORRIRIA_LENDITM_OneRec = Nothing
        Try
            ' One clsDB instance serves every lookup. The nested Using blocks dispose the data
            ' classes and the connection on each Return inside them.
            Using dbPara As New clsDB(clsSysMst.ctlConfigData, False)
                Using clsHspStatus As New clsLORRIRIA_HSP
                    Using clsChStatus As New clsLORRIRIA_CH

                        '貸出用バーコードテーブルから該当データがあるかをチェック
                        Using clsLendItm As New clsLORRIRIA_LENDITM
                            ' The scanned text is first matched against the LENDITM table. A hit
                            ' supplies the patient, history and CH numbers directly and takes
                            ' precedence over whatever getBarcode produced.
                            arlLendItm = clsLendItm.getLendItemBarcode(dbPara, Me.msk002BRIVIVEL170F010.Text)
                            If Not arlLendItm Is Nothing AndAlso arlLendItm.Count > 0 Then
                                datLendItmRec = DirectCast(arlLendItm(0), datLORRIRIA_LENDITM_OneRec)
                                ' A record is created when getBarcode returned Nothing, so a
                                ' LENDITM hit still leaves a Patient_No for setPatientNo to read.
                                If Me.datBarcodeRec Is Nothing Then
                                    Me.datBarcodeRec = New datBARCODE
                                End If
                                Me.datBarcodeRec.Patient_No = datLendItmRec.PATIENT_NO
                                Me.retHspHistoryNo = datLendItmRec.HSP_HISTORY_NO
                                Me.retChNo = datLendItmRec.CH_NO
                                Return True
                            End If

                            ' If no LENDITM row matched and getBarcode returned Nothing, the
                            ' barcode is rejected and chkInput adds message E0015.
                            If Me.datBarcodeRec Is Nothing Then
                                Return False
                            End If

                            With Me.datBarcodeRec
                                ' A barcode with no Byoreki_No, Dept_Cd or Hsp_Dt names only a
                                ' patient. It is accepted without a history or CH lookup, and
                                ' retHspHistoryNo and retChNo are reset to 0.
                                If .Byoreki_No Is Nothing AndAlso .Dept_Cd Is Nothing AndAlso .Hsp_Dt Is Nothing Then
                                    Me.retHspHistoryNo = 0
                                    Me.retChNo = 0
                                    Return True
                                End If
                            End With

                            'バーコードからCHテーブル検索
                            arlChStatus = clsChStatus.getChKeyBarcode(dbPara, Me.datBarcodeRec)

                            ' The lookups go from most to least specific: a CH key matched by the
                            ' barcode fields, then a history key, then the CH rows under that
                            ' history. The first row of each list is the one used.
                            If arlChStatus.Count > 0 Then
                                datChKey = DirectCast(arlChStatus(0), datLORRIRIA_CH_KeyRec)
                                Me.retHspHistoryNo = datChKey.HSP_HISTORY_NO
                                Me.retChNo = datChKey.CH_NO
                                Return True
                            End If

                            '無ければ科歴チェック(項目が不足していれば科歴との結び付きは無し)
                            arlHspStatus = clsHspStatus.getHspKeyBarcode(dbPara, Me.datBarcodeRec)
                            ' No history match either, so the barcode is rejected.
                            If arlHspStatus.Count = 0 Then
                                Return False
                            End If
                            datHspKey = DirectCast(arlHspStatus(0), datLORRIRIA_HSP_KeyRec)

                            '取得した科歴があればCHテーブル検索
                            arlChTbl = clsChStatus.getChHsp(dbPara, datHspKey.PATIENT_NO, datHspKey.HSP_HISTORY_NO)

                            ' Zero CH rows is an error and one row is used directly. With several
                            ' rows only the history is returned and retChNo is 0, so a history
                            ' holding CH rows 1 and 2 yields that history number and CH 0.
                            Select Case arlChTbl.Count
                                Case 0
                                    '無ければエラー
                                    Return False

                                Case 1
                                    'あればCH情報と設定し遷移
                                    datChOneRec = DirectCast(arlChTbl(0), datLORRIRIA_CH_OneRec)
                                    Me.retHspHistoryNo = datChOneRec.HSP_HISTORY_NO
                                    Me.retChNo = datChOneRec.CH_NO

                                    Return True

                                Case Else
                                    '取得できた科歴から遷移(CH選択が必須であるため)
                                    Me.retHspHistoryNo = datHspKey.HSP_HISTORY_NO
                                    Me.retChNo = 0

                                    Return True
                            End Select
                        End Using
                    End Using
                End Using
            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            arlChStatus = Nothing
            arlHspStatus = Nothing
            arlChTbl = Nothing
            datChKey = Nothing
            datChOneRec = Nothing
            datHspKey = Nothing


        End Try
    End Function

    ''' <summary>
    ''' 患者番号設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPatientNo()
        log(clsSysMst.logLevel.NRM, "setPatientNo", "患者番号設定処理 START")

        Try
            ' chkInput shows its own errors, so a failed check just returns with the dialog still
            ' open.
            If chkInput() = False Then Exit Sub

            '------------------------------
            '患者情報基本データから１レコード取得(患者基本情報)
            '------------------------------
            Using clsQUAVOTEC_BASICINFO As New TELREMEX.clsQUAVOTEC_BASICINFO
                ' Lend modes look up the raw field text and fill retDatBasicInfo. Medical modes
                ' use datBarcodeRec.Patient_No, which chkBarcode may have taken from a LENDITM
                ' row, and fill retDatBasicInfoPlus. Each branch clears the other field, so at
                ' most one is set below.
                Select Case eMode
                    Case Enum_ExeMode.eLendIns, Enum_ExeMode.eLendReference
                        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者番号：" & Me.msk002BRIVIVEL170F010.Text & " 患者番号確定処理 START")
                        retDatBasicInfo = clsQUAVOTEC_BASICINFO.getPatientOneRec(Me.msk002BRIVIVEL170F010.Text)
                        retDatBasicInfoPlus = Nothing

                    Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                        retDatBasicInfo = Nothing
                        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者番号：" & datBarcodeRec.Patient_No & " 患者番号確定処理 START")
                        retDatBasicInfoPlus = clsQUAVOTEC_BASICINFO.getPatientPlusOneRec(datBarcodeRec.Patient_No)

                    Case Else
                        retDatBasicInfo = Nothing
                        retDatBasicInfoPlus = Nothing

                End Select
            End Using

            Dim IsRecordExists As Boolean = True
            ' IsRecordExists is always True. The branches therefore test, in order, whether the
            ' basic record was found and then whether the plus record was found.
            If IsRecordExists = (Not retDatBasicInfo Is Nothing) Then
                '患者情報取得完了フラグON
                retStrExeFlg = Enum_FormReturn.OK

                'データ処理クラスのメモリ解放
                MyBase.EndProc()
            ElseIf IsRecordExists = (Not retDatBasicInfoPlus Is Nothing) Then
                ' setStartStatus is asked to mark this patient. If it returns False the dialog
                ' stays open and this code shows no message; if it returns True, pbExclusive
                ' records that FormClosing must call delStartStatus.
                Dim stsSts As Boolean = setStartStatus(retDatBasicInfoPlus.PATIENT_NO)
                If stsSts = True Then
                    '↓↓更新中ユーザーチェック OK
                    pbExclusive = False
                    '患者情報取得完了フラグON
                    retStrExeFlg = Enum_FormReturn.OK

                    ' The list holds, in order, the plus record, the history number, the CH number
                    ' and the set-up mode. FormClosing passes it to the owner unchanged as the
                    ' DictionaryEntry value.
                    retArData = New ArrayList
                    retArData.Add(retDatBasicInfoPlus)
                    retArData.Add(retHspHistoryNo)
                    retArData.Add(retChNo)
                    retArData.Add(retSetUpMode)

                    'データ処理クラスのメモリ解放
                    MyBase.EndProc()
                End If

            Else
                ' No record was found. Only eLendIns offers to create one in place, and
                ' eMedicalIns with a typed number opens the registration form; every other case,
                ' including both reference modes, shows message I0005.
                Select Case eMode
                    Case Enum_ExeMode.eLendIns
                        'レコードが存在しない場合
                        '登録は不可なのでエラーメッセージを表示する。
                        If confMsg("Q0005", MessageBoxButtons.YesNo _
                                   , MessageBoxDefaultButton.Button2, _
                                   New String() {"新規に患者登録", Nothing}) = MsgBoxResult.Yes Then
                            '新規登録する場合は実行可能
                            retDatBasicInfo = New datQUAVOTEC_BASICINFO_OneRec
                            ' The new record carries the typed number and an empty name and is
                            ' returned as OK. This code writes nothing to the database.
                            retDatBasicInfo.PATIENT_NO = Me.msk002BRIVIVEL170F010.Text
                            retDatBasicInfo.PATIENT_NM = String.Empty
                            retStrExeFlg = Enum_FormReturn.OK

                            'データ処理クラスのメモリ解放
                            MyBase.EndProc()
                        Else
                            Me.msk002BRIVIVEL170F010.Focus()
                            Me.msk002BRIVIVEL170F010.SelectAll()
                        End If


                    Case Enum_ExeMode.eMedicalIns
                        ' Registration is offered only for typed input in the PID mask. A barcode
                        ' that passed chkBarcode but has no patient record gets I0005 instead.
                        If Me.msk002BRIVIVEL170F010.MaskMode = BT_Mask.Enm_MaskMode.PID Then
                            '数値入力の場合のみ
                            '登録は何かのイベントを経由するため、新規登録画面からの登録を促すメッセージを表示する。
                            If confMsg("Q0005", MessageBoxButtons.YesNo _
                                       , MessageBoxDefaultButton.Button2, _
                                       New String() {"新規に患者登録", Nothing}) = MsgBoxResult.Yes Then
                                '患者・科歴情報登録画面(新規患者)
                                frmBRIVIVEL180F010 = Nothing
                                ' The registration screen reports back through rcvData under
                                ' CST_SHOW_BRIVIVEL180F010_ID.
                                frmBRIVIVEL180F010 = New BRIVIVEL180F010(BRIVIVEL000F030.Enum_BRIVIVEL000F030_ExeMode.Ins, _
                                                               Me.msk002BRIVIVEL170F010.Text, Nothing, _
                                                               True)
                                ' The dialog stays open while the registration form runs. Its OK
                                ' reply triggers a second setPatientNo from rcvData.
                                nextForm(frmBRIVIVEL180F010)
                            End If
                        Else
                            showMsg("I0005", New String() {"患者", Nothing})
                        End If
                        ' Focus goes back to the number field whether or not registration was
                        ' chosen, so the user can correct the entry.
                        Me.msk002BRIVIVEL170F010.Focus()
                        Me.msk002BRIVIVEL170F010.SelectAll()

                    Case Else
                        showMsg("I0005", New String() {"患者", Nothing})
                        Me.msk002BRIVIVEL170F010.Focus()
                        Me.msk002BRIVIVEL170F010.SelectAll()
                End Select
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' バーコード判定による文字長さチェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPatientNoLength()
        log(clsSysMst.logLevel.NRM, "setPatientNoLength", "患者番号文字幅変更 START")
        Try
            With Me.msk002BRIVIVEL170F010
                ' A checked rdo008 means typed input: PID mask, button text 患者番号, CanInput True
                ' and the copy button shown. Otherwise the field uses the BARCODE mask, the button
                ' reads バーコード with CanInput False, and the copy button is hidden.
                If Me.rdo008BRIVIVEL170F010.Checked Then
                    .MaskMode = BT_Mask.Enm_MaskMode.PID
                    Me.btn001BRIVIVEL170F010.ButtonText = CST_BUTTONFACE_PID
                    Me.btn001BRIVIVEL170F010.CanInput = True
                    Me.btn003BRIVIVEL170F010.Visible = True
                Else
                    .MaskMode = BT_Mask.Enm_MaskMode.BARCODE
                    Me.btn001BRIVIVEL170F010.ButtonText = CST_BUTTONFACE_BARCODE
                    Me.btn001BRIVIVEL170F010.CanInput = False
                    Me.btn003BRIVIVEL170F010.Visible = False

                End If
                ' The copy button is placed 6 pixels right of the field's right edge; a field with
                ' Left 100 and Width 120 puts it at 226.
                Me.btn003BRIVIVEL170F010.Left = .Left + .Width + 6
                ' Clearing the field means text entered under one mask is never checked under the
                ' other.
                .Clear()
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "キー押下処理"

    ''' <summary>
    ''' F1キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F1KeyProc", "Ｆ１キー押下処理 START")

        Try
            ' F1 opens the search only when typed input is selected and focus is in the number
            ' field. Otherwise it returns False without acting.
            If Me.rdo008BRIVIVEL170F010.Checked AndAlso Me.ActiveControl.Equals(Me.msk002BRIVIVEL170F010) Then
                execBRIVIVEL010F010()
                Me.msk002BRIVIVEL170F010.SelectAll()
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F7キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下処理 START")

        Try
            ' True is returned whether or not confirmation succeeded, because setPatientNo reports
            ' its own failures.
            setPatientNo()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F12キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 START")

        Try
            '閉じる場合は何もセットしない
            retDatBasicInfo = Nothing
            ' This gives the same result as the close button: no record and CANSEL, which
            ' FormClosing passes to the owner.
            retStrExeFlg = Enum_FormReturn.CANSEL

            MyBase.EndProc()

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Enterキー押下処理
    ''' </summary>
    ''' <returns>True(処理実行) / False(処理未実行)</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.NRM, "EnterProc", "Enterキー押下処理 START")

        Try
            ' Enter confirms only from a non-empty number field. An empty field, or focus on
            ' another control, falls through to the base handling.
            If Me.ActiveControl.Equals(Me.msk002BRIVIVEL170F010) Then
                If Not String.IsNullOrEmpty(Me.msk002BRIVIVEL170F010.Text) Then
                    '患者番号に値が設定されている場合
                    setPatientNo()

                    Return True
                Else
                    Return MyBase.EnterProc
                End If
            Else
                Return MyBase.EnterProc
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Endキー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EndKeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "Endキー押下処理 START")

        Try
            ' End restores the constructor's number only while the field has focus, but it always
            ' reports the key as handled.
            If Me.msk002BRIVIVEL170F010.Focused = True Then
                execLastCopy()
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "overrides"
#Region "データ受信処理"

    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret">戻り値</param>
    ''' <param name="de">データ</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.NRM, "rcvData", "子画面処理後の処理 START")

        Dim pinputdata As TELREMEX.datQUAVOTEC_BASICINFO_OneRec = Nothing
        Dim retBrivivel000f030 As clsBRIVIVEL000F030 = Nothing
        Dim bool As Boolean = False
        Dim lng As Integer = -1
        Try
            ' de.Key says which child replied, matched against the screen ID constants. Replies
            ' with any other key are ignored.
            Select Case de.Key.ToString
                Case CST_SHOW_BRIVIVEL010F010_ID
                    '画面取得データを取得し検索条件にセット
                    If Not frmBRIVIVEL010F010 Is Nothing Then
                        frmBRIVIVEL010F010.Dispose()
                    End If
                    frmBRIVIVEL010F010 = Nothing

                    ' Only OK carries a value. Any other result just disposes the child form.
                    If ret = Enum_FormReturn.OK Then
                        '受け取れるデータがある場合
                        pinputdata = DirectCast(de.Value, datQUAVOTEC_BASICINFO_OneRec)
                        ' Lend modes only fill the field and move focus on, leaving confirmation
                        ' to the user. Medical modes confirm at once with the chosen number.
                        Me.msk002BRIVIVEL170F010.Text = pinputdata.PATIENT_NO
                        Select Case eMode
                            Case Enum_ExeMode.eLendIns, Enum_ExeMode.eLendReference
                                Me.SelectNextControl(Me.msk002BRIVIVEL170F010, True, True, True, False)

                            Case Enum_ExeMode.eMedicalIns, Enum_ExeMode.eMedicalReference
                                Me.setPatientNo()
                        End Select
                    End If

                Case CST_SHOW_BRIVIVEL180F010_ID
                    If Not frmBRIVIVEL180F010 Is Nothing Then
                        frmBRIVIVEL180F010.Dispose()
                    End If
                    frmBRIVIVEL180F010 = Nothing

                    If ret = Enum_FormReturn.OK Then
                        '受け取れるデータがある場合
                        retBrivivel000f030 = DirectCast(de.Value, clsBRIVIVEL000F030)
                        ' The registration form's pPatientNo becomes the field text, which
                        ' setPatientNo then treats as typed input.
                        Me.msk002BRIVIVEL170F010.Text = retBrivivel000f030.pPatientNo

                        Using dbPara As New clsDB(clsSysMst.ctlConfigData, False)
                            Using lorririaHsp As New clsLORRIRIA_HSP()
                                Using lorririaCh As New clsLORRIRIA_CH()
                                    ' The next history number is the patient's current maximum
                                    ' plus one, so a maximum of 3 gives 4. The CH number is the
                                    ' maximum under that new history plus one. setPatientNo keeps
                                    ' both values, because a typed number does not go through
                                    ' chkBarcode.
                                    Me.retHspHistoryNo = lorririaHsp.getMaxHistoryNoPatient(dbPara, retBrivivel000f030.pPatientNo) + 1
                                    Me.retChNo = lorririaCh.getMaxChNoHsp(dbPara, retBrivivel000f030.pPatientNo, Me.retHspHistoryNo) + 1
                                End Using

                            End Using

                        End Using

                        Me.setPatientNo()
                    End If

                Case Else

            End Select
        Catch ex As Exception
            ' Errors are reported here instead of rethrown, so a failed reply leaves the dialog
            ' open.
            ErrorProc(ex, True)
        Finally
            pinputdata = Nothing
            retBrivivel000f030 = Nothing
        End Try
    End Sub

#End Region
#End Region

#Region "ENUM"
    ''' <summary>
    ''' Across this form, 1 and 2 take the lend branches and 3 and 4 take the medical branches. Any
    ''' other value falls to the Case Else paths; for example, FormClosing then returns Nothing as
    ''' data.
    ''' </summary>
    Public Enum Enum_ExeMode As Integer
        ''' <summary>貸出登録ボタンから遷移時</summary>
        eLendIns = 1
        ''' <summary>貸出参照ボタンから遷移時</summary>
        eLendReference = 2
        ''' <summary>診療記録ボタンから遷移時</summary>
        eMedicalIns = 3
        ''' <summary>診療記録参照ボタンから遷移時</summary>
        eMedicalReference = 4
    End Enum
#End Region

End Class
