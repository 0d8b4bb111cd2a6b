' Holds the form events for a screen built on BRIVIVEL000F030. The constructor stores the patient
' number, the run mode and the start-status switch. Load then runs the duplicate-run check on the
' start status, sets up the screen, locks fields, fills the data through setUpdScreen and places
' focus. FormClosing releases the start status and reports the result to the owning form through
' backForm. Two combo TextChanged handlers lock or unlock the dependent fields while the user
' edits. Every step reads the shared state in _exemode, _patientno, _setstatus, pbExclusive and
' _frm, so Load must run before FormClosing can report correctly.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsSysMst.logLevel
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB
Imports XCM.ErrorHandler
Imports XCM.msgHandler
Imports System.Windows.Forms.Cursor
Imports XCM.clsMM
Imports BRIVIVEL.BRIVIVEL000F030
Imports XCM.clsDBMaintenance
Imports TELREMEX.clsBmp
Partial Public Class BRIVIVEL180F010
    Inherits BRIVIVEL000F030

#Region "コントロール定義"
    ''' <summary>
    ''' WithEvents lets the handlers in this class bind to these controls through Handles clauses.
    ''' Load and the combo handlers below also switch several of them (num018 to num027, btn068) on
    ''' or off.
    ''' </summary>
    Private WithEvents btn010BRIVIVEL180F010 As TELREMEX.BT_Button
    Private WithEvents lbl009BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents num027BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents num024BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents num021BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents num018BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents lbl048BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl045BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl042BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl039BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl036BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl033BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl031BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents txt060BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents lbl059BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl056BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents num049BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents num046BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents num043BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents num037BRIVIVEL180F010 As TELREMEX.BT_Number
    Private WithEvents lbl041BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl035BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents grp062BRIVIVEL180F010 As System.Windows.Forms.GroupBox
    Private WithEvents msk070BRIVIVEL180F010 As TELREMEX.BT_Mask
    Private WithEvents btn068BRIVIVEL180F010 As System.Windows.Forms.Button
    Private WithEvents lbl067BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents txt064BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents txt074BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents txt072BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents lbl081BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents lbl076BRIVIVEL180F010 As System.Windows.Forms.Label
    Private WithEvents txt082BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents txt109BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents txt106BRIVIVEL180F010 As TELREMEX.BT_TextBox
    Private WithEvents btn107BRIVIVEL180F010 As TELREMEX.BT_Button
    Private WithEvents btn104BRIVIVEL180F010 As TELREMEX.BT_Button
    Private WithEvents btn069BRIVIVEL180F010 As TELREMEX.BT_Button
    Private WithEvents lbl114XSY180F010 As System.Windows.Forms.Label
    Private WithEvents grp075BRIVIVEL180F010 As System.Windows.Forms.GroupBox
    Private WithEvents grp013BRIVIVEL180F010 As System.Windows.Forms.GroupBox
    Private WithEvents pnl032BRIVIVEL180F010 As System.Windows.Forms.GroupBox
#End Region

#Region "画面用パラメータ定義"
    ''' <summary>
    ''' Gates the start-status check in Load and its release in FormClosing. The field starts as
    ''' False, the constructor's optional argument defaults it to True, and FormClosing sets it back
    ''' to False.
    ''' </summary>
    Private _setstatus As Boolean = False
    ''' <summary>
    ''' An empty or Nothing value selects the NoPatientNo open mode. In Load it also decides which
    ''' form of setStartStatus is called.
    ''' </summary>
    Private _patientno As String                    '処理対象の患者Ｎｏ
    Private _prdmode As Integer                     '処理種別(メニューでの処理種別)
    ''' <summary>
    ''' Stored from the constructor's enum argument. Ref makes every editable field read-only and
    ''' makes both combo handlers do nothing beyond logging.
    ''' </summary>
    Private _exemode As Integer                     '処理種別(対象項目の処理種別)
    Private _general As String                      '「一般」ボタンクリックフラグ

#End Region

#Region "テーブル構造体定義"


#End Region

#Region "前画面記録用変数"
    'BRIVIVEL010F010　患者一覧
    'BRIVIVEL090F010　診療科選択

    'BRIVIVEL110F010   所見選択

#End Region

#Region "前回値保存用変数"
    'BRIVIVEL180F010   個別問診

#End Region

#Region "新規呼出"
    ''' <summary>
    ''' コントラクタ
    ''' 新規呼出時に使用されるコントラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pMode As Enum_BRIVIVEL000F030_ExeMode, ByVal pPatientNo As String,
                Optional ByVal pGeneral As String = Nothing, Optional ByVal pSetStatus As Boolean = True)
        MyBase.New()
        '★画面の初期化
        Call InitializeComponent()

        Me._patientno = pPatientNo
        ' The menu-level mode is always prdM here, whatever the caller passes.
        Me._prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM

        ' NoPatientNo is used when there is no patient number, PatientNo when there is one.
        If String.IsNullOrEmpty(pPatientNo) Then
            Me._openmode = Enum_BRIVIVEL000F030_OpenMode.NoPatientNo
        Else
            Me._openmode = Enum_BRIVIVEL000F030_OpenMode.PatientNo
        End If

        ' The enum is kept as Integer, and later comparisons against Enum_BRIVIVEL000F030_ExeMode
        ' values rely on the implicit conversion back.
        Me._exemode = pMode
        Me._general = pGeneral

        ' Because pSetStatus defaults to True, a caller has to pass False to skip both the
        ' duplicate-run check and the status release.
        Me._setstatus = pSetStatus
    End Sub
#End Region

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL180F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load is skipped in the designer and whenever _errloadflg is nonzero. FormClosing reads
        ' the same flag to mark the owner as cancelled.
        If Not Me.DesignMode AndAlso _errloadflg = 0 Then
            Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面ロード START")
            Dim cliBmp As clsBmp = Nothing

            ' 描画停止
            Me.SuspendLayout()
            ' Layout is suspended before the Try and resumed in Finally, so every exit resumes
            ' drawing, including the Exit Sub paths inside Try and Catch.
            Try

                'テーブルインスタンス
                cliLORRIRIA_CH = New clsLORRIRIA_CH
                cliMTM_ADDRESS = New clsMTM_ADDRESS
                cliMTM_DEATH_LCT = New clsMTM_DEATH_LCT

                cliBmp = New clsBmp

                ' The owner becomes the form that gets the cancel flag and the backForm callback.
                ' The exclusion branches below call _frm.setCancelFlg without a Nothing check, so
                ' they rely on the form having been shown with an owner.
                _frm = Me.Owner

                '2014/01/28 同一排他対応 START
                '「更新」または「参照」処理の場合
                If _exemode = Enum_BRIVIVEL000F030_ExeMode.Upd OrElse _exemode = Enum_BRIVIVEL000F030_ExeMode.Ref Then
                    '起動ステータス設定
                    If _setstatus AndAlso Not String.IsNullOrEmpty(_patientno) AndAlso Not setStartStatus(_patientno) Then
                        '同一処理実行中の場合、処理終了
                        setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eNotRun, Nothing)
                        ' When setStartStatus reports that the same processing is already running,
                        ' the owner is flagged as cancelled. pbExclusive is set so that
                        ' FormClosing will not delete a status this instance never took. EndProc
                        ' is then called and Load returns before any screen setup.
                        _frm.setCancelFlg(True)
                        pbExclusive = True
                        Call EndProc()
                        Exit Sub
                    End If

                Else
                    ' The two branches check different cases. In Upd or Ref mode with patient
                    ' number "123" and _setstatus True, setStartStatus("123") runs, while an empty
                    ' patient number in those modes skips the check entirely. In any other mode
                    ' the check runs only when the patient number is empty, using
                    ' setStartStatus(True).
                    If _setstatus AndAlso String.IsNullOrEmpty(_patientno) AndAlso Not setStartStatus(True) Then
                        '同一処理実行中の場合、処理終了
                        setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eNotRun, Nothing)
                        _frm.setCancelFlg(True)
                        pbExclusive = True
                        Call EndProc()
                        Exit Sub
                    End If

                End If
                '2014/01/28 同一排他対応 　 END
                '削除ボタンの画像定義追加
                btn068BRIVIVEL180F010.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Delete)

                ' setInitScreen runs first, so the button texts, enabled states and colours set on
                ' the following lines override any value it gives those controls.
                Call setInitScreen()

                ' The add button is enabled and the second button disabled for every mode here.
                ' Ref mode then hides both of them a few lines below.
                btn004BRIVIVEL000F030.Enabled = True
                btn004BRIVIVEL000F030.Text = CST_ADD_TEXT
                btn005BRIVIVEL000F030.Enabled = False
                btn006BRIVIVEL000F030.Text = CST_EXIT_TEXT

                'BRIVIVEL180F010   個別問診
                '任意入力項目を初期設定し直す
                '喫煙歴
                lbl079BRIVIVEL180F010.ForeColor = CST_OPTIONAL_REQUIRED_COLOR
                '妊娠歴
                lbl083BRIVIVEL180F010.ForeColor = CST_OPTIONAL_REQUIRED_COLOR


                ' In Ref mode the title gets the 【参照】 prefix, and every base and screen input
                ' field is set to CanInput False. The delete and reference buttons are hidden.
                If _exemode = Enum_BRIVIVEL000F030_ExeMode.Ref Then
                    ' 参照モードの場合
                    Me.Text = "【参照】" & Me.Text
                    'BRIVIVEL180F010   個別問診
                    txt011BRIVIVEL000F030.CanInput = False                            '生年月日
                    txt013BRIVIVEL000F030.CanInput = False                            '患者カナ
                    txt015BRIVIVEL000F030.CanInput = False                            '担当医名カナ、請求医名カナ
                    txt017BRIVIVEL000F030.CanInput = False                            '患者名
                    txt019BRIVIVEL000F030.CanInput = False                            '担当医名、請求医名
                    txt021BRIVIVEL000F030.CanInput = False                            '患者括弧病名
                    cmb023BRIVIVEL000F030.CanInput = False                            '性別
                    dte026BRIVIVEL000F030.CanInput = False                            '初診日
                    txt028BRIVIVEL000F030.CanInput = False                            '初診理由
                    dte030BRIVIVEL000F030.CanInput = False                            '最終来院日()
                    dte032BRIVIVEL000F030.CanInput = False                            '最新再診日()
                    dte034BRIVIVEL000F030.CanInput = False                            '次回来院日()
                    cmb043BRIVIVEL000F030.CanInput = False                            '診療科()
                    btn004BRIVIVEL000F030.Visible = False
                    btn005BRIVIVEL000F030.Visible = False

                    'BRIVIVEL180F010   個別問診
                    cmb002BRIVIVEL180F010.CanInput = False                            '表年月日()
                    cmb005BRIVIVEL180F010.CanInput = False                            '裏年月日続柄()
                    cmb008BRIVIVEL180F010.CanInput = False                            '同居()
                    msk011BRIVIVEL180F010.CanInput = False                            '職業()
                    btn010BRIVIVEL180F010.CanInput = False                            '関連患者番号()
                    cmb015BRIVIVEL180F010.CanInput = False                            '喫煙歴有無（CST005）
                    num018BRIVIVEL180F010.CanInput = False                            '1日の本数()
                    num021BRIVIVEL180F010.CanInput = False                            '何年間吸っていましたか()
                    num024BRIVIVEL180F010.CanInput = False                            '　　　　　　　Boxes　　×　　　　　　　　Years()
                    num027BRIVIVEL180F010.CanInput = False                            '　合　計　　　　　　　　　Boxes()
                    cmb030BRIVIVEL180F010.CanInput = False                            '何歳くらいからやめましたか()
                    cmb034BRIVIVEL180F010.CanInput = False                            '妊娠歴有無（CST005）
                    num037BRIVIVEL180F010.CanInput = False                            '      妊娠回数　　　　回()
                    cmb040BRIVIVEL180F010.CanInput = False                            '出産があれば                 出産回数　　　回()
                    num043BRIVIVEL180F010.CanInput = False                            '流産　　　　　　　　　　　　回()
                    num046BRIVIVEL180F010.CanInput = False                            '子宮外妊娠　　　　　　　　　回()
                    num049BRIVIVEL180F010.CanInput = False                            '人工妊娠中絶　　　　　　　　回()
                    cmb055BRIVIVEL180F010.CanInput = False                            '　　　　　　　　　　　　　　生　　　　　　人()
                    cmb058BRIVIVEL180F010.CanInput = False                            '　　　　　　　　　　　　　　死産　　　　　人()
                    txt060BRIVIVEL180F010.CanInput = False                            '婚約重要事項()
                    txt064BRIVIVEL180F010.CanInput = False                            '婚姻重要事項()
                    cmb066BRIVIVEL180F010.CanInput = False                            '住所地（CST011）
                    msk070BRIVIVEL180F010.CanInput = False                            '郵便番号()
                    txt072BRIVIVEL180F010.CanInput = False                            '住所()
                    txt074BRIVIVEL180F010.CanInput = False                            '住所()
                    btn068BRIVIVEL180F010.Visible = False                             '削除ボタン()
                    btn069BRIVIVEL180F010.CanInput = False                            '登録
                    btn077BRIVIVEL180F010.Visible = False
                    btn078BRIVIVEL180F010.Visible = False                             '参照ボタン
                End If

                'BRIVIVEL180F010   個別問診
                cmb080BRIVIVEL180F010.CanInput = False                            '調査状態
                txt082BRIVIVEL180F010.CanInput = False                            '調査候補者
                dte084BRIVIVEL180F010.CanInput = False                            '調査同意(西暦)
                msk085BRIVIVEL180F010.CanInput = False                            '調査同意(年号)
                cmb087BRIVIVEL180F010.CanInput = False                            '調査同意
                cmb090BRIVIVEL180F010.CanInput = False                            '面接状況
                cmb100BRIVIVEL180F010.CanInput = False                            '面接状況
                txt103BRIVIVEL180F010.CanInput = False                            '面接状況

                btn104BRIVIVEL180F010.CanInput = False                            '所見登録
                cmb105BRIVIVEL180F010.CanInput = False                            '操作状態
                txt106BRIVIVEL180F010.CanInput = False                            '所見表示

                btn107BRIVIVEL180F010.CanInput = False
                cmb108BRIVIVEL180F010.CanInput = False
                txt109BRIVIVEL180F010.CanInput = False


                txt111BRIVIVEL180F010.CanInput = False

                ' Ref mode hides btn068 above, so this lookup never runs in Ref mode. The Using
                ' block disposes the connection once the check is done.
                If btn068BRIVIVEL180F010.Visible Then
                    Using cliDB As New clsDB(ctlConfigData, False)

                        ' If setChNewAddress returns False for this patient number, the delete
                        ' button stays visible but disabled. The call is made even when _patientno
                        ' is empty.
                        If Not cliLORRIRIA_CH.setChNewAddress(cliDB, _patientno, Nothing, Nothing, Nothing) Then
                            btn068BRIVIVEL180F010.Enabled = False
                        End If

                    End Using
                End If
                '処理対象患者(患者ＩＤ)のセット
                txt047BRIVIVEL000F030.Text = _patientno


                '画面情報設定サブルーチン
                Call setUpdScreen()

                ' Ref mode puts focus on the read-only patient number box, because the first
                ' editable field is locked there. Other modes start on txt011.
                If _exemode = Enum_BRIVIVEL000F030_ExeMode.Ref Then
                    Call txt047BRIVIVEL000F030.Select()
                Else
                    Call txt011BRIVIVEL000F030.Select()

                End If

                ' The exit text is set again after setUpdScreen, so any change made there to the
                ' button text does not survive.
                btn006BRIVIVEL000F030.Text = CST_EXIT_TEXT

            Catch ex As Exception
                ' _frm may still be Nothing if the failure happened before the owner was read,
                ' which is why only this path checks it before flagging cancel.
                Call ErrorProc(ex, True)
                If Not _frm Is Nothing Then
                    _frm.setCancelFlg(True)
                End If

                ' 処理終了処理
                Call EndProc()
                Exit Sub

            Finally
                ' 描画再開
                Me.ResumeLayout()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' 画面の初期表示後処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL180F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Shown only writes a log entry. The entry includes the patient number when one was given.
        If Not Me.DesignMode AndAlso _errloadflg = 0 Then
            If String.IsNullOrEmpty(_patientno) Then
                Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面表示 START")
            Else
                Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "患者番号：" & _patientno & " 画面表示 START")
            End If

        End If

    End Sub

    ''' <summary>
    ''' 画面が閉じられる前の処理定義フォームクロージング・イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL180F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                        Handles MyBase.FormClosing
        ' FormClosing releases the start status and then always tries to return a result to the
        ' owner, even after a load error.
        Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "フォームクロージング START")
        '戻り値の設定
        Dim objRetData As DictionaryEntry = Nothing

        ' The status is not released when Load stopped because another run held it (pbExclusive),
        ' so the running screen's status is not removed. It is also not released when the caller
        ' turned status handling off.
        Try
            '2014/01/28 同一排他対応 START
            If _setstatus AndAlso Not pbExclusive Then
                '起動ステータス設定
                Call delStartStatus()
            End If
            '2014/01/28 同一排他対応 　 END
        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            ' This inner Try has an empty Catch, so any failure while building the result or
            ' calling the owner is dropped and closing continues.
            Try
                ' 戻り値の設定
                objRetData = New DictionaryEntry(Me.Name, _retData)

                '終了フラグをセット
                Call setCloseFlg()
                ' _frm is still Nothing if Load was skipped or failed early. The owner is read
                ' again so the callback still has a target.
                If _frm Is Nothing Then
                    _frm = Me.Owner
                End If
                ' _errloadflg is tested as a Boolean here, so any nonzero value marks the owner as
                ' cancelled before the callback.
                If _errloadflg Then
                    '例外が発生した場合
                    _frm.setCancelFlg(True)
                End If

                ' Focus goes back to the owner before backForm runs, so the owner is active when
                ' it handles the returned data.
                Call CType(_frm, Control).Select()
                ' Only a return flag equal to OK reports success (True) to the calling
                ' screen. Any other value, including one never set, reports False with the same
                ' return data.
                If _retFlg = CStr(Enum_FormReturn.OK) Then

                    ' The returned DictionaryEntry pairs this form's Name with _retData, so the
                    ' owner can tell which screen returned the data.
                    _frm.backForm(True, _retFlg, objRetData)

                Else
                    _frm.backForm(False, _retFlg, objRetData)

                End If
            Catch ex As Exception
            End Try
        End Try

        ' After the callback, the references to the owner, the table object and the patient list
        ' form are dropped. _setstatus is cleared so the status is not treated as held by this
        ' form any longer.
        objRetData = Nothing

        _setstatus = False
        _frm = Nothing
        cliLORRIRIA_CH = Nothing
        frmBRIVIVEL010F010 = Nothing
    End Sub

#Region "関連患者番号ボタンクリック"
    ''' <summary>
    ''' 患者一覧へ遷移する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn010BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn010BRIVIVEL180F010.Click
        ' The button's only work is PatientFormProc. Any exception is handed to ErrorProc and the
        ' handler returns.
        Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "関連患者番号ボタンクリック START")

        Try

            'ボタン押下処理
            Call PatientFormProc()

        Catch ex As Exception
            Call ErrorProc(ex, True)
            Exit Sub

        End Try
    End Sub
#End Region

#Region "喫煙歴有無選択変更イベント"

    ''' <summary>
    ''' comboの値が変更されたとき発生するイベントを処理するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb015BRIVIVEL180F010_TextChanged(sender As Object, e As EventArgs) Handles cmb015BRIVIVEL180F010.TextChanged

        ' A change on a control that cannot take focus, such as one that is disabled or hidden, is
        ' logged only at DBG level. User-visible changes are logged at NRM.
        If cmb015BRIVIVEL180F010.CanFocus Then
            Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "喫煙歴有無選択変更イベント START")
        Else
            Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "喫煙歴有無選択変更イベント START")
        End If

        ' The flag starts as False, so any text that matches neither case below locks the four
        ' fields.
        Dim canInputFlag As Boolean = False

        Try
            ' In Ref mode the handler changes nothing, so the fields keep the locked state that
            ' Load gave them.
            If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then

                ' Only Smoking or Smoked opens the count, years and box fields. Any other text,
                ' including empty, locks them again.
                Select Case cmb015BRIVIVEL180F010.Text
                    ' CStr of an enum gives the digits of its underlying value, so the combo's
                    ' Text must hold that numeric code. For example, if Smoking's value were 1,
                    ' Text "1" unlocks the fields and "" locks them.
                    Case CStr(clsConst.Enum_SmokingChk.Smoking), CStr(clsConst.Enum_SmokingChk.Smoked)
                        canInputFlag = True
                    Case Else
                        canInputFlag = False
                End Select


                ' The count, years, boxes-per-years and total fields always share one state. They
                ' open and close together.
                num018BRIVIVEL180F010.CanInput = canInputFlag
                num021BRIVIVEL180F010.CanInput = canInputFlag
                num024BRIVIVEL180F010.CanInput = canInputFlag
                num027BRIVIVEL180F010.CanInput = canInputFlag

            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
            Exit Sub

        End Try
    End Sub

#End Region

#Region "妊娠歴有無選択変更イベント"
    ''' <summary>
    ''' comboの値が変更されたとき発生するイベントを処理するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmb034BRIVIVEL180F010_TextChanged(sender As Object, e As EventArgs) Handles cmb034BRIVIVEL180F010.TextChanged

        ' The log level follows the same rule as the smoking handler: NRM only when the combo can
        ' take focus.
        If cmb034BRIVIVEL180F010.CanFocus Then
            Call log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "妊娠歴有無選択変更イベント START")
        Else
            Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "妊娠歴有無選択変更イベント START")
        End If


        Try
            ' Outside Ref mode, setPregencyChangeStatus runs before setCbChangeStatus on every
            ' text change. Any state the second call reads has therefore already been updated by
            ' the first.
            If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then
                Call setPregencyChangeStatus()
                Call setCbChangeStatus()
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
            Exit Sub

        End Try

    End Sub

#End Region

End Class
