' Builds a base patient-maintenance screen that registers, updates and deletes a patient's basic
' information, death information and per-department visit rows, each save running as one database
' transaction. Buttons and function keys route saves through InsUpdProc to InsProc or UpdProc,
' chosen by _exemode. Each save fills the working buffers through setMemoryData, binds them in
' setSqlParam, writes, commits, and then refills the datSAVE_ snapshots that chkOldOrNew compares
' against when the screen closes. Per-department rows come from arXTM_SUBJECT_CONSULTATION_Mng,
' which Shown loads and BRIVIVEL260F010 edits, and each save replaces them in full. _prdmode
' selects the full or the partial column set, and setReturnValues fills _retData for the calling
' screen.
Imports TELREMEX
Imports BRIVIVEL.clsCom
Imports System.Reflection

''' <summary>
''' Base form. Every hook in the 抽象メソッド region is Overridable and, in this class, either does
''' nothing or returns False. A screen built on this class therefore writes nothing until its
''' ChkData returns True and its setMemoryData fills the buffers. The mode fields are Protected and
''' start as _exemode Ins, _openmode 0 (NoPatientNo) and _prdmode prdM. A derived screen that needs
''' another mode must set it before the user can save or close.
''' </summary>
Public Class BRIVIVEL000F030
    Inherits TELREMEX.frmBase

#Region "定数定義"
    ''' <summary>処理名称</summary>
    Protected Const CST_ADD_TEXT As String = "患者登録(F7)"
    Protected Const CST_UPD_TEXT As String = "患者更新(F7)"
    Protected Const CST_BRIVIVEL170F010 As String = "BRIVIVEL170F010"
    Protected Const CST_EXIT_TEXT = "閉じる(F12)"
    ''' <summary>
    ''' Passed as the first constructor argument of the per-department screen that btn044 opens.
    ''' </summary>
    Private Const CST_BRIVIVEL260F010 As String = "BRIVIVEL260F010"

#End Region
#Region "メンバー変数"

    ''' <summary>ヘッダー部の呼び出し時メッセージ・変数設定</summary>
    Private _title As String = "処理名称"
    ''' <summary>呼び出し時の患者番号</summary>
    Protected _patientno As String = Nothing
    ''' <summary>操作種別</summary>
    Protected _prdmode As Integer = Enum_BRIVIVEL000F030_PrdMode.prdM
    ''' <summary>遷移元種別</summary>
    Protected _openmode As Integer = 0
    ''' <summary>画面操作種別</summary>
    Protected _exemode As Integer = 0
    ''' <summary>社会保険事務所　必須項目チェック</summary>
    Protected _general As String = Nothing
    ''' <summary>エラーがあり終了する画面の判定</summary>
    Protected _errloadflg As Boolean = False
    ''' <summary>戻り値</summary>
    Protected _retFlg As TELREMEX.frmBase.Enum_FormReturn = Nothing
    ''' <summary>渡すデータ</summary>
    Protected _retData As clsBRIVIVEL000F030 = Nothing

    ''' <summary>QUAVOTEC_BASICINFO</summary>
    Private datQUAVOTEC_BASICINFO As datBRIVIVEL000F030_Basicinfo = Nothing
    ''' <summary>LORRIRIA_DEATH</summary>
    Private datLORRIRIA_DEATH As datBRIVIVEL000F030_Death = Nothing

    ''' <summary>
    ''' Set to True only after the basic or death statement has actually run inside InsProc or
    ''' UpdProc. After commit, these flags decide whether setBasicLastUpd and setDeathLastUpd
    ''' refresh the last-update labels.
    ''' </summary>
    Private updBasicFlg As Boolean = False
    ''' <summary>
    ''' updDeathFlg is also passed to UpdProc_BirthDt. It must therefore already show whether the
    ''' death row was written in this transaction by the time the birth-date step runs.
    ''' </summary>
    Private updDeathFlg As Boolean = False

    '--------------------------------------------------------
    ' 死亡情報関連
    '--------------------------------------------------------
    '----------------------------------
    ' 死亡情報削除フラグ
    '----------------------------------
    ''' <summary>死亡情報削除フラグ(TRUE:削除する(LORRIRIA_DEATH))</summary>
    Protected deathDellflg As Boolean = False

    ''' <summary>死亡フラグ</summary>
    Protected deathNoUpdFlg As Boolean = False

    ''' <summary>基本最終更新項目設定用</summary>
    Protected datSAVE_BASICINFO As datBRIVIVEL000F030_Basicinfo = Nothing
    ''' <summary>死亡最終更新項目設定用</summary>
    Protected datSAVE_DEATH As datBRIVIVEL000F030_Death = Nothing

    ''' <summary>科別受診情報(XTM_SUBJECT_CONSULTATION)最終更新項目設定用</summary>
    Protected datSAVE_SUBJECT_CONSULTATION As datXTM_SUBJECT_CONSULTATION = Nothing
    ''' <summary>科別受診情報　クラス</summary>
    Private cliXTM_SUBJECT_CONSULTATION As New clsXTM_SUBJECT_CONSULTATION
    ''' <summary>科別受診情報データ引き渡し用</summary>
    Public arXTM_SUBJECT_CONSULTATION_Mng As DataTable

    ''' <summary>環境設定00110:科別情報メンテナンス区分</summary>
    Dim strENV_00110 As String = String.Empty

    ''' <summary>科別情報画面</summary>
    Private frmBRIVIVEL260F010 As BRIVIVEL260F010 = Nothing

    ''' <summary>患者共通クラス</summary>
    Protected cliBRIVIVEL000F030Common As clsBRIVIVEL000F030Common = Nothing

    ''' <summary>職員名取得用</summary>
    Private dtStaff As DataTable = Nothing

    ''' <summary>コンボ作成用クラス</summary>
    Protected cliComboCom As New clsComboCom
    ''' <summary>患者基本情報取得クラス</summary>
    Protected cliQUAVOTEC_BASICINFO As New TELREMEX.clsQUAVOTEC_BASICINFO

    ''' <summary>患者死亡情報クラス</summary>
    Protected cliLORRIRIA_DEATH As New clsLORRIRIA_DEATH

    ''' <summary>Common系処理クラス</summary>
    Protected cliCom As New clsCom

    ''' <summary>排他制御移管フラグ 'True:する　False:しない</summary>
    Protected pbExclusive As Boolean = False

    ''' <summary>貸出画面</summary>
    Protected frmBRIVIVEL170F010 As BRIVIVEL170F010 = Nothing
#End Region
#Region "プロパティ"

    ''' <summary>ヘッダー部のタイトル</summary>
    <System.ComponentModel.Description("ヘッダー部のタイトルを設定します。"),
     System.ComponentModel.DefaultValue("処理名称"),
     System.ComponentModel.Category("カスタムプロパティ"),
     System.ComponentModel.Browsable(True)>
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(value As String)
            ' An empty string falls back to the default caption 処理名称, so the header never shows a
            ' blank title.
            If value.Length = 0 Then value = "処理名称"
            _title = value
            ' The label and the picture box are kept in step. The picture box takes the label's
            ' size and is placed 3 pixels right and 3 pixels down from the label. Any change to
            ' the label's font or position therefore carries over to the picture box the next time
            ' Title is set.
            lbl002BRIVIVEL000F030.Text = _title
            lbl002BRIVIVEL000F030.Invalidate()
            pct003BRIVIVEL000F030.Height = lbl002BRIVIVEL000F030.Height
            pct003BRIVIVEL000F030.Width = lbl002BRIVIVEL000F030.Width
            pct003BRIVIVEL000F030.Location = New Point(lbl002BRIVIVEL000F030.Location.X + 3, lbl002BRIVIVEL000F030.Location.Y + 3)
            ' Invalidate forces both controls to repaint, so the new text and placement show at
            ' once rather than on the next paint.
            pct003BRIVIVEL000F030.Invalidate()
        End Set
    End Property
#End Region
#Region "画面初期処理"

    ''' <summary>初期表示処理</summary>
    Private Sub BRIVIVEL000F030_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' If _errloadflg is already True, or is set by the Catch below, loading is skipped. The
        ' Shown handler checks the same flag, so a form that failed here never fetches
        ' per-department rows. The DesignMode test keeps the designer from running environment or
        ' database access.
        If Me.DesignMode = False AndAlso _errloadflg = False Then
            Try
                ' The helper objects are created again here even though their fields have
                ' initializers. FormClosing sets them to Nothing, and these are the instances the
                ' rest of the screen uses once loaded.
                cliComboCom = New clsComboCom
                cliQUAVOTEC_BASICINFO = New TELREMEX.clsQUAVOTEC_BASICINFO
                cliLORRIRIA_DEATH = New clsLORRIRIA_DEATH
                cliCom = New clsCom
                cliBRIVIVEL000F030Common = New clsBRIVIVEL000F030Common

                '科別情報入力方式　環境設定00110　値「0」の場合活性化
                strENV_00110 = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00110)
                ' Environment setting 00110 decides how the department combo is filled. With 0,
                ' the button is hidden and the user picks or types the department directly. With
                ' any other value, the combo is locked and the department can only arrive through
                ' btn044, the BRIVIVEL260F010 screen and rcvData.
                If strENV_00110 = 0 Then
                    '科別情報による入力
                    btn044BRIVIVEL000F030.Visible = False
                    cmb043BRIVIVEL000F030.CanInput = True
                Else
                    '担当医による設定
                    btn044BRIVIVEL000F030.Visible = True
                    cmb043BRIVIVEL000F030.CanInput = False
                End If

                'ふりがな用処理
                txt011BRIVIVEL000F030.exeIniFurigana()
                txt013BRIVIVEL000F030.exeIniFurigana()
                txt015BRIVIVEL000F030.exeIniFurigana()

            Catch ex As Exception
                '処理終了
                ErrorProc(ex, True)
                ' The flag is set before EndProc so that Shown does no loading on a form that is
                ' already closing. EndProc turns validation off, so a half-filled field cannot
                ' stop this close.
                _errloadflg = True
                EndProc()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close path: the close button, F12, delete, a load failure and the Yes answer
    ''' to the save prompt. The Finally block drops the references to buffers, helpers and
    ''' snapshots. cliBRIVIVEL000F030Common, dtStaff and arXTM_SUBJECT_CONSULTATION_Mng are not
    ''' among them.
    ''' </summary>
    Private Sub BRIVIVEL000F030_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            _title = Nothing
            _patientno = Nothing

            datQUAVOTEC_BASICINFO = Nothing
            datLORRIRIA_DEATH = Nothing

            cliQUAVOTEC_BASICINFO = Nothing
            cliComboCom = Nothing
            cliCom = Nothing
            cliLORRIRIA_DEATH = Nothing
            frmBRIVIVEL170F010 = Nothing

            datSAVE_BASICINFO = Nothing
            datSAVE_DEATH = Nothing
            datSAVE_SUBJECT_CONSULTATION = Nothing
        End Try
    End Sub
#End Region
#Region "ボタンイベント処理"

    ''' <summary>患者登録＆更新</summary>
    Private Sub btn004BRIVIVEL000F030_Click(sender As Object, e As System.EventArgs) Handles btn004BRIVIVEL000F030.Click
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "データ登録＆更新ボタンクリック START")
        Try
            ' The button saves with messages on: a confirmation dialog before the write and a
            ' completion message after it. Any exception from InsProc or UpdProc is reported by
            ' ErrorProc here instead of reaching the message loop.
            InsUpdProc(True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>削除ボタン</summary>
    Private Sub btn005BRIVIVEL000F030_Click(sender As Object, e As System.EventArgs) Handles btn005BRIVIVEL000F030.Click
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "データ削除ボタンクリック START")
        Try
            ' DelProc asks twice and closes the form itself after a committed delete. Nothing
            ' after this call should rely on the form's buffers still being set.
            DelProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>閉じるボタン</summary>
    Private Sub btn006BRIVIVEL000F030_Click(sender As Object, e As System.EventArgs) Handles btn006BRIVIVEL000F030.Click
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "閉じるボタンクリック START")
        Try
            ' Passes the screen's own open mode. A screen opened without a patient number is
            ' cleared for the next entry instead of closing, as EndProc(eOpenMode) decides.
            EndProc(_openmode)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region
#Region "変更イベント処理"
    Private Sub cmb023BRIVIVEL000F030_TextChanged(sender As Object, e As System.EventArgs) Handles cmb023BRIVIVEL000F030.TextChanged
        If cmb023BRIVIVEL000F030.CanFocus = True Then
            log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "性別変更イベント START")
        Else
            log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "性別変更イベント START")
        End If
        Try
            ' Every text change of the gender combo reaches the GenderIndexChanged hook, whether
            ' the user typed it or code caused it, such as a DataSource assignment or a screen
            ' clear. The hook does nothing in this class.
            GenderIndexChanged(sender, e)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>科別情報ボタンクリックイベント処理</summary>
    Private Sub btn044BRIVIVEL000F030_Click(sender As Object, e As System.EventArgs) Handles btn044BRIVIVEL000F030.Click
        log(clsSysMst.logLevel.DBG, "btn044BRIVIVEL000F030_Click", "科別情報ボタンクリックイベント")

        'メニュー
        Try
            ' The wait cursor is reset in Finally, so it returns to normal whether or not building
            ' or showing the child fails.
            Me.Cursor = Cursors.WaitCursor

            frmBRIVIVEL260F010 = Nothing
            ' The child gets the patient number and the current mode. Its answer comes back
            ' through rcvData, which fills cmb043BRIVIVEL000F030.
            frmBRIVIVEL260F010 = New BRIVIVEL260F010(CST_BRIVIVEL260F010, txt047BRIVIVEL000F030.Text, _exemode)
            nextForm(frmBRIVIVEL260F010)
        Catch ex As Exception
            '処理終了
            ErrorProc(ex, True)
        Finally
            'カーソルを元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#End Region

#Region "帳票処理関連"
    ''' <summary>
    ''' The per-department table is read here from the patient-number box. That box must already
    ''' hold the number when the form is first shown, because the table is not reloaded later when
    ''' the number changes. Both save paths replace the stored rows with this table's contents.
    ''' </summary>
    Private Sub BRIVIVEL000F030_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Me.DesignMode = False AndAlso _errloadflg = False Then
            clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "画面表示 Start")

            ' Each open screen holds its own arXTM_SUBJECT_CONSULTATION_Mng, which its per-department
            ' screen (BRIVIVEL260F010) edits. The save paths write the per-department rows from
            ' whatever it holds at that moment.
            Try
                '科別受診情報で扱うのりしろ分のコントロールを取得する
                arXTM_SUBJECT_CONSULTATION_Mng = cliXTM_SUBJECT_CONSULTATION.getDispClm(Me.txt047BRIVIVEL000F030.Text, Me.txt047BRIVIVEL000F030.Text)

            Catch ex As Exception
                ErrorProc(ex, True)
                EndProc()
            End Try
        End If
    End Sub

#End Region


#Region "更新系処理"

    ''' <summary>データ更新処理（登録処理、更新処理の分岐を行う）</summary>
    ''' <returns>プロセス結果 True:OK False:NG</returns>
    ''' <remarks>
    ''' 新規登録処理を呼ぶか、更新処理を呼ぶかの分岐
    ''' </remarks>
    Private Function InsUpdProc(Optional msgput As Boolean = True) As Boolean
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "データ更新処理（登録処理、更新処理の分岐を行う） START")
        Try
            ' Both flags start False for each save. The label refresh after commit then reflects
            ' only what this save wrote, never a flag left over from an earlier save on the same
            ' screen.
            updBasicFlg = False
            updDeathFlg = False

            ' Only Ins goes to InsProc. Upd and Ref both reach UpdProc, and of the callers here
            ' only F7KeyProc skips the call in Ref mode.
            If _exemode = Enum_BRIVIVEL000F030_ExeMode.Ins Then      ' 新規登録
                Return InsProc(msgput)
            Else                                                ' 更新
                Return UpdProc(msgput)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>閉じる処理</summary>
    ''' <remarks>
    ''' 画面終了
    ''' </remarks>
    Private Sub EndProc(ByVal eOpenMode As Enum_BRIVIVEL000F030_OpenMode)
        ' Decides whether the screen closes, stays open or is cleared for the next patient. It
        ' asks about unsaved edits first, using chkOldOrNew.
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "画面閉じる処理 START")
        Try
            ' ValidateChildren runs the Validating handlers of the child controls. If any of them
            ' cancels, the method returns and the screen stays exactly as it was.
            If ValidateChildren = False Then
                'validatingエラー時 終了しない
                Exit Sub
            End If

            Dim iRet As Object
            Dim bRet As Boolean
            ' chkOldOrNew compares what the screen would save now with the datSAVE_ snapshots. On
            ' Yes, the data is saved silently through InsUpdProc(False) and the form closes only
            ' if that save succeeded. On No, the edits are dropped and closing continues. Cancel,
            ' or dismissing the dialog, keeps the screen open.
            If chkOldOrNew() = False Then
                '更新してよいかどうか確認ダイアログを表示
                iRet = confMsg("Q0005", MessageBoxButtons.YesNoCancel, New String() {"変更箇所があります。更新", Nothing})
                If iRet = MsgBoxResult.Yes Then
                    bRet = InsUpdProc(False)
                    If bRet = False Then
                        Exit Sub
                    Else
                        ' After a successful save the form closes outright, even in NoPatientNo
                        ' mode. The clear-and-continue branch below is not reached on this path.
                        EndProc()
                        Exit Sub
                    End If
                ElseIf iRet = MsgBoxResult.No Then
                    'なにもしない
                Else
                    Exit Sub
                End If
            End If

            ' NoPatientNo screens are reused for the next patient: the form stays open and is
            ' emptied through the setClearScreen hook. In partial mode the lending screen
            ' BRIVIVEL170F010 then opens for a new lending entry. updStartStatus(Nothing) runs
            ' first, but only when pbExclusive is False.
            If eOpenMode = Enum_BRIVIVEL000F030_OpenMode.NoPatientNo Then
                If pbExclusive = False Then
                    updStartStatus(Nothing)
                End If

                'クリア処理を行い続いて登録処理
                setClearScreen()
                If _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdL Then
                    frmBRIVIVEL170F010 = New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eLendIns)
                    nextForm(frmBRIVIVEL170F010)
                End If
            Else
                EndProc()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub setSqlParam(db As TELREMEX.clsDB, eprm As Enum_BRIVIVEL000F030_SqlParam)
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "ＳＱＬパラメータ設定 START")
        Try
            With db
                ' @PATIENT_NO is always taken from the patient-number box, not from
                ' datQUAVOTEC_BASICINFO. The box text must match the record being saved.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", txt047BRIVIVEL000F030.Text)

                ' Basic-info parameters read datQUAVOTEC_BASICINFO. Death parameters read datLORRIRIA_DEATH.
                ' Each must have been filled by setMemoryData before this call.
                If eprm = Enum_BRIVIVEL000F030_SqlParam.prmBasicInfo Then
                    ' 重複チェック一致項目の設定
                    '----------------------------
                    .setParam("@PATIENT_NM", clsDB.Enum_dbType.dbNVarChar)                      '氏名
                    .setParam("@PATIENT_KNM", clsDB.Enum_dbType.dbNVarChar)                     '氏名／カナ
                    .setParam("@PREVIOUS1_NM", clsDB.Enum_dbType.dbNVarChar)                    '旧氏名１
                    .setParam("@PREVIOUS1_KNM", clsDB.Enum_dbType.dbNVarChar)                   '旧氏名１／カナ
                    .setParam("@PREVIOUS2_NM", clsDB.Enum_dbType.dbNVarChar)                    '旧氏名２
                    .setParam("@PREVIOUS2_KNM", clsDB.Enum_dbType.dbNVarChar)                   '旧氏名２／カナ
                    .setParam("@GENDER_CD", clsDB.Enum_dbType.dbNVarChar)                       '性別区分
                    .setParam("@BIRTH_DT", clsDB.Enum_dbType.dbDateTime)                        '生年月日

                    ' 一致チェック項目の設定
                    '-----------------------
                    .setVal("@PATIENT_NM", datQUAVOTEC_BASICINFO.PATIENT_NM)                           '氏名
                    .setVal("@PATIENT_KNM", datQUAVOTEC_BASICINFO.PATIENT_KNM)                         '氏名／カナ
                    .setVal("@PREVIOUS1_NM", datQUAVOTEC_BASICINFO.PREVIOUS1_NM)                       '旧姓１
                    .setVal("@PREVIOUS1_KNM", datQUAVOTEC_BASICINFO.PREVIOUS1_KNM)                     '旧姓１／カナ
                    .setVal("@PREVIOUS2_NM", datQUAVOTEC_BASICINFO.PREVIOUS2_NM)                       '旧姓２
                    .setVal("@PREVIOUS2_KNM", datQUAVOTEC_BASICINFO.PREVIOUS2_KNM)                     '旧姓２／カナ
                    .setVal("@GENDER_CD", datQUAVOTEC_BASICINFO.GENDER_CD)                             '性別区分
                    .setVal("@BIRTH_DT", datQUAVOTEC_BASICINFO.BIRTH_DT)                               '生年月日

                    '全更新の場合
                    If _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM Then
                        ' The full-mode group is bound only when _prdmode is prdM, which matches
                        ' the full INSERT and UPDATE texts that list these columns. The partial
                        ' texts leave them out. In partial mode these columns keep their stored
                        ' values on update and are not written on insert.
                        .setParam("@BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)                ' 血液型
                        .setParam("@RH_CD", clsDB.Enum_dbType.dbNVarChar)                       ' Rh
                        .setParam("@BLOOD_TRAN_CHK", clsDB.Enum_dbType.dbNVarChar)              ' 輸血歴
                        .setParam("@RELATION_PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 関係者 患者番号
                        .setParam("@SMOKING_CHK", clsDB.Enum_dbType.dbNVarChar)                 ' 喫煙歴の有無
                        .setParam("@SMOKING_START_AGE", clsDB.Enum_dbType.dbInt)              ' 喫煙開始（歳）
                        .setParam("@SMOKING_END_AGE", clsDB.Enum_dbType.dbInt)                ' 喫煙終了（歳）
                        .setParam("@SMOKING_COUNT", clsDB.Enum_dbType.dbInt)                  ' 喫煙本数
                        .setParam("@SMOKING_AGE", clsDB.Enum_dbType.dbInt)                    ' 喫煙期間
                        .setParam("@DRINKING_CHK", clsDB.Enum_dbType.dbNVarChar)                ' 飲酒歴
                        .setParam("@PREGNANCY_CHK", clsDB.Enum_dbType.dbNVarChar)               ' 妊娠歴の有無
                        .setParam("@PREGNANCY_COUNT", clsDB.Enum_dbType.dbInt)                ' 分娩回数
                        .setParam("@CB_CHK", clsDB.Enum_dbType.dbNVarChar)                      ' 流産・死産の有無
                        .setParam("@CB_COUNT", clsDB.Enum_dbType.dbInt)                       ' 流産・死産の回数
                        .setParam("@MENARCHE_AGE", clsDB.Enum_dbType.dbInt)                   ' 初潮（歳）
                        .setParam("@MENOPAUSE_AGE", clsDB.Enum_dbType.dbInt)                  ' 閉経（歳）
                        .setParam("@NATIONALITY_CD", clsDB.Enum_dbType.dbNVarChar)              ' 国籍
                        .setParam("@DOMICILE_ADDRESS_CD", clsDB.Enum_dbType.dbNVarChar)         ' 定住外国人登録番号
                        .setParam("@DOMICILE_ADDRESS", clsDB.Enum_dbType.dbNVarChar)            ' 定住外国人住所
                        .setParam("@CONTACT_PATIENT_NM", clsDB.Enum_dbType.dbNVarChar)          ' 連絡先名称
                        .setParam("@CONTACT_RELATION", clsDB.Enum_dbType.dbNVarChar)            ' 続柄
                        .setParam("@CONTACT_ZIP_CD", clsDB.Enum_dbType.dbNVarChar)              ' 郵便番号
                        .setParam("@CONTACT_TELNUMBER", clsDB.Enum_dbType.dbNVarChar)           ' 電話番号
                        .setParam("@CONTACT_ADDRESS", clsDB.Enum_dbType.dbNVarChar)             ' 住所

                        .setVal("@BLOODTYPE_CD", datQUAVOTEC_BASICINFO.BLOODTYPE_CD)                   ' 血液型
                        .setVal("@RH_CD", datQUAVOTEC_BASICINFO.RH_CD)                                 ' Rh
                        .setVal("@BLOOD_TRAN_CHK", datQUAVOTEC_BASICINFO.BLOOD_TRAN_CHK)               ' 輸血歴
                        .setVal("@RELATION_PATIENT_NO", datQUAVOTEC_BASICINFO.RELATION_PATIENT_NO)     ' 関係者 患者番号
                        .setVal("@SMOKING_CHK", datQUAVOTEC_BASICINFO.SMOKING_CHK)                     ' 喫煙歴の有無
                        .setVal("@SMOKING_START_AGE", datQUAVOTEC_BASICINFO.SMOKING_START_AGE)         ' 喫煙開始（歳）
                        .setVal("@SMOKING_END_AGE", datQUAVOTEC_BASICINFO.SMOKING_END_AGE)             ' 喫煙終了（歳）
                        .setVal("@SMOKING_COUNT", datQUAVOTEC_BASICINFO.SMOKING_COUNT)                 ' 喫煙本数
                        .setVal("@SMOKING_AGE", datQUAVOTEC_BASICINFO.SMOKING_AGE)                     ' 喫煙期間
                        .setVal("@DRINKING_CHK", datQUAVOTEC_BASICINFO.DRINKING_CHK)                   ' 飲酒歴
                        .setVal("@PREGNANCY_CHK", datQUAVOTEC_BASICINFO.PREGNANCY_CHK)                 ' 妊娠歴の有無
                        .setVal("@PREGNANCY_COUNT", datQUAVOTEC_BASICINFO.PREGNANCY_COUNT)             ' 分娩回数
                        .setVal("@CB_CHK", datQUAVOTEC_BASICINFO.CB_CHK)                               ' 流産・死産の有無
                        .setVal("@CB_COUNT", datQUAVOTEC_BASICINFO.CB_COUNT)                           ' 流産・死産の回数
                        .setVal("@MENARCHE_AGE", datQUAVOTEC_BASICINFO.MENARCHE_AGE)                   ' 初潮（歳）
                        .setVal("@MENOPAUSE_AGE", datQUAVOTEC_BASICINFO.MENOPAUSE_AGE)                 ' 閉経（歳）
                        .setVal("@NATIONALITY_CD", datQUAVOTEC_BASICINFO.NATIONALITY_CD)               ' 国籍
                        .setVal("@DOMICILE_ADDRESS_CD", datQUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD)     ' 定住外国人登録番号
                        .setVal("@DOMICILE_ADDRESS", datQUAVOTEC_BASICINFO.DOMICILE_ADDRESS)           ' 定住外国人住所
                        .setVal("@CONTACT_PATIENT_NM", datQUAVOTEC_BASICINFO.CONTACT_PATIENT_NM)       ' 連絡先名称
                        .setVal("@CONTACT_RELATION", datQUAVOTEC_BASICINFO.CONTACT_RELATION)           ' 続柄
                        .setVal("@CONTACT_ZIP_CD", datQUAVOTEC_BASICINFO.CONTACT_ZIP_CD)               ' 郵便番号
                        .setVal("@CONTACT_TELNUMBER", datQUAVOTEC_BASICINFO.CONTACT_TELNUMBER)         ' 電話番号
                        .setVal("@CONTACT_ADDRESS", datQUAVOTEC_BASICINFO.CONTACT_ADDRESS)             ' 住所
                    End If
                    ' 付帯情報に関する設定
                    '----------------
                    .setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)                         'コメント
                    ' The remarks and visit-date group is bound in both modes because the full and
                    ' the partial statements both write these columns.
                    .setParam("@FIRSTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)                  '初回来院日
                    .setParam("@LASTDEPT_CD", clsDB.Enum_dbType.dbNVarChar)                     '最終受診科
                    .setParam("@LASTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)                   '最終来院日
                    .setParam("@LASTLEFTHSP_DT", clsDB.Enum_dbType.dbDateTime)                  '最終退院日

                    .setVal("@REMARKS", datQUAVOTEC_BASICINFO.REMARKS)                                 'コメント
                    .setVal("@FIRSTHSPVST_DT", datQUAVOTEC_BASICINFO.FIRSTHSPVST_DT)                   '初回来院日
                    .setVal("@LASTDEPT_CD", datQUAVOTEC_BASICINFO.LASTDEPT_CD)                         '最終受診科
                    .setVal("@LASTHSPVST_DT", datQUAVOTEC_BASICINFO.LASTHSPVST_DT)                     '最終来院日
                    .setVal("@LASTLEFTHSP_DT", datQUAVOTEC_BASICINFO.LASTLEFTHSP_DT)                   '最終退院日

                    ' @NEW_REG_DT is bound only in Ins mode and takes LASTUPD_DT. A new row's
                    ' registration time and last-update time are therefore the same instant, the
                    ' Dtime set in InsProc. No UPDATE in this class writes NEW_REG_DT.
                    If _exemode = Enum_BRIVIVEL000F030_ExeMode.Ins Then
                        .setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)                  '新規登録日
                        .setVal("@NEW_REG_DT", datQUAVOTEC_BASICINFO.LASTUPD_DT)                       '新規登録日
                    End If
                Else
                    ' 死亡
                    '-----
                    .setParam("@DEATH_DT", clsDB.Enum_dbType.dbDateTime)              '死亡年月日
                    .setParam("@DEATH_TIME", clsDB.Enum_dbType.dbNVarChar)            '死亡時刻
                    .setParam("@DEATH_AGE", clsDB.Enum_dbType.dbInt)                '死亡時年齢（年）
                    .setParam("@DEATH_MONTH_AGE", clsDB.Enum_dbType.dbInt)          '死亡時年齢（月齢）
                    .setParam("@DEATH_DAY_AGE", clsDB.Enum_dbType.dbInt)            '死亡時年齢（日齢）
                    .setParam("@AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)           '剖検有無
                    .setParam("@AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)            '剖検例番号
                    .setParam("@DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)             '死亡統計分類コード
                    .setParam("@AFTER_OPE_DEATH_DIV", clsDB.Enum_dbType.dbNVarChar)   '手術後死亡統計分類
                    .setParam("@DEATH_LCT_CD", clsDB.Enum_dbType.dbNVarChar)          '死亡場所分類コード
                    .setParam("@DEATH_LCT", clsDB.Enum_dbType.dbNVarChar)             '死亡場所の種類
                    .setParam("@DEATH_DISEASE1_CD", clsDB.Enum_dbType.dbNVarChar)     '死亡原因疾患該当コード1
                    .setParam("@DEATH_DISEASE1", clsDB.Enum_dbType.dbNVarChar)        '死亡原因コメント
                    .setParam("@DEATH_DISEASE2_CD", clsDB.Enum_dbType.dbNVarChar)     '死亡原因疾患該当コード2
                    .setParam("@DEATH_DISEASE2", clsDB.Enum_dbType.dbNVarChar)        '死亡原因推定コメント
                    .setParam("@DEATH_REMARKS", clsDB.Enum_dbType.dbNVarChar)         '死亡原因その他所見
                    ' All death values come from datLORRIRIA_DEATH, so this branch needs that
                    ' buffer set. InsProc and UpdProc enter it only after checking that the buffer
                    ' is not Nothing.
                    .setVal("@DEATH_DT", datLORRIRIA_DEATH.DEATH_DT)              '死亡年月日
                    .setVal("@DEATH_TIME", datLORRIRIA_DEATH.DEATH_TIME)            '死亡時刻
                    .setVal("@DEATH_AGE", datLORRIRIA_DEATH.DEATH_AGE)                '死亡時年齢（年）
                    .setVal("@DEATH_MONTH_AGE", datLORRIRIA_DEATH.DEATH_MONTH_AGE)          '死亡時年齢（月齢）
                    .setVal("@DEATH_DAY_AGE", datLORRIRIA_DEATH.DEATH_DAY_AGE)            '死亡時年齢（日齢）
                    .setVal("@AUTOPSY_CHK", datLORRIRIA_DEATH.AUTOPSY_CHK)           '剖検有無
                    .setVal("@AUTOPSY_NO", datLORRIRIA_DEATH.AUTOPSY_NO)            '剖検例番号
                    .setVal("@DEATH_DIV", datLORRIRIA_DEATH.DEATH_DIV)             '死亡統計分類コード
                    .setVal("@AFTER_OPE_DEATH_DIV", datLORRIRIA_DEATH.AFTER_OPE_DEATH_DIV)   '手術後死亡統計分類
                    .setVal("@DEATH_LCT_CD", datLORRIRIA_DEATH.DEATH_LCT_CD)          '死亡場所分類コード
                    .setVal("@DEATH_LCT", datLORRIRIA_DEATH.DEATH_LCT)             '死亡場所の種類
                    .setVal("@DEATH_DISEASE1_CD", datLORRIRIA_DEATH.DEATH_DISEASE1_CD)     '死亡原因疾患該当コード1
                    .setVal("@DEATH_DISEASE1", datLORRIRIA_DEATH.DEATH_DISEASE1)        '死亡原因コメント
                    .setVal("@DEATH_DISEASE2_CD", datLORRIRIA_DEATH.DEATH_DISEASE2_CD)     '死亡原因疾患該当コード2
                    .setVal("@DEATH_DISEASE2", datLORRIRIA_DEATH.DEATH_DISEASE2)        '死亡原因推定コメント
                    .setVal("@DEATH_REMARKS", datLORRIRIA_DEATH.DEATH_REMARKS)         '死亡原因その他所見
                End If

                '---------------------------
                ' 更新者、最終更新日 --- Start
                '---------------------------
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The update user comes from the inherited _userID. The per-department rows take
                ' theirs from clsSysMst.getLoginId() in setSqlParam_XTM_SUBJECT_CONSULTATION.
                .setVal("@LASTUPDUSER_CD", _userID)
                ' Basic info uses the Dtime that InsProc or UpdProc stored in
                ' datQUAVOTEC_BASICINFO.LASTUPD_DT, so the stored value matches what
                ' setBasicLastUpd displays. The death row takes Now at binding time, which is the
                ' same as or later than Dtime.
                If eprm = Enum_BRIVIVEL000F030_SqlParam.prmBasicInfo Then
                    .setVal("@LASTUPD_DT", datQUAVOTEC_BASICINFO.LASTUPD_DT)
                Else
                    .setVal("@LASTUPD_DT", Now)
                End If
                '---------------------------
                ' 更新者、最終更新日 --- End
                '---------------------------
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "共通部品"


    ''' <summary>チェック処理</summary>
    ''' <returns>プロセス結果 True:OK False:NG</returns>
    ''' <remarks>
    ''' 読み込んだ時のデータと画面の情報が一致するかチェック
    ''' </remarks>
    Private Function chkOldOrNew() As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "読み込んだ時のデータと画面の情報が一致するかチェック START")
        Try
            ' Both locals start as Nothing and are passed ByRef so that the setMemoryData override
            ' can build fresh objects from the current screen. This check never touches
            ' datQUAVOTEC_BASICINFO, datLORRIRIA_DEATH or the snapshots, so running it has no
            ' effect on a later save.
            Dim datBASICINFO As datBRIVIVEL000F030_Basicinfo = Nothing
            Dim datDEATH As datBRIVIVEL000F030_Death = Nothing

            setMemoryData(datBASICINFO, datDEATH)

            '-----------------------------------------------------------------------------
            ' QUAVOTEC_BASICINFO・・・datBRIVIVEL000F030_Basicinfo
            ' LORRIRIA_DEATH      ・・・datBRIVIVEL000F030_Death
            '----------------------------------------------------------------------------- --

            '-----------------------------------------------------------------------------
            ' 基本情報のチェック
            '-----------------------------------------------------------------------------
            Dim t1 As Type
            Dim finfo As MemberInfo
            t1 = GetType(datBRIVIVEL000F030_Basicinfo)           ' データクラス型の取得
            ' Reflection walks the public members of the data class and compares only fields. A
            ' column added to the class as a field is checked automatically; one added as a
            ' property is not. LASTUPD_DT is skipped, so a difference in that field alone never
            ' triggers the save prompt.
            For Each finfo In t1.GetMembers()
                Dim objMemberVar1 As Object = Nothing
                Dim objMemberVar2 As Object = Nothing
                '対象外項目以外　　＆　フィールド変数であれば
                If finfo.Name <> "LASTUPD_DT" AndAlso finfo.MemberType = MemberTypes.Field Then
                    'フィールドの値を取得
                    objMemberVar1 = t1.InvokeMember(finfo.Name,
                                                            Reflection.BindingFlags.GetField,
                                                            Nothing, datBASICINFO, Nothing)
                    objMemberVar2 = t1.InvokeMember(finfo.Name,
                                                            Reflection.BindingFlags.GetField,
                                                            Nothing, datSAVE_BASICINFO, Nothing)
                    'IF　Objectの変数一致チェック
                    Dim bRetCompare As Boolean = True
                    ' Each field is judged as follows. Both Nothing counts as equal. Exactly one
                    ' Nothing counts as changed, so an empty string against Nothing is a change.
                    ' Otherwise Equals decides. Example: saved GENDER_CD "1" and current "2" gives
                    ' Equals False, so the method returns False at the first differing field and
                    ' EndProc shows its prompt.
                    If (objMemberVar1 IsNot Nothing OrElse objMemberVar2 IsNot Nothing) AndAlso
                        (objMemberVar1 Is Nothing AndAlso objMemberVar2 Is Nothing) = False Then
                        If objMemberVar1 Is Nothing AndAlso objMemberVar2 IsNot Nothing Then
                            '不一致
                            Return False
                        End If
                        If objMemberVar1 IsNot Nothing AndAlso objMemberVar2 Is Nothing Then
                            '不一致
                            Return False
                        End If
                        'オブジェクト指定先が更新されているか
                        If bRetCompare <> objMemberVar1.Equals(objMemberVar2) Then
                            '不一致
                            Return False
                        End If
                    End If
                End If
            Next


            t1 = Nothing        ' データクラス開放

            '-----------------------------------------------------------------------------
            ' 死亡情報のチェック
            '-----------------------------------------------------------------------------
            Dim t2 As Type
            Dim finfoA As MemberInfo
            t2 = GetType(datBRIVIVEL000F030_Death)           ' データクラス型の取得
            ' Death info is compared field by field only when both the current and the saved
            ' object exist. If exactly one exists, as when death data is entered on a screen that
            ' had none, the screen counts as changed. If neither exists, the death part counts as
            ' unchanged.
            If datDEATH IsNot Nothing AndAlso datSAVE_DEATH IsNot Nothing Then
                For Each finfoA In t2.GetMembers()
                    Dim objMemberVar1 As Object = Nothing
                    Dim objMemberVar2 As Object = Nothing
                    If finfoA.Name <> "LASTUPD_DT" AndAlso finfoA.MemberType = MemberTypes.Field Then
                        'フィールドの値を取得
                        objMemberVar1 = t2.InvokeMember(finfoA.Name,
                                                                Reflection.BindingFlags.GetField,
                                                                Nothing, datDEATH, Nothing)
                        objMemberVar2 = t2.InvokeMember(finfoA.Name,
                                                                Reflection.BindingFlags.GetField,
                                                                Nothing, datSAVE_DEATH, Nothing)
                        'IF　Objectの変数一致チェック
                        Dim bRetCompare As Boolean = True
                        If (objMemberVar1 IsNot Nothing OrElse objMemberVar2 IsNot Nothing) AndAlso
                            (objMemberVar1 Is Nothing AndAlso objMemberVar2 Is Nothing) = False Then
                            If objMemberVar1 Is Nothing AndAlso objMemberVar2 IsNot Nothing Then
                                '不一致
                                Return False
                            End If
                            If objMemberVar1 IsNot Nothing AndAlso objMemberVar2 Is Nothing Then
                                '不一致
                                Return False
                            End If
                            'オブジェクト指定先が更新されているか
                            If bRetCompare <> objMemberVar1.Equals(objMemberVar2) Then
                                '不一致
                                Return False
                            End If
                        End If
                    End If
                Next
            Else
                If datDEATH IsNot Nothing OrElse datSAVE_DEATH IsNot Nothing Then
                    Return False
                End If
            End If
            t2 = Nothing        ' データクラス開放

            ' True means no compared field differs, so EndProc goes on to close or clear without
            ' asking.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up a staff name in dtStaff, which only setInitScreen fills; before that, the result is
    ''' Nothing. Single quotes are doubled so the value stays a literal inside the DataTable.Select
    ''' filter, e.g. a value O'K gives STAFF_CD='O''K'. If no row matches, the result is Nothing; if
    ''' several match, the first row's STAFF_NM is returned.
    ''' </summary>
    Protected Function getStaffName(ByVal pStaffCd As String) As String
        log(clsSysMst.logLevel.DBG, "getStaffName", " 職員名取得 START")
        Try
            If dtStaff Is Nothing Then
                Return Nothing
            End If

            Dim dta() As DataRow _
                = dtStaff.Select("STAFF_CD='" & Replace(cliCom.getDtItmValue(pStaffCd), "'", "''") & "'")
            If dta IsNot Nothing AndAlso dta.Length > 0 Then
                Return dta(0)("STAFF_NM").ToString()
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "ファンクションキー"
    ''' <summary>F7キー　登録実行処理</summary>
    ''' <returns>なし</returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "F7キークリック")
        Try
            MyBase.F7KeyProc()

            ' In Ref mode, F7 does nothing beyond the base handler. In Ins and Upd it saves with
            ' confirmation and completion messages. It returns True either way.
            If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then
                '更新
                InsUpdProc()
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>F5キー　削除処理</summary>
    ''' <returns>なし</returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "F5キークリック")
        Try
            MyBase.F5KeyProc()
            ' Delete runs only in Upd mode. In Ins and Ref the key is accepted but nothing is
            ' removed.
            If _exemode = Enum_BRIVIVEL000F030_ExeMode.Upd Then
                '削除
                DelProc()
            Else
                '削除は無効
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>F12キー　終了処理</summary>
    ''' <returns>なし</returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "F12キークリック")
        Try
            MyBase.F12KeyProc()
            ' F12 follows the same close path as the close button, including the unsaved-changes
            ' prompt and the NoPatientNo clearing.
            EndProc(_openmode)
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "デリゲート関数子"
    ''' <summary>子画面処理後の処理</summary>
    ''' <param name="ret">フォームの処理戻り値</param>
    ''' <param name="de">子画面から返される情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ret As TELREMEX.frmBase.Enum_FormReturn,
                                 de As System.Collections.DictionaryEntry)
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理")

        Dim objCom As clsCom = Nothing
        Try
            objCom = New clsCom()
            ' Children are told apart by the key the child returns. This branch matches the type
            ' name of BRIVIVEL260F010.
            Select Case de.Key.ToString()
                Case GetType(BRIVIVEL260F010).Name
                    '戻り情報の設定
                    If ret = Enum_FormReturn.OK Then
                        ' Only an OK result changes the department combo; a cancelled child leaves
                        ' the department as it was. The child's value is passed to setComboValue
                        ' as returned.
                        objCom.setComboValue(cmb043BRIVIVEL000F030, de.Value)
                    End If
            End Select
            '初期処理に渡す。
            MyBase.rcvData(ret, de)

        Catch ex As Exception
            Throw
        Finally
            objCom = Nothing
        End Try
    End Sub
#End Region

#Region "戻り値を設定します"

    ''' <summary>終了処理</summary>
    ''' <remarks>戻り値を設定して終了</remarks>
    Protected Overridable Sub EndProc()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "終了処理 Start")
        Try
            ' Validation is switched off first so that a field holding invalid input cannot cancel
            ' the close. Delete, a load or show failure, and the Yes path of the save prompt all
            ' end here for that reason.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable


            Me.Close()
        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>戻り値設定処理</summary>
    ''' <param name="iMode">更新実行区分</param>
    ''' <param name="general">一般建診項目 Nothingの場合に「登録しますか？」
    ''' Errorの場合、チェックオーバー件数を設定
    ''' Okの場合、空白を設定
    ''' </param>
    ''' <remarks>更新実行区分の値を、各種戻り値に設定する</remarks>
    Protected Overridable Sub setReturnValues(ByVal iMode As clsBRIVIVEL000F030.Enum_ExeFlg, Optional ByVal general As String = Nothing)
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "戻り値設定処理")

        Dim strBirthDay As String = Nothing
        Dim strBarcode As String = Nothing
        Dim strExeMode As String = Nothing

        Dim exeFlg As Boolean = False
        Try

            ' The patient-number box text goes to pPatientNo. For eIns and eUpd, the text of
            ' txt011 goes to pPatientNm.
            strBirthDay = txt047BRIVIVEL000F030.Text
            strBarcode = ""

            ' pExeMode carries the enum value converted to its numeric text.
            strExeMode = CType(iMode, String)

            exeFlg = True
            ' Defaults to success. Only eNotRun below turns it into CANSEL.
            _retFlg = CType(Enum_FormReturn.OK, String)

            ' Worked cases: eIns or eUpd gives pPatientNo = box text, pPatientNm = txt011 text,
            ' pExeFlg True and _retFlg OK. eDel keeps the box text, leaves pPatientNm empty and
            ' keeps pExeFlg True. eNotRun empties both texts, sets pExeFlg False and sets _retFlg
            ' to CANSEL. Any other value behaves like eDel.
            Select Case iMode
                Case clsBRIVIVEL000F030.Enum_ExeFlg.eIns,
                     clsBRIVIVEL000F030.Enum_ExeFlg.eUpd
                    strBarcode = txt011BRIVIVEL000F030.Text
                Case clsBRIVIVEL000F030.Enum_ExeFlg.eNotRun
                    exeFlg = False
                    strBirthDay = ""
                    _retFlg = CType(Enum_FormReturn.CANSEL, String)
            End Select

            ' _retData is created once and then overwritten on each call, so after several saves
            ' the calling screen sees only the last one.
            If _retData Is Nothing Then
                _retData = New clsBRIVIVEL000F030
            End If

            _retData.pPatientNo = strBirthDay
            _retData.pPatientNm = strBarcode
            ' pScreenMode is the screen's _exemode. It is kept apart from pExeMode, which records
            ' the operation just run.
            _retData.pScreenMode = _exemode
            _retData.pExeMode = strExeMode
            _retData.pExeFlg = exeFlg
            _retData.pGeneral = general

        Catch ex As Exception
            Throw
        Finally
            strBirthDay = Nothing
            strBarcode = Nothing
            strExeMode = Nothing
            exeFlg = False
        End Try
    End Sub

#End Region

#Region "画面操作制御"
    ''' <summary>
    ''' 新規登録処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function InsProc(Optional msgput As Boolean = True) As Boolean
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新規登録処理 START")

        ' Returns False when ChkData rejects the input or the user answers anything but Yes.
        ' Returns True after a committed insert. Database errors roll back and are rethrown to the
        ' caller's ErrorProc. With msgput False, as from the save prompt in EndProc, it neither
        ' asks nor shows the completion message.
        Dim bRet As Boolean = False                     'メッセージ出力戻り値
        Dim LinkCheck As Boolean = False
        Try
            '【(1)入力チェック】
            If ChkData() = False Then       ' 入力チェック
                Return False
            End If
            ' ---------------
            ' 更新実行確認
            ' ---------------
            If msgput = True Then
                If confMsg("Q0005", New String() {"登録", Nothing}) <> MsgBoxResult.Yes Then
                    ' RTN_END returns False without changing the cursor or opening a connection.
                    GoTo RTN_END
                End If
            End If

            Me.Cursor = Cursors.WaitCursor
            '------------------------
            ' データベースコネクト
            '------------------------
            Dim Dtime As DateTime

            Try
                ' The basic buffer is read right below through LASTUPD_DT, so the setMemoryData
                ' override must leave it set. A Nothing death buffer only skips the death insert.
                setMemoryData(datQUAVOTEC_BASICINFO, datLORRIRIA_DEATH)

                ' One timestamp, Dtime, becomes the basic row's LASTUPD_DT and NEW_REG_DT, and is
                ' what setBasicLastUpd shows afterwards.
                Dtime = Now
                datQUAVOTEC_BASICINFO.LASTUPD_DT = Dtime

                'インスタンスを生成する
                Using objDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                    With objDB
                        ' Within one transaction, ExecDellPatientNo first runs for the patient
                        ' number and the rows are then written again from the screen. Registering
                        ' a number therefore replaces whatever that delete removed. A failure at
                        ' any step rolls back the delete as well.
                        Try
                            ' ---------------
                            ' トランザクション開始
                            ' ---------------
                            .ctlTran(clsDB.Enum_TranMode.Begin, False)

                            'Delete文実行 
                            cliQUAVOTEC_BASICINFO.ExecDellPatientNo(objDB, txt047BRIVIVEL000F030.Text)

                            '全更新の場合
                            If _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM Then

                                '------------------------------------------------------------
                                ' QUAVOTEC_BASICINFO(患者基本情報Table)
                                '------------------------------------------------------------
                                .setSQL(
                                     "INSERT INTO QUAVOTEC_BASICINFO" _
                                   & "(" _
                                   & "PATIENT_NO,PATIENT_NM,PATIENT_KNM,PREVIOUS1_NM,PREVIOUS1_KNM," _
                                   & "PREVIOUS2_NM,PREVIOUS2_KNM,GENDER_CD,BIRTH_DT,BLOODTYPE_CD,RH_CD," _
                                   & "BLOOD_TRAN_CHK,RELATION_PATIENT_NO,SMOKING_CHK,SMOKING_START_AGE," _
                                   & "SMOKING_END_AGE,SMOKING_COUNT,SMOKING_AGE,DRINKING_CHK," _
                                   & "PREGNANCY_CHK,PREGNANCY_COUNT,CB_CHK,CB_COUNT," _
                                   & "MENARCHE_AGE,MENOPAUSE_AGE,REMARKS,FIRSTHSPVST_DT,LASTHSPVST_DT," _
                                   & "LASTDEPT_CD,LASTLEFTHSP_DT," _
                                   & "NATIONALITY_CD,DOMICILE_ADDRESS_CD,DOMICILE_ADDRESS," _
                                   & "CONTACT_PATIENT_NM,CONTACT_RELATION,CONTACT_ZIP_CD,CONTACT_TELNUMBER,CONTACT_ADDRESS," _
                                   & "NEW_REG_DT,LASTUPDUSER_CD,LASTUPD_DT" _
                                   & ")" _
                                   & "VALUES" _
                                   & "(" _
                                   & "@PATIENT_NO,@PATIENT_NM,@PATIENT_KNM,@PREVIOUS1_NM,@PREVIOUS1_KNM," _
                                   & "@PREVIOUS2_NM,@PREVIOUS2_KNM,@GENDER_CD,@BIRTH_DT,@BLOODTYPE_CD,@RH_CD," _
                                   & "@BLOOD_TRAN_CHK,@RELATION_PATIENT_NO,@SMOKING_CHK,@SMOKING_START_AGE," _
                                   & "@SMOKING_END_AGE,@SMOKING_COUNT,@SMOKING_AGE,@DRINKING_CHK," _
                                   & "@PREGNANCY_CHK,@PREGNANCY_COUNT,@CB_CHK,@CB_COUNT," _
                                   & "@MENARCHE_AGE,@MENOPAUSE_AGE,@REMARKS,@FIRSTHSPVST_DT,@LASTHSPVST_DT," _
                                   & "@LASTDEPT_CD,@LASTLEFTHSP_DT," _
                                   & "@NATIONALITY_CD,@DOMICILE_ADDRESS_CD,@DOMICILE_ADDRESS," _
                                   & "@CONTACT_PATIENT_NM,@CONTACT_RELATION,@CONTACT_ZIP_CD,@CONTACT_TELNUMBER,@CONTACT_ADDRESS," _
                                   & "@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT" _
                                   & ")", False)
                            Else
                                ' 部分更新の場合
                                '------------------------------------------------------------
                                ' QUAVOTEC_BASICINFO(患者基本情報Table)
                                '------------------------------------------------------------
                                .setSQL(
                                        "INSERT INTO QUAVOTEC_BASICINFO " _
                                       & "(" _
                                       & " PATIENT_NO" _
                                       & ",PATIENT_NM" _
                                       & ",PATIENT_KNM" _
                                       & " ,PREVIOUS1_NM,PREVIOUS1_KNM,PREVIOUS2_NM,PREVIOUS2_KNM" _
                                       & " ,GENDER_CD" _
                                       & ",BIRTH_DT" _
                                       & ",REMARKS" _
                                       & " ,FIRSTHSPVST_DT" _
                                       & ",LASTHSPVST_DT" _
                                       & ",LASTLEFTHSP_DT" _
                                       & " ,NEW_REG_DT" _
                                       & " ,LASTDEPT_CD" _
                                       & " ,LASTUPDUSER_CD" _
                                       & ",LASTUPD_DT" _
                                       & " )" _
                                       & " VALUES" _
                                       & " (@PATIENT_NO" _
                                       & ", @PATIENT_NM" _
                                       & ", @PATIENT_KNM" _
                                       & ", @PREVIOUS1_NM, @PREVIOUS1_KNM, @PREVIOUS2_NM, @PREVIOUS2_KNM" _
                                       & ", @GENDER_CD" _
                                       & ", @BIRTH_DT" _
                                       & ", @REMARKS" _
                                       & ", @FIRSTHSPVST_DT" _
                                       & ", @LASTHSPVST_DT" _
                                       & ", @LASTLEFTHSP_DT" _
                                       & ", @NEW_REG_DT" _
                                       & ", @LASTDEPT_CD" _
                                       & ",@LASTUPDUSER_CD" _
                                       & ", @LASTUPD_DT" _
                                       & ")", False)
                            End If

                            ' The INSERT chosen above lists only the columns whose parameters
                            ' setSqlParam adds for the current _prdmode. The statement text and
                            ' the binder must change together.
                            setSqlParam(objDB, Enum_BRIVIVEL000F030_SqlParam.prmBasicInfo)
                            .execNonQuery(False)
                            updBasicFlg = True

                            'BRIVIVEL000F030においては、死亡の有無とかかわらず、該当教の情報はバックアップしていることが前提なので、
                            '更新の場合常にMTI_DEATHの文生である必要がある
                            If datLORRIRIA_DEATH IsNot Nothing AndAlso _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM Then
                                '------------------------------------------------------------
                                ' LORRIRIA_DEATH(患者死亡Table)
                                '------------------------------------------------------------
                                .setSQL(
                                         "INSERT INTO LORRIRIA_DEATH (" _
                                       & "PATIENT_NO" _
                                       & " ,DEATH_DT" _
                                       & " ,DEATH_TIME" _
                                       & " ,DEATH_AGE" _
                                       & " ,DEATH_MONTH_AGE" _
                                       & " ,DEATH_DAY_AGE" _
                                       & " ,AUTOPSY_CHK" _
                                       & " ,AUTOPSY_NO" _
                                       & " ,DEATH_DIV" _
                                       & " ,AFTER_OPE_DEATH_DIV" _
                                       & " ,DEATH_LCT_CD" _
                                       & " ,DEATH_LCT" _
                                       & " ,DEATH_DISEASE1_CD" _
                                       & " ,DEATH_DISEASE1" _
                                       & " ,DEATH_DISEASE2_CD" _
                                       & " ,DEATH_DISEASE2" _
                                       & " ,DEATH_REMARKS" _
                                       & " ,LASTUPDUSER_CD" _
                                       & " ,LASTUPD_DT" _
                                       & ")" _
                                       & " VALUES (" _
                                       & "@PATIENT_NO" _
                                       & " ,@DEATH_DT" _
                                       & " ,@DEATH_TIME" _
                                       & " ,@DEATH_AGE" _
                                       & " ,@DEATH_MONTH_AGE" _
                                       & " ,@DEATH_DAY_AGE" _
                                       & " ,@AUTOPSY_CHK" _
                                       & " ,@AUTOPSY_NO" _
                                       & " ,@DEATH_DIV" _
                                       & " ,@AFTER_OPE_DEATH_DIV" _
                                       & " ,@DEATH_LCT_CD" _
                                       & " ,@DEATH_LCT" _
                                       & " ,@DEATH_DISEASE1_CD" _
                                       & " ,@DEATH_DISEASE1" _
                                       & " ,@DEATH_DISEASE2_CD" _
                                       & " ,@DEATH_DISEASE2" _
                                       & " ,@DEATH_REMARKS" _
                                       & " ,@LASTUPDUSER_CD" _
                                       & " ,@LASTUPD_DT" _
                                       & ")", False)

                                ' The death row is inserted only in full mode, and only when
                                ' setMemoryData produced a death buffer. Partial-mode registration
                                ' writes no death row.
                                setSqlParam(objDB, Enum_BRIVIVEL000F030_SqlParam.prmDeath)
                                '' INSERT実行 
                                .execNonQuery(False)
                                updDeathFlg = True
                            End If
                            If datSAVE_SUBJECT_CONSULTATION IsNot Nothing AndAlso _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdL Then
                                '------------------------------------------------------------
                                ' XTM_SUBJECT_CONSULTATION(科別受診情報Table)
                                '------------------------------------------------------------
                                .setSQL(
                                    "INSERT INTO XTM_SUBJECT_CONSULTATION (" _
                                   & "PATIENT_NO" _
                                   & " ,DEPT_CD" _
                                   & " ,FIRSTHSPVST_DT" _
                                   & " ,SECOND_LASTHSPVST_DT" _
                                   & " ,FINALHSPVST_DT" _
                                   & " ,LASTUPDUSER_CD" _
                                   & " ,LASTUPD_DT" _
                                   & ")" _
                                   & " VALUES (" _
                                   & "@PATIENT_NO" _
                                   & " ,@DEPT_CD" _
                                   & " ,@FIRSTHSPVST_DT" _
                                   & " ,@SECOND_LASTHSPVST_DT" _
                                   & " ,@FINALHSPVST_DT" _
                                   & " ,@LASTUPDUSER_CD" _
                                   & " ,@LASTUPD_DT" _
                                   & ")", False)

                                .execNonQuery(False)
                            End If
                            ' Per-department rows are replaced in full: every row for the patient
                            ' number is deleted, then each row of arXTM_SUBJECT_CONSULTATION_Mng
                            ' is inserted. A department removed in BRIVIVEL260F010 disappears and
                            ' one added appears. An empty table leaves the patient with no
                            ' per-department rows.
                            Dim sbjList As DataView = New DataView(arXTM_SUBJECT_CONSULTATION_Mng)
                            .setSQL("DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@PATIENT_NO", False)
                            ' @PATIENT_NO is bound after this setSQL. Every statement in this
                            ' class follows that order: text first, then parameters, then
                            ' execution.
                            .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@PATIENT_NO", txt047BRIVIVEL000F030.Text)
                            .execNonQuery(False)

                            ' Each inserted row takes PATIENT_NO from its own first column, not
                            ' from the box. The table must hold the same number as the box, or the
                            ' rows are stored under another number.
                            For indexList As Integer = 0 To arXTM_SUBJECT_CONSULTATION_Mng.Rows.Count - 1
                                setSubjectConsultation(objDB, sbjList, indexList)
                            Next

                            ' statTran reports whether a transaction is open; both commit and
                            ' rollback check it first.
                            If .statTran = True Then
                                ' Commit
                                .ctlTran(clsDB.Enum_TranMode.Commit, False)
                            End If

                            '戻り値の設定
                            setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eIns, _general)

                            '-------------------
                            ' 最終更新項目設定
                            '-------------------
                            setMemoryData(datSAVE_BASICINFO, datSAVE_DEATH)
                            ' Just before this, the snapshots datSAVE_BASICINFO and datSAVE_DEATH
                            ' were refilled from the screen, so chkOldOrNew now sees no change and
                            ' closing will not prompt again. Passing True makes setBasicLastUpd
                            ' also show the registration date.
                            If updBasicFlg = True Then
                                setBasicLastUpd(True)
                            End If
                            If updDeathFlg = True Then
                                setDeathLastUpd()
                            End If

                        Catch ex As Exception
                            ' Rollback undoes the delete and every insert together. updBasicFlg
                            ' may already be True, but neither the snapshots nor the labels were
                            ' refreshed, so the screen still counts as changed.
                            If .statTran = True Then
                                ' RollBack
                                .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If

                            Throw
                        End Try
                    End With
                End Using

            Catch ex As Exception
                Throw
            Finally
                Me.Cursor = Cursors.Default
            End Try

            '終了メッセージ出力
            If msgput = True Then
                ' The completion message appears only after the Using block has released the
                ' connection, so a failure in the message cannot affect the committed data.
                showMsg("I0006", New String() {"登録", Nothing})
            End If

            Return True

RTN_END:
            Return False

        Catch ex As Exception
            Throw
            'エラー発生時
        End Try


    End Function

    ''' <summary>削除処理</summary>
    ''' <returns>プロセス結果 True:OK False:NG</returns>
    ''' 
    Protected Overridable Function DelProc() As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "削除処理 START")
        Try
            ' Without a patient number there is nothing to delete, so the method returns False
            ' without asking.
            If String.IsNullOrEmpty(txt047BRIVIVEL000F030.Text) Then
                Return False
            End If

            ' Two separate Yes answers are required, and each dialog has its second button as the
            ' default. Any other answer to either dialog returns False with no database work.
            If confMsg("Q0001", MessageBoxDefaultButton.Button2, New String() {"この患者のすべての情報が削除されます。", Nothing}) = MsgBoxResult.Yes _
                AndAlso confMsg("Q0001", MessageBoxDefaultButton.Button2, New String() {"本当に削除して", Nothing}) = MsgBoxResult.Yes Then
            Else
                Return False
            End If

            Me.Cursor = Cursors.WaitCursor
            Try
                ' データベースコネクト
                '------------------------
                'インスタンスを生成する
                Using objDB2 As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                    With objDB2
                        ' ExecDellPatientNo is the only statement in this transaction. Which
                        ' tables it clears for the number is decided inside clsQUAVOTEC_BASICINFO.
                        Try
                            ' ---------------
                            ' トランザクション開始
                            ' ---------------
                            .ctlTran(clsDB.Enum_TranMode.Begin, False)

                            'Delete文実行 
                            cliQUAVOTEC_BASICINFO.ExecDellPatientNo(objDB2, txt047BRIVIVEL000F030.Text)

                            ' ---------------
                            ' COMMIT 
                            ' ---------------
                            If .statTran = True Then
                                .ctlTran(clsDB.Enum_TranMode.Commit, False)
                            End If

                            '戻り値の設定
                            setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eDel, _general)

                            ' EndProc closes the form while the Using block is still open.
                            ' FormClosing clears the buffers, and the method then returns True
                            ' from a form that has already closed.
                            EndProc()
                        Catch ex As Exception
                            If .statTran = True Then
                                ' RollBack
                                .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            Throw
                        End Try
                    End With
                End Using
            Catch ex As Exception
                Throw
            Finally
                Me.Cursor = Cursors.Default
            End Try

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>更新処理</summary>
    ''' <returns>プロセス結果 True:OK False:NG</returns>
    ''' <remarks></remarks>
    Protected Overridable Function UpdProc(Optional msgput As Boolean = True) As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "更新処理 START")

        ' arInfoBasic receives the row read under lock at the start of the transaction. It is used
        ' later only to see whether the birth date changed.
        Dim arInfoBasic As ArrayList = Nothing               '排他チェック用バッファ

        Try

            '【(1)入力チェック】
            arInfoBasic = New ArrayList()

            If ChkData() = False Then                                       ' 入力チェック
                Return False
            End If
            ' ---------------
            ' 更新実行確認
            ' ---------------
            If msgput = True Then
                If confMsg("Q0005", New String() {"更新", Nothing}) <> MsgBoxResult.Yes Then
                    If arInfoBasic IsNot Nothing Then
                        arInfoBasic.Clear()
                    End If
                    Return False
                End If
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim Dtime As DateTime
            Dim bCompare As Boolean

            Try
                setMemoryData(datQUAVOTEC_BASICINFO, datLORRIRIA_DEATH)

                Dtime = Now
                datQUAVOTEC_BASICINFO.LASTUPD_DT = Dtime

                'インスタンスを生成する
                Using objDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                    With objDB
                        ' The first statement reads the patient's basic row
                        ' WITH(UPDLOCK,ROWLOCK,NOWAIT). The row stays locked against other writers
                        ' until commit or rollback. If another session already holds the lock, SQL
                        ' Server raises a lock error at once instead of waiting; the catch rolls
                        ' back and the error reaches ErrorProc.
                        Try
                            ' ---------------
                            ' トランザクション開始
                            ' ---------------
                            .ctlTran(clsDB.Enum_TranMode.Begin, False)

                            'SELECT文実行 排他
                            .setSQL("SELECT" _
                                  & "	PATIENT_NO" _
                                  & ",PATIENT_NM" _
                                  & ",PATIENT_KNM	," _
                                  & "PREVIOUS1_NM" _
                                  & ",PREVIOUS1_KNM" _
                                  & ",PREVIOUS2_NM" _
                                  & ",PREVIOUS2_KNM	," _
                                  & "GENDER_CD" _
                                  & ",BIRTH_DT" _
                                  & ",BLOODTYPE_CD" _
                                  & ",RH_CD" _
                                  & ",BLOOD_TRAN_CHK	," _
                                  & "RELATION_PATIENT_NO	," _
                                  & "SMOKING_CHK" _
                                  & ",SMOKING_START_AGE" _
                                  & ",SMOKING_END_AGE" _
                                  & ",SMOKING_COUNT" _
                                  & ",SMOKING_AGE	," _
                                  & "DRINKING_CHK	," _
                                  & "PREGNANCY_CHK" _
                                  & ",PREGNANCY_COUNT" _
                                  & ",CB_CHK" _
                                  & ",CB_COUNT" _
                                  & ",MENARCHE_AGE" _
                                  & ",MENOPAUSE_AGE	," _
                                  & "REMARKS	," _
                                  & "FIRSTHSPVST_DT" _
                                  & ",LASTHSPVST_DT" _
                                  & ",LASTDEPT_CD" _
                                  & ",LASTLEFTHSP_DT	," _
                                  & "NATIONALITY_CD" _
                                  & ",DOMICILE_ADDRESS_CD" _
                                  & ",DOMICILE_ADDRESS	," _
                                  & "CONTACT_PATIENT_NM" _
                                  & ",CONTACT_RELATION" _
                                  & ",CONTACT_ZIP_CD" _
                                  & ",CONTACT_TELNUMBER" _
                                  & ",CONTACT_ADDRESS	," _
                                  & "NEW_REG_DT" _
                                  & ",DATA_CAPTURE_DT	," _
                                  & "LASTUPDUSER_CD" _
                                  & ",LASTUPD_DT " _
                                  & "FROM QUAVOTEC_BASICINFO  WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
                                  & " WHERE PATIENT_NO = @PATIENT_NO", False)
                            .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@PATIENT_NO", txt047BRIVIVEL000F030.Text)
                            ' Each returned row becomes a datQUAVOTEC_BASICINFO_OneRec in
                            ' arInfoBasic. When no row matches, the list stays empty and the
                            ' birth-date step later is skipped.
                            .execQuery(GetType(TELREMEX.datQUAVOTEC_BASICINFO_OneRec), arInfoBasic, False)

                            '全更新の場合
                            If _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM Then

                                '------------------------------------------------------------
                                ' QUAVOTEC_BASICINFO(患者基本情報Table)
                                '------------------------------------------------------------
                                .setSQL(
                                      " UPDATE QUAVOTEC_BASICINFO SET " _
                                    & "PATIENT_NM=@PATIENT_NM" _
                                    & " ,PATIENT_KNM=@PATIENT_KNM" _
                                    & " ,PREVIOUS1_NM=@PREVIOUS1_NM" _
                                    & " ,PREVIOUS1_KNM=@PREVIOUS1_KNM" _
                                    & " ,PREVIOUS2_NM=@PREVIOUS2_NM" _
                                    & " ,PREVIOUS2_KNM=@PREVIOUS2_KNM" _
                                    & " ,GENDER_CD=@GENDER_CD" _
                                    & " ,BIRTH_DT=@BIRTH_DT" _
                                    & " ,BLOODTYPE_CD=@BLOODTYPE_CD" _
                                    & " ,RH_CD=@RH_CD" _
                                    & " ,BLOOD_TRAN_CHK=@BLOOD_TRAN_CHK" _
                                    & " ,RELATION_PATIENT_NO=@RELATION_PATIENT_NO" _
                                    & " ,SMOKING_CHK=@SMOKING_CHK" _
                                    & " ,SMOKING_START_AGE=@SMOKING_START_AGE" _
                                    & " ,SMOKING_END_AGE=@SMOKING_END_AGE" _
                                    & " ,SMOKING_COUNT=@SMOKING_COUNT" _
                                    & " ,SMOKING_AGE=@SMOKING_AGE" _
                                    & " ,DRINKING_CHK=@DRINKING_CHK" _
                                    & " ,PREGNANCY_CHK=@PREGNANCY_CHK" _
                                    & " ,PREGNANCY_COUNT=@PREGNANCY_COUNT" _
                                    & " ,CB_CHK=@CB_CHK" _
                                    & " ,CB_COUNT=@CB_COUNT" _
                                    & " ,MENARCHE_AGE=@MENARCHE_AGE" _
                                    & " ,MENOPAUSE_AGE=@MENOPAUSE_AGE" _
                                    & " ,REMARKS=@REMARKS" _
                                    & " ,FIRSTHSPVST_DT=@FIRSTHSPVST_DT" _
                                    & " ,LASTHSPVST_DT=@LASTHSPVST_DT" _
                                    & " ,LASTDEPT_CD=@LASTDEPT_CD" _
                                    & " ,LASTLEFTHSP_DT=@LASTLEFTHSP_DT" _
                                    & " ,NATIONALITY_CD=@NATIONALITY_CD" _
                                    & " ,DOMICILE_ADDRESS_CD=@DOMICILE_ADDRESS_CD" _
                                    & " ,DOMICILE_ADDRESS=@DOMICILE_ADDRESS" _
                                    & " ,CONTACT_PATIENT_NM=@CONTACT_PATIENT_NM" _
                                    & " ,CONTACT_RELATION=@CONTACT_RELATION" _
                                    & " ,CONTACT_ZIP_CD=@CONTACT_ZIP_CD" _
                                    & " ,CONTACT_TELNUMBER=@CONTACT_TELNUMBER" _
                                    & " ,CONTACT_ADDRESS=@CONTACT_ADDRESS" _
                                    & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                    & " ,LASTUPD_DT=@LASTUPD_DT" _
                                    & " WHERE PATIENT_NO=@PATIENT_NO", False)
                            Else
                                ' 部分更新の場合
                                '------------------------------------------------------------
                                ' QUAVOTEC_BASICINFO(患者基本情報Table)
                                '------------------------------------------------------------
                                If datQUAVOTEC_BASICINFO.GENDER_CD = "1" Then
                                    '性別が男の場合
                                    .setSQL(
                                            ("UPDATE QUAVOTEC_BASICINFO SET " _
                                          & "PATIENT_NM = @PATIENT_NM " _
                                          & ",PATIENT_KNM = @PATIENT_KNM " _
                                          & ",PREVIOUS1_NM = @PREVIOUS1_NM " _
                                          & ",PREVIOUS1_KNM = @PREVIOUS1_KNM " _
                                          & ",PREVIOUS2_NM = @PREVIOUS2_NM " _
                                          & ",PREVIOUS2_KNM = @PREVIOUS2_KNM " _
                                          & ",GENDER_CD = @GENDER_CD " _
                                          & ",BIRTH_DT = @BIRTH_DT " _
                                          & ",REMARKS = @REMARKS" _
                                          & "#ManJOUKEN " _
                                          & ",FIRSTHSPVST_DT = @FIRSTHSPVST_DT " _
                                          & ",LASTHSPVST_DT = @LASTHSPVST_DT " _
                                          & ",LASTDEPT_CD = @LASTDEPT_CD " _
                                          & ",LASTLEFTHSP_DT = @LASTLEFTHSP_DT " _
                                          & ",LASTUPDUSER_CD = @LASTUPDUSER_CD " _
                                          & ",LASTUPD_DT = @LASTUPD_DT" _
                                          & " WHERE PATIENT_NO = @PATIENT_NO").Replace("#ManJOUKEN", " ,PREGNANCY_CHK=NULL ,PREGNANCY_COUNT=NULL ,CB_CHK=NULL ,CB_COUNT=NULL ,MENARCHE_AGE=NULL ,MENOPAUSE_AGE=NULL "), False)
                                Else
                                    ' For any gender code other than "1", the placeholder is
                                    ' removed, leaving ",REMARKS = @REMARKS ,FIRSTHSPVST_DT =
                                    ' ...", so the pregnancy and menstrual columns keep their
                                    ' stored values. For "1", the branch above puts literal NULL
                                    ' assignments in its place: ",REMARKS = @REMARKS
                                    ' ,PREGNANCY_CHK=NULL ,... ,MENOPAUSE_AGE=NULL
                                    ' ,FIRSTHSPVST_DT". That needs no extra parameters.
                                    .setSQL(("UPDATE QUAVOTEC_BASICINFO SET " _
                                          & "PATIENT_NM = @PATIENT_NM " _
                                          & ",PATIENT_KNM = @PATIENT_KNM " _
                                          & ",PREVIOUS1_NM = @PREVIOUS1_NM " _
                                          & ",PREVIOUS1_KNM = @PREVIOUS1_KNM " _
                                          & ",PREVIOUS2_NM = @PREVIOUS2_NM " _
                                          & ",PREVIOUS2_KNM = @PREVIOUS2_KNM " _
                                          & ",GENDER_CD = @GENDER_CD " _
                                          & ",BIRTH_DT = @BIRTH_DT " _
                                          & ",REMARKS = @REMARKS" _
                                          & "#ManJOUKEN " _
                                          & ",FIRSTHSPVST_DT = @FIRSTHSPVST_DT " _
                                          & ",LASTHSPVST_DT = @LASTHSPVST_DT " _
                                          & ",LASTDEPT_CD = @LASTDEPT_CD " _
                                          & ",LASTLEFTHSP_DT = @LASTLEFTHSP_DT " _
                                          & ",LASTUPDUSER_CD = @LASTUPDUSER_CD " _
                                          & ",LASTUPD_DT = @LASTUPD_DT" _
                                          & " WHERE PATIENT_NO = @PATIENT_NO").Replace("#ManJOUKEN", String.Empty), False)
                                End If
                            End If

                            ' The male partial text adds only literal NULLs, so this single
                            ' binding call serves all three UPDATE texts. setSqlParam still has to
                            ' come after setSQL.
                            setSqlParam(objDB, Enum_BRIVIVEL000F030_SqlParam.prmBasicInfo)
                            '' UPDATE実行 
                            .execNonQuery(False)
                            updBasicFlg = True

                            'BRIVIVEL000F030においては、死亡の有無とかかわらず、該当教の情報はバックアップしていることが前提なので、
                            'BRIVIVEL000F030においては已然の更新で
                            '常にMTI_DEATHの文生である必要がある
                            If datLORRIRIA_DEATH IsNot Nothing AndAlso _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM AndAlso
                                deathNoUpdFlg = False Then
                                '------------------------------------------------------------
                                ' LORRIRIA_DEATH(患者死亡Table)
                                '------------------------------------------------------------
                                .setSQL(
                                        "UPDATE LORRIRIA_DEATH SET" _
                                      & " PATIENT_NO=@PATIENT_NO" _
                                      & " ,DEATH_DT=@DEATH_DT" _
                                      & " ,DEATH_TIME=@DEATH_TIME" _
                                      & " ,DEATH_AGE=@DEATH_AGE" _
                                      & " ,DEATH_MONTH_AGE=@DEATH_MONTH_AGE" _
                                      & " ,DEATH_DAY_AGE=@DEATH_DAY_AGE" _
                                      & " ,AUTOPSY_CHK=@AUTOPSY_CHK" _
                                      & " ,AUTOPSY_NO=@AUTOPSY_NO" _
                                      & " ,DEATH_DIV=@DEATH_DIV" _
                                      & " ,AFTER_OPE_DEATH_DIV=@AFTER_OPE_DEATH_DIV" _
                                      & " ,DEATH_LCT_CD=@DEATH_LCT_CD" _
                                      & " ,DEATH_LCT=@DEATH_LCT" _
                                      & " ,DEATH_DISEASE1_CD=@DEATH_DISEASE1_CD" _
                                      & " ,DEATH_DISEASE1=@DEATH_DISEASE1" _
                                      & " ,DEATH_DISEASE2_CD=@DEATH_DISEASE2_CD" _
                                      & " ,DEATH_DISEASE2=@DEATH_DISEASE2" _
                                      & " ,DEATH_REMARKS=@DEATH_REMARKS" _
                                      & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                      & " ,LASTUPD_DT=@LASTUPD_DT" _
                                      & (" WHERE PATIENT_NO=@PATIENT_NO"), False)

                                ' The death row is written when full mode, a death buffer and
                                ' deathNoUpdFlg False all hold. An UPDATE that touches no rows
                                ' means the patient had no death row yet, so the same values are
                                ' inserted instead. Otherwise, in full mode with deathDellflg
                                ' True, only the death data is deleted.
                                setSqlParam(objDB, Enum_BRIVIVEL000F030_SqlParam.prmDeath)
                                '' UPDATE実行 
                                If .execNonQuery(False) <= 0 Then
                                    '更新なしの場合はinsert を行う
                                    .setSQL(
                                             "INSERT INTO LORRIRIA_DEATH (" _
                                           & "PATIENT_NO" _
                                           & " ,DEATH_DT" _
                                           & " ,DEATH_TIME" _
                                           & " ,DEATH_AGE" _
                                           & " ,DEATH_MONTH_AGE" _
                                           & " ,DEATH_DAY_AGE" _
                                           & " ,AUTOPSY_CHK" _
                                           & " ,AUTOPSY_NO" _
                                           & " ,DEATH_DIV" _
                                           & " ,AFTER_OPE_DEATH_DIV" _
                                           & " ,DEATH_LCT_CD" _
                                           & " ,DEATH_LCT" _
                                           & " ,DEATH_DISEASE1_CD" _
                                           & " ,DEATH_DISEASE1" _
                                           & " ,DEATH_DISEASE2_CD" _
                                           & " ,DEATH_DISEASE2" _
                                           & " ,DEATH_REMARKS" _
                                           & " ,LASTUPDUSER_CD" _
                                           & " ,LASTUPD_DT" _
                                           & ")" _
                                           & " VALUES (" _
                                           & "@PATIENT_NO" _
                                           & " ,@DEATH_DT" _
                                           & " ,@DEATH_TIME" _
                                           & " ,@DEATH_AGE" _
                                           & " ,@DEATH_MONTH_AGE" _
                                           & " ,@DEATH_DAY_AGE" _
                                           & " ,@AUTOPSY_CHK" _
                                           & " ,@AUTOPSY_NO" _
                                           & " ,@DEATH_DIV" _
                                           & " ,@AFTER_OPE_DEATH_DIV" _
                                           & " ,@DEATH_LCT_CD" _
                                           & " ,@DEATH_LCT" _
                                           & " ,@DEATH_DISEASE1_CD" _
                                           & " ,@DEATH_DISEASE1" _
                                           & " ,@DEATH_DISEASE2_CD" _
                                           & " ,@DEATH_DISEASE2" _
                                           & " ,@DEATH_REMARKS" _
                                           & " ,@LASTUPDUSER_CD" _
                                           & " ,@LASTUPD_DT" _
                                           & ")", False)

                                    ' The fallback INSERT has its parameters bound again after its
                                    ' own setSQL.
                                    setSqlParam(objDB, Enum_BRIVIVEL000F030_SqlParam.prmDeath)
                                    '' INSERT実行 
                                    .execNonQuery(False)
                                End If
                                ' updDeathFlg is set whether the UPDATE or the fallback INSERT
                                ' wrote the row.
                                updDeathFlg = True
                            Else
                                ' --- Start 死亡者履歴削除【修正】
                                '---------------------------------------------------------------------------------
                                ' 名寄せ時に死亡者状態になっていたが、名寄せ修正を行い、
                                ' その時点で死亡フラグが立っていない場合、死亡削除のみを実施する
                                '---------------------------------------------------------------------------------
                                If _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM AndAlso deathDellflg = True Then
                                    'Delete文実行 
                                    cliQUAVOTEC_BASICINFO.ExecDellPatientNo_DeathOnly(objDB, txt047BRIVIVEL000F030.Text)
                                End If
                                ' --- End 死亡者履歴削除
                            End If

                            If datSAVE_SUBJECT_CONSULTATION IsNot Nothing AndAlso _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdL Then
                                '------------------------------------------------------------
                                ' XTM_SUBJECT_CONSULTATION(科別受診情報Table)
                                '------------------------------------------------------------
                                .setSQL(
                                    "UPDATE XTM_SUBJECT_CONSULTATION SET" _
                                   & " PATIENT_NO=@PATIENT_NO" _
                                   & " ,DEPT_CD=@DEPT_CD" _
                                   & " ,FIRSTHSPVST_DT=@FIRSTHSPVST_DT" _
                                   & " ,SECOND_LASTHSPVST_DT=@SECOND_LASTHSPVST_DT" _
                                   & " ,FINALHSPVST_DT=@FINALHSPVST_DT" _
                                   & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                   & " ,LASTUPD_DT=@LASTUPD_DT" _
                                   & " WHERE PATIENT_NO=@PATIENT_NO", False)

                                .execNonQuery(False)
                            End If

                            ' Same full replacement of per-department rows as in InsProc, inside
                            ' this transaction and after the death step.
                            Dim sbjList As DataView = New DataView(arXTM_SUBJECT_CONSULTATION_Mng)
                            .setSQL("DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@PATIENT_NO", False)
                            .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@PATIENT_NO", txt047BRIVIVEL000F030.Text)
                            .execNonQuery(False)

                            For indexList As Integer = 0 To arXTM_SUBJECT_CONSULTATION_Mng.Rows.Count - 1
                                setSubjectConsultation(objDB, sbjList, indexList)
                            Next

                            ' The birth-date change is judged against the row as stored when it
                            ' was locked, not against the snapshot. A change saved by another
                            ' session after this screen loaded also counts. When the dates differ,
                            ' UpdProc_BirthDt runs in the same transaction and receives
                            ' updDeathFlg.
                            If arInfoBasic IsNot Nothing AndAlso arInfoBasic.Count > 0 Then
                                '生年月日の変更チェック
                                bCompare = Not DirectCast(arInfoBasic(0), datQUAVOTEC_BASICINFO_OneRec).BIRTH_DT.Equals(datQUAVOTEC_BASICINFO.BIRTH_DT)
                                If bCompare = True Then
                                    cliBRIVIVEL000F030Common.UpdProc_BirthDt(objDB, datQUAVOTEC_BASICINFO, updDeathFlg)
                                End If
                            End If
                            '性別が男の場合妊娠関連の取決めをクリア
                            cliBRIVIVEL000F030Common.UpdProc_GenderMan(objDB, datQUAVOTEC_BASICINFO)

                            If .statTran = True Then
                                ' Commit
                                .ctlTran(clsDB.Enum_TranMode.Commit, False)
                            End If

                            '戻り値の設定
                            setReturnValues(clsBRIVIVEL000F030.Enum_ExeFlg.eUpd, _general)

                            '-------------------
                            ' 最終更新項目に設定
                            '-------------------
                            setMemoryData(datSAVE_BASICINFO, datSAVE_DEATH)
                            ' Passing False leaves the registration-date label as it was; only the
                            ' last-update labels change.
                            If updBasicFlg = True Then
                                setBasicLastUpd(False)
                            End If
                            If updDeathFlg = True Then
                                setDeathLastUpd()
                            End If
                        Catch ex As Exception
                            ' Rollback covers the locked read, the UPDATEs, the death changes, the
                            ' per-department replacement and the birth-date and gender follow-ups
                            ' together.
                            If .statTran = True Then
                                ' RollBack
                                .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            Throw
                        End Try
                    End With
                End Using

            Catch ex As Exception
                Throw
            Finally
                Me.Cursor = Cursors.Default
            End Try

            If msgput = True Then
                '終了メッセージ
                showMsg("I0006", New String() {"更新", Nothing})
            End If

            Return True

        Catch ex As Exception
            Throw
            'エラー発生時
        Finally
            arInfoBasic = Nothing
        End Try
    End Function

#End Region
#Region "抽象メソッド" '-------------------------------------

    ''' <summary>入力チェック処理</summary>
    ''' <returns>プロセス結果 True:OK False:NG</returns>
    Protected Overridable Function ChkData() As Boolean
        ' This class returns False, so InsProc and UpdProc stop at their first step unless a
        ' derived screen overrides this method. A True result is the gate for every save in this
        ' class.
        Return False
    End Function

    ''' <summary>データをオブジェクトに設定する</summary>
    ''' <param name="datBasic">基本情報格納バッファ</param>
    ''' <param name="datDeath">死亡情報格納バッファ</param>
    ''' <remarks></remarks>
    Protected Overridable Sub setMemoryData(ByRef datBasic As datBRIVIVEL000F030_Basicinfo,
                                            ByRef datDeath As datBRIVIVEL000F030_Death)

    End Sub

    ''' <summary>クリア処理</summary>
    ''' <remarks>クリア処理</remarks>
    Protected Overridable Sub setClearScreen()

    End Sub
    ''' <summary>照会処理</summary>
    ''' <remarks>メニューから来た場合使用する処理</remarks>
    Protected Overridable Sub setUpdScreen()

    End Sub

    ''' <summary>基本情報最終更新日の更新表示</summary>
    ''' <remarks>更新一境に合わせて表示内容が異なる</remarks>
    Protected Overridable Sub setBasicLastUpd(insFlg As Boolean)
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "基本情報最終更新日更新 START")
        Try
            ' lbl040 shows the date only after a registration, because an update passes False.
            ' lbl036 shows only the date in full mode, and in partial mode the current culture's
            ' general date-and-time format ("G"). Both read datQUAVOTEC_BASICINFO.LASTUPD_DT, the
            ' Dtime just written.
            If insFlg = True Then
                lbl040BRIVIVEL000F030.Text = datQUAVOTEC_BASICINFO.LASTUPD_DT.ToString("yyyy/MM/dd")
            End If
            If _prdmode = Enum_BRIVIVEL000F030_PrdMode.prdM Then
                lbl036BRIVIVEL000F030.Text = datQUAVOTEC_BASICINFO.LASTUPD_DT.ToString("yyyy/MM/dd")
            Else
                lbl036BRIVIVEL000F030.Text = datQUAVOTEC_BASICINFO.LASTUPD_DT.ToString("G")
            End If
            ' The last-updater labels show the logged-in user's id and name, read from clsSysMst
            ' at display time.
            lbl045BRIVIVEL000F030.Text = clsSysMst.getLoginId()
            lbl046BRIVIVEL000F030.Text = clsSysMst.getLoginName()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>死亡情報最終更新日の更新表示</summary>
    ''' <remarks>更新一境に合わせて表示内容が異なる</remarks>
    Protected Overridable Sub setDeathLastUpd()

    End Sub
#End Region

#Region "画面モード"
    ''' <summary>
    ''' Fills the gender and department combos and loads the staff table using one connection.
    ''' getStaffName returns Nothing until this has run, because dtStaff is set nowhere else.
    ''' </summary>
    Protected Overridable Sub setInitScreen()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "継承元＿画面ロード時の画面初期化処理 START")
        Dim db As TELREMEX.clsDB = Nothing
        Dim clsXTM_STAFF1 As clsXTM_STAFF = Nothing

        Try
            '初期設定
            db = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
            ' Using disposes the connection when the block ends, even when a combo query throws.
            Using db
                ' 性別コンボボックスのセット
                cmb023BRIVIVEL000F030.DataSource = cliComboCom.getCombo(
                                db, clsComboCom.Enum_ComboType.Enum_X_Gender)
                cmb023BRIVIVEL000F030.setDropDownWidth()

                cmb043BRIVIVEL000F030.DataSource = cliComboCom.getCombo(
                                db, clsComboCom.Enum_ComboType.Enum_M_Dept_Dsp)
                cmb043BRIVIVEL000F030.setDropDownWidth()

                ' 生年月日（西暦か和暦か）
                If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00030) = 0 Then
                    dte026BRIVIVEL000F030.DateStyle = BT_Date.Enum_DateStyle.Wst_Style
                Else
                    dte026BRIVIVEL000F030.DateStyle = BT_Date.Enum_DateStyle.Jpn_Style
                End If

                clsXTM_STAFF1 = New clsXTM_STAFF()
                dtStaff = clsXTM_STAFF1.getStaffAllList()

            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Empty hook called on every text change of the gender combo. A derived screen overrides it to
    ''' react to the selected gender.
    ''' </summary>
    Protected Overridable Sub GenderIndexChanged(sender As Object, e As System.EventArgs)
    End Sub

    ''' <summary>科別受診情報の設定</summary>
    ''' <param name="pDb"></param>
    ''' <param name="pdv"></param>
    ''' <remarks></remarks>
    Private Sub setSubjectConsultation(pDb As TELREMEX.clsDB, pdv As DataView, p_index As Integer)

        ' Turns one row of arXTM_SUBJECT_CONSULTATION_Mng into a clsXTM_SUBJECT_CONSULTATION and
        ' inserts it on the open connection. Columns are read by position: 0 patient number, 1
        ' department, 3 first visit, 4 second-to-last visit, 5 last visit. Column 2 is not read,
        ' so the column order getDispClm returns must stay fixed.
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "科別受診情報登録 START")
        Try
            Dim csubcs As New clsXTM_SUBJECT_CONSULTATION
            csubcs.PATIENT_NO = arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(0)
            csubcs.DEPT_CD = arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(1)
            ' A DBNull date, or one equal to "0:00:00", is turned into Nothing before binding.
            ' Column 5 is copied as it stands, with no such check.
            If IsDBNull(arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(3)) Then
                csubcs.FIRSTHSPVST_DT = Nothing
            Else
                If arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(3) = "0:00:00" Then
                    csubcs.FIRSTHSPVST_DT = Nothing
                Else
                    csubcs.FIRSTHSPVST_DT = arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(3)
                End If
            End If
            If IsDBNull(arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(4)) Then
                csubcs.SECOND_LASTHSPVST_DT = Nothing
            Else
                If arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(4) = "0:00:00" Then
                    csubcs.SECOND_LASTHSPVST_DT = Nothing
                Else
                    csubcs.SECOND_LASTHSPVST_DT = arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(4)
                End If
            End If
            csubcs.LASTHSPVST_DT = arXTM_SUBJECT_CONSULTATION_Mng.Rows(p_index).Item(5)

            ' "ins" selects the INSERT text, so each call adds one new row. The DELETE the caller
            ' ran earlier is what prevents duplicate department rows.
            setSqlParam_XTM_SUBJECT_CONSULTATION(pDb, False, "ins", csubcs)
        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>登録情報を設定します</summary>
    ''' <param name="pDb">TELREMEX.clsDB</param>
    ''' <param name="cliSubjectConsultation">設定する内容</param>
    ''' <remarks></remarks>
    Protected Sub setSqlParam_XTM_SUBJECT_CONSULTATION(pDb As TELREMEX.clsDB, tran As Boolean, sqlIdx As String,
                                                       cliSubjectConsultation As clsXTM_SUBJECT_CONSULTATION)
        ' Sets the INSERT or the UPDATE text for one per-department row, binds seven parameters
        ' and runs the statement. In both texts, @LASTHSPVST_DT feeds the FINALHSPVST_DT column.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "連携共通", "SQLパラメータ設定[科別受診情報] Start")

        Try
            Select Case sqlIdx
                Case "ins", "upd"
                    If sqlIdx = "ins" Then
                        pDb.setSQL(
                            " INSERT INTO XTM_SUBJECT_CONSULTATION(" _
                          & " PATIENT_NO" _
                          & ",DEPT_CD" _
                          & ",FIRSTHSPVST_DT" _
                          & ",SECOND_LASTHSPVST_DT" _
                          & ",FINALHSPVST_DT" _
                          & ",LASTUPDUSER_CD" _
                          & ",LASTUPD_DT" _
                          & ")" _
                          & " VALUES(" _
                          & " @PATIENT_NO" _
                          & ",@DEPT_CD" _
                          & ",@FIRSTHSPVST_DT" _
                          & ",@SECOND_LASTHSPVST_DT" _
                          & ",@LASTHSPVST_DT" _
                          & ",@LASTUPDUSER_CD" _
                          & ",@LASTUPD_DT" _
                          & ")", False)
                    Else
                        ' The "upd" text overwrites a column only when its parameter is not NULL.
                        ' For example, a NULL @FIRSTHSPVST_DT keeps the stored first-visit date,
                        ' while a non-NULL @LASTHSPVST_DT replaces FINALHSPVST_DT. Rows are
                        ' matched on both patient number and department.
                        pDb.setSQL(
                            " UPDATE XTM_SUBJECT_CONSULTATION SET " _
                          & " DEPT_CD              = CASE WHEN @DEPT_CD               IS NULL THEN DEPT_CD                ELSE @DEPT_CD              END" _
                          & " ,FIRSTHSPVST_DT       = CASE WHEN @FIRSTHSPVST_DT        IS NULL THEN FIRSTHSPVST_DT         ELSE @FIRSTHSPVST_DT       END" _
                          & " ,SECOND_LASTHSPVST_DT = CASE WHEN @SECOND_LASTHSPVST_DT  IS NULL THEN SECOND_LASTHSPVST_DT   ELSE @SECOND_LASTHSPVST_DT END" _
                          & " ,FINALHSPVST_DT       = CASE WHEN @LASTHSPVST_DT         IS NULL THEN FINALHSPVST_DT         ELSE @LASTHSPVST_DT        END" _
                          & " ,LASTUPDUSER_CD       = @LASTUPDUSER_CD" _
                          & ",LASTUPD_DT           = @LASTUPD_DT" _
                          & " WHERE " _
                          & "     PATIENT_NO = @PATIENT_NO" _
                          & " AND DEPT_CD    = @DEPT_CD", False)
                    End If

                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@FIRSTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@SECOND_LASTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTHSPVST_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@PATIENT_NO", cliSubjectConsultation.PATIENT_NO)
                    pDb.setVal("@DEPT_CD", cliSubjectConsultation.DEPT_CD)
                    pDb.setVal("@FIRSTHSPVST_DT", cliSubjectConsultation.FIRSTHSPVST_DT)
                    pDb.setVal("@SECOND_LASTHSPVST_DT", cliSubjectConsultation.SECOND_LASTHSPVST_DT)
                    pDb.setVal("@LASTHSPVST_DT", cliSubjectConsultation.LASTHSPVST_DT)
                    ' User and time come from the login and Now at binding, not from the
                    ' basic-info Dtime. Per-department rows therefore carry a LASTUPD_DT the same
                    ' as or later than the basic row's.
                    pDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now())
            End Select
            pDb.execNonQuery(tran)

        Catch ex As Exception
            Throw
        End Try


    End Sub

#End Region

    'パラメータ定義等
#Region "Enum定義"
    ''' <summary>
    ''' NoPatientNo (0) makes EndProc(eOpenMode) clear the screen and stay open; PatientNo closes
    ''' the form.
    ''' </summary>
    Public Enum Enum_BRIVIVEL000F030_OpenMode
        ''' <summary>患者番号なしBarcodeなしメニューから</summary>
        NoPatientNo = 0
        ''' <summary>患者番号ありBarcodeありメニューから</summary>
        PatientNo = 1
    End Enum

    ''' <summary>
    ''' Ins sends saves to InsProc. Upd sends them to UpdProc and enables the F5 delete. Ref makes
    ''' F7KeyProc skip saving.
    ''' </summary>
    Public Enum Enum_BRIVIVEL000F030_ExeMode
        ''' <summary>新規登録</summary>
        Ins = 0
        ''' <summary>更新</summary>
        Upd = 1
        ''' <summary>照会</summary>
        Ref = 2
    End Enum

    ''' <summary>
    ''' prdM writes every basic column plus the death row. prdL writes only names, gender, birth
    ''' date, remarks and visit dates, and its UPDATE sets the pregnancy columns to NULL for gender
    ''' code "1".
    ''' </summary>
    Public Enum Enum_BRIVIVEL000F030_PrdMode
        ''' <summary>全部更新</summary>
        prdM = 0
        ''' <summary>部分更新</summary>
        prdL = 1
    End Enum

    Private Enum Enum_BRIVIVEL000F030_SqlParam
        ''' <summary>基本情報のパラメータ</summary>
        prmBasicInfo = 0
        ''' <summary>死亡情報のパラメータ</summary>
        prmDeath = 1
    End Enum
#End Region

End Class
